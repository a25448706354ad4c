''' <summary>
''' The typed DataSet of 中医适宜技术数据库.mdb: the nine tables under their SQL names, so that a
''' BindingSource DataMember such as "其他治疗（费用）表" binds to them.
''' </summary>
Partial Public Class 中医适宜技术数据库DataSet
    Inherits DataSet

    ''' <summary>
    ''' Columns of each table in the order of 中医适宜技术数据库.sql. "#" marks the autonumber key, "!" a
    ''' text key; ":type" a column that is not text.
    ''' </summary>
    Friend Shared ReadOnly 表列 As New Dictionary(Of String, String) From {
        {"其他治疗（费用）表", "名称,费用:Decimal,#编号"},
        {"管理员表", "admin,#ID,password,备注"},
        {"医生授权表", "!ID（工号）,医生姓名,密码（口令）,科室（小标题）,医院名称,经度（东经）:Int16,时区（县市区）"},
        {"病历处方表", "编号,姓名,性别,年龄,联系,主诉,既往史,脉搏,血压,体格检查,辅助检查,中医诊断,西医诊断,穴位方法,留针时间,功能锻炼,开穴,其他治疗,操作,医嘱,医生,日期:DateTime,穴位定位帮助,治疗类型,费用:Decimal,#ID"},
        {"登录记录表", "登录时间,退出时间,使用时长,医生,主机地址,#ID"},
        {"自定义疾病资料表", "病名,处方参考,其他治疗,操作,医嘱,知识介绍,诊断标准,#ID"},
        {"功能锻炼", "动作名称,描述,来源或书籍,摘录人,#ID"},
        {"穴位定位", "穴位名称,定位描述,#ID"},
        {"治疗类型", "名称,#ID"}}

    ''' <summary>
    ''' Adds all nine tables, each built from its 表列 entry and named by the same SQL name, so
    ''' Tables(name) in the properties below and in UpdateAll finds them by that name.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Tables.AddRange({New 其他治疗_费用_表DataTable, New 管理员表DataTable, New 医生授权表DataTable, New 病历处方表DataTable, New 登录记录表DataTable,
                         New 自定义疾病资料表DataTable, New 功能锻炼DataTable, New 穴位定位DataTable, New 治疗类型DataTable})
    End Sub

    Public ReadOnly Property _其他治疗_费用_表 As 其他治疗_费用_表DataTable
        Get
            ' Tables returns a plain DataTable, and the implicit conversion to the typed class
            ' works because the constructor added an instance of that class under this name.
            Return Tables("其他治疗（费用）表")
        End Get
    End Property

    Public ReadOnly Property 管理员表 As 管理员表DataTable
        Get
            Return Tables("管理员表")
        End Get
    End Property

    Public ReadOnly Property 病历处方表 As 病历处方表DataTable
        Get
            Return Tables("病历处方表")
        End Get
    End Property

    Public ReadOnly Property 自定义疾病资料表 As 自定义疾病资料表DataTable
        Get
            Return Tables("自定义疾病资料表")
        End Get
    End Property

    Public MustInherit Class 表DataTable
        Inherits DataTable

        ''' <summary>
        ''' Builds the columns from the 表列 entry for str表, in listed order. A name with no entry
        ''' makes the Dictionary indexer throw KeyNotFoundException.
        ''' </summary>
        Protected Sub New(ByVal str表 As String)
            MyBase.New(str表)
            For Each str列 As String In Split(表列(str表), ",")
                Dim strType As String = "String"
                ' Splits an optional type suffix. For example, "费用:Decimal" gives strType
                ' "Decimal" and the column name "费用"; without a colon the column stays String.
                If InStr(str列, ":") > 0 Then
                    strType = Mid(str列, InStr(str列, ":") + 1)
                    str列 = Left(str列, InStr(str列, ":") - 1)
                End If
                ' The "#" column becomes an Integer autonumber key. Seed -1 and step -1 give new
                ' rows the temporary keys -1, -2, and so on, which Update replaces with the
                ' database value after each insert.
                If Left(str列, 1) = "#" Then
                    Dim col As DataColumn = Columns.Add(Mid(str列, 2), GetType(Integer))
                    col.AutoIncrement = True
                    col.AutoIncrementSeed = -1
                    col.AutoIncrementStep = -1
                    ' Every 表列 entry has exactly one "#" or "!" column, so PrimaryKey always holds
                    ' one column, and Update reads it as PrimaryKey(0).
                    PrimaryKey = {col}
                ElseIf Left(str列, 1) = "!" Then
                    ' The "!" text key is not auto-incremented, so Update sends it in INSERT and
                    ' SET like any ordinary column.
                    PrimaryKey = {Columns.Add(Mid(str列, 2), GetType(String))}
                Else
                    ' The suffix must be a short System type name, such as Decimal, DateTime or
                    ' Int16, because it is looked up as "System." plus the name.
                    Columns.Add(str列, Type.GetType("System." & strType))
                End If
            Next
        End Sub
    End Class

    Public Class 其他治疗_费用_表DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("其他治疗（费用）表")
        End Sub
    End Class

    Public Class 管理员表DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("管理员表")
        End Sub
    End Class

    Public Class 医生授权表DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("医生授权表")
        End Sub
    End Class

    Public Class 病历处方表DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("病历处方表")
        End Sub
    End Class

    Public Class 登录记录表DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("登录记录表")
        End Sub
    End Class

    Public Class 自定义疾病资料表DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("自定义疾病资料表")
        End Sub
    End Class

    Public Class 功能锻炼DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("功能锻炼")
        End Sub
    End Class

    Public Class 穴位定位DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("穴位定位")
        End Sub
    End Class

    Public Class 治疗类型DataTable
        Inherits 表DataTable
        Public Sub New()
            MyBase.New("治疗类型")
        End Sub
    End Class
End Class

Namespace 中医适宜技术数据库DataSetTableAdapters

    ''' <summary>
    ''' Fills and updates one table through con_string as it stands when it runs (sjk路径默认_检测 changes
    ''' it at start). Update sends the added, changed and deleted rows as parameterised SQL.
    ''' </summary>
    Public MustInherit Class 表TableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' The same string keys 表列 for the column list and DataSet.Tables in UpdateAll.
        ''' </summary>
        Friend ReadOnly 表名 As String
        Public Property ClearBeforeFill As Boolean = True

        Protected Sub New(ByVal str表 As String)
            表名 = str表
        End Sub

        ''' <summary>
        ''' Strips the markers from the 表列 entry. For example, "名称,费用:Decimal,#编号" loses ":Decimal",
        ''' then "#", and gives {"名称", "费用", "编号"}.
        ''' </summary>
        Private Function 列名() As String()
            Return Split(Replace(Replace(System.Text.RegularExpressions.Regex.Replace(中医适宜技术数据库DataSet.表列(表名), ":\w+", ""), "#", ""), "!", ""), ",")
        End Function

        ''' <summary>
        ''' Brackets keep names such as 其他治疗（费用）表 and ID（工号） valid in SQL. The adapter opens and
        ''' closes the new connection itself. With ClearBeforeFill False, the table is not cleared
        ''' first, and the key set on the table lets fetched rows replace existing rows that share a
        ''' key.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim cmd As New OleDb.OleDbCommand("SELECT [" & Join(列名(), "], [") & "] FROM [" & 表名 & "]") With {.Connection = New OleDb.OleDbConnection(con_string)}
            Dim adp As New OleDb.OleDbDataAdapter With {.SelectCommand = cmd}
            Return adp.Fill(dataTable)
        End Function

        ''' <summary>
        ''' An autonumber key is left out of INSERT and SET, so the database assigns it. A "!" key
        ''' stays in, because the caller supplies it.
        ''' </summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim str键 As String = dataTable.PrimaryKey(0).ColumnName
            Dim bln自动编号 As Boolean = dataTable.PrimaryKey(0).AutoIncrement
            Dim str列 As New List(Of String)
            For Each str As String In 列名()
                If Not (bln自动编号 And str = str键) Then str列.Add(str)
            Next
            Dim cn As New OleDb.OleDbConnection(con_string)
            Dim intCount As Integer
            cn.Open()
            Try
                ' Only added, modified and deleted rows are returned. For deleted rows, only the
                ' Original version can be read, which is why the key is read with
                ' DataRowVersion.Original below.
                For Each row As DataRow In dataTable.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
                    Dim cmd As New OleDb.OleDbCommand With {.Connection = cn}
                    Select Case row.RowState
                        Case DataRowState.Added
                            ' OLE DB binds "?" placeholders by position, so parameters are added
                            ' in str列 order. For 其他治疗（费用）表 the text is INSERT INTO [其他治疗（费用）表]
                            ' ([名称], [费用]) VALUES (?, ?).
                            cmd.CommandText = "INSERT INTO [" & 表名 & "] ([" & Join(str列.ToArray(), "], [") & "]) VALUES (" & Join(str列.ConvertAll(Function(s) "?").ToArray(), ", ") & ")"
                            For Each str As String In str列
                                cmd.Parameters.AddWithValue(str, row(str))
                            Next
                        Case DataRowState.Modified
                            ' For example: UPDATE [其他治疗（费用）表] SET [名称] = ?, [费用] = ? WHERE [编号] =
                            ' ?. The key parameter is added last to match the final "?", and it
                            ' uses the original value so that a changed text key still finds its
                            ' stored row.
                            cmd.CommandText = "UPDATE [" & 表名 & "] SET [" & Join(str列.ToArray(), "] = ?, [") & "] = ? WHERE [" & str键 & "] = ?"
                            For Each str As String In str列
                                cmd.Parameters.AddWithValue(str, row(str))
                            Next
                            cmd.Parameters.AddWithValue(str键, row(str键, DataRowVersion.Original))
                        Case DataRowState.Deleted
                            cmd.CommandText = "DELETE FROM [" & 表名 & "] WHERE [" & str键 & "] = ?"
                            cmd.Parameters.AddWithValue(str键, row(str键, DataRowVersion.Original))
                    End Select
                    ' Each statement is executed on its own, so intCount is the sum of the rows
                    ' affected by every command.
                    intCount += cmd.ExecuteNonQuery()
                    ' @@IDENTITY reports the last autonumber on this connection, which is why one
                    ' connection stays open for the whole loop. It swaps the negative temporary
                    ' key for the stored one.
                    If row.RowState = DataRowState.Added And bln自动编号 Then
                        row(str键) = New OleDb.OleDbCommand("SELECT @@IDENTITY") With {.Connection = cn}.ExecuteScalar()
                    End If
                Next
            Finally
                ' The connection closes even when a command throws. In that case AcceptChanges is
                ' skipped, so every row keeps its pending state, including rows already written.
                cn.Close()
            End Try
            ' Marks every row Unchanged and removes the deleted ones, so a second call sends
            ' nothing until the data changes again.
            dataTable.AcceptChanges()
            Return intCount
        End Function
    End Class

    ''' <summary>
    ''' Each subclass fixes only the table name. Columns, SQL and key handling all come from
    ''' 表TableAdapter and the 表列 entry.
    ''' </summary>
    Public Class 其他治疗_费用_表TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("其他治疗（费用）表")
        End Sub
    End Class

    Public Class 管理员表TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("管理员表")
        End Sub
    End Class

    Public Class 医生授权表TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("医生授权表")
        End Sub
    End Class

    Public Class 病历处方表TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("病历处方表")
        End Sub
    End Class

    Public Class 登录记录表TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("登录记录表")
        End Sub
    End Class

    Public Class 自定义疾病资料表TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("自定义疾病资料表")
        End Sub
    End Class

    Public Class 功能锻炼TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("功能锻炼")
        End Sub
    End Class

    Public Class 穴位定位TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("穴位定位")
        End Sub
    End Class

    Public Class 治疗类型TableAdapter
        Inherits 表TableAdapter
        Public Sub New()
            MyBase.New("治疗类型")
        End Sub
    End Class

    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property 其他治疗_费用_表TableAdapter As 其他治疗_费用_表TableAdapter
        Public Property 管理员表TableAdapter As 管理员表TableAdapter
        Public Property 医生授权表TableAdapter As 医生授权表TableAdapter
        Public Property 病历处方表TableAdapter As 病历处方表TableAdapter
        Public Property 登录记录表TableAdapter As 登录记录表TableAdapter
        Public Property 自定义疾病资料表TableAdapter As 自定义疾病资料表TableAdapter
        Public Property 功能锻炼TableAdapter As 功能锻炼TableAdapter
        Public Property 穴位定位TableAdapter As 穴位定位TableAdapter
        Public Property 治疗类型TableAdapter As 治疗类型TableAdapter

        ''' <summary>
        ''' Sends the changes of every table whose adapter is set.
        ''' </summary>
        Public Function UpdateAll(ByVal dataSet As 中医适宜技术数据库DataSet) As Integer
            Dim intCount As Integer
            ' Tables are sent one after another in this fixed order, and a table's inserts,
            ' updates and deletes go out together in the order Select returns them.
            For Each adp As 表TableAdapter In {其他治疗_费用_表TableAdapter, 管理员表TableAdapter, 医生授权表TableAdapter, 病历处方表TableAdapter, 登录记录表TableAdapter,
                                              自定义疾病资料表TableAdapter, 功能锻炼TableAdapter, 穴位定位TableAdapter, 治疗类型TableAdapter}
                ' An adapter left as Nothing is skipped, so its table's pending changes stay in
                ' the DataSet. 表名 matches the DataSet table name because both constructors pass
                ' the same string.
                If adp IsNot Nothing Then intCount += adp.Update(dataSet.Tables(adp.表名))
            Next
            ' The result is the total of the rows affected in every table that was sent.
            Return intCount
        End Function
    End Class
End Namespace
