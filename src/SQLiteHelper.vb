Imports System.Data
Imports System.Data.SQLite
Imports System.IO

Public Class SQLiteHelper
    ''' <summary>
    ''' The path is relative to the executable folder.
    ''' </summary>
    Private Shared dbName As String = Application.StartupPath + "\data\sgdb.db"
    ''' <summary>
    ''' With FailIfMissing=false, Open creates an absent file. Synchronous=Off with WAL trades
    ''' durability on power loss for write speed.
    ''' </summary>
    Private Shared connectString As String = "Data Source=" + dbName + ";Pooling=true;FailIfMissing=false;Synchronous=Off;Journal Mode=WAL;"
    Private Shared obj1 As New Object
    Private Shared obj2 As New Object
    ''' <summary>
    ''' One shared connection, opened on first use and left open; all access goes through the obj1
    ''' lock.
    ''' </summary>
    Private Shared CN As New SQLiteConnection(connectString)


    Public Shared Sub SetDBName(dbPathName As String)
        dbName = dbPathName
        connectString = "Data Source=" + dbName + ";Pooling=true;FailIfMissing=false;Synchronous=Off;Journal Mode=WAL;"
        CN = New SQLiteConnection(connectString)
    End Sub
    ''' <summary>
    ''' Any existing file at dbname is deleted, leaving an empty database. Returns whether the file
    ''' exists afterwards.
    ''' </summary>
    Public Shared Function CreateDB(dbname As String) As Boolean

        Try
            If System.IO.File.Exists(dbname) Then
                System.IO.File.Delete(dbname)
            End If
            If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(dbname)) Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(dbname))
            End If
            SQLiteConnection.CreateFile(dbname)
        Catch ex As Exception
            MsgBox("数据库创建失败：" + ex.Message)
        End Try

        If System.IO.File.Exists(dbname) Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Function ExecuteNonQuery(sql As String, Optional dataBytes1 As Byte() = Nothing, Optional dataBytes2 As Byte() = Nothing) As Integer
        Dim result As Integer = 0
        SyncLock obj1
            If CN.State = ConnectionState.Open Then
            Else
                CN.Open()
            End If
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                If dataBytes1 IsNot Nothing Then
                    ' Parameters are unnamed and bind by position. dataBytes2 is set at index 1,
                    ' so it needs dataBytes1 as well.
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
                    ' -1 marks an SQL error; other exception types propagate.
                    Return -1
                End Try
            End Using
            Return result

        End SyncLock
    End Function
    ''' <summary>
    ''' For new SQL: the values go in as named parameters. Returns -1 on an SQL error.
    ''' </summary>
    Public Shared Function ExecuteNonQuery(sql As String, paras As SQLiteParameter()) As Integer
        SyncLock obj1
            If CN.State <> ConnectionState.Open Then CN.Open()
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                cmd.Parameters.AddRange(paras)
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SQLiteException
                    Return -1
                End Try
            End Using
        End SyncLock
    End Function
    Public Shared Function ExecuteQuery(sql As String) As DataTable
        SyncLock obj1
            If CN.State = ConnectionState.Open Then
            Else
                CN.Open()
            End If
            Using cmd As SQLiteCommand = CN.CreateCommand()
                cmd.CommandText = sql
                Try
                    Dim dt = New SQLiteDataAdapter(cmd)
                    Dim result As New DataTable()
                    dt.Fill(result)
                    Return result
                Catch ex As SQLiteException
                    ' Returns Nothing on an SQL error, so callers must check before use.
                    MsgBox("sql命令错误：" + ex.Message)
                    Return Nothing
                End Try

            End Using

        End SyncLock
    End Function

End Class
