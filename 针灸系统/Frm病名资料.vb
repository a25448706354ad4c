''' <summary>
''' 增改删病名资料: adds, edits and deletes the rows of 自定义疾病资料表 that the reference texts and
''' the printing code look up by 病名.
''' </summary>
Public Class Frm病名资料
    Private Sub 自定义疾病资料表BindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles 自定义疾病资料表BindingNavigatorSaveItem.Click
        On Error GoTo L1
        Me.Validate()
        ' Mono's Validate leaves the grid's cell in edit: its text is ended into the row here.
        Me.自定义疾病资料表DataGridView.EndEdit()
        ' Commits the row still being edited, so UpdateAll sees it.
        Me.自定义疾病资料表BindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.中医适宜技术数据库DataSet)

        MsgBox("保存操作已经完成，即将关闭窗体。", MsgBoxStyle.OkOnly, "成功！")
        Me.Close()
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "病名资料窗体：自定义疾病资料表BindingNavigatorSaveItem_Click")
        Resume L0
    End Sub

    Private Sub Frm病名资料_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo L1
        Me.自定义疾病资料表TableAdapter.Fill(Me.中医适宜技术数据库DataSet.自定义疾病资料表)
        ColMDICaptionAdd("病名资料窗体")
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "病名资料窗体：Frm病名资料_Load")
        Resume L0
    End Sub

    Private Sub Frm病名资料_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo L1
        ' Must use the same text that Load passed to ColMDICaptionAdd.
        ColMDICaptionRemove("病名资料窗体")
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "病名资料窗体：Frm病名资料_FormClosed")
        Resume L0
    End Sub
End Class
