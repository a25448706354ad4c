''' <summary>
''' 关于软件: the version of the medical data and the database in use, and the way on to the copyright
''' certificate and, through the administrator password (Frm路径密码), to the database location,
''' password login and administrator settings. Load reads no database, because sjk路径默认_检测 opens
''' this form when the database cannot be found.
''' </summary>
Public Class Frm版本

    Private Sub Frm版本_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo Err_
        Dim mcln版本_ As Collection = mstr_医学版本.ClnBanBen()
        ' With no setting stored the last version is in use, as Dlg医学版本 shows it.
        Dim str版本 As String = ZCIDNameShuJiuKu_getSetting("h", CStr(mcln版本_(mcln版本_.Count)))
        Lbl版本.Text = vbNewLine & "    针灸门诊病历处方系统" & vbNewLine & vbNewLine _
                     & "    医学数据：" & str版本 & "（" & mstr_版本号 & "）" & vbNewLine _
                     & mstr_医学版本.BanBenShouMing(str版本) & vbNewLine _
                     & "    医学程序集：" & mstr_医学版本.ToString() & "_" & mstr_版本号 & vbNewLine & vbNewLine _
                     & "    当前使用数据库：" & g_数据库检测后路径 & vbNewLine & vbNewLine _
                     & "    本软件已登记著作权，单击<著作权证书>查看。"
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "关于软件：Frm版本_Load")
        Resume Exit_
    End Sub

    Private Sub Btn著作权_Click(sender As Object, e As EventArgs) Handles Btn著作权.Click
        On Error GoTo Err_
        Frm著作权.ShowDialog()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "关于软件：Btn著作权_Click")
        Resume Exit_
    End Sub

    ''' <summary>
    ''' The button's Tag is the mode Frm路径密码 branches on: 0 database location, 1 password login,
    ''' 2 administrator passwords.
    ''' </summary>
    Private Sub Btn路径密码_Click(sender As Object, e As EventArgs) Handles Btn数据库路径.Click, Btn口令登录.Click, Btn管理员.Click
        On Error GoTo Err_
        Module_Const.gshr登录方式_数据库路径 = CShort(sender.Tag)
        Frm路径密码.ShowDialog()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "关于软件：Btn路径密码_Click")
        Resume Exit_
    End Sub

    Private Sub Btn关闭_Click(sender As Object, e As EventArgs) Handles Btn关闭.Click
        On Error GoTo Err_
        Me.Close()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "关于软件：Btn关闭_Click")
        Resume Exit_
    End Sub
End Class
