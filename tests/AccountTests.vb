Imports GSGameMenu

''' <summary>
''' Jobs 4 to 7: this PC's account, its remaining time, its stats and its admin level.
''' </summary>
Public Class AccountTests
    <Fact>
    Public Sub ThisPcsAccountIsShown()
        ' LayShare assigns this PC's name to player1, so one tick of Timer1 fills the labels with
        ' that account and the PC's name.
        Ui(Sub()
               Dim menu = Start()
               Raise(menu.Timer1, "OnTick")
               Assert.Equal("player1", menu.UserLbl.Text)
               Assert.Equal(compname, menu.PCnameLbl.Text)
               Assert.True(File.Exists(Path.Combine(Root, "Dbase", "Time", "Clients.dbf")))
           End Sub)
    End Sub

    <Fact>
    Public Sub AccountNoneIsThePcsNameAndShowsNoPlayer()
        Ui(Sub()
               ' With the account set to none, the PC's own name becomes the account, no player is
               ' shown, and the time file is named after the PC.
               Sql("Clients.mdb", "UPDATE CLientPC SET USER_NAME = 'none'")
               Dim menu = Start()
               Raise(menu.Timer1, "OnTick")
               Assert.Equal(compname, userAccount)
               Assert.Equal("", menu.UserLbl.Text)
               Assert.True(File.Exists(Path.Combine(Root, "Dbase", "Time", compname & ".dbf")))
           End Sub)
    End Sub

    <Fact>
    Public Sub RemainingTimeCountsDownFromTheTemplateCopy()
        Ui(Sub()
               Dim menu = Start()
               Assert.True(File.Exists(Path.Combine(Root, "Dbase", "Time", "player1.dbf")))
               Raise(menu.Timer1, "OnTick")
               ' By the assertions in these tests, a start leaves two seconds fewer than the file
               ' holds and each tick takes one more: 5400 − 2 − 1 = 5397 seconds, shown as
               ' 01:29:57.
               Assert.Equal("01:29:57", menu.RemainingTimeLbl.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub AnExistingTimeFileIsNotCopiedAgain()
        Ui(Sub()
               Start()
               ' Only the copy made by the first start is changed; the second start reads 100 from
               ' it rather than the template's 5400, and is again two below.
               Sql("Time/player1.dbf", "UPDATE timerlogs SET STOREDTIME = 100")
               Start()
               Assert.Equal(98, storedTime)
           End Sub)
    End Sub

    <Fact>
    Public Sub CountdownStopsAtZeroAndShowsHundredsOfHours()
        Ui(Sub()
               Sql("time.dbf", "UPDATE timerlogs SET STOREDTIME = 0")
               Dim menu = Start()
               Raise(menu.Timer1, "OnTick")
               Assert.Equal(0, storedTime)
               Assert.Equal("00:00:00", menu.RemainingTimeLbl.Text)
               ' Hours are neither wrapped nor held to two digits: 360005 seconds is 100 h 0 min 5
               ' s.
               storedTime = 360005
               menu.TimerFormat()
               Assert.Equal("100:00:05", menu.RemainingTimeLbl.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub TimeLeftAtCloseIsTheTimeReadAtTheNextStart()
        Ui(Sub()
               Dim menu = Start()
               storedTime = 100
               Raise(menu.CloseLbl, "OnClick")
               Assert.True(menu.IsDisposed)
               ' SQLite hands the integer back as a Long, hence 100L.
               Assert.Equal(100L, Value("Time/player1.dbf", "SELECT STOREDTIME FROM timerlogs WHERE ID = 1"))
               Start()
               Assert.Equal(98, storedTime)
           End Sub)
    End Sub

    <Fact>
    Public Sub PlayerStatsComeFromTheAccount()
        Ui(Sub()
               Dim menu = Start()
               ' Under the invariant culture set in Ui, the account's 1234.5 points show with a
               ' thousands separator and three decimals.
               Assert.Equal("1,234.500", menu.TotPointsLbl.Text)
               Assert.Equal("Lv. 7", menu.LevelLbl.Text)
               Assert.Equal("Gold", menu.RankLbl.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub OnlyAdminLevelThreeShowsTheSettingsButton()
        Ui(Sub()
               Assert.True(Start().SettingsBtn.Visible)
               Sql("dbase.mdb", "UPDATE TBLLOGIN SET AdminLvl = 2")
               Assert.False(Start().SettingsBtn.Visible)
           End Sub)
    End Sub
End Class
