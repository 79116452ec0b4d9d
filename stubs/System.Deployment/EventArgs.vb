' Stand-in for ClickOnce: the arguments of ApplicationDeployment's events, which nothing raises here.
Imports System.ComponentModel

Namespace System.Deployment.Application
    Public Class CheckForUpdateCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        ''' <summary>
        ''' These five stay unset here, reading Nothing, False or 0, unlike ClickOnce's.
        ''' </summary>
        Public ReadOnly Property AvailableVersion As Version
        Public ReadOnly Property IsUpdateRequired As Boolean
        Public ReadOnly Property MinimumRequiredVersion As Version
        Public ReadOnly Property UpdateAvailable As Boolean
        Public ReadOnly Property UpdateSizeBytes As Long

        Friend Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

    Public Class DeploymentProgressChangedEventArgs
        Inherits ProgressChangedEventArgs

        Public ReadOnly Property BytesCompleted As Long

        Friend Sub New()
            MyBase.New(0, Nothing)
        End Sub
    End Class
End Namespace
