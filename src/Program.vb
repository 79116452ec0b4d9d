''' <summary>
''' Enters the program through BravoVel.Main.StartApplication on a single-threaded apartment thread.
''' </summary>
Module Program
    <STAThread()> _
    Sub Main()
        BravoVel.Main.StartApplication()
    End Sub
End Module
