' Lets the user choose which medical data version the program loads. On load, the list is filled
' from the version collection and the stored setting is preselected, falling back to the
' collection's last entry; choosing an entry refreshes the description label. OK stores the chosen
' text under key "h", and the choice only takes effect after a restart. Load adds, and FormClosed
' removes, the same "医学版本" MDI caption entry, so the two must stay paired.
Imports 公共_数据type
Imports 公共
Imports 公共_Base
Imports 公共_SQL
Imports 针灸系统.vbp媒体
Imports 针灸系统.Module_Const
Public Class Dlg医学版本

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        On Error GoTo Err_
        Call ZCIDNameShuJiuKu_SaveSetting("h", Lst版本.Text)
        Call MsgBox("注册成功，重启应用程序生效。", 0, "成功！")
        Call Me.Close()
        Exit Sub
Err_:
        WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "医学版本：OK_Button_Click")
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        On Error GoTo Err_

        Call Me.Close()
        Exit Sub
Err_:
        WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "医学版本：Cancel_Button_Click")
    End Sub

    Private Sub Lst版本_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lst版本.SelectedIndexChanged
        On Error GoTo Err_
        Lbl说明.Text = mstr_医学版本.BanBenShouMing(Lst版本.Text) & vbNewLine & vbNewLine & "    医学数据独立于程序之外，随着升级或选择的版本不同，显示或打印的内容可能有所不同。"
        Exit Sub
Err_:
        WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "医学版本：Lst版本_SelectedIndexChanged")
    End Sub

    Private Sub Dlg医学版本_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo Err_
        ' This string must match the caption added in Load.
        Call ColMDICaptionRemove("医学版本")
        Exit Sub
Err_:
        WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "医学版本：Dlg医学版本_FormClosed")
    End Sub

    Private Sub Dlg医学版本_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo Err_
        Dim mcln版本_ As Collection = mstr_医学版本.ClnBanBen()
        ' This is the default used when no setting is stored: the Collection is 1-based, so Count
        ' picks its last item, and an empty collection raises an error that jumps to Err_.
        Dim str当前版本ID As String = CStr(mcln版本_(mcln版本_.Count))
        Dim lngS As Object
        Call Lst版本.Items.Clear()
        For Each lngS In mcln版本_
            Call Lst版本.Items.Add(lngS)
        Next
        Lst版本.Text = ZCIDNameShuJiuKu_getSetting("h", str当前版本ID)
        Lbl说明.Text = mstr_医学版本.BanBenShouMing(Lst版本.Text) & vbNewLine & vbNewLine & "    医学数据独立于程序之外，随着升级或选择的版本不同，显示或打印的内容可能有所不同。"
        Lbl正在使用.Text = "当前医学程序集：" & mstr_医学版本.ToString() & "_" & Module_Const.mstr_版本号
        Call ColMDICaptionAdd("医学版本")
        Exit Sub
Err_:
        WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "医学版本：Dlg医学版本_Load")
    End Sub
End Class
