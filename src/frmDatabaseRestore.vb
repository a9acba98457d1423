''' <summary>
''' Restores the named database from the named backup file on the server, replacing it.
''' </summary>
Public Class frmDatabaseRestore

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        DirectCast(MdiParent, MainMenu).ToolStripStatusLabel.Text = Execute("RESTORE DATABASE @db FROM DISK = @file WITH REPLACE", _
            txtDatabase.Text, txtBackupFile.Text, "Database " & txtDatabase.Text & " restored from " & txtBackupFile.Text)
    End Sub
End Class
