Public Class MovesFrm

    ''' <summary>
    ''' Lists PossibleMoves in their sorted order, so row n is PossibleMoves(n) and the best move
    ''' comes first. MoveIndex stays -1 unless Move confirms a row.
    ''' </summary>
    Private Sub MovesFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MoveIndex = -1
        lv.Items.Clear()
        For Each PossibleMove As PossibleMovesRecord In PossibleMoves
            lv.Items.Add(New ListViewItem(New String() {PossibleMove.SourceDescription, PossibleMove.DestinationDescription}))
        Next
        lv.Items(0).Selected = True
    End Sub

    Private Sub btn_move_Click(sender As Object, e As EventArgs) Handles btn_move.Click
        If lv.SelectedIndices.Count = 1 Then MoveIndex = lv.SelectedIndices(0)
        Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Close()
    End Sub
End Class
