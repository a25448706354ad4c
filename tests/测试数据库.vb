' Test helper: a fresh, empty database made from 针灸系统's schema script in a folder of its own, which is
' also |DataDirectory|, with con_string pointed at it.
Public Module 测试数据库
    ''' <summary>The folder of the test assembly and of what the build copies beside it.</summary>
    Public ReadOnly 测试目录 As String = IO.Path.GetDirectoryName(GetType(测试数据库).Assembly.Location)

    Public Function 新数据库() As String
        Dim str目录 As String = IO.Path.Combine(IO.Path.GetTempPath(), "针灸测试_" & Guid.NewGuid().ToString("N"))
        Dim str文件 As String = IO.Path.Combine(IO.Directory.CreateDirectory(str目录).FullName, "中医适宜技术数据库.mdb")
        AppDomain.CurrentDomain.SetData("DataDirectory", str目录)
        建库(str文件)
        针灸系统.Module_Const.con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & str文件 & ";Jet OLEDB:Database password=;Persist Security Info=True"
        Return str文件
    End Function

    ''' <summary>An empty database from the schema script at that path.</summary>
    Public Sub 建库(ByVal str文件 As String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & str文件), cmd As New Mono.Data.Sqlite.SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(测试目录, "中医适宜技术数据库.sql")), cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Runs SQL on the test database directly, to set up rows or read back what the program wrote; each ?
    ''' takes the next value.
    ''' </summary>
    Public Function 查询(ByVal str文件 As String, ByVal strSQL As String, ParamArray 值() As Object) As DataTable
        Dim tbl As New DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & str文件), da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, cn)
            For Each obj As Object In 值
                da.SelectCommand.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = obj})
            Next
            da.Fill(tbl)
        End Using
        Return tbl
    End Function
End Module
