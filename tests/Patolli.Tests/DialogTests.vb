''' <summary>The dialogs that the menus and pictures open, answered as a player would.</summary>
Public Class DialogTests

    <Fact>
    Public Sub NewGameTakesTheChosenPlayersAndCancelKeepsThem()
        Run(Sub()
                ' With the game stopped, the stage is no longer Running, so the New Game menu
                ' skips its confirmation box and opens player selection directly.
                StopCurrentGame()
                ' The handler answers the ChoosePlayers dialog that the menu click opens next. Red
                ' stays human and green is set to the computer.
                WhenModal(Sub(Box)
                              With CType(Box, ChoosePlayers)
                                  .txt_red_alias.Text = "Ann"
                                  .txt_green_alias.Text = "Bob"
                                  .cmb_green_type.SelectedItem = ComputerOpponent
                                  .btn_ok.PerformClick()
                              End With
                          End Sub)
                ' Cancel is not pressed, so the menu handler goes on from the dialog to
                ' SetUpNewGame.
                App.MainFrm.NewGameToolStripMenuItem.PerformClick()
                Assert.Equal("Running", GameStage)
                ' PlayerSequence holds red first and green second.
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
                ' The dialog is opened directly because, with a game Running, the menu would first
                ' ask for confirmation in another box.
                App.ChoosePlayers.ShowDialog()
                Assert.True(CancelWasPressed)
                ' No menu handler runs here, so the test clears the shared flag itself. A stale
                ' True would make a later dialog look cancelled.
                CancelWasPressed = False
                ' The alias typed before Cancel is not applied.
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
                ' Red is human, so the throw of 2 fills PossibleMoves and the turn stays with red
                ' until a move is played.
                ProcessThrow(2)
                Dim Picked As PossibleMovesRecord = PossibleMoves(1)

                ' Cancel leaves MoveIndex at -1, so move_options_Click returns without moving, and
                ' both pawns and the turn stay where they were.
                WhenModal(Sub(Box) CType(Box, MovesFrm).btn_cancel.PerformClick())
                ClickOn(App.MainFrm.move_options)
                Assert.Equal(0, CurrentPlayer)
                Assert.Same(GetRedDestination(5), Pawns(0).MyCurrentLocation)
                Assert.Same(GetRedDestination(20), Pawns(1).MyCurrentLocation)

                WhenModal(Sub(Box)
                              With CType(Box, MovesFrm)
                                  ' Each row pairs a move's source and destination descriptions,
                                  ' in the order of PossibleMoves.
                                  Assert.Equal(PossibleMoves.Select(Function(Move) Move.SourceDescription & " " & Move.DestinationDescription),
                                               .lv.Items.Cast(Of ListViewItem).Select(Function(Row) Row.Text & " " & Row.SubItems(1).Text))
                                  .lv.Items(1).Selected = True
                                  ' Confirming the second row sets MoveIndex to 1, so
                                  ' PossibleMoves(1) is played through DoBoardDragDrop.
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
                App.MainFrm.AboutPatolliToolStripMenuItem.PerformClick()
                Assert.Equal("Patolli Version " & GetType(MainFrm).Assembly.GetName().Version.ToString, Shown)
            End Sub)
    End Sub

    ''' <summary>
    ''' Help > Game Rules in a process of its own, started as "mono Patolli.Tests.exe" from the folder
    ''' that holds Patolli.exe, as the program is: the rules file is looked for beside the started exe.
    ''' </summary>
    Public Shared Sub Main()
        ' This is the child process's entry point. The click makes the handler look for Rules.chm
        ' beside the executable named by the first command-line argument.
        App.MainFrm.Show()
        App.MainFrm.GameRulesToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub GameRulesHandsRulesChmBesideTheProgramToTheHelpViewer()
        Dim Viewer As String = IO.Path.Combine(IO.Path.GetTempPath(), "patolli-help-viewer")
        ' A result left from an earlier run is deleted so that it cannot satisfy the wait below.
        IO.File.Delete(Viewer & ".handed")
        ' The script writes the path it is given to a .new file and then renames that file to
        ' .handed, so the test never reads a half-written result.
        IO.File.WriteAllText(Viewer, "#!/bin/sh" & vbLf & "printf %s ""$1"" > ""$0.new"" && mv ""$0.new"" ""$0.handed""" & vbLf)
        Process.Start("chmod", "+x " & Viewer).WaitForExit()
        ' UseShellExecute must be False for the environment variable below to reach the child,
        ' which starts in the folder of the test binaries.
        Dim Child As New ProcessStartInfo("mono", "Patolli.Tests.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        ' The child's Help.ShowHelp is expected to hand the file to the program named here.
        Child.EnvironmentVariables("MONO_HELP_VIEWER") = Viewer
        Process.Start(Child).WaitForExit(60000)
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        ' The script can still be running when the child exits, so its result is polled every 100
        ' ms for up to 30 seconds. If it never appears, ReadAllText fails the test.
        While Not IO.File.Exists(Viewer & ".handed") AndAlso Waited.Elapsed.TotalSeconds < 30
            Threading.Thread.Sleep(100)
        End While
        Dim Chm As String = IO.File.ReadAllText(Viewer & ".handed")
        ' The handed path must name Rules.chm, must exist, and must sit in the same folder as
        ' Patolli.exe.
        Assert.Equal("Rules.chm", IO.Path.GetFileName(Chm))
        Assert.True(IO.File.Exists(Chm))
        Assert.True(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(Chm), "Patolli.exe")))
    End Sub
End Class
