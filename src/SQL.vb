' Saves a game's state into SQLite tables and reads it back, all through one shared connection,
' Connect, which each method opens if it is closed. GME_SEQ1_NEXTVAL supplies a save ID.
' WriteToSaveGames, WritePawns, WritePlayer, WriteTags and WriteLogRecord insert rows keyed by
' that ID, taken from the Pawns and PlayerSequence arrays and from MainFrm controls. The Get_
' methods and Get_LogRecord run caller-supplied queries and copy the rows back into those arrays,
' into SaveGameArray(0) or into form controls. Most methods catch their own errors, show a message
' box and return False, -1 or an empty string, but WriteTags and Get_Pawns let exceptions reach
' the caller.
Imports System.Data.SQLite

Module SQL

    ''' <summary>
    ''' Returns the next save ID by reading the highest NEXTVAL, inserting that value plus one, and
    ''' deleting all lower values. This leaves only the newest value in GME_SEQ1. Example: if the
    ''' table holds 7, it returns 8 and the table ends holding only 8. On any exception it shows a
    ''' message and returns -1, so callers must treat -1 as failure.
    ''' </summary>
    Public Function GME_SEQ1_NEXTVAL() As Integer
        Dim CurrVal As Integer = -1
        Dim NextVal As Integer = -1

        Try

            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = "select max(NEXTVAL) from GME_SEQ1"
            Dim reader As SQLiteDataReader
            reader = objCmd.ExecuteReader()
            ' A max() query yields one row even on an empty table, with a NULL value. So the
            ' DBNull branch is what handles a first-ever call, which then returns 1.
            reader.Read()
            If reader.HasRows Then
                If Not IsDBNull(reader(0)) Then
                    CurrVal = reader(0)
                Else
                    CurrVal = 0
                End If
            Else
                CurrVal = 0
            End If
            NextVal = CurrVal + 1
            ' The reader is closed before the same command object is reused for the insert and the
            ' delete.
            reader.Close()

            objCmd.CommandText = "insert into GME_SEQ1 (NEXTVAL) values (" & NextVal & ");"

            objCmd.ExecuteNonQuery()
            reader.Close()
            reader.Dispose()

            Connect.Close()

            If Connect.State = ConnectionState.Closed Then Connect.Open()

            ' Removing every smaller value keeps the table at one row, so the next max() still
            ' returns the last ID handed out.
            objCmd.CommandText = "delete from GME_SEQ1 where NEXTVAL < " & NextVal & ";"
            objCmd.ExecuteNonQuery()
            objCmd.Dispose()

            If Connect.State = ConnectionState.Open Then Connect.Close()
        Catch ex As Exception
            MsgBox("[GME_SEQ1_NEXTVAL] error: " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
            NextVal = -1
        End Try

        Return NextVal
    End Function
    ''' <summary>
    ''' Runs the given statement text unchanged, with no parameters bound. Returns True only when
    ''' ExecuteNonQuery finishes without an exception. The connection is left open afterwards.
    ''' </summary>
    Public Function ExecuteSQL(ByVal SQLCmd As String) As Boolean
        ExecuteSQL = False

        Try

            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = SQLCmd
            objCmd.ExecuteNonQuery()
            objCmd.Dispose()
            ExecuteSQL = True
        Catch ex As Exception
            ' The error goes to the log only when Debugrun is set. The message box is shown in
            ' every case.
            If Debugrun = True Then WriteLog("[ExecuteSQL] error: " & ex.Message)
            MsgBox("[ExecuteSQL] error: " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
    End Function

    ''' <summary>
    ''' Inserts one Pawns row per element of the Pawns array, using the array index as INX and the
    ''' given ID as GME_ID. Get_Pawns relies on INX to put each row back into the same slot. All
    ''' rows go through one reused command with no transaction. If an insert fails, the rows already
    ''' written stay in the table and the function returns False.
    ''' </summary>
    Public Function WritePawns(ByRef ID As Integer) As Boolean

        WritePawns = False
        Dim CanMove As Integer
        Dim PawnOnDestination As String = ""
        Dim PawnOnDestination2 As String = ""
        Dim PawnOnDestinationFinished As Integer = -1
        Dim MySQLCmd As String
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()

            Dim MySqlCmdv1 As String = "insert into Pawns (INX , GME_ID ,MyBaseLocation, MyCurrentLocation ,MyStartingLocation, MyColor, CanMove, Destination, Destination2, PawnOnDestinationInx, Finished ) VALUES ("
            Dim MySqlCmdv2 As String
            For i As Integer = 0 To Pawns.Length - 1
                ' Both names are reset on each pass so that a pawn with no destination does not
                ' inherit the previous pawn's name.
                PawnOnDestination = ""
                PawnOnDestination2 = ""
                ' Booleans are stored as 1 or 0. Get_Pawns reads them back with GetBoolean.
                If Pawns(i).CanMove = True Then CanMove = 1 Else CanMove = 0
                ' A missing destination is stored as an empty string. Get_Pawns turns an empty
                ' string back into Nothing.
                If Not (Pawns(i).Destination Is Nothing) Then PawnOnDestination = Pawns(i).Destination.Name
                If Not (Pawns(i).Destination2 Is Nothing) Then PawnOnDestination2 = Pawns(i).Destination2.Name
                If Pawns(i).Finished = True Then
                    PawnOnDestinationFinished = 1
                Else
                    PawnOnDestinationFinished = 0
                End If

                ' Location fields are stored by control name, not by reference. Example: pawn 0 of
                ' save 5 produces values that begin "0,5,'" followed by the base location's name.
                MySqlCmdv2 = i & "," &
                             ID & ",'" &
                             Pawns(i).MyBaseLocation.Name & "','" &
                             Pawns(i).MyCurrentLocation.Name & "','" &
                             Pawns(i).MyStartingLocation.Name & "','" &
                             Pawns(i).MyColor & "'," &
                             CanMove & ",'" &
                             PawnOnDestination & "','" &
                             PawnOnDestination2 & "'," &
                             Pawns(i).PawnOnDestinationInx & "," &
                             PawnOnDestinationFinished & ");"

                MySQLCmd = MySqlCmdv1 & MySqlCmdv2
                ' With Debugrun set, the full insert text is logged before it runs.
                If Debugrun = True Then WriteLog(MySQLCmd)
                objCmd.CommandText = MySQLCmd
                objCmd.ExecuteNonQuery()
            Next
            objCmd.Dispose()
            WritePawns = True
        Catch ex As Exception
            MsgBox("[WritePawns] error: " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
    End Function
    ''' <summary>
    ''' Inserts one Player row per PlayerSequence entry, with INX set to the array index and GME_ID
    ''' set to ID. The alias is bound as a parameter. The type, colour, direction and finish
    ''' location name are placed into the text directly. A null finish location is written as an
    ''' empty string, which Get_player maps back to Nothing.
    ''' </summary>
    Public Function WritePlayer(ByRef ID As Integer) As Boolean

        WritePlayer = False
        Dim MyFinishLocation As String = ""
        Dim MySQLCmd As String

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()

            Dim MySqlCmdv1 As String = "insert into Player (INX , GME_ID ,myAlias ,myTypeOfPlayer ,myColor ,PlayingDirection ,MyFinishLocation)  VALUES ("
            Dim MySqlCmdv2 As String
            For i As Integer = 0 To PlayerSequence.Length - 1
                MyFinishLocation = ""
                If Not (PlayerSequence(i).MyFinishLocation Is Nothing) Then MyFinishLocation = PlayerSequence(i).MyFinishLocation.Name
                MySqlCmdv2 = i & "," &
                             ID & ",@myAlias,'" &
                             PlayerSequence(i).myTypeOfPlayer & "','" &
                             PlayerSequence(i).myColor & "','" &
                             PlayerSequence(i).PlayingDirection & "','" &
                             MyFinishLocation & "');"

                MySQLCmd = MySqlCmdv1 & MySqlCmdv2
                objCmd.CommandText = MySQLCmd
                ' The command object is shared across iterations. Clearing it stops a second
                ' @myAlias parameter from piling up on each pass.
                objCmd.Parameters.Clear()
                objCmd.Parameters.AddWithValue("@myAlias", PlayerSequence(i).myAlias)
                objCmd.ExecuteNonQuery()
            Next
            objCmd.Dispose()
            WritePlayer = True
        Catch ex As Exception
            MsgBox("[WritePlayer] error: " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
    End Function
    ''' <summary>
    ''' Inserts the SaveGames header row for ID. It records the time, GameStage, CurrentPlayer, the
    ''' info text, the five stick Tag values, the description, and whether the cast and move
    ''' controls are enabled. The info text and the description are bound as parameters. The other
    ''' values are written into the statement text.
    ''' </summary>
    Public Function WriteToSaveGames(ByRef ID As Integer, ByRef Description As String) As Boolean

        WriteToSaveGames = False
        Dim MySQLCmd As String
        ' This fixed year-first format sorts correctly as text. Vul_lv reads it back with
        ' cast(TIMESTAMP as text).
        Dim Tijdstempel As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim CanCast As Integer = 0
        Dim CanMove As Integer = 0

        ' Both enabled flags are read before the Try block and stored as 1 or 0. Get_SaveGames
        ' reads them back as Booleans.
        If MainFrm.move_options.Enabled = True Then CanMove = 1
        If MainFrm.btn_cast.Enabled Then CanCast = 1

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand

            objCmd = Connect.CreateCommand()
            MySQLCmd = "insert into SaveGames (ID, TIMESTAMP, GAMESTAGE,CURRENT_PLAYER,TXT_INFO,Stick1,Stick2,Stick3,Stick4,Stick5,DESCRIPTION,BTN_CAST_ENABLED,btn_moves_enabled) VALUES (" &
                        ID & ",'" &
                        Tijdstempel & "','" &
                        GameStage & "'," &
                        CurrentPlayer & ",@TXT_INFO," &
                        CInt(MainFrm.stick1.Tag) & "," &
                        CInt(MainFrm.stick2.Tag) & "," &
                        CInt(MainFrm.stick3.Tag) & "," &
                        CInt(MainFrm.stick4.Tag) & "," &
                        CInt(MainFrm.stick5.Tag) & ",@DESCRIPTION," &
                        CanCast & "," &
                        CanMove & ");"

            If Debugrun = True Then WriteLog(MySQLCmd)
            objCmd.CommandText = MySQLCmd
            objCmd.Parameters.AddWithValue("@TXT_INFO", MainFrm.txt_info.Text)
            objCmd.Parameters.AddWithValue("@DESCRIPTION", Description)
            objCmd.ExecuteNonQuery()
            objCmd.Dispose()
            WriteToSaveGames = True
        Catch ex As Exception
            MsgBox("[WriteToSaveGames] error: " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
    End Function
    ''' <summary>
    ''' Writes the Tag of 80 PictureBoxes to the Tags table under ID: pot01 to pot40, then
    ''' red_token01 to red_token20 and green_token01 to green_token20. Get_Coins reads these rows
    ''' back. There is no Try block, so any exception goes to the caller. The function returns True
    ''' only when every insert has run.
    ''' </summary>
    Public Function WriteTags(ByRef ID As Integer) As Boolean

        If Connect.State = ConnectionState.Closed Then Connect.Open()
        Dim objCmd As SQLiteCommand
        objCmd = Connect.CreateCommand()
        Dim MySqlCmdv1 As String = "insert into Tags (PictureBox , GME_ID ,Tag)  VALUES ("
        Dim MySqlCmdv2 As String
        Dim MySQLCmd As String

        Dim potje As PictureBox = Nothing
        For Cijfer = 1 To 40
            ' Right("0" & n, 2) zero-pads to two digits. For example, 7 becomes "07", and 12
            ' becomes "012" and then "12". This matches control names such as pot07.
            potje = TryCast(MainFrm.Controls("pot" & Right("0" & Cijfer.ToString, 2)), PictureBox)
            MySqlCmdv2 = "'" & potje.Name & "'," & ID & ",'" & potje.Tag & "');"
            MySQLCmd = MySqlCmdv1 & MySqlCmdv2
            objCmd.CommandText = MySQLCmd
            objCmd.ExecuteNonQuery()
        Next
        For Cijfer = 1 To 20

            ' Each pass of this loop writes two rows, a red token and then a green token with the
            ' same number. That gives 40 rows in this loop.
            potje = TryCast(MainFrm.Controls("red_token" & Right("0" & Cijfer.ToString, 2)), PictureBox)
            MySqlCmdv2 = "'" & potje.Name & "'," & ID & ",'" & potje.Tag & "');"
            MySQLCmd = MySqlCmdv1 & MySqlCmdv2
            objCmd.CommandText = MySQLCmd
            objCmd.ExecuteNonQuery()

            potje = TryCast(MainFrm.Controls("green_token" & Right("0" & Cijfer.ToString, 2)), PictureBox)
            MySqlCmdv2 = "'" & potje.Name & "'," & ID & ",'" & potje.Tag & "');"
            MySQLCmd = MySqlCmdv1 & MySqlCmdv2
            objCmd.CommandText = MySQLCmd
            objCmd.ExecuteNonQuery()
        Next

        objCmd.Dispose()
        WriteTags = True
    End Function
    ''' <summary>
    ''' Clears lst_log, runs the given query, and passes the TEXT column of each row to log() in the
    ''' order the query returns. The query must return a column named TEXT. Rows whose first column
    ''' is NULL are skipped.
    ''' </summary>
    Public Sub Get_LogRecord(ByVal MySQL As String)
        MainFrm.lst_log.Items.Clear()
        Dim LogRecord As String
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = MySQL
            Dim reader As SQLiteDataReader
            reader = objCmd.ExecuteReader()
            While reader.Read()
                If reader.HasRows AndAlso Not (IsDBNull(reader(0))) Then
                    ' GetOrdinal looks the column up by name, so TEXT does not have to be the
                    ' first column.
                    LogRecord = reader.GetString(reader.GetOrdinal("TEXT"))
                    log(LogRecord)
                End If
            End While
            objCmd.Dispose()
            reader.Close()
            reader.Dispose()
        Catch ex As Exception
            If Debugrun = True Then WriteLog("[Get_LogRecord] error " & ex.Message)
            MsgBox("[Get_LogRecord] error " & ex.Message, vbOKOnly + vbExclamation, "Kerala says:")
        End Try
    End Sub
    Public Function RemoveSaveGame(ByVal SQLCmd As String, ByVal ID As Integer) As Boolean
        RemoveSaveGame = False
        Try
            If Connect.State = ConnectionState.Open Then Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = SQLCmd
            objCmd.Parameters.AddWithValue("@ID", ID)
            objCmd.ExecuteNonQuery()
            objCmd.Dispose()
            RemoveSaveGame = True
        Catch ex As Exception
            If Debugrun = True Then WriteLog("[RemoveSaveGame] error: " & ex.Message)
            MsgBox("[RemoveSaveGame] error: " & ex.Message, vbOKOnly + vbExclamation, "Alquerque says:")
        End Try
    End Function
    ''' <summary>
    ''' Stores the lines of lst_log in Logrecord under ID, with REGELNR set to the line index. At
    ''' most MaxLogrecords2Store lines are stored, plus one note row when lines are dropped.
    ''' Example: with 105 lines and a limit of 100, LengthDiff is 5 and GeheugenMax becomes 100.
    ''' Rows 0 to 99 hold the first 100 lines, and row 100 holds "5 line(s) not stored".
    ''' </summary>
    Public Sub WriteLogRecord(ByRef ID As Integer)
        Dim GeheugenMax As Integer = 0
        Dim Line As String
        Dim LengthDiff As Integer = 0
        GeheugenMax = MainFrm.lst_log.Items.Count - 1
        ' An empty list gives GeheugenMax = -1. The loop below then never runs and nothing is
        ' inserted.
        LengthDiff = GeheugenMax + 1 - MaxLogrecords2Store
        Dim StoreText As String = ""
        If LengthDiff >= 1 Then
            GeheugenMax = MaxLogrecords2Store
            StoreText = "Too many lines in log, " & LengthDiff & " line(s) not stored."

        End If

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            Dim MySqlCmdv1 As String = "insert into Logrecord (MHN_ID ,REGELNR ,TEXT ) VALUES ("
            Dim MySQLCmd As String
            Dim MySqlCmdv2 As String
            For i As Integer = 0 To GeheugenMax

                ' The note replaces the text only on the last index, and only when lines were
                ' dropped. Otherwise every index maps to its own list line.
                If Not (i = GeheugenMax And LengthDiff >= 1) Then
                    Line = MainFrm.lst_log.Items(i).ToString
                Else
                    Line = StoreText
                End If

                ' Single quotes are doubled so that a line containing an apostrophe stays inside
                ' its SQL string literal.
                MySqlCmdv2 = ID & "," & i & ",'" & Line.Replace("'", "''") & "');"
                MySQLCmd = MySqlCmdv1 & MySqlCmdv2
                If Debugrun = True Then WriteLog(MySQLCmd)
                objCmd.CommandText = MySQLCmd
                objCmd.ExecuteNonQuery()
            Next
            objCmd.Dispose()
        Catch ex As Exception
            MsgBox("[WriteLogRecord] error: " & ex.Message, vbOKOnly + vbExclamation, "Kerala says:")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first column of the first row as a string. It returns "" when there is no row,
    ''' when the value is NULL, or when an exception occurs. The connection is closed before the
    ''' query and again after it. The Finally block sets the return value on every path.
    ''' </summary>
    Public Function Get_String(ByVal MySQL As String) As String
        Dim myString As String = ""
        If Debugrun = True Then WriteLog("[Get_String] start")
        Try
            Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = MySQL
            Dim reader As SQLiteDataReader
            reader = objCmd.ExecuteReader()
            reader.Read()
            If reader.HasRows Then
                If Not IsDBNull(reader(0)) Then
                    ' The value is converted implicitly to String, so a numeric result comes back
                    ' as its text form.
                    myString = reader(0)
                Else
                    myString = ""
                End If
            Else
                myString = ""
            End If
            objCmd.Dispose()
            reader.Close()
            reader.Dispose()

            reader = Nothing
            Connect.Close()
        Catch ex As Exception
            MsgBox("[Get_String] error " & ex.Message, vbOKOnly + vbExclamation, "SQL says:")
            myString = ""
        Finally
            If Debugrun = True Then WriteLog("[Get_String] einde")
            Get_String = myString
        End Try
    End Function
    ''' <summary>
    ''' Deletes the SaveGames header row whose ID is the number in SaveGame.txt_game_id. It touches
    ''' only SaveGames, not the Pawns, Player, Tags or Logrecord rows. The text is converted to
    ''' Integer before the Try block, so non-numeric text raises an exception out of this sub.
    ''' </summary>
    Public Sub doRollBack()
        Dim MyPrimaryKeyID As Integer = SaveGame.txt_game_id.Text
        Dim MySqlCmdv1 As String
        Try

            If Connect.State = ConnectionState.Open Then Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            MySqlCmdv1 = "delete from SaveGames where ID =" & MyPrimaryKeyID
            objCmd.CommandText = MySqlCmdv1
            objCmd.ExecuteNonQuery()
            objCmd.Dispose()
        Catch ex As Exception
            MsgBox("[doRollBack] error " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
    End Sub
    ''' <summary>
    ''' Fills Restoregame.lv with every save, newest ID first, showing the ID, timestamp and
    ''' description. If at least one save exists, it selects the top item, copies it into the detail
    ''' fields, and enables the restore button with that ID in its caption.
    ''' </summary>
    Public Sub Vul_lv()
        ' ID and TIMESTAMP are cast to text in SQL so that GetString can read them whatever type
        ' the columns hold.
        Dim MySQL As String = "select cast(ID as text), cast(TIMESTAMP as text), DESCRIPTION from SaveGames order by id DESC"
        Dim id As String
        Dim date1 As String
        Dim description As String

        Try
            Restoregame.lv.Items.Clear()
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim oCmd As SQLiteCommand
            oCmd = Connect.CreateCommand()
            oCmd.CommandText = MySQL
            Dim oReader1 As SQLiteDataReader
            Dim LvSavegames As ListViewItem
            oReader1 = oCmd.ExecuteReader()
            While oReader1.Read
                LvSavegames = New ListViewItem
                id = oReader1.GetString(0)
                date1 = oReader1.GetString(1)
                description = oReader1.GetString(2)
                With LvSavegames
                    .Text = id
                    .SubItems.Add(date1)
                    .SubItems.Add(description)
                End With

                Restoregame.lv.Items.Add(LvSavegames)

            End While
            oReader1.Close()
            oCmd.Dispose()

            If Restoregame.lv.Items.Count >= 1 Then
                LvSavegames = New ListViewItem

                ' Item 0 is the highest ID because of the descending order in the query, so the
                ' most recent save is preselected.
                Restoregame.lv.Items.Item(0).Selected = True
                LvSavegames = Restoregame.lv.Items.Item(0)

                Restoregame.txt_game_id.Text = LvSavegames.Text
                Restoregame.txt_date.Text = LvSavegames.SubItems(1).Text
                ' The description is passed through CompactString with width 200 and PathEllipsis
                ' before it is shown. The full text stays in the list item.
                Restoregame.txt_description.Text = CompactString(LvSavegames.SubItems(2).Text, 200, Restoregame.txt_description.Font, TextFormatFlags.PathEllipsis)
                Restoregame.btn_restore.Text = "Restore Game " & Restoregame.txt_game_id.Text
                Restoregame.btn_restore.Enabled = True
            End If
        Catch ex As Exception
            If Debugrun = True Then WriteLog("[Vul_lv] error: " & ex.Message)
            MsgBox("[Vul_lv] error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the first row of the given query into SaveGameArray(0) and returns that element.
    ''' Succes reports whether a row with a non-NULL first column was read. When Succes is False,
    ''' the returned record still holds whatever SaveGameArray(0) contained before the call. The
    ''' query must return every column named below, or GetOrdinal throws and the error path runs.
    ''' </summary>
    Public Function Get_SaveGames(ByVal MySQL As String, ByRef Succes As Boolean) As SavegamesRecord
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = MySQL
            Dim reader As SQLiteDataReader
            reader = objCmd.ExecuteReader()
            reader.Read()
            If reader.HasRows AndAlso Not (IsDBNull(reader(0))) Then
                Succes = True
                SaveGameArray(0).ID = reader.GetInt32(reader.GetOrdinal("ID"))
                SaveGameArray(0).GAMESTAGE = reader.GetString(reader.GetOrdinal("GAMESTAGE"))
                SaveGameArray(0).CURRENT_PLAYER = reader.GetInt32(reader.GetOrdinal("CURRENT_PLAYER"))
                SaveGameArray(0).TXT_INFO = reader.GetString(reader.GetOrdinal("TXT_INFO"))
                SaveGameArray(0).DESCRIPTION = reader.GetString(reader.GetOrdinal("DESCRIPTION"))
                SaveGameArray(0).Stick1 = reader.GetInt32(reader.GetOrdinal("Stick1"))
                SaveGameArray(0).Stick2 = reader.GetInt32(reader.GetOrdinal("Stick2"))
                SaveGameArray(0).Stick3 = reader.GetInt32(reader.GetOrdinal("Stick3"))
                SaveGameArray(0).Stick4 = reader.GetInt32(reader.GetOrdinal("Stick4"))
                SaveGameArray(0).Stick5 = reader.GetInt32(reader.GetOrdinal("Stick5"))
                ' These columns hold the 1 or 0 written by WriteToSaveGames and are read back as
                ' Booleans.
                SaveGameArray(0).BTN_CAST_ENABLED = reader.GetBoolean(reader.GetOrdinal("BTN_CAST_ENABLED"))
                SaveGameArray(0).btn_moves_enabled = reader.GetBoolean(reader.GetOrdinal("btn_moves_enabled"))
            Else
                Succes = False
            End If
            objCmd.Dispose()
            reader.Close()
            reader.Dispose()
        Catch ex As Exception
            Succes = False
            If Debugrun = True Then WriteLog("[Get_SaveGames] error: " & ex.Message)
            MsgBox("[Get_SaveGames] error: " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
        Return SaveGameArray(0)
    End Function

    ''' <summary>
    ''' Applies each Tags row from the query to the MainFrm PictureBox named in the row. It sets the
    ''' control's Tag and picks an image from the tag text. Returns True if at least one row was
    ''' applied, and False on no rows or on an exception.
    ''' </summary>
    Public Function Get_Coins(ByVal MySQL) As Boolean
        Get_Coins = False
        Dim potje As PictureBox = Nothing
        Dim PotTag As String = ""

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = MySQL
            Dim reader As SQLiteDataReader
            reader = objCmd.ExecuteReader()
            While reader.Read()

                If reader.HasRows AndAlso Not (IsDBNull(reader(0))) Then
                    Get_Coins = True
                    potje = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("PictureBox"))), PictureBox)
                    PotTag = reader.GetString(reader.GetOrdinal("Tag"))
                    potje.Tag = PotTag

                    ' "Empty" and "Lost" clear the image, while "Filled" and "Owned" both show the
                    ' token image. Any other tag value updates Tag but leaves the current image as
                    ' it is.
                    Select Case PotTag
                        Case Is = "Empty", "Lost"
                            potje.Image = Nothing
                        Case Is = "Filled"
                            potje.Image = graphics.token.Image
                        Case Is = "Owned"
                            potje.Image = graphics.token.Image
                    End Select
                End If
            End While
            objCmd.Dispose()
            reader.Close()
            reader.Dispose()
        Catch ex As Exception
            Get_Coins = False
            If Debugrun = True Then WriteLog("[Get_Coins] error: " & ex.Message)
            MsgBox("[Get_Coins] error: " & ex.Message, vbOKOnly + vbExclamation, "Game says:")
        End Try
    End Function
    ''' <summary>
    ''' Restores the Pawns array from the given query. Each row goes into the slot given by its INX,
    ''' so Pawns must already be sized to cover every stored index. Control names are resolved back
    ''' into MainFrm PictureBoxes. There is no Try block, so database or lookup errors reach the
    ''' caller.
    ''' </summary>
    Public Function Get_Pawns(ByVal MySQL) As Boolean
        Get_Pawns = False
        If Connect.State = ConnectionState.Closed Then Connect.Open()
        Dim objCmd As SQLiteCommand
        objCmd = Connect.CreateCommand()
        objCmd.CommandText = MySQL
        Dim reader As SQLiteDataReader
        Dim PawnInx As Integer
        reader = objCmd.ExecuteReader()
        While reader.Read()
            If reader.HasRows AndAlso Not (IsDBNull(reader(0))) Then
                Get_Pawns = True
                PawnInx = reader.GetInt32(reader.GetOrdinal("INX"))
                Pawns(PawnInx).MyBaseLocation = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("MyBaseLocation"))), PictureBox)
                Pawns(PawnInx).MyCurrentLocation = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("MyCurrentLocation"))), PictureBox)
                Pawns(PawnInx).MyStartingLocation = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("MyStartingLocation"))), PictureBox)
                Pawns(PawnInx).MyColor = reader.GetString(reader.GetOrdinal("MyColor"))
                Pawns(PawnInx).CanMove = reader.GetBoolean(reader.GetOrdinal("CanMove"))

                ' An empty stored name means no destination, which reverses the empty string
                ' WritePawns writes for Nothing.
                If reader.GetString(reader.GetOrdinal("Destination")) = "" Then
                    Pawns(PawnInx).Destination = Nothing
                Else
                    Pawns(PawnInx).Destination = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("Destination"))), PictureBox)
                End If
                If reader.GetString(reader.GetOrdinal("Destination2")) = "" Then
                    Pawns(PawnInx).Destination2 = Nothing
                Else
                    Pawns(PawnInx).Destination2 = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("Destination2"))), PictureBox)
                End If

                Pawns(PawnInx).PawnOnDestinationInx = reader.GetInt32(reader.GetOrdinal("PawnOnDestinationInx"))
                Pawns(PawnInx).Finished = reader.GetBoolean(reader.GetOrdinal("Finished"))
            End If
        End While
        objCmd.Dispose()
        reader.Close()
        reader.Dispose()
    End Function
    ''' <summary>
    ''' Restores PlayerSequence entries from the given query. Each row goes into the slot given by
    ''' its INX, so the array must already be large enough. Returns True when at least one row is
    ''' applied. Exceptions are caught, reported, and turned into False.
    ''' </summary>
    Public Function Get_player(ByVal MySQL As String) As Boolean
        Get_player = False
        Try

            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim objCmd As SQLiteCommand
            objCmd = Connect.CreateCommand()
            objCmd.CommandText = MySQL
            Dim reader As SQLiteDataReader
            Dim SpelerInx As Integer
            reader = objCmd.ExecuteReader()
            While reader.Read()
                If reader.HasRows AndAlso Not (IsDBNull(reader(0))) Then
                    Get_player = True
                    SpelerInx = reader.GetInt32(reader.GetOrdinal("INX"))
                    PlayerSequence(SpelerInx).myAlias = reader.GetString(reader.GetOrdinal("MyAlias"))
                    PlayerSequence(SpelerInx).myTypeOfPlayer = reader.GetString(reader.GetOrdinal("myTypeOfPlayer"))
                    PlayerSequence(SpelerInx).myColor = reader.GetString(reader.GetOrdinal("myColor"))
                    PlayerSequence(SpelerInx).PlayingDirection = reader.GetString(reader.GetOrdinal("PlayingDirection"))
                    ' An empty stored name restores a null finish location, which reverses the
                    ' empty string WritePlayer writes for Nothing.
                    If reader.GetString(reader.GetOrdinal("MyFinishLocation")) = "" Then
                        PlayerSequence(SpelerInx).MyFinishLocation = Nothing
                    Else
                        PlayerSequence(SpelerInx).MyFinishLocation = TryCast(MainFrm.Controls(reader.GetString(reader.GetOrdinal("MyFinishLocation"))), PictureBox)
                    End If
                End If
            End While
            objCmd.Dispose()
            reader.Close()
            reader.Dispose()
        Catch ex As Exception
            Get_player = False
            If Debugrun = True Then WriteLog("[Get_player] error  " & ex.Message)
            MsgBox("[Get_player] error " & ex.Message, vbOKOnly + vbExclamation, "The Game says:")
        End Try
    End Function
End Module
