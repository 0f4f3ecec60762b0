Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices
Imports Mono.Data.Sqlite
Imports GSGameMenu

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a share made from the shipped schema with sample rows, and the menu started as
''' the program starts it, each test on a UI thread of its own (My.Forms keeps one GSGameMenu a
''' thread). Message boxes are closed and their texts kept; a file dialog is answered with
''' FileToOpen.
''' </summary>
Module Menu
    Public ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Public Root As String
    Public ReadOnly Boxes As New List(Of String)
    Public FileToOpen As String
    Private WithEvents Answerer As Windows.Forms.Timer

    ''' <summary>
    ''' Runs a test's body on a new share, on a UI thread of its own, as a new start of the menu.
    ''' </summary>
    Sub Ui(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
                                     Answerer = New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                     Try
                                         LayShare()
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                         Global.GSGameMenu.My.MyProject.Forms.GSGameMenu = Nothing
                                         Answerer.Dispose()
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        failure?.Throw()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            If dialog.GetType().Name = "MessageBoxForm" Then
                Boxes.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                dialog.Close()
            ElseIf FileToOpen IsNot Nothing Then
                Controls(dialog).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = FileToOpen
                Controls(dialog).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            End If
        Next
    End Sub

    Private Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>
    ''' A share in a new folder: the six databases from src/schema, with this PC assigned to
    ''' player1 (admin), 5400 seconds in the time template, settings row 1 as a first start finds
    ''' it, and games of which Local, Hidden and Online exist on this PC. The menu's paths are
    ''' pointed at it and at the theme pictures beside the tests; IPSetting is read from the
    ''' shipped settings file; the menu is started without arguments.
    ''' </summary>
    Private Sub LayShare()
        Root = Path.Combine(Path.GetTempPath(), "gsshare-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Root, "Dbase"))
        Directory.CreateDirectory(Path.Combine(Root, "Main"))
        File.Copy(Path.Combine(Here, "Images", "GameMenu", "Main", "logo.gif"), Path.Combine(Root, "Main", "logo.gif"))
        For Each schema In Directory.GetFiles(Path.Combine(Here, "schema"))
            Sql(Path.GetFileNameWithoutExtension(schema), File.ReadAllText(schema))
        Next
        Sql("Clients.mdb", "INSERT INTO CLientPC VALUES (?, 'player1')", compname)
        Sql("Accounts.mdb", "INSERT INTO ACCOUNTS VALUES ('player1', 1234.5, 7, 'Gold')")
        Sql("dbase.mdb", "INSERT INTO TBLLOGIN VALUES ('player1', 3)")
        Sql("time.dbf", "INSERT INTO timerlogs VALUES (1, '', '', 5400)")
        Sql("settings.mdb", "INSERT INTO Settings VALUES (1, 1)")
        Sql("SaveGames.mdb", "INSERT INTO SvGLocation VALUES (1, 'Local', 'H1', 'Offline Games', ?, 'GSaveLight.exe', 1), " &
            "(2, 'Away', 'H2', 'Offline Games', 'C:\Games\', 'away.exe', 1), (3, 'Hidden', 'H3', 'Offline Games', ?, 'GSaveLight.exe', 0), " &
            "(4, 'Online', 'H4', 'Online Games', ?, 'GSaveLight.exe', 1), (5, 'Old Online', 'H5', 'Online Games', 'C:\Games\', 'old.exe', 1)",
            Here & "/", Here & "/", Here & "/")
        Mod1.GSserverFolder = CStr(GetType(Mod1).GetMethod("ReadSetting", BindingFlags.NonPublic Or BindingFlags.Static).
                                   Invoke(Nothing, {Path.Combine(Here, "GsaveLight.exe.config"), "IPSetting"}))
        Mod1.GSsrvDbPath = Path.Combine(Root, "Dbase")
        ItemLocation = Root & "/"
        RootPathMainTheme = Path.Combine(Root, "Main") & "/"
        RootPathTheme = Path.Combine(Here, "Images", "GameMenu", "Buttons") & "/"
        RootPathAnnouncement = Path.Combine(Here, "Images", "Announcement") & "/"
        GsaveLight = Path.Combine(Here, "GSaveLight.exe")
        Environment.CurrentDirectory = Here
        userAccount = Nothing
        storedTime = 0
        xWallaper = 1
        Boxes.Clear()
        FileToOpen = Nothing
        CommandLine()
    End Sub

    Sub Sql(db As String, text As String, ParamArray values As Object())
        Value(db, text, values)
    End Sub

    Function Value(db As String, text As String, ParamArray values As Object()) As Object
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(Root, "Dbase", db))
            connection.Open()
            Using command As New SqliteCommand(text, connection)
                For Each v In values
                    command.Parameters.Add(New SqliteParameter() With {.Value = v})
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The menu as a (re)start makes it: a new default instance, shown, which runs its Load.
    ''' </summary>
    Function Start() As Global.GSGameMenu.GSGameMenu
        Global.GSGameMenu.My.MyProject.Forms.GSGameMenu = Nothing
        Dim form = Global.GSGameMenu.My.MyProject.Forms.GSGameMenu
        form.Show()
        Pump()
        Return form
    End Function

    Sub Pump(Optional milliseconds As Integer = 200)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Raises an event as a user's action or a timer would, through its protected On method.
    ''' </summary>
    Sub Raise(target As Object, onEvent As String, Optional args As EventArgs = Nothing)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {If(args, EventArgs.Empty)})
        Pump(50)
    End Sub

    Function Titles(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>
    ''' The arguments that My.Application hands the menu, as a start with them would.
    ''' </summary>
    Sub CommandLine(ParamArray args As String())
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).
            SetValue(Global.GSGameMenu.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
    End Sub

    ''' <summary>
    ''' A later start with this argument while the menu runs, as the single instance hands it on.
    ''' </summary>
    Sub NextInstance(arg As String)
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartupNextInstance", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Global.GSGameMenu.My.MyProject.Application, {New StartupNextInstanceEventArgs(New ReadOnlyCollection(Of String)({arg}), False)})
    End Sub

    ''' <summary>
    ''' A one-colour picture under the share's root (a .jpg name may hold PNG data: it loads the same).
    ''' </summary>
    Function Picture(name As String, colour As Color) As String
        Dim file = Path.Combine(Root, name)
        Using bitmap As New Bitmap(4, 4)
            Using g = Graphics.FromImage(bitmap)
                g.Clear(colour)
            End Using
            bitmap.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Function Colour(image As Image) As Integer
        Return CType(image, Bitmap).GetPixel(image.Width \ 2, image.Height \ 2).ToArgb()
    End Function
End Module
