Public Class SaveGame

    ''' <summary>
    ''' The new game id comes from the GME_SEQ1 sequence; doRollBack reads it back from txt_game_id.
    ''' </summary>
    Private Sub SaveGame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CancelWasPressed = False
        txt_game_id.Text = GME_SEQ1_NEXTVAL().ToString
        txt_description.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the game under its id. When a write fails, doRollBack removes the SaveGames row, so
    ''' the game is not listed for restore.
    ''' </summary>
    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Dim ID As Integer = CInt(txt_game_id.Text)
        Dim Succes As Boolean = False
        ' Under Mono this open dialog disables MainFrm, and its buttons would then be saved as
        ' disabled; the end of the dialog enables it anyway.
        MainFrm.Enabled = True
        Try
            Succes = WriteToSaveGames(ID, txt_description.Text) AndAlso WritePawns(ID) AndAlso WritePlayer(ID) AndAlso WriteTags(ID)
            If Succes Then WriteLogRecord(ID)
        Catch ex As Exception
            If Debugrun = True Then WriteLog("[SaveGame] error: " & ex.Message)
        End Try
        If Not Succes Then doRollBack()
        Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        CancelWasPressed = True
        Close()
    End Sub
End Class
