' Runs a letter-guessing quiz. It reads a text file of numbered blocks and shows each block's
' words masked with question marks. The player reveals the current word by clicking the button
' whose text matches that word's first letter. On first activation the form builds its label and
' button arrays, LoadTestFile reads the lines into DataLine, GetBookTotal records where the
' numeric header lines are in Offset, and LoadData lays out block FileOn through PrintXY. A
' ten-cell list-view row holds each block's state as "x" unplayed, "?" current, " " solved or "X"
' to retry, and FindNextData, MoveToNextOne and CheckForAllDone walk that row until every cell is
' blank, then move to the next numbered file. The rest of the form reports ClickOnce update checks
' and installs, and can hide itself in the tray.
Imports Microsoft.VisualBasic
Imports System.Deployment.Application
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Text
Imports System.Drawing
Imports System.Net
Imports System.ComponentModel
Imports System.Windows.Forms
Public Class Main
    ''' <summary>
    ''' Stays Nothing when the constructor's lookup throws, and in that case none of the
    ''' asynchronous update handlers is attached.
    ''' </summary>
    Dim appDeployment As ApplicationDeployment

    Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A DeploymentException from the lookup is shown to the user and construction carries on,
        ' so the form still opens when the application is not deployed through ClickOnce.
        Try
            ' Get a reference to the current deployment deployment.
            ' This will throw an exception if the app was not deployed using ClickOnce.
            appDeployment = ApplicationDeployment.CurrentDeployment

            ' Wire up to the deployment events.
            AddHandler appDeployment.CheckForUpdateCompleted, AddressOf appDeployment_CheckForUpdateCompleted
            AddHandler appDeployment.CheckForUpdateProgressChanged, AddressOf appDeployment_CheckForUpdateProgressChanged
            AddHandler appDeployment.UpdateCompleted, AddressOf appDeployment_UpdateCompleted
            AddHandler appDeployment.UpdateProgressChanged, AddressOf appDeployment_UpdateProgressChanged

        Catch ex As System.Deployment.Application.DeploymentException
            MessageBox.Show(Me, _
            "This sample will not run in debug mode.  In Visual Studio 2005, " + _
            "use ClickOnce to deploy the compiled sample, then run the sample.  View the sample ReadMe for details.", Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Filled on first activation and indexed from 1; PrintXY gives each row ten slots, so row r,
    ''' column c is element (r - 1) * 10 + c.
    ''' </summary>
    Dim TextLabels() As Label
    Dim mTextBoxes() As TextBox
    <STAThread()> _
    Public Shared Sub StartApplication()
        ' Runs the project's default Main form instance on the single-threaded apartment thread
        ' that Windows Forms needs.
        Application.Run(My.Forms.Main)
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Dim Row, Col As Integer
    Public Sub PrintXY(ByVal TWord As String, ByVal TRow As Integer, ByVal TCol As Integer)
        Dim I As Integer
        Dim mStr As String
        Dim mCount As Integer
        ' The label shows one "?" per character of the trimmed word, so "cat" appears as "???",
        ' while KeyData keeps the untrimmed word as the answer.
        mStr = Trim(TWord)
        mStr = New String("?"c, Len(mStr))
        Row = 1 : Col = 1
        ' Maps row and column to a slot: row 2, column 3 gives (2 - 1) * 10 + 3 = 13.
        mCount = ((TRow - 1) * 10) + TCol
        TextLabels(mCount).Text = mStr
        KeyData(mCount) = TWord
        ' Puts the first six labels back to the smaller regular font after Button_Click,
        ' btnPass_Click or ShowRightData switched one to 14 point.
        For I = 1 To 6
            TextLabels(I).Font = New Font("Ball", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Next
    End Sub
    Dim mButtons() As Button
    ''' <summary>
    ''' Blanks only labels and answers 1 to 6 but all of items, GRow and GCol; LoadTestFile clears
    ''' KeyData 1 to 40 itself before calling this.
    ''' </summary>
    Public Sub ClearVars()
        Dim I As Integer
        For I = 1 To 6
            TextLabels(I).Text = ""
            KeyData(I) = ""
        Next
        For I = 0 To 100
            items(I) = ""
            GRow(I) = 0
            GCol(I) = 0
        Next
    End Sub
    Public Function FileExists(ByVal FileFullPath As String) As Boolean
        Dim xFile As FileInfo = New FileInfo(FileFullPath)
        Return xFile.Exists
    End Function
    Public Function FolderExists(ByVal FolderPath As String) As Boolean
        Dim xFolder As New DirectoryInfo(FolderPath)
        Return xFolder.Exists
    End Function
    ''' <summary>
    ''' The item's text is item_title and each extra string is appended as a sub-item, so
    ''' SubItems(0) is the title and the extras follow from index 1.
    ''' </summary>
    Private Sub ListViewMakeRow(ByVal lvw As ListView, ByVal item_title As String, ByVal ParamArray subitem_titles() As String)
        Dim lvwItem As ListViewItem
        Dim i As Integer
        lvwItem = lvw.Items.Add(item_title)
        For i = subitem_titles.GetLowerBound(0) To subitem_titles.GetUpperBound(0)
            lvwItem.SubItems.Add(subitem_titles(i))
        Next i
    End Sub
    ''' <summary>
    ''' Reads header_info as triples of title, width and alignment; its length must be a multiple of
    ''' three, or the i + 1 or i + 2 index runs past the end.
    ''' </summary>
    Private Sub ListViewMakeColumnHeaders(ByVal lvw As ListView, ByVal ParamArray header_info() As Object)
        Dim i As Integer
        lvw.Columns.Clear()
        For i = header_info.GetLowerBound(0) To header_info.GetUpperBound(0) Step 3
            lvw.Columns.Add(CStr(header_info(i)), CInt(header_info(i + 1)), CType(header_info(i + 2), HorizontalAlignment))
        Next i
    End Sub
    Public Sub TEST()
    End Sub
    Dim LineCount As Integer
    Private Sub Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        LocalFileName = "BravoVel1.txt"

        Me.lblKeySubject.Focus()
        Dim I As Integer
        ' Activated fires every time the form regains focus; the Started flag makes the setup
        ' below run only on the first activation.
        If Started = True Then Exit Sub
        Dim StartAddress As String
        Started = True
        Dim ClickOnceData As New Specialized.NameValueCollection
        '*** MUST SET CONTROL ARRAY FIRST  ******
        TextLabels = CType(ControlArrayUtils.getControlArray(Me, "Label"), Label())
        mButtons = CType(ControlArrayUtils.getControlArray(Me, "btnArray"), Button())
        ' All 26 buttons share Button_Click, which compares the clicked button's text with the
        ' first letter of the current answer.
        For I = 1 To 26
            AddHandler mButtons(I).Click, AddressOf Button_Click
        Next
        Dim IsClickOnce As Boolean
        IsClickOnce = ApplicationDeployment.IsNetworkDeployed
        NetDeployed = False
        ' When network deployed, parsing the activation query string also sets WebFile for
        ' LoadWebData.
        If IsClickOnce = True Then
            NetDeployed = True
            ClickOnceData = GetQueryStringParameters()
            StartAddress = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.UpdateLocation.OriginalString
        End If
        NetDeployed = False ' Repeat True below For network deployment, False For local data testing ************
        If NetDeployed = True Then
            LoadWebData()
        Else
            LoadTestFile()
        End If
    End Sub
    Dim StartNewGame As Boolean
    ''' <summary>
    ''' Returns False as soon as any of the ten cells is not a single space. When all are blank it
    ''' announces completion and raises nudChangeFile by one, whose ValueChanged handler loads the
    ''' next numbered file, and then returns True.
    ''' </summary>
    Public Function CheckForAllDone() As Boolean
        StartNewGame = False
        CheckForAllDone = False
        Dim xStr As String
        For I = 0 To 9
            xStr = Me.lvwItems.Items(0).SubItems(I).Text
            If xStr <> " " Then Exit Function
        Next
        btnNext.Visible = False
        btnNext.Enabled = False
        MsgBox("All Done.")
        btnNext.Visible = True
        btnNext.Enabled = True


        nudChangeFile.Value = nudChangeFile.Value + 1
        CheckForAllDone = True
        StartNewGame = True
    End Function
    Private Sub lstBooks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub LoadBooks()
    End Sub
    ''' <summary>
    ''' Returns a value from min up to but not including max, as Random.Next does.
    ''' </summary>
    Private Function RandomNumber(ByVal min As Integer, ByVal max As Integer) As Integer
        Dim generator As New Random()
        Return generator.Next(min, max)
    End Function
    Dim RandomData(10) As Integer
    Public Sub GetRandomData()
    End Sub
    Dim BookTotal As Integer
    Dim RecordCount As Short
    Dim DataLine(1000) As String
    Dim Started As Boolean
    Dim NetDeployed As String
    Dim FileOn, ItemOn As Integer
    Dim KeyData(40) As String
    ''' <summary>
    ''' Outcome of the current block: LoadData resets it to " ", and ShowRightData sets it to "X".
    ''' </summary>
    Dim TempKey As String
    Dim RNDData(10) As String
    ''' <summary>
    ''' Shadows the Visual Basic IsNumeric inside this class. Nothing and the empty string give
    ''' False. Anything that Double.TryParse accepts under en-US with NumberStyles.Any gives True,
    ''' so "12", " 3 " and "1,000" all count.
    ''' </summary>
    Public Shared Function IsNumeric(ByVal anyString As String) As Boolean
        If anyString Is Nothing Then
            anyString = ""
        End If
        If anyString.Length > 0 Then
            Dim dummyOut As New [Double]
            Dim cultureInfo As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-US", True)
            'Call the Double.tryParse Method
            Return [Double].TryParse(anyString, System.Globalization.NumberStyles.Any, cultureInfo.NumberFormat, dummyOut)
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Offset(n) holds the DataLine index of the n-th numeric header line, counting from 1, so at
    ''' most 51 headers fit.
    ''' </summary>
    Dim Offset(51) As Integer
    ''' <summary>
    ''' Adds to BookTotal and Offset rather than starting over, so the caller must reset BookTotal
    ''' to 0 first, as LoadTestFile does. With numeric lines at 1 and 8, Offset(1) = 1 and Offset(2)
    ''' = 8.
    ''' </summary>
    Public Sub GetBookTotal()
        For I = 1 To LineCount '--------GET NUMBER OF BOOKS FOR SELECTION
            If IsNumeric(DataLine(I)) = True Then
                BookTotal += 1
                Offset(BookTotal) = I
            End If
        Next
    End Sub
    ''' <summary>
    ''' Marks all ten cells "x" so every block starts unplayed; list-view columns 1 to 10 are
    ''' SubItems 0 to 9.
    ''' </summary>
    Public Sub GetFileList()
        For I As Integer = 1 To 10
            lvwItems.Items(0).SubItems(I - 1).Text = "x"
        Next
    End Sub
    Dim LocalFileName As String
    Public Sub LoadData()
        Dim StartBook, EndBook As Integer
        Dim UseData As String
        Dim I
        RecordCount = 0
        TempKey = " "
        ' StartBook is the header line of block FileOn, taken from the index GetBookTotal built.
        StartBook = Offset(FileOn)
        For I = StartBook + 1 To StartBook + 10
            EndBook += 1
            If IsNumeric(DataLine(I)) = True Then Exit For
        Next
        ' The line after the header becomes the form caption, and the line after that becomes the
        ' subject label.
        Text = DataLine(StartBook + 1)
        Me.lblKeySubject.Text = Trim(DataLine(StartBook + 2)) & ""
        Dim sp() As String
        Dim ItemCount As Short
        ItemCount = 0
        For I = StartBook + 3 To StartBook + EndBook - 1
            UseData = DataLine(I)
            ItemCount += 1
            Dim K As Short
            K = 0
            ' Each space-separated word becomes one record with its row and 1-based column; two
            ' spaces in a row produce an empty word that still takes a column.
            sp = Split(UseData, " ")
            For X As Integer = 0 To UBound(sp)
                items(RecordCount) = sp(X)
                GRow(RecordCount) = ItemCount
                GCol(RecordCount) = X + 1
                RecordCount += 1
            Next
        Next
        ' Turns the count into the index of the last record, so a block with no words gives -1 and
        ' makes no PrintXY call.
        RecordCount -= 1
        For I = 0 To RecordCount
            PrintXY(items(I), GRow(I), GCol(I))
        Next
        ' Closes file number 1, which LoadLocalData leaves open after reading.
        FileClose(1)
        Me.lvwItems.Items(0).SubItems(FileOn - 1).Text = "?"
    End Sub
    ''' <summary>
    ''' Parallel arrays with one record per word, filled by LoadData and cleared by ClearVars.
    ''' </summary>
    Dim items(100) As String
    Dim GRow(100), GCol(100) As Short
    Public Sub FindNextData()
Rest:
        ' FileOn counts from 1 but the cells count from 0, so starting at index FileOn scans only
        ' the blocks after the current one; on a match, FileOn becomes the 1-based number of the
        ' cell found.
        For I = FileOn To 9
            Dim xStr As String
            xStr = Me.lvwItems.Items(0).SubItems(I).Text
            If xStr = "x" Or xStr = "X" Then
                FileOn = I + 1
                Exit Sub
            End If
        Next
        ' With no "x" or "X" after the current block, completion is checked first; if blocks
        ' remain, the scan restarts from the first cell.
        If CheckForAllDone() = True Then Exit Sub
        FileOn = 0
        GoTo Rest
    End Sub
    Private Function GetQueryStringParameters() As System.Collections.Specialized.NameValueCollection
        ' This function handles reading Query Strings passed into a
        ' ClickOnce application. For example, when you specify an Application Reference
        ' in the Properties | Publish tab of your client application to
        ' launch your ClickOnce application, you can specificy Query
        ' Strings in that page as well.

        Dim qscoll As New System.Collections.Specialized.NameValueCollection
        Try

            If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then

                Dim strQueryString As String = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.ActivationUri.Query
                qscoll = System.Web.HttpUtility.ParseQueryString(strQueryString)

            End If
            ' The result is assigned before the key loops, so an exception while reading keys
            ' still returns the parsed collection, while an exception before this point returns
            ' Nothing.
            GetQueryStringParameters = qscoll

            For Each QSp As String In qscoll.Keys
                Dim mStrKey As String = QSp
                ' Process each key and value
                Dim s As String() = qscoll.GetValues(mStrKey)
                For Each value As String In s
                Next

            Next
            ' WebFile takes the trimmed value of the first key only, because the loop exits after
            ' one pass; a query "?f=quiz1" gives "quiz1".
            For Each QSp As String In qscoll.Keys
                Dim mStrKey As String = QSp
                ' Process each key and value
                WebFile = qscoll(mStrKey)
                WebFile = Trim(WebFile)
                Exit For

            Next
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' The finished block's outcome is written to its cell before searching, so FindNextData treats
    ''' it as solved (" ") or to retry ("X") rather than as current.
    ''' </summary>
    Public Sub MoveToNextOne()
        RecordCount = 0

        Me.lvwItems.Items(0).SubItems(FileOn - 1).Text = TempKey
        FindNextData()
        ItemOn = 1
        ' Clears the previous block's words before LoadData lays out the new FileOn.
        ClearVars()
        LoadData()
        ItemOn = 1
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Shows the letter buttons again and sets the button back to "Next", undoing the pass or
        ' wrong-answer state.
        ShowKeyBoard()
        MoveToNextOne()
        btnNext.Visible = False
        btnNext.Text = "Next"
    End Sub
    Private Sub btnPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPass.Click
        TextLabels(ItemOn).Font = New Font("MS Mincho", 14, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        HideKeyBoard()
        ' Passing reveals the current answer through ShowRightData, which marks the block for
        ' retry, and the letter buttons stay hidden until Next is clicked.
        ShowRightData()
        btnNext.Text = "Try Later..."
        btnNext.Visible = True
        btnNext.Focus()
    End Sub
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub HideKeyBoard()
        For I = 1 To 26
            mButtons(I).Visible = False
        Next
        btnPass.Visible = False
        btnPass.Focus()
    End Sub
    Public Sub ShowKeyBoard()
        For I = 1 To 26
            mButtons(I).Visible = True
        Next
        lblKeySubject.Focus()
    End Sub
    ''' <summary>
    ''' Reveals the current answer and sets TempKey to "X", which MoveToNextOne writes to the
    ''' block's cell so FindNextData offers it again later.
    ''' </summary>
    Public Sub ShowRightData()
        TextLabels(ItemOn).Font = New Font("MS Mincho", 14, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        TextLabels(ItemOn).Text = KeyData(ItemOn)
        TempKey = "X"
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Dim WebFile As String
    Dim WebPath As String
    ''' <summary>
    ''' Reads the response line by line into DataLine from index 1 and leaves LineCount at the
    ''' number of lines read, matching what LoadLocalData produces.
    ''' </summary>
    Public Sub LoadWebData()
        Dim IsNumberLine As Boolean
        Dim KeyPhrase As String = "WELTETRA"
        Dim client As WebClient = New WebClient()
        Dim line, TmpData As String
        TmpData = ""
        Dim mCount As Integer = 1
        Dim str As String = "http://www.moviequiz.example/" & WebFile & ".txt"
        str = "http://devserver.example/test/test.txt"
        Dim request As WebRequest = WebRequest.Create(str)
        Dim response As WebResponse = request.GetResponse()
        Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
        LineCount = 0
        While Not reader.EndOfStream
            LineCount += 1
            DataLine(LineCount) = reader.ReadLine()
        End While
        reader.Close()
        response.Close()
    End Sub
    Public Sub LoadLocalData()
        Dim MyStr As String
        FileOpen(1, LocalFileName, OpenMode.Input)
        LineCount = 0
        Do While Not EOF(1)   ' Loop until end of file.
            LineCount += 1
            DataLine(LineCount) = LineInput(1)
        Loop
    End Sub
    Private Sub nudChangeFile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudChangeFile.ValueChanged
        ' Ignored until the first activation has built the control arrays. Values outside 1 to 7
        ' wrap around, so 8 becomes 1 and 0 becomes 7. Assigning the wrapped value raises
        ' ValueChanged again, which loads that file before this call carries on.
        If Started = False Then Exit Sub
        If nudChangeFile.Value < 1 Then
            nudChangeFile.Value = 7
        End If
        If nudChangeFile.Value > 7 Then
            nudChangeFile.Value = 1
        End If
        ' A value of 3 gives "BravoVel3.txt".
        LocalFileName = "BravoVel" & Trim(nudChangeFile.Value.ToString) & ".txt"
        LoadTestFile()
    End Sub
    ''' <summary>
    ''' Rebuilds all game state for LocalFileName. The order matters: GetBookTotal needs DataLine
    ''' and LineCount from LoadLocalData, and LoadData needs Offset, FileOn and the list-view row
    ''' that GetFileList marks.
    ''' </summary>
    Public Sub LoadTestFile()
        For I = 1 To 40
            KeyData(I) = ""
        Next
        ClearVars()
        Row = 0 : Col = 0
        LineCount = 0
        BookTotal = 0
        RecordCount = 0
        LoadLocalData()
        GetBookTotal()
        LoadBooks()
        FileOn = 1
        ItemOn = 1
        Me.lvwItems.Items.Clear()
        ' Ten columns labelled 1 to 10, one per block; Offset can index more blocks, but only the
        ' first ten get cells.
        Me.ListViewMakeColumnHeaders(lvwItems, _
        "1", 20, HorizontalAlignment.Center, _
        "2", 24, HorizontalAlignment.Center, _
        "3", 24, HorizontalAlignment.Center, _
        "4", 24, HorizontalAlignment.Center, _
        "5", 24, HorizontalAlignment.Center, _
        "6", 24, HorizontalAlignment.Center, _
        "7", 24, HorizontalAlignment.Center, _
        "8", 24, HorizontalAlignment.Center, _
        "9", 24, HorizontalAlignment.Center, _
        "10", 24, HorizontalAlignment.Center)

        ' One item built from eleven strings: its text is SubItems(0) and the extras follow, so
        ' the cells 0 to 9 used elsewhere cover columns 1 to 10.
        Me.ListViewMakeRow(lvwItems, " ", " ", " ", " ", " ", " ", " ", " ", " ", " ")
        GetFileList()
        LoadData()
    End Sub
    Private Sub checkForUpdatesLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles checkForUpdatesLinkLabel.LinkClicked

        ' Checks synchronously and reports the result; the three caught exception types are shown
        ' in a message box, and any other exception propagates.
        Try

            Dim info As UpdateCheckInfo = ApplicationDeployment.CurrentDeployment.CheckForDetailedUpdate()

            If (info.UpdateAvailable) Then
                FeedbackUpdateAvailable(info.AvailableVersion, info.IsUpdateRequired, info.MinimumRequiredVersion, info.UpdateSizeBytes)
            Else
                FeedbackNoUpdateAvailable()
            End If

        Catch dde As DeploymentException

            ShowError(dde)

        Catch ioe As InvalidOperationException
            ShowError(ioe)
        Catch ae As ApplicationException
            ShowError(ae)
        End Try

    End Sub
    Private Sub appDeployment_CheckForUpdateCompleted(ByVal sender As Object, ByVal e As System.Deployment.Application.CheckForUpdateCompletedEventArgs)
        ' Raised when an asynchronous check finishes; cancellation or an error is shown in the
        ' status label instead of update details.
        If e.Cancelled Then
            Me.asyncCheckStatusLabel.Text = "Cancelled."
        ElseIf e.Error IsNot Nothing Then
            Me.asyncCheckStatusLabel.Text = "ERROR: " & e.Error.Message
        Else
            Me.asyncCheckStatusLabel.Text = "Complete."

            If (e.UpdateAvailable) Then
                FeedbackUpdateAvailable(e.AvailableVersion, e.IsUpdateRequired, e.MinimumRequiredVersion, e.UpdateSizeBytes)
            Else
                FeedbackNoUpdateAvailable()
            End If

        End If
    End Sub
    Private Sub appDeployment_CheckForUpdateProgressChanged(ByVal sender As Object, ByVal e As System.Deployment.Application.DeploymentProgressChangedEventArgs)
        asyncCheckStatusLabel.Text = e.ProgressPercentage.ToString() & "% [" & e.BytesCompleted.ToString() & " bytes]"
    End Sub
    Private Sub appDeployment_UpdateCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Cancelled Then
            asyncUpdateStatusLabel.Text = "Cancelled."
        ElseIf e.Error IsNot Nothing Then
            asyncUpdateStatusLabel.Text = "ERROR: " & e.Error.Message
        Else
            asyncUpdateStatusLabel.Text = "Complete."

            ' If UpdatedVersion still equals CurrentVersion, nothing new was installed, so no
            ' restart is offered.
            If (appDeployment.UpdatedVersion = appDeployment.CurrentVersion) Then
                FeedbackNoUpdateAvailable()
            Else
                QueryRestart()
            End If

        End If
    End Sub
    Private Sub appDeployment_UpdateProgressChanged(ByVal sender As Object, ByVal e As System.Deployment.Application.DeploymentProgressChangedEventArgs)
        asyncUpdateStatusLabel.Text = e.ProgressPercentage.ToString() & "% [" & e.BytesCompleted.ToString() & " bytes]"
    End Sub
    ''' <summary>
    ''' A Nothing minimumRequiredVersion is reported as "None", and s_isUpdateRequired inserts
    ''' either "not " or a space to complete the sentence.
    ''' </summary>
    Sub FeedbackUpdateAvailable(ByVal availableVersion As Version, ByVal isUpdateRequired As Boolean, ByVal minimumRequiredVersion As Version, ByVal updateSizeBytes As Long)
        Dim s As New StringBuilder
        s.AppendLine("An update is available.")
        s.AppendLine("Details:")
        s.AppendLine("   Available version: " & availableVersion.ToString())
        Dim s_isUpdateRequired As String = " "
        If (Not isUpdateRequired) Then
            s_isUpdateRequired = "not "
        End If
        s.AppendLine("   The update is " & s_isUpdateRequired & "required.")
        If (minimumRequiredVersion Is Nothing) Then
            s.AppendLine("   Minimum version required: None")
        Else
            s.AppendLine("   Minimum version required: " & minimumRequiredVersion.ToString())
        End If
        s.AppendLine("   Update size: " & updateSizeBytes.ToString() & " bytes")

        MessageBox.Show(Me, s.ToString(), "Update available.")
    End Sub
    Sub FeedbackNoUpdateAvailable()
        MessageBox.Show(Me, "The application is up to date.", "No update available.")
    End Sub
    Sub ShowError(ByVal ex As Exception)
        MessageBox.Show("The following error occurred: " & ex.Message, ex.GetType().ToString())
    End Sub
    Sub QueryRestart()
        Dim msgResult As DialogResult = MessageBox.Show("The application must be restarted to see the changes." & _
            "  You can restart now, or continue working and restart it later.  " & _
            "Restart now?", "Restart Application?", MessageBoxButtons.YesNoCancel, _
            MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' Only Yes restarts; No and Cancel both leave the application running the current version
        ' until it is next started.
        If msgResult = DialogResult.Yes Then
            Application.Restart()
        End If
    End Sub
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TextLabels(ItemOn).Font = New Font("MS Mincho", 14, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim tmpText, KeyVar As String
        ' sender is late-bound, so TEXT resolves to the clicked button's Text at run time; both
        ' sides are upper-cased so letter case never matters.
        tmpText = UCase(sender.TEXT)
        KeyVar = UCase(KeyData(ItemOn))
        ' Only the answer's first letter is compared: for "Bravo", clicking B reveals the whole
        ' word.
        If Mid(KeyVar, 1, 1) = tmpText Then
            TextLabels(ItemOn).Text = KeyData(ItemOn)
            ItemOn += 1
            ' Skips slots with blank answers up to slot 12; if none remains, the block is
            ' complete, and Next is offered with TempKey still " ".
            Do Until ItemOn > 12
                If Trim(KeyData(ItemOn)) <> "" Then Exit Sub
                ItemOn += 1
            Loop
            btnNext.Visible = True
            HideKeyBoard()
        Else
            ' A wrong letter reveals the answer and marks the block for retry through
            ' ShowRightData.
            ShowRightData()
            btnNext.Visible = True
            btnNext.Text = "Wrong. Try later..."
            HideKeyBoard()
        End If
        Exit Sub
    End Sub
    Private Sub updateLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub
    Private Sub NotifyIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click

        Me.Visible = True
        NotifyIcon1.Visible = False
    End Sub
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
    End Sub
    Private Sub btnSendToTray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendToTray.Click
        ' Shows the tray icon and hides the form; clicking the icon reverses both.
        NotifyIcon1.Visible = True
        Me.Visible = False
    End Sub
    Private Sub FilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilesToolStripMenuItem.Click
    End Sub
    Private Sub AboutToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem2.Click, AboutToolStripMenuItem.Click
        frmAbout.Show()
    End Sub
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Try
            ' Downloads and installs synchronously. Update returns False when nothing newer was
            ' found; a True result leads to the restart prompt.
            If (Not ApplicationDeployment.CurrentDeployment.Update()) Then
                FeedbackNoUpdateAvailable()
            Else
                QueryRestart()
            End If
        Catch dde As DeploymentException
            ShowError(dde)
        Catch ioe As InvalidOperationException
            ShowError(ioe)
        Catch ae As ApplicationException
            ShowError(ae)
        End Try
    End Sub
    Private Sub lblKeySubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblKeySubject.Click
    End Sub
End Class
