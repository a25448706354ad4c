''' <summary>
''' 医院名称 时区: the place (province, prefecture, county through cls_时区经度) whose longitude the
''' open-point timing uses, the hospital name, 小标题 and 字号. OK writes the settings that
''' g经度_时区_标题 reads (e, f, g, 小标题, 字号) and calls it, so the new values apply at once.
''' </summary>
Public Class Dlg时区
    Private mcls时区经度 As New cls_时区经度

    Private Sub Dlg时区_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo Err_
        Cmb省.Items.Clear()
        Cmb地市.Items.Clear()
        Cmb县镇.Items.Clear()
        Cmb省.Items.AddRange(Split(mcls时区经度.Val_省(), ","))
        Lbl当前.Text = "当前：" & ZCIDNameShuJiuKu_getSetting("f", "东八时区") & "，东经" & ZCIDNameShuJiuKu_getSetting("e", "120") & "度"
        Txt医院名称.Text = ZCIDNameShuJiuKu_getSetting("g", "中医适宜技术处方")
        Txt小标题.Text = ZCIDNameShuJiuKu_getSetting("小标题")
        Nud字号.Value = CDec(ZCIDNameShuJiuKu_getSetting("字号", "10"))
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "医院名称时区：Dlg时区_Load")
        Resume Exit_
    End Sub

    Private Sub Cmb省_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb省.SelectedIndexChanged
        On Error GoTo Err_
        Dim str省 As String = Cmb省.Text
        Dim str地市 As String = mcls时区经度.Val_地市(str省)
        Cmb地市.Items.Clear()
        Cmb县镇.Items.Clear()
        If str地市 <> "" Then Cmb地市.Items.AddRange(Split(str地市, ","))
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "医院名称时区：Cmb省_SelectedIndexChanged")
        Resume Exit_
    End Sub

    Private Sub Cmb地市_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb地市.SelectedIndexChanged
        On Error GoTo Err_
        Dim str省 As String = Cmb省.Text, str地市 As String = Cmb地市.Text
        Dim str县镇 As String = mcls时区经度.Val_县镇(str省, str地市)
        Cmb县镇.Items.Clear()
        If str县镇 <> "" Then Cmb县镇.Items.AddRange(Split(str县镇, ","))
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "医院名称时区：Cmb地市_SelectedIndexChanged")
        Resume Exit_
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        On Error GoTo Err_
        Dim str省 As String = Cmb省.Text, str地市 As String = Cmb地市.Text, str县镇 As String = Cmb县镇.Text
        Dim str经度 As String
        ' With no county chosen the place stays as it was; only the names and the size are saved.
        If str县镇 <> "" Then
            str经度 = mcls时区经度.JingDuVal(str省, str地市, str县镇)
            If str经度 = "" Then
                MsgBox("没有找到" & str省 & str地市 & str县镇 & "的经度，请选择邻近的县市区。", MsgBoxStyle.OkOnly, "经度！")
                Exit Sub
            End If
            ZCIDNameShuJiuKu_SaveSetting("e", str经度)
            ZCIDNameShuJiuKu_SaveSetting("f", str地市 & str县镇)
        End If
        ZCIDNameShuJiuKu_SaveSetting("g", Txt医院名称.Text)
        ZCIDNameShuJiuKu_SaveSetting("小标题", Txt小标题.Text)
        ZCIDNameShuJiuKu_SaveSetting("字号", CStr(Nud字号.Value))
        ' Refreshes gintJingDu, gstrShiQuName, gstrYiYanName, gstr小标题, gshrt字号 and the timing
        ' class's longitude; a doctor's row in 医生授权表 still takes precedence, as at start.
        g经度_时区_标题()
        Me.DialogResult = DialogResult.OK
        Me.Close()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "医院名称时区：OK_Button_Click")
        Resume Exit_
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        On Error GoTo Err_
        Me.Close()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "医院名称时区：Cancel_Button_Click")
        Resume Exit_
    End Sub
End Class
