Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnPass As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents nudChangeFile As System.Windows.Forms.NumericUpDown
    Friend WithEvents checkForUpdatesLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents asyncCheckStatusLabel As System.Windows.Forms.Label
    Friend WithEvents asyncUpdateStatusLabel As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnSendToTray As System.Windows.Forms.Button
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnArray1 As System.Windows.Forms.Button
    Friend WithEvents btnArray2 As System.Windows.Forms.Button
    Friend WithEvents btnArray3 As System.Windows.Forms.Button
    Friend WithEvents btnArray5 As System.Windows.Forms.Button
    Friend WithEvents btnArray4 As System.Windows.Forms.Button
    Friend WithEvents btnArray6 As System.Windows.Forms.Button
    Friend WithEvents btnArray7 As System.Windows.Forms.Button
    Friend WithEvents btnArray8 As System.Windows.Forms.Button
    Friend WithEvents btnArray9 As System.Windows.Forms.Button
    Friend WithEvents btnArray10 As System.Windows.Forms.Button
    Friend WithEvents btnArray11 As System.Windows.Forms.Button
    Friend WithEvents btnArray12 As System.Windows.Forms.Button
    Friend WithEvents btnArray13 As System.Windows.Forms.Button
    Friend WithEvents btnArray14 As System.Windows.Forms.Button
    Friend WithEvents btnArray15 As System.Windows.Forms.Button
    Friend WithEvents btnArray16 As System.Windows.Forms.Button
    Friend WithEvents btnArray17 As System.Windows.Forms.Button
    Friend WithEvents btnArray18 As System.Windows.Forms.Button
    Friend WithEvents btnArray19 As System.Windows.Forms.Button
    Friend WithEvents btnArray20 As System.Windows.Forms.Button
    Friend WithEvents btnArray21 As System.Windows.Forms.Button
    Friend WithEvents btnArray22 As System.Windows.Forms.Button
    Friend WithEvents btnArray23 As System.Windows.Forms.Button
    Friend WithEvents btnArray24 As System.Windows.Forms.Button
    Friend WithEvents btnArray25 As System.Windows.Forms.Button
    Friend WithEvents btnArray26 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblKeySubject As System.Windows.Forms.Label
    Friend WithEvents lvwItems As System.Windows.Forms.ListView

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.btnArray1 = New System.Windows.Forms.Button()
        Me.btnArray2 = New System.Windows.Forms.Button()
        Me.btnArray3 = New System.Windows.Forms.Button()
        Me.btnArray4 = New System.Windows.Forms.Button()
        Me.btnArray5 = New System.Windows.Forms.Button()
        Me.btnArray6 = New System.Windows.Forms.Button()
        Me.btnArray7 = New System.Windows.Forms.Button()
        Me.btnArray8 = New System.Windows.Forms.Button()
        Me.btnArray9 = New System.Windows.Forms.Button()
        Me.btnArray10 = New System.Windows.Forms.Button()
        Me.btnArray11 = New System.Windows.Forms.Button()
        Me.btnArray12 = New System.Windows.Forms.Button()
        Me.btnArray13 = New System.Windows.Forms.Button()
        Me.btnArray14 = New System.Windows.Forms.Button()
        Me.btnArray15 = New System.Windows.Forms.Button()
        Me.btnArray16 = New System.Windows.Forms.Button()
        Me.btnArray17 = New System.Windows.Forms.Button()
        Me.btnArray18 = New System.Windows.Forms.Button()
        Me.btnArray19 = New System.Windows.Forms.Button()
        Me.btnArray20 = New System.Windows.Forms.Button()
        Me.btnArray21 = New System.Windows.Forms.Button()
        Me.btnArray22 = New System.Windows.Forms.Button()
        Me.btnArray23 = New System.Windows.Forms.Button()
        Me.btnArray24 = New System.Windows.Forms.Button()
        Me.btnArray25 = New System.Windows.Forms.Button()
        Me.btnArray26 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvwItems = New System.Windows.Forms.ListView()
        Me.lblKeySubject = New System.Windows.Forms.Label()
        Me.btnPass = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.nudChangeFile = New System.Windows.Forms.NumericUpDown()
        Me.checkForUpdatesLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.asyncCheckStatusLabel = New System.Windows.Forms.Label()
        Me.asyncUpdateStatusLabel = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.btnSendToTray = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.nudChangeFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnArray1
        '
        Me.btnArray1.BackColor = System.Drawing.Color.White
        Me.btnArray1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArray1.ForeColor = System.Drawing.Color.Black
        Me.btnArray1.Location = New System.Drawing.Point(12, 237)
        Me.btnArray1.Name = "btnArray1"
        Me.btnArray1.Size = New System.Drawing.Size(32, 24)
        Me.btnArray1.TabIndex = 25
        Me.btnArray1.Text = "Q"
        Me.btnArray1.UseVisualStyleBackColor = False
        '
        'btnArray2
        '
        Me.btnArray2.BackColor = System.Drawing.Color.White
        Me.btnArray2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray2.ForeColor = System.Drawing.Color.Black
        Me.btnArray2.Location = New System.Drawing.Point(45, 237)
        Me.btnArray2.Name = "btnArray2"
        Me.btnArray2.Size = New System.Drawing.Size(32, 24)
        Me.btnArray2.TabIndex = 26
        Me.btnArray2.Text = "W"
        Me.btnArray2.UseVisualStyleBackColor = False
        '
        'btnArray3
        '
        Me.btnArray3.BackColor = System.Drawing.Color.White
        Me.btnArray3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray3.ForeColor = System.Drawing.Color.Black
        Me.btnArray3.Location = New System.Drawing.Point(77, 237)
        Me.btnArray3.Name = "btnArray3"
        Me.btnArray3.Size = New System.Drawing.Size(32, 24)
        Me.btnArray3.TabIndex = 27
        Me.btnArray3.Text = "E"
        Me.btnArray3.UseVisualStyleBackColor = False
        '
        'btnArray4
        '
        Me.btnArray4.BackColor = System.Drawing.Color.White
        Me.btnArray4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray4.ForeColor = System.Drawing.Color.Black
        Me.btnArray4.Location = New System.Drawing.Point(109, 237)
        Me.btnArray4.Name = "btnArray4"
        Me.btnArray4.Size = New System.Drawing.Size(32, 24)
        Me.btnArray4.TabIndex = 28
        Me.btnArray4.Text = "R"
        Me.btnArray4.UseVisualStyleBackColor = False
        '
        'btnArray5
        '
        Me.btnArray5.BackColor = System.Drawing.Color.White
        Me.btnArray5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray5.ForeColor = System.Drawing.Color.Black
        Me.btnArray5.Location = New System.Drawing.Point(141, 237)
        Me.btnArray5.Name = "btnArray5"
        Me.btnArray5.Size = New System.Drawing.Size(32, 24)
        Me.btnArray5.TabIndex = 29
        Me.btnArray5.Text = "T"
        Me.btnArray5.UseVisualStyleBackColor = False
        '
        'btnArray6
        '
        Me.btnArray6.BackColor = System.Drawing.Color.White
        Me.btnArray6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray6.ForeColor = System.Drawing.Color.Black
        Me.btnArray6.Location = New System.Drawing.Point(173, 237)
        Me.btnArray6.Name = "btnArray6"
        Me.btnArray6.Size = New System.Drawing.Size(32, 24)
        Me.btnArray6.TabIndex = 40
        Me.btnArray6.Text = "Y"
        Me.btnArray6.UseVisualStyleBackColor = False
        '
        'btnArray7
        '
        Me.btnArray7.BackColor = System.Drawing.Color.White
        Me.btnArray7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray7.ForeColor = System.Drawing.Color.Black
        Me.btnArray7.Location = New System.Drawing.Point(205, 237)
        Me.btnArray7.Name = "btnArray7"
        Me.btnArray7.Size = New System.Drawing.Size(32, 24)
        Me.btnArray7.TabIndex = 41
        Me.btnArray7.Text = "U"
        Me.btnArray7.UseVisualStyleBackColor = False
        '
        'btnArray8
        '
        Me.btnArray8.BackColor = System.Drawing.Color.White
        Me.btnArray8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray8.ForeColor = System.Drawing.Color.Black
        Me.btnArray8.Location = New System.Drawing.Point(237, 237)
        Me.btnArray8.Name = "btnArray8"
        Me.btnArray8.Size = New System.Drawing.Size(32, 24)
        Me.btnArray8.TabIndex = 42
        Me.btnArray8.Text = "I"
        Me.btnArray8.UseVisualStyleBackColor = False
        '
        'btnArray9
        '
        Me.btnArray9.BackColor = System.Drawing.Color.White
        Me.btnArray9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray9.ForeColor = System.Drawing.Color.Black
        Me.btnArray9.Location = New System.Drawing.Point(269, 237)
        Me.btnArray9.Name = "btnArray9"
        Me.btnArray9.Size = New System.Drawing.Size(32, 24)
        Me.btnArray9.TabIndex = 43
        Me.btnArray9.Text = "O"
        Me.btnArray9.UseVisualStyleBackColor = False
        '
        'btnArray10
        '
        Me.btnArray10.BackColor = System.Drawing.Color.White
        Me.btnArray10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray10.ForeColor = System.Drawing.Color.Black
        Me.btnArray10.Location = New System.Drawing.Point(301, 237)
        Me.btnArray10.Name = "btnArray10"
        Me.btnArray10.Size = New System.Drawing.Size(32, 24)
        Me.btnArray10.TabIndex = 44
        Me.btnArray10.Text = "P"
        Me.btnArray10.UseVisualStyleBackColor = False
        '
        'btnArray11
        '
        Me.btnArray11.BackColor = System.Drawing.Color.White
        Me.btnArray11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray11.ForeColor = System.Drawing.Color.Black
        Me.btnArray11.Location = New System.Drawing.Point(29, 261)
        Me.btnArray11.Name = "btnArray11"
        Me.btnArray11.Size = New System.Drawing.Size(32, 24)
        Me.btnArray11.TabIndex = 45
        Me.btnArray11.Text = "A"
        Me.btnArray11.UseVisualStyleBackColor = False
        '
        'btnArray12
        '
        Me.btnArray12.BackColor = System.Drawing.Color.White
        Me.btnArray12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray12.ForeColor = System.Drawing.Color.Black
        Me.btnArray12.Location = New System.Drawing.Point(61, 261)
        Me.btnArray12.Name = "btnArray12"
        Me.btnArray12.Size = New System.Drawing.Size(32, 24)
        Me.btnArray12.TabIndex = 46
        Me.btnArray12.Text = "S"
        Me.btnArray12.UseVisualStyleBackColor = False
        '
        'btnArray13
        '
        Me.btnArray13.BackColor = System.Drawing.Color.White
        Me.btnArray13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray13.ForeColor = System.Drawing.Color.Black
        Me.btnArray13.Location = New System.Drawing.Point(93, 261)
        Me.btnArray13.Name = "btnArray13"
        Me.btnArray13.Size = New System.Drawing.Size(32, 24)
        Me.btnArray13.TabIndex = 47
        Me.btnArray13.Text = "D"
        Me.btnArray13.UseVisualStyleBackColor = False
        '
        'btnArray14
        '
        Me.btnArray14.BackColor = System.Drawing.Color.White
        Me.btnArray14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray14.ForeColor = System.Drawing.Color.Black
        Me.btnArray14.Location = New System.Drawing.Point(125, 261)
        Me.btnArray14.Name = "btnArray14"
        Me.btnArray14.Size = New System.Drawing.Size(32, 24)
        Me.btnArray14.TabIndex = 48
        Me.btnArray14.Text = "F"
        Me.btnArray14.UseVisualStyleBackColor = False
        '
        'btnArray15
        '
        Me.btnArray15.BackColor = System.Drawing.Color.White
        Me.btnArray15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray15.ForeColor = System.Drawing.Color.Black
        Me.btnArray15.Location = New System.Drawing.Point(157, 261)
        Me.btnArray15.Name = "btnArray15"
        Me.btnArray15.Size = New System.Drawing.Size(32, 24)
        Me.btnArray15.TabIndex = 49
        Me.btnArray15.Text = "G"
        Me.btnArray15.UseVisualStyleBackColor = False
        '
        'btnArray16
        '
        Me.btnArray16.BackColor = System.Drawing.Color.White
        Me.btnArray16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray16.ForeColor = System.Drawing.Color.Black
        Me.btnArray16.Location = New System.Drawing.Point(189, 261)
        Me.btnArray16.Name = "btnArray16"
        Me.btnArray16.Size = New System.Drawing.Size(32, 24)
        Me.btnArray16.TabIndex = 50
        Me.btnArray16.Text = "H"
        Me.btnArray16.UseVisualStyleBackColor = False
        '
        'btnArray17
        '
        Me.btnArray17.BackColor = System.Drawing.Color.White
        Me.btnArray17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray17.ForeColor = System.Drawing.Color.Black
        Me.btnArray17.Location = New System.Drawing.Point(221, 261)
        Me.btnArray17.Name = "btnArray17"
        Me.btnArray17.Size = New System.Drawing.Size(32, 24)
        Me.btnArray17.TabIndex = 51
        Me.btnArray17.Text = "J"
        Me.btnArray17.UseVisualStyleBackColor = False
        '
        'btnArray18
        '
        Me.btnArray18.BackColor = System.Drawing.Color.White
        Me.btnArray18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray18.ForeColor = System.Drawing.Color.Black
        Me.btnArray18.Location = New System.Drawing.Point(253, 261)
        Me.btnArray18.Name = "btnArray18"
        Me.btnArray18.Size = New System.Drawing.Size(32, 24)
        Me.btnArray18.TabIndex = 52
        Me.btnArray18.Text = "K"
        Me.btnArray18.UseVisualStyleBackColor = False
        '
        'btnArray19
        '
        Me.btnArray19.BackColor = System.Drawing.Color.White
        Me.btnArray19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray19.ForeColor = System.Drawing.Color.Black
        Me.btnArray19.Location = New System.Drawing.Point(285, 261)
        Me.btnArray19.Name = "btnArray19"
        Me.btnArray19.Size = New System.Drawing.Size(32, 24)
        Me.btnArray19.TabIndex = 53
        Me.btnArray19.Text = "L"
        Me.btnArray19.UseVisualStyleBackColor = False
        '
        'btnArray20
        '
        Me.btnArray20.BackColor = System.Drawing.Color.White
        Me.btnArray20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray20.ForeColor = System.Drawing.Color.Black
        Me.btnArray20.Location = New System.Drawing.Point(61, 285)
        Me.btnArray20.Name = "btnArray20"
        Me.btnArray20.Size = New System.Drawing.Size(32, 24)
        Me.btnArray20.TabIndex = 54
        Me.btnArray20.Text = "Z"
        Me.btnArray20.UseVisualStyleBackColor = False
        '
        'btnArray21
        '
        Me.btnArray21.BackColor = System.Drawing.Color.White
        Me.btnArray21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray21.ForeColor = System.Drawing.Color.Black
        Me.btnArray21.Location = New System.Drawing.Point(93, 285)
        Me.btnArray21.Name = "btnArray21"
        Me.btnArray21.Size = New System.Drawing.Size(32, 24)
        Me.btnArray21.TabIndex = 55
        Me.btnArray21.Text = "X"
        Me.btnArray21.UseVisualStyleBackColor = False
        '
        'btnArray22
        '
        Me.btnArray22.BackColor = System.Drawing.Color.White
        Me.btnArray22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray22.ForeColor = System.Drawing.Color.Black
        Me.btnArray22.Location = New System.Drawing.Point(125, 285)
        Me.btnArray22.Name = "btnArray22"
        Me.btnArray22.Size = New System.Drawing.Size(32, 24)
        Me.btnArray22.TabIndex = 56
        Me.btnArray22.Text = "C"
        Me.btnArray22.UseVisualStyleBackColor = False
        '
        'btnArray23
        '
        Me.btnArray23.BackColor = System.Drawing.Color.White
        Me.btnArray23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray23.ForeColor = System.Drawing.Color.Black
        Me.btnArray23.Location = New System.Drawing.Point(157, 285)
        Me.btnArray23.Name = "btnArray23"
        Me.btnArray23.Size = New System.Drawing.Size(32, 24)
        Me.btnArray23.TabIndex = 57
        Me.btnArray23.Text = "V"
        Me.btnArray23.UseVisualStyleBackColor = False
        '
        'btnArray24
        '
        Me.btnArray24.BackColor = System.Drawing.Color.White
        Me.btnArray24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray24.ForeColor = System.Drawing.Color.Black
        Me.btnArray24.Location = New System.Drawing.Point(189, 285)
        Me.btnArray24.Name = "btnArray24"
        Me.btnArray24.Size = New System.Drawing.Size(32, 24)
        Me.btnArray24.TabIndex = 58
        Me.btnArray24.Text = "B"
        Me.btnArray24.UseVisualStyleBackColor = False
        '
        'btnArray25
        '
        Me.btnArray25.BackColor = System.Drawing.Color.White
        Me.btnArray25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray25.ForeColor = System.Drawing.Color.Black
        Me.btnArray25.Location = New System.Drawing.Point(221, 285)
        Me.btnArray25.Name = "btnArray25"
        Me.btnArray25.Size = New System.Drawing.Size(32, 24)
        Me.btnArray25.TabIndex = 59
        Me.btnArray25.Text = "N"
        Me.btnArray25.UseVisualStyleBackColor = False
        '
        'btnArray26
        '
        Me.btnArray26.BackColor = System.Drawing.Color.White
        Me.btnArray26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArray26.ForeColor = System.Drawing.Color.Black
        Me.btnArray26.Location = New System.Drawing.Point(253, 285)
        Me.btnArray26.Name = "btnArray26"
        Me.btnArray26.Size = New System.Drawing.Size(32, 24)
        Me.btnArray26.TabIndex = 60
        Me.btnArray26.Text = "M"
        Me.btnArray26.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(324, 24)
        Me.Label6.TabIndex = 73
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(324, 24)
        Me.Label5.TabIndex = 72
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(324, 24)
        Me.Label4.TabIndex = 71
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(324, 24)
        Me.Label3.TabIndex = 70
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(324, 24)
        Me.Label2.TabIndex = 69
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(324, 24)
        Me.Label1.TabIndex = 109
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvwItems
        '
        Me.lvwItems.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.lvwItems.BackColor = System.Drawing.Color.White
        Me.lvwItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvwItems.ForeColor = System.Drawing.Color.Black
        Me.lvwItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwItems.LabelWrap = False
        Me.lvwItems.Location = New System.Drawing.Point(339, 282)
        Me.lvwItems.Name = "lvwItems"
        Me.lvwItems.Scrollable = False
        Me.lvwItems.Size = New System.Drawing.Size(23, 22)
        Me.lvwItems.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwItems.TabIndex = 111
        Me.lvwItems.UseCompatibleStateImageBehavior = False
        Me.lvwItems.View = System.Windows.Forms.View.Details
        Me.lvwItems.Visible = False
        '
        'lblKeySubject
        '
        Me.lblKeySubject.BackColor = System.Drawing.Color.White
        Me.lblKeySubject.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeySubject.Location = New System.Drawing.Point(9, 31)
        Me.lblKeySubject.Name = "lblKeySubject"
        Me.lblKeySubject.Size = New System.Drawing.Size(332, 61)
        Me.lblKeySubject.TabIndex = 112
        '
        'btnPass
        '
        Me.btnPass.BackColor = System.Drawing.Color.White
        Me.btnPass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPass.Font = New System.Drawing.Font("MS Mincho", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPass.ForeColor = System.Drawing.Color.Black
        Me.btnPass.Location = New System.Drawing.Point(261, 309)
        Me.btnPass.Name = "btnPass"
        Me.btnPass.Size = New System.Drawing.Size(80, 23)
        Me.btnPass.TabIndex = 115
        Me.btnPass.Text = "Pass"
        Me.btnPass.UseVisualStyleBackColor = False
        Me.btnPass.Visible = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.White
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(12, 239)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(329, 64)
        Me.btnNext.TabIndex = 117
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'nudChangeFile
        '
        Me.nudChangeFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudChangeFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChangeFile.Location = New System.Drawing.Point(7, 310)
        Me.nudChangeFile.Name = "nudChangeFile"
        Me.nudChangeFile.Size = New System.Drawing.Size(54, 22)
        Me.nudChangeFile.TabIndex = 118
        Me.nudChangeFile.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudChangeFile.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'checkForUpdatesLinkLabel
        '
        Me.checkForUpdatesLinkLabel.AutoSize = True
        Me.checkForUpdatesLinkLabel.Location = New System.Drawing.Point(266, 309)
        Me.checkForUpdatesLinkLabel.Name = "checkForUpdatesLinkLabel"
        Me.checkForUpdatesLinkLabel.Size = New System.Drawing.Size(96, 13)
        Me.checkForUpdatesLinkLabel.TabIndex = 119
        Me.checkForUpdatesLinkLabel.TabStop = True
        Me.checkForUpdatesLinkLabel.Text = "Check for Updates"
        Me.checkForUpdatesLinkLabel.Visible = False
        '
        'asyncCheckStatusLabel
        '
        Me.asyncCheckStatusLabel.AutoSize = True
        Me.asyncCheckStatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.asyncCheckStatusLabel.Location = New System.Drawing.Point(346, 309)
        Me.asyncCheckStatusLabel.Name = "asyncCheckStatusLabel"
        Me.asyncCheckStatusLabel.Size = New System.Drawing.Size(10, 13)
        Me.asyncCheckStatusLabel.TabIndex = 122
        Me.asyncCheckStatusLabel.Text = " "
        Me.asyncCheckStatusLabel.Visible = False
        '
        'asyncUpdateStatusLabel
        '
        Me.asyncUpdateStatusLabel.AutoSize = True
        Me.asyncUpdateStatusLabel.Location = New System.Drawing.Point(202, 314)
        Me.asyncUpdateStatusLabel.Name = "asyncUpdateStatusLabel"
        Me.asyncUpdateStatusLabel.Size = New System.Drawing.Size(10, 13)
        Me.asyncUpdateStatusLabel.TabIndex = 125
        Me.asyncUpdateStatusLabel.Text = " "
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(237, 309)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 13)
        Me.Button1.TabIndex = 127
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 26)
        Me.ContextMenuStrip1.Text = "Weltetra"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        '
        'btnSendToTray
        '
        Me.btnSendToTray.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSendToTray.Location = New System.Drawing.Point(285, 309)
        Me.btnSendToTray.Name = "btnSendToTray"
        Me.btnSendToTray.Size = New System.Drawing.Size(54, 23)
        Me.btnSendToTray.TabIndex = 128
        Me.btnSendToTray.Text = "Tray"
        Me.btnSendToTray.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(353, 24)
        Me.MenuStrip1.TabIndex = 129
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FilesToolStripMenuItem
        '
        Me.FilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem2, Me.UpdateToolStripMenuItem})
        Me.FilesToolStripMenuItem.Name = "FilesToolStripMenuItem"
        Me.FilesToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.FilesToolStripMenuItem.Text = "&Files"
        '
        'AboutToolStripMenuItem2
        '
        Me.AboutToolStripMenuItem2.Name = "AboutToolStripMenuItem2"
        Me.AboutToolStripMenuItem2.Size = New System.Drawing.Size(112, 22)
        Me.AboutToolStripMenuItem2.Text = "About"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(353, 334)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.checkForUpdatesLinkLabel)
        Me.Controls.Add(Me.btnSendToTray)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.asyncCheckStatusLabel)
        Me.Controls.Add(Me.nudChangeFile)
        Me.Controls.Add(Me.btnPass)
        Me.Controls.Add(Me.asyncUpdateStatusLabel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lblKeySubject)
        Me.Controls.Add(Me.lvwItems)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnArray26)
        Me.Controls.Add(Me.btnArray25)
        Me.Controls.Add(Me.btnArray24)
        Me.Controls.Add(Me.btnArray23)
        Me.Controls.Add(Me.btnArray22)
        Me.Controls.Add(Me.btnArray21)
        Me.Controls.Add(Me.btnArray20)
        Me.Controls.Add(Me.btnArray19)
        Me.Controls.Add(Me.btnArray18)
        Me.Controls.Add(Me.btnArray17)
        Me.Controls.Add(Me.btnArray16)
        Me.Controls.Add(Me.btnArray15)
        Me.Controls.Add(Me.btnArray14)
        Me.Controls.Add(Me.btnArray13)
        Me.Controls.Add(Me.btnArray12)
        Me.Controls.Add(Me.btnArray11)
        Me.Controls.Add(Me.btnArray10)
        Me.Controls.Add(Me.btnArray9)
        Me.Controls.Add(Me.btnArray8)
        Me.Controls.Add(Me.btnArray7)
        Me.Controls.Add(Me.btnArray6)
        Me.Controls.Add(Me.btnArray5)
        Me.Controls.Add(Me.btnArray4)
        Me.Controls.Add(Me.btnArray3)
        Me.Controls.Add(Me.btnArray2)
        Me.Controls.Add(Me.btnArray1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "weltetra"
        CType(Me.nudChangeFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
