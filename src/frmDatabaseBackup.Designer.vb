<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatabaseBackup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelDatabase = New System.Windows.Forms.Label()
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.LabelBackupFile = New System.Windows.Forms.Label()
        Me.txtBackupFile = New System.Windows.Forms.TextBox()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelDatabase
        '
        Me.LabelDatabase.Location = New System.Drawing.Point(12, 15)
        Me.LabelDatabase.Name = "LabelDatabase"
        Me.LabelDatabase.Size = New System.Drawing.Size(80, 20)
        Me.LabelDatabase.Text = "Database:"
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(100, 12)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(400, 20)
        Me.txtDatabase.TabIndex = 0
        '
        'LabelBackupFile
        '
        Me.LabelBackupFile.Location = New System.Drawing.Point(12, 41)
        Me.LabelBackupFile.Name = "LabelBackupFile"
        Me.LabelBackupFile.Size = New System.Drawing.Size(80, 20)
        Me.LabelBackupFile.Text = "Backup file:"
        '
        'txtBackupFile
        '
        Me.txtBackupFile.Location = New System.Drawing.Point(100, 38)
        Me.txtBackupFile.Name = "txtBackupFile"
        Me.txtBackupFile.Size = New System.Drawing.Size(400, 20)
        Me.txtBackupFile.TabIndex = 1
        '
        'btnBackup
        '
        Me.btnBackup.Location = New System.Drawing.Point(100, 64)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(75, 23)
        Me.btnBackup.TabIndex = 2
        Me.btnBackup.Text = "&Backup"
        '
        'frmDatabaseBackup
        '
        Me.ClientSize = New System.Drawing.Size(520, 100)
        Me.Controls.Add(Me.LabelDatabase)
        Me.Controls.Add(Me.txtDatabase)
        Me.Controls.Add(Me.LabelBackupFile)
        Me.Controls.Add(Me.txtBackupFile)
        Me.Controls.Add(Me.btnBackup)
        Me.Name = "frmDatabaseBackup"
        Me.Text = "Database Export (Backup)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDatabase As System.Windows.Forms.Label
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents LabelBackupFile As System.Windows.Forms.Label
    Friend WithEvents txtBackupFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBackup As System.Windows.Forms.Button
End Class
