Imports System.IO

''' <summary>
''' Runs the program deployed, where CLICKONCE_ACTIVATION_URI points at a deployment manifest written
''' here, and not deployed, where it is unset. The test host's own version (the entry assembly's) is
''' below 99 and not below 1.
''' </summary>
Public Class UpdateTests
    ''' <summary>
    ''' Player records a box as its caption, a colon and its text, so this prefix names
    ''' DeploymentException followed by the program's error wording.
    ''' </summary>
    Private Const DeploymentError As String = "System.Deployment.Application.DeploymentException: The following error occurred: "
    ''' <summary>
    ''' xUnit builds a new instance for each test, so QuizFolder rewrites the data files every time
    ''' and the manifest sits beside them.
    ''' </summary>
    Private ReadOnly Manifest As String = Path.Combine(Player.QuizFolder(), "BravoVel.application")

    ''' <summary>
    ''' Writes what the stub reads: a version on assemblyIdentity, minimumRequiredVersion on
    ''' deployment, and two dependentAssembly sizes adding up to 1200 + 34 = 1234.
    ''' </summary>
    Private Sub Publish(ByVal version As String, ByVal minimum As String)
        File.WriteAllText(Manifest,
            "<asmv1:assembly xmlns=""urn:schemas-microsoft-com:asm.v2"" xmlns:asmv1=""urn:schemas-microsoft-com:asm.v1"">" &
            "<assemblyIdentity name=""BravoVel.application"" version=""" & version & """ />" &
            "<deployment install=""true"" minimumRequiredVersion=""" & minimum & """ />" &
            "<dependency><dependentAssembly size=""1200"" /></dependency>" &
            "<dependency><dependentAssembly size=""34"" /></dependency></asmv1:assembly>")
    End Sub

    Private Sub PlayDeployed(ByVal script As Action(Of BravoVel.Main))
        ' The stub's UpdateLocation keeps only the path and drops the query, so the manifest still
        ' loads.
        Environment.SetEnvironmentVariable("CLICKONCE_ACTIVATION_URI", New Uri(Manifest).AbsoluteUri & "?set=films")
        Try
            Player.Play(Path.GetDirectoryName(Manifest), script)
        Finally
            ' Cleared even on failure, so later tests run undeployed.
            Environment.SetEnvironmentVariable("CLICKONCE_ACTIVATION_URI", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateSaysUpToDateAsksToRestartForANewerVersionAndShowsAnUnreadableManifest()
        PlayDeployed(Sub(main)
                         ' A deployed run shows no box before its first set.
                         Assert.Empty(Player.Boxes)
                         Publish("1.0.0.0", "1.0.0.0")
                         main.UpdateToolStripMenuItem.PerformClick()
                         Assert.Equal("No update available.: The application is up to date.", Player.Boxes.Last())
                         Publish("99.0.0.0", "1.0.0.0")
                         Player.Reply = "No"
                         main.UpdateToolStripMenuItem.PerformClick()
                         Assert.StartsWith("Restart Application?: ", Player.Boxes.Last())
                         Assert.EndsWith("Restart now?", Player.Boxes.Last())
                         File.Delete(Manifest)
                         main.UpdateToolStripMenuItem.PerformClick()
                         ' With the manifest gone, the stub's load fails and is rethrown as
                         ' DeploymentException, which the program reports in a box.
                         Assert.StartsWith(DeploymentError, Player.Boxes.Last())
                         ' One box per click: up to date, restart, error.
                         Assert.Equal(3, Player.Boxes.Count)
                     End Sub)
    End Sub

    <Fact>
    Public Sub UpdateAndCheckForUpdatesShowTheErrorWhenNotDeployed()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        main.UpdateToolStripMenuItem.PerformClick()
                        Assert.StartsWith(DeploymentError, Player.Boxes.Last())
                        ' LinkLabel has no PerformClick, so the click goes through its
                        ' OnLinkClicked with the label's first link.
                        Player.Raise(main.checkForUpdatesLinkLabel, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.checkForUpdatesLinkLabel.Links(0)))
                        Assert.StartsWith(DeploymentError, Player.Boxes.Last())
                        ' Counts every box since the run began, not only the two checked here.
                        Assert.Equal(3, Player.Boxes.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesShowsTheAvailableUpdateOrUpToDate()
        PlayDeployed(Sub(main)
                         Dim link As New LinkLabelLinkClickedEventArgs(main.checkForUpdatesLinkLabel.Links(0))
                         Publish("99.0.0.0", "20.0.0.0")
                         Player.Raise(main.checkForUpdatesLinkLabel, "OnLinkClicked", link)
                         Assert.StartsWith("Update available.: An update is available.", Player.Boxes.Last())
                         Assert.Contains("Available version: 99.0.0.0", Player.Boxes.Last())
                         Assert.Contains("The update is  required.", Player.Boxes.Last())
                         Assert.Contains("Minimum version required: 20.0.0.0", Player.Boxes.Last())
                         ' 1234 is the sum of the two dependentAssembly sizes that Publish writes.
                         Assert.Contains("Update size: 1234 bytes", Player.Boxes.Last())
                         Publish("1.0.0.0", "1.0.0.0")
                         Player.Raise(main.checkForUpdatesLinkLabel, "OnLinkClicked", link)
                         Assert.Equal("No update available.: The application is up to date.", Player.Boxes.Last())
                     End Sub)
    End Sub
End Class
