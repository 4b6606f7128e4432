' Shared state and helpers for a two-player board game whose board is a set of PictureBox controls
' on MainFrm. The game state lives in module-level fields: twelve pawn records, two player
' records, the turn index and a stage string. Other code reads and writes these directly. Cells,
' pot slots and coins are found by control-name patterns ("pot01".."pot40",
' "red_token01".."red_token20", "c_" cells, "red_home1".."red_home6"). Their Tag strings ("Empty",
' "Filled", "Owned", "Lost") hold each one's state. ResetBoard rebuilds the pawns and sets
' CurrentPlayer to 0, so SetUpNewGame expects PlayerSequence to be filled first, as Initplayers
' does.
Imports System.Data.SQLite
Module Init
    Public Const HumanOpponent As String = "Human Opponent"
    Public Const ComputerOpponent As String = "Computer Opponent"
    Public Const Clockwise As String = "Clockwise"
    Public Const CounterClockWise As String = "CounterClockWise"

    ''' <summary>
    ''' Twelve entries: InitPawns makes 0–5 Red and 6–11 Green, and Check4Win's count of 6 relies on
    ''' that split.
    ''' </summary>
    Public Pawns(11) As PawnRecord
    ''' <summary>
    ''' Two entries indexed by CurrentPlayer; Initplayers makes index 0 Red and index 1 Green.
    ''' </summary>
    Public PlayerSequence(1) As PlayerSequenceRecord
    Public MoveIndex As Integer = -1
    Public PossibleMoves() As PossibleMovesRecord
    Public MaxLogrecords2Store As Integer = 200
    ''' <summary>
    ''' Only "Idle" and "Running" are assigned in this module.
    ''' </summary>
    Public GameStage As String = "Idle"
    Public CurrentPlayer As Integer = 0
    ''' <summary>
    ''' Side output of GetPawnInx: the colour of the pawn found on the last cell queried, or "none"
    ''' when no pawn stands there.
    ''' </summary>
    Public CellPopulationColor As String = "none"
    Public MouseIsDown As Boolean = False
    Public DiceClickBeingProcessed As Boolean = False
    Public CancelWasPressed As Boolean
    Public Waiting4Selection As Boolean = False
    Public Debugrun As Boolean = False
    Public UserBreaksOffGame As Boolean = False
    Public LogDir As String = ""
    Public DebugLogFile As String = ""
    Public SaveGameArray(0) As SavegamesRecord
    Public ModDivisorRemnant As Integer = 0
    Public EnforcerOf1Counter As Integer = 0
    ''' <summary>
    ''' Points at Patolli.db relative to the working directory; constructing the connection does not
    ''' open it.
    ''' </summary>
    Public Connect As New SQLiteConnection("Data Source=Patolli.db;version=3;")

    Public Structure PossibleMovesRecord
        Dim PawnID As Integer
        Dim Source As System.Windows.Forms.PictureBox
        Dim SourceDescription As String
        Dim Destination As System.Windows.Forms.PictureBox
        Dim DestinationDescription As String
        Dim PawnOnDestinatonInx As Integer
        Dim Profit As Integer
    End Structure

    Public Structure PlayerSequenceRecord
        Dim myAlias As String
        Dim myTypeOfPlayer As String
        Dim myColor As String
        Dim PlayingDirection As String
        Dim MyFinishLocation As System.Windows.Forms.PictureBox
    End Structure

    Public Structure PawnRecord
        Dim MyBaseLocation As System.Windows.Forms.PictureBox
        Dim MyCurrentLocation As System.Windows.Forms.PictureBox
        Dim MyStartingLocation As System.Windows.Forms.PictureBox
        Dim MyColor As String
        Dim CanMove As Boolean
        Dim Destination As System.Windows.Forms.PictureBox
        Dim Destination2 As System.Windows.Forms.PictureBox
        ''' <summary>
        ''' InitPawns sets this to -1 for every pawn.
        ''' </summary>
        Dim PawnOnDestinationInx As Integer
        Dim Finished As Boolean
    End Structure

    Public Structure SavegamesRecord
        Dim ID As Integer
        Dim GAMESTAGE, DESCRIPTION, TXT_INFO As String
        Dim CURRENT_PLAYER, Stick1, Stick2, Stick3, Stick4, Stick5 As Integer
        Dim BTN_CAST_ENABLED, btn_moves_enabled As Boolean
    End Structure

    ''' <summary>
    ''' Animates MainFrm.biter from the shooting pawn's current cell to Bestemming, moving it one
    ''' step at a time. DoEvents and a 55 ms sleep run between steps, so the UI thread is busy until
    ''' the animation ends. At the end the biter is snapped onto the target cell and hidden.
    ''' </summary>
    Public Sub Shoot(ShootingPawn As Integer, Bestemming As PictureBox)
        Try
            Dim vx, vy As Single, BestemmingX, BestemmingY As Long

            Dim DeltaX As Long
            Dim X, Y As Single

            Dim Pawn As PictureBox

            Dim WaitmSeconds As Integer = 55

            ' -1 is what GetPawnInx returns when no pawn is found, so a failed lookup just skips
            ' the animation.
            If ShootingPawn = -1 Then
                Exit Sub
            End If
            If Debugrun = True Then WriteLog("[Shoot] top Bron=" & Pawns(ShootingPawn).MyCurrentLocation.Name & " en dest=" & Bestemming.Name)

            Pawn = Pawns(ShootingPawn).MyCurrentLocation

            vx = Pawn.Location.X
            vy = Pawn.Location.Y

            MainFrm.biter.Location = New Point(vx, vy)

            MainFrm.biter.Visible = True
            MainFrm.biter.BringToFront()

            Dim SourceX As Long = MainFrm.biter.Location.X
            Dim SourceY As Long = MainFrm.biter.Location.Y

            BestemmingX = Bestemming.Location.X
            BestemmingY = Bestemming.Location.Y

            ' A purely horizontal shot moves 4 px per step along X. Branching here also keeps the
            ' slope division in the else branch from dividing by zero.
            If SourceY = BestemmingY Then
                vx = 1
                If BestemmingX > SourceX Then
                    DeltaX = 4
                Else
                    DeltaX = -4
                End If

                vy = SourceY
                ' If the X distance is not a multiple of 4, the loop stops short of the target,
                ' and the Left assignment after the loop closes the gap.
                For X = SourceX To BestemmingX Step vx * DeltaX
                    MainFrm.biter.Location = New Point(X, vy)
                    Application.DoEvents()
                    Threading.Thread.Sleep(WaitmSeconds)
                Next
                MainFrm.biter.Left = Bestemming.Left
            Else
                ' For any other direction the loop walks Y in 8 px steps and advances X by the
                ' matching share of the X distance.
                If BestemmingY > SourceY Then
                    DeltaX = 8
                Else
                    DeltaX = -8
                End If

                ' X pixels per Y pixel. Example: source (100,200) and target (180,120) give vx =
                ' 80/80 = 1. Y then runs 200,192,…,120 over 11 frames while X goes 108…188. The
                ' overshoot is removed by the snap to Left/Top.
                vx = (BestemmingX - SourceX) / Math.Abs(SourceY - BestemmingY)

                X = SourceX
                For Y = SourceY To BestemmingY Step DeltaX
                    X = X + (vx * Math.Abs(DeltaX))
                    MainFrm.biter.Location = New Point(X, Y)
                    Application.DoEvents()
                    Threading.Thread.Sleep(WaitmSeconds)
                Next

                MainFrm.biter.Left = Bestemming.Left
                MainFrm.biter.Top = Bestemming.Top
            End If

            MainFrm.biter.Visible = False
            Application.DoEvents()
            If Debugrun = True Then WriteLog("[Shoot] end")
        Catch ex As Exception

            If Debugrun = True Then WriteLog("[Shoot] error ignored:" & ex.Message)
        End Try
    End Sub

    Public Sub StopCurrentGame()
        'End Game currently busy
        UserBreaksOffGame = True
        GameStage = "Idle"
        log("User has ended this Game")
        Info("Game Idle")
        GameStage = "Idle"
        MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
        MainFrm.move_options.Enabled = False
        MainFrm.move_options.Image = graphics.moves_disabled.Image
        Application.DoEvents()
        MainFrm.pb_stop.Image = graphics.pb_stop_disabled.Image
        MainFrm.pb_stop.Enabled = False
        MainFrm.StopGame.Enabled = False
    End Sub

    ''' <summary>
    ''' ResetBoard sets CurrentPlayer back to 0, so the player at index 0 always opens a new game.
    ''' </summary>
    Public Sub SetUpNewGame()

        ResetBoard()

        MainFrm.lst_log.Items.Clear()
        Select Case (PlayerSequence(CurrentPlayer).myColor)
            Case "Red"
                MainFrm.pctCurrPlayer.Image = graphics.pb_red65.Image
            Case "Green"
                MainFrm.pctCurrPlayer.Image = graphics.pb_green65.Image
        End Select

        Info("Game on" & vbCrLf & PlayerSequence(CurrentPlayer).myAlias & " please cast the Sticks.")
        MainFrm.StopGame.Enabled = True
        MainFrm.pb_stop.Enabled = True
        MainFrm.pb_stop.Image = graphics.pb_stop_enabled.Image
        UserBreaksOffGame = False
        MainFrm.btn_cast.Enabled = True
        MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image
        GameStage = "Running"
        MainFrm.pctCurrPlayer.Select()
        ' A computer player opening the game casts at once through the click handler, which must
        ' therefore accept Nothing for sender and e.
        If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
            MainFrm.btn_cast_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Winner 0 counts Red coins tagged "Lost", Winner 1 counts Green; any other value leaves the
    ''' count at 0, so nothing moves. The first N pot slots in numbering order are then moved and
    ''' retagged whatever they hold. For example, 3 lost Red coins take Pot01, Pot02 and Pot03.
    ''' </summary>
    Public Sub TakeBackOwnCoins(ByRef Winner As Integer)
        Dim Source As PictureBox = Nothing
        Dim destination As PictureBox = Nothing
        Dim AantalLostokenInPot As Integer = 0

        Select Case Winner
            Case 0
                AantalLostokenInPot = AantalRedCoinsInPot()
            Case 1
                AantalLostokenInPot = AantalGreenCoinsInPot()
        End Select

        For i As Integer = 1 To AantalLostokenInPot
            ' ControlCollection key lookup ignores case, so "Pot01" here finds the same control as
            ' "pot01" elsewhere.
            Source = TryCast(MainFrm.Controls("Pot" + (Right("0" & i.ToString, 2))), PictureBox)
            If Winner = 0 Then
                destination = GetRedLostToken()
            Else
                destination = GetGreenLostToken()
            End If
            MoveFromA2B(Source, destination, False)
            Source.Tag = "Empty"
            destination.Tag = "Owned"
        Next i

    End Sub

    ''' <summary>
    ''' With Winner 0 the amount owed is the number of Green coins tagged "Lost", otherwise the Red
    ''' count; Loser only supplies the name in the message.
    ''' </summary>
    Public Sub BankRuptEndOfGame(Optional Winner As Integer = 0, Optional Loser As Integer = 0)
        Dim AantalTerug As Integer = 0
        If Winner = 0 Then
            AantalTerug = AantalGreenCoinsInPot()
        Else
            AantalTerug = AantalRedCoinsInPot()
        End If


        Dim StrT As String = PlayerSequence(Loser).myAlias & " cannot pay a penalty and is declared bankrupt." & vbLf
        StrT = StrT & PlayerSequence(Winner).myAlias & " is declared winner and gets the contents of the pot" & vbLf
        StrT = StrT & "after retrieving his own lost coins." & vbLf
        StrT = StrT & PlayerSequence(Loser).myAlias & " owes " & PlayerSequence(Winner).myAlias & " " & AantalTerug.ToString() & " coins worth."
        log(StrT)
        Info("Game over.")
        Select Case PlayerSequence(Winner).myColor
            Case "Red"
                MainFrm.pctCurrPlayer.Image = graphics.pb_red65.Image
            Case "Green"
                MainFrm.pctCurrPlayer.Image = graphics.pb_green65.Image
        End Select
        MainFrm.pb_stop.Image = graphics.pb_stop_disabled.Image
        MainFrm.pb_stop.Enabled = False
        MainFrm.StopGame.Enabled = False
        MainFrm.crown.Visible = True
        MainFrm.crown.BringToFront()
        Waiting4Selection = False
        GameStage = "Idle"
        Application.DoEvents()

        ' The modal message box blocks here, so the winner's own coins are taken back only after
        ' the user closes it.
        MsgBox(StrT)

        TakeBackOwnCoins(Winner)

    End Sub

    ''' <summary>
    ''' Counts only the current player's finished pawns; True needs exactly 6, which is all six
    ''' pawns of one colour.
    ''' </summary>
    Public Function Check4Win() As Boolean
        Check4Win = False
        Dim FinishedCount As Integer = 0

        For Cnt = 0 To Pawns.Length - 1
            If (Pawns(Cnt).MyColor = PlayerSequence(CurrentPlayer).myColor And Pawns(Cnt).Finished = True) Then
                FinishedCount = FinishedCount + 1
            End If
        Next

        If (FinishedCount = 6) Then
            Check4Win = True
        End If


    End Function

    ''' <summary>
    ''' A pot slot counts only when its Tag is "Filled"; ResetBoard and TakeBackOwnCoins leave slots
    ''' tagged "Empty".
    ''' </summary>
    Public Function AanTalCoinsInPot() As Integer
        Dim cnt As Integer = 0
        For i As Integer = 1 To 40
            If TryCast(MainFrm.Controls("pot" & Right("0" & i.ToString, 2)), PictureBox).Tag = "Filled" Then
                cnt = cnt + 1
            End If
        Next i
        Return cnt
    End Function

    ''' <summary>
    ''' A coin counts as lying in the pot when its Tag is "Lost"; ResetBoard tags all 20 "Owned".
    ''' </summary>
    Public Function AantalRedCoinsInPot() As Integer
        Dim cnt As Integer = 0
        For i As Integer = 1 To 20
            If TryCast(MainFrm.Controls("red_token" & Right("0" & i.ToString, 2)), PictureBox).Tag = "Lost" Then
                cnt = cnt + 1
            End If
        Next i
        Return cnt
    End Function

    Public Function AantalGreenCoinsInPot() As Integer
        Dim cnt As Integer = 0
        For i As Integer = 1 To 20
            If TryCast(MainFrm.Controls("green_token" & Right("0" & i.ToString, 2)), PictureBox).Tag = "Lost" Then
                cnt = cnt + 1
            End If
        Next i
        Return cnt
    End Function

    ''' <summary>
    ''' Clears all 40 pot slots, returns every coin to "Owned", wipes image and Tag on every "c_"
    ''' cell, repaints the home cells, then rebuilds the pawns. It also resets the turn and both
    ''' playing directions.
    ''' </summary>
    Public Sub ResetBoard()
        Dim Pot As PictureBox
        Dim RedToken As PictureBox
        Dim GreenToken As PictureBox

        MainFrm.crown.Visible = False
        Waiting4Selection = False
        DiceClickBeingProcessed = False

        'Prevent Dragging
        DisAllowDropOnAll()
        MainFrm.move_options.Enabled = False
        MainFrm.move_options.Image = graphics.moves_disabled.Image

        For i As Integer = 1 To 40
            Pot = TryCast(MainFrm.Controls("pot" & Right("0" & i.ToString, 2)), PictureBox)
            Pot.Image = Nothing
            Pot.Tag = "Empty"
        Next i

        For i As Integer = 1 To 20
            RedToken = TryCast(MainFrm.Controls("red_token" & Right("0" & i.ToString, 2)), PictureBox)
            RedToken.Image = graphics.token.Image
            RedToken.Tag = "Owned"
            GreenToken = TryCast(MainFrm.Controls("green_token" & Right("0" & i.ToString, 2)), PictureBox)
            GreenToken.Image = graphics.token.Image
            GreenToken.Tag = "Owned"
        Next i

        ' kleuring van cells leegmaken
        For Each vp In MainFrm.Controls.OfType(Of System.Windows.Forms.PictureBox)
            If Left(vp.Name, 2) = "c_" Then
                vp.Image = Nothing
                vp.Tag = ""

            End If
        Next

        For i As Integer = 1 To 6
            TryCast(MainFrm.Controls("red_home" & i.ToString), PictureBox).Image = graphics.pb_red.Image
        Next i


        For i As Integer = 1 To 6
            TryCast(MainFrm.Controls("green_home" & i.ToString), PictureBox).Image = graphics.pb_green.Image
        Next i

        InitPawns()
        CurrentPlayer = 0

        PlayerSequence(0).PlayingDirection = ""
        PlayerSequence(1).PlayingDirection = ""

    End Sub

    ''' <summary>
    ''' Pawns 0–5 start from red_home1..6 and pawns 6–11 from green_home1..6. Each home cell's Tag
    ''' is set to its own name.
    ''' </summary>
    Sub InitPawns()
        For Cnt = 0 To 5
            Pawns(Cnt).MyStartingLocation = MainFrm.c_r01_g31
            Pawns(Cnt).MyColor = "Red"
            Pawns(Cnt).CanMove = False
            Pawns(Cnt).Destination = Nothing
            Pawns(Cnt).Destination2 = Nothing
            Pawns(Cnt).PawnOnDestinationInx = -1
            Pawns(Cnt).Finished = False
            ' "&" binds looser than "+", so this reads "red_home" & (Cnt + "1"). With Option
            ' Strict off, the string is added numerically. For Cnt = 0 that gives 1 and the name
            ' "red_home1", and so on up to red_home6.
            TryCast(MainFrm.Controls("red_home" & Cnt + 1.ToString), PictureBox).Tag = TryCast(MainFrm.Controls("red_home" & Cnt + 1.ToString), PictureBox).Name
        Next

        Pawns(0).MyBaseLocation = MainFrm.red_home1
        Pawns(0).MyCurrentLocation = MainFrm.red_home1
        Pawns(1).MyBaseLocation = MainFrm.red_home2
        Pawns(1).MyCurrentLocation = MainFrm.red_home2
        Pawns(2).MyBaseLocation = MainFrm.red_home3
        Pawns(2).MyCurrentLocation = MainFrm.red_home3
        Pawns(3).MyBaseLocation = MainFrm.red_home4
        Pawns(3).MyCurrentLocation = MainFrm.red_home4
        Pawns(4).MyBaseLocation = MainFrm.red_home5
        Pawns(4).MyCurrentLocation = MainFrm.red_home5
        Pawns(5).MyBaseLocation = MainFrm.red_home6
        Pawns(5).MyCurrentLocation = MainFrm.red_home6

        For Cnt = 6 To 11
            Pawns(Cnt).MyStartingLocation = MainFrm.c_r31_g01
            Pawns(Cnt).MyColor = "Green"
            Pawns(Cnt).CanMove = False
            Pawns(Cnt).Destination = Nothing
            Pawns(Cnt).Destination2 = Nothing
            Pawns(Cnt).PawnOnDestinationInx = -1
            Pawns(Cnt).Finished = False
            ' Same precedence: Cnt - "5" for Cnt = 6 gives 1, so the loop covers
            ' green_home1..green_home6.
            TryCast(MainFrm.Controls("green_home" & Cnt - 5.ToString), PictureBox).Tag = TryCast(MainFrm.Controls("green_home" & Cnt - 5.ToString), PictureBox).Name
        Next

        Pawns(6).MyBaseLocation = MainFrm.green_home1
        Pawns(6).MyCurrentLocation = MainFrm.green_home1
        Pawns(7).MyBaseLocation = MainFrm.green_home2
        Pawns(7).MyCurrentLocation = MainFrm.green_home2
        Pawns(8).MyBaseLocation = MainFrm.green_home3
        Pawns(8).MyCurrentLocation = MainFrm.green_home3
        Pawns(9).MyBaseLocation = MainFrm.green_home4
        Pawns(9).MyCurrentLocation = MainFrm.green_home4
        Pawns(10).MyBaseLocation = MainFrm.green_home5
        Pawns(10).MyCurrentLocation = MainFrm.green_home5
        Pawns(11).MyBaseLocation = MainFrm.green_home6
        Pawns(11).MyCurrentLocation = MainFrm.green_home6

    End Sub

    ''' <summary>
    ''' Both players start as human with no playing direction; ResetBoard clears the directions
    ''' again for each game.
    ''' </summary>
    Sub Initplayers()
        PlayerSequence(0).myAlias = "Player1"
        PlayerSequence(0).myTypeOfPlayer = HumanOpponent
        PlayerSequence(0).myColor = "Red"
        PlayerSequence(0).PlayingDirection = ""
        PlayerSequence(0).MyFinishLocation = Nothing
        PlayerSequence(1).myAlias = "Player2"
        PlayerSequence(1).myTypeOfPlayer = HumanOpponent
        PlayerSequence(1).myColor = "Green"
        PlayerSequence(1).PlayingDirection = ""
        PlayerSequence(1).MyFinishLocation = Nothing
    End Sub

    ''' <summary>
    ''' Returns the lowest pawn index whose current cell has Pb's name, so Red pawns are checked
    ''' before Green. Returns -1 when no pawn stands there, and also when the search throws, after
    ''' logging the error. The result is assigned in Finally so both paths return it.
    ''' </summary>
    Public Function GetPawnInx(ByRef Pb As PictureBox) As Integer
        Dim cnt As Integer = -1
        Try
            CellPopulationColor = "none"

            For i = 0 To Pawns.Length - 1
                If Pawns(i).MyCurrentLocation.Name = Pb.Name Then
                    CellPopulationColor = Pawns(i).MyColor
                    cnt = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            If Debugrun = True Then WriteLog("[GetPawnInx] error: " & ex.Message)
        Finally
            GetPawnInx = cnt
        End Try
    End Function

    ''' <summary>
    ''' Writes, for each "c_" or "home" cell, the text of a MouseEnter handler that forwards to
    ''' DoBoardMouseEnter into the log.
    ''' </summary>
    Public Sub GenerateVeldenDefinitie()
        For Each vp In MainFrm.Controls.OfType(Of System.Windows.Forms.PictureBox)
            If Left(vp.Name, 2) = "c_" Or InStr(vp.Name, "home") > 0 Then
                WriteLog("Private sub " & vp.Name & "MouseEnter(sender As Object, e As EventArgs) Handles " & vp.Name & ".MouseEnter")
                WriteLog("DoBoardMouseEnter(sender, e)")
                WriteLog("End Sub" & vbCrLf & vbCrLf)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Matches the first five characters against "c_r" plus a two-digit number. For example, 1
    ''' gives "c_r01", which matches c_r01_g31, the Red starting cell. Returns the first match in
    ''' Controls order, or Nothing if none.
    ''' </summary>
    Public Function GetRedDestination(BestemmingNummer As Integer) As PictureBox
        Dim Bestemming As PictureBox = Nothing
        Dim BestemmingGefiltered As String
        BestemmingGefiltered = "c_r" & Right("0" & BestemmingNummer.ToString, 2)

        For Each vp In MainFrm.Controls.OfType(Of System.Windows.Forms.PictureBox)
            If Left(vp.Name, 5) = BestemmingGefiltered Then
                Bestemming = vp
                Exit For
            End If
        Next

        Return Bestemming

    End Function

    ''' <summary>
    ''' Matches the last three characters against "g" plus a two-digit number. For example, 1 gives
    ''' "g01", which matches c_r31_g01, the Green starting cell. A cell therefore carries both
    ''' colours' numbers in its name. Returns Nothing when nothing matches.
    ''' </summary>
    Public Function GetGreenDestination(BestemmingNummer As Integer) As PictureBox
        Dim Bestemming As PictureBox = Nothing
        Dim BestemmingGefiltered As String
        BestemmingGefiltered = "g" & Right("0" & BestemmingNummer.ToString, 2)

        For Each vp In MainFrm.Controls.OfType(Of System.Windows.Forms.PictureBox)
            If Right(vp.Name, 3) = BestemmingGefiltered Then
                Bestemming = vp
                Exit For

            End If
        Next

        Return Bestemming

    End Function

End Module
