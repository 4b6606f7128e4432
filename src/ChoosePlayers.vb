''' <summary>
''' Loads the aliases and player types of PlayerSequence(0) and PlayerSequence(1) into the form, and
''' writes the edited values back only when OK is clicked; Cancel closes without writing anything.
''' </summary>
Public Class ChoosePlayers

    ''' <summary>
    ''' Shows the current names and types of red (PlayerSequence 0) and green (PlayerSequence 1).
    ''' </summary>
    Private Sub ChoosePlayers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reset on every load, and only Cancel sets it True, so closing with the title-bar button
        ' also leaves it False.
        CancelWasPressed = False
        txt_red_alias.Text = PlayerSequence(0).myAlias
        cmb_red_type.SelectedItem = PlayerSequence(0).myTypeOfPlayer
        txt_green_alias.Text = PlayerSequence(1).myAlias
        cmb_green_type.SelectedItem = PlayerSequence(1).myTypeOfPlayer
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        PlayerSequence(0).myAlias = txt_red_alias.Text
        PlayerSequence(0).myTypeOfPlayer = cmb_red_type.SelectedItem
        PlayerSequence(1).myAlias = txt_green_alias.Text
        PlayerSequence(1).myTypeOfPlayer = cmb_green_type.SelectedItem
        Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        CancelWasPressed = True
        Close()
    End Sub
End Class
