Imports Wordsland

Public Class GameTests
    Inherits FormTest

    ''' <summary>
    ''' Joins the Tags of the 25 grid cells in index order, row by row, giving one letter per cell,
    ''' or a dash per cell while a player waits.
    ''' </summary>
    Private Shared Function Letters(f As Form) As String
        Return String.Join("", Enumerable.Range(0, 25).Select(Function(i) Cell(f, i).Tag))
    End Function

    ''' <summary>
    ''' Encodes an image as PNG bytes, so two images are compared by their content and not as
    ''' objects.
    ''' </summary>
    Private Shared Function Png(image As Drawing.Image) As Byte()
        Using stream As New IO.MemoryStream
            image.Save(stream, Drawing.Imaging.ImageFormat.Png)
            Return stream.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Ends a turn the way the tests need it: a click on the button, then one Timer_Turn tick.
    ''' </summary>
    Private Shared Sub EndTurn(f As Form_Main)
        f.Button_EndTurn.PerformClick()
        Tick(f.Timer_Turn)
    End Sub

    <Fact>
    Public Sub Start_ShowsGridChartAndSavedSettings()
        ' These settings are written before the form loads: two players, three-minute turns, a
        ' name for player 1 and no update check.
        Dim f = Start("maxPlayers=2", "turnTime=3", "name_player1=Ann", "checkUpdate=N")

        Assert.Equal(PRG_Title, f.Text)
        Assert.StartsWith("Wordsland ", f.Text)
        Assert.Matches("^[A-Z]{25}$", Letters(f))
        ' With both players at 0 points, the chart lists Player 2 before Ann, who has replaced
        ' player 1's default name.
        Assert.Equal({"1. Player 2 (0 points)", "2. Ann (0 points)"}, Chart(f))
        Assert.Equal("Player: Ann", f.Label_Player.Text)
        ' Combo indexes are the stored value minus one: two players is index 1 and three minutes
        ' is index 2, and the minutes digit is image 3 of the numbers list.
        Assert.Equal(1, f.ComboBox_MaxPlayers.SelectedIndex)
        Assert.Equal(2, f.ComboBox_TimeTurn.SelectedIndex)
        Assert.Equal(Png(f.ImageList_Numers1.Images(3)), Png(f.PB_Timer_Min.Image))
        Assert.False(f.CK_NewVersion.Checked)
        Assert.False(f.Timer_Turn.Enabled)
    End Sub

    ''' <summary>
    ''' Traced cases: a non-numeric or zero player count becomes 1 and five becomes 2; a turn time
    ''' of 9 ends at index 4, while x or 0 gives index 0.
    ''' </summary>
    <Theory>
    <InlineData("abc", "9", 1, 4)>
    <InlineData("0", "x", 1, 0)>
    <InlineData("5", "0", 2, 0)>
    Public Sub Start_ClipsStoredSettings(players As String, turnTime As String, expectedPlayers As Integer, expectedTimeIndex As Integer)
        ' A count above 2 is cut to 2 while unregistered.
        Dim f = Start("maxPlayers=" & players, "turnTime=" & turnTime)

        Assert.Equal(expectedPlayers, Chart(f).Length)
        Assert.Equal(expectedPlayers - 1, f.ComboBox_MaxPlayers.SelectedIndex)
        Assert.Equal(expectedTimeIndex, f.ComboBox_TimeTurn.SelectedIndex)
    End Sub

    <Fact>
    Public Sub NewGame_StartsTheTurn()
        Dim f = Start()
        f.Button_NewGame.PerformClick()

        Assert.True(f.Timer_Turn.Enabled)
        Assert.True(f.Button_EndTurn.Enabled)
        ' With no maxPlayers saved there is one player, so the turn button ends the game instead
        ' of passing the turn on.
        Assert.Equal(MSG_Button_Turn_EndGame, f.Button_EndTurn.Text)
        Assert.False(f.ComboBox_MaxPlayers.Enabled)
        Assert.False(f.ComboBox_TimeTurn.Enabled)
        Assert.Matches("^[A-Z]{25}$", Letters(f))
    End Sub

    <Fact>
    Public Sub NewGame_DuringAGame_AsksFirst()
        Dim f = Start("maxPlayers=2")
        ' Four letters give 8 points to player 1 before a new game is asked for.
        Pick(f, 0, 1, 2, 3)
        f.Button_Add_Word.PerformClick()

        ' Answering No keeps the game: exactly one question is shown and the 8 points stay.
        Using boxes As New MessageBoxes(DialogResult.No)
            f.Button_NewGame.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal({"1. Player 1 (8 points)", "2. Player 2 (0 points)"}, Chart(f))

        ' Confirmed while waiting for the next player: the wait ends with the old game.
        EndTurn(f)
        Using boxes As New MessageBoxes(DialogResult.Yes)
            f.Button_NewGame.PerformClick()
        End Using
        ' Answering Yes resets every score, lists the players as at the start and gives the first
        ' turn back to player 1.
        Assert.Equal({"1. Player 2 (0 points)", "2. Player 1 (0 points)"}, Chart(f))
        Assert.False(f.Timer_WaitTurn.Enabled)
        Assert.False(f.Timer_Blink.Enabled)
        Assert.Equal("Player: Player 1", f.Label_Player.Text)
    End Sub

    <Fact>
    Public Sub PickLetters_BuildsTheWordAndItsPoints()
        Dim f = Start()
        Dim grid = Letters(f)

        ' Cells 0, 6, 12, 18 and 24 form the diagonal of the 5 by 5 grid; five letters are worth
        ' 11 points.
        Pick(f, 0, 6, 12, 18, 24)

        ' The first letter starts a game on the grid already shown.
        Assert.True(f.Timer_Turn.Enabled)
        Assert.Equal(grid, Letters(f))
        Assert.Equal(MSG_Status_Points & " 11", f.Label_Status.Text)
        Assert.All({0, 6, 12, 18, 24}, Sub(i) Assert.False(Cell(f, i).Visible))
        Assert.True(Cell(f, 1).Visible)
    End Sub

    <Fact>
    Public Sub PickLetters_PointsTableAndThirteenLetterLimit()
        Dim f = Start()
        ' Points by word length from 4 to 13 letters: three more per letter up to 10 letters, then
        ' two more per letter.
        Dim points = {8, 11, 14, 17, 20, 23, 26, 28, 30, 32}
        Pick(f, 0, 1, 2)
        ' After three picks, each pass adds cell n - 1, so the word has n letters when its points
        ' are checked.
        For n = 4 To 13
            Pick(f, n - 1)
            Assert.Equal(MSG_Status_Points & " " & points(n - 4), f.Label_Status.Text)
        Next

        ' A fourteenth letter is refused: the cell stays shown and the points stay at 32.
        Pick(f, 13)
        Assert.True(Cell(f, 13).Visible)
        Assert.Equal(MSG_Status_Points & " 32", f.Label_Status.Text)
    End Sub

    <Fact>
    Public Sub ConfirmWord_TooShortAcceptedAndAlreadyFound()
        Dim f = Start()
        Pick(f, 0, 1, 2)
        f.Button_Add_Word.PerformClick()
        Assert.Equal(MSG_Status_InvalidWord, f.Label_Status.Text)

        ' The refused letters stayed picked, so one more pick makes cells 0 to 3 a four-letter
        ' word.
        Pick(f, 3)
        Dim word = String.Join("", {0, 1, 2, 3}.Select(Function(i) Cell(f, i).Tag))
        f.Button_Add_Word.PerformClick()
        ' An accepted word is listed with its points and added to the score, and its cells are
        ' shown again.
        Assert.Equal(word & " (8 points)", f.ListView_Words.Items(0).Text)
        Assert.Equal({"1. Player 1 (8 points)"}, Chart(f))
        Assert.Equal(MSG_Status_Findaword, f.Label_Status.Text)
        Assert.True(Cell(f, 0).Visible)

        Pick(f, 0, 1, 2, 3)
        ' PB_Add_Word confirms like the button does; finding the same word again adds neither
        ' points nor a list item.
        Raise(f.PB_Add_Word, "OnClick")
        Assert.Equal(MSG_Status_WordPresent, f.Label_Status.Text)
        Assert.Equal({"1. Player 1 (8 points)"}, Chart(f))
        Assert.Equal(1, f.ListView_Words.Items.Count)
    End Sub

    <Fact>
    Public Sub DeleteWord_DropsTheWordWithoutPoints()
        Dim f = Start()
        Pick(f, 0, 1, 2, 3)
        ' PB_Del_Word drops the picked letters and shows every cell again without scoring, so a
        ' later confirm finds nothing picked.
        Raise(f.PB_Del_Word, "OnClick")

        Assert.Equal(MSG_Status_Findaword, f.Label_Status.Text)
        Assert.All(Enumerable.Range(0, 25), Sub(i) Assert.True(Cell(f, i).Visible))
        f.Button_Add_Word.PerformClick()
        Assert.Equal(MSG_Status_InvalidWord, f.Label_Status.Text)
        Assert.Equal({"1. Player 1 (0 points)"}, Chart(f))
    End Sub

    <Fact>
    Public Sub Turn_EndsWaitsAndPassesToTheNextPlayer()
        Dim f = Start("maxPlayers=2")
        f.Button_NewGame.PerformClick()
        Assert.Equal(MSG_Button_Turn_NextPlayer, f.Button_EndTurn.Text)
        Tick(f.Timer_Turn)
        Assert.True(f.Timer_Turn.Enabled)

        ' Ending the turn stops its timer and shows the letters as dashes; since player 2 plays
        ' last, the button now ends both the turn and the game.
        EndTurn(f)
        Assert.False(f.Timer_Turn.Enabled)
        Assert.Equal("Get ready Player 2", f.Label_Player.Text)
        Assert.Equal(New String("-"c, 25), Letters(f))
        Assert.Equal(MSG_Button_Turn_EndTurnGame, f.Button_EndTurn.Text)

        ' While waiting, letters and words are locked.
        Pick(f, 0)
        f.Button_Add_Word.PerformClick()
        Assert.True(Cell(f, 0).Visible)
        ' The wait lasts six ticks: it still runs after five, and the sixth starts player 2's turn
        ' on new letters.
        Tick(f.Timer_WaitTurn, 5)
        Assert.True(f.Timer_WaitTurn.Enabled)

        Tick(f.Timer_WaitTurn)
        Assert.False(f.Timer_WaitTurn.Enabled)
        Assert.True(f.Timer_Turn.Enabled)
        Assert.Equal("Player: Player 2", f.Label_Player.Text)
        Assert.Matches("^[A-Z]{25}$", Letters(f))
    End Sub

    <Fact>
    Public Sub EndOfGame_WinnerAndSummaryPerPlayer()
        Dim f = Start("maxPlayers=2")
        Pick(f, 0, 1, 2, 3)
        Dim word = String.Join("", {0, 1, 2, 3}.Select(Function(i) Cell(f, i).Tag))
        f.Button_Add_Word.PerformClick()
        EndTurn(f)
        ' Six wait ticks start player 2's turn; ending that turn ends the game, because player 2
        ' plays last.
        Tick(f.Timer_WaitTurn, 6)
        EndTurn(f)

        Assert.Equal("Winner: Player 1", f.Label_Player.Text)
        Assert.False(f.Button_EndTurn.Enabled)
        Assert.True(f.ComboBox_MaxPlayers.Enabled)
        ' Words are grouped by player: each group header is that player's chart line, and a player
        ' without words gets one placeholder item.
        Dim summary = f.ListView_Words.Items.Cast(Of ListViewItem).Select(Function(i) i.Group.Header & ": " & i.Text)
        Assert.Equal({"1. Player 1 (8 points): " & word & " (8 points)", "2. Player 2 (0 points): no words found"}, summary)
    End Sub

    <Fact>
    Public Sub EndOfGame_DrawAndSinglePlayerTotal()
        Dim f = Start("maxPlayers=2")
        f.Button_NewGame.PerformClick()
        EndTurn(f)
        Tick(f.Timer_WaitTurn, 6)
        EndTurn(f)
        Assert.Equal("Draw! No winner!", f.Label_Player.Text)

        ' With one player, the end shows the total instead of a winner.
        f.ComboBox_MaxPlayers.SelectedIndex = 0
        f.Button_NewGame.PerformClick()
        Pick(f, 0, 1, 2, 3, 4)
        f.Button_Add_Word.PerformClick()
        EndTurn(f)
        Assert.Equal("Total points: 11", f.Label_Player.Text)
    End Sub
End Class
