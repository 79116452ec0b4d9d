' Stand-in for ClickOnce: thrown when the program is not deployed or its manifest can't be used.
Namespace System.Deployment.Application
    Public Class DeploymentException
        Inherits SystemException

        Public Sub New(ByVal message As String, Optional ByVal innerException As Exception = Nothing)
            MyBase.New(message, innerException)
        End Sub
    End Class
End Namespace
