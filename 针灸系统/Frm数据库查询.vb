''' <summary>
''' 数据库查询: browses the saved records of 病历处方表 and imports the current record into the
''' prescription window through 数据库_病历处方_导入, which reads this form's navigator
''' position and grid columns. Records are only read here, so no save password is asked.
''' </summary>
Public Class Frm数据库查询

    Private Sub Frm数据库查询_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo L1
        Me.病历处方表TableAdapter.Fill(Me.中医适宜技术数据库DataSet.病历处方表)
        ColMDICaptionAdd("数据库查询窗体")
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "数据库查询窗体：Frm数据库查询_Load")
        Resume L0
    End Sub

    Private Sub Btn导入_Click(sender As Object, e As EventArgs) Handles Btn导入.Click
        On Error GoTo L1
        If Me.病历处方表BindingSource.Count = 0 Then Exit Sub
        数据库_病历处方_导入()
        Frm_针灸处方.BringToFront()
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "数据库查询窗体：Btn导入_Click")
        Resume L0
    End Sub

    Private Sub Frm数据库查询_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo L1
        ColMDICaptionRemove("数据库查询窗体")
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "数据库查询窗体：Frm数据库查询_FormClosed")
        Resume L0
    End Sub
End Class
