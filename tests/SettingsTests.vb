Imports Wordsland

Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub Players_ChoiceIsSavedAndCappedAtTwoUnregistered()
        Dim f = Start()
        ' The choice is saved as the player count, which is the index plus one, and the chart
        ' follows it.
        f.ComboBox_MaxPlayers.SelectedIndex = 1
        Assert.Equal("2", Setting("maxPlayers"))
        Assert.Equal(2, Chart(f).Length)

        Using boxes As New MessageBoxes(DialogResult.No)
            ' Choosing five players while unregistered shows one box naming the limit of 2;
            ' answering No puts the choice back to 2 and opens nothing.
            f.ComboBox_MaxPlayers.SelectedIndex = 4
            Assert.Contains("limited to 2 players", Assert.Single(boxes.Texts))
        End Using
        Assert.Equal(1, f.ComboBox_MaxPlayers.SelectedIndex)
        Assert.Equal("2", Setting("maxPlayers"))
        Assert.Equal(2, Chart(f).Length)
        Assert.Null(OpenForm("Form_Donate"))

        ' Answering Yes opens Form_Donate, yet the saved count still stays at 2.
        Using boxes As New MessageBoxes(DialogResult.Yes)
            f.ComboBox_MaxPlayers.SelectedIndex = 2
        End Using
        Assert.NotNull(OpenForm("Form_Donate"))
        Assert.Equal("2", Setting("maxPlayers"))
    End Sub

    <Fact>
    Public Sub TurnTime_ChoiceIsSavedAndSetsTheTurnLength()
        Dim f = Start()
        ' Index 3 means four minutes; the turn takes one Timer_Turn tick per second, so 239 ticks
        ' keep it running and tick 240 ends the single-player game.
        f.ComboBox_TimeTurn.SelectedIndex = 3
        Assert.Equal("4", Setting("turnTime"))

        f.Button_NewGame.PerformClick()
        Tick(f.Timer_Turn, 4 * 60 - 1)
        Assert.True(f.Timer_Turn.Enabled)
        Tick(f.Timer_Turn)
        Assert.Equal("Total points: 0", f.Label_Player.Text)
    End Sub

    ''' <summary>
    ''' Renames a player through the chart's context menu: the row is found by its Tag, which is the
    ''' player's name, the text box starts with that name, and the picture confirms the new one.
    ''' </summary>
    Private Shared Sub Rename(f As Form_Main, oldName As String, newName As String)
        f.ListView_Score.Items.Cast(Of ListViewItem).First(Function(i) i.Tag = oldName).Selected = True
        Raise(f.ListView_Score, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        f.TSM_RenamePlayer.PerformClick()
        f.CMS_Score.Close()
        Assert.Equal(oldName, f.TextBox_Rename.Text)
        f.TextBox_Rename.Text = newName
        Raise(f.PictureBox_Rename, "OnClick")
    End Sub

    <Fact>
    Public Sub RenamePlayer_IsSavedAndADuplicateIsRefused()
        Dim f = Start("maxPlayers=2")
        Rename(f, "Player 1", "Ann")
        Assert.Equal({"1. Player 2 (0 points)", "2. Ann (0 points)"}, Chart(f))
        Assert.Equal("Ann", Setting("name_player1"))
        Assert.False(f.TextBox_Rename.Visible)

        Using boxes As New MessageBoxes(DialogResult.OK)
            ' Names are compared without regard to case, so "player 2" is refused as a copy of
            ' Player 2 and nothing is saved.
            Rename(f, "Ann", "player 2")
            Assert.Contains("already exists", Assert.Single(boxes.Texts))
        End Using
        Assert.Equal({"1. Player 2 (0 points)", "2. Ann (0 points)"}, Chart(f))
        Assert.Equal("Ann", Setting("name_player1"))
        Assert.Null(Setting("name_player2"))
    End Sub

    <Fact>
    Public Sub AdminRightsCheck_UnwritableFolderEndsTheProgram()
        ' The folder does not exist, so the write test fails; the reads and saves inside
        ' Init_PRG_Data only fail into the log, whose own failure is caught.
        Init_PRG_Data("/no/such/folder/Wordsland.exe")
        Using boxes As New MessageBoxes(DialogResult.OK)
            Admin_Rights_Check()
            Assert.Contains("administrator rights", Assert.Single(boxes.Texts))
        End Using
        Assert.True(PRG_Exit)
    End Sub
End Class
