''' <summary>The dialogs that the menus and pictures open, answered as a player would.</summary>
Public Class DialogTests

    <Fact>
    Public Sub NewGameTakesTheChosenPlayersAndCancelKeepsThem()
        Run(Sub()
                StopCurrentGame()
                WhenModal(Sub(Box)
                              With CType(Box, ChoosePlayers)
                                  .txt_red_alias.Text = "Ann"
                                  .txt_green_alias.Text = "Bob"
                                  .cmb_green_type.SelectedItem = ComputerOpponent
                                  .btn_ok.PerformClick()
                              End With
                          End Sub)
                App.MainFrm.NewGameToolStripMenuItem.PerformClick()
                Assert.Equal("Running", GameStage)
                Assert.Equal({"Ann", "Bob"}, PlayerSequence.Select(Function(Player) Player.myAlias))
                Assert.Equal({HumanOpponent, ComputerOpponent}, PlayerSequence.Select(Function(Player) Player.myTypeOfPlayer))
                Assert.Equal("Game on" & vbCrLf & "Ann please cast the Sticks.", App.MainFrm.txt_info.Text)

                WhenModal(Sub(Box)
                              With CType(Box, ChoosePlayers)
                                  Assert.Equal("Bob", .txt_green_alias.Text)
                                  .txt_green_alias.Text = "Cy"
                                  .btn_cancel.PerformClick()
                              End With
                          End Sub)
                App.ChoosePlayers.ShowDialog()
                Assert.True(CancelWasPressed)
                CancelWasPressed = False
                Assert.Equal("Bob", PlayerSequence(1).myAlias)
            End Sub)
    End Sub

    <Fact>
    Public Sub MovesListPicksTheMoveToPlayAndCancelPlaysNone()
        Run(Sub()
                NewGame()
                PlayerSequence(0).PlayingDirection = Clockwise
                Place(0, GetRedDestination(5))
                Place(1, GetRedDestination(20))
                ProcessThrow(2)
                Dim Picked As PossibleMovesRecord = PossibleMoves(1)

                WhenModal(Sub(Box) CType(Box, MovesFrm).btn_cancel.PerformClick())
                ClickOn(App.MainFrm.move_options)
                Assert.Equal(0, CurrentPlayer)
                Assert.Same(GetRedDestination(5), Pawns(0).MyCurrentLocation)
                Assert.Same(GetRedDestination(20), Pawns(1).MyCurrentLocation)

                WhenModal(Sub(Box)
                              With CType(Box, MovesFrm)
                                  Assert.Equal(PossibleMoves.Select(Function(Move) Move.SourceDescription & " " & Move.DestinationDescription),
                                               .lv.Items.Cast(Of ListViewItem).Select(Function(Row) Row.Text & " " & Row.SubItems(1).Text))
                                  .lv.Items(1).Selected = True
                                  .btn_move.PerformClick()
                              End With
                          End Sub)
                ClickOn(App.MainFrm.move_options)
                Assert.Same(Picked.Destination, Pawns(Picked.PawnID).MyCurrentLocation)
                Assert.Equal(1, CurrentPlayer)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTitleAndVersion()
        Run(Sub()
                Dim Shown As String = ""
                WhenModal(Sub(Box)
                              With CType(Box, frmAbout)
                                  Shown = .lbl_title.Text & " " & .lbl_version.Text
                                  .btn_ok.PerformClick()
                              End With
                          End Sub)
                App.MainFrm.AboutAgonTheQueensGuardsToolStripMenuItem.PerformClick()
                Assert.Equal("Patolli Version " & GetType(MainFrm).Assembly.GetName().Version.ToString, Shown)
            End Sub)
    End Sub
End Class
