Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the program as a user would: starts it through Main.StartApplication in a folder of data
''' files, runs a script on the window once it shows its first set, answers every message box with
''' the button named by Reply (else OK), and closes the window when the script ends.
''' </summary>
Public Class Player
    Public Shared ReadOnly Boxes As New List(Of String)
    Public Shared Reply As String = "OK"

    Public Shared Sub Play(ByVal folder As String, ByVal script As Action(Of BravoVel.Main))
        Dim failure As Exception = Nothing
        Dim deadline As Date = Now.AddSeconds(60)
        Dim answerer As New Timer With {.Interval = 50}
        Dim starter As New Timer With {.Interval = 50}
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(sender, e)
                                                                   failure = e.Exception
                                                                   Application.ExitThread()
                                                               End Sub
        Boxes.Clear()
        Reply = "OK"
        Environment.CurrentDirectory = folder
        AddHandler answerer.Tick, Sub() AnswerBoxes()
        AddHandler starter.Tick, Sub()
                                     Dim main As BravoVel.Main = Application.OpenForms.OfType(Of BravoVel.Main)().FirstOrDefault()
                                     If Now > deadline Then failure = New TimeoutException("The window showed no set.") : Application.ExitThread() : Return
                                     If main Is Nothing OrElse main.Label1.Text = "" Then Return
                                     starter.Stop()
                                     Try
                                         script(main)
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                     main.Close()
                                 End Sub
        AddHandler Application.ThreadException, onError
        answerer.Start()
        starter.Start()
        Try
            BravoVel.Main.StartApplication()
        Finally
            RemoveHandler Application.ThreadException, onError
            answerer.Dispose()
            starter.Dispose()
        End Try
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Sub AnswerBoxes()
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim text As Object = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
            Boxes.Add(box.Text & ": " & CStr(text))
            Dim buttons As List(Of Button) = box.Controls.OfType(Of Button)().ToList()
            Dim choice As Button = If(buttons.Find(Function(b) b.Text = Reply), buttons.Find(Function(b) b.Text = "OK"))
            choice.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Writes BravoVel1.txt..BravoVel7.txt, where set k of file n has the caption "File n", the clue
    ''' "Clue k" and the answer "apple Kiwi".
    ''' </summary>
    Public Shared Function QuizFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "BravoVel.Tests")
        Directory.CreateDirectory(folder)
        For n As Integer = 1 To 7
            Dim lines As New List(Of String)
            For k As Integer = 1 To 10
                lines.AddRange({k.ToString(), "File " & n, "Clue " & k, "apple Kiwi"})
            Next
            lines.Add("11")
            File.WriteAllLines(Path.Combine(folder, "BravoVel" & n & ".txt"), lines)
        Next
        Return folder
    End Function

    Public Shared Sub Press(ByVal main As BravoVel.Main, ByVal letter As String)
        main.Controls.OfType(Of Button)().First(Function(b) b.Name.StartsWith("btnArray") AndAlso b.Text = letter).PerformClick()
    End Sub

    ''' <summary>
    ''' Raises an event of a control that the designer hides, through its own On... method.
    ''' </summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Class
