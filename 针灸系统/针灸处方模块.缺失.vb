Partial Module 针灸处方模块

    ''' <summary>
    ''' 新建病历：窗体回到设计器状态，清空“更多”集合与列表；g_Structure_* 不动（Frm_导入 刚读入的记录随后导入）。
    ''' </summary>
    Public Sub Refresh_针灸处方窗体()
        On Error GoTo Err_Handle
        Dim i As Short
        ' 清空期间不做自动计算（诊断参考、穴位定位、费用等）。
        gbln_导入_no计算 = True
        ' Clearing the "更多" collections makes their counts zero. G_Structure_病历处方_数据 then reads
        ' the fixed form fields again instead of the old list entries.
        Call Cln_更多_集合清空()
        ' These entry values belong to the previous record. Each is reset so the new record starts
        ' without them.
        gstrEnter_诊断 = ""
        gstrEnter_其他治疗 = ""
        gbln功能锻炼 = False
        With Frm_针灸处方
            ' 组合框不留选中项（Mono 中 Text = "" 不清除 SelectedIndex，再选同一项时不引发 TextChanged）。
            For Each ctl As Control In .Controls
                If TypeOf ctl Is ComboBox Then CType(ctl, ComboBox).SelectedIndex = -1
            Next
            .lbl编号.Text = ""
            .Txt姓名.Text = ""
            .Cmb性别.Text = ""
            .Txt年龄.Text = ""
            .Txt联系.Text = ""
            .Txt主诉.Text = ""
            .Txt既往史.Text = ""
            .Txt脉搏.Text = ""
            .Txt血压1.Text = ""
            .Txt血压2.Text = ""
            .Txt体格检查.Text = ""
            .Txt辅助检查.Text = ""
            .Cmb留针时间.Text = ""
            .Txt操作.Text = ""
            .Txt医嘱.Text = ""
            .Rich_参考文本.Text = ""
            .Rich_参考文本.Visible = False
            For i = 1 To 3
                ' Controls are found by building the name from the loop index. If a name is
                ' missing, the lookup gives Nothing, the access raises, and the remaining controls
                ' stay uncleared.
                .Controls("Cmb中医诊断" & i).Text = ""
                .Controls("Cmb中医诊断" & i).Visible = True
                ' Only the syndrome boxes lose their item lists here. The diagnosis, point and
                ' method boxes keep their dropdown items and only have their text emptied.
                CType(.Controls("ComboBox辩证" & i), ComboBox).Items.Clear()
                .Controls("ComboBox辩证" & i).Text = ""
                .Controls("ComboBox辩证" & i).Visible = True
                .Controls("Cmb西医诊断" & i).Text = ""
                .Controls("Cmb西医诊断" & i).Visible = True
            Next
            For i = 1 To 8
                .Controls("Cmb穴位" & i).Text = ""
                .Controls("Cmb穴位" & i).Visible = True
                .Controls("Cmb方法" & i).Text = ""
                .Controls("Cmb方法" & i).Visible = True
            Next
            For i = 1 To 7
                .Controls("Txt天" & i).Text = ""
                .Controls("Txt时" & i).Text = ""
                .Controls("Lbl开穴显示" & i).Text = ""
                ' Every one of the seven day rows is shown again, including its labels, whatever
                ' the previous record hid.
                .Controls("lbl第" & i).Visible = True
                .Controls("Txt天" & i).Visible = True
                .Controls("lbl天" & i).Visible = True
                .Controls("Txt时" & i).Visible = True
                .Controls("lbl时" & i).Visible = True
                .Controls("Lbl开穴显示" & i).Visible = True
            Next
            For i = 1 To 4
                .Controls("Cmb其他治疗" & i).Text = ""
                .Controls("Cmb其他治疗" & i).Visible = True
            Next
            .Cmb功能锻炼.Text = ""
            .Cmb功能锻炼.DropDownStyle = ComboBoxStyle.DropDown
            ' Each item is unchecked by position. An empty list gives a 0 to -1 range, so nothing
            ' runs.
            For r As Integer = 0 To .CheckedListBox功能锻炼.Items.Count - 1
                .CheckedListBox功能锻炼.SetItemChecked(r, False)
            Next
            .CheckedListBox功能锻炼.Visible = False

            ' The list boxes are emptied as well as hidden, so an old list cannot reappear when a
            ' "更多" view is opened again.
            .Listbox_中医诊断.Items.Clear()
            .Listbox_西医诊断.Items.Clear()
            .Listbox_穴位方法.Items.Clear()
            .Listbox_锻炼.Items.Clear()
            .Listbox_开穴.Items.Clear()
            .Listbox_其他治疗.Items.Clear()
            .Listbox_中医诊断.Visible = False
            .Listbox_西医诊断.Visible = False
            .Listbox_穴位方法.Visible = False
            .Listbox_锻炼.Visible = False
            .Listbox_开穴.Visible = False
            .Listbox_其他治疗.Visible = False

            .Cmd添加_中医诊断.Visible = False
            .Cmd添加_西医诊断.Visible = False
            .Cmd添加_针灸处方.Visible = False
            .Cmd添加_开穴.Visible = False
            .Cmd添加_其他治疗.Visible = False
            .Cmd添加_锻炼.Visible = False
            .Cmd更多_中医诊断.Visible = False
            .Cmd更多_西医诊断.Visible = False
            .Cmd更多_针灸处方.Visible = False
            .Cmd更多_开穴.Visible = False
            .Cmd更多_其他治疗.Visible = False

            ' 多行文本框回到一行高（与各 Leave 的上限相同）。
            .Txt主诉.Height = gscreen注册Height * 27
            .Txt既往史.Height = gscreen注册Height * 27
            .Txt体格检查.Height = gscreen注册Height * 27
            .Txt辅助检查.Height = gscreen注册Height * 27
            .Txt操作.Height = gscreen注册Height * 27
            .Txt医嘱.Height = gscreen注册Height * 27

            ' 状态栏：提示与费用清空，医生保留。
            .ChuFangJianStatusBar.Items(0).Text = ""
            .ChuFangJianStatusBar.Items(2).Text = ""
        End With
        ' The flag is lowered only after every control has been reset, so text changes made while
        ' clearing trigger no calculation.
        gbln_导入_no计算 = False
Exit_Handle:
        Exit Sub
Err_Handle:
        ' The error path also lowers the flag. Otherwise automatic calculation would stay off
        ' after a failed clear.
        gbln_导入_no计算 = False
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "病历处方模块：Refresh_针灸处方窗体")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' 清空“更多”集合及各控件集合（新建病历、关闭窗体时）。
    ''' </summary>
    Public Sub Cln_更多_集合清空()
        ' Both the "更多" data collections and the collections of added controls are emptied. The
        ' collection list in this method is the only place they are listed together.
        gCln_中医诊断辩证_更多.Clear()
        gCln_西医诊断_更多.Clear()
        gCln_穴位_更多.Clear()
        gCln_方法_更多.Clear()
        gCln_开穴天_更多.Clear()
        gCln_开穴时_更多.Clear()
        gCln_开穴显示_更多.Clear()
        gCln_其他治疗_更多.Clear()
        gCln_功能锻炼.Clear()
        gCln_Cmb中医诊断.Clear()
        gCln_Cmb西医诊断.Clear()
        gCln_Cmb穴位.Clear()
        gCln_Cmb方法.Clear()
        gCln_Txt开穴天.Clear()
        gCln_Txt开穴时.Clear()
        gCln_Cmb其他治疗.Clear()
        gCln_lbl开穴显示.Clear()
    End Sub

    ''' <summary>
    ''' 地方平太阳时差（分钟）：北京时间 120°E 与当地经度之差，每度 4 分钟。
    ''' </summary>
    Public Function Sht平太阳时差() As Short
        ' For example, a longitude of 116 gives (120 - 116) * 4 = 16 minutes, and a longitude of
        ' 125 gives -20. Places east of 120° get a negative difference.
        Sht平太阳时差 = (120 - gintJingDu) * 4
    End Function

    ''' <summary>
    ''' Dlg_打印页面内容 保存后：右键菜单中的组合打印项按所存打印内容（诊断与鉴别诊断、医嘱或注意事项、疾病知识介绍）启用。
    ''' 单项（打印诊断参考、打印医嘱、打印注意事项）由 ContextMenuStrip诊断打印_Opening 按当前控件设定。
    ''' </summary>
    Public Sub g控件_Enabled()
        On Error GoTo Err_Handle
        ' Each setting counts as on only when it equals 1. The default "0" leaves an unset option
        ' off.
        Dim bln诊断 As Boolean = (ShowPrintControl__getsetting("str诊断", "0") = 1)
        Dim bln医嘱 As Boolean = (ShowPrintControl__getsetting("str医嘱", "0") = 1)
        Dim bln注意事项 As Boolean = (ShowPrintControl__getsetting("str注意事项", "0") = 1)
        Dim bln简述 As Boolean = (ShowPrintControl__getsetting("JiBinJianShu", "0") = 1)
        With Frm_针灸处方
            ' A combined item is enabled only when every part it prints is on. For example,
            ' 打印诊断参考医嘱 needs both str诊断 and str医嘱 set to 1.
            .打印诊断参考医嘱ToolStripMenuItem.Enabled = bln诊断 And bln医嘱
            .打印诊断参考注意事项ToolStripMenuItem.Enabled = bln诊断 And bln注意事项
            .打印疾病简述诊断参考医嘱ToolStripMenuItem.Enabled = bln简述 And bln诊断 And bln医嘱
            .打印疾病简述诊断参考注意事项ToolStripMenuItem.Enabled = bln简述 And bln诊断 And bln注意事项
            .打印疾病简述医嘱ToolStripMenuItem.Enabled = bln简述 And bln医嘱
            .打印疾病简述注意事项ToolStripMenuItem.Enabled = bln简述 And bln注意事项
        End With
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "病历处方模块：g控件_Enabled")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' 更多按钮的横向位置，与 ControlWHTL 相同：紧随各行最后一个控件的右边。
    ''' </summary>
    Public Sub 命令按钮_更多_Left()
        On Error GoTo Err_Handle
        With Frm_针灸处方
            ' Each gap is scaled by gscreen注册Width. For a box with Left 100 and Width 120, a
            ' factor of 1 puts this button at 100 + 120 + 3 = 223, and the 8-unit rows give 228.
            .Cmd更多_中医诊断.Left = .ComboBox辩证3.Left + .ComboBox辩证3.Width + 3 * gscreen注册Width
            .Cmd更多_西医诊断.Left = .Cmb中医诊断3.Left + .Cmb中医诊断3.Width + 8 * gscreen注册Width
            ' The button follows Cmb方法4, the fourth method box, not the eighth.
            .Cmd更多_针灸处方.Left = .Cmb方法4.Left + .Cmb方法4.Width + 8 * gscreen注册Width
            ' This row has no combo box at its end, so the button is placed after Rich_参考文本.
            .Cmd更多_开穴.Left = .Rich_参考文本.Left + .Rich_参考文本.Width + 8 * gscreen注册Width
            .Cmd更多_其他治疗.Left = .Cmb其他治疗4.Left + .Cmb其他治疗4.Width + 8 * gscreen注册Width
        End With
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "病历处方模块：命令按钮_更多_Left")
        Resume Exit_Handle
    End Sub

End Module
