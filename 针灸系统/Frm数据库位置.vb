''' <summary>
''' Lets the user choose where the program's Access database comes from: the default location, a
''' custom folder, or a free-form OLE DB connection string. It also edits the backup folder and the
''' database password. Load reads the stored settings and sets which controls are enabled.
''' mshr_btn保存_Enabled stays 0 through Load and becomes 1 on Activated, so only edits made after the
''' form is shown can enable the Save button. btn保存_Click writes the chosen mode under the key
''' "mdb_Ture". It then either restarts nothing and closes this form, or ends the whole program,
''' because the new settings only take effect after a restart.
''' </summary>
Public Class Frm数据库位置
    ''' <summary>
    ''' Gate for enabling btn保存: the CheckedChanged and TextChanged handlers enable Save only when
    ''' this is 1. Nothing sets it back to 0 after the first Activated.
    ''' </summary>
    Dim mshr_btn保存_Enabled As Short = 0 '0设置Enabled为假  '1设置Enabled为真

    Private Sub 数据库位置_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo L1
        Dim loc As String = ZCIDNameShuJiuKu_getSetting("mdb_位置", "|DataDirectory|")
        TextBox备份数据库.Text = ZCIDNameShuJiuKu_getSetting("mdb_备份地址", "")
        ' The password box is filled with the stored password after it has been decrypted by
        ' pas数据库解密; btn保存 stores it again through pas数据库密码txt_注册.
        TextBox数据库密码.Text = pas数据库解密()
        ' When no connection string has been saved yet, the box falls back to con_string.
        TextBox设置连接语句.Text = ZCIDNameShuJiuKu_getSetting("mdb_连接", con_string)
        Label当前使用数据库.Text = "当前使用数据库：" & vbCrLf & g_数据库检测后路径
        ' "True_1" selects the custom folder and "True_2" the custom connection string; any other
        ' stored value, including the default "false", selects the default mode. These are the
        ' same three values that btn保存_Click writes.
        If ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_1" Then
            ' Setting Checked can raise the CheckedChanged handler here, but the flag is still 0,
            ' so that handler cannot enable Save.
            rbt自定义位置.Checked = True
            With Txt自定义位置
                .Enabled = True
                .Text = ZCIDNameShuJiuKu_getSetting("mdb_位置", "")
            End With
            Lbl自定义说明1.Enabled = True
            Lbl自定义说明2.Enabled = True
            btn测试.Enabled = True
            TextBox设置连接语句.Enabled = False
            Label当前.Enabled = False
            Button修改连接测试.Enabled = False
        ElseIf ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_2" Then
            rbt修改连接.Checked = True
            TextBox设置连接语句.Enabled = True
            Label当前.Enabled = True
            Button修改连接测试.Enabled = True
            Txt自定义位置.Enabled = False
            Lbl自定义说明1.Enabled = False
            Lbl自定义说明2.Enabled = False
            btn测试.Enabled = False
        Else
            rbt默认.Checked = True
            Txt自定义位置.Enabled = False
            Lbl自定义说明1.Enabled = False
            Lbl自定义说明2.Enabled = False
            btn测试.Enabled = False
            TextBox设置连接语句.Enabled = False
            Label当前.Enabled = False
            Button修改连接测试.Enabled = False

        End If
        ' Load has just set Text and Checked on several controls, which raises their change
        ' handlers; the flag and the explicit disable below keep Save off until the user actually
        ' edits something.
        mshr_btn保存_Enabled = 0
        btn保存.Enabled = False
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：数据库位置_Load")
        Resume L0
    End Sub

    Private Sub Frm数据库位置_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        On Error GoTo L1
        ' Activated runs after Load, so from here on every edit enables Save.
        mshr_btn保存_Enabled = 1
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Frm数据库位置_Activated")
        Resume L0
    End Sub

    Private Sub btn测试_Click(sender As Object, e As EventArgs) Handles btn测试.Click
        Dim ErrorNO As Short
        ' Builds a Jet 4.0 connection to the fixed file 中医适宜技术数据库.mdb inside the typed folder. The
        ' password is put in double quotes, and every quote inside it is doubled, e.g. a"b becomes
        ' "a""b", so the quote cannot end the value early.
        Dim cn1 As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Txt自定义位置.Text + "\中医适宜技术数据库.mdb;;User ID=;Jet OLEDB:Database Password=""" + Replace(TextBox数据库密码.Text, """", """""") + """; Persist Security Info=false")
        Try
            ' Only opens and closes the connection to prove it works; nothing is read or saved.
            cn1.Open() '连接数据库
            cn1.Close()
            MsgBox("数据库连接成功！" + Chr(13) + "请保存并重启程序，数据库设置即可使用。", vbOKOnly, "成功！")
        Catch ex As Exception When ErrorNO = 0
            MsgBox("数据库连接失败！" + Chr(13) + "请检查数据库位置是否存在、网络、数据库读写权限、数据库密码等设置。", vbOKOnly, "失败！")
        End Try
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        On Error GoTo L1
        ' Only the key for the selected mode is written; the stored folder or connection string of
        ' the other modes is left unchanged, so switching back later restores it.
        If rbt自定义位置.Checked Then
            ZCIDNameShuJiuKu_SaveSetting("mdb_位置", Txt自定义位置.Text)
            ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "True_1")
        Else
            If rbt修改连接.Checked Then
                ZCIDNameShuJiuKu_SaveSetting("mdb_连接", TextBox设置连接语句.Text)
                ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "True_2")
            Else
                ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "False")
            End If
        End If
        ' The backup folder and the password are saved in every mode, even though the password box
        ' is disabled in connection-string mode.
        ZCIDNameShuJiuKu_SaveSetting("mdb_备份地址", TextBox备份数据库.Text)
        pas数据库密码txt_注册(TextBox数据库密码.Text)
        If MsgBox("修改后的数据库读取和保存位置需要重启应用程序才能生效。" + Chr(13) + Chr(13) +
                  "单击<确定>开始关闭程序，然后需要手动重新打开程序。" + Chr(13) + "单击<取消>仅关闭本窗体。", MsgBoxStyle.OkCancel, "提示!") = MsgBoxResult.Ok Then
            ' On OK this form is closed first, then the MDI parent is re-enabled, closed and
            ' disposed, and End stops the process at once without waiting for the other event
            ' loops.
            Me.Close()
            ' Mono closes no window that the open dialogs have disabled, and its loops outlive the main
            ' window closed from inside them: the program is ended here.
            MDI_针灸.Enabled = True
            MDI_针灸.Close()
            MDI_针灸.Dispose()
            End
        Else
            Me.Close()
        End If

L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：btn保存_Click")
        Resume L0
    End Sub

    Private Sub rbt自定义位置_CheckedChanged(sender As Object, e As EventArgs) Handles rbt自定义位置.CheckedChanged
        On Error GoTo L1
        If rbt自定义位置.Checked Then
            With Txt自定义位置
                .Enabled = True
                ' Re-selecting custom mode reloads the last saved folder, so any unsaved folder
                ' text typed earlier is replaced.
                .Text = ZCIDNameShuJiuKu_getSetting("mdb_位置", "")
            End With
            Lbl自定义说明1.Enabled = True
            Lbl自定义说明2.Enabled = True
            btn测试.Enabled = True
            ' The password is used by the custom and default modes, so it is re-enabled here after
            ' connection-string mode may have disabled it.
            TextBox数据库密码.Enabled = True
            Label数据库密码.Enabled = True
            TextBox设置连接语句.Enabled = False
            Label当前.Enabled = False
            Button修改连接测试.Enabled = False


            If mshr_btn保存_Enabled = 1 Then
                btn保存.Enabled = True

            End If
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：rbt自定义位置_CheckedChanged")
        Resume L0
    End Sub

    Private Sub rbt默认_CheckedChanged(sender As Object, e As EventArgs) Handles rbt默认.CheckedChanged
        On Error GoTo L1
        If rbt默认.Checked Then
            Txt自定义位置.Enabled = False
            Lbl自定义说明1.Enabled = False
            Lbl自定义说明2.Enabled = False
            btn测试.Enabled = False
            TextBox设置连接语句.Enabled = False
            Label当前.Enabled = False
            Button修改连接测试.Enabled = False
            TextBox数据库密码.Enabled = True
            Label数据库密码.Enabled = True
            If mshr_btn保存_Enabled = 1 Then
                btn保存.Enabled = True
            End If
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：rbt默认_CheckedChanged")
        Resume L0
    End Sub

    Private Sub rbt修改连接_CheckedChanged(sender As Object, e As EventArgs) Handles rbt修改连接.CheckedChanged
        On Error GoTo L1
        If rbt修改连接.Checked Then
            Txt自定义位置.Enabled = False
            Lbl自定义说明1.Enabled = False
            Lbl自定义说明2.Enabled = False
            btn测试.Enabled = False
            ' In this mode the whole connection string is taken from TextBox设置连接语句, so the
            ' separate password box is disabled.
            TextBox数据库密码.Enabled = False
            Label数据库密码.Enabled = False
            TextBox设置连接语句.Enabled = True
            Label当前.Enabled = True
            Button修改连接测试.Enabled = True
            If mshr_btn保存_Enabled = 1 Then
                btn保存.Enabled = True
            End If
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：rbt修改连接_CheckedChanged")
        Resume L0
    End Sub

    Private Sub btn取消_Click(sender As Object, e As EventArgs) Handles btn取消.Click
        On Error GoTo L1
        Me.Close()
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：btn取消_Click")
        Resume L0
    End Sub

    Private Sub Button数据库备份_Click(sender As Object, e As EventArgs) Handles Button数据库备份.Click
        On Error GoTo L1
        ' Only an OK result replaces the backup path; cancelling keeps the current text.
        If 数据库备份FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            TextBox备份数据库.Text = 数据库备份FolderBrowserDialog.SelectedPath
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button数据库备份_Click")
        Resume L0
    End Sub

    Private Sub Button测试_Click(sender As Object, e As EventArgs) Handles Button测试.Click
        On Error GoTo L1
        ' An empty path is accepted by btn保存, and the message shows that an empty path means no
        ' backup will be made.
        If TextBox备份数据库.Text <> "" Then
            ' Only checks that the directory exists; write access is not tested.
            Dim dirInfo与OS路径 As New System.IO.DirectoryInfo(TextBox备份数据库.Text)
            If dirInfo与OS路径.Exists = False Then
                MsgBox("备份数据库路径测试失败。", vbOKOnly, "失败！")
                Exit Sub
            End If
            MsgBox("备份数据库路径正确。", vbOKOnly, "正确！")
        Else
            MsgBox("备份数据库路径不能为空。" + Chr(13) + "如果备份数据库路径为空将不会对数据库备份。", vbOKOnly, "备份！")
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub Button字符_MouseDown(sender As Object, e As MouseEventArgs) Handles Button字符.MouseDown
        On Error GoTo L1
        ' Assigning an empty string to the Char property gives character 0, which turns masking
        ' off while the mouse button is held down; MouseUp masks the text again.
        TextBox数据库密码.PasswordChar = ""
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub Button字符_MouseUp(sender As Object, e As MouseEventArgs) Handles Button字符.MouseUp
        On Error GoTo L1
        TextBox数据库密码.PasswordChar = "*"
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub Txt输入_TextChanged(sender As Object, e As EventArgs) Handles Txt自定义位置.TextChanged
        On Error GoTo L1
        ' This handler and the three TextChanged handlers below share the same rule: typing
        ' enables Save only after the form has been activated.
        If mshr_btn保存_Enabled = 1 Then
            btn保存.Enabled = True
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub TextBox数据库密码_TextChanged(sender As Object, e As EventArgs) Handles TextBox数据库密码.TextChanged
        On Error GoTo L1
        If mshr_btn保存_Enabled = 1 Then
            btn保存.Enabled = True
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub TextBox备份数据库_TextChanged(sender As Object, e As EventArgs) Handles TextBox备份数据库.TextChanged
        On Error GoTo L1
        If mshr_btn保存_Enabled = 1 Then
            btn保存.Enabled = True
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub TextBox当前连接_TextChanged(sender As Object, e As EventArgs) Handles TextBox设置连接语句.TextChanged
        On Error GoTo L1
        If mshr_btn保存_Enabled = 1 Then
            btn保存.Enabled = True
        End If
L0:
        Exit Sub
L1:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "数据库位置：Button测试.Click")
        Resume L0
    End Sub

    Private Sub Button修改连接测试_Click(sender As Object, e As EventArgs) Handles Button修改连接测试.Click
        Dim ErrorNO As Short
        ' The box's text is used as the complete connection string, so the provider, the path and
        ' the password all have to be inside it.
        Dim cn1 As OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(TextBox设置连接语句.Text)
        Try
            cn1.Open() '连接数据库
            cn1.Close()
            MsgBox("数据库连接成功！" + Chr(13) + "请保存并重启程序，数据库设置即可使用。", vbOKOnly, "成功！")
        Catch ex As Exception When ErrorNO = 0
            MsgBox("数据库连接测试失败！" + Chr(13) + "请检查数据库连接语是否正确，位置是否存在、网络、数据库读写权限、数据库密码等设置。", vbOKOnly, "失败！")
        End Try
    End Sub

End Class
