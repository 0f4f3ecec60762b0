<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GSGameMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GSGameMenu))
        Me.SGList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GameHashLbl = New System.Windows.Forms.Label()
        Me.GameTitleLbl = New System.Windows.Forms.Label()
        Me.CategoryLbl = New System.Windows.Forms.Label()
        Me.SGListAll = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchBoxTx = New System.Windows.Forms.TextBox()
        Me.OrientationPn = New System.Windows.Forms.Panel()
        Me.Orientation2Pn = New System.Windows.Forms.Panel()
        Me.UserLbl = New System.Windows.Forms.Label()
        Me.RemainingTimeLbl = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PCnameLbl = New System.Windows.Forms.Label()
        Me.TotPointsLbl = New System.Windows.Forms.Label()
        Me.CloseLbl = New System.Windows.Forms.Label()
        Me.SearchGamesLbl = New System.Windows.Forms.Label()
        Me.CoverVSCbarPn = New System.Windows.Forms.Panel()
        Me.MyPointsLbl = New System.Windows.Forms.Label()
        Me.AnnouncementPn = New System.Windows.Forms.Panel()
        Me.AnnouncementNavPan = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LeftBtn = New System.Windows.Forms.Label()
        Me.RightBtn = New System.Windows.Forms.Label()
        Me.WallpapersCbx = New System.Windows.Forms.ComboBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.RestoreLbl = New System.Windows.Forms.Label()
        Me.MinimizeLbl = New System.Windows.Forms.Label()
        Me.RankLabel = New System.Windows.Forms.Label()
        Me.LevLbl = New System.Windows.Forms.Label()
        Me.RankLbl = New System.Windows.Forms.Label()
        Me.LevelLbl = New System.Windows.Forms.Label()
        Me.SettingsBtn = New System.Windows.Forms.Label()
        Me.SettingsPan = New System.Windows.Forms.Panel()
        Me.ChangeWallaperBtn = New System.Windows.Forms.Button()
        Me.StartAsMaxChk = New System.Windows.Forms.CheckBox()
        Me.ShowLogoChk = New System.Windows.Forms.CheckBox()
        Me.showAllGamesChk = New System.Windows.Forms.CheckBox()
        Me.ShowPlayerInfoChk = New System.Windows.Forms.CheckBox()
        Me.SaveSettingsBtn = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IconSize3RDbtn = New System.Windows.Forms.RadioButton()
        Me.IconSize2RDbtn = New System.Windows.Forms.RadioButton()
        Me.IconSize1RDbtn = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IconViewPn = New System.Windows.Forms.Panel()
        Me.CloseSettingsPan = New System.Windows.Forms.Label()
        Me.CoverHSCbarPn = New System.Windows.Forms.Panel()
        Me.PlayerStatPan = New System.Windows.Forms.Panel()
        Me.PCNumberPan = New System.Windows.Forms.Panel()
        Me.GameIconsFramePn = New System.Windows.Forms.Panel()
        Me.SearchBarPn = New System.Windows.Forms.Panel()
        Me.hidescrollbarstimer = New System.Windows.Forms.Timer(Me.components)
        Me.BottomToolPan = New System.Windows.Forms.Panel()
        Me.TimeRemainingPan = New System.Windows.Forms.Panel()
        Me.LogoPic = New System.Windows.Forms.PictureBox()
        Me.AllBtn = New System.Windows.Forms.Button()
        Me.MiniGamesBtn = New System.Windows.Forms.Button()
        Me.ApplicationBtn = New System.Windows.Forms.Button()
        Me.InternetBtn = New System.Windows.Forms.Button()
        Me.OfflineGamesBtn = New System.Windows.Forms.Button()
        Me.OnlineGamesBtn = New System.Windows.Forms.Button()
        Me.AnnouncementPn.SuspendLayout()
        Me.AnnouncementNavPan.SuspendLayout()
        Me.SettingsPan.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SGList
        '
        Me.SGList.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.SGList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SGList.AutoArrange = False
        Me.SGList.BackColor = System.Drawing.Color.Black
        Me.SGList.BackgroundImageTiled = True
        Me.SGList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SGList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.SGList.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SGList.ForeColor = System.Drawing.Color.LavenderBlush
        Me.SGList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.SGList.HideSelection = False
        Me.SGList.LargeImageList = Me.ImageList1
        Me.SGList.Location = New System.Drawing.Point(294, 234)
        Me.SGList.Margin = New System.Windows.Forms.Padding(0)
        Me.SGList.MultiSelect = False
        Me.SGList.Name = "SGList"
        Me.SGList.Size = New System.Drawing.Size(1178, 600)
        Me.SGList.TabIndex = 1
        Me.SGList.TileSize = New System.Drawing.Size(190, 110)
        Me.SGList.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(84, 123)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'GameHashLbl
        '
        Me.GameHashLbl.AutoSize = True
        Me.GameHashLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GameHashLbl.Location = New System.Drawing.Point(749, 25)
        Me.GameHashLbl.Name = "GameHashLbl"
        Me.GameHashLbl.Size = New System.Drawing.Size(30, 13)
        Me.GameHashLbl.TabIndex = 2
        Me.GameHashLbl.Text = "hash"
        Me.GameHashLbl.Visible = False
        '
        'GameTitleLbl
        '
        Me.GameTitleLbl.AutoSize = True
        Me.GameTitleLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GameTitleLbl.Location = New System.Drawing.Point(710, 7)
        Me.GameTitleLbl.Name = "GameTitleLbl"
        Me.GameTitleLbl.Size = New System.Drawing.Size(69, 13)
        Me.GameTitleLbl.TabIndex = 2
        Me.GameTitleLbl.Text = "GameTitleLbl"
        Me.GameTitleLbl.Visible = False
        '
        'CategoryLbl
        '
        Me.CategoryLbl.AutoSize = True
        Me.CategoryLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CategoryLbl.Location = New System.Drawing.Point(710, 25)
        Me.CategoryLbl.Name = "CategoryLbl"
        Me.CategoryLbl.Size = New System.Drawing.Size(48, 13)
        Me.CategoryLbl.TabIndex = 8
        Me.CategoryLbl.Text = "category"
        Me.CategoryLbl.Visible = False
        '
        'SGListAll
        '
        Me.SGListAll.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.SGListAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SGListAll.AutoArrange = False
        Me.SGListAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.SGListAll.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SGListAll.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.SGListAll.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SGListAll.ForeColor = System.Drawing.Color.Lavender
        Me.SGListAll.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.SGListAll.HideSelection = False
        Me.SGListAll.LargeImageList = Me.ImageList1
        Me.SGListAll.Location = New System.Drawing.Point(1431, 571)
        Me.SGListAll.Margin = New System.Windows.Forms.Padding(0)
        Me.SGListAll.MultiSelect = False
        Me.SGListAll.Name = "SGListAll"
        Me.SGListAll.Size = New System.Drawing.Size(1178, 600)
        Me.SGListAll.TabIndex = 13
        Me.SGListAll.TileSize = New System.Drawing.Size(190, 110)
        Me.SGListAll.UseCompatibleStateImageBehavior = False
        Me.SGListAll.Visible = False
        '
        'SearchBoxTx
        '
        Me.SearchBoxTx.BackColor = System.Drawing.Color.Black
        Me.SearchBoxTx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SearchBoxTx.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBoxTx.ForeColor = System.Drawing.Color.OrangeRed
        Me.SearchBoxTx.Location = New System.Drawing.Point(889, 24)
        Me.SearchBoxTx.MaxLength = 100
        Me.SearchBoxTx.Name = "SearchBoxTx"
        Me.SearchBoxTx.Size = New System.Drawing.Size(158, 20)
        Me.SearchBoxTx.TabIndex = 14
        Me.SearchBoxTx.Visible = False
        '
        'OrientationPn
        '
        Me.OrientationPn.BackColor = System.Drawing.Color.Orange
        Me.OrientationPn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OrientationPn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OrientationPn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OrientationPn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrientationPn.Location = New System.Drawing.Point(201, 57)
        Me.OrientationPn.Name = "OrientationPn"
        Me.OrientationPn.Size = New System.Drawing.Size(102, 73)
        Me.OrientationPn.TabIndex = 16
        Me.OrientationPn.Visible = False
        '
        'Orientation2Pn
        '
        Me.Orientation2Pn.BackColor = System.Drawing.Color.Orange
        Me.Orientation2Pn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Orientation2Pn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Orientation2Pn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Orientation2Pn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Orientation2Pn.Location = New System.Drawing.Point(103, 45)
        Me.Orientation2Pn.Name = "Orientation2Pn"
        Me.Orientation2Pn.Size = New System.Drawing.Size(79, 109)
        Me.Orientation2Pn.TabIndex = 17
        Me.Orientation2Pn.Visible = False
        '
        'UserLbl
        '
        Me.UserLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLbl.BackColor = System.Drawing.Color.Black
        Me.UserLbl.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLbl.ForeColor = System.Drawing.Color.Khaki
        Me.UserLbl.Location = New System.Drawing.Point(946, 531)
        Me.UserLbl.Margin = New System.Windows.Forms.Padding(0)
        Me.UserLbl.Name = "UserLbl"
        Me.UserLbl.Size = New System.Drawing.Size(150, 27)
        Me.UserLbl.TabIndex = 19
        Me.UserLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UserLbl.Visible = False
        '
        'RemainingTimeLbl
        '
        Me.RemainingTimeLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemainingTimeLbl.BackColor = System.Drawing.Color.Black
        Me.RemainingTimeLbl.Font = New System.Drawing.Font("Eras Bold ITC", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemainingTimeLbl.ForeColor = System.Drawing.Color.DarkOrange
        Me.RemainingTimeLbl.Location = New System.Drawing.Point(956, 264)
        Me.RemainingTimeLbl.Name = "RemainingTimeLbl"
        Me.RemainingTimeLbl.Size = New System.Drawing.Size(217, 64)
        Me.RemainingTimeLbl.TabIndex = 18
        Me.RemainingTimeLbl.Text = "00:00:00"
        Me.RemainingTimeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RemainingTimeLbl.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PCnameLbl
        '
        Me.PCnameLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PCnameLbl.BackColor = System.Drawing.Color.Black
        Me.PCnameLbl.Font = New System.Drawing.Font("Android y", 42.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCnameLbl.ForeColor = System.Drawing.Color.OrangeRed
        Me.PCnameLbl.Location = New System.Drawing.Point(952, 420)
        Me.PCnameLbl.Margin = New System.Windows.Forms.Padding(0)
        Me.PCnameLbl.Name = "PCnameLbl"
        Me.PCnameLbl.Size = New System.Drawing.Size(217, 67)
        Me.PCnameLbl.TabIndex = 20
        Me.PCnameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PCnameLbl.Visible = False
        '
        'TotPointsLbl
        '
        Me.TotPointsLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotPointsLbl.BackColor = System.Drawing.Color.Black
        Me.TotPointsLbl.Font = New System.Drawing.Font("LED Calculator", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotPointsLbl.ForeColor = System.Drawing.Color.Khaki
        Me.TotPointsLbl.Location = New System.Drawing.Point(1029, 608)
        Me.TotPointsLbl.Margin = New System.Windows.Forms.Padding(0)
        Me.TotPointsLbl.Name = "TotPointsLbl"
        Me.TotPointsLbl.Size = New System.Drawing.Size(144, 38)
        Me.TotPointsLbl.TabIndex = 21
        Me.TotPointsLbl.Text = "100.000pts."
        Me.TotPointsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TotPointsLbl.Visible = False
        '
        'CloseLbl
        '
        Me.CloseLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.CloseLbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseLbl.Font = New System.Drawing.Font("Mistral", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseLbl.ForeColor = System.Drawing.Color.DarkOrange
        Me.CloseLbl.Location = New System.Drawing.Point(1129, 10)
        Me.CloseLbl.Name = "CloseLbl"
        Me.CloseLbl.Size = New System.Drawing.Size(39, 38)
        Me.CloseLbl.TabIndex = 22
        Me.CloseLbl.Text = " X "
        Me.CloseLbl.Visible = False
        '
        'SearchGamesLbl
        '
        Me.SearchGamesLbl.AutoSize = True
        Me.SearchGamesLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SearchGamesLbl.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchGamesLbl.ForeColor = System.Drawing.Color.Chocolate
        Me.SearchGamesLbl.Location = New System.Drawing.Point(830, 28)
        Me.SearchGamesLbl.Name = "SearchGamesLbl"
        Me.SearchGamesLbl.Size = New System.Drawing.Size(57, 19)
        Me.SearchGamesLbl.TabIndex = 23
        Me.SearchGamesLbl.Text = "Search:"
        Me.SearchGamesLbl.Visible = False
        '
        'CoverVSCbarPn
        '
        Me.CoverVSCbarPn.BackColor = System.Drawing.Color.Black
        Me.CoverVSCbarPn.Location = New System.Drawing.Point(1077, 59)
        Me.CoverVSCbarPn.Name = "CoverVSCbarPn"
        Me.CoverVSCbarPn.Size = New System.Drawing.Size(10, 10)
        Me.CoverVSCbarPn.TabIndex = 24
        Me.CoverVSCbarPn.Visible = False
        '
        'MyPointsLbl
        '
        Me.MyPointsLbl.BackColor = System.Drawing.Color.Black
        Me.MyPointsLbl.Font = New System.Drawing.Font("Showcard Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyPointsLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.MyPointsLbl.Location = New System.Drawing.Point(1134, 616)
        Me.MyPointsLbl.Name = "MyPointsLbl"
        Me.MyPointsLbl.Size = New System.Drawing.Size(80, 23)
        Me.MyPointsLbl.TabIndex = 25
        Me.MyPointsLbl.Text = "My Points :"
        Me.MyPointsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MyPointsLbl.Visible = False
        '
        'AnnouncementPn
        '
        Me.AnnouncementPn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AnnouncementPn.Controls.Add(Me.AnnouncementNavPan)
        Me.AnnouncementPn.Controls.Add(Me.WallpapersCbx)
        Me.AnnouncementPn.Location = New System.Drawing.Point(926, 83)
        Me.AnnouncementPn.Name = "AnnouncementPn"
        Me.AnnouncementPn.Size = New System.Drawing.Size(200, 100)
        Me.AnnouncementPn.TabIndex = 26
        Me.AnnouncementPn.Visible = False
        '
        'AnnouncementNavPan
        '
        Me.AnnouncementNavPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AnnouncementNavPan.Controls.Add(Me.Label3)
        Me.AnnouncementNavPan.Controls.Add(Me.LeftBtn)
        Me.AnnouncementNavPan.Controls.Add(Me.RightBtn)
        Me.AnnouncementNavPan.Location = New System.Drawing.Point(36, 30)
        Me.AnnouncementNavPan.Margin = New System.Windows.Forms.Padding(0)
        Me.AnnouncementNavPan.Name = "AnnouncementNavPan"
        Me.AnnouncementNavPan.Size = New System.Drawing.Size(125, 36)
        Me.AnnouncementNavPan.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Mistral", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label3.Location = New System.Drawing.Point(51, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 26)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "1"
        '
        'LeftBtn
        '
        Me.LeftBtn.AutoSize = True
        Me.LeftBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LeftBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LeftBtn.Font = New System.Drawing.Font("Mistral", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftBtn.ForeColor = System.Drawing.Color.DarkOrange
        Me.LeftBtn.Location = New System.Drawing.Point(4, 5)
        Me.LeftBtn.Name = "LeftBtn"
        Me.LeftBtn.Size = New System.Drawing.Size(24, 26)
        Me.LeftBtn.TabIndex = 25
        Me.LeftBtn.Text = "<"
        '
        'RightBtn
        '
        Me.RightBtn.AutoSize = True
        Me.RightBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.RightBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RightBtn.Font = New System.Drawing.Font("Mistral", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightBtn.ForeColor = System.Drawing.Color.DarkOrange
        Me.RightBtn.Location = New System.Drawing.Point(96, 5)
        Me.RightBtn.Name = "RightBtn"
        Me.RightBtn.Size = New System.Drawing.Size(24, 26)
        Me.RightBtn.TabIndex = 24
        Me.RightBtn.Text = ">"
        '
        'WallpapersCbx
        '
        Me.WallpapersCbx.FormattingEnabled = True
        Me.WallpapersCbx.Location = New System.Drawing.Point(187, 76)
        Me.WallpapersCbx.Name = "WallpapersCbx"
        Me.WallpapersCbx.Size = New System.Drawing.Size(10, 21)
        Me.WallpapersCbx.TabIndex = 28
        Me.WallpapersCbx.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 15
        '
        'RestoreLbl
        '
        Me.RestoreLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.RestoreLbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RestoreLbl.Font = New System.Drawing.Font("Mistral", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreLbl.ForeColor = System.Drawing.Color.Gray
        Me.RestoreLbl.Location = New System.Drawing.Point(1099, 9)
        Me.RestoreLbl.Name = "RestoreLbl"
        Me.RestoreLbl.Size = New System.Drawing.Size(39, 38)
        Me.RestoreLbl.TabIndex = 61
        Me.RestoreLbl.Text = "❐"
        Me.RestoreLbl.Visible = False
        '
        'MinimizeLbl
        '
        Me.MinimizeLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.MinimizeLbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MinimizeLbl.Font = New System.Drawing.Font("Mistral", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeLbl.ForeColor = System.Drawing.Color.DarkOrange
        Me.MinimizeLbl.Location = New System.Drawing.Point(1059, 0)
        Me.MinimizeLbl.Name = "MinimizeLbl"
        Me.MinimizeLbl.Size = New System.Drawing.Size(39, 38)
        Me.MinimizeLbl.TabIndex = 62
        Me.MinimizeLbl.Text = "_"
        Me.MinimizeLbl.Visible = False
        '
        'RankLabel
        '
        Me.RankLabel.BackColor = System.Drawing.Color.Black
        Me.RankLabel.Font = New System.Drawing.Font("Showcard Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RankLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.RankLabel.Location = New System.Drawing.Point(1134, 558)
        Me.RankLabel.Name = "RankLabel"
        Me.RankLabel.Size = New System.Drawing.Size(80, 23)
        Me.RankLabel.TabIndex = 67
        Me.RankLabel.Text = " Rank: "
        Me.RankLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RankLabel.Visible = False
        '
        'LevLbl
        '
        Me.LevLbl.BackColor = System.Drawing.Color.Black
        Me.LevLbl.Font = New System.Drawing.Font("Showcard Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LevLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.LevLbl.Location = New System.Drawing.Point(1134, 581)
        Me.LevLbl.Name = "LevLbl"
        Me.LevLbl.Size = New System.Drawing.Size(80, 23)
        Me.LevLbl.TabIndex = 68
        Me.LevLbl.Text = " Level: "
        Me.LevLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LevLbl.Visible = False
        '
        'RankLbl
        '
        Me.RankLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RankLbl.BackColor = System.Drawing.Color.Black
        Me.RankLbl.Font = New System.Drawing.Font("Bernard MT Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RankLbl.ForeColor = System.Drawing.Color.Green
        Me.RankLbl.Location = New System.Drawing.Point(1029, 558)
        Me.RankLbl.Margin = New System.Windows.Forms.Padding(0)
        Me.RankLbl.Name = "RankLbl"
        Me.RankLbl.Size = New System.Drawing.Size(150, 27)
        Me.RankLbl.TabIndex = 69
        Me.RankLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RankLbl.Visible = False
        '
        'LevelLbl
        '
        Me.LevelLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevelLbl.BackColor = System.Drawing.Color.Black
        Me.LevelLbl.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LevelLbl.ForeColor = System.Drawing.Color.Green
        Me.LevelLbl.Location = New System.Drawing.Point(1051, 580)
        Me.LevelLbl.Margin = New System.Windows.Forms.Padding(0)
        Me.LevelLbl.Name = "LevelLbl"
        Me.LevelLbl.Size = New System.Drawing.Size(150, 27)
        Me.LevelLbl.TabIndex = 70
        Me.LevelLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LevelLbl.Visible = False
        '
        'SettingsBtn
        '
        Me.SettingsBtn.AutoSize = True
        Me.SettingsBtn.BackColor = System.Drawing.Color.Black
        Me.SettingsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsBtn.ForeColor = System.Drawing.Color.DarkOrange
        Me.SettingsBtn.Location = New System.Drawing.Point(3, 3)
        Me.SettingsBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.SettingsBtn.Name = "SettingsBtn"
        Me.SettingsBtn.Size = New System.Drawing.Size(40, 37)
        Me.SettingsBtn.TabIndex = 77
        Me.SettingsBtn.Text = "☰"
        Me.SettingsBtn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SettingsBtn.Visible = False
        '
        'SettingsPan
        '
        Me.SettingsPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SettingsPan.Controls.Add(Me.ChangeWallaperBtn)
        Me.SettingsPan.Controls.Add(Me.StartAsMaxChk)
        Me.SettingsPan.Controls.Add(Me.ShowLogoChk)
        Me.SettingsPan.Controls.Add(Me.showAllGamesChk)
        Me.SettingsPan.Controls.Add(Me.ShowPlayerInfoChk)
        Me.SettingsPan.Controls.Add(Me.SaveSettingsBtn)
        Me.SettingsPan.Controls.Add(Me.GroupBox1)
        Me.SettingsPan.Controls.Add(Me.CloseSettingsPan)
        Me.SettingsPan.Location = New System.Drawing.Point(12, 12)
        Me.SettingsPan.Name = "SettingsPan"
        Me.SettingsPan.Size = New System.Drawing.Size(595, 212)
        Me.SettingsPan.TabIndex = 78
        Me.SettingsPan.Visible = False
        '
        'ChangeWallaperBtn
        '
        Me.ChangeWallaperBtn.BackColor = System.Drawing.Color.Black
        Me.ChangeWallaperBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChangeWallaperBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChangeWallaperBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChangeWallaperBtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeWallaperBtn.ForeColor = System.Drawing.Color.DarkOrange
        Me.ChangeWallaperBtn.Location = New System.Drawing.Point(353, 27)
        Me.ChangeWallaperBtn.Name = "ChangeWallaperBtn"
        Me.ChangeWallaperBtn.Size = New System.Drawing.Size(128, 32)
        Me.ChangeWallaperBtn.TabIndex = 84
        Me.ChangeWallaperBtn.Text = "Change Wallpaper"
        Me.ChangeWallaperBtn.UseVisualStyleBackColor = False
        '
        'StartAsMaxChk
        '
        Me.StartAsMaxChk.AutoSize = True
        Me.StartAsMaxChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StartAsMaxChk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartAsMaxChk.ForeColor = System.Drawing.Color.DarkOrange
        Me.StartAsMaxChk.Location = New System.Drawing.Point(353, 166)
        Me.StartAsMaxChk.Name = "StartAsMaxChk"
        Me.StartAsMaxChk.Size = New System.Drawing.Size(119, 20)
        Me.StartAsMaxChk.TabIndex = 83
        Me.StartAsMaxChk.Text = "Start Maximized"
        Me.StartAsMaxChk.UseVisualStyleBackColor = False
        '
        'ShowLogoChk
        '
        Me.ShowLogoChk.AutoSize = True
        Me.ShowLogoChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ShowLogoChk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowLogoChk.ForeColor = System.Drawing.Color.DarkOrange
        Me.ShowLogoChk.Location = New System.Drawing.Point(353, 102)
        Me.ShowLogoChk.Name = "ShowLogoChk"
        Me.ShowLogoChk.Size = New System.Drawing.Size(90, 20)
        Me.ShowLogoChk.TabIndex = 82
        Me.ShowLogoChk.Text = "Show Logo"
        Me.ShowLogoChk.UseVisualStyleBackColor = False
        '
        'showAllGamesChk
        '
        Me.showAllGamesChk.AutoSize = True
        Me.showAllGamesChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.showAllGamesChk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showAllGamesChk.ForeColor = System.Drawing.Color.DarkOrange
        Me.showAllGamesChk.Location = New System.Drawing.Point(353, 135)
        Me.showAllGamesChk.Name = "showAllGamesChk"
        Me.showAllGamesChk.Size = New System.Drawing.Size(171, 20)
        Me.showAllGamesChk.TabIndex = 81
        Me.showAllGamesChk.Text = "Show Unavailable Games"
        Me.showAllGamesChk.UseVisualStyleBackColor = False
        '
        'ShowPlayerInfoChk
        '
        Me.ShowPlayerInfoChk.AutoSize = True
        Me.ShowPlayerInfoChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ShowPlayerInfoChk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowPlayerInfoChk.ForeColor = System.Drawing.Color.DarkOrange
        Me.ShowPlayerInfoChk.Location = New System.Drawing.Point(353, 72)
        Me.ShowPlayerInfoChk.Name = "ShowPlayerInfoChk"
        Me.ShowPlayerInfoChk.Size = New System.Drawing.Size(187, 20)
        Me.ShowPlayerInfoChk.TabIndex = 79
        Me.ShowPlayerInfoChk.Text = "Show Timer and Player Info"
        Me.ShowPlayerInfoChk.UseVisualStyleBackColor = False
        '
        'SaveSettingsBtn
        '
        Me.SaveSettingsBtn.BackColor = System.Drawing.Color.Black
        Me.SaveSettingsBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveSettingsBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveSettingsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveSettingsBtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveSettingsBtn.ForeColor = System.Drawing.Color.DarkOrange
        Me.SaveSettingsBtn.Location = New System.Drawing.Point(506, 161)
        Me.SaveSettingsBtn.Name = "SaveSettingsBtn"
        Me.SaveSettingsBtn.Size = New System.Drawing.Size(75, 32)
        Me.SaveSettingsBtn.TabIndex = 80
        Me.SaveSettingsBtn.Text = "Save"
        Me.SaveSettingsBtn.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IconSize3RDbtn)
        Me.GroupBox1.Controls.Add(Me.IconSize2RDbtn)
        Me.GroupBox1.Controls.Add(Me.IconSize1RDbtn)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.IconViewPn)
        Me.GroupBox1.Controls.Add(Me.OrientationPn)
        Me.GroupBox1.Controls.Add(Me.Orientation2Pn)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox1.Location = New System.Drawing.Point(13, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 175)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Icon View"
        '
        'IconSize3RDbtn
        '
        Me.IconSize3RDbtn.AutoSize = True
        Me.IconSize3RDbtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconSize3RDbtn.Location = New System.Drawing.Point(20, 139)
        Me.IconSize3RDbtn.Name = "IconSize3RDbtn"
        Me.IconSize3RDbtn.Size = New System.Drawing.Size(58, 20)
        Me.IconSize3RDbtn.TabIndex = 24
        Me.IconSize3RDbtn.TabStop = True
        Me.IconSize3RDbtn.Text = "Large"
        Me.IconSize3RDbtn.UseVisualStyleBackColor = True
        '
        'IconSize2RDbtn
        '
        Me.IconSize2RDbtn.AutoSize = True
        Me.IconSize2RDbtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconSize2RDbtn.Location = New System.Drawing.Point(20, 118)
        Me.IconSize2RDbtn.Name = "IconSize2RDbtn"
        Me.IconSize2RDbtn.Size = New System.Drawing.Size(71, 20)
        Me.IconSize2RDbtn.TabIndex = 23
        Me.IconSize2RDbtn.TabStop = True
        Me.IconSize2RDbtn.Text = "Medium"
        Me.IconSize2RDbtn.UseVisualStyleBackColor = True
        '
        'IconSize1RDbtn
        '
        Me.IconSize1RDbtn.AutoSize = True
        Me.IconSize1RDbtn.Checked = True
        Me.IconSize1RDbtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconSize1RDbtn.Location = New System.Drawing.Point(20, 96)
        Me.IconSize1RDbtn.Name = "IconSize1RDbtn"
        Me.IconSize1RDbtn.Size = New System.Drawing.Size(58, 20)
        Me.IconSize1RDbtn.TabIndex = 22
        Me.IconSize1RDbtn.TabStop = True
        Me.IconSize1RDbtn.Text = "Small"
        Me.IconSize1RDbtn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(217, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Landscape"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(117, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Portrait"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(38, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Icon"
        '
        'IconViewPn
        '
        Me.IconViewPn.BackColor = System.Drawing.Color.Orange
        Me.IconViewPn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IconViewPn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconViewPn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IconViewPn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconViewPn.Location = New System.Drawing.Point(32, 45)
        Me.IconViewPn.Name = "IconViewPn"
        Me.IconViewPn.Size = New System.Drawing.Size(48, 48)
        Me.IconViewPn.TabIndex = 18
        '
        'CloseSettingsPan
        '
        Me.CloseSettingsPan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseSettingsPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CloseSettingsPan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseSettingsPan.Font = New System.Drawing.Font("Mistral", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseSettingsPan.ForeColor = System.Drawing.Color.DarkOrange
        Me.CloseSettingsPan.Location = New System.Drawing.Point(558, 2)
        Me.CloseSettingsPan.Name = "CloseSettingsPan"
        Me.CloseSettingsPan.Size = New System.Drawing.Size(35, 35)
        Me.CloseSettingsPan.TabIndex = 23
        Me.CloseSettingsPan.Text = " X "
        Me.CloseSettingsPan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CoverHSCbarPn
        '
        Me.CoverHSCbarPn.BackColor = System.Drawing.Color.Black
        Me.CoverHSCbarPn.Location = New System.Drawing.Point(1053, 59)
        Me.CoverHSCbarPn.Name = "CoverHSCbarPn"
        Me.CoverHSCbarPn.Size = New System.Drawing.Size(10, 10)
        Me.CoverHSCbarPn.TabIndex = 25
        Me.CoverHSCbarPn.Visible = False
        '
        'PlayerStatPan
        '
        Me.PlayerStatPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PlayerStatPan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PlayerStatPan.Location = New System.Drawing.Point(804, 501)
        Me.PlayerStatPan.Name = "PlayerStatPan"
        Me.PlayerStatPan.Size = New System.Drawing.Size(246, 236)
        Me.PlayerStatPan.TabIndex = 65
        Me.PlayerStatPan.Visible = False
        '
        'PCNumberPan
        '
        Me.PCNumberPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PCNumberPan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PCNumberPan.Location = New System.Drawing.Point(1263, 397)
        Me.PCNumberPan.Name = "PCNumberPan"
        Me.PCNumberPan.Size = New System.Drawing.Size(246, 131)
        Me.PCNumberPan.TabIndex = 64
        Me.PCNumberPan.Visible = False
        '
        'GameIconsFramePn
        '
        Me.GameIconsFramePn.BackColor = System.Drawing.Color.Black
        Me.GameIconsFramePn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GameIconsFramePn.Location = New System.Drawing.Point(994, 76)
        Me.GameIconsFramePn.Name = "GameIconsFramePn"
        Me.GameIconsFramePn.Size = New System.Drawing.Size(0, 0)
        Me.GameIconsFramePn.TabIndex = 81
        '
        'SearchBarPn
        '
        Me.SearchBarPn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SearchBarPn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SearchBarPn.Location = New System.Drawing.Point(881, 19)
        Me.SearchBarPn.Name = "SearchBarPn"
        Me.SearchBarPn.Size = New System.Drawing.Size(170, 30)
        Me.SearchBarPn.TabIndex = 79
        Me.SearchBarPn.Visible = False
        '
        'hidescrollbarstimer
        '
        Me.hidescrollbarstimer.Interval = 10
        '
        'BottomToolPan
        '
        Me.BottomToolPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BottomToolPan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BottomToolPan.Location = New System.Drawing.Point(651, 63)
        Me.BottomToolPan.Name = "BottomToolPan"
        Me.BottomToolPan.Size = New System.Drawing.Size(206, 66)
        Me.BottomToolPan.TabIndex = 83
        Me.BottomToolPan.Visible = False
        '
        'TimeRemainingPan
        '
        Me.TimeRemainingPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TimeRemainingPan.BackgroundImage = CType(resources.GetObject("TimeRemainingPan.BackgroundImage"), System.Drawing.Image)
        Me.TimeRemainingPan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TimeRemainingPan.Location = New System.Drawing.Point(1263, 260)
        Me.TimeRemainingPan.Name = "TimeRemainingPan"
        Me.TimeRemainingPan.Size = New System.Drawing.Size(246, 131)
        Me.TimeRemainingPan.TabIndex = 63
        Me.TimeRemainingPan.Visible = False
        '
        'LogoPic
        '
        Me.LogoPic.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LogoPic.Location = New System.Drawing.Point(591, 12)
        Me.LogoPic.Name = "LogoPic"
        Me.LogoPic.Size = New System.Drawing.Size(0, 0)
        Me.LogoPic.TabIndex = 82
        Me.LogoPic.TabStop = False
        Me.LogoPic.Visible = False
        '
        'AllBtn
        '
        Me.AllBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllBtn.BackgroundImage = CType(resources.GetObject("AllBtn.BackgroundImage"), System.Drawing.Image)
        Me.AllBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AllBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllBtn.FlatAppearance.BorderSize = 0
        Me.AllBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllBtn.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllBtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AllBtn.Location = New System.Drawing.Point(29, 604)
        Me.AllBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.AllBtn.Name = "AllBtn"
        Me.AllBtn.Size = New System.Drawing.Size(210, 48)
        Me.AllBtn.TabIndex = 76
        Me.AllBtn.Text = "Announcement"
        Me.AllBtn.UseVisualStyleBackColor = False
        Me.AllBtn.Visible = False
        '
        'MiniGamesBtn
        '
        Me.MiniGamesBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MiniGamesBtn.BackgroundImage = CType(resources.GetObject("MiniGamesBtn.BackgroundImage"), System.Drawing.Image)
        Me.MiniGamesBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MiniGamesBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MiniGamesBtn.FlatAppearance.BorderSize = 0
        Me.MiniGamesBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MiniGamesBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MiniGamesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MiniGamesBtn.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MiniGamesBtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MiniGamesBtn.Location = New System.Drawing.Point(29, 531)
        Me.MiniGamesBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.MiniGamesBtn.Name = "MiniGamesBtn"
        Me.MiniGamesBtn.Size = New System.Drawing.Size(210, 48)
        Me.MiniGamesBtn.TabIndex = 75
        Me.MiniGamesBtn.Text = "Mini Games"
        Me.MiniGamesBtn.UseVisualStyleBackColor = False
        Me.MiniGamesBtn.Visible = False
        '
        'ApplicationBtn
        '
        Me.ApplicationBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ApplicationBtn.BackgroundImage = CType(resources.GetObject("ApplicationBtn.BackgroundImage"), System.Drawing.Image)
        Me.ApplicationBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ApplicationBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ApplicationBtn.FlatAppearance.BorderSize = 0
        Me.ApplicationBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ApplicationBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ApplicationBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ApplicationBtn.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationBtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ApplicationBtn.Location = New System.Drawing.Point(29, 459)
        Me.ApplicationBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.ApplicationBtn.Name = "ApplicationBtn"
        Me.ApplicationBtn.Size = New System.Drawing.Size(210, 48)
        Me.ApplicationBtn.TabIndex = 74
        Me.ApplicationBtn.Text = "Applications"
        Me.ApplicationBtn.UseVisualStyleBackColor = False
        Me.ApplicationBtn.Visible = False
        '
        'InternetBtn
        '
        Me.InternetBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InternetBtn.BackgroundImage = CType(resources.GetObject("InternetBtn.BackgroundImage"), System.Drawing.Image)
        Me.InternetBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.InternetBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InternetBtn.FlatAppearance.BorderSize = 0
        Me.InternetBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InternetBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InternetBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InternetBtn.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InternetBtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InternetBtn.Location = New System.Drawing.Point(29, 386)
        Me.InternetBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.InternetBtn.Name = "InternetBtn"
        Me.InternetBtn.Size = New System.Drawing.Size(210, 48)
        Me.InternetBtn.TabIndex = 73
        Me.InternetBtn.Text = "Internet"
        Me.InternetBtn.UseVisualStyleBackColor = False
        Me.InternetBtn.Visible = False
        '
        'OfflineGamesBtn
        '
        Me.OfflineGamesBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OfflineGamesBtn.BackgroundImage = CType(resources.GetObject("OfflineGamesBtn.BackgroundImage"), System.Drawing.Image)
        Me.OfflineGamesBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OfflineGamesBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OfflineGamesBtn.FlatAppearance.BorderSize = 0
        Me.OfflineGamesBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OfflineGamesBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OfflineGamesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OfflineGamesBtn.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OfflineGamesBtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OfflineGamesBtn.Location = New System.Drawing.Point(29, 314)
        Me.OfflineGamesBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.OfflineGamesBtn.Name = "OfflineGamesBtn"
        Me.OfflineGamesBtn.Size = New System.Drawing.Size(210, 48)
        Me.OfflineGamesBtn.TabIndex = 72
        Me.OfflineGamesBtn.Text = "Offline Games"
        Me.OfflineGamesBtn.UseVisualStyleBackColor = False
        Me.OfflineGamesBtn.Visible = False
        '
        'OnlineGamesBtn
        '
        Me.OnlineGamesBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OnlineGamesBtn.BackgroundImage = CType(resources.GetObject("OnlineGamesBtn.BackgroundImage"), System.Drawing.Image)
        Me.OnlineGamesBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OnlineGamesBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OnlineGamesBtn.FlatAppearance.BorderSize = 0
        Me.OnlineGamesBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OnlineGamesBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OnlineGamesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OnlineGamesBtn.Font = New System.Drawing.Font("Bauhaus 93", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnlineGamesBtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OnlineGamesBtn.Location = New System.Drawing.Point(29, 236)
        Me.OnlineGamesBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.OnlineGamesBtn.Name = "OnlineGamesBtn"
        Me.OnlineGamesBtn.Size = New System.Drawing.Size(210, 48)
        Me.OnlineGamesBtn.TabIndex = 71
        Me.OnlineGamesBtn.Text = "Online Games"
        Me.OnlineGamesBtn.UseVisualStyleBackColor = False
        Me.OnlineGamesBtn.Visible = False
        '
        'GSGameMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1178, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.SettingsPan)
        Me.Controls.Add(Me.BottomToolPan)
        Me.Controls.Add(Me.AnnouncementPn)
        Me.Controls.Add(Me.CoverHSCbarPn)
        Me.Controls.Add(Me.LevelLbl)
        Me.Controls.Add(Me.RankLbl)
        Me.Controls.Add(Me.LevLbl)
        Me.Controls.Add(Me.RankLabel)
        Me.Controls.Add(Me.MyPointsLbl)
        Me.Controls.Add(Me.TotPointsLbl)
        Me.Controls.Add(Me.UserLbl)
        Me.Controls.Add(Me.PlayerStatPan)
        Me.Controls.Add(Me.PCnameLbl)
        Me.Controls.Add(Me.PCNumberPan)
        Me.Controls.Add(Me.RemainingTimeLbl)
        Me.Controls.Add(Me.TimeRemainingPan)
        Me.Controls.Add(Me.MinimizeLbl)
        Me.Controls.Add(Me.RestoreLbl)
        Me.Controls.Add(Me.CoverVSCbarPn)
        Me.Controls.Add(Me.CloseLbl)
        Me.Controls.Add(Me.SGListAll)
        Me.Controls.Add(Me.CategoryLbl)
        Me.Controls.Add(Me.GameTitleLbl)
        Me.Controls.Add(Me.GameHashLbl)
        Me.Controls.Add(Me.SettingsBtn)
        Me.Controls.Add(Me.LogoPic)
        Me.Controls.Add(Me.AllBtn)
        Me.Controls.Add(Me.MiniGamesBtn)
        Me.Controls.Add(Me.ApplicationBtn)
        Me.Controls.Add(Me.InternetBtn)
        Me.Controls.Add(Me.OfflineGamesBtn)
        Me.Controls.Add(Me.OnlineGamesBtn)
        Me.Controls.Add(Me.SearchBoxTx)
        Me.Controls.Add(Me.SearchBarPn)
        Me.Controls.Add(Me.SearchGamesLbl)
        Me.Controls.Add(Me.SGList)
        Me.Controls.Add(Me.GameIconsFramePn)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2000, 2000)
        Me.MaximizeBox = False
        Me.Name = "GSGameMenu"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game Menu"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(14, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.AnnouncementPn.ResumeLayout(False)
        Me.AnnouncementNavPan.ResumeLayout(False)
        Me.AnnouncementNavPan.PerformLayout()
        Me.SettingsPan.ResumeLayout(False)
        Me.SettingsPan.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SGList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GameHashLbl As System.Windows.Forms.Label
    Friend WithEvents GameTitleLbl As System.Windows.Forms.Label
    Friend WithEvents CategoryLbl As System.Windows.Forms.Label
    Friend WithEvents SGListAll As System.Windows.Forms.ListView
    Friend WithEvents SearchBoxTx As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrientationPn As System.Windows.Forms.Panel
    Friend WithEvents Orientation2Pn As System.Windows.Forms.Panel
    Friend WithEvents UserLbl As System.Windows.Forms.Label
    Friend WithEvents RemainingTimeLbl As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PCnameLbl As System.Windows.Forms.Label
    Friend WithEvents TotPointsLbl As System.Windows.Forms.Label
    Friend WithEvents CloseLbl As System.Windows.Forms.Label
    Friend WithEvents SearchGamesLbl As System.Windows.Forms.Label
    Friend WithEvents CoverVSCbarPn As System.Windows.Forms.Panel
    Friend WithEvents MyPointsLbl As System.Windows.Forms.Label
    Friend WithEvents AnnouncementPn As Panel
    Friend WithEvents AnnouncementNavPan As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents LeftBtn As Label
    Friend WithEvents RightBtn As Label
    Friend WithEvents WallpapersCbx As ComboBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents RestoreLbl As Label
    Friend WithEvents MinimizeLbl As Label
    Friend WithEvents TimeRemainingPan As Panel
    Friend WithEvents PCNumberPan As Panel
    Friend WithEvents PlayerStatPan As Panel
    Friend WithEvents RankLabel As Label
    Friend WithEvents LevLbl As Label
    Friend WithEvents RankLbl As Label
    Friend WithEvents LevelLbl As Label
    Friend WithEvents OnlineGamesBtn As Button
    Friend WithEvents OfflineGamesBtn As Button
    Friend WithEvents InternetBtn As Button
    Friend WithEvents ApplicationBtn As Button
    Friend WithEvents MiniGamesBtn As Button
    Friend WithEvents AllBtn As Button
    Friend WithEvents SettingsBtn As Label
    Friend WithEvents SettingsPan As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents IconViewPn As Panel
    Friend WithEvents CloseSettingsPan As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ShowPlayerInfoChk As CheckBox
    Friend WithEvents SaveSettingsBtn As Button
    Friend WithEvents CoverHSCbarPn As Panel
    Friend WithEvents showAllGamesChk As CheckBox
    Friend WithEvents ShowLogoChk As CheckBox
    Friend WithEvents GameIconsFramePn As Panel
    Friend WithEvents StartAsMaxChk As CheckBox
    Friend WithEvents IconSize2RDbtn As RadioButton
    Friend WithEvents IconSize1RDbtn As RadioButton
    Friend WithEvents IconSize3RDbtn As RadioButton
    Friend WithEvents LogoPic As PictureBox
    Friend WithEvents SearchBarPn As Panel
    Friend WithEvents ChangeWallaperBtn As Button
    Friend WithEvents hidescrollbarstimer As Timer
    Friend WithEvents BottomToolPan As Panel
End Class
