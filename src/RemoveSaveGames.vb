Imports System.Data.SQLite

Public Class RemoveSaveGames

    Private Sub RemoveSaveGames_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is rebuilt each time the dialog loads, so it includes games saved since it was
        ' last open.
        FillList()
    End Sub

    ''' <summary>
    ''' Lists the saved games newest first, with the same columns as Restoregame.
    ''' </summary>
    Private Sub FillList()
        lv.Items.Clear()
        ' Clearing the list drops any selection, so Remove stays off until a row is picked again.
        btn_remove.Enabled = False
        ' Connect is opened here only when it is closed, and it is left open afterwards.
        If Connect.State = ConnectionState.Closed Then Connect.Open()
        Dim objCmd As SQLiteCommand = Connect.CreateCommand()
        ' ID and TIMESTAMP are cast to text so that all three columns can be read with GetString.
        objCmd.CommandText = "select cast(ID as text), cast(TIMESTAMP as text), DESCRIPTION from SaveGames order by id DESC"
        Dim reader As SQLiteDataReader = objCmd.ExecuteReader()
        While reader.Read()
            lv.Items.Add(New ListViewItem(New String() {reader.GetString(0), reader.GetString(1), reader.GetString(2)}))
        End While
        reader.Close()
        objCmd.Dispose()
    End Sub

    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        btn_remove.Enabled = (lv.SelectedItems.Count = 1)
    End Sub

    ''' <summary>
    ''' Removes the picked game from SaveGames and its rows from Pawns, Player, Tags and Logrecord.
    ''' </summary>
    Private Sub btn_remove_Click(sender As Object, e As EventArgs) Handles btn_remove.Click
        ' The first column holds the game id. Remove is enabled only with exactly one row
        ' selected, so SelectedItems(0) exists here.
        Dim ID As Integer = CInt(lv.SelectedItems(0).Text)
        ' Each statement runs on its own with the same id bound to @ID. The child tables match it
        ' on GME_ID, except Logrecord, which uses MHN_ID.
        For Each SQLCmd As String In {"delete from SaveGames where ID = @ID", "delete from Pawns where GME_ID = @ID",
                                      "delete from Player where GME_ID = @ID", "delete from Tags where GME_ID = @ID",
                                      "delete from Logrecord where MHN_ID = @ID"}
            RemoveSaveGame(SQLCmd, ID)
        Next
        FillList()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Close()
    End Sub
End Class
