Public Class frmAbout

    ''' <summary>
    ''' Shows the title and version the same way frmMain reads them
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version: " & My.Application.Info.Version.ToString

    End Sub

End Class
