' Runs the game form's startup, the casting of five two-sided sticks that yields a move score, and
' the new-game prompt, and passes the mouse and drag-and-drop events of the board cell picture
' boxes on to shared DoBoard routines. btn_cast_Click is the central path: it guards against
' re-entry with DiceClickBeingProcessed and Waiting4Selection, animates the sticks through
' Mock_sticks, decides each stick's face, sets its Tag to "1" for a back face or "0" for a front
' face, and hands the score to ProcessThrow. Counters, flags and the game stage live in form-level
' fields. Every board cell handler shown only casts its sender and delegates.
Imports System.IO
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "Form Code"
    ' Form is opened
    Private Sub MainFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Store the folders location of all log files
        LogDir = Path.Combine(My.Application.Info.DirectoryPath, "log")

        ' Assign log file name
        DebugLogFile = Path.Combine(LogDir, "Debugrun_" + DateTime.Now.Year.ToString + DateTime.Now.Month.ToString + DateTime.Now.Day.ToString + DateTime.Now.Hour.ToString + DateTime.Now.Minute.ToString + DateTime.Now.Second.ToString + ".log")

        ' Initialize the players
        Initplayers()

        ' Initialize pawns
        InitPawns()
        ' Every stick starts with Tag "1", the same marker btn_cast_Click writes for a stick
        ' showing its back face, so the tags hold a defined value before the first cast.
        stick1.Tag = "1"
        stick2.Tag = "1"
        stick3.Tag = "1"
        stick4.Tag = "1"
        stick5.Tag = "1"

        ' Focus on game buttons
        btn_new_game.Select()
    End Sub

    ''' <summary>
    ''' Produces one cast. The score is the number of sticks showing their back face, from 0 to 5,
    ''' with 5 turned into 10. When the eagle enforcement below fires, the score is forced to 1
    ''' instead. The button is disabled and its image swapped before any animation, and this handler
    ''' never re-enables it; it only clears DiceClickBeingProcessed before ProcessThrow receives the
    ''' score.
    ''' </summary>
    Public Sub btn_cast_Click(sender As Object, e As EventArgs) Handles btn_cast.Click

        ' Make sure that casting is controlled
        If DiceClickBeingProcessed = True Then Exit Sub

        ' The flag must be set before the DoEvents calls below, because they pump pending messages
        ' and a queued click could otherwise re-enter this handler in the middle of a cast.
        DiceClickBeingProcessed = True

        ' Dice may only be cast if code in not waiting for a user selection
        If Waiting4Selection = True Then
            ' Clearing the flag before leaving matters: if it stayed True, every later click would
            ' exit at the first check.
            DiceClickBeingProcessed = False
            Exit Sub
        End If

        ' Change casting stick such that eagle can be seen
        btn_cast.Image = graphics.pb_cast_disabled.Image

        ' Refresh image
        Application.DoEvents()

        ' Disable event since processing it
        btn_cast.Enabled = False

        ' Accumulate score value
        Dim score As Integer = 0

        ' Count the clicks to prevent 5 consecutive eagles
        EnforcerOf1Counter = EnforcerOf1Counter + 1

        ' Generate a rnd int value. 
        ' Will evaluate to 1 to 12
        Dim rndNumberRange As Integer = CInt(Math.Floor((12 * Rnd()))) + 1

        ' Modifier alternates between 0 and 1
        ModDivisorRemnant = CInt(Math.Floor((2 * Rnd())))

        ' Check if an eagle is enforced for this cast
        If EnforcerOf1Counter Mod rndNumberRange = ModDivisorRemnant Then
            ' Mock rolling the sticks to create some drama. Do this for 1-25 times.
            Dim mockRepetitions As Integer = CInt(Math.Floor((25 * Rnd())) + 1)

            ' The test above compares EnforcerOf1Counter Mod rndNumberRange, with a divisor of 1
            ' to 12, against a remnant of 0 or 1. For example, a counter of 7 with divisor 3 gives
            ' 1, so a remnant of 1 forces the eagle. A divisor of 1 always gives 0, so it forces
            ' the eagle whenever the remnant is 0. The loop shows 1 to 25 random frames 100 ms
            ' apart, which blocks the UI thread for up to 2.5 seconds while Mock_sticks repaints
            ' through DoEvents.
            For mockCount As Integer = 1 To mockRepetitions
                Mock_sticks()
                Threading.Thread.Sleep(100)
            Next

            ' Set sticks to all eagle
            stick1.Image = graphics.stick_back.Image
            ' This is the same picture the random branch would give if only the first stick came
            ' up even: one back face and four front faces, hence a score of 1.
            stick2.Image = graphics.stick_front.Image
            stick3.Image = graphics.stick_front.Image
            stick4.Image = graphics.stick_front.Image
            stick5.Image = graphics.stick_front.Image
            ' The tags follow the pictures, as in the random branch.
            stick1.Tag = "1"
            ' Mock_sticks changes only the images, so without these assignments the tags would
            ' still describe the previous cast.
            stick2.Tag = "0"
            stick3.Tag = "0"
            stick4.Tag = "0"
            stick5.Tag = "0"

            ' Set score to eagle
            score = 1
        Else
            ' Find a score. Each throw will generate a value between 0 and 59.
            ' Since all sticks roll at the same time, each sticks value is assigned similar to BASIC ON...GOTO statement.
            ' All sticks are renamed eagle, toad, hare, great_frog, jaguar
            Dim eagle, toad, hare, great_frog, jaguar As Integer

            ' Randomize with no argument reseeds Rnd from the system timer.
            Randomize()

            ' Mock rolling the sticks to create some drama. Do this for 1-25 times.
            Dim mockRepetitions As Integer = CInt(Math.Floor((25 * Rnd())) + 1)

            ' The same 1 to 25 frame animation runs in both branches, so the delay before the
            ' result looks alike either way.
            For mockCount As Integer = 1 To mockRepetitions
                Mock_sticks()
                Threading.Thread.Sleep(100)
            Next

            ' Generate a new rnd number
            Randomize()
            ' Each value is 0 to 59 because Rnd returns a number at least 0 and below 1. Only its
            ' parity is used below, so each stick shows its back with roughly even odds.
            eagle = CInt(Math.Floor((60 * Rnd())))
            Randomize()
            toad = CInt(Math.Floor((60 * Rnd())))

            Randomize()
            hare = CInt(Math.Floor((60 * Rnd())))

            Randomize()
            great_frog = CInt(Math.Floor((60 * Rnd())))

            Randomize()
            jaguar = CInt(Math.Floor((60 * Rnd())))

            ' An even value means the back face, which scores a point and gets Tag "1"; an odd
            ' value shows the front face with Tag "0". For example, the values 4, 17, 22, 9 and 30
            ' give back, front, back, front, back, so the score ends at 3.
            Select Case eagle Mod 2
                Case 0
                    ' Assigning 1 rather than adding is equivalent here because score is still 0
                    ' when the first stick is evaluated.
                    score = 1
                    stick1.Image = graphics.stick_back.Image
                    stick1.Tag = "1"
                Case Else
                    stick1.Image = graphics.stick_front.Image
                    stick1.Tag = "0"
            End Select

            Select Case toad Mod 2
                Case 0

                    score = score + 1
                    stick2.Image = graphics.stick_back.Image
                    stick2.Tag = "1"
                Case Else
                    stick2.Image = graphics.stick_front.Image
                    stick2.Tag = "0"
            End Select

            ' The order of the five checks does not change the total; each stick only decides its
            ' own image, its own tag and whether it adds one point.
            Select Case hare Mod 2
                Case 0

                    score = score + 1
                    stick3.Tag = "1"
                    stick3.Image = graphics.stick_back.Image
                Case Else
                    stick3.Image = graphics.stick_front.Image
                    stick3.Tag = "0"
            End Select

            Select Case great_frog Mod 2
                Case 0

                    score = score + 1
                    stick4.Image = graphics.stick_back.Image
                    stick4.Tag = "1"
                Case Else
                    stick4.Image = graphics.stick_front.Image
                    stick4.Tag = "0"
            End Select

            ' If all five values are even, the score reaches 5 and becomes 10 after End If. If all
            ' are odd, the score stays 0, which is still displayed and passed to ProcessThrow.
            Select Case jaguar Mod 2
                Case 0
                    score = score + 1
                    stick5.Image = graphics.stick_back.Image
                    stick5.Tag = "1"
                Case Else
                    stick5.Image = graphics.stick_front.Image
                    stick5.Tag = "0"
            End Select
        End If

        ' Jaguar score is 10
        If score = 5 Then score = 10

        ' Display moves
        lbl_score.Text = score.ToString


        ' Refresh
        Application.DoEvents()

        ' The re-entry flag is released before ProcessThrow runs. From here on, the disabled
        ' btn_cast, which raises no Click events, and the Waiting4Selection check are what stand
        ' between a new click and a second cast.
        DiceClickBeingProcessed = False

        ' ProcessThrow receives 0, 1, 2, 3, 4 or 10; the forced branch always passes 1.
        ProcessThrow(score)

    End Sub

    ''' <summary>
    ''' Draws one random animation frame in which each stick independently shows its back on an even
    ''' draw and its front on an odd one. It leaves every Tag untouched, so the tags keep describing
    ''' the last real cast while the frames play. The DoEvents at the end repaints the sticks before
    ''' the caller sleeps.
    ''' </summary>
    Private Sub Mock_sticks()
        ' Simulates a rolling of sticks
        ' All sticks are renamed eagle, toad, hare, great_frog, jaguar
        Dim eagle, toad, hare, great_frog, jaguar As Integer

        ' Generate a new rnd number
        Randomize()
        eagle = CInt(Math.Floor((60 * Rnd())))
        Randomize()
        toad = CInt(Math.Floor((60 * Rnd())))

        Randomize()
        hare = CInt(Math.Floor((60 * Rnd())))

        Randomize()
        great_frog = CInt(Math.Floor((60 * Rnd())))

        Randomize()
        jaguar = CInt(Math.Floor((60 * Rnd())))

        ' Show the back or front of each stick.
        If eagle Mod 2 = 0 Then
            eagle = 0
            stick1.Image = graphics.stick_back.Image
        Else
            eagle = 1
            stick1.Image = graphics.stick_front.Image
        End If

        If toad Mod 2 = 0 Then
            toad = 0
            stick2.Image = graphics.stick_back.Image
        Else
            stick2.Image = graphics.stick_front.Image
            toad = 1
        End If

        If hare Mod 2 = 0 Then
            hare = 0
            stick3.Image = graphics.stick_back.Image
        Else
            hare = 1
            stick3.Image = graphics.stick_front.Image
        End If

        If great_frog Mod 2 = 0 Then
            great_frog = 0
            stick4.Image = graphics.stick_back.Image
        Else
            great_frog = 1
            stick4.Image = graphics.stick_front.Image
        End If

        If jaguar Mod 2 = 0 Then
            stick5.Image = graphics.stick_back.Image
        Else
            stick5.Image = graphics.stick_front.Image
        End If

        ' Refresh
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A game always starts through the modal ChoosePlayers dialog. When GameStage is "Running",
    ''' the user must first confirm with Yes, and answering No leaves the board as it is and shows
    ''' an info message.
    ''' </summary>
    Private Sub btn_new_game_Click(sender As Object, e As EventArgs) Handles btn_new_game.Click
        ' A new game may only be started after asking user if he realy wants to quit:

        If GameStage = "Running" Then
            ' MsgBox returns the button that was pressed, and only Yes leads on toward a reset.
            Dim askRes As MsgBoxResult
            askRes = MsgBox("Realy stop current game and reset board?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Game interrupted by user")

            If askRes = MsgBoxResult.Yes Then
                ' Get the players for this game
                ChoosePlayers.ShowDialog()

                ' Check if user Cancelled the game
                If CancelWasPressed = True Then
                    ' The flag is reset before leaving, so the next new-game attempt does not see
                    ' a stale cancel and abort at once.
                    CancelWasPressed = False
                    Exit Sub
                End If
                SetUpNewGame()
            Else
                Info("Game continues..")
            End If
        Else
            ' Get the players for this game
            ChoosePlayers.ShowDialog()

            ' Check if user Cancelled the game
            If CancelWasPressed = True Then
                ' Same cancel handling as the running-game branch: clear the flag, then abandon
                ' the setup.
                CancelWasPressed = False
                Exit Sub
            End If

            SetUpNewGame()
        End If
    End Sub

