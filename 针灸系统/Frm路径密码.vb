''' <summary>
''' Asks for the administrator password before letting the user change how the program connects to
''' its database. On a match, the stored mode value picks the next step: open the database path
''' dialog, switch to password login, or open the administrator form. The dialog closes after every
''' outcome. Each handler sends runtime errors to WriteErr with the failing line number and then
''' exits.
''' </summary>
Public Class Frm路径密码
    Private Sub Btn确定_Click(sender As System.Object, e As System.EventArgs) Handles Btn确定.Click
        On Error GoTo Err_TacsInitialize

        If Me.TextBox密码.Text = 公用模块.g检测管理员密码 Then
            ' Any mode value other than 0, 1 or 2 does nothing here, but the form still closes
            ' below.
            If Module_Const.gshr登录方式_数据库路径 = 0 Then
                Me.Hide()
                Frm数据库位置.ShowDialog()
            ElseIf Module_Const.gshr登录方式_数据库路径 = 1 Then
                ' Saves the switch to user-code-and-password login, which takes effect after a
                ' restart.
                Module_ZhuChe.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", True)
                If MsgBox("更改登录方式已经成功，重启后需要用户代码和口令才能登录了。" & vbCrLf &
                          "请确认数据库正确建立了用户代码与口令，并且数据库路径要正确，是否打开数据库路径设置？",
                          vbYesNo, "更改登录方式成功！") = vbYes Then Frm数据库位置.ShowDialog()
            ElseIf Module_Const.gshr登录方式_数据库路径 = 2 Then
                Me.Hide()
                Frm管理员.ShowDialog()
            End If
        Else
            MsgBox("密码不正确！" & vbCrLf & "当前连接使用数据库：" & Module_Const.g_数据库检测后路径 & vbCrLf & "请使用该数据库设置的管理员密码。", vbOKOnly, "错误提示！")
        End If
        ' Reached on a wrong password too, so each opening of the dialog allows only one attempt.
        Me.Close()
Exit_TacsInitialize:
        Exit Sub
Err_TacsInitialize:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "医学版本：Btn确定_Click")
        Resume Exit_TacsInitialize
    End Sub

    Private Sub Btn取消_Click(sender As System.Object, e As System.EventArgs) Handles Btn取消.Click
        On Error GoTo Err_TacsInitialize
        Me.Close()
Exit_TacsInitialize:
        Exit Sub
Err_TacsInitialize:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "医学版本：Btn取消_Click")
        Resume Exit_TacsInitialize
    End Sub

    Private Sub Frm路径密码_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        On Error GoTo Err_TacsInitialize

        ' Clears the entered password once the dialog is closed.
        Me.TextBox密码.Text = ""
Exit_TacsInitialize:
        Exit Sub
Err_TacsInitialize:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "医学版本：Frm路径密码_Closed")
        Resume Exit_TacsInitialize
    End Sub
End Class
