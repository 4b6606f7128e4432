' Runs one turn of a two-player race game on a WinForms board. A throw score enters ProcessThrow,
' which either settles a lost turn, offers the first-move direction choice, or builds a ranked
' move list. The moves live in the shared PossibleMoves array and in per-pawn CanMove/Destination
' fields. The mouse handlers read those fields to enable drop targets, and DoBoardDragDrop carries
' out the chosen move with its captures, penalties, finishing, win check and hand-over. Coins are
' PictureBoxes whose Tag holds their state (Owned/Lost for player tokens, Filled/Empty for pot
' slots), and the colour branches map Red to player index 0 and Green to 1.
Imports System.IO
Module MainMod


    ''' <summary>
    ''' Entry point for one throw, where a Score of 0 means a lost turn. Each branch ends in one of
    ''' three states: the turn handed over through SwapPlayers, the game ended, or Waiting4Selection
    ''' set with the cast button disabled until a move is dropped. For a computer player the move is
    ''' made here at once by taking PossibleMoves(0).
    ''' </summary>
    Public Sub ProcessThrow(ByRef Score As Integer)

        Dim pb_src As PictureBox = Nothing
        Dim pb_dst As PictureBox = Nothing
        Dim SelectedPawn As Integer = -1

        ' Checked before anything else, so a stop request ends the game without using the throw.
        ' The cast button and move list are disabled so no further throw or move can start while
        ' GameStage is Idle.
        If UserBreaksOffGame = True Then
            GameStage = "Idle"
            Const message As String = "User has ended this Game"
            log(message)
            Info("Game Idle")

            MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
            MainFrm.move_options.Image = graphics.moves_disabled.Image
            ' DoEvents lets the form process pending paint messages so the disabled images show
            ' before the controls are switched off.
            Application.DoEvents()
            MainFrm.move_options.Enabled = False
            MainFrm.btn_cast.Enabled = False
            Waiting4Selection = False

            Exit Sub
        End If

        ' A zero throw always costs the turn. The player also pays one token to the pot, and when
        ' none is left the game ends in bankruptcy instead of passing the turn.
        If Score = 0 Then
            log(PlayerSequence(CurrentPlayer).myAlias & " threw 0 and loses this turn.")
            If PayPenalty() Then
                log(PlayerSequence(CurrentPlayer).myAlias & " pays a penalty.")
            Else

                ' The colour of the player who cannot pay decides which optional argument of
                ' BankRuptEndOfGame is set. The turn is not swapped because the game is over.
                Select Case PlayerSequence(CurrentPlayer).myColor
                    Case "Red"
                        BankRuptEndOfGame(1)    ' Red pays
                    Case "Green"
                        BankRuptEndOfGame(, 1)  ' Green pays
                End Select


                Exit Sub

            End If
            SwapPlayers()
            Exit Sub
        End If


        log(PlayerSequence(CurrentPlayer).myAlias & " threw " & Score.ToString)

        ' First time processed for this player
        ' We need to determine the playing direction first

        If PlayerSequence(CurrentPlayer).PlayingDirection = "" Then
            ' Reached only while PlayingDirection is still empty, that is on this player's first
            ' scoring throw. The first move fixes the direction, so this branch offers two targets
            ' for one pawn and returns without the normal move search.
            Dim selectionStarter As PictureBox

            ' selectionStarter is the first home cell of the current colour; only Red and Green
            ' are handled.
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    selectionStarter = MainFrm.red_home1
                Case "Green"
                    selectionStarter = MainFrm.green_home1
            End Select


            ' The first pawn goes to its start cell, where DetermineDirectionRed and
            ' DetermineDirectionGreen look it up on c_r01_g31 and c_r31_g01. In a restored game it
            ' stands there already.
            SelectedPawn = GetPawnInx(selectionStarter)
            ' When GetPawnInx finds no pawn on home1 the relocation is skipped, and
            ' DetermineDirection then relies on the start cell already being occupied.
            If SelectedPawn <> -1 Then
                Pawns(SelectedPawn).CanMove = True
                pb_src = selectionStarter
                pb_dst = Pawns(SelectedPawn).MyStartingLocation
                ' After the animation the tags are set explicitly: empty for the vacated home
                ' cell, and the pawn's base location name on the occupied cell. DoBoardDragDrop
                ' uses the same convention.
                MoveFromA2B(pb_src, pb_dst)
                pb_src.Tag = ""
                Pawns(SelectedPawn).MyCurrentLocation = pb_dst
                pb_dst.Tag = Pawns(SelectedPawn).MyBaseLocation.Name
            End If

            If Score = 1 Then
                Info(PlayerSequence(CurrentPlayer).myAlias & " choose your direction of play" & vbLf & _
                         " by moving your first piece 1 place.")
            Else
                Info(PlayerSequence(CurrentPlayer).myAlias & " choose your direction of play" & vbLf & _
                         " by moving your first piece " & Score.ToString & " places.")
            End If


            ' From here the player must drop a pawn. Waiting4Selection stays True until
            ' SwapPlayers or an extra turn clears it.
            MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
            MainFrm.btn_cast.Enabled = False
            Waiting4Selection = True

            ' When a computer opponent is playing and choose the best direction for him
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    DetermineDirectionRed(Score)
                Case "Green"
                    DetermineDirectionGreen(Score)
            End Select

            ' The two direction entries have equal Profit (Score*10) and are not sorted.
            ' PossibleMoves(0), the 1+Score cell, is therefore always taken, and for throws up to
            ' 10 it lies within cells 1 to 11, which DoBoardDragDrop turns into Clockwise.
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
                Info(PlayerSequence(CurrentPlayer).myAlias & " makes his move.")
                Dim Source As PictureBox = PossibleMoves(0).Source
                Dim Destination As PictureBox = PossibleMoves(0).Destination
                ' DoBoardDragDrop is called as if the pawn had been dropped on Destination: the
                ' destination is passed as both sender and pb_sender, with no drag event
                ' arguments.
                DoBoardDragDrop(Destination, Nothing, Source, Destination)
                Application.DoEvents()
            End If
            Exit Sub
        End If

        ' Normal turn: the cast button stays disabled until a move is made and the turn passes on
        ' or an extra turn re-enables it.
        MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
        MainFrm.btn_cast.Enabled = False
        Waiting4Selection = True

        ' GetPossibleMoves fills PossibleMoves sorted by descending Profit and marks each movable
        ' pawn. It leaves PossibleMoves as Nothing when no pawn can move.
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
                GetPossibleMovesRed(Score)
            Case "Green"
                GetPossibleMovesGreen(Score)
        End Select

        ' No legal move: the player pays a token and loses the turn, or goes bankrupt when no
        ' token is left.
        If PossibleMoves Is Nothing Then
            If PayPenalty() Then
                log(PlayerSequence(CurrentPlayer).myAlias & " has no pieces that can move " & Score.ToString & " places, pays a penalty and looses the turn.")
                SwapPlayers()

            Else
                Dim Bankrupt As Integer = -1

                Select Case PlayerSequence(CurrentPlayer).myColor
                    Case "Red"
                        Bankrupt = 0    ' Red Goes bankrupt and pays the other player 
                    Case "Green"
                        Bankrupt = 1    ' Green Goes bankrupt and pays the other player 
                End Select

                ' Red gives the arguments (1, 0) and Green gives (0, 1), so the first argument is
                ' the other player's index and the second is the bankrupt player's index.
                BankRuptEndOfGame(1 - Bankrupt, Bankrupt)

            End If
            Exit Sub
        End If

        ' A human chooses with the move list or by dragging. The computer takes PossibleMoves(0),
        ' the highest Profit after the sort.
        Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
            Case HumanOpponent
                Info(PlayerSequence(CurrentPlayer).myAlias & " please make your move.")
                MainFrm.move_options.Enabled = True
                MainFrm.move_options.Image = graphics.moves_enabled.Image
            Case ComputerOpponent
                Info(PlayerSequence(CurrentPlayer).myAlias & " makes his move.")
                Dim Source As PictureBox = PossibleMoves(0).Source
                Dim Destination As PictureBox = PossibleMoves(0).Destination
                DoBoardDragDrop(Destination, Nothing, Source, Destination)
                Application.DoEvents()
        End Select

    End Sub

    ''' <summary>
    ''' Builds the two direction choices for Red's first pawn, which must stand on the start cell
    ''' c_r01_g31. Entry 0 goes to cell 1+Score and is stored as the pawn's Destination; entry 1
    ''' goes to cell 61-Score and is stored as Destination2, so the mouse handlers can highlight
    ''' both. For Score 3 these are cells 4 and 58, and both entries get Profit 30 with no capture.
    ''' </summary>
    Public Sub DetermineDirectionRed(ByRef Score As Integer)
        Dim SelectedPawn As Integer = -1
        Dim arraysize As Integer = 0
        Dim Bestemmingsnummer As PictureBox = Nothing

        If Debugrun Then WriteLog("[GetPossibleMovesRed] start")

        ' The list is cleared first so the growth logic starts at index 0. After the first ReDim,
        ' the second entry takes the Else branch and becomes index 1.
        If PossibleMoves IsNot Nothing Then
            PossibleMoves = Nothing
            Erase PossibleMoves
        End If

        ' Precondition: the pawn placed on the start cell by ProcessThrow must be found here,
        ' because the index is used directly.
        SelectedPawn = GetPawnInx(MainFrm.c_r01_g31)
        Bestemmingsnummer = GetRedDestination(1 + Score)
        If PossibleMoves Is Nothing Then
            ReDim PossibleMoves(arraysize)
        Else
            arraysize = arraysize + 1
            ReDim Preserve PossibleMoves(arraysize)
        End If
        Pawns(SelectedPawn).CanMove = True
        Pawns(SelectedPawn).Destination = Bestemmingsnummer
        Pawns(SelectedPawn).PawnOnDestinationInx = -1
        PossibleMoves(arraysize).PawnID = SelectedPawn
        PossibleMoves(arraysize).Source = Pawns(SelectedPawn).MyCurrentLocation
        PossibleMoves(arraysize).Destination = Bestemmingsnummer
        PossibleMoves(arraysize).PawnOnDestinatonInx = -1
        PossibleMoves(arraysize).Profit = Score * 10

        ' 61-Score is the counter-clockwise target, because counter-clockwise play treats the
        ' start cell as 61; Score 3 leads to 58.
        Bestemmingsnummer = GetRedDestination(61 - Score)
        If PossibleMoves Is Nothing Then
            ReDim PossibleMoves(arraysize)
        Else
            arraysize = arraysize + 1
            ReDim Preserve PossibleMoves(arraysize)
        End If
        Pawns(SelectedPawn).CanMove = True
        Pawns(SelectedPawn).Destination2 = Bestemmingsnummer
        Pawns(SelectedPawn).PawnOnDestinationInx = -1
        PossibleMoves(arraysize).PawnID = SelectedPawn
        PossibleMoves(arraysize).Source = Pawns(SelectedPawn).MyCurrentLocation
        PossibleMoves(arraysize).Destination = Bestemmingsnummer
        PossibleMoves(arraysize).PawnOnDestinatonInx = -1
        PossibleMoves(arraysize).Profit = Score * 10

    End Sub

    ''' <summary>
    ''' Green counterpart of DetermineDirectionRed, using start cell c_r31_g01 and
    ''' GetGreenDestination. It produces the same two entries, Destination and Destination2, with
    ''' equal Profit Score*10.
    ''' </summary>
    Public Sub DetermineDirectionGreen(ByRef Score As Integer)
        Dim SelectedPawn As Integer = -1
        Dim arraysize As Integer = 0
        Dim Bestemmingsnummer As PictureBox = Nothing

        If Debugrun Then WriteLog("[GetPossibleMovesGreen] start")

        If PossibleMoves IsNot Nothing Then
            PossibleMoves = Nothing
            Erase PossibleMoves
        End If

        SelectedPawn = GetPawnInx(MainFrm.c_r31_g01)
        Bestemmingsnummer = GetGreenDestination(1 + Score)
        If PossibleMoves Is Nothing Then
            ReDim PossibleMoves(arraysize)
        Else
            arraysize = arraysize + 1
            ReDim Preserve PossibleMoves(arraysize)
        End If

        Pawns(SelectedPawn).CanMove = True
        Pawns(SelectedPawn).Destination = Bestemmingsnummer
        Pawns(SelectedPawn).PawnOnDestinationInx = -1
        PossibleMoves(arraysize).PawnID = SelectedPawn
        PossibleMoves(arraysize).Source = Pawns(SelectedPawn).MyCurrentLocation
        PossibleMoves(arraysize).Destination = Bestemmingsnummer
        PossibleMoves(arraysize).PawnOnDestinatonInx = -1
        PossibleMoves(arraysize).Profit = Score * 10

        Bestemmingsnummer = GetGreenDestination(61 - Score)
        If PossibleMoves Is Nothing Then
            ReDim PossibleMoves(arraysize)
        Else
            arraysize = arraysize + 1
            ReDim Preserve PossibleMoves(arraysize)
        End If

        Pawns(SelectedPawn).CanMove = True
        Pawns(SelectedPawn).Destination2 = Bestemmingsnummer
        Pawns(SelectedPawn).PawnOnDestinationInx = -1
        PossibleMoves(arraysize).PawnID = SelectedPawn
        PossibleMoves(arraysize).Source = Pawns(SelectedPawn).MyCurrentLocation
        PossibleMoves(arraysize).Destination = Bestemmingsnummer
        PossibleMoves(arraysize).PawnOnDestinatonInx = -1
        PossibleMoves(arraysize).Profit = Score * 10

    End Sub

    ''' <summary>
    ''' Lists every legal Red move for Score, gives each a Profit score, and sorts PossibleMoves so
    ''' the best move sits at index 0 for the computer player. It also writes CanMove, Destination
    ''' and PawnOnDestinationInx on each pawn, which the mouse and tooltip handlers read. Cells are
    ''' numbered up to 61, the finish, and the red number is read from characters 4-5 of a board
    ''' cell name.
    ''' </summary>
    Public Sub GetPossibleMovesRed(ByRef Score As Integer)
        Dim Waarde_x As Integer = 0
        Dim Waarde_y As Integer = -1
        Dim Waarde_z As Integer = -1
        Dim directions As Integer = 2
        Dim Bestemmingsnummer As PictureBox = Nothing
        Dim pawnInx As Integer = -1
        ' Index of whatever pawn stands on Red's start cell, or -1. It becomes the capture target
        ' of moves out of home.
        Dim RedHomeInx As Integer = GetPawnInx(MainFrm.c_r01_g31)
        ' CellPopulationColor is taken right after GetPawnInx on the start cell, the same
        ' GetPawnInx-then-CellPopulationColor order used for each destination below. The Score = 1
        ' test relies on that order.
        Dim DestinationPopulationColor As String = CellPopulationColor
        Dim pawnFound As Integer = -1
        Dim pawnObject As PictureBox = Nothing
        Dim arraysize As Integer = 0
        Dim bewegen As Boolean = False

        If PossibleMoves IsNot Nothing Then
            PossibleMoves = Nothing
            Erase PossibleMoves
        End If

        ' Pawns of both colours are reset so that targets from an earlier throw cannot be enabled
        ' by DoBoardMouseDown or shown in the tooltip.
        For telleraantal As Integer = 0 To Pawns.Length - 1
            Pawns(telleraantal).CanMove = False
            Pawns(telleraantal).Destination = Nothing
            Pawns(telleraantal).Destination2 = Nothing
            Pawns(telleraantal).PawnOnDestinationInx = -1
        Next


        ' A throw of 1 may bring each unfinished Red pawn in red_home1 to red_home6 onto the start
        ' cell, unless Red already holds it. Such a move scores 1000000 when the start cell holds
        ' another pawn (a capture) and 2000 otherwise. That outranks any ordinary non-finishing
        ' step, which stays at most 100 + 60 + 1000.
        If Score = 1 And DestinationPopulationColor <> "Red" Then
            ' We kunnen steeds eerst alle Redde Pionnen uit huis halen.
            Dim Destination As PictureBox = MainFrm.c_r01_g31
            Dim StartInx As Integer = 1
            Do
                Dim HomeCell As String = "red_home" + StartInx.ToString
                pawnObject = TryCast(MainFrm.Controls.Item(HomeCell), PictureBox)
                pawnFound = GetPawnInx(pawnObject)
                If pawnFound <> -1 Then
                    ' Finished pawns are skipped so a completed pawn is never offered again.
                    If Not Pawns(pawnFound).Finished Then

                        If PossibleMoves Is Nothing Then
                            ReDim PossibleMoves(arraysize)
                        Else
                            arraysize = arraysize + 1
                            ReDim Preserve PossibleMoves(arraysize)
                        End If

                        Pawns(pawnFound).CanMove = True
                        Pawns(pawnFound).Destination = Destination
                        Pawns(pawnFound).PawnOnDestinationInx = RedHomeInx
                        PossibleMoves(arraysize).PawnID = pawnFound
                        PossibleMoves(arraysize).Source = Pawns(pawnFound).MyCurrentLocation
                        PossibleMoves(arraysize).SourceDescription = "Home"
                        PossibleMoves(arraysize).Destination = Destination
                        PossibleMoves(arraysize).DestinationDescription = "Start Positition"
                        PossibleMoves(arraysize).PawnOnDestinatonInx = RedHomeInx
                        If RedHomeInx <> -1 Then
                            PossibleMoves(arraysize).Profit = 1000000
                        Else
                            PossibleMoves(arraysize).Profit = 2000
                        End If
                    End If
                End If
                StartInx = StartInx + 1
            Loop Until StartInx > 6
        End If

        For telleraantal As Integer = 0 To Pawns.Length - 1
            ' Only Red pawns on board cells, whose names start with c_, are stepped here; moves
            ' from home were built above.
            If Pawns(telleraantal).MyColor = "Red" And Left(Pawns(telleraantal).MyCurrentLocation.Name, 2) = "c_" Then

                ' Current Positon
                Waarde_x = 0
                ' Waarde_y is the current red cell number, for example 16 for c_r16_g46.
                Waarde_y = CInt(Mid(Pawns(telleraantal).MyCurrentLocation.Name, 4, 2))


                ' Clockwise counts up and may not pass 61. Counter-clockwise counts down, treating
                ' the start cell 1 as 61 and turning a landing on 1 into 61, so 61 is the finish
                ' either way. Example: counter-clockwise from 5 with Score 4 gives 1, which
                ' becomes 61; from 3 it gives -1 and the pawn is skipped. Clockwise from 59 with
                ' Score 3 gives 62 and is skipped.
                Select Case PlayerSequence(CurrentPlayer).PlayingDirection
                    Case Clockwise
                        Waarde_z = Waarde_y + Score
                        If Waarde_z > 61 Then Continue For
                    Case CounterClockWise
                        If Waarde_y = 1 Then Waarde_y = 61
                        Waarde_z = Waarde_y - Score
                        If Waarde_z < 1 Then Continue For
                        If Waarde_z = 1 Then Waarde_z = 61
                End Select

                ' GetPawnInx gives the index of a pawn on the target or -1, and
                ' CellPopulationColor is read right after it.
                Bestemmingsnummer = GetRedDestination(Waarde_z)
                pawnInx = GetPawnInx(Bestemmingsnummer)
                DestinationPopulationColor = CellPopulationColor

                bewegen = True
                ' An own pawn blocks the target. An opponent may be landed on only on cells 1, 16,
                ' 31 and 46 (BestemmingIsMidden), and an empty cell is always allowed.
                Select Case DestinationPopulationColor
                    Case "Red"
                        bewegen = False

                    Case "Green"
                        If Not BestemmingIsMidden(Waarde_z) Then bewegen = False
                    Case ""
                        ' leeg
                End Select
                If bewegen Then
                    If PossibleMoves Is Nothing Then
                        ReDim PossibleMoves(arraysize)
                    Else
                        arraysize = arraysize + 1
                        ReDim Preserve PossibleMoves(arraysize)
                    End If

                    ' These pawn fields mirror the list entry. DoBoardMouseDown uses them to
                    ' enable the drop target, and DoBoardDragDrop uses them to know which pawn, if
                    ' any, is captured.
                    Pawns(telleraantal).CanMove = True
                    Pawns(telleraantal).Destination = Bestemmingsnummer
                    Pawns(telleraantal).PawnOnDestinationInx = pawnInx
                    PossibleMoves(arraysize).PawnID = telleraantal
                    PossibleMoves(arraysize).Source = Pawns(telleraantal).MyCurrentLocation
                    ' The descriptions hold the cell numbers as text, with Finish used for 61.
                    PossibleMoves(arraysize).SourceDescription = CInt(Mid(Pawns(telleraantal).MyCurrentLocation.Name, 4, 2)).ToString
                    PossibleMoves(arraysize).Destination = Bestemmingsnummer
                    If Waarde_z = 61 Then
                        PossibleMoves(arraysize).DestinationDescription = "Finish"
                    Else
                        PossibleMoves(arraysize).DestinationDescription = CInt(Mid(Bestemmingsnummer.Name, 4, 2)).ToString
                    End If
                    PossibleMoves(arraysize).PawnOnDestinatonInx = pawnInx
                    ' Waarde_x is a bonus chosen by target cell. Finishing gives 100000, the
                    ' penalty cells charged by Check4SquarePenalty give -1000, and the extra-turn
                    ' cells of ExtraTurn give +1000.
                    Select Case Waarde_z
                        Case 61
                            Waarde_x = 100000
                        Case 6, 11, 21, 26, 36, 41, 51, 56
                            Waarde_x = -1000
                        Case 8, 9, 23, 24, 38, 39, 53, 54
                            Waarde_x = 1000
                    End Select

                    ' Leaving cell 1, 16, 31 or 46 with no other bonus adds 250. In
                    ' counter-clockwise play the start cell was already turned into 61 above, so
                    ' only clockwise moves from cell 1 get it.
                    If (Waarde_y = 1 Or Waarde_y = 16 Or Waarde_y = 31 Or Waarde_y = 46) And Waarde_x = 0 Then
                        Waarde_x = 250
                    End If

                    ' Empty target: Profit = Score*10 + target cell + bonus. Example: clockwise
                    ' from 5 with Score 3 lands on 8, an extra-turn cell, giving 30 + 8 + 1000 =
                    ' 1038.
                    If pawnInx = -1 Then
                        PossibleMoves(arraysize).Profit =
                            Score * 10 + Waarde_z + Waarde_x
                    Else
                        ' Occupied target: InStr is non-zero when the target's name is one of the
                        ' four listed cells. That capture scores Score*10 + 1000000, above any
                        ' non-capturing move.
                        If InStr(" c_r01_g31 c_r16_g46 c_r31_g01 c_r46_g16", Bestemmingsnummer.Name) Then
                            PossibleMoves(arraysize).Profit = Score * 10 + 1000000
                        End If
                    End If
                End If
            End If
        Next

        ' With zero or one entry there is nothing to rank.
        If PossibleMoves Is Nothing Then Exit Sub
        If PossibleMoves.Length < 2 Then Exit Sub

        ' Comb sort into descending Profit. The gap starts at Length-1, shrinks by a factor of 1.3
        ' each pass with a floor of 1, and the loop ends after a gap-1 pass with no swap. With 6
        ' entries the gaps are 3, 2, 1, followed by more gap-1 passes until nothing moves.
        Dim stap_inx As Long = PossibleMoves.Length - 1

        Do
            Dim lngwaarde1 As Long
            stap_inx = Int(stap_inx / 1.3)
            If stap_inx < 1 Then stap_inx = 1

            Dim ExchangeCount As Integer = 0

            For x As Long = 0 To PossibleMoves.Length - 1 - stap_inx
                lngwaarde1 = x + stap_inx
                ' Because the comparison is strict, equal Profits never count as a swap, which
                ' lets the final gap-1 pass end the loop.
                If PossibleMoves(x).Profit < PossibleMoves(lngwaarde1).Profit Then
                    Dim RecordPtrTMP As PossibleMovesRecord = PossibleMoves(x)
                    PossibleMoves(x) = PossibleMoves(lngwaarde1)
                    PossibleMoves(lngwaarde1) = RecordPtrTMP
                    ExchangeCount = ExchangeCount + 1
                End If
            Next
            If ExchangeCount = 0 And stap_inx = 1 Then Exit Do
        Loop

    End Sub

    ''' <summary>
    ''' Green version of GetPossibleMovesRed with the same rules and Profit values. The green cell
    ''' number comes from the last two characters of a cell name, and home moves come from
    ''' green_home1 to green_home6 to start cell c_r31_g01.
    ''' </summary>
    Public Sub GetPossibleMovesGreen(ByRef Score As Integer)

        Dim Waarde_x As Integer = 0
        Dim Waarde_y As Integer = -1
        Dim Waarde_z As Integer = -1
        Dim directions As Integer = 2
        Dim Bestemmingsnummer As PictureBox = Nothing
        Dim pawnInx As Integer = -1

        Dim Green_HomeInx As Integer = GetPawnInx(MainFrm.c_r31_g01)
        Dim DestinationPopulationColor As String = CellPopulationColor
        Dim pawnFound As Integer = -1
        Dim pawnObject As PictureBox = Nothing
        Dim arraysize As Integer = 0

        ' Since plays can be done in 2 directions we need to be calculate for clock and c-clockwise separately
        Dim bewegen As Boolean = False

        If PossibleMoves IsNot Nothing Then
            PossibleMoves = Nothing
            Erase PossibleMoves
        End If

        For telleraantal As Integer = 0 To Pawns.Length - 1
            Pawns(telleraantal).CanMove = False
            Pawns(telleraantal).Destination = Nothing
            Pawns(telleraantal).Destination2 = Nothing
            Pawns(telleraantal).PawnOnDestinationInx = -1
        Next


        ' A throw of 1 brings each unfinished Green home pawn onto c_r31_g01 unless Green already
        ' holds it, with the same 1000000 and 2000 scores as for Red.
        If Score = 1 And DestinationPopulationColor <> "Green" Then
            ' We kunnen steeds eerst alle Groene Pionnen uit huis halen.
            Dim Destination As PictureBox = MainFrm.c_r31_g01
            Dim StartInx As Integer = 1
            Do
                Dim HomeCell As String = "green_home" + StartInx.ToString
                pawnObject = TryCast(MainFrm.Controls.Item(HomeCell), PictureBox)
                pawnFound = GetPawnInx(pawnObject)

                If pawnFound <> -1 Then
                    If Not Pawns(pawnFound).Finished Then
                        If PossibleMoves Is Nothing Then
                            ReDim PossibleMoves(arraysize)
                        Else
                            arraysize = arraysize + 1
                            ReDim Preserve PossibleMoves(arraysize)
                        End If
                        Pawns(pawnFound).CanMove = True
                        Pawns(pawnFound).Destination = Destination
                        Pawns(pawnFound).PawnOnDestinationInx = Green_HomeInx
                        PossibleMoves(arraysize).PawnID = pawnFound
                        PossibleMoves(arraysize).Source = Pawns(pawnFound).MyCurrentLocation
                        PossibleMoves(arraysize).SourceDescription = "Home"
                        PossibleMoves(arraysize).Destination = Destination
                        PossibleMoves(arraysize).DestinationDescription = "Start Positition"
                        PossibleMoves(arraysize).PawnOnDestinatonInx = Green_HomeInx
                        If Green_HomeInx <> -1 Then
                            PossibleMoves(arraysize).Profit = 1000000
                        Else
                            PossibleMoves(arraysize).Profit = 2000
                        End If
                    End If
                End If
                StartInx = StartInx + 1
            Loop Until StartInx > 6
        End If

        For telleraantal As Integer = 0 To Pawns.Length - 1
            ' Mid(name, 6, 2) is _g for board cells such as c_r16_g46 but _h for green_homeN. Only
            ' Green pawns on the board pass this test.
            If Pawns(telleraantal).MyColor = "Green" And Mid(Pawns(telleraantal).MyCurrentLocation.Name, 6, 2) = "_g" Then

                ' Current Positon

                Waarde_y = CInt(Right(Pawns(telleraantal).MyCurrentLocation.Name, 2))
                Waarde_x = 0

                ' Same direction rules as Red, applied to the green number; c_r16_g46 gives 46.
                Select Case PlayerSequence(CurrentPlayer).PlayingDirection
                    Case Clockwise
                        Waarde_z = Waarde_y + Score
                        If Waarde_z > 61 Then Continue For
                    Case CounterClockWise
                        If Waarde_y = 1 Then Waarde_y = 61
                        Waarde_z = Waarde_y - Score
                        If Waarde_z < 1 Then Continue For
                        If Waarde_z = 1 Then Waarde_z = 61

                End Select


                Bestemmingsnummer = GetGreenDestination(Waarde_z)
                pawnInx = GetPawnInx(Bestemmingsnummer)
                DestinationPopulationColor = CellPopulationColor

                ' We can also walk on the other persons border piece.
                bewegen = True
                ' Mirror of the Red rules: an own-colour pawn blocks the target, and a Red pawn
                ' may be landed on only on cells 1, 16, 31 and 46.
                Select Case DestinationPopulationColor
                    Case "Green"
                        bewegen = False

                    Case "Red"
                        If Not BestemmingIsMidden(Waarde_z) Then bewegen = False
                    Case ""
                        ' leeg
                End Select


                If bewegen Then

                    If PossibleMoves Is Nothing Then
                        ReDim PossibleMoves(arraysize)
                    Else
                        arraysize = arraysize + 1
                        ReDim Preserve PossibleMoves(arraysize)
                    End If
                    Pawns(telleraantal).CanMove = True
                    Pawns(telleraantal).Destination = Bestemmingsnummer
                    Pawns(telleraantal).PawnOnDestinationInx = pawnInx
                    PossibleMoves(arraysize).PawnID = telleraantal
                    PossibleMoves(arraysize).Source = Pawns(telleraantal).MyCurrentLocation
                    PossibleMoves(arraysize).SourceDescription = CInt(Right(Pawns(telleraantal).MyCurrentLocation.Name, 2)).ToString 'huidige positie van huidige stuk
                    PossibleMoves(arraysize).Destination = Bestemmingsnummer
                    If Waarde_z = 61 Then
                        PossibleMoves(arraysize).DestinationDescription = "Finish"
                    Else
                        PossibleMoves(arraysize).DestinationDescription = CInt(Right(Bestemmingsnummer.Name, 2)).ToString
                    End If
                    PossibleMoves(arraysize).PawnOnDestinatonInx = pawnInx

                    Select Case Waarde_z
                        Case 61
                            Waarde_x = 100000
                        Case 6, 11, 21, 26, 36, 41, 51, 56
                            Waarde_x = -1000
                        Case 8, 9, 23, 24, 38, 39, 53, 54
                            Waarde_x = 1000
                    End Select


                    If (Waarde_y = 1 Or Waarde_y = 16 Or Waarde_y = 31 Or Waarde_y = 46) And Waarde_x = 0 Then
                        Waarde_x = 250
                    End If

                    If pawnInx = -1 Then
                        PossibleMoves(arraysize).Profit = _
                            Score * 10 + Waarde_z + Waarde_x
                    Else
                        ' The four names cover green cells 31, 46, 1 and 16. These are the same
                        ' cells as for Red, because on each of them the green and red numbers
                        ' differ by 30.
                        If InStr(" c_r01_g31 c_r16_g46 c_r31_g01 c_r46_g16", Bestemmingsnummer.Name) Then
                            PossibleMoves(arraysize).Profit = Score * 10 + 1000000
                        End If
                    End If

                End If
            End If
        Next


        If PossibleMoves Is Nothing Then Exit Sub
        If PossibleMoves.Length < 2 Then Exit Sub

        ' Same comb sort as in GetPossibleMovesRed, leaving the highest Profit at index 0.
        Dim stap_inx As Long = PossibleMoves.Length - 1

        Do
            Dim lngwaarde1 As Long
            stap_inx = Int(stap_inx / 1.3)
            If stap_inx < 1 Then stap_inx = 1

            Dim ExchangeCount As Integer = 0

            For x As Long = 0 To PossibleMoves.Length - 1 - stap_inx
                lngwaarde1 = x + stap_inx
                If PossibleMoves(x).Profit < PossibleMoves(lngwaarde1).Profit Then
                    Dim RecordPtrTMP As PossibleMovesRecord = PossibleMoves(x)
                    PossibleMoves(x) = PossibleMoves(lngwaarde1)
                    PossibleMoves(lngwaarde1) = RecordPtrTMP
                    ExchangeCount = ExchangeCount + 1
                End If
            Next
            If ExchangeCount = 0 And stap_inx = 1 Then Exit Do
        Loop

    End Sub

    ''' <summary>
    ''' True for cells 1, 16, 31 and 46, the only cells on which the move search lets a pawn land on
    ''' an opponent. The parameter is untyped, so Select Case compares whatever value is passed.
    ''' </summary>
    Public Function BestemmingIsMidden(ByRef BestemmingNummer) As Boolean
        Dim output As Boolean = False

        Select Case BestemmingNummer
            Case 1, 16, 31, 46
                output = True
        End Select

        Return output

    End Function

    ''' <summary>
    ''' Carries out one move of the pawn on pb_source to pb_sender, with sender being that same
    ''' target cell, as ProcessThrow passes it for the computer. The steps run in order: capture and
    ''' its penalty, the move, the direction choice on a first move, the square penalty, finishing,
    ''' the win check, and last the extra turn or hand-over. Each game-ending step exits before the
    ''' later ones run.
    ''' </summary>
    Public Sub DoBoardDragDrop(ByRef sender As Object, ByRef e As System.Windows.Forms.DragEventArgs, _
                ByVal pb_source As PictureBox, ByVal pb_sender As PictureBox)

        If Debugrun Then WriteLog("[DoBoardDragDrop] start")

        Dim source_pawn As Integer = GetPawnInx(pb_source)
        Dim Msg As String = ""
        Dim Doel_Cell As Integer = -1
        Dim source_Cell As Integer = -1


        ' Dropping a pawn back on its own cell does nothing, and the turn stays open.
        If pb_sender.Name = pb_source.Name Then
            If Debugrun Then WriteLog("[DoBoardDragDrop] drop on self")
            Exit Sub
        End If

        MainFrm.focus_kader.Visible = False
        MainFrm.focus_kader2.Visible = False


        ' PawnOnDestinationInx was set when the move list was built. A value of 0 or more means
        ' the target holds an opponent's pawn, which is shot and sent back to its base location
        ' before the mover arrives.
        Dim dest_pawn As Integer = Pawns(source_pawn).PawnOnDestinationInx
        If dest_pawn >= 0 Then
            Shoot(source_pawn, sender)
            ' The captured pawn's image leaves from sender, so the target cell is cleared before
            ' the mover is animated onto it.
            MoveFromA2B(sender, Pawns(dest_pawn).MyBaseLocation)
            sender.Tag = ""
            Pawns(dest_pawn).MyCurrentLocation = Pawns(dest_pawn).MyBaseLocation
            Pawns(dest_pawn).MyBaseLocation.Tag = Pawns(dest_pawn).MyBaseLocation.Name

            ' The captured pawn belongs to the other player: a Red mover gives index 1, a Green
            ' mover gives 0. That player pays one token.
            Dim looser As Integer = -1
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    looser = 1
                Case "Green"
                    looser = 0

            End Select

            If PayPenalty(looser) Then
                Msg = PlayerSequence(looser).myAlias & " looses a piece and pays a penalty."
                log(Msg)
            Else  ' now red or green  has insufficient pies left to pay the opponent

                BankRuptEndOfGame(CurrentPlayer, looser)  ' bankrupt always goes to the one who can not pay. 
                ' The game ends here, before the mover is placed on the target.
                Exit Sub
            End If
        End If

        ' Move Pawn to its new destination
        MoveFromA2B(pb_source, sender)
        ' MyCurrentLocation still refers to the source cell here. Its image and tag are cleared,
        ' then the location switches to pb_sender, tagged with the pawn's base location name as
        ' occupied cells are elsewhere.
        Pawns(source_pawn).MyCurrentLocation.Image = Nothing
        Pawns(source_pawn).MyCurrentLocation.Tag = ""

        Pawns(source_pawn).MyCurrentLocation = pb_sender
        Pawns(source_pawn).MyCurrentLocation.Tag = Pawns(source_pawn).MyBaseLocation.Name

        If Debugrun Then WriteLog("[DoBoardDragDrop] 1")

        ' Je kunt de juiste richting pas bepalen als de pion uit het huis is

        If PlayerSequence(CurrentPlayer).PlayingDirection = "" Then
            ' The cell number is read in the mover's own numbering: characters 4-5 for Red, the
            ' last two characters for Green.
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    Doel_Cell = CInt(Mid(Pawns(source_pawn).MyCurrentLocation.Name, 4, 2))
                Case "Green"
                    Doel_Cell = CInt(Right(Pawns(source_pawn).MyCurrentLocation.Name, 2))
            End Select

            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    ' Cell 1+Score falls in 2-11 and 61-Score falls in 51 or higher for any throw
                    ' (1 to 4 or 10), so this range separates the two choices.
                    If Doel_Cell >= 1 And Doel_Cell <= 11 Then
                        ' MyFinishLocation is cell 60 clockwise and cell 2 counter-clockwise in
                        ' the player's own numbering; the Green branch below does the same with
                        ' its own cell names.
                        PlayerSequence(CurrentPlayer).PlayingDirection = Clockwise
                        PlayerSequence(CurrentPlayer).MyFinishLocation = MainFrm.c_r60_g30

                    Else
                        PlayerSequence(CurrentPlayer).PlayingDirection = CounterClockWise
                        PlayerSequence(CurrentPlayer).MyFinishLocation = MainFrm.c_r02_g32

                    End If

                Case "Green"
                    If Doel_Cell >= 1 And Doel_Cell <= 11 Then
                        PlayerSequence(CurrentPlayer).PlayingDirection = Clockwise
                        PlayerSequence(CurrentPlayer).MyFinishLocation = MainFrm.c_r30_g60
                    Else
                        PlayerSequence(CurrentPlayer).PlayingDirection = CounterClockWise
                        PlayerSequence(CurrentPlayer).MyFinishLocation = MainFrm.c_r32_g02
                    End If
            End Select
        End If

        If Debugrun Then WriteLog("[DoBoardDragDrop] 2")

        ' Check4SquarePenalty charges a token for a penalty cell and sets bankroup when the player
        ' cannot pay.
        Dim bankroup As Boolean = False
        Check4SquarePenalty(source_pawn, bankroup)

        If bankroup Then
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    BankRuptEndOfGame(1)
                    Exit Sub
                Case "Green"
                    BankRuptEndOfGame(, 1)
                    Exit Sub
            End Select
        End If

        If Debugrun Then WriteLog("[DoBoardDragDrop] 3")

        ' The cell number is read again here because the direction block above runs only on a
        ' first move.
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
                Doel_Cell = CInt(Mid(Pawns(source_pawn).MyCurrentLocation.Name, 4, 2))
            Case "Green"
                Doel_Cell = CInt(Right(Pawns(source_pawn).MyCurrentLocation.Name, 2))
        End Select


        ' Cell 61 is the finish. The pawn is animated to its base location, shown with the
        ' finished image and flagged Finished, and the player then receives one coin back from the
        ' pot.
        If Doel_Cell = 61 Then ' finished Game
            MoveFromA2B(pb_sender, Pawns(source_pawn).MyBaseLocation)
            pb_sender.Tag = ""
            pb_sender.Image = Nothing
            Pawns(source_pawn).MyBaseLocation.Image = graphics.pb_klaar.Image
            Pawns(source_pawn).MyBaseLocation.Tag = Pawns(source_pawn).MyBaseLocation.Name ' voorkom hard coded naming hier       
            Pawns(source_pawn).MyCurrentLocation = Pawns(source_pawn).MyBaseLocation
            Pawns(source_pawn).Finished = True
            Msg = PlayerSequence(CurrentPlayer).myAlias & " brings a piece home and receives a bonus from the pot."
            log(Msg)
            PayBonusFromPot()

        End If


        ' On a win, the loser owes the winner as many coins as the loser's colour has in the pot.
        ' The game goes Idle with the stop controls disabled, and the winner's own coins are
        ' returned after the message box closes.
        If Check4Win() Then

            Dim winner As Integer
            Dim verliezer As Integer
            Msg = ""
            Dim Wissels As Integer

            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    Wissels = AantalGreenCoinsInPot()
                    winner = 0     ' Rood
                    verliezer = 1  ' Groen
                Case "Green"
                    Wissels = AantalRedCoinsInPot()
                    winner = 1
                    verliezer = 0
            End Select


            Msg = PlayerSequence(CurrentPlayer).myAlias & " brougth all his pieces home and" & vbLf
            Msg = Msg & " wins the contents of the pot after retrieving his own lost coins." & vbLf
            Msg = Msg & PlayerSequence(verliezer).myAlias & " owes " & PlayerSequence(winner).myAlias & " " & Wissels.ToString & " coins worth."

            log(Msg)
            Info("Game over.")
            MainFrm.crown.Visible = True
            MainFrm.crown.BringToFront()
            Waiting4Selection = False
            MainFrm.pb_stop.Image = graphics.pb_stop_disabled.Image
            MainFrm.pb_stop.Enabled = False
            MainFrm.StopGame.Enabled = False
            GameStage = "Idle"
            Application.DoEvents()
            ' The message box blocks until closed, and its result is not read.
            MsgBox(Msg, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)
            TakeBackOwnCoins(winner)

            Exit Sub
        End If

        If Debugrun Then WriteLog("[DoBoardDragDrop] 4")

        ' Landing on an extra-turn cell keeps the current player. The cast button is re-enabled
        ' and the processing flags cleared, and a computer player throws again at once through
        ' btn_cast_Click.
        If ExtraTurn(source_pawn) Then
            If Debugrun Then WriteLog("[DoBoardDragDrop] 4a")
            ShowDirectionOfPlay()
            MainFrm.btn_cast.Enabled = True
            MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image
            Waiting4Selection = False
            DiceClickBeingProcessed = False

            log("Same player plays again.")
            Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
                Case HumanOpponent
                    Info(PlayerSequence(CurrentPlayer).myAlias & " please throw the Sticks.")
                Case ComputerOpponent
                    Info(PlayerSequence(CurrentPlayer).myAlias & " throws the Sticks.")
                    MainFrm.btn_cast_Click(Nothing, Nothing)   ' casting automatically

            End Select

        Else
            If Debugrun Then WriteLog("[DoBoardDragDrop] 4b")
            ' Otherwise the turn passes; SwapPlayers clears the same flags.
            SwapPlayers()
        End If

    End Sub

    ''' <summary>
    ''' Returns one coin to the current player. The highest-numbered Filled slot, searched from
    ''' Pot40 down to Pot01, goes to the highest-numbered Lost token of the player's colour, and the
    ''' tags flip to Empty and Owned.
    ''' </summary>
    Public Sub PayBonusFromPot() ' Only from pot to owner of ownToken   
        Dim potToken As PictureBox = Nothing
        Dim ownToken As PictureBox = Nothing
        Dim ownColor As String = ""


        For PotTokenInx As Integer = 40 To 1 Step -1
            ' Slot names are zero-padded to two digits, so 7 gives Pot07.
            potToken = TryCast(MainFrm.Controls.Item("Pot" + Right("0" + PotTokenInx.ToString, 2)), PictureBox)
            If potToken.Tag = "Filled" Then Exit For
        Next

        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
                ownColor = "red_token"
            Case "Green"
                ownColor = "green_token"
        End Select

        For tokenInx As Integer = 20 To 1 Step -1
            ownToken = TryCast(MainFrm.Controls.Item(ownColor + Right("0" + tokenInx.ToString, 2)), PictureBox)
            If ownToken.Tag = "Lost" Then Exit For
        Next

        ' Both loops fall through to slot 1 when nothing matches: with no filled pot slot or no
        ' lost token there is no bonus to move.
        If potToken.Tag = "Filled" And ownToken.Tag = "Lost" Then
            MoveFromA2B(potToken, ownToken)
            potToken.Tag = "Empty"
            ownToken.Tag = "Owned"
        End If

    End Sub

    ''' <summary>
    ''' True when the pawn's cell is one of the eight listed, comparing only the first five name
    ''' characters, which hold the red number. In every cell name used here the green number is the
    ''' red number plus or minus 30, and this list is closed under that shift (8/38, 9/39, 23/53,
    ''' 24/54). The test therefore matches the same cells for Green, and these are the cells the
    ''' move search rewards with +1000.
    ''' </summary>
    Public Function ExtraTurn(ByRef PawnInx As Integer) As Boolean
        Dim output As Boolean = False

        If InStr(" c_r08 c_r09 c_r23 c_r24 c_r38 c_r39 " & _
                  " c_r53 c_r54", Left(Pawns(PawnInx).MyCurrentLocation.Name, 5)) > 0 Then

            log(PlayerSequence(CurrentPlayer).myAlias & " lands on a corner cell " & vbLf & "and gets an extra turn.")
            output = True
        End If
        Return output
    End Function

    ''' <summary>
    ''' Moves one token of a player into the first empty pot slot and returns True, or returns False
    ''' when the player has none left. Who = -1 means the current player; otherwise Who indexes
    ''' PlayerSequence.
    ''' </summary>
    Public Function PayPenalty(Optional ByRef Who As Integer = -1) As Boolean
        Dim output As Boolean = True
        Dim ownToken As PictureBox = Nothing
        Dim potToken As PictureBox = Nothing


        If Who = -1 Then    ' Current player has to give 1 token to pot
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    ' GetRedToken returns the first Owned token. When none is Owned its loop ends
                    ' on token 20, and the Lost test below turns that case into False.
                    ownToken = GetRedToken()
                Case "Green"
                    ownToken = GetGreenToken()
            End Select

        Else                ' another player needs to activate the money transfer
            Select Case PlayerSequence(Who).myColor
                Case "Red"
                    ownToken = GetRedToken()
                Case "Green"
                    ownToken = GetGreenToken()
            End Select

        End If

        If ownToken IsNot Nothing Then
            If ownToken.Tag = "Lost" Then
                output = False
            Else
                potToken = GetFreePotPosition()
                ' IsCoin selects the small temporary box for the animation. Afterwards the pot
                ' slot is Filled and the token Lost, with its image removed.
                MoveFromA2B(ownToken, potToken, True)
                potToken.Tag = "Filled"
                ownToken.Tag = "Lost"
                ownToken.Image = Nothing
            End If
        Else
            output = False
        End If

        Return output

    End Function

    ''' <summary>
    ''' Charges one token to the pot when the pawn lands on a penalty cell, and only ever sets
    ''' Bankrupt to True. Like ExtraTurn it compares the red number only. This list is also closed
    ''' under the plus-or-minus-30 shift (6/36, 11/41, 21/51, 26/56), so it holds for Green pawns
    ''' too.
    ''' </summary>
    Public Sub Check4SquarePenalty(ByRef PawnInx As Integer, ByRef Bankrupt As Boolean)
        Dim pb_src As PictureBox = Nothing
        Dim pb_dst As PictureBox = Nothing

        If InStr(" c_r06 " & _
                 " c_r11 c_r21 c_r26" & _
                 " c_r36 c_r41 c_r51 c_r56", Left(Pawns(PawnInx).MyCurrentLocation.Name, 5)) > 0 Then

            log(PlayerSequence(CurrentPlayer).myAlias & " landed on a penalty cell and " & vbLf & "pays a token to the pot.")

            ' Drop a token from the SELECTED Player into the pot.
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    pb_src = GetRedToken()
                Case "Green"
                    pb_src = GetGreenToken()
            End Select

            If pb_src IsNot Nothing Then
                ' A Lost token means the search found no Owned one and fell through to token 20,
                ' so the player cannot pay.
                If pb_src.Tag = "Lost" Then  ' Player has no more tokens, thus he loses
                    Bankrupt = True
                    Exit Sub
                End If
                pb_dst = GetFreePotPosition()
                MoveFromA2B(pb_src, pb_dst, True)
                pb_dst.Tag = "Filled"
                pb_src.Tag = "Lost"
                pb_src.Image = Nothing
                Exit Sub
            End If
            Bankrupt = True

        End If
    End Sub

    ''' <summary>
    ''' Returns the first slot tagged Empty from pot01 to pot40, or Nothing when the pot is full.
    ''' Each inspected slot is written to the debug log whether or not Debugrun is set.
    ''' </summary>
    Private Function GetFreePotPosition() As PictureBox
        Dim output As PictureBox = Nothing
        Dim value As PictureBox = Nothing

        For StartInx As Integer = 1 To 40
            value = TryCast(MainFrm.Controls.Item("pot" + Right("0" + StartInx.ToString, 2)), PictureBox)
            WriteLog("Pot nummer " & StartInx.ToString & " tag=" & value.Tag)
            If value.Tag = "Empty" Then
                output = value
                Exit For
            End If
        Next

        Return output

    End Function


    ''' <summary>
    ''' Returns the first Owned green token from 01 to 20. When none is Owned the last one
    ''' inspected, token 20, is returned, so callers test its Tag.
    ''' </summary>
    Private Function GetGreenToken() As PictureBox
        Dim output As PictureBox = Nothing
        Dim ownToken As PictureBox = Nothing

        For StartInx As Integer = 1 To 20
            ownToken = TryCast(MainFrm.Controls.Item("green_token" + Right("0" + StartInx.ToString, 2)), PictureBox)
            If ownToken.Tag = "Owned" Then Exit For
        Next
        Return ownToken

    End Function
    ''' <summary>
    ''' Returns the first Lost green token, with the same fall-through to token 20 when none is
    ''' Lost.
    ''' </summary>
    Public Function GetGreenLostToken() As PictureBox
        Dim output As PictureBox = Nothing
        Dim ownToken As PictureBox = Nothing

        For StartInx As Integer = 1 To 20
            ownToken = TryCast(MainFrm.Controls.Item("green_token" + Right("0" + StartInx.ToString, 2)), PictureBox)
            If ownToken.Tag = "Lost" Then Exit For
        Next
        Return ownToken

    End Function

    ''' <summary>
    ''' Red counterpart of GetGreenLostToken.
    ''' </summary>
    Public Function GetRedLostToken() As PictureBox
        Dim output As PictureBox = Nothing
        Dim ownToken As PictureBox = Nothing

        For StartInx As Integer = 1 To 20
            ownToken = TryCast(MainFrm.Controls.Item("red_token" + Right("0" + StartInx.ToString, 2)), PictureBox)
            If ownToken.Tag = "Lost" Then Exit For
        Next
        Return ownToken

    End Function

    ''' <summary>
    ''' Red counterpart of GetGreenToken, with the same fall-through to red_token20.
    ''' </summary>
    Private Function GetRedToken() As PictureBox
        Dim output As PictureBox = Nothing
        Dim ownToken As PictureBox = Nothing

        For StartInx As Integer = 1 To 20
            ownToken = TryCast(MainFrm.Controls.Item("red_token" + Right("0" + StartInx.ToString, 2)), PictureBox)
            If ownToken.Tag = "Owned" Then Exit For
        Next
        Return ownToken

    End Function

    ''' <summary>
    ''' Any drag over a control that accepts drops shows as a copy. Among board cells, only those
    ''' enabled by DoBoardMouseDown accept drops, because DisAllowDropOnAll turns the rest off.
    ''' </summary>
    Public Sub DoBoardDragEnter(ByRef sender As Object, ByRef e As System.Windows.Forms.DragEventArgs, _
          ByVal pb As PictureBox)

        e.Effect = DragDropEffects.Copy

    End Sub

    ''' <summary>
    ''' Clears the tooltip text built on mouse enter.
    ''' </summary>
    Public Sub DoBoardMouseLeave(ByVal sender As Object, e As System.EventArgs)
        Dim pb As PictureBox = CType(sender, PictureBox)
        MainFrm.ToolTip.SetToolTip(pb, "")
    End Sub

    ''' <summary>
    ''' Builds a tooltip for a current-player pawn: its cell number or Home, whether it can move,
    ''' and the targets from the last move search. Destination2 is only set by DetermineDirection,
    ''' so a second target shows only on a first move.
    ''' </summary>
    Public Sub DoBoardMouseEnter(ByVal sender As Object, e As System.EventArgs)

        Dim LocalPb As PictureBox = CType(sender, PictureBox)

        If LocalPb.Tag Is Nothing Then Exit Sub

        Dim pawnindex As Integer = GetPawnInx(LocalPb)
        If pawnindex = -1 Then Exit Sub
        If Not Pawns(pawnindex).MyColor = PlayerSequence(CurrentPlayer).myColor Then Exit Sub

        Dim source As String = ""
        Dim dest1 As Integer = 0
        Dim dest2 As Integer = 0
        Dim CellInfo As String = ""

        ' A result above 1 matches names such as red_home1, where home follows the colour.
        If InStr(Pawns(pawnindex).MyCurrentLocation.Name, "home") > 1 Then
            source = "Home"
        Else
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    source = CInt(Mid(Pawns(pawnindex).MyCurrentLocation.Name, 4, 2)).ToString
                Case "Green"
                    source = CInt(Right(Pawns(pawnindex).MyCurrentLocation.Name, 2)).ToString
            End Select
        End If

        CellInfo = "Location :" + source + vbLf
        If Pawns(pawnindex).CanMove Then
            CellInfo = CellInfo + "Can Move  : Yes"
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    dest1 = CInt(Mid(Pawns(pawnindex).Destination.Name, 4, 2)).ToString
                Case "Green"
                    dest1 = CInt(Right(Pawns(pawnindex).Destination.Name, 2)).ToString
            End Select
            CellInfo = CellInfo + vbLf & "Destination Cell :" & dest1
            If Not Pawns(pawnindex).Destination2 Is Nothing Then
                Select Case PlayerSequence(CurrentPlayer).myColor
                    Case "Red"
                        dest1 = CInt(Mid(Pawns(pawnindex).Destination2.Name, 4, 2)).ToString
                    Case "Green"
                        dest1 = CInt(Right(Pawns(pawnindex).Destination2.Name, 2)).ToString
                End Select
                CellInfo = CellInfo + vbLf & "Destination2 Cell :" & dest1
            End If
        Else
            CellInfo = CellInfo + "Can Move  : No"
        End If

        MainFrm.ToolTip.SetToolTip(LocalPb, CellInfo)

    End Sub


    Public Sub DoBoardDragLeave(ByRef sender As Object, ByRef e As System.EventArgs, _
                       ByRef pb As PictureBox)

    End Sub

    ''' <summary>
    ''' A left press on a current-player pawn that can move arms a drag. All board cells stop
    ''' accepting drops, then only the pawn's Destination, plus Destination2 on a first move, accept
    ''' them and get a focus frame. A right press shows the cell and pawn state in a message box.
    ''' </summary>
    Public Sub DoBoardMouseDown(ByVal sender As Object, _
      ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim pb As PictureBox = CType(sender, PictureBox)

        Dim pawnindex As Integer = -1
        Dim kader As PictureBox = MainFrm.focus_kader
        Dim kader2 As PictureBox = MainFrm.focus_kader2


        ' A cell whose Tag is Nothing holds no pawn. A Tag without a matching pawn is reported and
        ' the press is ignored.
        If IsNothing(pb.Tag) Then
            pawnindex = -1
        Else
            pawnindex = GetPawnInx(pb)
            If pawnindex = -1 Then
                MsgBox("Could not find Pawn Index for " & pb.Tag)
                Exit Sub
            End If
        End If

        ' Start the dragging if the left-button is pressed

        If e.Button = MouseButtons.Left And pawnindex >= 0 Then
            If Not GameStage = "Idle" Then

                DisAllowDropOnAll()  ' Disallow drop on ALL

                If Pawns(pawnindex).MyColor = PlayerSequence(CurrentPlayer).myColor And Pawns(pawnindex).CanMove = True Then
                    ' MouseIsDown passes control to DoBoardMouseMove, which starts the drag.
                    MouseIsDown = True

                    Pawns(pawnindex).Destination.AllowDrop = True
                    ' The frame is re-parented to the target cell and placed at its top-left
                    ' corner, so it sits over that cell.
                    kader.Parent = Pawns(pawnindex).Destination
                    kader.Top = 0
                    kader.Left = 0
                    kader.BringToFront()
                    kader.Visible = True
                End If

                If Not Pawns(pawnindex).Destination2 Is Nothing Then
                    Pawns(pawnindex).Destination2.AllowDrop = True
                    kader2.Parent = Pawns(pawnindex).Destination2
                    kader2.Top = 0
                    kader2.Left = 0
                    kader2.BringToFront()
                    kader2.Visible = True
                End If
                Application.DoEvents()
            End If

        ElseIf e.Button = MouseButtons.Right Then
            Dim Msg As String = ""
            If pawnindex = -1 Then
                Msg = "Empty Cell:" & vbNewLine
                Msg = Msg + "Location Clicked :" + pb.Name + vbNewLine
                Msg = Msg + "Allow DragDrop : " & pb.AllowDrop & vbNewLine

                MsgBox(Msg, MsgBoxStyle.Information, "Game says")
            Else
                Msg = "Cell:" & vbNewLine
                Msg = Msg + "Location Clicked :" + pb.Name + vbNewLine
                Msg = Msg + "My Current Location :" + Pawns(pawnindex).MyCurrentLocation.Name + vbNewLine
                Msg = Msg + "My Array Index :" + pawnindex.ToString + vbNewLine
                Msg = Msg + "Colour :" + Pawns(pawnindex).MyColor + vbNewLine
                Msg = Msg + "Allow DragDrop : " & pb.AllowDrop & vbNewLine

                Msg = Msg + "Tag : " & pb.Tag & vbNewLine
                Msg = Msg + "Can Move: " & Pawns(pawnindex).CanMove & vbNewLine
                If Not Pawns(pawnindex).Destination Is Nothing Then
                    Msg = Msg + "Destination : " + Pawns(pawnindex).Destination.Name + vbNewLine
                Else
                    Msg = Msg + "Destination : " + vbNewLine
                End If
                Msg = Msg + "DestinationInx : " & Pawns(pawnindex).PawnOnDestinationInx & vbNewLine

                MsgBox(Msg, MsgBoxStyle.Information, "Game says")
            End If

            Exit Sub


        End If
    End Sub

    ''' <summary>
    ''' Starts the drag on the first move after a press. DoDragDrop does not return until the drop
    ''' ends, and MouseIsDown is then cleared so one press starts at most one drag.
    ''' </summary>
    Public Sub DoBoardMouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs)

        If MouseIsDown Then
            Dim pb As PictureBox = CType(sender, PictureBox)

            If IsNothing(pb.Tag) Then
                MouseIsDown = False
                Exit Sub
            End If

            If e.Button = MouseButtons.Left And MouseIsDown Then
                sender.DoDragDrop(sender, DragDropEffects.Copy)
            End If
        End If
        MouseIsDown = False
    End Sub

    Public Sub DoBoardMouseUp(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only the first frame is hidden here; DoBoardDragDrop hides both when a move is made.
        MouseIsDown = False
        MainFrm.focus_kader.Visible = False
    End Sub

    ''' <summary>
    ''' Resets AllowDrop on every board cell placed directly on the form, identified by a name
    ''' starting with c_.
    ''' </summary>
    Public Sub DisAllowDropOnAll()

        For Each Grid As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Left(Grid.Name, 2) = "c_" Then
                Grid.AllowDrop = False
            End If
        Next
    End Sub


    ''' <summary>
    ''' Passes the turn. CurrentPlayer alternates 0, 1, 0, the turn flags are cleared and the cast
    ''' button enabled. When the new player is a computer and the game is Running, it throws at once
    ''' through btn_cast_Click.
    ''' </summary>
    Public Sub SwapPlayers()

        If Debugrun Then WriteLog("[SwapPlayers] start")

        CurrentPlayer = CurrentPlayer + 1
        If CurrentPlayer = 2 Then CurrentPlayer = 0 ' By default we start with RED
        Dim OutputWords As String
        log("Turn goes to " + PlayerSequence(CurrentPlayer).myAlias)

        MainFrm.btn_cast.Enabled = True
        MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image

        Waiting4Selection = False
        DiceClickBeingProcessed = False

        MainFrm.move_options.Enabled = False
        MainFrm.move_options.Image = graphics.moves_disabled.Image

        OutputWords = PlayerSequence(CurrentPlayer).myAlias + " please throw the Sticks."


        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
                MainFrm.pctCurrPlayer.Image = graphics.pb_red65.Image
                MainFrm.txt_info.Text = OutputWords
            Case "Green"
                MainFrm.pctCurrPlayer.Image = graphics.pb_green65.Image
                MainFrm.txt_info.Text = OutputWords
        End Select

        ShowDirectionOfPlay()


        ' Enkel als compuyer aan de beurt is moet dit gebeuren.
        If GameStage = "Running" And _
            PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
            MainFrm.btn_cast_Click(Nothing, Nothing)
        End If
        MainFrm.pctCurrPlayer.Select()


        If Debugrun Then WriteLog("[SwapPlayers] einde")


    End Sub

    ''' <summary>
    ''' Logs the direction and shows the arrow image for the current colour. Nothing happens until
    ''' the first move has set the direction.
    ''' </summary>
    Public Sub ShowDirectionOfPlay()

        If PlayerSequence(CurrentPlayer).PlayingDirection = "" Then Exit Sub
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
                Select Case PlayerSequence(CurrentPlayer).PlayingDirection
                    Case Clockwise
                        log(PlayerSequence(CurrentPlayer).myAlias & " plays this game ClockWise.")
                        MainFrm.speelrichting.Image = graphics.red_cw.Image
                    Case CounterClockWise
                        log(PlayerSequence(CurrentPlayer).myAlias & " plays this game CounterClockWise.")
                        MainFrm.speelrichting.Image = graphics.red_ccw.Image

                End Select
            Case "Green"
                Select Case PlayerSequence(CurrentPlayer).PlayingDirection
                    Case Clockwise
                        log(PlayerSequence(CurrentPlayer).myAlias & " plays this game ClockWise.")
                        MainFrm.speelrichting.Image = graphics.green_cw.Image
                    Case CounterClockWise
                        log(PlayerSequence(CurrentPlayer).myAlias & " plays this game CounterClockWise.")
                        MainFrm.speelrichting.Image = graphics.green_ccw.Image

                End Select
        End Select


    End Sub

    ''' <summary>
    ''' Animates Bron's image to Bestemming using a temporary PictureBox on the form, pb_temp30 for
    ''' coins, then makes it Bestemming's image. Bron's image and Tag are cleared at the start, and
    ''' callers set the tags for the new state afterwards. DoEvents and Sleep between frames make
    ''' each call block until the animation ends.
    ''' </summary>
    Public Sub MoveFromA2B(ByRef Bron As System.Windows.Forms.PictureBox, _
                           ByRef Bestemming As System.Windows.Forms.PictureBox, _
                             Optional ByRef IsCoin As Boolean = False)

        If Debugrun Then WriteLog("[MoveFromA2B] start")


        Dim pictAppBox As PictureBox

        pictAppBox = MainFrm.pb_temp

        If IsCoin Then
            pictAppBox = MainFrm.pb_temp30
        End If

        pictAppBox.Image = Bron.Image
        pictAppBox.Parent = MainFrm
        pictAppBox.Location = Bron.Location
        Application.DoEvents()
        pictAppBox.Visible = True

        Dim aantal As Single
        Dim Y As Single
        Dim X As Single
        Dim nTan As Long
        Dim mySpeed As Integer = 5
        Dim mySpeed2 As Integer = 25

        pictAppBox.BringToFront()
        ' Hide Source Icon
        Bron.Image = Nothing
        Bron.Tag = ""


        Dim x1 As Long = pictAppBox.Location.X
        Dim y1 As Long = pictAppBox.Location.Y
        Dim x2 As Long = Bestemming.Location.X
        Dim y2 As Long = Bestemming.Location.Y

        x1 = pictAppBox.Location.X
        y1 = pictAppBox.Location.Y
        x2 = Bestemming.Location.X
        y2 = Bestemming.Location.Y

        ' Same row: X advances 10 pixels per frame with a 5 ms pause. The box is then snapped to
        ' the target's Left, because the steps need not land on it exactly.
        If y1 = y2 Then ' same row

            aantal = 1
            If x2 > x1 Then nTan = 10 Else nTan = -10
            Y = y1
            For X = x1 To x2 Step nTan * aantal
                pictAppBox.Location = New Point(CInt(X), CInt(Y))
                Application.DoEvents()
                System.Threading.Thread.Sleep(mySpeed)
                pictAppBox.BringToFront()
            Next
            pictAppBox.Left = Bestemming.Left
        Else
            ' Otherwise Y advances 10 pixels per frame and X by the slope times 10, then both are
            ' snapped. Example: from (100, 200) to (160, 140) the slope is 60/60 = 1; Y runs 200
            ' to 140 in 7 frames, X reaches 170, and the snap sets it to 160.
            If y2 > y1 Then nTan = 10 Else nTan = -10

            aantal = (x2 - x1) / Math.Abs((y1 - y2))
            X = x1
            For Y = y1 To y2 Step nTan
                X = X + aantal * Math.Abs(nTan)
                pictAppBox.Location = New Point(CInt(X), CInt(Y))
                Application.DoEvents()
                System.Threading.Thread.Sleep(mySpeed2)
                pictAppBox.BringToFront()
            Next
            pictAppBox.Left = Bestemming.Left
            pictAppBox.Top = Bestemming.Top
        End If

        ' Show destination icon
        pictAppBox.BringToFront()

        ' The target is brought forward and given the image. The temporary box is then hidden and
        ' parked at (0, 0) for the next call.
        Bestemming.BringToFront()
        Bestemming.Image = pictAppBox.Image

        pictAppBox.Visible = False
        pictAppBox.Location = New Point(0, 0)

        If Debugrun Then WriteLog("[MoveFromA2B] einde")


    End Sub

    Public Function GetErrorLineNumber(ByRef ex As Exception) As String

        ' This one uses the ex stack whereby also the file and line number
        ' will create a trace of the full code called.
        ' .GetFrame(0).GetFileLineNumber()
        ' is giving the file number and by starting with (0) it showed the
        ' Last line of error. If we declared (1) then we get the 2nd last line
        ' of code that was executed in a nested Sub/Function code.
        ' Example, If Sub A calls Sub B and sub B gives an error then using (0) gives
        ' sub B and using (1) gives sub A.

        Dim Trace As New StackTrace(True)

        ' NOTE:
        ' The code above doesn't tell anything - only when it is
        ' associated with an exception is usefull information provided.
        Trace = New StackTrace(ex, True)

        ' GetFileLineNumber returns 0 when no symbol file is available for the frame.
        Return "Error at Line: " & Trace.GetFrame(0).GetFileLineNumber.ToString

    End Function

    ''' <summary>
    ''' Appends one line to DebugLogFile, creating LogDir first when it is missing. A failure is
    ''' shown in a message box rather than raised.
    ''' </summary>
    Public Sub WriteLog(ByVal Msg As String)

        Try

            If Not Directory.Exists(LogDir) Then Directory.CreateDirectory(LogDir)

            Using SW As StreamWriter = File.AppendText(DebugLogFile)
                SW.Write(Msg & vbCrLf)
                SW.Flush()
            End Using

        Catch ex As Exception
            MsgBox("[WriteLog] error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Info replaces the single status line, while log below keeps a history.
    ''' </summary>
    Public Sub Info(ByVal tekst As String)
        MainFrm.txt_info.Text = tekst
    End Sub


    Public Sub Clear_Info()
        MainFrm.txt_info.Text = ""
    End Sub

    ''' <summary>
    ''' New entries go to the top of the list, so it reads newest first.
    ''' </summary>
    Public Sub log(ByRef Txt As String)
        MainFrm.lst_log.Items.Insert(0, Txt)
    End Sub

    ''' <summary>
    ''' Shortens MyString to fit Width pixels in Font and returns the shortened text.
    ''' </summary>
    Public Function CompactString( _
     ByVal MyString As String, ByVal Width As Integer, _
     ByVal Font As Font, ByVal FormatFlags As TextFormatFlags) As String
        ' Specify TextFormatFlags.PathEllipsis or TextFormatFlags.EndEllipsis
        ' in FormatFlags to get "..." in the shortened text.

        ' Create a Copy of the passed-in string
        Dim TempString As String = String.Copy(MyString)

        ' With ModifyString, MeasureText writes the shortened text into the string it was given,
        ' so TempString, not MyString, ends up holding the result returned below.
        System.Windows.Forms.TextRenderer.MeasureText(TempString, Font, _
                                  New Size(Width, 0), FormatFlags _
                                    Or TextFormatFlags.ModifyString)

        Return TempString
    End Function

End Module
