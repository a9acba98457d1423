''' <summary>
''' Drives the main window's menus and toolbar, with the SqlServer stand-in on a folder of its own.
''' </summary>
Public Class MainMenuTests
    ''' <summary>
    ''' A new temp folder with a random name is used for each run, so database files (NAME.mdf) and
    ''' backup files from earlier runs cannot affect the assertions.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Shared Sub New()
        SqlServer.Program.Start(Folder, 1433)
    End Sub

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
            ' The handler stops the timer first so that it runs only once, then finds the single
            ' open frmAbout, records its label and clicks OK to close it.
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       Dim about As frmAbout = Application.OpenForms.OfType(Of frmAbout)().Single()
                                       shown = about.LabelProductName.Text
                                       about.OKButton.PerformClick()
                                   End Sub
            main.Show()
            timer.Start()
            main.AboutToolStripMenuItem.PerformClick()
            ' frmAbout_Load builds the label from ProductName, " v " and the three-part version,
            ' so this checks that the main window's title uses the same text.
            Assert.Equal(main.Text, shown)
        End Using
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseToTheFile()
        ' The 16 bytes of a new GUID are contents unique to this test, so a byte-for-byte match
        ' shows that the copy came from this database.
        Dim database As Byte() = Guid.NewGuid().ToByteArray()
        File.WriteAllBytes(Path.Combine(Folder, "Sales.mdf"), database)
        Using main As New MainMenu()
            main.Show()
            main.DatabaseBackupToolStripMenuItem.PerformClick()
            ' Single throws if any other MDI child is open, so the menu item must have opened
            ' exactly this one screen.
            Dim screen As frmDatabaseBackup = main.MdiChildren.Single()
            screen.txtDatabase.Text = "Sales"
            screen.txtBackupFile.Text = Path.Combine(Folder, "Sales.bak")
            screen.btnBackup.PerformClick()
            Assert.Equal(database, File.ReadAllBytes(screen.txtBackupFile.Text))
            ' Execute returns the pDone text only when no SqlException occurred, so this also
            ' shows that the server reported no error.
            Assert.Equal("Database Sales backed up to " & screen.txtBackupFile.Text, main.ToolStripStatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RestoreCreatesOrReplacesTheDatabase()
        Dim backup As String = Path.Combine(Folder, "Sales2.bak")
        Using main As New MainMenu()
            main.Show()
            main.DatabaseRestoreToolStripMenuItem.PerformClick()
            Dim screen As frmDatabaseRestore = main.MdiChildren.Single()
            screen.txtDatabase.Text = "Sales2"
            screen.txtBackupFile.Text = backup
            ' The first restore creates Sales2.mdf and the second overwrites it with different
            ' bytes.
            For Each database As Byte() In {Guid.NewGuid().ToByteArray(), Guid.NewGuid().ToByteArray()}
                File.WriteAllBytes(backup, database)
                screen.btnRestore.PerformClick()
                Assert.Equal(database, File.ReadAllBytes(Path.Combine(Folder, "Sales2.mdf")))
            Next
            Assert.Equal("Database Sales2 restored from " & backup, main.ToolStripStatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarScreensShowTheServersErrorForMissingFiles()
        Using main As New MainMenu()
            main.Show()
            main.DatabaseBackup.PerformClick()
            Dim backup As frmDatabaseBackup = main.MdiChildren.Single()
            backup.txtDatabase.Text = "Missing"
            backup.txtBackupFile.Text = Path.Combine(Folder, "Missing.bak")
            backup.btnBackup.PerformClick()
            ' There is no Missing.mdf, so the copy fails and the server's error text, which names
            ' that file, replaces the done message.
            Assert.Contains("Missing.mdf", main.ToolStripStatusLabel.Text)
            Assert.False(File.Exists(backup.txtBackupFile.Text))
            main.DatabaseRestore.PerformClick()
            ' The backup screen is still open, so MdiChildren now holds two forms, and the restore
            ' screen is taken from ActiveMdiChild.
            Dim restore As frmDatabaseRestore = main.ActiveMdiChild
            restore.txtDatabase.Text = "Missing"
            restore.txtBackupFile.Text = backup.txtBackupFile.Text
            restore.btnRestore.PerformClick()
            Assert.Contains("Missing.bak", main.ToolStripStatusLabel.Text)
            Assert.False(File.Exists(Path.Combine(Folder, "Missing.mdf")))
        End Using
    End Sub
End Class
