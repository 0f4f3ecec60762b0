Imports GSGameMenu

''' <summary>
''' Jobs 1 to 3, 15 to 17: the start, its settings and migration, the window, the theme and the
''' arguments.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ReachableServerOpensTheMenu()
        ' With IPSetting read from the shipped config the server is reached, so the form stays
        ' shown and no message box appears.
        Ui(Sub()
               Assert.True(Start().Visible)
               Assert.Empty(Boxes)
           End Sub)
    End Sub

    <Fact>
    Public Sub UnreachableServerWarnsFiveTimesThenExits()
        Ui(Sub()
               ' With the server folder cleared, the menu warns five times, each box closed and
               ' recorded by Answerer, then disposes itself.
               Mod1.GSserverFolder = ""
               ' The default instance is shown directly rather than through Start, because Show
               ' can throw ObjectDisposedException once the form has disposed itself while
               ' loading.
               Dim menu = Global.GSGameMenu.My.MyProject.Forms.GSGameMenu
               Try
                   menu.Show()
               Catch ex As ObjectDisposedException
               End Try
               Assert.Equal(Enumerable.Repeat("Server connection lost!", 5), Boxes)
               Assert.True(menu.IsDisposed)
           End Sub)
    End Sub

    <Fact>
    Public Sub SettingsRowIsAppliedAtStart()
        Ui(Sub()
               AddifNotExists()
               ' AddifNotExists first adds the six columns so the update can set them.
               Sql("settings.mdb", "UPDATE Settings SET Portrait = 0, IconView = 0, ShowPlayerInfo = 0, ShowLogo = 0, ShowAllGames = 1, StartAsMax = 0, IconSize = 2")
               Dim menu = Start()
               Assert.False(Portrait)
               Assert.True(menu.IconSize2RDbtn.Checked)
               Assert.False(menu.ShowPlayerInfoChk.Checked)
               Assert.False(menu.RemainingTimeLbl.Visible)
               Assert.False(menu.LogoPic.Visible)
               Assert.True(menu.showAllGamesChk.Checked)
               Assert.Equal({"Local", "Away"}, Titles(menu.SGList))
               Assert.Equal(Color.DarkOrange, menu.RestoreLbl.ForeColor) ' not maximized
           End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartAddsAndFillsTheSixSettingsColumns()
        Ui(Sub()
               Start()
               ' A start on its own adds the columns and fills every flag with true and IconSize
               ' with 1.
               Assert.Equal(1L, Value("settings.mdb", "SELECT COUNT(*) FROM Settings WHERE IconView AND ShowPlayerInfo AND ShowLogo AND ShowAllGames AND StartAsMax AND IconSize = 1"))
           End Sub)
    End Sub

    <Fact>
    Public Sub MigrationAddsOnlyTheMissingColumns()
        Ui(Sub()
               DR_SET = Nothing ' as a new start has it: no settings reader opened yet
               ' Two of the six columns exist already with non-default values; both calls must
               ' keep them, add and fill only the other four, and show no message box.
               Sql("settings.mdb", "ALTER TABLE Settings ADD COLUMN IconSize NUMBER")
               Sql("settings.mdb", "ALTER TABLE Settings ADD COLUMN ShowLogo BIT")
               Sql("settings.mdb", "UPDATE Settings SET IconSize = 3, ShowLogo = 0")
               AddifNotExists()
               AddifNotExists()
               Assert.Equal(1L, Value("settings.mdb", "SELECT COUNT(*) FROM Settings WHERE IconSize = 3 AND NOT ShowLogo AND IconView AND ShowPlayerInfo AND ShowAllGames AND StartAsMax"))
               Assert.Empty(Boxes)
           End Sub)
    End Sub

    <Fact>
    Public Sub ThumbnailsFitTheImageListOnALargeScreen()
        Ui(Sub()
               AddifNotExists()
               Sql("settings.mdb", "UPDATE Settings SET StartAsMax = 0")
               ' On a 3840 by 2160 screen each thumbnail side is held within the ImageList's
               ' 256-pixel limit: 231 by 256 in portrait, 256 by 223 after switching to landscape.
               screenWidth = 3840
               screenHeight = 2160
               Try
                   Dim menu = Start()
                   Assert.Equal(New Size(231, 256), menu.ImageList1.ImageSize)
                   Raise(menu.OrientationPn, "OnClick")
                   Assert.Equal(New Size(256, 223), menu.ImageList1.ImageSize)
               Finally
                   ' screenWidth and screenHeight are shared with later tests, so they are set
                   ' back even when an assertion fails.
                   screenWidth = Screen.PrimaryScreen.Bounds.Width
                   screenHeight = Screen.PrimaryScreen.Bounds.Height
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub WindowRestoresMaximizesAndDrags()
        Ui(Sub()
               Dim menu = Start()
               ' Each click toggles the window: Gray after the first, DarkOrange, the
               ' not-maximized colour, after the second.
               Raise(menu.RestoreLbl, "OnClick")
               Assert.Equal(Color.Gray, menu.RestoreLbl.ForeColor)
               Raise(menu.RestoreLbl, "OnClick")
               Assert.Equal(Color.DarkOrange, menu.RestoreLbl.ForeColor)
               ' Restored, the window is 86% of the screen's width and the list 76.8% of that; on
               ' a 1920-pixel screen CInt(1651.2) gives 1651 and CInt(1267.968) gives 1268.
               Assert.Equal(CInt(screenWidth * 0.86), menu.Width)
               Assert.Equal(CInt(menu.Width * 0.768), menu.SGList.Width) ' a first start shows no player info
               Dim before = menu.Location
               ' The cursor moves 30 right and 20 down between the press and the move, and the
               ' window follows by the same amounts.
               Cursor.Position = New Point(100, 100)
               Raise(menu, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
               Cursor.Position = New Point(130, 120)
               Raise(menu, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
               Raise(menu, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
               Assert.Equal(New Point(before.X + 30, before.Y + 20), menu.Location)
           End Sub)
    End Sub

    <Fact>
    Public Sub ThemePicturesAndTheAnimatedLogoAreShown()
        Ui(Sub()
               AddifNotExists()
               ' The main theme folder is Main under the share's root, so this picture becomes the
               ' time panel's background.
               Picture("Main/TimeDisplay.png", Color.Red)
               Dim menu = Start()
               Assert.Equal(Color.Red.ToArgb(), Colour(menu.TimeRemainingPan.BackgroundImage))
               Assert.True(menu.LogoPic.Visible)
               ' The logo copied in by LayShare keeps its GIF format when loaded.
               Assert.Equal(Imaging.ImageFormat.Gif.Guid, menu.LogoPic.Image.RawFormat.Guid)
           End Sub)
    End Sub

    <Fact>
    Public Sub QuickRunArgumentsRereadTheStoredTime()
        Ui(Sub()
               Sql("time.dbf", "UPDATE timerlogs SET STOREDTIME = 600")
               ' With True the start rereads the stored time, so it holds the 600 just written
               ' with nothing counted off; a later instance with the same argument rereads the
               ' copy's 300.
               CommandLine("-5;H1;True")
               Start()
               Assert.Equal(600, storedTime)
               Sql("Time/player1.dbf", "UPDATE timerlogs SET STOREDTIME = 300")
               NextInstance("-5;H1;True")
               Assert.Equal(300, storedTime)
           End Sub)
    End Sub

    <Fact>
    Public Sub QuickRunFalseKeepsTheCountdown()
        Ui(Sub()
               Sql("time.dbf", "UPDATE timerlogs SET STOREDTIME = 600")
               ' With False the countdown is kept: the start is two below 600 as usual, and the
               ' later instance leaves the copy's 300 unread.
               CommandLine("-5;H1;False")
               Start()
               Assert.Equal(598, storedTime)
               Sql("Time/player1.dbf", "UPDATE timerlogs SET STOREDTIME = 300")
               NextInstance("-5;H1;False")
               Assert.Equal(598, storedTime)
               Assert.Empty(Boxes)
           End Sub)
    End Sub
End Class
