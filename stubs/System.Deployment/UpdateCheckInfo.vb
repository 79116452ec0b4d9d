' Stand-in for ClickOnce: what ApplicationDeployment.CheckForDetailedUpdate read in the manifest.
Namespace System.Deployment.Application
    Public Class UpdateCheckInfo
        Public Property AvailableVersion As Version
        Public Property IsUpdateRequired As Boolean
        Public Property MinimumRequiredVersion As Version
        Public Property UpdateAvailable As Boolean
        Public Property UpdateSizeBytes As Long
    End Class
End Namespace