#End Region

#Region "Board and Token mouse and drag and drop"
    ''' <summary>
    ''' Each board cell picture box gets handlers of this same shape, named after the cell, that
    ''' pass the event straight to a shared DoBoard routine. A new cell needs its own handlers wired
    ''' through Handles.
    ''' </summary>
    Private Sub c_32_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r32_g02.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_32_DragEnter(sender As Object, e As DragEventArgs) Handles c_r32_g02.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        ' The sender is cast to PictureBox so DoBoardDragEnter gets the cell as a typed control;
        ' DirectCast throws if the handler is attached to a control that is not a PictureBox.
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub

    Private Sub c_32_DragDrop(sender As Object, e As DragEventArgs) Handles c_r32_g02.DragDrop
        ' ****************************************************** BOARD DRAGDROP  ********************************************************************
        Dim Sender_pb = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' The dragged token comes from the drag data, looked up by the PictureBox type, while the
        ' drop target is the sender. GetData returns Nothing when no data of that type is present,
        ' so such a drop passes Nothing as Sender_pb.
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, Sender_pb, BoardCell)
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over the cell, so DoBoardMouseMove is called
    ''' many times during one movement.
    ''' </summary>
    Private Sub c_32_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r32_g02.MouseMove
        ' ****************************************************** BOARD MOUSEMOVE ********************************************************************
        DoBoardMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' MouseDown passes the raw sender and arguments; unlike the drag handlers, it does not cast
    ''' the cell here.
    ''' </summary>
    Private Sub c_32_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r32_g02.MouseDown
        ' ****************************************************** BOARD MOUSEDOWN ********************************************************************
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' MouseLeave carries plain EventArgs, so no pointer position reaches DoBoardMouseLeave.
    ''' </summary>
    Private Sub c_32MouseLeave(sender As Object, e As EventArgs) Handles c_r32_g02.MouseLeave
        ' ****************************************************** BOARD MOUSELEAVE ********************************************************************
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' The cell is passed in parentheses, which in Visual Basic passes the value of the expression,
    ''' so even a ByRef parameter in DoBoardDragLeave cannot replace the form's c_r32_g02 field.
    ''' </summary>
    Private Sub c_32_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r32_g02.DragLeave
        ' ****************************************************** BOARD DRAGLEAVE ********************************************************************
        DoBoardDragLeave(sender, e, (c_r32_g02))
    End Sub

    Private Sub c_45_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r45_g15.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_45_DragEnter(sender As Object, e As DragEventArgs) Handles c_r45_g15.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub

    ''' <summary>
    ''' As for the other cells, the drop target is the sender and the dropped token is read from the
    ''' drag data, so one DoBoardDragDrop serves every cell wired this way.
    ''' </summary>
    Private Sub c_45_DragDrop(sender As Object, e As DragEventArgs) Handles c_r45_g15.DragDrop
        ' ****************************************************** BOARD DRAGDROP  ********************************************************************
        Dim Sender_pb = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, Sender_pb, BoardCell)
    End Sub

    Private Sub c_45_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r45_g15.MouseMove
        ' ****************************************************** BOARD MOUSEMOVE ********************************************************************
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_45_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r45_g15.MouseDown
        ' ****************************************************** BOARD MOUSEDOWN ********************************************************************
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_45MouseLeave(sender As Object, e As EventArgs) Handles c_r45_g15.MouseLeave
        ' ****************************************************** BOARD MOUSELEAVE ********************************************************************
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' Passing c_r45_g15 explicitly matches the sender here, because this handler is wired to that
    ''' one cell only.
    ''' </summary>
    Private Sub c_45_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r45_g15.DragLeave
        ' ****************************************************** BOARD DRAGLEAVE ********************************************************************
        DoBoardDragLeave(sender, e, (c_r45_g15))
    End Sub

    Private Sub c_43_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r43_g13.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_43_DragEnter(sender As Object, e As DragEventArgs) Handles c_r43_g13.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub

    ''' <summary>
    ''' Drop handling for c_r43_g13: Sender_pb is the token being moved, and BoardCell is the square
    ''' it lands on.
    ''' </summary>
    Private Sub c_43_DragDrop(sender As Object, e As DragEventArgs) Handles c_r43_g13.DragDrop
        ' ****************************************************** BOARD DRAGDROP  ********************************************************************
        Dim Sender_pb = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, Sender_pb, BoardCell)
    End Sub

    Private Sub c_43_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r43_g13.MouseMove
        ' ****************************************************** BOARD MOUSEMOVE ********************************************************************
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_43_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r43_g13.MouseDown
        ' ****************************************************** BOARD MOUSEDOWN ********************************************************************
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_43MouseLeave(sender As Object, e As EventArgs) Handles c_r43_g13.MouseLeave
        ' ****************************************************** BOARD MOUSELEAVE ********************************************************************
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' The parenthesised field has the same effect as for c_r32_g02: DoBoardDragLeave receives the
    ''' cell's value and cannot reassign the field.
    ''' </summary>
    Private Sub c_43_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r43_g13.DragLeave
        ' ****************************************************** BOARD DRAGLEAVE ********************************************************************
        DoBoardDragLeave(sender, e, (c_r43_g13))
    End Sub

    Private Sub c_33_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r33_g03.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_33_DragEnter(sender As Object, e As DragEventArgs) Handles c_r33_g03.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub

    ''' <summary>
    ''' Drop handling for c_r33_g03 follows the same pattern: the token comes from the drag data and
    ''' the target cell from the sender.
    ''' </summary>
    Private Sub c_33_DragDrop(sender As Object, e As DragEventArgs) Handles c_r33_g03.DragDrop
        ' ****************************************************** BOARD DRAGDROP  ********************************************************************
        Dim Sender_pb = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, Sender_pb, BoardCell)
    End Sub

    Private Sub c_33_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r33_g03.MouseMove
        ' ****************************************************** BOARD MOUSEMOVE ********************************************************************
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_33_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r33_g03.MouseDown
        ' ****************************************************** BOARD MOUSEDOWN ********************************************************************
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_33MouseLeave(sender As Object, e As EventArgs) Handles c_r33_g03.MouseLeave
        ' ****************************************************** BOARD MOUSELEAVE ********************************************************************
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_33_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r33_g03.DragLeave
        ' ****************************************************** BOARD DRAGLEAVE ********************************************************************
        DoBoardDragLeave(sender, e, (c_r33_g03))
    End Sub

    Private Sub c_34_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r34_g04.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_34_DragEnter(sender As Object, e As DragEventArgs) Handles c_r34_g04.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub

    ''' <summary>
    ''' Drop handling for c_r34_g04: if the drag data holds no PictureBox, Sender_pb is Nothing and
    ''' DoBoardDragDrop receives it unchanged.
    ''' </summary>
    Private Sub c_34_DragDrop(sender As Object, e As DragEventArgs) Handles c_r34_g04.DragDrop
        ' ****************************************************** BOARD DRAGDROP  ********************************************************************
        Dim Sender_pb = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, Sender_pb, BoardCell)
    End Sub

    Private Sub c_34_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r34_g04.MouseMove
        ' ****************************************************** BOARD MOUSEMOVE ********************************************************************
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_34_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r34_g04.MouseDown
        ' ****************************************************** BOARD MOUSEDOWN ********************************************************************
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_34MouseLeave(sender As Object, e As EventArgs) Handles c_r34_g04.MouseLeave
        ' ****************************************************** BOARD MOUSELEAVE ********************************************************************
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_34_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r34_g04.DragLeave
        ' ****************************************************** BOARD DRAGLEAVE ********************************************************************
        DoBoardDragLeave(sender, e, (c_r34_g04))
    End Sub

    Private Sub c_44_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r44_g14.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_44_DragEnter(sender As Object, e As DragEventArgs) Handles c_r44_g14.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub

    ''' <summary>
    ''' Drop handling for c_r44_g14, with the same split between the dragged token and the receiving
    ''' cell.
    ''' </summary>
    Private Sub c_44_DragDrop(sender As Object, e As DragEventArgs) Handles c_r44_g14.DragDrop
        ' ****************************************************** BOARD DRAGDROP  ********************************************************************
        Dim Sender_pb = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, Sender_pb, BoardCell)
    End Sub

    Private Sub c_44_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r44_g14.MouseMove
        ' ****************************************************** BOARD MOUSEMOVE ********************************************************************
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_44_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r44_g14.MouseDown
        ' ****************************************************** BOARD MOUSEDOWN ********************************************************************
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_44MouseLeave(sender As Object, e As EventArgs) Handles c_r44_g14.MouseLeave
        ' ****************************************************** BOARD MOUSELEAVE ********************************************************************
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_44_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r44_g14.DragLeave
        ' ****************************************************** BOARD DRAGLEAVE ********************************************************************
        DoBoardDragLeave(sender, e, (c_r44_g14))
    End Sub


    ''' <summary>
    ''' Only MouseUp and DragEnter of c_r41_g11 are handled in this region.
    ''' </summary>
    Private Sub c_41_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r41_g11.MouseUp
        ' ****************************************************** BOARD MOUSEUP  ********************************************************************
        DoBoardMouseUp(sender, e)
    End Sub

    ''' <summary>
    ''' WinForms raises DragDrop on a control only after an allowed effect has been set during
    ''' DragEnter or DragOver, so the event arguments go to DoBoardDragEnter together with the typed
    ''' cell.
    ''' </summary>
    Private Sub c_41_DragEnter(sender As Object, e As DragEventArgs) Handles c_r41_g11.DragEnter
        ' ****************************************************** BOARD DRAGENTER ********************************************************************
        Dim BoardCell As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, BoardCell)
    End Sub


#End Region

End Class
