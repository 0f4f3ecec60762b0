Imports System.Data.OleDb

Module AddUpdateDbase

    ''' <summary>
    ''' Opens the settings connection once. Every step below runs its commands on STRCON_SET, so
    ''' they must come after Connectsetting_SET. Each step checks for its own column first, so a
    ''' later call adds only the columns still missing.
    ''' </summary>
    Public Sub AddifNotExists()
        Try

            Call Database.Connectsetting_SET()
            CreateIconView()
            TimerInfoDisplay()
            CreateShowLogo()
            CreateshowAllGames()
            CreatesStartAsMax()
            CreatesIconView()

        Catch ex As Exception
            ' The first failing step skips the steps after it. Those columns are tried again on
            ' the next call, because each step checks for its column again.
            MsgBox("Error: " & ex.Message)
        Finally
            ' Runs even when opening the connection failed or a step threw.
            Database.ConnectionClose_SET()
        End Try
    End Sub
    ''' <summary>
    ''' IconSize has no NULL step. The update below fills every existing row with the module-level
    ''' iconSize, which is 1 unless it was changed before this runs.
    ''' </summary>
    Public Sub CreatesIconView()

        If GetExistingColumns(Database.STRCON_SET, "Settings").Contains("IconSize") Then
            ' Column exists, no need to add it
            Return
        End If

        ' Step 1: Add the missing column
        Dim addColumnSql As String = "ALTER TABLE Settings ADD COLUMN IconSize NUMBER;"
        Using cmd As New OleDbCommand(addColumnSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using

        ' iconSize is an Integer, so concatenating it can only add digits to the SQL.
        Dim updateSql As String = "UPDATE Settings SET IconSize = " & iconSize & ";"
        Using cmd2 As New OleDbCommand(updateSql, Database.STRCON_SET)
            cmd2.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Adds StartAsMax as a Yes/No column. Step 2 touches only NULL rows. Step 3 has no WHERE, so
    ''' every existing row ends as Yes.
    ''' </summary>
    Public Sub CreatesStartAsMax()

        If GetExistingColumns(Database.STRCON_SET, "Settings").Contains("StartAsMax") Then
            ' Column exists, no need to add it
            Return
        End If

        ' Step 1: Add the missing column
        Dim addColumnSql As String = "ALTER TABLE Settings ADD COLUMN StartAsMax BIT;"
        Using cmd As New OleDbCommand(addColumnSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using

        ' Step 2: Set default values for rows where the column is NULL
        Dim updateSqlNull As String = "UPDATE Settings SET StartAsMax = False WHERE StartAsMax IS NULL;"
        Using cmdNull As New OleDbCommand(updateSqlNull, Database.STRCON_SET)
            cmdNull.ExecuteNonQuery()
        End Using

        'STEP 3: by Default Setting it a True
        Dim updateSql As String = "UPDATE Settings SET StartAsMax = Yes;"
        Using cmd As New OleDbCommand(updateSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Same three steps as CreatesStartAsMax, applied to ShowAllGames. Every existing row ends as
    ''' Yes.
    ''' </summary>
    Public Sub CreateshowAllGames()

        If GetExistingColumns(Database.STRCON_SET, "Settings").Contains("ShowAllGames") Then
            ' Column exists, no need to add it
            Return
        End If

        ' Step 1: Add the missing column
        Dim addColumnSql As String = "ALTER TABLE Settings ADD COLUMN ShowAllGames BIT;"
        Using cmd As New OleDbCommand(addColumnSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using

        ' Step 2: Set default values for rows where the column is NULL
        Dim updateSqlNull As String = "UPDATE Settings SET ShowAllGames = False WHERE ShowAllGames IS NULL;"
        Using cmdNull As New OleDbCommand(updateSqlNull, Database.STRCON_SET)
            cmdNull.ExecuteNonQuery()
        End Using

        'STEP 3: by Default Setting it a True
        Dim updateSql As String = "UPDATE Settings SET ShowAllGames = Yes;"
        Using cmd As New OleDbCommand(updateSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Same three steps as CreatesStartAsMax, applied to ShowLogo. Every existing row ends as Yes.
    ''' </summary>
    Public Sub CreateShowLogo()

        If GetExistingColumns(Database.STRCON_SET, "Settings").Contains("ShowLogo") Then
            ' Column exists, no need to add it
            Return
        End If

        ' Step 1: Add the missing column
        Dim addColumnSql As String = "ALTER TABLE Settings ADD COLUMN ShowLogo BIT;"
        Using cmd As New OleDbCommand(addColumnSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using

        ' Step 2: Set default values for rows where the column is NULL
        Dim updateSqlNull As String = "UPDATE Settings SET ShowLogo = False WHERE ShowLogo IS NULL;"
        Using cmdNull As New OleDbCommand(updateSqlNull, Database.STRCON_SET)
            cmdNull.ExecuteNonQuery()
        End Using

        'STEP 3: by Default Setting it a True
        Dim updateSql As String = "UPDATE Settings SET ShowLogo = Yes;"
        Using cmd As New OleDbCommand(updateSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Same three steps as CreatesStartAsMax, applied to IconView. Every existing row ends as Yes.
    ''' </summary>
    Public Sub CreateIconView()

        If GetExistingColumns(Database.STRCON_SET, "Settings").Contains("IconView") Then
            ' Column exists, no need to add it
            Return
        End If

        ' Step 1: Add the missing column
        Dim addColumnSql As String = "ALTER TABLE Settings ADD COLUMN IconView BIT;"
        Using cmd As New OleDbCommand(addColumnSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using

        ' Step 2: Set default values for rows where the column is NULL
        Dim updateSqlNull As String = "UPDATE Settings SET IconView = False WHERE IconView IS NULL;"
        Using cmdNull As New OleDbCommand(updateSqlNull, Database.STRCON_SET)
            cmdNull.ExecuteNonQuery()
        End Using

        'STEP 3: by Default Setting it a True
        Dim updateSql As String = "UPDATE Settings SET IconView = Yes;"
        Using cmd As New OleDbCommand(updateSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The column added here is ShowPlayerInfo. Every existing row ends as Yes.
    ''' </summary>
    Public Sub TimerInfoDisplay()

        If GetExistingColumns(Database.STRCON_SET, "Settings").Contains("ShowPlayerInfo") Then
            ' Column exists, no need to add it
            Return
        End If

        ' Step 1: Add the missing column
        Dim addColumnSql As String = "ALTER TABLE Settings ADD COLUMN ShowPlayerInfo BIT;"
        Using cmd As New OleDbCommand(addColumnSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using

        ' Step 2: Set default values for rows where the column is NULL
        Dim updateSqlNull As String = "UPDATE Settings SET ShowPlayerInfo = False WHERE ShowPlayerInfo IS NULL;"
        Using cmdNull As New OleDbCommand(updateSqlNull, Database.STRCON_SET)
            cmdNull.ExecuteNonQuery()
        End Using

        'STEP 3: by Default Setting it a True
        Dim updateSql As String = "UPDATE Settings SET ShowPlayerInfo = Yes;"
        Using cmd As New OleDbCommand(updateSql, Database.STRCON_SET)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns column names in a case-insensitive set, so "iconsize" matches "IconSize". A missing
    ''' table gives an empty set, and the ALTER TABLE that follows then fails.
    ''' </summary>
    Private Function GetExistingColumns(conn As OleDbConnection, tableName As String) As HashSet(Of String)
        Dim columns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        ' The restriction array is catalog, schema, table, column. Only the table name is
        ' filtered.
        Dim schema As DataTable = conn.GetSchema("Columns", {Nothing, Nothing, tableName, Nothing})

        For Each row As DataRow In schema.Rows
            columns.Add(row("COLUMN_NAME").ToString())
        Next

        Return columns
    End Function

End Module
