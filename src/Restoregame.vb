''' <summary>
''' Lists saved games and, when one is chosen, rebuilds that game on MainFrm. Load fills the list
''' through Vul_lv, and clicking a row copies its ID into txt_game_id and enables Restore. Restore
''' clears the board, then reads log records, meta data, players, pawns and coins from the database
''' in that order, each keyed on that ID, and stops with a message when a checked step fails. On
''' success it closes the connection and this form, marks the game Running, and passes the turn to
''' the cast button or to ProcessThrow. Cancel and Exit both close the connection and clear the
''' fields, but only Cancel sets CancelWasPressed.
''' </summary>
Public Class Restoregame

    ''' <summary>
    ''' Shows the wait cursor while the list is filled. Restore stays disabled until a row is
    ''' clicked, so an empty list leaves nothing to restore.
    ''' </summary>
    Private Sub Restoregame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.AppStarting
        InitControls()
        Vul_lv()

        If lv.Items.Count = 0 Then
            Meld("There are no Saved Games in the database.")

        Else
            Meld("Select Row to restore the Saved game")
        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Differs from Exit only by setting CancelWasPressed to True, which other code can read after
    ''' this form closes.
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        If Connect.State = ConnectionState.Open Then
            Connect.Close()
        End If
        txt_game_id.Text = ""
        txt_date.Text = ""
        txt_description.Text = ""

        CancelWasPressed = True
        Close()

    End Sub

    ''' <summary>
    ''' Restore starts disabled because txt_game_id stays empty until lv_MouseClick fills it, and
    ''' the restore handler runs CInt on that text. Resetting CancelWasPressed stops an earlier
    ''' cancel from carrying over.
    ''' </summary>
    Private Sub InitControls()
        btn_cancel.Enabled = True
        btn_exit.Enabled = True
        btn_restore.Enabled = False
        CancelWasPressed = False
    End Sub

    ''' <summary>
    ''' Calling DoEvents lets each status message paint while the long restore handler keeps the UI
    ''' thread busy.
    ''' </summary>
    Private Sub Meld(txt As String)
        lbl_status.Items("status").Text = txt
        Application.DoEvents()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If Connect.State = ConnectionState.Open Then
            Connect.Close()
        End If
        txt_game_id.Text = ""
        txt_date.Text = ""
        txt_description.Text = ""
        Close()

    End Sub

    ''' <summary>
    ''' Steps run in a fixed order because later steps read state that earlier ones set. Succes
    ''' carries each step's result, and a failed check ends the handler early.
    ''' </summary>
    Private Sub btn_restore_Click(sender As Object, e As EventArgs) Handles btn_restore.Click
        Cursor = Cursors.AppStarting
        Dim Succes As Boolean = False
        Dim SQLText As String = ""
        Dim nr As Integer

        ' Clears every MainFrm picture box whose name starts with "c_", and the six red and six
        ' green home boxes, so pieces from the current game don't mix with the restored ones.
        Meld("Step 1: Resetting Game Board")
        GameStage = "SetUp"
        MainFrm.crown.Visible = False
        For Each picButton As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Strings.Left(picButton.Name, 2) = "c_" Then
                picButton.Image = Nothing
                picButton.Tag = ""
            End If
        Next

        For ctr = 1 To 6
            Dim pic As PictureBox
            ' TryCast gives Nothing when the control is missing or is not a PictureBox. The next
            ' line relies on red_home1 to red_home6 existing.
            pic = TryCast(MainFrm.Controls("red_home" & ctr.ToString), PictureBox)
            pic.Image = Nothing
            pic.Tag = ""
        Next

        For ctr = 1 To 6
            Dim pic As PictureBox
            pic = TryCast(MainFrm.Controls("green_home" & ctr.ToString), PictureBox)
            pic.Image = Nothing
            pic.Tag = ""
        Next

        ' The main form's log list is cleared first, then this game's log records are read with
        ' the highest REGELNR first. This step's result is not checked.
        SQLText = "select * from Logrecord where MHN_ID =" & CInt(txt_game_id.Text) & " order by REGELNR desc"
        MainFrm.lst_log.Items.Clear()

        Get_LogRecord(SQLText)

        Meld("Step 1: Complete")

        Meld("Step 2: Restoring Meta Game data")

        SQLText = "select * from SaveGames where ID =" & CInt(txt_game_id.Text)
        ' The meta record is kept in slot 0 of SaveGameArray. The lines below read the stage,
        ' current player, info text, stick values and button states from it.
        SaveGameArray(0) = Get_SaveGames(SQLText, Succes)
        If Succes = False Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Meta Game Data, restore not possible")
            Exit Sub
        End If

        Meld("Step 2: Complete")

        GameStage = SaveGameArray(0).GAMESTAGE
        CurrentPlayer = SaveGameArray(0).CURRENT_PLAYER

        MainFrm.txt_info.Text = SaveGameArray(0).TXT_INFO

        ' A stored stick value of 1 shows the back image with Tag "1"; any other value shows the
        ' front with Tag "0". nr counts the sticks stored as 1 and starts at 0.
        If SaveGameArray(0).stick1 = 1 Then
            nr = 1
            MainFrm.stick1.Image = graphics.stick_back.Image
            MainFrm.stick1.Tag = "1"
        Else
            MainFrm.stick1.Image = graphics.stick_front.Image
            MainFrm.stick1.Tag = "0"
        End If
        If SaveGameArray(0).stick2 = 1 Then
            nr = nr + 1
            MainFrm.stick2.Image = graphics.stick_back.Image
            MainFrm.stick2.Tag = "1"
        Else
            MainFrm.stick2.Image = graphics.stick_front.Image
            MainFrm.stick2.Tag = "0"
        End If
        If SaveGameArray(0).stick3 = 1 Then
            nr = nr + 1
            MainFrm.stick3.Image = graphics.stick_back.Image
            MainFrm.stick3.Tag = "1"
        Else
            MainFrm.stick3.Image = graphics.stick_front.Image
            MainFrm.stick3.Tag = "0"
        End If
        If SaveGameArray(0).stick4 = 1 Then
            nr = nr + 1
            MainFrm.stick4.Image = graphics.stick_back.Image
            MainFrm.stick4.Tag = "1"
        Else
            MainFrm.stick4.Image = graphics.stick_front.Image
            MainFrm.stick4.Tag = "0"
        End If
        If SaveGameArray(0).stick5 = 1 Then
            nr = nr + 1
            MainFrm.stick5.Image = graphics.stick_back.Image
            MainFrm.stick5.Tag = "1"
        Else
            MainFrm.stick5.Image = graphics.stick_front.Image
            MainFrm.stick5.Tag = "0"
        End If

        ' All five sticks stored as 1 score 10 rather than 5. For example, sticks 1,0,1,1,0 give
        ' 3, and no sticks give 0.
        If nr = 5 Then
            nr = 10
        End If

        MainFrm.lbl_score.Text = (nr).ToString

        ' The moves button gets its saved enabled state, and its image is picked to match.
        MainFrm.move_options.Enabled = SaveGameArray(0).btn_moves_enabled
        If MainFrm.move_options.Enabled = True Then
            MainFrm.move_options.Image = graphics.moves_enabled.Image
        Else
            MainFrm.move_options.Image = graphics.moves_disabled.Image

        End If

        Meld("Step 3: Restoring Player Information")

        SQLText = "select * from Player where GME_ID =" & CInt(txt_game_id.Text)

        ' From this step on, a failure also sets GameStage to "Idle" and reports "Game idle".
        Succes = Get_player(SQLText)
        If Succes = False Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Player Information, restore not possible")
            GameStage = "Idle"
            Info("Game idle")

            Exit Sub
        End If

        Meld("Step 3: Complete")

        Meld("Step 4: Restoring Pawn Locations")

        SQLText = "select * from Pawns where GME_ID =" & CInt(txt_game_id.Text)

        Succes = Get_Pawns(SQLText)
        If Succes = False Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Pawn Information, restore not possible")
            GameStage = "Idle"
            Info("Game idle")

            Exit Sub
        End If
        ' RestorePawns as shown always returns True, so this branch runs only if that function
        ' changes.
        Succes = RestorePawns()
        If Succes = False Then
            MsgBox("Could not retrieve Pawn Information, restore not possible")
            GameStage = "Idle"
            Info("Game idle")
            Exit Sub
        End If

        Meld("Step 5: Restoring Coin Locations")

        ' Coin locations are read from the Tags table for this game.
        SQLText = "select * from Tags where GME_ID =" & CInt(txt_game_id.Text)

        Succes = Get_Coins(SQLText)
        If Succes = False Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Coin Information, restore not possible")
            GameStage = "Idle"
            Info("Game idle")

            Exit Sub
        End If

        ' The current-player marker and the direction arrow depend on the player's color and
        ' PlayingDirection. A color other than Red or Green, or an empty direction, leaves the
        ' images unchanged.
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
                MainFrm.pctCurrPlayer.Image = graphics.pb_red65.Image
            Case "Green"
                MainFrm.pctCurrPlayer.Image = graphics.pb_green65.Image
        End Select
        If PlayerSequence(CurrentPlayer).PlayingDirection <> "" Then
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Red"
                    Select Case PlayerSequence(CurrentPlayer).PlayingDirection
                        Case Clockwise
                            MainFrm.speelrichting.Image = graphics.red_cw.Image
                        Case CounterClockWise
                            MainFrm.speelrichting.Image = graphics.red_ccw.Image
                    End Select
                Case "Green"
                    Select Case PlayerSequence(CurrentPlayer).PlayingDirection
                        Case Clockwise
                            MainFrm.speelrichting.Image = graphics.green_cw.Image
                        Case CounterClockWise
                            MainFrm.speelrichting.Image = graphics.green_ccw.Image
                    End Select
            End Select
        End If
        MainFrm.pctCurrPlayer.Select()

        ' The connection and this form are closed before the game is marked Running, so the lines
        ' that follow update only MainFrm.
        If Connect.State = ConnectionState.Open Then
            Connect.Close()
        End If

        Close()

        Application.DoEvents()

        Cursor = Cursors.Default
        GameStage = "Running"
        UserBreaksOffGame = False
        Waiting4Selection = False
        MainFrm.StopGame.Enabled = True
        MainFrm.pb_stop.Enabled = True
        MainFrm.pb_stop.Image = graphics.pb_stop_enabled.Image
        Dim st As String
        st = "Game Restored, player " & PlayerSequence(CurrentPlayer).myAlias & " continues..."

        log(st)

        Meld("Restore succesful, press Exit to return to the restored Game")

        ' The saved cast-button state decides who acts next. If it is enabled and a computer
        ' player is on turn, the cast runs at once. If it is enabled and a human is on turn, the
        ' game waits for a click. If it is disabled, the sticks were already thrown, so
        ' ProcessThrow resumes with nr (10 when all five sticks were stored as 1).
        MainFrm.btn_cast.Enabled = SaveGameArray(0).BTN_CAST_ENABLED
        Application.DoEvents()

        If MainFrm.btn_cast.Enabled = True Then
            MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image
            Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
                Case HumanOpponent
                    Exit Sub
                Case ComputerOpponent
                    MainFrm.btn_cast_Click(Nothing, Nothing)
                    Exit Sub
            End Select

        Else
            MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image

            Call ProcessThrow(nr)
        End If

    End Sub

    ''' <summary>
    ''' Clears every picture box whose name starts with "pb_". It then paints each pawn on its
    ''' current location box, using the finished image or the image for its color, and tags that box
    ''' with its base location's name.
    ''' </summary>
    Private Function RestorePawns() As Boolean
        For Each picButton As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Strings.Left(picButton.Name, 3) = "pb_" Then
                picButton.Image = Nothing
                picButton.Tag = ""
            End If
        Next

        For Each pawn As PawnRecord In Pawns
            pawn.MyCurrentLocation.Tag = pawn.MyBaseLocation.Name
            If pawn.Finished = True Then
                pawn.MyCurrentLocation.Image = graphics.pb_klaar.Image
            Else
                Select Case pawn.MyColor
                    Case "Red"
                        pawn.MyCurrentLocation.Image = graphics.pb_red.Image
                    Case "Green"
                        pawn.MyCurrentLocation.Image = graphics.pb_green.Image
                End Select
            End If
        Next
        RestorePawns = True
    End Function
    ''' <summary>
    ''' With exactly one row selected, the handler copies the ID, the date and a description
    ''' shortened by CompactString (200 wide, path ellipsis) into the text boxes. It then enables
    ''' Restore with the ID in its caption. With no row selected, Restore is disabled, and any other
    ''' count changes nothing.
    ''' </summary>
    Private Sub lv_MouseClick(sender As Object, e As MouseEventArgs) Handles lv.MouseClick
        Dim litm As System.Windows.Forms.ListViewItem
        Select Case lv.SelectedItems.Count
            Case 0
                btn_restore.Enabled = False

            Case 1
                litm = lv.SelectedItems.Item(0)
                txt_game_id.Text = litm.Text
                txt_date.Text = litm.SubItems(1).Text
                txt_description.Text = CompactString(litm.SubItems(2).Text, 200, txt_description.Font, TextFormatFlags.PathEllipsis)
                btn_restore.Text = "Restore Game " & txt_game_id.Text
                btn_restore.Enabled = True

        End Select


    End Sub
End Class
