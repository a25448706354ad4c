' Hosts the acupuncture program's MDI parent window. Load sets the database path, runs the
' database check, then logs the user in or asks for a doctor name. It reads the saved width and
' height ratios, sizes the shared list font, opens the prescription child form and offers the
' custom dialog if that form's layout looks clipped. Menu handlers open child or modal forms; each
' reference RTF window disables its menu item until its FormClosed handler re-enables it and
' removes its caption entry. The timer and progress bar share mshr_随手笔记复制 as a busy indicator.
' Closing rewrites a setting, copies the database into a dated backup folder and saves a login
' record with the session length.
Imports System.Net

Public Class MDI_针灸
    ''' <summary>
    ''' Declared WithEvents so that each new Frm_帮助 assigned to one of these fields has its
    ''' FormClosed event routed to the matching handler below, which re-enables the menu item that
    ''' opened it.
    ''' </summary>
    Dim WithEvents Frm耳穴 As Frm_帮助
    Dim WithEvents Frm特殊检查 As Frm_帮助
    Dim WithEvents Frm穴位歌 As Frm_帮助
    Dim WithEvents Frm使用手册 As Frm_帮助
    Dim WithEvents Frm_X检查 As Frm_帮助
    ''' <summary>
    ''' Progress count shared by the timer tick and every handler that starts or stops the busy
    ''' indicator; it runs from 0 to 100 in steps of 2 and is set back to 0 whenever the indicator
    ''' stops.
    ''' </summary>
    Private mshr_随手笔记复制 As Int16
