' Stand-in for ClickOnce (System.Deployment.Application), which can't be had here. The setting
' CLICKONCE_ACTIVATION_URI says whether the program runs deployed: unset, it does not; set, it is the
' URI of a deployment manifest (.application) on this machine, which the update check reads.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

Namespace System.Deployment.Application
    Public Class ApplicationDeployment
        Private Shared ReadOnly Deployment As New ApplicationDeployment
        Private TakenVersion As Version

        ' Nothing in the project starts an asynchronous check, so nothing raises these.
        Public Event CheckForUpdateCompleted(ByVal sender As Object, ByVal e As CheckForUpdateCompletedEventArgs)
        Public Event CheckForUpdateProgressChanged(ByVal sender As Object, ByVal e As DeploymentProgressChangedEventArgs)
        Public Event UpdateCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        Public Event UpdateProgressChanged(ByVal sender As Object, ByVal e As DeploymentProgressChangedEventArgs)

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Deployment here only means CLICKONCE_ACTIVATION_URI is non-empty, whereas ClickOnce
        ''' checks how the running application was actually activated.
        ''' </summary>
        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("CLICKONCE_ACTIVATION_URI"))
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                ' Throws the base DeploymentException, whereas ClickOnce throws its subclass
                ' InvalidDeploymentException for an application that is not deployed.
                If Not IsNetworkDeployed Then Throw New DeploymentException("Application identity is not set.")
                Return Deployment
            End Get
        End Property

        Public ReadOnly Property ActivationUri As Uri
            Get
                Return New Uri(Environment.GetEnvironmentVariable("CLICKONCE_ACTIVATION_URI"))
            End Get
        End Property

        Public ReadOnly Property UpdateLocation As Uri
            Get
                Return New Uri(ActivationUri.GetLeftPart(UriPartial.Path))
            End Get
        End Property

        ''' <summary>
        ''' Gives the entry assembly's version, whereas ClickOnce gives the deployed application's
        ''' version from its manifest.
        ''' </summary>
        Public ReadOnly Property CurrentVersion As Version
            Get
                Return Assembly.GetEntryAssembly().GetName().Version
            End Get
        End Property

        Public ReadOnly Property UpdatedVersion As Version
            Get
                Return If(TakenVersion, CurrentVersion)
            End Get
        End Property

        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Dim manifest As New XmlDocument
            Try
                manifest.Load(UpdateLocation.AbsoluteUri)
            Catch ex As Exception
                Throw New DeploymentException("The deployment manifest could not be read: " & ex.Message, ex)
            End Try
            Dim available As XmlNode = manifest.SelectSingleNode("/*/*[local-name()='assemblyIdentity']/@version")
            If available Is Nothing Then Throw New DeploymentException("The deployment manifest has no version.")
            Dim minimum As XmlNode = manifest.SelectSingleNode("/*/*[local-name()='deployment']/@minimumRequiredVersion")
            Dim info As New UpdateCheckInfo
            info.AvailableVersion = New Version(available.Value)
            If minimum IsNot Nothing Then info.MinimumRequiredVersion = New Version(minimum.Value)
            For Each size As XmlNode In manifest.SelectNodes("//*[local-name()='dependentAssembly']/@size")
                info.UpdateSizeBytes += Long.Parse(size.Value)
            Next
            info.UpdateAvailable = info.AvailableVersion > CurrentVersion
            info.IsUpdateRequired = info.MinimumRequiredVersion IsNot Nothing AndAlso info.MinimumRequiredVersion > CurrentVersion
            Return info
        End Function

        ''' <summary>
        ''' Runs the same check; an available update is taken as UpdatedVersion (nothing is installed).
        ''' </summary>
        Public Function Update() As Boolean
            Dim info As UpdateCheckInfo = CheckForDetailedUpdate()
            If info.UpdateAvailable Then TakenVersion = info.AvailableVersion
            Return info.UpdateAvailable
        End Function
    End Class
End Namespace
