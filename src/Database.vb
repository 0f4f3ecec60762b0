' Holds one shared connection, command and reader for each Jet database the program uses: the main
' dbase, Accounts, settings, SaveGames, a per-user time file and a Clients file. Each Connect
' routine checks that its file exists under GSsrvDbPath, replaces the module's connection field
' with a new OleDbConnection and opens it. Callers then build commands on that field and call the
' matching Close routine. CheckClients sets userAccount from the Clients table, and
' ConnectTimeStorage uses userAccount to name the per-user file, so the client lookup has to run
' before any stored-time read or write.
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading

Module Database
    Public STRCON As New OleDbConnection
    Public CMD As New OleDbCommand
    Public CurrentReader As OleDbDataReader
    Public STRCON_ACCT As New OleDbConnection
    Public CMD_ACCT As New OleDbCommand
    Public DR_ACCT As OleDbDataReader
    Public STRCON_SET As New OleDbConnection
    Public CMD_SET As New OleDbCommand
    Public DR_SET As OleDbDataReader
    Public STRCON_SAV As New OleDbConnection
    Public CMD_SAV As New OleDbCommand
    Public SaveGamesReader As OleDbDataReader
    Public STRCON_Time As New OleDbConnection
    Public CMD_Time As New OleDbCommand
    Public DR_Time As OleDbDataReader
    ''' <summary>
    ''' Read once when the module is initialised. CheckClients uses it as the lookup key, and
    ''' updateStoredTimeDb writes it into timerlogs.
    ''' </summary>
    Public compname As String = SystemInformation.ComputerName
    Public STRCON_CLIENT As New OleDbConnection
    Public CMD_CLIENT As New OleDbCommand
    Public DR_CLIENT As OleDbDataReader

    ''' <summary>
    ''' Shared by the main Connect routines when their file is absent. Application.Exit returns to
    ''' its caller, so the code after the failed Connect call still runs before the forms close.
    ''' </summary>
    Public Sub dbasepathmissing()
        MsgBox("Either your dbase path is not set or" & GSsrvDbPath & "\SaveGames.mdbdatabase is missing in the set folder.")
        Application.Exit()
    End Sub

    Public Sub ShowConnectionError(ex As Exception)
        MsgBox("Could not connect to the dbase!" & vbNewLine & ex.Message & vbNewLine & "Application will exit...")
        Application.Exit()
    End Sub

    Public Sub Connectdbase()
        Try
            If My.Computer.FileSystem.FileExists(GSsrvDbPath & "\dbase.mdb") Then
                ' Example with server "srv1" and folder "GSave": the string is dbprov, the full
                ' path ending in "\Dbase\dbase.mdb;", then "Persist Security Info=True;Jet
                ' OLEDB:Database Password='", the password, and a final "'". That last quote
                ' closes the one opened inside JetConnectionOptions. The other Connect routines
                ' build their strings the same way.
                STRCON = New OleDbConnection(dbprov + GSsrvDbPath & "\dbase.mdb;" + JetConnectionOptions + DatabasePassword + "'")
                STRCON.Open()
            Else
                dbasepathmissing()
            End If
        Catch ex As Exception
            ShowConnectionError(ex)
        End Try
    End Sub

    Public Sub ConnectionClose()
        Try
            ' The order is reader, connection, command. Any exception silently ends the sequence at
            ' that step; a reader that was never opened is skipped.
            CurrentReader?.Close()
            STRCON.Close()
            CMD.Connection.Close()
            CMD.Dispose()
            STRCON.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub ConnectAccounts()
        Try
            If My.Computer.FileSystem.FileExists(GSsrvDbPath & "\Accounts.mdb") Then
                STRCON_ACCT = New OleDbConnection(dbprov + GSsrvDbPath & "\Accounts.mdb;" + JetConnectionOptions + DatabasePassword + "'")
                STRCON_ACCT.Open()
            Else
                dbasepathmissing()
            End If
        Catch ex As Exception
            ShowConnectionError(ex)
        End Try
    End Sub

    Public Sub ConnectAccountsClose()
        Try
            DR_ACCT.Close()
            STRCON_ACCT.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Connectsetting_SET()
        Try
            If My.Computer.FileSystem.FileExists(GSsrvDbPath & "\settings.mdb") Then
                STRCON_SET = New OleDbConnection(dbprov + GSsrvDbPath & "\settings.mdb;" + JetConnectionOptions + DatabasePassword + "'")
                STRCON_SET.Open()
            Else
                dbasepathmissing()
            End If
        Catch ex As Exception
            ShowConnectionError(ex)
        End Try
    End Sub

    Public Sub ConnectionClose_SET()
        Try
            ' The null-conditional skips a settings reader that was never opened. Unlike most
            ' other Close routines, this one shows close errors in a message box.
            DR_SET?.Close()
            STRCON_SET.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ConnectSaveGames_SAV()
        Try
            If My.Computer.FileSystem.FileExists(GSsrvDbPath & "\SaveGames.mdb") Then
                STRCON_SAV = New OleDbConnection(dbprov + GSsrvDbPath & "\SaveGames.mdb;" + JetConnectionOptions + DatabasePassword + "'")
                STRCON_SAV.Open()
            Else
                dbasepathmissing()
            End If
        Catch ex As Exception
            ShowConnectionError(ex)
        End Try
    End Sub

    Public Sub ConnectionClose_SAV()
        Try
            SaveGamesReader.Close()
            STRCON_SAV.Close()
            CMD_SAV.Connection.Close()
            CMD_SAV.Dispose()
            STRCON_SAV.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a Jet file named after the current account, for example userAccount "PC05" gives
    ''' "\Dbase\Time\PC05.dbf". When that file is absent, the template time.dbf is copied into place
    ''' and the open is retried.
    ''' </summary>
    Public Sub ConnectTimeStorage()
        Dim firstattempt As Boolean = False
        ' FileExists reports False for a folder, so CreateDirectory runs on every call. It has no
        ' effect when the folder already exists.
        If Not My.Computer.FileSystem.FileExists(GSsrvDbPath & "\Time") Then
            My.Computer.FileSystem.CreateDirectory(GSsrvDbPath & "\Time")
        End If
TryAgain:
        Try

            If My.Computer.FileSystem.FileExists(GSsrvDbPath & "\Time\" & userAccount & ".dbf") Then
                STRCON_Time = New OleDbConnection(dbprov + GSsrvDbPath & "\Time\" & userAccount & ".dbf;" + JetConnectionOptions + DatabasePassword + "'")
                STRCON_Time.Open()
            Else
                If firstattempt = False Then
                    My.Computer.FileSystem.CopyFile(GSsrvDbPath & "\time.dbf",
                               GSsrvDbPath & "\Time\" & userAccount & ".dbf")
                    ' A one-second pause after the copy, before jumping back to TryAgain to test
                    ' for and open the new file.
                    Thread.Sleep(1000)
                    GoTo TryAgain
                End If
                dbasepathmissing()
            End If

        Catch ex As Exception
            ' Failures here only show a message and do not end the application, so callers
            ' continue with whatever STRCON_Time holds.
            MsgBox("Connecting to time dbase connection: " & ex.Message)
        End Try
    End Sub
    Public Sub ConnectTimeStorageClose()
        Try
            DR_Time.Close()
            STRCON_Time.Close()
        Catch ex As Exception
            MsgBox("Closing dbase time connection code 11: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads STOREDTIME from the row with ID 1 into storedTime. When that row is absent, storedTime
    ''' keeps its previous value. The Object from Item is converted implicitly to Integer.
    ''' </summary>
    Public Sub checkStoredTimeDb()
        Try
            ConnectTimeStorage()
            CMD_Time = New OleDbCommand("SELECT * FROM timerlogs WHERE ID=1",
                                        STRCON_Time)
            DR_Time = CMD_Time.ExecuteReader

            If DR_Time.Read Then
                storedTime = DR_Time.Item("STOREDTIME")
            End If
            ConnectTimeStorageClose()
        Catch ex As Exception
            ConnectTimeStorageClose()
            MsgBox(ex.Message)
        Finally
            ConnectTimeStorageClose()
        End Try
    End Sub
    Public Sub updateStoredTimeDb()
        Try
            ConnectTimeStorage()
            ' OleDb binds "?" placeholders by position and ignores parameter names. The three
            ' AddWithValue calls below must stay in the order PC_NAME, USER_NAME, STOREDTIME.
            CMD_Time = New OleDbCommand("UPDATE timerlogs SET PC_NAME=?,USER_NAME=?,STOREDTIME=? WHERE ID=1",
                                        STRCON_Time)
            CMD_Time.Parameters.AddWithValue("@PC_NAME", compname)
            ' When no account has been set, an empty string is written instead of Nothing.
            CMD_Time.Parameters.AddWithValue("@USER_NAME", If(userAccount, String.Empty))
            CMD_Time.Parameters.AddWithValue("@STOREDTIME", storedTime)
            DR_Time = CMD_Time.ExecuteReader
            ConnectTimeStorageClose()
        Catch ex As Exception
            ConnectTimeStorageClose()
            MsgBox(ex.Message)
        Finally
            ConnectTimeStorageClose()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ConnectTimeStorage, but for one shared file. Clients.mdb is
    ''' copied into the Time folder as Clients.dbf when the copy is missing.
    ''' </summary>
    Public Sub ConnectClientPC()
        Dim firstattempt As Boolean = False
        If Not My.Computer.FileSystem.FileExists(GSsrvDbPath & "\Time") Then
            My.Computer.FileSystem.CreateDirectory(GSsrvDbPath & "\Time")
        End If
TryAgain:
        Try

            If My.Computer.FileSystem.FileExists(GSsrvDbPath & "\Time\Clients.dbf") Then
                STRCON_CLIENT = New OleDbConnection(dbprov + GSsrvDbPath & "\Time\Clients.dbf;" + JetConnectionOptions + DatabasePassword + "'")
                STRCON_CLIENT.Open()
            Else
                If firstattempt = False Then
                    My.Computer.FileSystem.CopyFile(GSsrvDbPath & "\Clients.mdb",
                               GSsrvDbPath & "\Time\Clients.dbf")
                    Thread.Sleep(1000)
                    GoTo TryAgain
                End If
                dbasepathmissing()
            End If

        Catch ex As Exception
            MsgBox("Connecting to time dbase connection: " & ex.Message)
        End Try
    End Sub


    Public Sub ConnectClientPCClose()
        Try
            DR_CLIENT.Close()
            STRCON_CLIENT.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up this computer's row in ClientPC. USER_NAME "none" maps the account to the computer
    ''' name, so on PC "GS-07" userAccount becomes "GS-07". When no row matches, userAccount is left
    ''' unchanged.
    ''' </summary>
    Public Sub CheckClients()
        Try

            ConnectClientPC()
            CMD_CLIENT = New OleDbCommand("SELECT * FROM CLientPC WHERE PC_NAME=?",
                                        STRCON_CLIENT)
            CMD_CLIENT.Parameters.AddWithValue("@PC_NAME", compname)
            DR_CLIENT = CMD_CLIENT.ExecuteReader

            If DR_CLIENT.Read Then
                If DR_CLIENT.Item("USER_NAME") = "none" Then
                    userAccount = compname
                Else
                    userAccount = DR_CLIENT.Item("USER_NAME")
                End If
            End If

        Catch ex As Exception
            MsgBox("Client error! 01: " & vbNewLine & ex.Message)
        Finally
            ' Runs on both paths, so the reader and connection are closed after a successful
            ' lookup and after an error alike.
            ConnectClientPCClose()
        End Try
    End Sub

End Module
