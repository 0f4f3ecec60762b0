' Declares the program-wide globals: the server paths, connection-string parts, screen size, theme
' folders and game-menu state. Module field initialisers run in declaration order when the module
' is first touched. configFilePath must therefore come before the ReadSetting calls, and
' GSserverFolder and GSSaveMainFolder must come before the paths built from them. ReadSetting
' never throws. Its "Not Found" or "Error: ..." text flows straight into every server path.
Imports System.IO
Imports System.Xml

Module Mod1
    Public Portrait As Boolean
    Public userAccount As String
    Public configFilePath As String = Path.Combine(Application.StartupPath, "GsaveLight.exe.config")
    Public GSserverFolder As String = ReadSetting(configFilePath, "IPSetting")
    Public GSroot As String = "root"
    Public GSSaveMainFolder As String = ReadSetting(configFilePath, "MainFolder")
    Public protroot As String = ".{CB1DFE3A-EDFF-4d1f-867D-8ADB02926F4B}"
    Public Space As String = " "
    Public Quote As String = """"
    Public Backslash As String = "\"
    Public DoubleBackslash As String = "\\"
    Public GsaveLight As String = Path.Combine(Application.StartupPath, "GsaveLight.exe")
    ''' <summary>
    ''' Example: IPSetting "srv1" and MainFolder "GSave" give "\\srv1\GSave\root", then protroot
    ''' with no separator, then "\Dbase".
    ''' </summary>
    Public GSsrvDbPath As String = DoubleBackslash & GSserverFolder & Backslash & GSSaveMainFolder _
                      & Backslash & GSroot & protroot & "\Dbase"
    Public GSsrvSysPath As String = DoubleBackslash & GSserverFolder & Backslash & GSSaveMainFolder _
                & Backslash & GSroot & protroot & "\system"
    Public cmdshell As String = "cmd.exe" & Space
    Public DatabasePassword As String = "<database-password>"
    Public uname As String = SystemInformation.UserName
    Public dbprov As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Public JetConnectionOptions As String = "Persist Security Info=True;Jet OLEDB:Database Password='"
    Public dbfile As String = Nothing
    Public screenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
    Public screenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
    Public ItemLocation As String = (GSsrvSysPath & "\[GameCovers]\GameCovers\").Replace("\"c, Path.DirectorySeparatorChar)
    Public GSsrvRootPath As String = DoubleBackslash & GSserverFolder & Backslash & GSSaveMainFolder _
                      & Backslash & GSroot & protroot
    Public iconetloc As String = GSsrvRootPath & "\system\[GameCovers]\icons\"
    'LOCALIZE ROOT PATHS
    Public storedTime As Integer
    Public RootPathTheme As String = Path.Combine(Application.StartupPath, "Images", "GameMenu", "Buttons") & Path.DirectorySeparatorChar
    Public RootPathMainTheme As String = Path.Combine(Application.StartupPath, "Images", "GameMenu", "Main") & Path.DirectorySeparatorChar
    Public RootPathAnnouncement As String = Path.Combine(Application.StartupPath, "Images", "Announcement") & Path.DirectorySeparatorChar

    'GSGAMEMENU
    Public MyLevel As Integer = 1
    ''' <summary>
    ''' CStr(False) gives the string "False".
    ''' </summary>
    Public MyRank As String = CStr(False)
    Public GameCategorySwitch As String = "Offline Games"
    Public xWallaper As Integer = 1
    Public ListViewCounter As Integer = 0
    ''' <summary>
    ''' AddUpdateDbase also uses this value as the initial IconSize when it adds that column to
    ''' Settings.
    ''' </summary>
    Public iconSize As Integer = 1

    Private Function ReadSetting(configFile As String, settingName As String) As String
        Try
            Dim doc As New XmlDocument()
            doc.Load(configFile)

            ' Selects the value under the setting whose name attribute matches. A name containing
            ' an apostrophe breaks the XPath, and ReadSetting then returns its "Error: " text.
            Dim node As XmlNode = doc.SelectSingleNode("//applicationSettings/GSaveLight.My.MySettings/setting[@name='" & settingName & "']/value")
            If node IsNot Nothing Then
                Return node.InnerText
            Else
                Return "Not Found"
            End If
        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try
    End Function


End Module
