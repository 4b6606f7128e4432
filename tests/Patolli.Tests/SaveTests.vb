''' <summary>Saving, restoring and removing games in Patolli.db through the program's dialogs.</summary>
Public Class SaveTests

    ''' <summary>Saves the running game through File > Save Current Game and returns its id.</summary>
    Private Shared Function SaveThroughDialog(Description As String) As Integer
        ' The reply is registered before the menu click because the click opens the dialog modally
        ' and blocks until the reply presses save.
        WhenModal(Sub(Box)
                      With CType(Box, SaveGame)
                          .txt_description.Text = Description
                          .btn_save.PerformClick()
                      End With
                  End Sub)
        App.MainFrm.SaveGameToolStripMenuItem.PerformClick()
        ' The id is read from the closed dialog's default instance, so this relies on the save
        ' leaving the new id in txt_game_id; CInt throws if the box is empty.
        Return CInt(App.SaveGame.txt_game_id.Text)
    End Function

    ''' <summary>Restores a saved game through File > Load Previous Game.</summary>
    Private Shared Sub RestoreThroughDialog(ID As Integer)
        WhenModal(Sub(Box)
                      With CType(Box, Restoregame)
                          ' Single throws when the id is listed zero times or more than once,
                          ' which fails the reply and closes the box.
                          .lv.Items.Cast(Of ListViewItem).Single(Function(Row) Row.Text = ID.ToString).Selected = True
                          .txt_game_id.Text = ID.ToString
                          .btn_restore.PerformClick()
                      End With
                  End Sub)
        App.MainFrm.LoadGameToolStripMenuItem.PerformClick()
    End Sub

    Private Shared Function Rows(Table As String, Column As String, ID As Integer) As Integer
        ' Counts the rows whose column equals the id; for example, Rows("Pawns", "GME_ID", 5) runs
        ' select count(*) from Pawns where GME_ID = 5.
        Return CInt(Get_String("select count(*) from " & Table & " where " & Column & " = " & ID))
    End Function

    ''' <summary>What a restore must give back: pawns, players, current player, buttons, sticks, coin tags and log.</summary>
    Private Shared Function Snapshot() As String
        ' All state goes into one newline-joined string, so a single equality check covers
        ' everything, and a missing destination or finish cell is written as "-".
        Dim State As New List(Of String)
        For Each Pawn As PawnRecord In Pawns
            State.Add(Pawn.MyCurrentLocation.Name & " " & Pawn.CanMove & " " & Pawn.Finished & " " & If(Pawn.Destination?.Name, "-"))
        Next
        For Each Player As PlayerSequenceRecord In PlayerSequence
            State.Add(Player.myAlias & " " & Player.myTypeOfPlayer & " " & Player.PlayingDirection & " " & If(Player.MyFinishLocation?.Name, "-"))
        Next
        State.Add(CurrentPlayer.ToString)
        With App.MainFrm
            State.Add(.btn_cast.Enabled & " " & .move_options.Enabled & " " & String.Concat(.stick1.Tag, .stick2.Tag, .stick3.Tag, .stick4.Tag, .stick5.Tag))
        End With
        ' The coin boxes are sorted by name, so the line order does not depend on the order of the
        ' form's control collection.
        For Each Coin As PictureBox In App.MainFrm.Controls.OfType(Of PictureBox)().Where(Function(Box) Box.Name Like "pot##" OrElse Box.Name Like "*_token##").OrderBy(Function(Box) Box.Name)
            State.Add(Coin.Name & " " & Coin.Tag)
        Next
        ' The log is included, so a restore must also bring back the saved log lines.
        State.AddRange(App.MainFrm.lst_log.Items.Cast(Of String))
        Return String.Join(vbLf, State)
    End Function

    <Fact>
    Public Sub RestoredGameIsTheGameAsSaved()
        Run(Sub()
                NewGame()
                ProcessThrow(3)
                DoBoardDragDrop(GetRedDestination(4), Nothing, GetRedDestination(1), GetRedDestination(4))
                PayPenalty()
                Dim Saved As String = Snapshot()
                Dim ID As Integer = SaveThroughDialog("before green's first move")

                ' A throw after saving changes the state, so the later equality shows that the
                ' restore replaced it.
                ProcessThrow(0)
                StopCurrentGame()
                RestoreThroughDialog(ID)
                Assert.Equal("Game Restored, player Player2 continues...", App.MainFrm.lst_log.Items(0))
                ' The restore adds its own line at index 0, which the snapshot taken before saving
                ' did not have, so it is dropped before comparing.
                App.MainFrm.lst_log.Items.RemoveAt(0)
                Assert.Equal(Saved, Snapshot())
                Assert.Equal("Running", GameStage)
            End Sub)
    End Sub

    <Fact>
    Public Sub GameRestoredAfterAStopPlaysOn()
        Run(Sub()
                NewGame()
                Dim ID As Integer = SaveThroughDialog("red to cast")
                ProcessThrow(1)
                ' A cast while the direction move is awaited does nothing, and leaves later casts free.
                App.MainFrm.btn_cast_Click(Nothing, Nothing)
                ' The game is stopped before restoring, so the asserts below show that the restore
                ' makes the game run again and replaces the log that held the stop message.
                App.MainFrm.StopGame.PerformClick()
                RestoreThroughDialog(ID)
                ClickOn(App.MainFrm.btn_cast)
                Assert.Contains(App.MainFrm.lst_log.Items.Cast(Of String), Function(Line) Line.StartsWith("Player1 threw"))
                Assert.Equal("Running", GameStage)
                Assert.DoesNotContain("User has ended this Game", App.MainFrm.lst_log.Items.Cast(Of String))
                Assert.True(App.MainFrm.StopGame.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub GameSavedBeforeTheDirectionMoveRestoresAndTakesIt()
        Run(Sub()
                NewGame()
                With App.MainFrm
                    ' The stick tags are set to known values before the throw, so the game is
                    ' saved with a fixed set of sticks.
                    .stick1.Tag = "1" : .stick2.Tag = "1" : .stick3.Tag = "1" : .stick4.Tag = "0" : .stick5.Tag = "0"
                End With
                ProcessThrow(3)
                Dim ID As Integer = SaveThroughDialog("red to choose a direction")
                StopCurrentGame()
                RestoreThroughDialog(ID)
                ' The direction move is made only after the restore, so the asserted direction
                ' must come from the restored game.
                DoBoardDragDrop(GetRedDestination(4), Nothing, GetRedDestination(1), GetRedDestination(4))
                Assert.Equal(Clockwise, PlayerSequence(0).PlayingDirection)
            End Sub)
    End Sub

    <Fact>
    Public Sub FailedWriteLeavesNoSavedGame()
        Run(Sub()
                NewGame()
                ' The rename makes this coin one the save cannot write, and the Finally puts the
                ' name back even if the save throws, so later tests still find pot40.
                App.MainFrm.pot40.Name = "pot40 out of reach"
                Dim ID As Integer
                Try
                    ID = SaveThroughDialog("cannot be written")
                Finally
                    App.MainFrm.pot40.Name = "pot40"
                End Try
                ' No SaveGames row may remain for the id the dialog reported.
                Assert.Equal(0, Rows("SaveGames", "ID", ID))
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovedGameLeavesNoRowsAndTheOtherStays()
        Run(Sub()
                NewGame()
                Dim Kept As Integer = SaveThroughDialog("kept")
                Dim Removed As Integer = SaveThroughDialog("removed")
                WhenModal(Sub(Box)
                              With CType(Box, RemoveSaveGames)
                                  ' Remove stays disabled until a row is selected, and is disabled
                                  ' again after the removal.
                                  Assert.False(.btn_remove.Enabled)
                                  .lv.Items.Cast(Of ListViewItem).Single(Function(Row) Row.Text = Removed.ToString).Selected = True
                                  .btn_remove.PerformClick()
                                  Assert.False(.btn_remove.Enabled)
                                  Assert.Equal(1, .lv.Items.Cast(Of ListViewItem).Count(Function(Row) Row.Text = Kept.ToString))
                                  Assert.Equal(0, .lv.Items.Cast(Of ListViewItem).Count(Function(Row) Row.Text = Removed.ToString))
                                  .btn_exit.PerformClick()
                              End With
                          End Sub)
                App.MainFrm.RemoveSavedGameToolStripMenuItem.PerformClick()
                ' Every table the game wrote is checked, with the log keyed by MHN_ID and the
                ' others by GME_ID.
                Assert.Equal({0, 0, 0, 0, 0}, {Rows("SaveGames", "ID", Removed), Rows("Pawns", "GME_ID", Removed), Rows("Player", "GME_ID", Removed), Rows("Tags", "GME_ID", Removed), Rows("Logrecord", "MHN_ID", Removed)})
                ' The kept game still has its 1 save row, 12 pawns, 2 players and 80 tags.
                Assert.Equal({1, 12, 2, 80}, {Rows("SaveGames", "ID", Kept), Rows("Pawns", "GME_ID", Kept), Rows("Player", "GME_ID", Kept), Rows("Tags", "GME_ID", Kept)})
            End Sub)
    End Sub
End Class
