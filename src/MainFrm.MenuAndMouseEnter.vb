' Routes hover events and menu commands for the main form. Each MouseEnter handler passes its
' sender unchanged to DoBoardMouseEnter, so a single routine deals with every hovered control and
' can tell which one fired. The menu handlers gate their work on the shared GameStage string,
' which is compared against "Running". They open modal dialogs that report cancellation through
' the shared CancelWasPressed flag, and these handlers clear it after reading it. Move selection
' depends on MovesFrm leaving MoveIndex pointing into PossibleMoves, or at -1, before the chosen
' move is replayed through DoBoardDragDrop.
Imports System.IO

Partial Public Class MainFrm

    ''' <summary>
    ''' Every handler from here down to the home boxes has the same one-line body, so hover logic
    ''' lives only in DoBoardMouseEnter. A new control needs its own handler with a Handles clause
    ''' to join in, and the sender must stay the original control.
    ''' </summary>
    Private Sub c_r60_g30MouseEnter(sender As Object, e As EventArgs) Handles c_r60_g30.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r47_g17MouseEnter(sender As Object, e As EventArgs) Handles c_r47_g17.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r59_g29MouseEnter(sender As Object, e As EventArgs) Handles c_r59_g29.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r30_g60MouseEnter(sender As Object, e As EventArgs) Handles c_r30_g60.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r18_g48MouseEnter(sender As Object, e As EventArgs) Handles c_r18_g48.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r29_g59MouseEnter(sender As Object, e As EventArgs) Handles c_r29_g59.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r17_g47MouseEnter(sender As Object, e As EventArgs) Handles c_r17_g47.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r28_g58MouseEnter(sender As Object, e As EventArgs) Handles c_r28_g58.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r19_g49MouseEnter(sender As Object, e As EventArgs) Handles c_r19_g49.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r27_g57MouseEnter(sender As Object, e As EventArgs) Handles c_r27_g57.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r21_g51MouseEnter(sender As Object, e As EventArgs) Handles c_r21_g51.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r26_g56MouseEnter(sender As Object, e As EventArgs) Handles c_r26_g56.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r20_g50MouseEnter(sender As Object, e As EventArgs) Handles c_r20_g50.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r25_g55MouseEnter(sender As Object, e As EventArgs) Handles c_r25_g55.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r23_g53MouseEnter(sender As Object, e As EventArgs) Handles c_r23_g53.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r24_g54MouseEnter(sender As Object, e As EventArgs) Handles c_r24_g54.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r22_g52MouseEnter(sender As Object, e As EventArgs) Handles c_r22_g52.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r09_g39MouseEnter(sender As Object, e As EventArgs) Handles c_r09_g39.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r08_g38MouseEnter(sender As Object, e As EventArgs) Handles c_r08_g38.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r06_g36MouseEnter(sender As Object, e As EventArgs) Handles c_r06_g36.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r10_g40MouseEnter(sender As Object, e As EventArgs) Handles c_r10_g40.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r11_g41MouseEnter(sender As Object, e As EventArgs) Handles c_r11_g41.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r07_g37MouseEnter(sender As Object, e As EventArgs) Handles c_r07_g37.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r04_g34MouseEnter(sender As Object, e As EventArgs) Handles c_r04_g34.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r12_g42MouseEnter(sender As Object, e As EventArgs) Handles c_r12_g42.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r13_g43MouseEnter(sender As Object, e As EventArgs) Handles c_r13_g43.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r05_g35MouseEnter(sender As Object, e As EventArgs) Handles c_r05_g35.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r02_g32MouseEnter(sender As Object, e As EventArgs) Handles c_r02_g32.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r14_g44MouseEnter(sender As Object, e As EventArgs) Handles c_r14_g44.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r15_g45MouseEnter(sender As Object, e As EventArgs) Handles c_r15_g45.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r03_g33MouseEnter(sender As Object, e As EventArgs) Handles c_r03_g33.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r46_g16MouseEnter(sender As Object, e As EventArgs) Handles c_r46_g16.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r16_g46MouseEnter(sender As Object, e As EventArgs) Handles c_r16_g46.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c_r31_g01MouseEnter(sender As Object, e As EventArgs) Handles c_r31_g01.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub


    '*****************************************  HOME PICTUREBOXES ++++++++++++++++++++++++++++++++++

    Private Sub green_home1MouseEnter(sender As Object, e As EventArgs) Handles green_home1.MouseEnter
        ' The green and red home picture boxes use the same shared routine, so hovering over them
        ' takes the same path as hovering over the other controls.
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub green_home2MouseEnter(sender As Object, e As EventArgs) Handles green_home2.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub green_home3MouseEnter(sender As Object, e As EventArgs) Handles green_home3.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub green_home4MouseEnter(sender As Object, e As EventArgs) Handles green_home4.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub green_home5MouseEnter(sender As Object, e As EventArgs) Handles green_home5.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub green_home6MouseEnter(sender As Object, e As EventArgs) Handles green_home6.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub red_home1MouseEnter(sender As Object, e As EventArgs) Handles red_home1.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub red_home2MouseEnter(sender As Object, e As EventArgs) Handles red_home2.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub red_home3MouseEnter(sender As Object, e As EventArgs) Handles red_home3.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub red_home4MouseEnter(sender As Object, e As EventArgs) Handles red_home4.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub red_home5MouseEnter(sender As Object, e As EventArgs) Handles red_home5.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub red_home6MouseEnter(sender As Object, e As EventArgs) Handles red_home6.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    '*************************************************** end home +++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub c_r01_g31MouseEnter(sender As Object, e As EventArgs) Handles c_r01_g31.MouseEnter
        ' This control follows the same forwarding pattern even though it sits apart from the
        ' others in this file.
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub SaveGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveGameToolStripMenuItem.Click
        ' Saving is allowed only when GameStage equals "Running"; any other stage gets an
        ' information box and nothing is saved.
        If GameStage <> "Running" Then
            MsgBox("One can only save running Games.", vbInformation, "Alquerque says:")
            Exit Sub
        End If
        SaveGame.ShowDialog()
        ' CancelWasPressed is shared state set by the dialog; clearing it here stops a later
        ' dialog check from reading a stale True, and since nothing follows the check, the reset
        ' is its only effect.
        If CancelWasPressed Then
            CancelWasPressed = False
            Exit Sub
        End If
    End Sub

    Private Sub LoadGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadGameToolStripMenuItem.Click
        If GameStage = "Running" Then
            ' Only a Yes answer falls through to the restore dialog; No leaves the running game
            ' untouched.
            Select Case MsgBox("Realy stop current game and restore a previous game?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Game interrupted by user")
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.No
                    Exit Sub
            End Select
        End If
        ' When no game is running, the restore dialog opens without any confirmation.
        Restoregame.ShowDialog()
        If CancelWasPressed Then
            CancelWasPressed = False
            Exit Sub
        End If
    End Sub

    Private Sub NewGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewGameToolStripMenuItem.Click
        If GameStage = "Running" Then
            Dim Provjera As MsgBoxResult
            ' A confirmation is asked only while a game is running; the stage is not changed here,
            ' so the current game keeps its state until SetUpNewGame runs.
            Provjera = MsgBox("Realy stop current game and reset board?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Game interrupted by user")
            If Provjera = MsgBoxResult.Yes Then
                ' Players are chosen before the board is reset; cancelling this dialog skips
                ' SetUpNewGame, so the running game carries on even after Yes was answered.
                ChoosePlayers.ShowDialog()
                If CancelWasPressed Then
                    CancelWasPressed = False
                    Exit Sub
                End If
                SetUpNewGame()
                Exit Sub
            Else
                ' Answering No only writes to the log and returns without touching any game state.
                log("Game continues..")
                Exit Sub
            End If
        End If
        ' With no game running, the same choose-players-then-SetUpNewGame sequence runs without a
        ' prompt.
        ChoosePlayers.ShowDialog()
        If CancelWasPressed Then
            CancelWasPressed = False
            Exit Sub
        End If
        SetUpNewGame()
    End Sub

    Private Sub RemoveSavedGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveSavedGameToolStripMenuItem.Click
        ' The dialog is shown without any GameStage check, so saved games can be removed at any
        ' stage.
        RemoveSaveGames.ShowDialog()
    End Sub

    Private Sub ExitGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitGameToolStripMenuItem.Click
        If GameStage = "Running" Then
            Dim Provjera As MsgBoxResult
            ' While a game is running, only the Ok branch exits; any other answer returns and play
            ' continues.
            Provjera = MsgBox(" Please confirm to Stop and Exit this game.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Puluc asks:")
            If Provjera = MsgBoxResult.Ok OrElse Provjera = MsgBoxResult.Yes Then
                ' GameStage is set to "Idle" before Close, so anything that runs while the form
                ' closes sees the game as stopped; after Close and Application.Exit, End ends the
                ' process at once.
                GameStage = "Idle"
                Me.Close()
                Application.Exit()
                End
            Else
                Exit Sub
            End If
        Else
            ' When no game is running, the program exits without asking.
            Me.Close()
            Application.Exit()
            End
        End If
    End Sub

    Private Sub move_options_Click(sender As Object, e As EventArgs) Handles move_options.Click
        ' Checking Enabled stops the handler from acting when the control has been disabled.
        If move_options.Enabled = True Then
            ' MovesFrm is shown only when a move list exists; otherwise the user just gets a
            ' message box and the code goes on to the MoveIndex check.
            If PossibleMoves IsNot Nothing Then
                MovesFrm.ShowDialog()
            Else
                MsgBox("No Available Moves")
            End If
            ' MoveIndex of -1 means no move was picked, so nothing is played.
            If MoveIndex = -1 Then
                Exit Sub
            End If
            ' The picked entry is replayed through the drag-drop routine, with Destination as the
            ' sender and Nothing for the event args, then Source and Destination. For example,
            ' MoveIndex 2 moves from PossibleMoves(2).Source to PossibleMoves(2).Destination
            ' exactly as a manual drag would.
            DoBoardDragDrop(PossibleMoves(MoveIndex).Destination, Nothing, PossibleMoves(MoveIndex).Source, PossibleMoves(MoveIndex).Destination)
        End If
    End Sub

    Private Sub AboutPatolliToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutPatolliToolStripMenuItem.Click
        ' frmAbout is shown modally, so the main form waits until it is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub ProfessorFinkelsPatolliGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfessorFinkelsPatolliGameToolStripMenuItem.Click
        Try
            ' The PDF path is built from the application's directory, and Process.Start opens the
            ' file with the shell's default viewer; a missing file or any failure to start the
            ' viewer is reported in a message box instead of being thrown.
            If System.IO.File.Exists(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Patolli.pdf")) Then
                System.Diagnostics.Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Patolli.pdf"))
            Else
                MsgBox("PDF file not found", vbInformation, "The game says:")
            End If
        Catch ex As Exception
            MsgBox("Error opening file: " & ex.Message, vbExclamation, "The Game says:")
        End Try
    End Sub

    Private Sub AboutFinkelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutFinkelToolStripMenuItem.Click
        ' Finkel is shown modally like the other informational dialogs.
        Finkel.ShowDialog()
    End Sub

    Private Sub GameRulesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GameRulesToolStripMenuItem.Click
        Dim _processPath As String
        ' Element 0 of the command-line arguments holds the program path, so its directory plus
        ' "\Rules.chm" finds the help file next to the executable; Help.ShowHelp opens it with
        ' this form as parent.
        _processPath = Path.GetDirectoryName(Environment.GetCommandLineArgs(0)) & "\Rules.chm"
        Help.ShowHelp(Me, _processPath)
    End Sub

    Public Sub StopGame_Click(sender As Object, e As EventArgs) Handles StopGame.Click
        ' Both this menu item and the pb_stop click call StopCurrentGame, so stopping a game
        ' behaves the same from either control.
        StopCurrentGame()
    End Sub

    Private Sub pb_stop_Click(sender As Object, e As EventArgs) Handles pb_stop.Click
        StopCurrentGame()
    End Sub

End Class
