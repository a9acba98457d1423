''' <summary>
''' Shows the program's name and version; OK closes it.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelProductName.Text = My.Application.Info.ProductName & " v " & My.Application.Info.Version.ToString(3)
    End Sub
End Class
