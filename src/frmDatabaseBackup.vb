''' <summary>
''' Backs the named database up to the named file on the server.
''' </summary>
Public Class frmDatabaseBackup

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        DirectCast(MdiParent, MainMenu).ToolStripStatusLabel.Text = Execute("BACKUP DATABASE @db TO DISK = @file", _
            txtDatabase.Text, txtBackupFile.Text, "Database " & txtDatabase.Text & " backed up to " & txtBackupFile.Text)
    End Sub
End Class
