' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which Mono
' does not implement and which needs a Windows DLL. Compiled into 针灸系统, it reads the Jet connection
' string the program builds and hands the SQL on to SQLite through Mono.Data.Sqlite: the database file
' named by Data Source is an SQLite file made from 针灸系统/中医适宜技术数据库.sql.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>
        ''' The file of Data Source; |DataDirectory| is the program's folder. Like Jet, a file that does not
        ''' exist is refused. The database password and Persist Security Info are read and kept in the string
        ''' only: the SQLite file is not encrypted.
        ''' </summary>
        Public Sub Open()
            Dim str文件 As String = ""
            For Each strPart As String In Split(ConnectionString, ";")
                Dim intPos As Integer = InStr(strPart, "=")
                If intPos > 0 AndAlso Trim(Left(strPart, intPos - 1)).ToLowerInvariant() = "data source" Then str文件 = Trim(Mid(strPart, intPos + 1))
            Next
            Dim strDataDirectory As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
            If strDataDirectory = "" Then strDataDirectory = AppDomain.CurrentDomain.BaseDirectory
            str文件 = Replace(str文件, "|DataDirectory|", strDataDirectory.TrimEnd("\"c, "/"c)).Replace("\"c, IO.Path.DirectorySeparatorChar)
            If str文件 = "" OrElse Not IO.File.Exists(str文件) Then
                Throw New IO.FileNotFoundException("找不到文件 '" & str文件 & "'。", str文件)
            End If
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & str文件 & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Friend Function SqliteCommand() As Mono.Data.Sqlite.SqliteCommand
            ' Jet's last autonumber is SQLite's last row id.
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(Replace(CommandText, "SELECT @@IDENTITY", "SELECT last_insert_rowid()"), Connection.Sqlite)
            For Each objValue As Object In Parameters.Values
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = If(objValue, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = SqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As Mono.Data.Sqlite.SqliteCommand = SqliteCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Positional parameters, as Jet takes them: each ? in the SQL takes the next value.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>
        ''' Opens and closes the connection itself when it is closed, as the Jet adapter does.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim cn As OleDbConnection = SelectCommand.Connection
            Dim bln打开 As Boolean = cn.State <> ConnectionState.Open
            If bln打开 Then cn.Open()
            Try
                Using cmd As Mono.Data.Sqlite.SqliteCommand = SelectCommand.SqliteCommand(), da As New Mono.Data.Sqlite.SqliteDataAdapter(cmd)
                    Return da.Fill(dataTable)
                End Using
            Finally
                If bln打开 Then cn.Close()
            End Try
        End Function
    End Class

End Namespace
