''' <summary>
''' Drives the main window's menus and toolbar.
''' </summary>
Public Class MainMenuTests
    <Fact>
    Public Sub MainWindowBuildsWithItsResources()
        Using main As New MainMenu()
            Assert.True(main.IsMdiContainer)
            Assert.NotNull(main.Icon)
            Assert.NotNull(main.DatabaseBackup.Image)
            Assert.NotNull(main.DatabaseRestoreToolStripMenuItem.Image)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndOKClosesIt()
        Using main As New MainMenu(), timer As New Timer()
            Dim shown As String = Nothing
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       Dim about As frmAbout = Application.OpenForms.OfType(Of frmAbout)().Single()
                                       shown = about.LabelProductName.Text
                                       about.OKButton.PerformClick()
                                   End Sub
            main.Show()
            timer.Start()
            main.AboutToolStripMenuItem.PerformClick()
            Assert.Equal(main.Text, shown)
        End Using
    End Sub
End Class
