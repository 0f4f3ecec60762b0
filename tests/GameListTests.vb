Imports GSGameMenu

''' <summary>
''' Jobs 8 to 14: the game list, categories, search, announcements, launch, the settings panel and
''' the wallpaper.
''' </summary>
Public Class GameListTests
    <Fact>
    Public Sub ListShowsTheGamesInstalledOnThisPc()
        ' Of the five rows LayShare writes, only Local is an offline game whose launcher is on
        ' this PC and whose last column is 1: Away's folder is not here, Hidden's last column is 0
        ' and Online is in the other category.
        Ui(Sub() Assert.Equal({"Local"}, Titles(Start().SGList)))
    End Sub

    <Fact>
    Public Sub ShowAllGamesAddsGamesNotInstalledButNotHiddenOnes()
        Ui(Sub()
               Dim menu = Start()
               ' Ticking the box adds Away, whose folder is not on this PC, while Hidden stays out
               ' and the online games stay in their own category.
               menu.showAllGamesChk.Checked = True
               Assert.Equal({"Local", "Away"}, Titles(menu.SGList))
           End Sub)
    End Sub

    <Fact>
    Public Sub CoversFollowTheOrientationElseNoPreview()
        Ui(Sub()
               ' Covers are looked up under ItemLocation, the share's root, as the title plus _CP
               ' or _CL, with nopreviewP or nopreviewL for a game without one; the settings row
               ' starts with Portrait set, so the portrait pictures come first.
               Picture("Local_CP.jpg", Color.Blue)
               Picture("nopreviewP.jpg", Color.Gray)
               Picture("Local_CL.jpg", Color.Red)
               Picture("nopreviewL.jpg", Color.Green)
               Dim menu = Start()
               Assert.Equal(Color.Blue.ToArgb(), Colour(menu.ImageList1.Images(menu.SGList.Items(0).ImageKey)))
               ' Away is not listed, yet its picture is in ImageList1 under its title.
               Assert.Equal(Color.Gray.ToArgb(), Colour(menu.ImageList1.Images("Away")))
               Sql("settings.mdb", "UPDATE Settings SET Portrait = 0")
               menu = Start()
               Assert.Equal(Color.Red.ToArgb(), Colour(menu.ImageList1.Images(menu.SGList.Items(0).ImageKey)))
               Assert.Equal(Color.Green.ToArgb(), Colour(menu.ImageList1.Images("Away")))
           End Sub)
    End Sub

    <Fact>
    Public Sub IconViewShowsTheInstalledGamesIconsInTheChosenSize()
        Ui(Sub()
               AddifNotExists()
               ' AddifNotExists adds the ShowAllGames and IconSize columns so this update has
               ' something to set; IconSize 3 gives 64 by 64 icons.
               Sql("settings.mdb", "UPDATE Settings SET ShowAllGames = 0, IconSize = 3")
               Dim menu = Start()
               Assert.Contains("Local", Titles(menu.SGList))
               Assert.DoesNotContain("Away", Titles(menu.SGList))
               Assert.Equal(New Size(64, 64), menu.ImageList1.ImageSize)
               Assert.NotNull(menu.ImageList1.Images("Local"))
           End Sub)
    End Sub

    <Fact>
    Public Sub CategoryButtonsFilterTheListAndLightUpOnHover()
        Ui(Sub()
               Dim menu = Start()
               Raise(menu.OnlineGamesBtn, "OnClick")
               ' Only Online is listed, since Old Online's launcher is not on this PC.
               Assert.Equal({"Online"}, Titles(menu.SGList))
               Raise(menu.OfflineGamesBtn, "OnMouseHover")
               Assert.Equal(Color.DarkOrange, menu.OfflineGamesBtn.ForeColor)
               Raise(menu.OfflineGamesBtn, "OnClick")
               Assert.Equal({"Local"}, Titles(menu.SGList))
               ' A category button lists its whole category in SGList whatever the search box
               ' holds; search results go to SGListAll.
               menu.SearchBoxTx.Text = "l"
               Raise(menu.OnlineGamesBtn, "OnClick")
               Assert.Equal({"Online"}, Titles(menu.SGList))
           End Sub)
    End Sub

    <Fact>
    Public Sub SearchFollowsTheSelectedCategory()
        Ui(Sub()
               Dim menu = Start()
               menu.SearchBoxTx.Text = "l"
               Assert.Equal({"Local"}, Titles(menu.SGListAll))
               Raise(menu.OnlineGamesBtn, "OnClick")
               menu.SearchBoxTx.Text = "l"
               ' The search covers the chosen category even for games not on this PC, so Old
               ' Online matches.
               Assert.Equal({"Online", "Old Online"}, Titles(menu.SGListAll))
           End Sub)
    End Sub

    <Fact>
    Public Sub SearchFromTheAnnouncementCoversAllShownGames()
        Ui(Sub()
               Dim menu = Start()
               ' After AllBtn the search spans both categories.
               Raise(menu.AllBtn, "OnClick")
               menu.SearchBoxTx.Text = "l"
               Assert.Equal({"Local", "Online", "Old Online"}, Titles(menu.SGListAll))
           End Sub)
    End Sub

    <Fact>
    Public Sub AnnouncementButtonsStepOnePictureAndWrap()
        Ui(Sub()
               Dim menu = Start()
               Raise(menu.AllBtn, "OnClick")
               Assert.True(menu.AnnouncementPn.Visible)
               ' Checks that Label3 shows the 1-based number and that the panel shows that
               ' picture, comparing centre pixels.
               Dim shown = Sub(number As Integer)
                               Assert.Equal(CStr(number), menu.Label3.Text)
                               Using picture = Image.FromFile(RootPathAnnouncement & menu.WallpapersCbx.Items(number - 1))
                                   Assert.Equal(Colour(picture), Colour(menu.AnnouncementPn.BackgroundImage))
                               End Using
                           End Sub
               shown(1)
               ' The steps 1, 2, 1, 2, 1 show the list holds two pictures: Right past the last
               ' wraps to the first, Left before the first wraps to the last.
               Raise(menu.RightBtn, "OnClick")
               shown(2)
               Raise(menu.RightBtn, "OnClick")
               shown(1)
               Raise(menu.LeftBtn, "OnClick")
               shown(2)
               Raise(menu.LeftBtn, "OnClick")
               shown(1)
           End Sub)
    End Sub

    <Fact>
    Public Sub AnnouncementWithoutPicturesShowsTheEmptyPanel()
        Ui(Sub()
               ' The folder does not exist, so there are no pictures; stepping either way must
               ' still leave the panel shown without an exception.
               RootPathAnnouncement = Path.Combine(Root, "none") & "/"
               Dim menu = Start()
               Raise(menu.AllBtn, "OnClick")
               Raise(menu.RightBtn, "OnClick")
               Raise(menu.LeftBtn, "OnClick")
               Assert.True(menu.AnnouncementPn.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub ClickShowsTheGameAndDoubleClickLaunchesIt()
        Ui(Sub()
               Dim log = Path.Combine(Here, "GSaveLight.log")
               ' Started from another folder, the menu finds the launcher by its full path.
               For Each folder In {Here, Root}
                   File.Delete(log)
                   Environment.CurrentDirectory = folder
                   Dim menu = Start()
                   menu.SGList.Items(0).Selected = True
                   Raise(menu.SGList, "OnClick")
                   Assert.Equal("Local", menu.GameTitleLbl.Text)
                   Assert.Equal("H1", menu.GameHashLbl.Text)
                   Raise(menu.SGList, "OnDoubleClick")
                   Assert.True(menu.IsDisposed)
                   ' The log may appear only after the menu has closed, so it is polled for up to
                   ' 100 × 100 ms, about ten seconds.
                   For i = 1 To 100
                       If File.Exists(log) Then Exit For
                       Pump(100)
                   Next
                   ' The launcher is given the game's hash with a leading dash.
                   Assert.Equal("-H1", File.ReadAllText(log).Trim())
               Next
               ' No message box was shown on either pass.
               Assert.Empty(Boxes)
           End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsAreShownAfterTheRestart()
        Ui(Sub()
               Dim menu = Start()
               Raise(menu.SettingsBtn, "OnClick")
               Assert.True(menu.SettingsPan.Visible)
               ' The row starts in portrait, so this click switches to landscape.
               Raise(menu.OrientationPn, "OnClick")
               menu.IconSize3RDbtn.Checked = True
               menu.ShowLogoChk.Checked = False
               menu.showAllGamesChk.Checked = True
               menu.ChangeSettings() ' what Save writes before it restarts the menu
               menu = Start()
               ' The restart reads back what ChangeSettings wrote: landscape, icon size 3, no
               ' logo, all games.
               Assert.False(Portrait)
               Assert.True(menu.IconSize3RDbtn.Checked)
               Assert.False(menu.ShowLogoChk.Checked)
               Assert.True(menu.showAllGamesChk.Checked)
               Assert.Empty(Boxes)
           End Sub)
    End Sub

    <Fact>
    Public Sub ChosenWallpaperIsSavedToTheThemeAndStaysAfterARestart()
        Ui(Sub()
               ' The Answerer timer in Menu types this path into the open-file dialog and clicks
               ' Open.
               FileToOpen = Picture("wall.jpg", Color.Red)
               Dim menu = Start()
               Raise(menu.ChangeWallaperBtn, "OnClick")
               Assert.Equal(Color.Red.ToArgb(), Colour(menu.BackgroundImage))
               ' The picture is saved as GameMenu.png in the main theme folder, which the next
               ' start loads.
               Assert.True(File.Exists(RootPathMainTheme & "GameMenu.png"))
               Assert.Equal(Color.Red.ToArgb(), Colour(Start().BackgroundImage))
           End Sub)
    End Sub
End Class
