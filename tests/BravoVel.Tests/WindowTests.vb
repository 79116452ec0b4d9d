''' <summary>
''' Checks two window features on a quiz run. The tray button hides the main window and shows
''' NotifyIcon1, and a click on the icon reverses both; that click is raised through the icon's
''' OnClick, since NotifyIcon has no PerformClick. Each of the two About menu items opens exactly
''' one frmAbout showing the assembly's title and version, and its OK button closes it before the
''' next item is tried.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub TraySendsTheWindowToTheTrayIconAndAClickBringsItBack()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        main.btnSendToTray.PerformClick()
                        Assert.False(main.Visible)
                        Assert.True(main.NotifyIcon1.Visible)
                        Player.Raise(main.NotifyIcon1, "OnClick", EventArgs.Empty)
                        Assert.True(main.Visible)
                        Assert.False(main.NotifyIcon1.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AboutFromTheFilesAndContextMenusOpensFrmAboutAndOkClosesIt()
        Player.Play(Player.QuizFolder(),
                    Sub(main)
                        For Each item As ToolStripMenuItem In {main.AboutToolStripMenuItem2, main.AboutToolStripMenuItem}
                            item.PerformClick()
                            Dim about As BravoVel.frmAbout = Application.OpenForms.OfType(Of BravoVel.frmAbout)().Single()
                            Assert.Equal(My.Application.Info.Title, about.lblTitle.Text)
                            Assert.Equal("Version " & My.Application.Info.Version.ToString(), about.lblVersion.Text)
                            about.btnOK.PerformClick()
                            Assert.Empty(Application.OpenForms.OfType(Of BravoVel.frmAbout)())
                        Next
                    End Sub)
    End Sub
End Class
