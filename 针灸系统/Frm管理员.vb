Imports System.Data.OleDb
Public Class Frm管理员

    ''' <summary>
    ''' Fills the grid from the typed dataset after the new-row setting; any error is logged through
    ''' WriteErr with the failing line number, and the form still opens.
    ''' </summary>
    Private Sub Frm管理员_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error GoTo CuoWu
        '把Access中的数据填充到这个DataSet中
        '这行代码把“中医适宜技术数据库DataSet.管理员表”中的数据加载到“中医适宜技术数据库DataSet.管理员表”表中。您可以根据需要移动或删除它。
        ' Mono's grid loses rows filled while its new row is pending, and saves an untouched new row:
        ' rows are added with the navigator's 新添 instead.
        管理员表DataGridView.AllowUserToAddRows = False
        Me.管理员表TableAdapter.Fill(Me.中医适宜技术数据库DataSet.管理员表)
        Label说明.Text = "    （Administrator）为管理员权限密码，包括进入修改数据库路径窗体、修改登录方式的密码。" & vbCrLf & vbCrLf & "    （Database）为数据库的登录密码。" & vbCrLf & vbCrLf & "    注意：此处（Database）设置密码必须与数据库登录密码一致，保存后可以自动记录到（IDDbpass.Txt）记事本和注册表中。"
JieShu:
        Exit Sub
CuoWu:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "公用模块：" & "Frm管理员_Load")
        Resume JieShu
    End Sub


    ''' <summary>
    ''' Rereads the admin and password columns from the database through con_string instead of using
    ''' the form's dataset, so only saved rows count and unsaved grid edits are ignored.
    ''' </summary>
    Private Sub Frm管理员_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        On Error GoTo CuoWU
        Dim objConnDB As OleDbConnection
        Dim strDBMdbPath, str数据库密码 As String
        Dim objCmdSelect As OleDbCommand
        Dim objAdapter As OleDbDataAdapter
        Dim objDataset As New DataTable
        Dim intRowCont As Int16
        Dim intRow As Integer
        str数据库密码 = ""
        strDBMdbPath = ""
        objConnDB = New OleDbConnection(con_string)
        objCmdSelect = New OleDbCommand("SELECT  admin, password FROM  管理员表")
        objCmdSelect.Connection = objConnDB
        objAdapter = New OleDbDataAdapter
        objAdapter.SelectCommand = objCmdSelect
        ' Fill opens the closed connection for the query and closes it again afterwards.
        objAdapter.Fill(objDataset)
        intRowCont = objDataset.Rows.Count
        If intRowCont <> 0 Then
            For intRow = 0 To intRowCont - 1
                strDBMdbPath = objDataset.Rows(intRow).Item("admin").ToString()
                ' The pattern has no wildcards, so only a row whose admin text equals "Database"
                ' matches; the first such row ends the search.
                If strDBMdbPath Like "Database" Then
                    ' A DBNull password is skipped, so the empty string set earlier is kept.
                    If Not IsDBNull(objDataset.Rows(intRow).Item("password")) Then
                        str数据库密码 = objDataset.Rows(intRow).Item("password")
                    End If
                    Exit For
                End If
            Next
        End If
        ' Gets the empty string when no Database row exists or its password is null.
        pas数据库密码txt_注册(str数据库密码)
JieShu:
        Exit Sub
CuoWU:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "公用模块：" & "Frm管理员_Closed")
        Resume JieShu
    End Sub

    Private Sub 管理员表BindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles 管理员表BindingNavigatorSaveItem.Click
        On Error GoTo CuoWU
        Dim i, NUM As Integer
        NUM = 管理员表DataGridView.Rows.Count
        ' Looks for a row whose trimmed first-column text is "Administrator". The match test comes
        ' before the last-row check, so a match on the last row still passes: with 3 rows and the
        ' match at index 2, i=2 exits the loop before the failure message.
        For i = 0 To NUM - 1
            If Not IsDBNull(管理员表DataGridView("DataGridViewTextBoxColumn1", i).Value) Then
                If Trim(管理员表DataGridView("DataGridViewTextBoxColumn1", i).Value) Like "Administrator" Then
                    Exit For
                End If
            End If
            If i >= NUM - 1 Then
                MsgBox("admin一栏'Administrator'管理员账户为必须，因为缺少，保存失败。", vbOKOnly, "失败！")
                Exit Sub
            End If
        Next
        ' Same check for the "Database" account; a save goes on only if both accounts are present.
        For i = 0 To NUM - 1
            If Not IsDBNull(管理员表DataGridView("DataGridViewTextBoxColumn1", i).Value) Then
                If Trim(管理员表DataGridView("DataGridViewTextBoxColumn1", i).Value) Like "Database" Then
                    Exit For
                End If
            End If
            If i >= NUM - 1 Then
                MsgBox("admin一栏'Database'数据库账户为必须，因为缺少，保存失败。", vbOKOnly, "失败！")
                Exit Sub
            End If
        Next
        ' The grid and then the binding source end their edits, so typed text reaches the DataRow
        ' before UpdateAll writes inserts, updates and deletes.
        Me.Validate()
        ' Mono's Validate leaves the grid's cell in edit: its text is ended into the row here.
        Me.管理员表DataGridView.EndEdit()
        Me.管理员表BindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.中医适宜技术数据库DataSet)
        MsgBox("保存成功！" & vbCrLf & "注意修改数据库Accsee中的密码与Database密码一致，才可正确登录数据库。" & vbCrLf & "同时本密码已经过加密处理保存到数据库路径下（IDDbpass.Txt）记事本和注册表中。", vbOKOnly, "成功！")
        ' Closing runs Frm管理员_Closed, which rereads the saved Database password.
        Me.Close()
JieShu:
        Exit Sub
CuoWU:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "公用模块：" & "管理员表BindingNavigatorSaveItem_Click")
        Resume JieShu
    End Sub
End Class
