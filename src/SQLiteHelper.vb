' Static helpers around one SQLite connection, by default data\sgdb.db under the startup folder,
' with every command serialised through connectionLock. InitDB creates the file and runs the
' schema statements only when the file is absent. The four execute and query functions each open
' the shared connection if needed and run one command; ExecuteParams and QueryParams bind
' positional values. SetDBName swaps in a new path and connection object.
Imports System.Data
Imports System.Data.SQLite
Imports System.IO

Public Class SQLiteHelper
    Private Shared dbName As String = Application.StartupPath + "\data\sgdb.db"
    ''' <summary>
    ''' Uses WAL journaling with Synchronous=Off; FailIfMissing=false lets Open create an empty file
    ''' at the path.
    ''' </summary>
    Private Shared connectString As String = "Data Source=" + dbName + ";Pooling=true;FailIfMissing=false;Synchronous=Off;Journal Mode=WAL;"
    Private Shared connectionLock As New Object
    Private Shared obj2 As New Object
    ''' <summary>
    ''' One shared connection, opened on first use and left open; all access goes through
    ''' connectionLock.
    ''' </summary>
    Private Shared CN As New SQLiteConnection(connectString)


    Public Shared Sub SetDBName(dbPathName As String)
        dbName = dbPathName
        connectString = "Data Source=" + dbName + ";Pooling=true;FailIfMissing=false;Synchronous=Off;Journal Mode=WAL;"
        ' The new connection opens lazily on its next use.
        CN = New SQLiteConnection(connectString)
    End Sub
    ''' <summary>
    ''' Creates the database from data\schema.sql (beside the program) when its file is absent; an
    ''' existing database is used as it is.
    ''' </summary>
    Public Shared Sub InitDB()
        ' The schema therefore runs only for a newly created file.
        If System.IO.File.Exists(dbName) Then Exit Sub
        If Not CreateDB(dbName) Then Exit Sub
        Dim schema As String = System.IO.File.ReadAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "schema.sql"))
        ' Splits on every semicolon, so each piece must be a whole statement; blank pieces, such
        ' as the text after the last semicolon, are skipped.
        For Each stmt As String In schema.Split(";"c)
            If stmt.Trim.Length > 0 Then ExecuteNonQuery(stmt)
        Next
    End Sub
    Public Shared Function CreateDB(dbname As String) As Boolean

        Try
            If System.IO.File.Exists(dbname) Then
                ' An existing file is deleted first, so calling this on a live path empties the
                ' database.
                System.IO.File.Delete(dbname)
            End If
            If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(dbname)) Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(dbname))
            End If
            SQLiteConnection.CreateFile(dbname)
        Catch ex As Exception
            ' Errors only show a message; the result depends solely on whether the file exists
            ' afterwards.
            MsgBox("数据库创建失败：" + ex.Message)
        End Try

        If System.IO.File.Exists(dbname) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The optional blobs bind in order to the statement's unnamed placeholders; the result is the
    ''' row count from ExecuteNonQuery, or -1 on an SQL error.
    ''' </summary>
    Public Shared Function ExecuteNonQuery(sql As String, Optional dataBytes1 As Byte() = Nothing, Optional dataBytes2 As Byte() = Nothing) As Integer
        Dim result As Integer = 0
        SyncLock connectionLock
            If CN.State = ConnectionState.Open Then
            Else
                CN.Open()
            End If
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                If dataBytes1 IsNot Nothing Then
                    cmd.Parameters.Add(New SQLiteParameter())
                    cmd.Parameters(0).Value = dataBytes1
                End If
                If dataBytes2 IsNot Nothing Then
                    cmd.Parameters.Add(New SQLiteParameter())
                    cmd.Parameters(1).Value = dataBytes2
                End If

                Try
                    result = cmd.ExecuteNonQuery()

                Catch ex As SQLiteException
                    Return -1
                End Try
            End Using
            Return result

        End SyncLock
    End Function
    Public Shared Function ExecuteQuery(sql As String) As DataTable
        SyncLock connectionLock
            If CN.State = ConnectionState.Open Then
            Else
                CN.Open()
            End If
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                Try
                    ' On an SQL error a message box is shown and Nothing is returned, so callers
                    ' must handle Nothing.
                    Dim dt = New SQLiteDataAdapter(cmd)
                    Dim result As New DataTable()
                    dt.Fill(result)
                    Return result
                Catch ex As SQLiteException
                    MsgBox("sql命令错误：" + ex.Message)
                    Return Nothing
                End Try

            End Using

        End SyncLock
    End Function

    ''' <summary>
    ''' Runs sql with its ? placeholders bound to values in order; returns the rows changed, or -1 on an SQL error.
    ''' </summary>
    Public Shared Function ExecuteParams(sql As String, ParamArray values() As Object) As Integer
        SyncLock connectionLock
            If CN.State <> ConnectionState.Open Then CN.Open()
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                For Each v As Object In values
                    ' Unnamed parameters match the ? placeholders in the order of values.
                    cmd.Parameters.Add(New SQLiteParameter() With {.Value = v})
                Next
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SQLiteException
                    Return -1
                End Try
            End Using
        End SyncLock
    End Function
    ''' <summary>
    ''' Queries sql with its ? placeholders bound to values in order.
    ''' </summary>
    Public Shared Function QueryParams(sql As String, ParamArray values() As Object) As DataTable
        SyncLock connectionLock
            If CN.State <> ConnectionState.Open Then CN.Open()
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                For Each v As Object In values
                    cmd.Parameters.Add(New SQLiteParameter() With {.Value = v})
                Next
                Dim result As New DataTable()
                Using da As New SQLiteDataAdapter(cmd)
                    ' Unlike ExecuteQuery, SQL errors are not caught here and reach the caller.
                    da.Fill(result)
                End Using
                Return result
            End Using
        End SyncLock
    End Function

End Class
