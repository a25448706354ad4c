Public Class Frm_其他治疗费用
    Private Sub 其他治疗_费用_表BindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles 其他治疗_费用_表BindingNavigatorSaveItem.Click
        On Error GoTo L1
        Me.Validate()
        ' Mono's Validate leaves the grid's cell in edit: its text is ended into the row here.
        Me.其他治疗_费用_表DataGridView.EndEdit()
        ' Commits the row still being edited. Without it, UpdateAll misses the last grid change.
        Me.其他治疗_费用_表BindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.中医适宜技术数据库DataSet)

        MsgBox("保存操作已经完成，即将关闭窗体。", MsgBoxStyle.OkOnly, "成功！")
        ' Only reached when UpdateAll succeeds. On error the form stays open and Cmb其他治疗_加载 is
        ' skipped.
        Cmb其他治疗_加载()
        Me.Close()
L0:
        Exit Sub
L1:
        WriteErr(Err.Description, "其他治疗（费用）窗体：其他治疗_费用_表BindingNavigatorSaveItem_Click")
        Resume L0
    End Sub

    Private Sub Frm_其他治疗费用_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo L1
        ' Mono's grid loses rows filled while its new row is pending, and saves an untouched new row:
        ' rows are added with the navigator's 新添 instead.
        其他治疗_费用_表DataGridView.AllowUserToAddRows = False
        Me.其他治疗_费用_表TableAdapter.Fill(Me.中医适宜技术数据库DataSet._其他治疗_费用_表)
        Lbl_说明.Text = "费用合计=" & vbCrLf & Space(5) & "挂号费用 + 打印费用 + （针灸费用+开穴+其他治疗1～n费用) * 疗程(天)总数"


        ColMDICaptionAdd("其他治疗（费用）窗体")
L0:
        Exit Sub
L1:
        WriteErr(Err.Description, "其他治疗（费用）窗体：Frm_其他治疗费用_Load")
        Resume L0
    End Sub

    Private Sub Frm_其他治疗费用_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo L1
        ' Must use the same text that Load passed to ColMDICaptionAdd.
        ColMDICaptionRemove("其他治疗（费用）窗体")
L0:
        Exit Sub
L1:
        WriteErr(Err.Description, "其他治疗（费用）窗体：Frm_其他治疗费用_FormClosed")
        Resume L0
    End Sub

End Class
