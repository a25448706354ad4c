''' <summary>
''' Dialog that loads the program's print and display options from stored settings into its check
''' boxes, radio buttons and two scale combo boxes. The user can edit them or reset them to
''' defaults, and they are written back on OK. Load reads each option with
''' ShowPrintControl__getsetting and OK_Button_Click writes it with PrintShowControl_Savesetting
''' under the same key string, so each pair of key strings must stay identical. The CheckedChanged
''' handlers keep 医嘱 and 注意事项 from both being checked, and tie 穴位操作's enabled state to 穴位定位参考. Load
''' registers the caption "自定义" with ColMDICaptionAdd, and FormClosed removes it.
''' </summary>
Public Class Dialog_自定义
    Private Sub Dialog_自定义_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_
        '自动打印语句
        CheckBox_疾病知识介绍.CheckState = ShowPrintControl__getsetting("JiBinJianShu", "0")
        ' The stored value is assigned straight to CheckState, so 0, 1 and 2 become Unchecked,
        ' Checked and Indeterminate. Each key's second argument matches what Button_默认 sets,
        ' except for 人体模特穴位.
        CheckBox_功能锻炼.CheckState = ShowPrintControl__getsetting("GongNenDuanLian", "1")
        CheckBox_子午流注.CheckState = ShowPrintControl__getsetting("ZhiWhuLiuZhu", "0")
        CheckBox_穴位定位参考.CheckState = ShowPrintControl__getsetting("XieWeiDinWei", "0")
        ' 穴位操作 takes its saved state only when 穴位定位参考's saved value is 1. Otherwise it is forced
        ' unchecked and disabled, which is the same rule CheckBox_穴位定位参考_CheckedChanged applies
        ' when the user clicks.
        If ShowPrintControl__getsetting("XieWeiDinWei", "0") = 1 Then
            CheckBox_穴位操作.CheckState = ShowPrintControl__getsetting("XieWei_操作", "0")
        Else
            With CheckBox_穴位操作
                .CheckState = CheckState.Unchecked
                .Enabled = False
            End With
        End If
        CheckBox_宣传文本.CheckState = ShowPrintControl__getsetting("XanChuan", "0")
        CheckBox_处方穴位参考.CheckState = ShowPrintControl__getsetting("ChuFang", "1")
        ' These two use the Boolean Checked property, so any nonzero stored value gives True.
        CheckBox耳穴.Checked = ShowPrintControl__getsetting("CheckBox_耳穴", "0")
        CheckBox人体模特穴位.Checked = ShowPrintControl__getsetting("CheckBox_人体模特穴位", "0")
        CheckBox_诊断参考.CheckState = ShowPrintControl__getsetting("ZhenDuanHelp", "1")
        CheckBox_其他治疗参考.CheckState = ShowPrintControl__getsetting("QiTaZhiLiao", "1")
        CheckBox_操作生成.CheckState = ShowPrintControl__getsetting("ChaoZhou", "1")
        CheckBox_医嘱生成.CheckState = ShowPrintControl__getsetting("YiZhu", "1")


        ' Setting 病历处方完整 here fires its handler, which clears CheckBox医嘱. CheckBox医嘱 is loaded
        ' later, so its stored value still wins.
        RadioButton_含姓名精简.Checked = ShowPrintControl__getsetting("BinLiChuFang_含姓名精简", "0")
        RadioButton_含诊断处方.Checked = ShowPrintControl__getsetting("BinLiChuFang_含诊断处方", "1")
        RadioButton_病历处方完整.Checked = ShowPrintControl__getsetting("BinLiChuFang_完整", "0")

        CheckBox开穴.CheckState = ShowPrintControl__getsetting("dalleRix", "1")
        Cbx弹出治疗类型.CheckState = ShowPrintControl__getsetting("Cbx_治疗类型", "0")

        CheckBox医嘱参考.CheckState = ShowPrintControl__getsetting("YiZhuCanKao", "1")
        CheckBox_诊断与鉴别诊断.CheckState = ShowPrintControl__getsetting("str诊断", "0")
        CheckBox操作.CheckState = ShowPrintControl__getsetting("str操作", "0")
        ' Order matters here because each assignment fires the exclusion handlers. If both keys
        ' are stored as 1, the first line checks 医嘱 and the next line checks 注意事项, which unchecks
        ' 医嘱. Only 注意事项 ends up checked.
        CheckBox医嘱.CheckState = ShowPrintControl__getsetting("str医嘱", "0")
        注意事项CheckBox.CheckState = ShowPrintControl__getsetting("str注意事项", "0")
        CheckBox操作参考.CheckState = ShowPrintControl__getsetting("ChaoZhouCanKao", "1")
        CheckBox个人资料.Checked = ShowPrintControl__getsetting("gerenzhiliao", "0")
        CheckBox选择打印机.Checked = ShowPrintControl__getsetting("CheckBox_选择打印机", "0")

        '比例调整语句
        Lbl比例说明.Text = "全屏窗体控件大小或位置比例调整" & vbCrLf &
                           "建议根据自动比例下划线后面值上下微调" & vbCrLf &
                           "设置保存后需重启程序生效"
        With Cmb高度比例
            .Items.Clear()
            ' The first item is the automatic ratio, gscreenHeight formatted to three decimals.
            ' The other 19 items are fixed ratios from 0.60 to 1.50 in steps of 0.05.
            .Items.Add("自动比例_" & Format(gscreenHeight, "0.000"))
            .Items.Add("0.60")
            .Items.Add("0.65")
            .Items.Add("0.70")
            .Items.Add("0.75")
            .Items.Add("0.80")
            .Items.Add("0.85")
            .Items.Add("0.90")
            .Items.Add("0.95")
            .Items.Add("1.00")
            .Items.Add("1.05")
            .Items.Add("1.10")
            .Items.Add("1.15")
            .Items.Add("1.20")
            .Items.Add("1.25")
            .Items.Add("1.30")
            .Items.Add("1.35")
            .Items.Add("1.40")
            .Items.Add("1.45")
            .Items.Add("1.50")

        End With
        With Cmb宽度比例
            .Items.Clear()
            ' Same list as the height combo, with the automatic item built from gscreenWidth.
            .Items.Add("自动比例_" & Format(gscreenWidth, "0.000"))
            .Items.Add("0.60")
            .Items.Add("0.65")
            .Items.Add("0.70")
            .Items.Add("0.75")
            .Items.Add("0.80")
            .Items.Add("0.85")
            .Items.Add("0.90")
            .Items.Add("0.95")
            .Items.Add("1.00")
            .Items.Add("1.05")
            .Items.Add("1.10")
            .Items.Add("1.15")
            .Items.Add("1.20")
            .Items.Add("1.25")
            .Items.Add("1.30")
            .Items.Add("1.35")
            .Items.Add("1.40")
            .Items.Add("1.45")
            .Items.Add("1.50")
        End With

        ' The registered and automatic values are compared at three decimals. If they match, the
        ' automatic item is shown; otherwise the registered value is shown at two decimals. For
        ' example, registered 0.912 against automatic 0.833 shows "0.91".
        If Format(gscreen注册Height, "0.000") = Format(gscreenHeight, "0.000") Then
            Cmb高度比例.Text = "自动比例_" & Format(gscreenHeight, "0.000")
        Else
            Cmb高度比例.Text = Format(gscreen注册Height, "0.00")
        End If
        If Format(gscreen注册Width, "0.000") = Format(gscreenWidth, "0.000") Then
            Cmb宽度比例.Text = "自动比例_" & Format(gscreenWidth, "0.000")
        Else
            Cmb宽度比例.Text = Format(gscreen注册Width, "0.00")
        End If
        ' This is paired with ColMDICaptionRemove in Dialog_自定义_FormClosed.
        ColMDICaptionAdd("自定义")
Exit_:
        Exit Sub
Err_:
        ' Any error is logged with the handler name, and the rest of Load is skipped.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：Dialog_自定义_Load")
        Resume Exit_
    End Sub

    ''' <summary>
    ''' Only the controls are reset; nothing is saved until OK is clicked.
    ''' </summary>
    Private Sub Button_默认_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_默认.Click
        On Error GoTo Err_
        CheckBox_疾病知识介绍.CheckState = CheckState.Unchecked
        CheckBox_诊断参考.CheckState = CheckState.Checked
        CheckBox_功能锻炼.CheckState = CheckState.Checked
        CheckBox_子午流注.CheckState = CheckState.Unchecked
        CheckBox_穴位定位参考.CheckState = CheckState.Unchecked
        ' 穴位定位参考 was just unchecked, so 穴位操作 is disabled to match, even when its handler did not
        ' fire because the state was already unchecked.
        With CheckBox_穴位操作
            .CheckState = CheckState.Unchecked
            .Enabled = False
        End With
        CheckBox耳穴.CheckState = CheckState.Unchecked
        ' This default is Checked, while Load's fallback argument for this key is "0".
        CheckBox人体模特穴位.CheckState = CheckState.Checked
        CheckBox_宣传文本.CheckState = CheckState.Unchecked
        CheckBox_处方穴位参考.CheckState = CheckState.Checked
        CheckBox_其他治疗参考.CheckState = CheckState.Checked
        CheckBox_操作生成.CheckState = CheckState.Checked
        CheckBox_医嘱生成.CheckState = CheckState.Checked
        CheckBox_诊断与鉴别诊断.CheckState = CheckState.Unchecked
        CheckBox操作.CheckState = CheckState.Unchecked
        CheckBox医嘱.CheckState = CheckState.Unchecked
        注意事项CheckBox.CheckState = CheckState.Unchecked

        ' The two other buttons are cleared before the "contains diagnosis and prescription"
        ' option is checked.
        RadioButton_病历处方完整.Checked = False
        RadioButton_含姓名精简.Checked = False
        RadioButton_含诊断处方.Checked = True

        CheckBox开穴.CheckState = CheckState.Checked
        Cbx弹出治疗类型.CheckState = CheckState.Unchecked
        CheckBox操作参考.CheckState = CheckState.Checked
        CheckBox医嘱参考.CheckState = CheckState.Checked
        CheckBox个人资料.Checked = False
        CheckBox选择打印机.Checked = False

        ' The text equals the first combo item exactly, so the automatic ratio is selected.
        Cmb高度比例.Text = "自动比例_" & Format(gscreenHeight, "0.000")
        Cmb宽度比例.Text = "自动比例_" & Format(gscreenWidth, "0.000")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：Button_默认_Click")
        Resume Exit_
    End Sub

    Private Sub Dialog_自定义_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo Err_
        ColMDICaptionRemove("自定义")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：Dialog_自定义_FormClosed")
        Resume Exit_
    End Sub



    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        On Error GoTo Err_
        ' On a dialog shown modally, setting DialogResult closes the form once this handler
        ' returns. Answering Yes below therefore closes it without saving anything.
        Me.DialogResult = DialogResult.OK
        ' The warning appears only for one combination: the full record-and-prescription option
        ' with 开穴 unchecked.
        If RadioButton_病历处方完整.Checked = True And CheckBox开穴.CheckState = CheckState.Unchecked Then
            If MsgBox("检测到只打印<病历处方资料>而没有打印<子午流注开穴>，强烈推荐两者同时打印；" & vbCrLf & "单击<是>放弃所有保存并关闭窗体：" & vbCrLf &
"单击<否>继续全部保存并关闭窗体。", MsgBoxStyle.YesNo, "推荐提示！") = MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If
        ' CInt(CheckState) stores 0, 1 or 2, which Load maps back directly.
        PrintShowControl_Savesetting(CInt(CheckBox_疾病知识介绍.CheckState), "JiBinJianShu")
        PrintShowControl_Savesetting(CInt(CheckBox_功能锻炼.CheckState), "GongNenDuanLian")
        PrintShowControl_Savesetting(CInt(CheckBox_子午流注.CheckState), "ZhiWhuLiuZhu")
        PrintShowControl_Savesetting(CInt(CheckBox_穴位定位参考.CheckState), "XieWeiDinWei")
        PrintShowControl_Savesetting(CInt(CheckBox_穴位操作.CheckState), "XieWei_操作")
        PrintShowControl_Savesetting(CInt(CheckBox_宣传文本.CheckState), "XanChuan")
        PrintShowControl_Savesetting(CInt(CheckBox_处方穴位参考.CheckState), "ChuFang")
        PrintShowControl_Savesetting(CInt(CheckBox耳穴.CheckState), "CheckBox_耳穴")
        PrintShowControl_Savesetting(CInt(CheckBox人体模特穴位.CheckState), "CheckBox_人体模特穴位")
        PrintShowControl_Savesetting(CInt(CheckBox_诊断参考.CheckState), "ZhenDuanHelp")
        PrintShowControl_Savesetting(CInt(CheckBox_其他治疗参考.CheckState), "QiTaZhiLiao")
        PrintShowControl_Savesetting(CInt(CheckBox_操作生成.CheckState), "ChaoZhou")
        PrintShowControl_Savesetting(CInt(CheckBox_医嘱生成.CheckState), "YiZhu")
        PrintShowControl_Savesetting(CInt(CheckBox_诊断与鉴别诊断.CheckState), "str诊断")
        PrintShowControl_Savesetting(CInt(CheckBox操作.CheckState), "str操作")
        PrintShowControl_Savesetting(CInt(CheckBox医嘱.CheckState), "str医嘱")
        PrintShowControl_Savesetting(CInt(注意事项CheckBox.CheckState), "str注意事项")


        ' In VB, True converts to -1, so these radio buttons and the two Boolean check boxes
        ' further down are stored as -1 or 0. The CheckState keys store 1 or 0 instead.
        PrintShowControl_Savesetting(Int(RadioButton_含姓名精简.Checked), "BinLiChuFang_含姓名精简")
        PrintShowControl_Savesetting(Int(RadioButton_含诊断处方.Checked), "BinLiChuFang_含诊断处方")
        PrintShowControl_Savesetting(Int(RadioButton_病历处方完整.Checked), "BinLiChuFang_完整")

        PrintShowControl_Savesetting(CInt(CheckBox开穴.CheckState), "dalleRix")
        PrintShowControl_Savesetting(CInt(Cbx弹出治疗类型.CheckState), "Cbx_治疗类型")

        PrintShowControl_Savesetting(CInt(CheckBox操作参考.CheckState), "ChaoZhouCanKao")
        PrintShowControl_Savesetting(CInt(CheckBox医嘱参考.CheckState), "YiZhuCanKao")

        ' The combo text is saved verbatim. This includes the "自动比例_" prefix when the automatic
        ' item is chosen, or any text the user typed.
        PrintShowControl_Savesetting(Cmb高度比例.Text, "GaoDuBiLi")
        PrintShowControl_Savesetting(Cmb宽度比例.Text, "KuanDuBiLi")

        PrintShowControl_Savesetting(Int(CheckBox个人资料.Checked), "gerenzhiliao")
        PrintShowControl_Savesetting(Int(CheckBox选择打印机.Checked), "CheckBox_选择打印机")

        ' This check runs after saving, so empty values are already stored and the message only
        ' informs the user.
        If Cmb高度比例.Text = "" Or Cmb宽度比例.Text = "" Then MsgBox("高度比例或宽度比例至少有一个为空值，将采用默认值计算。", , "空！")
        ' The scale settings take effect only after a restart; the other settings apply at once.
        MsgBox("注册成功！" & vbCrLf & "窗体控件大小需要重启程序生效；" & vbCrLf &
                   "其他设置立即生效。", , "自定义注册！")
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：OK_Button_Click")
        Resume Exit_
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        On Error GoTo Err_
        ' The form closes without saving, so the next Load shows the stored values unchanged.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：Cancel_Button_Click")
        Resume Exit_
    End Sub

    Private Sub RadioButton_病历处方完整_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_病历处方完整.CheckedChanged
        On Error GoTo Err_
        ' This acts only when the option becomes checked; unchecking it leaves 医嘱 as it is.
        If RadioButton_病历处方完整.Checked Then
            CheckBox医嘱.CheckState = CheckState.Unchecked
        End If
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：RadioButton_病历处方完整")
        Resume Exit_
    End Sub

    Private Sub 注意事项CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注意事项CheckBox.CheckedChanged
        On Error GoTo Err_
        ' 注意事项 and 医嘱 are mutually exclusive. Clearing the other box fires its handler, but that
        ' box is now unchecked, so the handler does nothing and there is no loop.
        If 注意事项CheckBox.Checked Then
            CheckBox医嘱.CheckState = CheckState.Unchecked
        End If
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：注意事项CheckBox")
        Resume Exit_
    End Sub

    Private Sub CheckBox医嘱_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox医嘱.CheckedChanged
        On Error GoTo Err_
        ' This is the counterpart of 注意事项CheckBox_CheckedChanged.
        If CheckBox医嘱.Checked Then
            注意事项CheckBox.CheckState = CheckState.Unchecked
        End If
Exit_:
        Exit Sub
Err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "自定义：CheckBox医嘱")
        Resume Exit_
    End Sub


    ''' <summary>
    ''' This runs on user clicks and also when Load or Button_默认 assigns 穴位定位参考. Unchecking 穴位定位参考
    ''' both disables and clears 穴位操作, so a hidden checked state is never saved.
    ''' </summary>
    Private Sub CheckBox_穴位定位参考_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_穴位定位参考.CheckedChanged
        If CheckBox_穴位定位参考.Checked Then
            CheckBox_穴位操作.Enabled = True
        Else
            With CheckBox_穴位操作
                .Enabled = False
                .Checked = False
            End With
        End If
    End Sub
End Class
