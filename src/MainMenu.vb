''' <summary>
''' Acts as the window that hosts the backup and restore forms as maximized children, sends the
''' toolbar buttons to the same code as the matching menu items, shows the about form modally and
''' ends the application.
''' </summary>
Public Class MainMenu

    Private Sub DatabaseBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseBackupToolStripMenuItem.Click
        ' Setting MdiParent before Show opens the form inside this window rather than as a
        ' separate top-level window.
        frmDatabaseBackup.MdiParent = Me
        frmDatabaseBackup.WindowState = FormWindowState.Maximized
        frmDatabaseBackup.Show()
    End Sub

    Private Sub DatabaseRestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseRestoreToolStripMenuItem.Click
        frmDatabaseRestore.MdiParent = Me
        frmDatabaseRestore.WindowState = FormWindowState.Maximized
        frmDatabaseRestore.Show()
    End Sub

    Private Sub DatabaseBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseBackup.Click
        ' Passing Nothing works because the menu handler never reads sender or e.
        DatabaseBackupToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub DatabaseRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseRestore.Click
        DatabaseRestoreToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog blocks input to this window until the about form closes.
        frmAbout.ShowDialog()
    End Sub
End Class
