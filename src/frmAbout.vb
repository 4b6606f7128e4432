''' <summary>
''' Fills the about box from the assembly information (title, version and description) when it
''' loads, and closes on OK.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_title.Text = My.Application.Info.Title
        lbl_version.Text = "Version " & My.Application.Info.Version.ToString
        txt_description.Text = My.Application.Info.Description
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Close()
    End Sub
End Class
