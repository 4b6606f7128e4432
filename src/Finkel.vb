''' <summary>
''' Form whose only code closes it when OK is clicked.
''' </summary>
Public Class Finkel

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Close()
    End Sub
End Class