#Region "文件(F)操作"
    ''' <summary>
    ''' Frm_针灸处方 is the default form instance, so repeated clicks reuse one window and only bring it
    ''' forward and maximize it.
    ''' </summary>
    Private Sub MnuOpen_针灸处方窗体_Click(sender As Object, e As EventArgs) Handles MnuOpen_针灸处方窗体.Click
        On Error GoTo Err_

        With Frm_针灸处方
            .MdiParent = Me
            .BringToFront()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuOpen_针灸处方窗体_Click")
        Resume Exit_
    End Sub
    Private Sub MnuOpen_打开中药处方窗体_Click(sender As Object, e As EventArgs) Handles MnuOpen_打开中药处方窗体.Click
        On Error GoTo Err_

        With Frm中药处方
            .MdiParent = Me
            .BringToFront()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
        ' Disabled after the first open, so this menu opens the Chinese-medicine prescription
        ' window only once.
        MnuOpen_打开中药处方窗体.Enabled = False
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuOpen_打开中药处方窗体_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Order matters: the database path is set and checked before the login setting is read, and
    ''' the login or name prompt comes before the ratios and forms are loaded. bln数据库备份 is set True
    ''' on both login paths here, so an early exit after the database check leaves the backup on
    ''' close off.
    ''' </summary>
    Private Sub MDI_针灸_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo Err_
        mshr_随手笔记复制 = 0
        ' Timer ticks run on the UI message loop, so the bar only moves while a modal dialog such
        ' as the login window is pumping messages; the end of Load stops it and resets the count.
        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True

        中医院版本_数据库路径_数据库密码() '设置数据库路径

        ColMDICaptionAdd("针灸")
        sjk路径默认_检测()
        ' With no database the check has closed this window: nothing more to load.
        If g_bln意外关闭 Then Exit Sub
        g登录时间起 = Now()
        If ZCIDNameShuJiuKu_getSetting("bln口令登录", False) Then
            Form登录口令.ShowDialog()
            ' 取消 ends the program: closed once this Load has ended.
            If g_bln意外关闭 Then
                BeginInvoke(New MethodInvoker(AddressOf Close))
                Exit Sub
            End If
            ' After a password login the doctor-name and time-zone menus are turned off and
            ' password change is enabled.
            MnuYishenName.Enabled = False
            MnuOpenYiyanNameshiqu.Enabled = False
            更改口令ToolStripMenuItem.Enabled = True
            bln数据库备份 = True
        Else
            ' Without password login the name comes from a free prompt; Cancel or a blank entry
            ' leaves gstrYiShenInputBox empty, and that value is later written into the login
            ' record.
            gstrYiShenInputBox = Trim(InputBox("请输入医生姓名。", "提示！",,,))
            bln数据库备份 = True
        End If

        Dim strTemp As String, strTemp1 As String
        Dim shrA As Int16
        ' icoMDI.ico is resolved against CurDir(); if it cannot be loaded, the error handler logs
        ' it and the rest of Load, including opening the prescription form, is skipped.
        Me.Icon = New Icon(CurDir() + "\" + "icoMDI" + ".ico")
        ' Ratios are stored as text, either a plain number or the same number after the prefix
        ' 自动比例_, and default to the current screen ratio. Example: 自动比例_1.25 gives 1.25, 0.8 gives
        ' 0.8, and an empty saved value falls back to gscreenWidth or gscreenHeight.
        strTemp = GetSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", "KuanDuBiLi", gscreenWidth)
        strTemp1 = GetSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", "GaoDuBiLi", gscreenHeight)
        shrA = InStr(strTemp, "自动比例_", vbTextCompare)
        If shrA > 0 Then
            gscreen注册Width = CSng(CDec(strTemp.Substring(Len("自动比例_"))))
        ElseIf strTemp <> "" Then
            gscreen注册Width = CSng(CDec(strTemp))
        Else
            gscreen注册Width = gscreenWidth
        End If
        shrA = InStr(strTemp1, "自动比例_", vbTextCompare)
        If shrA > 0 Then
            gscreen注册Height = CSng(CDec(strTemp1.Substring(Len("自动比例_"))))
        ElseIf strTemp1 <> "" Then
            gscreen注册Height = CSng(CDec(strTemp1))
        Else
            gscreen注册Height = gscreenHeight
        End If

        ' The list font scales with the height ratio: 12 × 1.25 gives a 15-point 宋体 font.
        glstFont = New Font("宋体", (12 * gscreen注册Height))
        g经度_时区_标题()

        ' The form is shown before it is maximized so its real size is in place when the layout
        ' check below compares control edges.
        With Frm_针灸处方
            .MdiParent = Me
            .Show()
            .WindowState = FormWindowState.Maximized
        End With
        With Frm_针灸处方
            ' Layout counts as clipped when the form is narrower than the right edge of Cmd_新建病历,
            ' or when the status bar starts above the bottom of Txt医嘱.
            If (.Width < (.Cmd_新建病历.Left + .Cmd_新建病历.Width)) Or (.ChuFangJianStatusBar.Top < (.Txt医嘱.Top + .Txt医嘱.Height)) Then
                If vbOK = MsgBox(("检查到部分内容可能显示不完整，引起的原因可能有：" + vbCrLf + "更改显示设置前已经注册了比例参数或自动比例尚未达到理想状态。" + vbCrLf + "单击<确定>打开<自定义>设置，修改控件比例参数。"), vbOKCancel, "控件缩放提示！") Then
                    ' Only OK from the custom dialog re-reads the ratios. The prescription form is
                    ' then closed and opened again, so its controls are rebuilt at the new scale.
                    ' Cancel keeps the current layout.
                    Select Case Dialog_自定义.ShowDialog
                        Case Windows.Forms.DialogResult.OK
                            Frm_针灸处方.Close()
                            strTemp = GetSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", "KuanDuBiLi", gscreenWidth)
                            strTemp1 = GetSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", "GaoDuBiLi", gscreenHeight)
                            shrA = InStr(strTemp, "自动比例_", vbTextCompare)
                            If shrA > 0 Then
                                gscreen注册Width = CSng(CDec(strTemp.Substring(Len("自动比例_"))))
                            ElseIf strTemp <> "" Then
                                gscreen注册Width = CSng(CDec(strTemp))
                            Else
                                gscreen注册Width = gscreenWidth
                            End If
                            shrA = InStr(strTemp1, "自动比例_", vbTextCompare)
                            If shrA > 0 Then
                                gscreen注册Height = CSng(CDec(strTemp1.Substring(Len("自动比例_"))))
                            ElseIf strTemp1 <> "" Then
                                gscreen注册Height = CSng(CDec(strTemp1))
                            Else
                                gscreen注册Height = gscreenHeight
                            End If
                            glstFont = New Font("宋体", (12 * gscreen注册Height))
                            With Frm_针灸处方
                                .MdiParent = Me
                                .Show()
                                .WindowState = FormWindowState.Maximized
                            End With
                    End Select
                End If
            End If
        End With
        Me.Cursor = DefaultCursor
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MDI_针灸_Load")
        Resume Exit_
    End Sub
    Private Sub MnuOpenYiyanNameshiqu_Click(sender As Object, e As EventArgs) Handles MnuOpenYiyanNameshiqu.Click
        On Error GoTo Err_

        Dlg时区.ShowDialog()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuOpenYiyanNameshiqu_Click")
        Resume Exit_
    End Sub
    Private Sub MnuDaoru_Click(sender As Object, e As EventArgs) Handles MnuDaoru.Click
        On Error GoTo Err_

        Frm_导入.ShowDialog()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuDaoru_Click")
        Resume Exit_
    End Sub
    Private Sub MnuXianChuan_Click(sender As Object, e As EventArgs) Handles MnuXianChuan.Click
        On Error GoTo Err_

        Frm_宣传文本.ShowDialog()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuXianChuan_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' The busy indicator brackets the Show call; Show returns without waiting, so the bar is
    ''' visible only while the form is created and loaded.
    ''' </summary>
    Private Sub MnuNewZhiShi_Click(sender As Object, e As EventArgs) Handles MnuNewZhiShi.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        With Frm病名资料
            .MdiParent = Me
            .BringToFront()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With

        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuNewZhiShi_Click")
        Resume Exit_
    End Sub
    Private Sub MnuShuJiKu_Click(sender As Object, e As EventArgs) Handles MnuShuJiKu.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        With Frm数据库查询
            .MdiParent = Me
            .BringToFront()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuShuJiKu_Click")
        Resume Exit_
    End Sub
#End Region
#Region "帮助(F)对窗体"
    ''' <summary>
    ''' Each click builds a new Frm_帮助 and loads 耳穴.rtf from the current directory. The menu item
    ''' stays disabled until Frm耳穴_FormClosed runs, so only one copy is open at a time. The caption
    ''' key passed to ColMDICaptionAdd must match the one removed there.
    ''' </summary>
    Private Sub Mnu耳穴_Click_1(sender As Object, e As EventArgs) Handles Mnu耳穴.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Frm耳穴 = New Frm_帮助
        With Frm耳穴
            .Text = "耳穴参考"
            .RichTextBox_帮助.LoadFile(CurDir() + "\" + "耳穴" + ".rtf")
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .BringToFront()
            .Show()
        End With
        Mnu耳穴.Enabled = False
        ColMDICaptionAdd("耳穴参考")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
' The error path also stops the busy indicator, because the normal stop steps after the failing
' line are skipped by Resume Exit_.
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Mnu耳穴_Click_1")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Same pattern as the 耳穴 window but with 特殊检查.rtf; Frm特殊检查_FormClosed undoes the menu and
    ''' caption changes using the key 特殊检查参考.
    ''' </summary>
    Private Sub Mnu特殊检查_Click(sender As Object, e As EventArgs) Handles Mnu特殊检查.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Frm特殊检查 = New Frm_帮助
        With Frm特殊检查
            .Text = "特殊检查参考"
            .RichTextBox_帮助.LoadFile(CurDir() + "\" + "特殊检查" + ".rtf")
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .BringToFront()
            .Show()
        End With

        Mnu特殊检查.Enabled = False
        ColMDICaptionAdd("特殊检查参考")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Mnu特殊检查_Click")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Notes live under Documents\针灸系统\随手笔记. On first use the folder shipped in the current
    ''' directory is copied there without overwriting and then opened in the shell; later clicks
    ''' only open the existing copy.
    ''' </summary>
    Private Sub 随手笔记ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 随手笔记ToolStripMenuItem.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Dim strA As String, obj文件, obj打开
        strA = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        obj文件 = CreateObject("Scripting.FileSystemObject", "") '没有检查宿主机存在
        obj打开 = CreateObject("shell.application", "") '没有检查宿主机存在

        ' Dir returns an empty string when the notes folder does not exist yet in Documents, which
        ' selects the copy branch.
        If Dir(strA + "\" + "针灸系统" + "\" + "随手笔记", FileAttribute.Directory) = "" Then
            If My.Computer.FileSystem.DirectoryExists(strA + "\" + "针灸系统") = False Then
                My.Computer.FileSystem.CreateDirectory(strA + "\" + "针灸系统")
            End If
            If Dir(CurDir() + "\" + "随手笔记", FileAttribute.Directory) <> "" Then
                ' When the source folder matches the Dir check with the Hidden attribute, it is
                ' made normal for the copy and hidden again afterwards.
                If Dir(CurDir() + "\" + "随手笔记", FileAttribute.Hidden) <> "" Then
                    SetAttr(CurDir() + "\" + "随手笔记", FileAttribute.Normal)
                    obj文件.CopyFolder(CurDir() + "\" + "随手笔记", strA + "\" + "针灸系统" + "\" + "随手笔记", vbFalse)
                    SetAttr(CurDir() + "\" + "随手笔记", FileAttribute.Hidden)
                Else
                    obj文件.CopyFolder(CurDir() + "\" + "随手笔记", strA + "\" + "针灸系统" + "\" + "随手笔记", vbFalse)
                End If
                obj打开.ShellExecute("针灸系统" + "\" + "随手笔记" + "\", "open", strA + "\", "", 1)
            Else
                ' If the shipped folder is missing, only the 针灸系统 folder has been created by this
                ' point and no window is opened.
                MsgBox("没有找到<随手笔记\>文件夹", , "打开失败")
            End If
        Else
            obj打开.ShellExecute("针灸系统" + "\" + "随手笔记" + "\", "open", strA + "\", "", 1)
        End If
        obj文件 = Nothing
        obj打开 = Nothing

        ProgressBar登录.Hide()
        Me.Cursor = DefaultCursor
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：随手笔记ToolStripMenuItem_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' The caption key X检查 differs from the window title X线等图片参考; Frm_X检查_FormClosed removes that
    ''' same key, so both must change together.
    ''' </summary>
    Private Sub X图片ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X图片ToolStripMenuItem.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Frm_X检查 = New Frm_帮助
        With Frm_X检查
            .Text = "X线等图片参考"
            .RichTextBox_帮助.LoadFile(CurDir() + "\" + "X检查" + ".rtf")
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .BringToFront()
            .Show()
        End With
        X图片ToolStripMenuItem.Enabled = False
        ColMDICaptionAdd("X检查")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：X图片ToolStripMenuItem_Click")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Frm解剖图片 is a default instance reused on each click, so unlike the RTF windows its menu item
    ''' is not disabled.
    ''' </summary>
    Private Sub 解剖图片ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 解剖图片ToolStripMenuItem.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        With Frm解剖图片
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .BringToFront()
            .Show()
        End With
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：解剖图片ToolStripMenuItem_Click")
        Resume Exit_
    End Sub
#End Region
    Private Sub MnuCloseActiveFrom_Click(sender As Object, e As EventArgs) Handles MnuCloseActiveFrom.Click
        On Error GoTo Err_

        ' With no child open, ActiveMdiChild is Nothing; the resulting error is logged by the
        ' handler and nothing is closed.
        ActiveMdiChild.Close()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuCloseActiveFrom_Click")
        Resume Exit_
    End Sub
    Private Sub MnuAppBanben_Click(sender As Object, e As EventArgs) Handles MnuAppBanben.Click
        On Error GoTo Err_

        With Frm版本
            .ShowDialog()
        End With
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuAppBanben_Click")
        Resume Exit_
    End Sub
    Private Sub 医学版本ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 医学版本ToolStripMenuItem.Click
        On Error GoTo Err_

        With Dlg医学版本
            .ShowDialog()
        End With
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：医学版本ToolStripMenuItem_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' ShowDialog waits for the dialog to close, so the busy indicator stays on and the timer keeps
    ''' animating the bar while the fee dialog is open.
    ''' </summary>
    Private Sub 其他治疗费用ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 其他治疗费用ToolStripMenuItem.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Frm_其他治疗费用.ShowDialog()
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：其他治疗费用ToolStripMenuItem_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Opened modally; ratios changed here are not applied to already open forms by this handler,
    ''' unlike the re-read step in Load.
    ''' </summary>
    Private Sub MnuXianZhe_Click(sender As Object, e As EventArgs) Handles MnuXianZhe.Click
        On Error GoTo Err_

        Dialog_自定义.ShowDialog()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuXianZhe_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Writes the new name into status bar item 1 of the prescription form. A blank entry shows 医生
    ''' there and leaves g_Structure_病历处方.医生 as it was, while gstrYiShenInputBox still becomes
    ''' empty.
    ''' </summary>
    Private Sub MnuYishenName_Click(sender As Object, e As EventArgs) Handles MnuYishenName.Click
        On Error GoTo Err_

        gstrYiShenInputBox = Trim(InputBox("请输入医生姓名。", "提示！"))
        Dim cc As StatusStrip
        cc = Frm_针灸处方.ChuFangJianStatusBar
        With cc.Items(1)
            .AutoSize = True
            .TextImageRelation = TextImageRelation.ImageBeforeText
            .TextAlign = ContentAlignment.MiddleCenter
            If gstrYiShenInputBox <> "" Then
                .Text = gstrYiShenInputBox
                g_Structure_病历处方.医生 = gstrYiShenInputBox.ToCharArray
            Else
                .Text = "医生"
            End If
        End With
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuYishenName_Click")
        Resume Exit_
    End Sub
    Private Sub MnuRefreshbox_Click(sender As Object, e As EventArgs) Handles MnuRefreshbox.Click
        On Error GoTo Err_

        Refresh_针灸处方窗体()
        Frm_针灸处方.BringToFront()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuRefreshbox_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' A blank patient name exits before anything runs. Otherwise the structure is filled first,
    ''' then the record is saved temporarily, and the list boxes are hidden only if both steps
    ''' finish without error.
    ''' </summary>
    Private Sub MnuUpdateTemp_Click(sender As Object, e As EventArgs) Handles MnuUpdateTemp.Click
        On Error GoTo Err_

        With Frm_针灸处方
            .BringToFront()
            If .Txt姓名.Text = "" Then
                MsgBox("必须输入姓名", , "姓名")
                Exit Sub
            End If
        End With
        G_Structure_病历处方_数据()
        TempSave_临时保存病历()
        Visible_Listbox_隐藏显示("", True, False)
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuUpdateTemp_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' gbln_打印保存 is cleared and the treatment type is selected before the modal preview opens; the
    ''' list boxes are hidden only after the preview window closes.
    ''' </summary>
    Private Sub MnuPrintDayingyulan_Click(sender As Object, e As EventArgs) Handles MnuPrintDayingyulan.Click
        On Error GoTo Err_
        gbln_打印保存 = False
        Frm_针灸处方.治疗类型_选择()
        With Frm_针灸处方.Pdlg_打印预览
            .WindowState = FormWindowState.Maximized
            .ShowDialog()
        End With
        Visible_Listbox_隐藏显示("", True, False)
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MnuPrintDayingyulan_Click")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Undoes what Mnu耳穴_Click_1 set: the menu can open a new window again, and the caption entry
    ''' added under the same key is removed.
    ''' </summary>
    Private Sub Frm耳穴_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Frm耳穴.FormClosed
        On Error GoTo Err_

        Mnu耳穴.Enabled = True
        ColMDICaptionRemove("耳穴参考")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm耳穴_FormClosed")
        Resume Exit_
    End Sub
    Private Sub Frm特殊检查_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Frm特殊检查.FormClosed
        On Error GoTo Err_

        Mnu特殊检查.Enabled = True
        ColMDICaptionRemove("特殊检查参考")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm特殊检查_FormClosed")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Runs only when bln数据库备份 is set. Two Try blocks use When filters on shrA, which is 0 in the
    ''' first block and 1 in the second, so errors in the setting step are logged and never shown as
    ''' backup failures.
    ''' </summary>
    Private Sub MDI_针灸_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If bln数据库备份 Then
            Dim shrA As Int16
            Dim tmpstr As String
            Dim lngGetDay As Integer
            shrA = 0
            Try
                ColMDICaptionRemove("针灸")
                tmpstr = ZCIDNameShuJiuKu_getSetting("c", "3444723")
                ' The stored value is kept reversed with two trailing digits; reversing it and
                ' dropping the last two recovers the number. Example: stored 7546443 reverses to
                ' 3446457 and leaves 34464.
                If Len(tmpstr) >= 2 Then tmpstr = Strings.Left(StrReverse(tmpstr), (Len(tmpstr) - 2))
                If tmpstr <> "" Then lngGetDay = CInt(Int(CDbl(tmpstr)))
                ' Three fixed values show Frm邮件 modally with the main window hidden first; any
                ' other value skips it.
                If lngGetDay = 37830 Then
                    Me.Visible = False
                    With Frm邮件
                        .ShowDialog()
                    End With
                ElseIf lngGetDay = 35280 Then
                    Me.Visible = False
                    With Frm邮件
                        .ShowDialog()
                    End With
                ElseIf lngGetDay = 34447 Then
                    Me.Visible = False
                    With Frm邮件
                        .ShowDialog()
                    End With
                End If
                ' The number is rounded up to the next step of 17 above 34430 and never below the
                ' first step. Example: 34447 gives 17 \ 17 = 1, plus 1 = 2, then 2 × 17 + 34430 =
                ' 34464; any value up to 34446 becomes 34447.
                lngGetDay = (lngGetDay - 34430) \ 17
                If lngGetDay < 0 Then lngGetDay = 0
                lngGetDay += 1
                lngGetDay = lngGetDay * 17 + 34430
                ' The suffix is Int(89 × Rnd()) + 11, so it always has two digits from 11 to 99.
                ' It is appended and the whole string is reversed before saving, which matches the
                ' reading step above.
                Randomize(lngGetDay)
                Dim shrB As Int16 = Int(89 * Rnd()) + 11
                tmpstr = CStr(lngGetDay) + CStr(shrB)
                ZCIDNameShuJiuKu_SaveSetting("c", StrReverse(tmpstr))

            Catch ex As Exception When shrA = 0
                WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：MDI_针灸_FormClosed")
            End Try
            '开始备份数据库
            shrA = 1
            Try
                Dim bak_path As String
                Dim strTodayDate As String
                Dim myObjectfso As Object
                ' Backup runs only when mdb_备份地址 is set. Each day gets its own folder named
                ' yyyy-MM-dd under 针灸数据库-备份, and a second backup on the same day overwrites that
                ' day's copy.
                bak_path = ZCIDNameShuJiuKu_getSetting("mdb_备份地址", "")
                strTodayDate = Format(Today(), "yyyy-MM-dd")
                Dim mdbPath As String = ZCIDNameShuJiuKu_getSetting("mdb_位置", "|DataDirectory|")
                myObjectfso = CreateObject("Scripting.FileSystemObject")
                If bak_path <> "" Then
                    If Dir(bak_path + "\" + "针灸数据库-备份" + "\" + strTodayDate, FileAttribute.Directory) = "" Then
                        MkDir(bak_path + "\" + "针灸数据库-备份" + "\" + strTodayDate)
                        SetAttr(bak_path + "\" + "针灸数据库-备份" + "\", FileAttribute.Hidden) '隐藏文件属性
                    End If
                    ' The default database is named by the connection's |DataDirectory|: the program's folder.
                    Dim str数据库 As String = Replace(g_数据库检测后路径, "|DataDirectory|", If(AppDomain.CurrentDomain.GetData("DataDirectory"), Application.StartupPath))
                    ' GetAttr is compared with Hidden as a whole value, so a database file with
                    ' any other attribute flag set is reset to exactly Hidden before copying.
                    If GetAttr(str数据库) <> FileAttribute.Hidden Then SetAttr(str数据库, vbHidden)
                    myObjectfso.CopyFile(str数据库, bak_path + "\" + "针灸数据库-备份" + "\" + strTodayDate + "\", vbTrue)
                    MsgBox("数据库备份成功！", , "备份！")
                End If
            Catch ex As Exception When shrA = 1
                ' Any failure in this block, whether creating the folder, changing attributes or
                ' copying, ends in this single failure message.
                MsgBox("数据库备份失败！" + vbCrLf + "请检查路径设置、网络以及权限等或者重新设置了数据库位置，重启后即可正常备份。", , "备份失败！")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same one-window pattern with 穴位歌.rtf; Frm穴位歌_FormClosed re-enables the menu and removes the
    ''' 穴位歌 caption entry.
    ''' </summary>
    Private Sub 穴位歌ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 穴位歌ToolStripMenuItem.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Frm穴位歌 = New Frm_帮助
        With Frm穴位歌
            .Text = "穴位歌"
            .RichTextBox_帮助.LoadFile(CurDir() + "\" + "穴位歌" + ".rtf")
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .BringToFront()
            .Show()
        End With
        穴位歌ToolStripMenuItem.Enabled = False
        ColMDICaptionAdd("穴位歌")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：穴位歌ToolStripMenuItem_Click")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
        Resume Exit_
    End Sub
    Private Sub Frm穴位歌_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Frm穴位歌.FormClosed
        On Error GoTo Err_

        穴位歌ToolStripMenuItem.Enabled = True
        ColMDICaptionRemove("穴位歌")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm穴位歌_FormClosed")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Same one-window pattern, but the file 针灸手册.rtf is named differently from the caption key
    ''' 使用手册.
    ''' </summary>
    Private Sub 使用手册ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 使用手册ToolStripMenuItem.Click
        On Error GoTo Err_

        Timer随手笔记复制.Enabled = True
        ProgressBar登录.Visible = True
        Frm使用手册 = New Frm_帮助
        With Frm使用手册
            .Text = "使用手册"
            .RichTextBox_帮助.LoadFile(CurDir() + "\针灸手册.rtf")
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .BringToFront()
            .Show()
        End With
        使用手册ToolStripMenuItem.Enabled = False
        ColMDICaptionAdd("使用手册")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：使用手册ToolStripMenuItem_Click")
        Timer随手笔记复制.Enabled = False
        ProgressBar登录.Visible = False
        mshr_随手笔记复制 = 0
        Resume Exit_
    End Sub
    Private Sub Frm使用手册_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Frm使用手册.FormClosed
        On Error GoTo Err_

        使用手册ToolStripMenuItem.Enabled = True
        ColMDICaptionRemove("使用手册")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm使用手册_FormClosed")
        Resume Exit_
    End Sub
    Private Sub Frm_X检查_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Frm_X检查.FormClosed
        On Error GoTo Err_

        X图片ToolStripMenuItem.Enabled = True
        ColMDICaptionRemove("X检查")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm_X检查_FormClosed")
        Resume Exit_
    End Sub
    Private Sub 更改口令ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 更改口令ToolStripMenuItem.Click
        Form更改密码.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes one login record unless the window was closed by the startup checks. The row holds
    ''' start and end times in sortable format, the duration, the doctor name and the host name with
    ''' its addresses.
    ''' </summary>
    Private Sub MDI_针灸_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        On Error GoTo Err_
        If g_bln意外关闭 = False Then
            Dim strtmp As String = ""
            Dim strComputerName As String = Dns.GetHostName()
            Dim dtb登录记录 As New 中医适宜技术数据库DataSet.登录记录表DataTable
            Dim tba登录记录 As New 中医适宜技术数据库DataSetTableAdapters.登录记录表TableAdapter

            tba登录记录.Fill(dtb登录记录)
            ' Addresses are joined in reverse order, each followed by two spaces, and placed after
            ' the host name and an underscore.
            Dim localIPs As IPAddress() = Dns.GetHostAddresses(strComputerName)
            For i As Integer = localIPs.Length - 1 To 0 Step -1 '此循环终止必须保证要大于等于零。
                strtmp += localIPs(i).ToString + "  "
            Next
            ' The duration is split from total seconds: 3725 s gives 3725 \ 3600 = 1 hour with 125
            ' s left, which is 2 minutes and 5 seconds, stored as 1:2:5 without zero padding. The
            ' remainder is under 3600, so the Int16 parts cannot overflow.
            Dim day As Integer = CInt(DateDiff(DateInterval.Second, g登录时间起, Now))
            Dim hour As Int16 = day Mod 3600, min As Int16 = hour \ 60, sec As Int16 = hour Mod 60
            dtb登录记录.Rows.Add(Format(g登录时间起, "s"), Format(Now, "s"), day \ 3600 & ":" & min & ":" & sec, gstrYiShenInputBox, Trim(strComputerName & "_ " & strtmp))
            tba登录记录.Update(dtb登录记录)
        End If
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm_MDI_针灸_Closed")
        Resume Exit_
    End Sub
    ''' <summary>
    ''' Advances the bar by 2 per tick and wraps: a count of 98 becomes 100 and is shown, and the
    ''' next tick shows 0.
    ''' </summary>
    Private Sub Timer随手笔记复制_Tick(sender As Object, e As EventArgs) Handles Timer随手笔记复制.Tick
        On Error GoTo Err_
        If mshr_随手笔记复制 < 100 Then
            mshr_随手笔记复制 += 2
        Else
            mshr_随手笔记复制 = 0
        End If
        ProgressBar登录.Value = mshr_随手笔记复制
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description + vbCrLf + "行号：" + CStr(Err.Erl), "MDI针灸门诊病历处方系统：Frm_MDI_针灸_Closed")
        Resume Exit_
    End Sub
End Class
