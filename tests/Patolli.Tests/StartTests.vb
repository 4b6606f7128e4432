''' <summary>
''' Checks that opening a newly created main window seats two human players, Player1 on red and then
''' Player2 on green, and that all twelve pawns start on their home cells, six for each colour.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadSetsPlayersAndPawnsAtHome()
        Run(Sub()
                ' Setting the My.Forms default instance to Nothing disposes it, so the next access
                ' builds a fresh form and runs its load again.
                App.MainFrm = Nothing
                App.MainFrm.Show()
                Application.DoEvents()
                Assert.Equal({"Player1", "Player2"}, PlayerSequence.Select(Function(P) P.myAlias))
                Assert.Equal({"Red", "Green"}, PlayerSequence.Select(Function(P) P.myColor))
                Assert.All(PlayerSequence, Sub(P) Assert.Equal(HumanOpponent, P.myTypeOfPlayer))
                For Inx As Integer = 0 To 11
                    ' Indexes 0–5 map to red_home1–6 and 6–11 to green_home1–6; for example, Inx 7
                    ' gives green_home2.
                    Dim Home As String = If(Inx < 6, "red_home" & (Inx + 1), "green_home" & (Inx - 5))
                    Assert.Same(App.MainFrm.Controls(Home), Pawns(Inx).MyCurrentLocation)
                Next
            End Sub)
    End Sub
End Class
