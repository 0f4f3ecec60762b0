' Drives a launcher window, dragged by its body, that lists games from an OleDb database, filters
' them by category buttons or a title search, and starts a chosen game by passing its hash to
' GSaveLight.exe. Load pings the server up to five times, then reads the saved settings, sizes the
' controls as fractions of the window, loads the player's points, rank and access level, and fills
' the list. Rows are read into SGListAll with thumbnails keyed by title in ImageList1, and
' TransferItems copies the selected category into the visible SGList. Layout is recomputed on
' every resize, Timer1 counts down the stored session time, and panels laid over the list hide its
' scrollbars. Settings are written back by ChangeSettings and applied by restarting the
' application.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Public Class GSGameMenu
    Private Declare Function GetWindowLong Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' Sends a window message synchronously and returns its result; here it carries
    ''' LVM_SETICONSPACING to SGList.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Private Const GWL_STYLE As Integer = -16
    Private Const WS_VSCROLL As Integer = &H200000
    Private Const WS_HSCROLL As Integer = &H100000
    ''' <summary>
    ''' True between a mouse press and release on the form or SGList; while it is set, moves follow
    ''' the cursor and LocationChanged does not recenter the window.
    ''' </summary>
    Private drag As Boolean
    ''' <summary>
    ''' Offset from the window's left edge to the cursor at the press, kept so the window does not
    ''' jump when dragging starts. Example: cursor X 500 with Left 300 gives mousex 200, and a move
    ''' to X 550 sets Left to 350.
    ''' </summary>
    Private mousex As Integer
    Private mousey As Integer
    ''' <summary>
    ''' The animated logo; ImageAnimator advances its frames and OnFrameChanged repaints LogoPic.
    ''' </summary>
    Private GIFImage As Image
    Private GIFDimension As FrameDimension
    ''' <summary>
    ''' Toggle read by WindowStateRestore as the action its next call takes: False makes it restore
    ''' to a normal window, True makes it maximize, and each call flips it. While the window is
    ''' maximized it is therefore False, and OrientIt relies on that to pick the maximized spacing.
    ''' </summary>
    Private restoreMaximize As Boolean = False
    ''' <summary>
    ''' Attempt counter for the load-time server check; Load stops the application after the fifth
    ''' failure.
    ''' </summary>
    Private connectionTries As Integer = 1
    ''' <summary>
    ''' Opacity applied on the next Timer2 tick; WindowStateRestore resets it to 0 to start a
    ''' fade-in.
    ''' </summary>
    Dim fadeOpacity As Double = 1
    ''' <summary>
    ''' Icon spacing in pixels for SGList, set by OrientIt or the Restore/Maximize spacing routines;
    ''' AdjustListViewSpacing packs X into the low 16 bits and Y into the high 16 bits of one
    ''' message parameter.
    ''' </summary>
    Dim iconSpacingX As Integer
    Dim iconSpacingY As Integer
    ''' <summary>
    ''' Reads the list's current window style and tests the scrollbar bit, so the result follows the
    ''' scrollbars the list shows at that moment.
    ''' </summary>
    Private Function IsVerticalScrollBarVisible(ByVal listView As ListView) As Boolean
        Return ((GetWindowLong(listView.Handle, GWL_STYLE) And WS_VSCROLL) <> 0)
    End Function
    Private Function IsHorizontalScrollBarVisible(ByVal listView As ListView) As Boolean
        Return ((GetWindowLong(listView.Handle, GWL_STYLE) And WS_HSCROLL) <> 0)
    End Function
    ''' <summary>
    ''' One handler serves both the form and SGList, so a press anywhere on either starts a drag;
    ''' TopMost is cleared at each press.
    ''' </summary>
    Private Sub Launcher_MouseDown(sender As Object, e As MouseEventArgs) Handles SGList.MouseDown, MyBase.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
        Me.TopMost = False
    End Sub
    Private Sub Launcher_MouseMove(sender As Object, e As MouseEventArgs) Handles SGList.MouseMove, MyBase.MouseMove
        If drag Then
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
        End If
    End Sub
    Private Sub Launcher_MouseUp(sender As Object, e As MouseEventArgs) Handles SGList.MouseUp, MyBase.MouseUp
        drag = False
    End Sub
    ''' <summary>
    ''' Sends one ICMP echo with a 50 ms timeout and returns True only on a Success reply. Blank
    ''' input returns False without pinging, and any exception, such as a host name that does not
    ''' resolve, is swallowed and also gives False.
    ''' </summary>
    Private Function IsClientIpReachable(ByVal clientIp As String) As Boolean
        Dim pingTimeout As Integer = 50
        Try
            If String.IsNullOrWhiteSpace(clientIp) Then
                Return False
            End If
            Dim pingSender As New Ping()
            Dim reply As PingReply = pingSender.Send(clientIp, pingTimeout)
            If reply.Status = IPStatus.Success Then
                Return True ' Ping successful
            Else
                pingTimeout *= connectionTries 'extend the ping Timeout if failed       
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Loads logo.gif from the main theme folder into LogoPic and registers OnFrameChanged with
    ''' ImageAnimator, which then calls it whenever the next frame is due.
    ''' </summary>
    Public Sub StartAnimLogo()
        GIFImage = Image.FromFile(RootPathMainTheme + "logo.gif")
        GIFDimension = New FrameDimension(GIFImage.FrameDimensionsList(0))
        LogoPic.Image = GIFImage
        LogoPic.SizeMode = PictureBoxSizeMode.Zoom
        ImageAnimator.Animate(GIFImage, AddressOf OnFrameChanged)
    End Sub
    ''' <summary>
    ''' ImageAnimator raises this from its own timer thread, so the refresh is marshalled to the UI
    ''' thread with Invoke when required. Errors are shown in a message box.
    ''' </summary>
    Private Sub OnFrameChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If LogoPic.InvokeRequired Then
                LogoPic.Invoke(New Action(AddressOf RefreshImage))
            Else
                RefreshImage()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' UpdateFrames moves each animating image to its due frame, and Invalidate makes LogoPic
    ''' repaint with it.
    ''' </summary>
    Private Sub RefreshImage()
        ImageAnimator.UpdateFrames()
        LogoPic.Invalidate()
    End Sub
    ''' <summary>
    ''' Adds an extended style bit to the window-creation parameters, so it applies to the form's
    ''' handle each time one is created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Startup sequence, retried while the server check fails. Order matters: CoverOrientation
    ''' loads the saved settings that WindowStateRestore, OrientIt and LoadSaveGameList depend on;
    ''' LocationAndSizes hides controls that VisibleAll later shows; OrientIt must set the spacing
    ''' before AdjustListViewSpacing sends it; and the category button state is set before the list
    ''' is filled.
    ''' </summary>
    Private Sub GSGameMenu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitialiizeGUI()
        Do
            ' Example with the server down: tries 1 to 4 each show the message and loop again; on
            ' try 5 the message is shown and the application exits, so there are five pings and
            ' five messages, with no pause between them beyond the ping timeout.
            If IsClientIpReachable(GSserverFolder) Then
                CoverOrientation()
                ' restoreMaximize follows the Start as maximized box, so the WindowStateRestore
                ' call below maximizes when it is checked and opens a normal window otherwise.
                If StartAsMaxChk.Checked = True Then
                    restoreMaximize = True
                ElseIf StartAsMaxChk.Checked = False Then
                    restoreMaximize = False
                End If
                WindowStateRestore()
                LocationAndSizes()
                AddUpdateDbase.AddifNotExists()
                Loadables()
                checkarguments()
                VisibleAll()
                OrientIt()
                AdjustListViewSpacing()
                Me.Timer2.Start()
                Me.Visible = True
                ' playerInfoShow is set by ShowTimerPlayerInfo during LocationAndSizes when the
                ' player info box is checked; only then are the time and player labels made
                ' visible.
                If playerInfoShow = True Then Call PlayerInfo()
                ' selectedButton must hold the button text before SelectedBtn runs, because
                ' SelectedBtn paints each other category button inactive by comparing against it.
                selectedButton = OfflineGamesBtn.Text
                SelectedBtn(OfflineGamesBtn)
                LoadSaveGameList()
                Call StartAnimLogo()
                Exit Sub
            Else
                MsgBox("Server connection lost!")
                If connectionTries >= 5 Then
                    Application.Exit()
                    Exit Sub
                End If
            End If
            connectionTries += 1
        Loop
    End Sub
    ''' <summary>
    ''' Fade-in started by WindowStateRestore: with fadeOpacity reset to 0, the first tick shows
    ''' opacity 0 and raises it to 0.57; the second shows 0.57 and raises it to 1.14, which passes
    ''' 0.8, so the window is made fully opaque, the scrollbar covers are checked and the timer
    ''' stops.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Me.Opacity = fadeOpacity
        fadeOpacity += 0.57
        If fadeOpacity >= 0.8 Then
            Call CheckScrollBars()
            Me.Opacity = 1
            Me.Timer2.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Fills the PC name, reads the stored session time, starts the Timer1 countdown and then loads
    ''' the player's points and access level. A positive stored time is lowered by 2 at start.
    ''' </summary>
    Sub Loadables()
        PCnameLbl.Text = compname
        Call CheckClients()
        Call checkStoredTimeDb()
        Me.Timer1.Start()
        ' A time of zero or less blanks the label here, but the first Timer1 tick writes 00:00:00
        ' into it.
        If storedTime <= 0 Then
            Me.RemainingTimeLbl.Text = Nothing
        Else
            storedTime = storedTime - 2
        End If
        Call ConnectPlayerPointSystemDbase()
    End Sub
    ''' <summary>
    ''' Looks up the current userAccount in ACCOUNTS through a positional parameter, a null account
    ''' being sent as an empty string. When a row is found, points are shown with three decimals
    ''' (1234.5 becomes 1,234.500 under an English culture), and rank and level fill their labels.
    ''' Any error shows a message and returns before CheckCred, while Finally still closes the
    ''' accounts connection.
    ''' </summary>
    Sub ConnectPlayerPointSystemDbase()
        Try
            Call ConnectAccounts()
            CMD_ACCT = New OleDbCommand("SELECT * FROM ACCOUNTS WHERE USER_NAME=?", STRCON_ACCT)
            CMD_ACCT.Parameters.AddWithValue("@USER_NAME", If(userAccount, ""))
            DR_ACCT = CMD_ACCT.ExecuteReader
            If DR_ACCT.Read Then
                Dim MyPoints As Double = DR_ACCT("MyPoints")
                TotPointsLbl.Text = MyPoints.ToString("N3")
                MyLevel = DR_ACCT("MyLevel")
                MyRank = DR_ACCT("MyRank")
                RankLbl.Text = MyRank
                LevelLbl.Text = "Lv. " & MyLevel
            End If
        Catch ex As Exception
            MsgBox("Loading Points: " & ex.Message)
            Exit Sub
        Finally
            Call ConnectAccountsClose()
        End Try
        Call CheckCred(userAccount)
    End Sub
    ''' <summary>
    ''' Chooses thumbnail size and icon spacing for the current mode. In icon view a window at most
    ''' 1044 wide always gets 24x24 icons and a 7 point list font whatever iconSize says; wider
    ''' windows scale by iconSize, e.g. width 1920 with size 2 gives spacing X 121
    ''' (1920*0.063=120.96) and 48x48 icons. An iconSize outside 1 to 3 leaves spacing and image
    ''' size as they were. In thumbnail view the spacing comes from the Restore/Maximize routines,
    ''' picked by restoreMaximize.
    ''' </summary>
    Sub OrientIt()
        If iconView = True Then ' Check if in Icon View Mode (portrait or Landscape)
            If Me.Width <= 1044 Then ' Landscape 1024x768
                iconSpacingX = Me.Width * 0.054
                iconSpacingY = Me.Height * 0.1
                ImageList1.ImageSize = New Size(24, 24)
                SGList.Font = New Font("Calibri", 7, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            ElseIf iconSize = 1 Then
                iconSpacingX = Me.Width * 0.054
                iconSpacingY = Me.Height * 0.1
                ImageList1.ImageSize = New Size(32, 32)
            ElseIf iconSize = 2 Then
                iconSpacingX = Me.Width * 0.063
                iconSpacingY = Me.Height * 0.115
                ImageList1.ImageSize = New Size(48, 48)
            ElseIf iconSize = 3 Then
                iconSpacingX = Me.Width * 0.072
                iconSpacingY = Me.Height * 0.133
                ImageList1.ImageSize = New Size(64, 64)
            End If
        ElseIf iconView = False Then
            If Portrait Then
                If restoreMaximize Then
                    RestorePortrait()
                ElseIf restoreMaximize = False Then
                    MaximizePortrait()
                End If
                ' Portrait thumbnails are 7% of the width by 17% of the height. For example,
                ' 1920x1080 gives 134x184. ImageList rejects sides above 256, so each side is
                ' capped there.
                ImageList1.ImageSize = New Size(Math.Min(Me.Width * 0.07, 256), Math.Min(Me.Height * 0.17, 256))
            ElseIf Portrait = False Then
                If restoreMaximize Then
                    RestoreLandscape()
                ElseIf restoreMaximize = False Then
                    MaximizeLandscape()
                End If
                ' Landscape thumbnails at 1920x1080 are 190x130 (1920*0.099=190.08 and
                ' 1080*0.12=129.6, rounded). Each side is capped at the 256 limit.
                ImageList1.ImageSize = New Size(Math.Min(Me.Width * 0.099, 256), Math.Min(Me.Height * 0.12, 256))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Thumbnail spacing for a normal landscape window; it does nothing in icon view, where
    ''' OrientIt sets spacing itself. At 1651x929 this gives X 195 (194.8) and Y 186 (185.8).
    ''' </summary>
    Sub RestoreLandscape()
        If iconView = False Then
            iconSpacingX = Me.Width * 0.118
            iconSpacingY = Me.Height * 0.2
        End If
    End Sub
    ''' <summary>
    ''' Maximized landscape spacing; at 1920x1080 it gives X 230 (230.4) and Y 194 (194.4).
    ''' </summary>
    Sub MaximizeLandscape()
        If iconView = False Then
            iconSpacingX = Me.Width * 0.12
            iconSpacingY = Me.Height * 0.18
        End If
    End Sub
    Sub RestorePortrait()
        If iconView = False Then
            iconSpacingX = Me.Width * 0.099
            iconSpacingY = Me.Height * 0.255
        End If
    End Sub
    ''' <summary>
    ''' Maximized portrait spacing; at 1920x1080 it gives X 163 (162.8) and Y 248 (248.4).
    ''' </summary>
    Sub MaximizePortrait()
        If iconView = False Then
            iconSpacingX = Me.Width * 0.0848
            iconSpacingY = Me.Height * 0.23
        End If
    End Sub
    ''' <summary>
    ''' LVM_SETICONSPACING takes the horizontal spacing in the low word and the vertical spacing in
    ''' the high word of lParam; wParam is not used.
    ''' </summary>
    Private Const LVM_SETICONSPACING As UInteger = 4149 'listview modifier
    ''' <summary>
    ''' Sends the current spacing to SGList. Example: X 100 and Y 120 pack to (120 &lt;&lt; 16) Or
    ''' 100 = 7864420. Spacing changed later by OrientIt reaches the list only when this runs again.
    ''' </summary>
    Private Sub AdjustListViewSpacing()
        SendMessage(SGList.Handle, LVM_SETICONSPACING, New IntPtr(0), New IntPtr((iconSpacingY << 16) Or iconSpacingX))
    End Sub
    Dim hourTime As Integer = 0
    Dim minuteTime As Integer = 0
    Dim secondsTime As Integer = 0
    ''' <summary>
    ''' Splits storedTime seconds into hours, minutes and seconds. Example: 3725 gives 3725\3600 = 1
    ''' hour, (3725 Mod 3600)\60 = 2 minutes and 3725 Mod 60 = 5 seconds, shown as 01:02:05; 100
    ''' hours or more show with three digits.
    ''' </summary>
    Sub TimerFormat()
        hourTime = storedTime \ 3600
        minuteTime = (storedTime Mod 3600) \ 60
        secondsTime = storedTime Mod 60
        Me.RemainingTimeLbl.Text = String.Format("{0:00}:{1:00}:{2:00}", hourTime, minuteTime, secondsTime)
    End Sub
    ''' <summary>
    ''' Every size change, including those made by WindowStateRestore, lays the form out again and
    ''' refills SGList from SGListAll.
    ''' </summary>
    Private Sub GSGameMenu_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        Call LocationAndSizes()
    End Sub

    ''' <summary>
    ''' When True, each game shows its program icon instead of a thumbnail and games are listed
    ''' without their ShowOnGM flag being checked; it is loaded from and saved to the Settings row.
    ''' </summary>
    Dim iconView As Boolean = False
    ''' <summary>
    ''' When True, games whose program file is missing on this client are listed too, as long as
    ''' ShowOnGM is set; LoadSaveGameList turns iconView off while it is on.
    ''' </summary>
    Dim showAllGames As Boolean = False
    ''' <summary>
    ''' Rebuilds SGListAll from the SvGLocation rows in IDNUMBER order, then copies the selected
    ''' category into SGList. A game is added when its GameDirectory plus GameApp file exists, and
    ''' outside icon view only if ShowOnGM is also True; a missing file is added only with
    ''' showAllGames on and icon view off. RepopulateListView runs for each row read, added or not.
    ''' Errors show a message and Finally closes the connection.
    ''' </summary>
    Sub LoadSaveGameList()
        If showAllGames = True Then iconView = False  'dont show icons when show all games is checked
        SGList.BeginUpdate()
        Try
            Call ConnectSaveGames_SAV()
            SGListAll.Items.Clear()
            CMD_SAV = New OleDbCommand("select * from SvGLocation ORDER BY IDNUMBER ASC", STRCON_SAV)
            SaveGamesReader = CMD_SAV.ExecuteReader
            While SaveGamesReader.Read
                ' GameDirectory and GameApp are joined with no separator, so GameDirectory is
                ' expected to end with one.
                If My.Computer.FileSystem.FileExists(SaveGamesReader("GameDirectory") & SaveGamesReader("GameApp")) Then             ' check if game exist inside client
                    If iconView = True Then ' add image icon view thumbnails in SGlist if not dont add images to the SGlist
                        ' An icon is extracted only while no image is stored under this title, so
                        ' a title listed twice keeps its first icon.
                        Dim Iconforview As Icon = If(ImageList1.Images.ContainsKey(SaveGamesReader("GameTitle")), Nothing, Icon.ExtractAssociatedIcon(SaveGamesReader("GameDirectory") & SaveGamesReader("GameApp")))
                        If Not (Iconforview Is Nothing) Then
                            ImageList1.Images.Add(SaveGamesReader("GameTitle"), Iconforview)
                        End If
                        Dim lvi As ListViewItem = SGListAll.Items.Add(SaveGamesReader("GameTitle"))
                        lvi.SubItems.Add(SaveGamesReader("GameHashID"))
                        lvi.SubItems.Add(SaveGamesReader("GameCategory"))
                        ' In icon view the extracted icon is added under the title key first, so
                        ' RepopulateListView adds no thumbnail for it and the icon is what is shown.
                        lvi.ImageKey = SaveGamesReader("GameTitle")
                        lvi.Text = SaveGamesReader("GameTitle")
                    Else
                        If SaveGamesReader("ShowOnGM") = True Then 'check if game is Visible to GSGameMenu.
                            Dim lvi As ListViewItem = SGListAll.Items.Add(SaveGamesReader("GameTitle"))
                            lvi.SubItems.Add(SaveGamesReader("GameHashID"))
                            lvi.SubItems.Add(SaveGamesReader("GameCategory"))
                            lvi.ImageKey = SaveGamesReader("GameTitle")
                            lvi.Text = SaveGamesReader("GameTitle")
                        End If
                    End If
                ElseIf showAllGames = True And iconView = False Then
                    If SaveGamesReader("ShowOnGM") = True Then
                        Dim lvi As ListViewItem = SGListAll.Items.Add(SaveGamesReader("GameTitle"))
                        lvi.SubItems.Add(SaveGamesReader("GameHashID"))
                        lvi.SubItems.Add(SaveGamesReader("GameCategory"))
                        lvi.ImageKey = SaveGamesReader("GameTitle")
                        lvi.Text = SaveGamesReader("GameTitle")
                    End If
                End If
                ' Must run while the reader is still on this row, because RepopulateListView reads
                ' GameTitle from the shared SaveGamesReader.
                RepopulateListView()
            End While
            ' SGList receives clones; SGListAll keeps the originals for the next filter or search.
            TransferItems(SGListAll, SGList)
        Catch ex As Exception
            MsgBox("LoadSaveGameList: " & ex.Message)
        Finally
            ConnectionClose_SAV()
        End Try
        SGList.EndUpdate()
    End Sub

    ''' <summary>
    ''' Adds one picture for the reader's current row under its GameTitle key: in portrait the
    ''' title's _CP.jpg, in landscape its _CL.jpg, both from ItemLocation, falling back to
    ''' nopreviewP.jpg or nopreviewL.jpg. With neither file the title gets no image, and any error,
    ''' such as an unreadable JPEG, is swallowed with the same result.
    ''' </summary>
    Sub RepopulateListView()
        Try
            ' A title that already has a picture keeps it, so reloads and searches add none again.
            If ImageList1.Images.ContainsKey(SaveGamesReader("GameTitle")) Then Exit Sub
            If Portrait Then        '  Portrait mode
                If My.Computer.FileSystem.FileExists(ItemLocation & SaveGamesReader("GameTitle") & "_CP.jpg") Then 'current executing  ".exe" thumbnail
                    ImageList1.Images.Add(SaveGamesReader("GameTitle"), Image.FromFile(ItemLocation & SaveGamesReader("GameTitle") & "_CP.jpg"))
                ElseIf My.Computer.FileSystem.FileExists(ItemLocation & "nopreviewP.jpg") Then     ' Load nopreview image
                    ImageList1.Images.Add(SaveGamesReader("GameTitle"), Image.FromFile(ItemLocation & "nopreviewP.jpg"))
                End If
            ElseIf Portrait = False Then      '  Landscape mode
                If My.Computer.FileSystem.FileExists(ItemLocation & SaveGamesReader("GameTitle") & "_CL.jpg") Then 'current executing  ".exe" thumbnail
                    ImageList1.Images.Add(SaveGamesReader("GameTitle"), Image.FromFile(ItemLocation & SaveGamesReader("GameTitle") & "_CL.jpg"))
                ElseIf My.Computer.FileSystem.FileExists(ItemLocation & "nopreviewL.jpg") Then    ' Load nopreview image
                    ImageList1.Images.Add(SaveGamesReader("GameTitle"), Image.FromFile(ItemLocation & "nopreviewL.jpg"))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Category text compared exactly with each row's GameCategory in TransferItems; the category
    ''' buttons set it and it starts as Offline Games.
    ''' </summary>
    Dim SelectedCategory As String = "Offline Games"
    ''' <summary>
    ''' Text of the highlighted category button; the hover and leave handlers leave its background
    ''' alone and SelectedBtn keeps its selected image.
    ''' </summary>
    Dim selectedButton As String
    ''' <summary>
    ''' The parameters shadow the form's controls of the same names, and every caller here passes
    ''' SGListAll then SGList. Clearing first means the target holds only the category's rows.
    ''' </summary>
    Sub TransferItems(SGListAll As ListView, SGList As ListView)
        SGList.Items.Clear()
        For Each item As ListViewItem In SGListAll.Items
            ' Items built in this class always carry title, hash and category, so subitem 2 is the
            ' category.
            If item.SubItems.Count > 0 AndAlso item.SubItems(2).Text = SelectedCategory Then
                ' A ListViewItem can belong to only one ListView, so a clone is added. Matching is
                ' an exact, case-sensitive comparison with SelectedCategory, whose values come
                ' from the category button handlers. Mono's Clone leaves out the ImageKey, so it is
                ' copied over.
                SGList.Items.Add(CType(item.Clone(), ListViewItem)).ImageKey = item.ImageKey
            End If
        Next
    End Sub
    ''' <summary>
    ''' Hides the list and search controls, clears the search box, rebuilds the list and shows the
    ''' controls again. If the box held text, clearing it raises SearchBoxTx_TextChanged, which runs
    ''' a search with an empty pattern before the rebuild.
    ''' </summary>
    Sub CategoryView()
        SGList.Visible = False
        SearchBoxTx.Visible = False
        SearchBarPn.Visible = False
        SearchGamesLbl.Visible = False
        GameIconsFramePn.Visible = False
        SearchBoxTx.Clear()
        SGListAll.Visible = False
        ' A search leaves only its results in SGListAll, so the list is built again as at start.
        Call LoadSaveGameList()
        SGList.Visible = True
        SearchBoxTx.Visible = True
        SearchBarPn.Visible = True
        SearchGamesLbl.Visible = True
        GameIconsFramePn.Visible = True
    End Sub
    ''' <summary>
    ''' Shows both scrollbar covers and starts hidescrollbarstimer to recheck them over the next
    ''' ticks, then gives each category button other than selectedButton the inactive image and the
    ''' sender the selected one. Highlighting works only when the buttons' Text matches the literal
    ''' names compared here.
    ''' </summary>
    Sub SelectedBtn(ByVal sender As Object)
        CoverHSCbarPn.Visible = True
        CoverVSCbarPn.Visible = True
        CoverHSCbarPn.BringToFront()
        CoverVSCbarPn.BringToFront()
        hidescrollbarstimer.Start()
        If selectedButton <> "Online Games" Then
            OnlineGamesBtn.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
        End If
        If selectedButton <> "Offline Games" Then
            OfflineGamesBtn.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
        End If
        If selectedButton <> "Internet" Then
            InternetBtn.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
        End If
        If selectedButton <> "Mini Games" Then
            MiniGamesBtn.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
        End If
        If selectedButton <> "Applications" Then
            ApplicationBtn.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
        End If
        If selectedButton <> "All" Then
            AllBtn.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
        End If
        sender.BackgroundImage = Image.FromFile(RootPathTheme + "Selectedbutton.png")
    End Sub
    ''' <summary>
    ''' Shared tail of the category handlers, which set SelectedCategory before calling it so that
    ''' the rebuild in CategoryView filters by the new category; SearchCategory is then aligned so
    ''' searches stay within it.
    ''' </summary>
    Sub Selected(ByVal sender As Object)
        Call CategoryView()
        SearchCategory = SelectedCategory
        selectedButton = sender.text
        SelectedBtn(sender)
    End Sub
    Private Sub OfflineGamesBtn_Click(sender As Object, e As EventArgs) Handles OfflineGamesBtn.Click
        AnnouncementPn.Visible = False
        SelectedCategory = "Offline Games"
        Call Selected(sender)
    End Sub
    Private Sub OnlineGamesBtn_Click(sender As Object, e As EventArgs) Handles OnlineGamesBtn.Click
        AnnouncementPn.Visible = False
        SelectedCategory = "Online Games"
        Call Selected(sender)
    End Sub
    Private Sub MiniGamesBtn_Click(sender As Object, e As EventArgs) Handles MiniGamesBtn.Click
        AnnouncementPn.Visible = False
        SelectedCategory = "Mini Games"
        Call Selected(sender)
    End Sub
    Private Sub InternetBtn_Click(sender As Object, e As EventArgs) Handles InternetBtn.Click
        AnnouncementPn.Visible = False
        SelectedCategory = "Internet"
        Call Selected(sender)
    End Sub
    Private Sub ApplicationBtn_Click(sender As Object, e As EventArgs) Handles ApplicationBtn.Click
        AnnouncementPn.Visible = False
        SelectedCategory = "Applications"
        Call Selected(sender)
    End Sub
    ''' <summary>
    ''' Shows the announcement panel with the first image from RootPathAnnouncement and switches
    ''' searches to every category. SelectedCategory is left unchanged, so SGList is refilled with
    ''' the previous category while SGListAll, holding the rows last loaded or found, is made
    ''' visible at the same place.
    ''' </summary>
    Private Sub AllBtn_Click(sender As Object, e As EventArgs) Handles AllBtn.Click
        If My.Computer.FileSystem.DirectoryExists(RootPathAnnouncement) Then
            Call LoadWallpapers()
        End If
        ' With no .png or .jpg in the announcement folder the panel keeps its background.
        If WallpapersCbx.Items.Count > 0 Then AnnouncementPn.BackgroundImage = Image.FromFile(RootPathAnnouncement & WallpapersCbx.Items(0))
        AnnouncementPn.Visible = True
        SearchCategory = "All"
        Call TransferItems(SGListAll, SGList)
        SGListAll.Visible = True
        selectedButton = sender.text
        SelectedBtn(sender)
    End Sub

    ''' <summary>
    ''' Click is raised before DoubleClick, so by the time SGList_DoubleClick runs GameHashLbl
    ''' already holds the hash RunGame sends.
    ''' </summary>
    Private Sub SGList_Click(sender As Object, e As EventArgs) Handles SGList.Click
        GameTitleLbl.Text = SGList.SelectedItems(0).SubItems(0).Text
        GameHashLbl.Text = SGList.SelectedItems(0).SubItems(1).Text
    End Sub
    Private Sub SGListAll_Click(sender As Object, e As EventArgs) Handles SGListAll.Click
        GameTitleLbl.Text = SGListAll.SelectedItems(0).SubItems(0).Text
        GameHashLbl.Text = SGListAll.SelectedItems(0).SubItems(1).Text
    End Sub

    ''' <summary>
    ''' Disposes the button's current background before loading the hover image, so each hover
    ''' replaces the image rather than adding another.
    ''' </summary>
    Sub Activebutton(ByVal sender As Object)
        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        sender.BackgroundImage = Image.FromFile(RootPathTheme + "Activebutton.png")
    End Sub
    Private activeFontColor As Color = Color.DarkOrange
    ''' <summary>
    ''' One handler for all six category buttons: hover plays the ding and colours the text, and
    ''' only a button other than the selected one gets the active background.
    ''' </summary>
    Private Sub OnlineGamesBtn_MouseHover(sender As Object, e As EventArgs) Handles OnlineGamesBtn.MouseHover, OfflineGamesBtn.MouseHover, InternetBtn.MouseHover, MiniGamesBtn.MouseHover, ApplicationBtn.MouseHover, AllBtn.MouseHover
        sender.ForeColor = activeFontColor
        dingsound()
        If Not selectedButton = sender.text Then
            Call Activebutton(sender)
        End If
    End Sub

    Sub InactiveBtn(ByVal sender As Object)
        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        sender.BackgroundImage = Image.FromFile(RootPathTheme + "InactiveBtn.png")
    End Sub
    Private inActiveFontColor As Color = Color.FromArgb(64, 64, 64)
    ''' <summary>
    ''' On leave the text returns to dark grey, and only buttons other than the selected one get the
    ''' inactive background back.
    ''' </summary>
    Private Sub OnlineGamesBtn_MouseLeave(sender As Object, e As EventArgs) Handles OnlineGamesBtn.MouseLeave, OfflineGamesBtn.MouseLeave, InternetBtn.MouseLeave, MiniGamesBtn.MouseLeave, ApplicationBtn.MouseLeave, AllBtn.MouseLeave
        sender.ForeColor = inActiveFontColor
        If Not selectedButton = sender.text Then
            Call InactiveBtn(sender)
        End If
    End Sub

    ''' <summary>
    ''' Either list starts the game; the hash comes from GameHashLbl, set by the matching Click
    ''' handler.
    ''' </summary>
    Private Sub SGList_DoubleClick(sender As Object, e As EventArgs) Handles SGListAll.DoubleClick, SGList.DoubleClick
        clicksound()
        Call RunGame()
    End Sub
    Dim MyArguments As String
    ''' <summary>
    ''' Starts GSaveLight.exe for the game whose hash is in GameHashLbl. If the GsaveLight path does
    ''' not exist, nothing starts and the form stays open; otherwise Finally clears the labels and
    ''' closes the form whether or not the start succeeded, and closing runs FormClosing, which
    ''' saves the remaining time.
    ''' </summary>
    Sub RunGame()
        MyArguments = " -" & GameHashLbl.Text
        If Not My.Computer.FileSystem.FileExists(GsaveLight) Then
            MsgBox("GSaveLight.exe is not found...")
            Exit Sub
        End If
        Try
            ' The bare name is resolved from the working directory and search path first. If that
            ' file is not found (error 2, in any system language), it falls back to the full
            ' GsaveLight path. The argument string is " -" followed by the game hash.
            Process.Start("GSaveLight.exe", MyArguments)
        Catch ex As Exception
            If TypeOf ex Is System.ComponentModel.Win32Exception AndAlso CType(ex, System.ComponentModel.Win32Exception).NativeErrorCode = 2 Then
                Process.Start(GsaveLight, MyArguments)
            Else
                MsgBox(ex.Message)
            End If
        Finally
            GameTitleLbl.Text = Nothing
            GameHashLbl.Text = Nothing
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Each keystroke first copies the previous SGListAll contents of the selected category into
    ''' SGList, then SearchGames replaces SGListAll with the new matches and shows it over the same
    ''' area.
    ''' </summary>
    Private Sub SearchBoxTx_TextChanged(sender As Object, e As EventArgs) Handles SearchBoxTx.TextChanged
        Call TransferItems(SGListAll, SGList)
        SGListAll.Visible = True
        SearchGames()
    End Sub
    ''' <summary>
    ''' Field initializers run in declaration order, so this starts as Offline Games, the value
    ''' SelectedCategory holds by then.
    ''' </summary>
    Dim SearchCategory As String = SelectedCategory
    ''' <summary>
    ''' Finds titles containing the search text and lists those with ShowOnGM set. OleDb binds
    ''' parameters by position, not by name, so the category value must be added before the title
    ''' pattern to match the order of the ? marks; with SearchCategory All the category test is
    ''' dropped. Typing ra sends LIKE '%ra%', where % matches any run of characters through OleDb.
    ''' Errors are swallowed, leaving whatever rows were added before the failure.
    ''' </summary>
    Sub SearchGames()
        SGListAll.Items.Clear()
        Try
            Dim searchByCat As String = "GameTitle"
            Dim searchStr As String = "GameCategory=? AND "
            If SearchCategory = "All" Then
                searchStr = ""
            End If
            Call ConnectSaveGames_SAV()
            CMD_SAV = New OleDbCommand("SELECT * FROM SvGLocation WHERE " & searchStr & searchByCat & " LIKE ?" & " ORDER BY IDNUMBER ASC", STRCON_SAV)
            If searchStr <> "" Then
                CMD_SAV.Parameters.AddWithValue("@GameCategory", If(SearchCategory, ""))
            End If
            CMD_SAV.Parameters.AddWithValue("@GameTitle", "%" & SearchBoxTx.Text & "%")
            SaveGamesReader = CMD_SAV.ExecuteReader
            While SaveGamesReader.Read
                If SaveGamesReader("ShowOnGM") = True Then 'check if game is Visible to GSGameMenu.
                    Dim lvi As ListViewItem = SGListAll.Items.Add(SaveGamesReader("GameTitle"))
                    lvi.SubItems.Add(SaveGamesReader("GameHashID"))
                    lvi.SubItems.Add(SaveGamesReader("GameCategory"))
                    lvi.ImageKey = SaveGamesReader("GameTitle")
                    lvi.Text = SaveGamesReader("GameTitle")
                End If
                RepopulateListView()
            End While
            Call ConnectionClose_SAV()
        Catch ex As Exception
        Finally
            Call ConnectionClose_SAV()
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged is raised on both checking and unchecking, so these handlers also run for the
    ''' radio button being cleared. iconSize affects layout at the next OrientIt and is stored by
    ''' ChangeSettings.
    ''' </summary>
    Private Sub IconSize1RDbtn_CheckedChanged(sender As Object, e As EventArgs) Handles IconSize1RDbtn.CheckedChanged
        iconSize = 1
    End Sub
    Private Sub IconSize2RDbtn_CheckedChanged(sender As Object, e As EventArgs) Handles IconSize2RDbtn.CheckedChanged
        iconSize = 2
    End Sub
    Private Sub IconSize3RDbtn_CheckedChanged(sender As Object, e As EventArgs) Handles IconSize3RDbtn.CheckedChanged
        iconSize = 3
    End Sub
    ''' <summary>
    ''' The three view panels turn red when clicked and orange on hover. A click sets the mode flags
    ''' and recomputes sizes through OrientIt; SGList keeps its spacing and items until
    ''' AdjustListViewSpacing and a reload run, and Save Settings stores the choice.
    ''' </summary>
    Private Sub IconViewPn_Click(sender As Object, e As EventArgs) Handles IconViewPn.Click
        sender.BackColor = Color.Red
        iconView = True
        Call IconThumbnails()
    End Sub
    Private Sub Orientation2Pn_Click(sender As Object, e As EventArgs) Handles Orientation2Pn.Click
        sender.BackColor = Color.Red
        Portrait = True
        iconView = False
        Call IconThumbnails()
    End Sub
    Private Sub OrientationPn_Click(sender As Object, e As EventArgs) Handles OrientationPn.Click
        sender.BackColor = Color.Red
        Portrait = False
        iconView = False
        Call IconThumbnails()
    End Sub
    Sub IconThumbnails()
        OrientIt()
    End Sub
    ''' <summary>
    ''' Reads the Settings row with SettingsID 1 into the mode fields and the settings-panel
    ''' controls. Setting a checkbox to a value different from its current state raises its
    ''' CheckedChanged handler here; for showAllGamesChk that loads the game list early. Any error
    ''' is swallowed, leaving the current values, and Finally closes the connection.
    ''' </summary>
    Sub CoverOrientation()
        Try
            Call Connectsetting_SET()
            CMD_SET = New OleDbCommand("select * from Settings WHERE SettingsID=1", STRCON_SET)
            DR_SET = CMD_SET.ExecuteReader
            While DR_SET.Read
                Portrait = DR_SET("Portrait")
                iconView = DR_SET("iconView")
                ' This fires ShowPlayerInfoChk_CheckedChanged. It does nothing at load because
                ' iniSPS is still False.
                ShowPlayerInfoChk.Checked = DR_SET("ShowPlayerInfo")
                ShowLogoChk.Checked = DR_SET("ShowLogo")
                showAllGames = DR_SET("ShowAllGames")
                showAllGamesChk.Checked = DR_SET("ShowAllGames")
                StartAsMaxChk.Checked = DR_SET("StartAsMax")
                restoreMaximize = DR_SET("StartAsMax")
                iconSize = DR_SET("IconSize")
                LogoPic.Visible = DR_SET("ShowLogo")
                If iconSize = 1 Then
                    IconSize1RDbtn.Checked = True
                ElseIf iconSize = 2 Then
                    IconSize2RDbtn.Checked = True
                ElseIf iconSize = 3 Then
                    IconSize3RDbtn.Checked = True
                End If
            End While
        Catch ex As Exception
        Finally
            Call ConnectionClose_SET()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the mode flags and settings controls back to row 1 in a single UPDATE. Booleans join
    ''' the text as True or False and iconSize as its number, giving for example Portrait=True, ...
    ''' IconSize=2. Errors show a message, and Finally closes the connection.
    ''' </summary>
    Sub ChangeSettings()
        Try
            Call Connectsetting_SET()
            CMD_SET = New OleDbCommand("UPDATE Settings SET Portrait=" & Portrait & "," & "
                                                            IconView=" & iconView & ", " & "
                                                            ShowPlayerInfo=" & ShowPlayerInfoChk.Checked & ", " & "
                                                            ShowAllGames=" & showAllGamesChk.Checked & ", " & "
                                                            StartAsMax=" & StartAsMaxChk.Checked & ", " & "
                                                            IconSize=" & iconSize & ", " & "
                                                            ShowLogo=" & ShowLogoChk.Checked & " WHERE SettingsID=1", STRCON_SET)
            CMD_SET.ExecuteReader()
            Call ConnectionClose_SET()
        Catch ex As Exception
            MsgBox("ChangeSettings: " & ex.Message)
        Finally
            Call ConnectionClose_SET()
        End Try
    End Sub
    ''' <summary>
    ''' Lowers storedTime by 1 each tick without going below 0 and redraws it as hh:mm:ss. When the
    ''' signed-in account name equals the PC name, the user and points labels are blanked on each
    ''' tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        UserLbl.Text = userAccount
        If storedTime > 0 Then
            storedTime = storedTime - 1
        End If
        Call TimerFormat()
        If userAccount = compname Then
            UserLbl.Text = ""
            TotPointsLbl.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Lists the .png and .jpg files directly inside RootPathAnnouncement as names relative to that
    ''' folder, in the order GetFiles returns them. The extension test is case-sensitive, so a file
    ''' ending .PNG or .JPG is left out.
    ''' </summary>
    Sub LoadWallpapers()
        WallpapersCbx.Items.Clear() 'Clears the combobox
        Dim itm As String
        Dim itmext As String
        For Each file As String In System.IO.Directory.GetFiles(RootPathAnnouncement)   'Runs in every file in the list of files in the directory
            itm = file.Replace(RootPathAnnouncement, "")
            Dim extensiontype As New FileInfo(itm)
            itmext = extensiontype.Extension
            If itmext = ".png" Or itmext = ".jpg" Then
                WallpapersCbx.Items.Add(itm)  'Adds the item to the combobox
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows the image at index xWallaper and then advances it, so afterwards xWallaper is the
    ''' 1-based number of the image on screen. Example with three images: at 3 it wraps to 0, index
    ''' 0 is shown and the label reads 1.
    ''' </summary>
    Private Sub RightBtn_Click(sender As Object, e As EventArgs) Handles RightBtn.Click
        If WallpapersCbx.Items.Count = 0 Then Exit Sub
        If xWallaper >= WallpapersCbx.Items.Count Then
            xWallaper = 0
        End If
        If My.Computer.FileSystem.FileExists(RootPathAnnouncement & WallpapersCbx.Items.Item(xWallaper)) Then
            AnnouncementPn.BackgroundImage = Image.FromFile(RootPathAnnouncement & WallpapersCbx.Items.Item(xWallaper))
        End If
        xWallaper += 1
        Label3.Text = xWallaper
    End Sub
    Private Sub LeftBtn_Click(sender As Object, e As EventArgs) Handles LeftBtn.Click
        ' xWallaper is the 1-based number of the image shown, as RightBtn leaves it. It steps back
        ' one and wraps from the first image to the last. Example with three images after RightBtn
        ' has shown index 0 (xWallaper=1): xWallaper becomes 3, the label shows 3, and index 2 is
        ' shown.
        If WallpapersCbx.Items.Count = 0 Then Exit Sub
        If xWallaper <= 1 Then
            xWallaper = WallpapersCbx.Items.Count + 1
        End If
        xWallaper -= 1
        Label3.Text = xWallaper
        If My.Computer.FileSystem.FileExists(RootPathAnnouncement & WallpapersCbx.Items.Item(xWallaper - 1)) Then
            AnnouncementPn.BackgroundImage = Image.FromFile(RootPathAnnouncement & WallpapersCbx.Items.Item(xWallaper - 1))
        End If
    End Sub
    Private Sub LeftBtn_MouseHover(sender As Object, e As EventArgs) Handles LeftBtn.MouseHover
        Me.LeftBtn.ForeColor = Color.Gold
        Me.LeftBtn.BackColor = Color.FromArgb(50, 0, 0, 0)
    End Sub
    Private Sub LeftBtn_MouseLeave(sender As Object, e As EventArgs) Handles LeftBtn.MouseLeave
        Me.LeftBtn.ForeColor = Color.DarkOrange
        Me.LeftBtn.BackColor = Color.FromArgb(25, 25, 25, 25)
    End Sub
    Private Sub RightBtn_MouseHover(sender As Object, e As EventArgs) Handles RightBtn.MouseHover
        Me.RightBtn.ForeColor = Color.Gold
        Me.RightBtn.BackColor = Color.FromArgb(50, 0, 0, 0)
    End Sub
    Private Sub RightBtn_MouseLeave(sender As Object, e As EventArgs) Handles RightBtn.MouseLeave
        Me.RightBtn.ForeColor = Color.DarkOrange
        Me.RightBtn.BackColor = Color.FromArgb(25, 25, 25, 25)
    End Sub
    Private Sub RestoreLbl_Click(sender As Object, e As EventArgs) Handles RestoreLbl.Click
        Call WindowStateRestore()
    End Sub
    ''' <summary>
    ''' Toggles between a normal window and a maximized one, fading in through Timer2. The normal
    ''' size is 86% of the screen, e.g. 1920x1080 gives 1651x929. Setting the size or WindowState
    ''' raises SizeChanged, so LocationAndSizes runs before the rest of this routine; afterwards the
    ''' list is rebuilt, the scrollbar covers are sized and checked, and the spacing for the new
    ''' mode is sent to SGList.
    ''' </summary>
    Sub WindowStateRestore()   'maximize and Restore window
        Me.Opacity = 0
        fadeOpacity = 0
        Me.Timer2.Start()
        If restoreMaximize = False Then
            Me.WindowState = FormWindowState.Normal
            Me.RestoreLbl.ForeColor = Color.DarkOrange
            Me.Width = screenWidth * 0.86
            Me.Height = screenHeight * 0.86
            ' X works out to about 134 at 1920 wide, but setting Location raises LocationChanged,
            ' which recenters the window because no drag is in progress, so the window ends up
            ' centered on both axes.
            Me.Location = New Point(((screenWidth - Me.Width) / 2), 0)
            If Portrait Then
                Call RestorePortrait()
            ElseIf Portrait = False Then
                Call RestoreLandscape()
            End If
            restoreMaximize = True
        ElseIf restoreMaximize = True Then
            Me.WindowState = FormWindowState.Maximized
            Me.RestoreLbl.ForeColor = Color.Gray
            If Portrait Then
                Call MaximizePortrait()
            ElseIf Portrait = False Then
                Call MaximizeLandscape()
            End If
            restoreMaximize = False
        End If
        AnnouncementPn.Visible = False
        CategoryView()
        ScrollbarsSizes()
        CheckScrollBars()
        AdjustListViewSpacing()
    End Sub
    ''' <summary>
    ''' Lays the form out from its current size, mostly as fractions of width and height.
    ''' ScrollbarsSizes must run before SGList is placed, since its X includes the vertical cover
    ''' width: at 1920x1080 the cover is 29 wide and SGList lands at (394, 329) with size 1165x702.
    ''' The list and search controls hidden here are shown again by VisibleAll or CategoryView.
    ''' ShowPlayerSwitch runs last and widens SGList when player info is hidden.
    ''' </summary>
    Sub LocationAndSizes()
        '       Logo  Picture  Resizing
        LogoPic.Width = Me.Width * 0.155
        LogoPic.Height = Me.Height * 0.275
        LogoPic.Location = New Point(15, 10)
        'Hide All items before Settings
        SGList.Visible = False
        SearchBoxTx.Visible = False
        SearchBarPn.Visible = False
        SearchGamesLbl.Visible = False
        GameIconsFramePn.Visible = False
        '       Close  Button  Resizing
        CloseLbl.Location = New Point(Me.Width - CloseLbl.Width, 0)
        RestoreLbl.Location = New Point(Me.Width - CloseLbl.Width - RestoreLbl.Width, 0)
        MinimizeLbl.Location = New Point((Me.Width - CloseLbl.Width - RestoreLbl.Width - MinimizeLbl.Width), -5)
        ScrollbarsSizes()
        SGList.Location = New Point(CoverVSCbarPn.Width + (Me.Width * 0.1903), Me.Height * 0.305)   'icon list location
        SGList.Width = Me.Width * 0.607                                                             'icon list width and height
        SGList.Height = Me.Height * 0.65
        SGListAll.Location = SGList.Location
        SGListAll.Width = SGList.Width
        SGListAll.Height = SGList.Height
        TransferItems(SGListAll, SGList)
        SGList.Refresh()
        SGListAll.Refresh()
        Call RightDisplay()
        Call ButtonLocations()
        AnnouncementPn.Location = SGList.Location
        AnnouncementPn.Width = SGList.Width
        AnnouncementPn.Height = SGList.Height
        AnnouncementNavPan.Location = New Point(0, SGList.Height - (AnnouncementNavPan.Height + 10))
        'Search bar location
        SearchGamesLbl.Location = New Point(Me.Width * 0.011, Me.Height * 0.95)
        SearchBoxTx.Width = Me.Width * 0.1
        SearchBarPn.Width = Me.Width * 0.11
        SearchBoxTx.Location = New Point(SearchGamesLbl.Location.X + SearchGamesLbl.Width + 7, SearchGamesLbl.Location.Y - 3)
        SearchBarPn.Location = New Point(SearchBoxTx.Location.X - 8, SearchBoxTx.Location.Y - 5)

        GameIconsFramePn.Height = Me.Height * 0.72
        GameIconsFramePn.Location = New Point(SGList.Location.X - (Me.Width * 0.02), SGList.Location.Y - (Me.Width * 0.025))
        'Bottom Toolbar
        BottomToolPan.Width = Me.Width * 0.14
        BottomToolPan.Height = Me.Height * 0.065
        BottomToolPan.Location = New Point(Me.Width - BottomToolPan.Width, Me.Height - BottomToolPan.Height)

        'Player and timerinfo hide or show
        Call ShowPlayerSwitch()
    End Sub
    ''' <summary>
    ''' Cover sizes use larger fractions for small windows: width up to 1044 gives 2.4% for the
    ''' vertical cover, wider gives 1.5%; height up to 750 gives 3.2% for the horizontal cover,
    ''' taller gives 2.25%. Example: 1024x768 gives a vertical cover 25 wide and a horizontal one 17
    ''' high.
    ''' </summary>
    Sub ScrollbarsSizes()
        If Me.Width <= 1044 Then              'Landscape 1024x768
            CoverVSCbarPn.Width = Me.Width * 0.024
        Else
            CoverVSCbarPn.Width = Me.Width * 0.015
        End If
        If Me.Height <= 750 Then
            CoverHSCbarPn.Height = Me.Height * 0.032
        Else
            CoverHSCbarPn.Height = Me.Height * 0.0225
        End If
    End Sub
    ''' <summary>
    ''' Shows a cover panel only while SGList's matching scrollbar style bit is set, bringing it to
    ''' the front so the scrollbar lies under it.
    ''' </summary>
    Private Sub CheckScrollBars()
        If IsVerticalScrollBarVisible(SGList) Then
            CoverVSCbarPn.Visible = True
            CoverVSCbarPn.BringToFront()
        Else
            CoverVSCbarPn.Visible = False
        End If
        If IsHorizontalScrollBarVisible(SGList) Then
            CoverHSCbarPn.Visible = True
            CoverHSCbarPn.BringToFront()
        Else
            CoverHSCbarPn.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Places the time, PC name and player statistics in the right-hand column. The time, PC name,
    ''' user and caption fonts scale with width, e.g. 1920 wide gives a 41.1 point time font, while
    ''' the rank, level and points values stay at 12 points.
    ''' </summary>
    Sub RightDisplay()
        'Remaining time resizing and location
        RemainingTimeLbl.Width = Me.Width * 0.151
        RemainingTimeLbl.Height = Me.Height * 0.088
        RemainingTimeLbl.Location = New Point(Me.Width * 0.8355, Me.Height * 0.308)
        'remaining time panel resizing and location
        TimeRemainingPan.Width = Me.Width * 0.165
        TimeRemainingPan.Height = Me.Height * 0.159
        TimeRemainingPan.Location = New Point(Me.Width * 0.8277, (Me.Height * 0.3425) - 55)
        'remaining time font resize
        RemainingTimeLbl.Font = New Font("Eras Bold ITC", Me.Width * 0.0214, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'PC name text resizing and location
        PCnameLbl.Width = Me.Width * 0.1297
        PCnameLbl.Height = Me.Height * 0.09
        PCnameLbl.Location = New Point(Me.Width * 0.84579, Me.Height * 0.507)

        ' PC number Panel resize
        PCnameLbl.Font = New Font("Android y", Me.Width * 0.027, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        PCNumberPan.Width = Me.Width * 0.147
        PCNumberPan.Height = Me.Height * 0.159
        PCNumberPan.Location = New Point(Me.Width * 0.836, Me.Height * 0.47)
        'Player Name Resize
        UserLbl.Width = Me.Width * 0.143
        UserLbl.Height = Me.Height * 0.045
        UserLbl.Location = New Point(Me.Width * 0.839, Me.Height * 0.707)
        'player name Font Resize
        UserLbl.Font = New Font("Bauhaus 93", Me.Width * 0.014, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'RANK
        RankLabel.Width = Me.Width * 0.043
        RankLabel.Height = Me.Height * 0.03
        ' Rank, level and points rows stack under UserLbl, each starting at the bottom of the row
        ' above, so changing one height moves the rows below it.
        RankLabel.Location = New Point(UserLbl.Location.X, UserLbl.Location.Y + UserLbl.Height)    'rank  location
        RankLabel.Font = New Font("Showcard Gothic", Me.Width * 0.007, FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
        RankLbl.Width = Me.Width * 0.1
        RankLbl.Height = RankLabel.Height
        RankLbl.Location = New Point(RankLabel.Location.X + RankLabel.Width, RankLabel.Location.Y) 'rank value location
        RankLbl.Font = New Font("Bernard MT Condensed", 12, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'LEVEL
        LevLbl.Width = Me.Width * 0.043
        LevLbl.Height = RankLabel.Height
        LevLbl.Location = New Point(RankLabel.Location.X, RankLabel.Location.Y + RankLabel.Height)    'level  label location
        LevLbl.Font = New Font("Showcard Gothic", Me.Width * 0.007, FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
        LevelLbl.Width = Me.Width * 0.1
        LevelLbl.Height = LevLbl.Height
        LevelLbl.Location = New Point(LevLbl.Location.X + LevLbl.Width, LevLbl.Location.Y) 'level value location
        LevelLbl.Font = New Font("Bernard MT Condensed", 12, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'Points My
        MyPointsLbl.Width = Me.Width * 0.065
        MyPointsLbl.Height = RankLabel.Height
        MyPointsLbl.Location = New Point(LevLbl.Location.X, LevLbl.Location.Y + LevLbl.Height) 'points  location
        MyPointsLbl.Font = New Font("Showcard Gothic", Me.Width * 0.007, FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
        'Total Points
        TotPointsLbl.Width = Me.Width * 0.078
        TotPointsLbl.Height = MyPointsLbl.Height
        TotPointsLbl.Location = New Point(MyPointsLbl.Location.X + MyPointsLbl.Width, MyPointsLbl.Location.Y) 'total points location 
        TotPointsLbl.Font = New Font("LED Calculator", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        'Player stat Panel
        PlayerStatPan.Width = Me.Width * 0.16
        PlayerStatPan.Height = Me.Height * 0.259
        PlayerStatPan.Location = New Point(Me.Width * 0.83, Me.Height * 0.662)
    End Sub

    ''' <summary>
    ''' Vertical pitch between category buttons, as a multiple of button height.
    ''' </summary>
    Dim buttonSpacing As Double = 1.25
    ''' <summary>
    ''' Gives the six category buttons one font, width and height, then stacks them down the left
    ''' side. Example at 1920x1080: each is 288x83, the first at (40, 335) and the next at Y 439,
    ''' since 335 + 83*1.25 = 438.75.
    ''' </summary>
    Sub ButtonLocations()
        OnlineGamesBtn.Font = New Font("Bauhaus 93", Me.Width * 0.012, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        OfflineGamesBtn.Font = OnlineGamesBtn.Font
        InternetBtn.Font = OnlineGamesBtn.Font
        ApplicationBtn.Font = OnlineGamesBtn.Font
        MiniGamesBtn.Font = OnlineGamesBtn.Font
        AllBtn.Font = OnlineGamesBtn.Font
        OnlineGamesBtn.Width = Me.Width * 0.15 ' Textbox and Button 1 sizes and location
        OfflineGamesBtn.Width = OnlineGamesBtn.Width
        InternetBtn.Width = OnlineGamesBtn.Width
        ApplicationBtn.Width = OnlineGamesBtn.Width
        MiniGamesBtn.Width = OnlineGamesBtn.Width
        AllBtn.Width = OnlineGamesBtn.Width
        OnlineGamesBtn.Height = Me.Height * 0.077
        OfflineGamesBtn.Height = OnlineGamesBtn.Height
        InternetBtn.Height = OnlineGamesBtn.Height
        ApplicationBtn.Height = OnlineGamesBtn.Height
        MiniGamesBtn.Height = OnlineGamesBtn.Height
        AllBtn.Height = OnlineGamesBtn.Height
        OnlineGamesBtn.Location = New Point(Me.Width * 0.021, Me.Height * 0.31)
        OfflineGamesBtn.Location = New Point(OnlineGamesBtn.Location.X, OnlineGamesBtn.Location.Y + (OnlineGamesBtn.Height * buttonSpacing))
        InternetBtn.Location = New Point(OfflineGamesBtn.Location.X, OfflineGamesBtn.Location.Y + (OfflineGamesBtn.Height * buttonSpacing))
        ApplicationBtn.Location = New Point(InternetBtn.Location.X, InternetBtn.Location.Y + (InternetBtn.Height * buttonSpacing))
        MiniGamesBtn.Location = New Point(ApplicationBtn.Location.X, ApplicationBtn.Location.Y + (ApplicationBtn.Height * buttonSpacing))
        AllBtn.Location = New Point(MiniGamesBtn.Location.X, MiniGamesBtn.Location.Y + (MiniGamesBtn.Height * buttonSpacing))
    End Sub
    ''' <summary>
    ''' Any move not made by dragging, including Location assignments in code, recenters the window
    ''' on the screen.
    ''' </summary>
    Private Sub GSGameMenu_LocationChanged(sender As Object, e As EventArgs) Handles MyBase.LocationChanged
        If Not drag Then
            CenterToScreen()
        End If
    End Sub
    Sub VisibleAll()
        SearchGamesLbl.Visible = True
        SearchBoxTx.Visible = True
        Orientation2Pn.Visible = True
        OrientationPn.Visible = True
        SGList.Visible = True
        SearchBoxTx.Visible = True
        SearchBarPn.Visible = True
        SearchGamesLbl.Visible = True
        GameIconsFramePn.Visible = True
        OnlineGamesBtn.Visible = True
        OfflineGamesBtn.Visible = True
        InternetBtn.Visible = True
        ApplicationBtn.Visible = True
        MiniGamesBtn.Visible = True
        AllBtn.Visible = True
        SearchBarPn.Visible = True
        OnlineGamesBtn.Visible = True
        OfflineGamesBtn.Visible = True
        InternetBtn.Visible = True
        ApplicationBtn.Visible = True
        MiniGamesBtn.Visible = True
        AllBtn.Visible = True
        RestoreLbl.Visible = True
        CloseLbl.Visible = True
    End Sub
    ''' <summary>
    ''' Audio.Play plays in the background and stops any sound already playing, so quick successive
    ''' hovers cut each other short; a missing file is skipped silently.
    ''' </summary>
    Sub dingsound()
        If My.Computer.FileSystem.FileExists(soundpath & "ding.wav") Then
            My.Computer.Audio.Play(soundpath & "ding.wav")
        End If
    End Sub
    Sub clicksound()
        If My.Computer.FileSystem.FileExists(soundpath & "click.wav") Then
            My.Computer.Audio.Play(soundpath & "click.wav")
        End If
    End Sub
    ''' <summary>
    ''' Sounds come from Sounds\default under the application's startup folder.
    ''' </summary>
    Private soundpath As String = System.Windows.Forms.Application.StartupPath + "\Sounds\default\"

    Private Sub SGList_ItemMouseHover(sender As Object, e As ListViewItemMouseHoverEventArgs) Handles SGList.ItemMouseHover
        dingsound()
    End Sub
    ''' <summary>
    ''' Reads AdminLvl for the user from TBLLOGIN and shows SettingsBtn only for level 3. When no
    ''' row matches or the query fails, it returns early and leaves SettingsBtn as it was.
    ''' </summary>
    Sub CheckCred(username As String)
        Try
            Call Connectdbase()
            CMD = New OleDbCommand("SELECT * FROM TBLLOGIN WHERE USER_NAME=?", STRCON)
            CMD.Parameters.AddWithValue("@USER_NAME", If(username, ""))
            CurrentReader = CMD.ExecuteReader
            If CurrentReader.Read Then
                MemberLvlText = CurrentReader("AdminLvl")
            Else
                Call ConnectionClose()
                Exit Sub
            End If
            Call ConnectionClose()
        Catch ex As Exception
            Call ConnectionClose()
            Exit Sub
        End Try
        If MemberLvlText = 3 Then
            SettingsBtn.Visible = True
        Else
            SettingsBtn.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Admin level read by CheckCred; it stays 0 until a row is found.
    ''' </summary>
    Private MemberLvlText As Integer = 0
    Private Sub Settings_Click(sender As Object, e As EventArgs) Handles SettingsBtn.Click
        SettingsPan.Visible = True
    End Sub

    Private Sub CloseSettingsPan_Click(sender As Object, e As EventArgs) Handles CloseSettingsPan.Click
        SettingsPan.Visible = False
    End Sub
    ''' <summary>
    ''' iniSPS is set only by ShowTimerPlayerInfo, so this box has no live effect until the layout
    ''' has once run with it checked.
    ''' </summary>
    Private Sub ShowPlayerInfoChk_CheckedChanged(sender As Object, e As EventArgs) Handles ShowPlayerInfoChk.CheckedChanged
        If iniSPS = True Then
            Call ShowPlayerSwitch()
        End If
    End Sub
    ''' <summary>
    ''' Resizes the list area for showing or hiding the player column, then aligns the scrollbar
    ''' covers with SGList's new bounds.
    ''' </summary>
    Sub ShowPlayerSwitch()
        If ShowPlayerInfoChk.Checked = True Then
            Call ShowTimerPlayerInfo()
        ElseIf ShowPlayerInfoChk.Checked = False Then
            Call HideTimerPlayerInfo()
        End If
        ScrollBarsFixer()
    End Sub
    ''' <summary>
    ''' Places the vertical cover along SGList's right edge and the horizontal cover along its
    ''' bottom edge, each as long as that edge; the other coordinate comes from SGListAll, which
    ''' LocationAndSizes keeps at SGList's location.
    ''' </summary>
    Sub ScrollBarsFixer()
        CoverVSCbarPn.Height = SGList.Height
        CoverVSCbarPn.Location = New Point(SGList.Location.X + SGList.Width - CoverVSCbarPn.Width, SGListAll.Location.Y)
        CoverHSCbarPn.Width = SGList.Width
        CoverHSCbarPn.Location = New Point(SGListAll.Location.X, SGList.Location.Y + SGList.Height - CoverHSCbarPn.Height)
    End Sub
    ''' <summary>
    ''' Gives the space of the hidden player column to the list: at 1920 wide SGList becomes 1475
    ''' instead of 1165, and the frame 80.6% of the width.
    ''' </summary>
    Sub HideTimerPlayerInfo()
        SGList.Width = Me.Width * 0.768
        RemainingTimeLbl.Visible = False
        TimeRemainingPan.Visible = False
        PCnameLbl.Visible = False
        PCNumberPan.Visible = False
        UserLbl.Visible = False
        RankLabel.Visible = False
        RankLbl.Visible = False
        LevLbl.Visible = False
        LevelLbl.Visible = False
        MyPointsLbl.Visible = False
        TotPointsLbl.Visible = False
        PlayerStatPan.Visible = False
        AnnouncementPn.Width = SGList.Width
        GameIconsFramePn.Width = Me.Width * 0.806
    End Sub
    Dim playerInfoShow As Boolean = False
    ''' <summary>
    ''' Restores the narrower list and arms iniSPS so later checkbox changes run ShowPlayerSwitch
    ''' again. It sets widths only; PlayerInfo makes the labels visible.
    ''' </summary>
    Sub ShowTimerPlayerInfo()
        playerInfoShow = True
        SGList.Width = Me.Width * 0.607
        AnnouncementPn.Width = SGList.Width
        GameIconsFramePn.Width = Me.Width * 0.635            'game list panel width
        iniSPS = True
    End Sub
    Dim iniSPS As Boolean = False
    Sub PlayerInfo()
        RemainingTimeLbl.Visible = True
        TimeRemainingPan.Visible = True
        PCnameLbl.Visible = True
        PCNumberPan.Visible = True
        UserLbl.Visible = True
        RankLabel.Visible = True
        RankLbl.Visible = True
        LevLbl.Visible = True
        LevelLbl.Visible = True
        MyPointsLbl.Visible = True
        TotPointsLbl.Visible = True
        PlayerStatPan.Visible = True
    End Sub

    Private Sub CloseLbl_MouseHover(sender As Object, e As EventArgs) Handles CloseLbl.MouseHover
        CloseLbl.ForeColor = Color.Gold
        CloseLbl.BackColor = Color.FromArgb(50, 0, 0, 0)
    End Sub

    Private Sub CloseLbl_MouseLeave(sender As Object, e As EventArgs) Handles CloseLbl.MouseLeave
        CloseLbl.ForeColor = Color.DarkOrange
        CloseLbl.BackColor = Color.FromArgb(25, 25, 25, 25)
    End Sub

    ''' <summary>
    ''' Settings take effect through a restart: ClearLogo releases the logo, the values are saved,
    ''' and Application.Restart starts a new instance whose Load reads them.
    ''' </summary>
    Private Sub SaveSettingsBtn_Click(sender As Object, e As EventArgs) Handles SaveSettingsBtn.Click
        Call ClearLogo()
        Call ChangeSettings()
        SettingsPan.Visible = False
        Application.Restart()
    End Sub

    ''' <summary>
    ''' Reloads SGListAll right away with the new filter.
    ''' </summary>
    Private Sub showAllGamesChk_CheckedChanged(sender As Object, e As EventArgs) Handles showAllGamesChk.CheckedChanged
        If showAllGamesChk.Checked = True Then
            showAllGames = True
        ElseIf showAllGamesChk.Checked = False Then
            showAllGames = False
        End If
        LoadSaveGameList()
    End Sub
    Private Sub CloseLbl_Click(sender As Object, e As EventArgs) Handles CloseLbl.Click
        Call ClearLogo()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Disposes LogoPic only when it has no background image, clearing its animated image first.
    ''' </summary>
    Sub ClearLogo()
        If IsNothing(LogoPic.BackgroundImage) Then
            LogoPic.Visible = False
            LogoPic.Image = Nothing
            LogoPic.Dispose()
        End If
    End Sub
    Private Sub GSGameMenu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The time that Timer1 counts down is written back, once Loadables has read it and started it.
        If Timer1.Enabled Then Call updateStoredTimeDb()
        LogoPic.Image = Nothing
        LogoPic.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' A chosen .jpg or .png, matched regardless of case, is re-encoded as PNG into GameMenu.png in
    ''' the main theme folder and shown from there. The current background is disposed before the
    ''' dialog opens; after an earlier change it was loaded from GameMenu.png, and Image.FromFile
    ''' keeps that file open until disposal, which would stop the conversion from writing it.
    ''' </summary>
    Private Sub ChangeWallaperBtn_Click(sender As Object, e As EventArgs) Handles ChangeWallaperBtn.Click
        Using openFileDialog As New OpenFileDialog()
            openFileDialog.Filter = "Image Files|*.png;*.jpg"
            openFileDialog.Title = "Select Background Image"
            If Me.BackgroundImage IsNot Nothing Then
                Me.BackgroundImage.Dispose() ' Dispose of the previous background image
                Me.BackgroundImage = Nothing
            End If
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                Dim selectedImagePath As String = openFileDialog.FileName
                Dim extension As String = Path.GetExtension(selectedImagePath).ToLower
                If extension = ".jpg" Or extension = ".png" Then
                    Dim outputPNGPath As String = RootPathMainTheme & "GameMenu.png"
                    ' Convert JPG to PNG and save if necessary
                    Call ConvertJPGtoPNG(selectedImagePath, outputPNGPath)
                    Call ChangeWallpaperPNG(outputPNGPath)
                ElseIf extension = ".png" Then
                    Call ChangeWallpaperPNG(selectedImagePath)
                End If
            End If
        End Using
        SettingsPan.Visible = False
    End Sub
    ''' <summary>
    ''' Using disposes the source image, releasing the file that Image.FromFile holds open; saving
    ''' with the Png format re-encodes any readable image, not only JPEG.
    ''' </summary>
    Private Sub ConvertJPGtoPNG(jpgPath As String, pngPath As String)
        Try
            Using img As Image = Image.FromFile(jpgPath)
                img.Save(pngPath, System.Drawing.Imaging.ImageFormat.Png)
            End Using
        Catch ex As Exception
            MessageBox.Show("Error converting JPG to PNG: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Stretches the image over the whole form. Image.FromFile keeps the file open while this
    ''' background exists, so callers release it before writing that file again.
    ''' </summary>
    Private Sub ChangeWallpaperPNG(ImagePath As String)
        Try
            If Me.BackgroundImage IsNot Nothing Then
                Me.BackgroundImage.Dispose() ' Dispose of the previous background image
                Me.BackgroundImage = Nothing
            End If
            If File.Exists(ImagePath) Then
                Me.BackgroundImage = Image.FromFile(ImagePath)
                Me.BackgroundImageLayout = ImageLayout.Stretch
            Else
                MessageBox.Show("File not found!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the last command-line argument that starts with a dash, drops the dash and splits it
    ''' on semicolons: last field is a Boolean quick-run flag, the one before it the game hash, the
    ''' one before that the points. Example: -5;ABC;True gives points 5, hash ABC and quick run
    ''' True, which reads the stored time again. With no such argument the empty string splits into
    ''' one empty field whose Boolean conversion throws; that error is swallowed, as is one from too
    ''' few fields.
    ''' </summary>
    Sub checkarguments()
        Dim targs As String = "-"
        Dim largs As String = ""
        Dim quickrun As Boolean
        Try
            For Each arg As String In My.Application.CommandLineArgs
                If arg.ToLower.StartsWith(targs) Then
                    largs = arg.Remove(0, targs.Length)
                End If
            Next
            Dim teststr As String() = largs.Split(";")
            quickrun = teststr(teststr.Length - 1)
            Dim hashgame As String = teststr(teststr.Length - 2)
            Dim pointback As String = teststr(teststr.Length - 3)
            If quickrun = True Then
                Call checkStoredTimeDb()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same field layout as checkarguments, but every dash anywhere in the text is removed
    ''' first, so a hash containing dashes loses them. Conversion and index errors show a message.
    ''' </summary>
    Sub LoadFile(filename As String)
        Try
            filename = filename.Replace("-", Nothing)
            Dim separateargs As String() = filename.Split(";")
            Dim quickrun As String = separateargs(separateargs.Length - 1)
            Dim gamehash As String = separateargs(separateargs.Length - 2)
            Dim pointsback As String = separateargs(separateargs.Length - 3)
            If quickrun = True Then
                Call checkStoredTimeDb()
            End If
        Catch ex As Exception
            MsgBox("LoadFile: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rechecks the scrollbar covers on each tick and stops itself once the counter reaches 10,
    ''' giving about ten checks each time SelectedBtn starts it.
    ''' </summary>
    Private Sub hidescrollbarstimer_Tick(sender As Object, e As EventArgs) Handles hidescrollbarstimer.Tick
        If hidescrollbarsCD >= 10 Then
            hidescrollbarstimer.Stop()
            hidescrollbarsCD = 0
        End If
        Call CheckScrollBars()
        hidescrollbarsCD += 1
    End Sub
    Dim hidescrollbarsCD As Integer = 0
    ''' <summary>
    ''' Hovering any of the three view panels turns all three orange, replacing the red left by a
    ''' click.
    ''' </summary>
    Private Sub IconViewPn_MouseHover(sender As Object, e As EventArgs) Handles Orientation2Pn.MouseHover, OrientationPn.MouseHover, IconViewPn.MouseHover
        IconViewPn.BackColor = Color.Orange
        Orientation2Pn.BackColor = Color.Orange
        OrientationPn.BackColor = Color.Orange
    End Sub
End Class
