Imports Wordsland

Public Class WebTests
    Inherits FormTest

    <Fact>
    Public Sub Help_OpensWithThePointsTable()
        Dim f = Start()
        ' The points button opens the help window, whose text lists the points from 4 to 13
        ' letters.
        f.Button_Score_Points.PerformClick()

        Dim help As Form_Help = OpenForm("Form_Help")
        Assert.Contains("4 letters: 8 points", help.Label_Help.Text)
        Assert.Contains("13 letters: 32 points", help.Label_Help.Text)
    End Sub

    <Fact>
    Public Sub Donate_OpensFromThePictureAndTheLabel()
        Dim f = Start()
        ' Both the picture and the label open Form_Donate; the first window is closed so that the
        ' second check needs a new one.
        Raise(f.PB_Donate, "OnClick")
        Dim donate = OpenForm("Form_Donate")
        Assert.NotNull(donate)
        donate.Close()

        Raise(f.Label_Donate, "OnClick")
        Assert.NotNull(OpenForm("Form_Donate"))
    End Sub

    <Fact>
    Public Sub RegistrationCheck_StandInRefusesAndSiteDownIsE()
        Dim f = Start()
        Assert.False(WEB_Verify_MD5_EXE())
        ' Days are 0 because the first start was saved today; the answer N is also saved as
        ' donateState.
        Donate_Check(PRG_Donate_Days)
        Assert.True(Web.Asked("verify_md5.txt?md5=") And Web.Asked("register.txt?days=0"))
        Assert.Equal("N", PRG_Donate_Last_State)
        Assert.False(PRG_Donate)
        Assert.Equal("N", Setting("donateState"))
        ' In the label, && shows as one ampersand.
        Assert.Equal("Donate && register", f.Label_Donate.Text)

        ' With the listener stopped, the site can't be reached, so the state becomes E and the
        ' error is logged.
        Web.Dispose()
        Donate_Check(PRG_Donate_Days)
        Assert.Equal("E", PRG_Donate_Last_State)
        Assert.False(PRG_Donate)
        Assert.Contains("ERROR [Donate_Check]", Log())
    End Sub

    <Fact>
    Public Sub UpdateCheckBox_SavesAndChecksAtOnce()
        Dim f = Start("checkUpdate=N")
        Assert.False(f.CK_NewVersion.Checked)
        ' An unchecked box leaves the update timer sending only the stats.
        Assert.True(GLB_Timer_CK_onlyStats)

        ' Checking the box saves Y and asks for version.txt at once.
        f.CK_NewVersion.Checked = True
        Assert.Equal("Y", Setting("checkUpdate"))
        Assert.True(Web.Asked("version.txt"))

        f.CK_NewVersion.Checked = False
        Assert.Equal("N", Setting("checkUpdate"))
    End Sub

    <Fact>
    Public Sub UpdateTimer_ChecksThenSendsStats()
        Dim f = Start()
        Assert.True(f.CK_NewVersion.Checked)
        Assert.True(f.Timer_Update.Enabled)

        ' The first tick checks the version, then switches to stats only and to a 30-second
        ' interval.
        Tick(f.Timer_Update)
        Assert.True(Web.Asked("version.txt"))
        Assert.True(GLB_Timer_CK_onlyStats)
        Assert.Equal(30000, f.Timer_Update.Interval)

        ' Stats go once the network is there, at the latest on the sixth tick; the registration
        ' check that could not reach the site at the start is asked again.
        For i = 1 To 5
            If f.Timer_Update.Enabled Then Tick(f.Timer_Update)
        Next
        Assert.False(f.Timer_Update.Enabled)
        Assert.True(Web.Asked("register.txt"))
        ' The stats URL escapes the title and the version, and reports reg=N because PRG_Donate is
        ' False.
        Assert.Equal(Web.Site & "stats.html?prg=Wordsland&ver=1.0.0.0&reg=N", WEB_Generate_Stats_URL())
    End Sub

    <Fact>
    Public Sub UpdateTimer_NewerVersionAsksToDownload()
        Dim f = Start()
        Web.Pages("version.txt") = "99.0"
        Using boxes As New MessageBoxes(DialogResult.No)
            ' A newer version asks whether to download it; No leaves Timer_Close off, so the
            ' program keeps running.
            Tick(f.Timer_Update)
            Assert.Contains("99.0", Assert.Single(boxes.Texts))
        End Using
        Assert.False(f.Timer_Close.Enabled)
    End Sub

    <Fact>
    Public Sub UpdateTimer_SiteDownIsLoggedAndRetriedTenTimes()
        Dim f = Start()
        Web.Dispose()
        ' With the site down, the check returns False and writes the error to the log.
        Assert.False(WEB_CheckUpdate(True, Nothing))
        Assert.Contains("ERROR [WEB_CheckUpdate]", Log())

        ' Ten failing ticks keep retrying the version check; the eleventh gives up on it and
        ' switches to stats only.
        Tick(f.Timer_Update, 10)
        Assert.False(GLB_Timer_CK_onlyStats)
        Assert.True(f.Timer_Update.Enabled)
        Tick(f.Timer_Update)
        Assert.True(GLB_Timer_CK_onlyStats)
    End Sub
End Class
