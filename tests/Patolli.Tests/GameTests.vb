''' <summary>
''' The game's rules, run through MainMod, Init and MainFrm as the board joins them. Cells are named
''' by red numbers (c_rNN) unless a test plays green.
''' </summary>
Public Class GameTests

    ''' <summary>
    ''' Each board cell carries a red and a green number; for example, c_r04_g34 is red 4 and green
    ''' 34. Red and Green look up a cell by either number.
    ''' </summary>
    Private Shared Function Red(Number As Integer) As PictureBox
        Return GetRedDestination(Number)
    End Function

    Private Shared Function Green(Number As Integer) As PictureBox
        Return GetGreenDestination(Number)
    End Function

    Private Shared Function Sticks() As PictureBox()
        With App.MainFrm
            Return { .stick1, .stick2, .stick3, .stick4, .stick5}
        End With
    End Function

    ''' <summary>Red plays clockwise; the listed red pawns stand on the given red cells.</summary>
    Private Shared Sub RedPlaysFrom(ParamArray Cells() As Integer)
        NewGame()
        ' With clockwise play, red numbers rise along the path, so a pawn on red 5 that throws 2
        ' reaches red 7.
        PlayerSequence(0).PlayingDirection = Clockwise
        ' Pawn k goes on the k-th listed cell. Pawns 0 to 5 are red, and the tests place green
        ' pawns from index 6.
        For Pawn As Integer = 0 To Cells.Length - 1
            Place(Pawn, Red(Cells(Pawn)))
        Next
    End Sub

    <Fact>
    Public Sub CastScoresTheSticksShowingTheirBack()
        Run(Sub()
                NewGame()
                App.MainFrm.btn_cast_Click(Nothing, Nothing)
                Dim Backs As Integer = Sticks.Count(Function(Stick) Stick.Tag = "1")
                ' A stick whose Tag is 1 shows its back. The score is the number of backs, except
                ' that five backs score 10: 3 backs give 3, and 5 give 10.
                Assert.Equal(If(Backs = 5, 10, Backs).ToString, App.MainFrm.lbl_score.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ForcedEagleCastShowsOneBackInItsTags()
        Run(Sub()
                NewGame()
                ' Replays the random draws that btn_cast_Click makes, so this cast is the forced 1.
                Rnd(-1) : Randomize(11)
                Dim Range As Integer = CInt(Math.Floor(12 * Rnd())) + 1
                Dim Remnant As Integer = CInt(Math.Floor(2 * Rnd()))
                ' Range is 1 to 12 and Remnant is 0 or 1, so the counter falls between 0 and 12,
                ' fixed by seed 11.
                EnforcerOf1Counter = Range + Remnant - 1
                ' Reseeding restarts the same sequence, so the cast makes the same two draws.
                Rnd(-1) : Randomize(11)
                For Each Stick In Sticks()
                    ' Every stick starts as a back, so the single back in the result shows that
                    ' the cast rewrote all five Tags.
                    Stick.Tag = "1"
                Next
                App.MainFrm.btn_cast_Click(Nothing, Nothing)
                Assert.Equal("1", App.MainFrm.lbl_score.Text)
                Assert.Equal({"1", "0", "0", "0", "0"}, Sticks.Select(Function(Stick) CStr(Stick.Tag)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ThrowOfZeroPaysATokenAndPassesTheTurn()
        Run(Sub()
                NewGame()
                ProcessThrow(0)
                ' A zero costs red one token into the pot, which then holds only that token, and
                ' the turn passes to green.
                Assert.Equal(1, AanTalCoinsInPot())
                Assert.Equal(1, AantalRedCoinsInPot())
                Assert.Equal(1, CurrentPlayer)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstThrowOffersBothDirectionsAndTheChosenCellFixesIt()
        Run(Sub()
                NewGame()
                ProcessThrow(3)
                ' From red 1, a 3 reaches red 4 clockwise or, wrapping through 60 and 59, red 58
                ' counterclockwise.
                Assert.Equal({"c_r04_g34", "c_r58_g28"}, PossibleMoves.Select(Function(Move) Move.Destination.Name))
                ' A right click on the start cell shows its information box.
                WhenModal(Sub(Box) Box.Close())
                DoBoardMouseDown(Red(1), New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                DoBoardDragDrop(Red(58), Nothing, Red(1), Red(58))
                ' Landing on 58 fixes red's direction as counterclockwise, and red's finish
                ' becomes red 2, the cell just behind the start.
                Assert.Equal(CounterClockWise, PlayerSequence(0).PlayingDirection)
                Assert.Same(App.MainFrm.c_r02_g32, PlayerSequence(0).MyFinishLocation)

                Assert.Equal(1, CurrentPlayer)
                ProcessThrow(10)
                ' Green's 10 from green 1 offers green 11 or, counting back from 60, green 51.
                Assert.Equal({"c_r41_g11", "c_r21_g51"}, PossibleMoves.Select(Function(Move) Move.Destination.Name))
                DoBoardDragDrop(Green(11), Nothing, Green(1), Green(11))
                Assert.Equal(Clockwise, PlayerSequence(1).PlayingDirection)
                Assert.Same(App.MainFrm.c_r30_g60, PlayerSequence(1).MyFinishLocation)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnlyAOneBringsPawnsInAndOwnPawnsBlockACell()
        Run(Sub()
                RedPlaysFrom()
                GetPossibleMovesRed(2)
                ' With no pawn on the board, a 2 gives no move at all, and PossibleMoves stays
                ' Nothing.
                Assert.Null(PossibleMoves)
                GetPossibleMovesRed(1)
                ' A 1 brings a pawn in on red 1, listed once for each of the six pawns at home.
                Assert.Equal(6, PossibleMoves.Length)
                Assert.All(PossibleMoves, Sub(Move) Assert.Same(Red(1), Move.Destination))

                RedPlaysFrom(1, 3)
                GetPossibleMovesRed(2)
                ' The pawn on red 1 cannot reach red 3, which its own pawn holds, so only 3 to 5
                ' is left, and a 2 brings no pawn in.
                Assert.Equal({"c_r05_g35"}, PossibleMoves.Select(Function(Move) Move.Destination.Name))
                GetPossibleMovesRed(1)
                Assert.Equal(2, PossibleMoves.Length)
                ' With red 1 occupied, no pawn can enter, which leaves one step for each of the
                ' two pawns on the board.
                Assert.DoesNotContain(PossibleMoves, Function(Move) Move.Destination Is Red(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub OpponentIsATargetOnlyOnMiddleCellsWhereItIsCaptured()
        Run(Sub()
                RedPlaysFrom(14, 18)
                Place(6, Red(16))
                Place(7, Red(20))
                GetPossibleMovesRed(2)
                Assert.Equal({"c_r16_g46"}, PossibleMoves.Select(Function(Move) Move.Destination.Name))
                ' Red 16 holds green pawn 6, whose index is recorded as the pawn to capture. Red
                ' 20 holds green pawn 7 and is not offered.
                Assert.Equal(6, PossibleMoves(0).PawnOnDestinatonInx)

                DoBoardDragDrop(Red(16), Nothing, Red(14), Red(16))
                Assert.Same(Red(16), Pawns(0).MyCurrentLocation)
                Assert.Same(App.MainFrm.green_home1, Pawns(6).MyCurrentLocation)
                ' The captured pawn goes back to green's first home box, and green pays one coin
                ' into the pot.
                Assert.Equal(1, AantalGreenCoinsInPot())
            End Sub)
    End Sub

    <Fact>
    Public Sub NoMovePassesTheFinishInEitherDirection()
        Run(Sub()
                RedPlaysFrom(59)
                GetPossibleMovesRed(3)
                ' From red 59, a 3 would pass the finish and gives no move, while an exact 2
                ' reaches it.
                Assert.Null(PossibleMoves)
                GetPossibleMovesRed(2)
                Assert.Equal("Finish", PossibleMoves(0).DestinationDescription)

                PlayerSequence(0).PlayingDirection = CounterClockWise
                Place(0, Red(3))
                GetPossibleMovesRed(3)
                Assert.Null(PossibleMoves)
                GetPossibleMovesRed(2)
                ' Counterclockwise from red 3, the same limits hold, and the finishing move's
                ' destination is again Red(61).
                Assert.Same(Red(61), PossibleMoves(0).Destination)
            End Sub)
    End Sub

    <Fact>
    Public Sub BestMoveComesFirst()
        Run(Sub()
                RedPlaysFrom(5, 6, 20)
                GetPossibleMovesRed(2)
                ' Pawns on 5, 6 and 20 that throw 2 go to 7, 8 and 22, but the list is ranked 8,
                ' 22, 7 rather than in board order.
                Assert.Equal({"8", "22", "7"}, PossibleMoves.Select(Function(Move) Move.DestinationDescription))
            End Sub)
    End Sub

    <Fact>
    Public Sub PenaltyCornerAndFinishCellsSettleTheLanding()
        Run(Sub()
                RedPlaysFrom(4)
                GetPossibleMovesRed(2)
                DoBoardDragDrop(Red(6), Nothing, Red(4), Red(6))
                ' Landing on red 6 costs a coin and ends the turn.
                Assert.Equal(1, AantalRedCoinsInPot())
                Assert.Equal(1, CurrentPlayer)

                RedPlaysFrom(6)
                GetPossibleMovesRed(2)
                DoBoardDragDrop(Red(8), Nothing, Red(6), Red(8))
                ' Landing on red 8 gives red another cast: the turn stays with red and the cast
                ' button is enabled.
                Assert.Equal(0, CurrentPlayer)
                Assert.True(App.MainFrm.btn_cast.Enabled)

                RedPlaysFrom(59)
                PayPenalty()
                GetPossibleMovesRed(2)
                DoBoardDragDrop(Red(61), Nothing, Red(59), Red(61))
                Assert.True(Pawns(0).Finished)
                Assert.Same(App.MainFrm.red_home1, Pawns(0).MyCurrentLocation)
                ' The coin that the penalty put in the pot goes back to the finisher, which leaves
                ' the pot empty.
                Assert.Equal(0, AanTalCoinsInPot())
                Assert.Equal(0, AantalRedCoinsInPot())

                ' With no token of its own lost, the finisher takes nothing and green's coin stays.
                RedPlaysFrom(59)
                PayPenalty(1)
                GetPossibleMovesRed(2)
                DoBoardDragDrop(Red(61), Nothing, Red(59), Red(61))
                Assert.Equal({1, 1}, {AanTalCoinsInPot(), AantalGreenCoinsInPot()})
            End Sub)
    End Sub

    <Fact>
    Public Sub ComputerPlaysTheBestMoveByItself()
        Run(Sub()
                NewGame()
                PlayerSequence(1).myTypeOfPlayer = ComputerOpponent
                PlayerSequence(1).PlayingDirection = Clockwise
                CurrentPlayer = 1
                Place(6, Green(12))
                Place(7, Green(20))
                ProcessThrow(2)
                ' The computer plays 20 to 22 by itself, the pawn on 12 stays, and the turn
                ' returns to red.
                Assert.Same(Green(22), Pawns(7).MyCurrentLocation)
                Assert.Same(Green(12), Pawns(6).MyCurrentLocation)
                Assert.Equal(0, CurrentPlayer)
            End Sub)
    End Sub

    <Fact>
    Public Sub SixPawnsHomeWinTheGame()
        Run(Sub()
                RedPlaysFrom(59)
                For Pawn As Integer = 1 To 5
                    Pawns(Pawn).Finished = True
                Next
                GetPossibleMovesRed(2)
                WhenModal(Sub(Box) Box.Close())
                DoBoardDragDrop(Red(61), Nothing, Red(59), Red(61))
                ' The sixth pawn home ends the game: the stage goes to Idle, the crown is shown
                ' and the win is logged.
                Assert.Equal("Idle", GameStage)
                Assert.True(App.MainFrm.crown.Visible)
                Assert.Contains(App.MainFrm.lst_log.Items.Cast(Of String), Function(Line) Line.StartsWith("Player1 brougth all his pieces home"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayerWhoCannotPayIsBankruptAndTheOtherWins()
        ' A zero costs a token, and a 2 with no pawn on the board gives no move. With every red
        ' token Lost, both end in bankruptcy.
        For Each Score As Integer In {0, 2}
            Run(Sub()
                    NewGame()
                    PlayerSequence(0).PlayingDirection = Clockwise
                    For Token As Integer = 1 To 20
                        ' Tokens are found by name, red_token01 to red_token20, so the number is
                        ' padded to two digits.
                        App.MainFrm.Controls("red_token" & Token.ToString("00")).Tag = "Lost"
                    Next
                    WhenModal(Sub(Box) Box.Close())
                    ProcessThrow(Score)
                    ' The verdict is read from the first row of the log, where the newest line is
                    ' expected.
                    Dim Verdict As String = App.MainFrm.lst_log.Items(0)
                    Assert.StartsWith("Player1 cannot pay a penalty and is declared bankrupt." & vbLf & "Player2 is declared winner", Verdict)
                    Assert.Equal("Idle", GameStage)
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub StoppedGameIsIdleAndALaterCastOnlySaysSo()
        Run(Sub()
                NewGame()
                App.MainFrm.StopGame_Click(Nothing, Nothing)
                Assert.Equal("Idle", GameStage)
                Assert.False(App.MainFrm.pb_stop.Enabled)
                App.MainFrm.btn_cast_Click(Nothing, Nothing)
                ' A cast after stopping only logs this line and disables the cast button, and the
                ' pawns stay home.
                Assert.Equal("User has ended this Game", App.MainFrm.lst_log.Items(0))
                Assert.False(App.MainFrm.btn_cast.Enabled)
                Assert.Same(App.MainFrm.red_home1, Pawns(0).MyCurrentLocation)
            End Sub)
    End Sub

    <Fact>
    Public Sub HoverTextNamesThePawnsCellAndDestination()
        Run(Sub()
                RedPlaysFrom(5)
                GetPossibleMovesRed(2)
                ' The moves are computed first so that the hover text can name where the pawn on
                ' red 5 would go: 5 plus 2 is 7.
                DoBoardMouseEnter(Red(5), EventArgs.Empty)
                Assert.Equal("Location :5" & vbLf & "Can Move  : Yes" & vbLf & "Destination Cell :7", App.MainFrm.ToolTip.GetToolTip(Red(5)))
            End Sub)
    End Sub
End Class
