' Handles focus entry and exit for the prescription form's input boxes. Enter handlers highlight
' the box, write a usage hint to the first status-bar item, show or hide Rich_参考文本, and call
' Visible_Listbox_隐藏显示 with flags chosen per box. Leave handlers check pulse, blood-pressure and
' sex input, cap the height of long text boxes, and restore colours through Leave_背景前景颜色. Every
' Leave handler, and the 操作 and 医嘱 Enter handlers, skip their work while gbln_导入_no计算 is True.
' Every handler except Rich_参考文本_Enter traps errors, logs them through WriteErr with Erl and its
' own name, and resumes at Exit_Err, so no error reaches the event caller.
Imports System.ComponentModel
Imports System.Drawing.Imaging

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The seventh day box delegates all entry work to the shared Txt天_Enter helper, then passes an
    ''' empty name with flags True, False to the list helper.
    ''' </summary>
    Private Sub Txt天7_Enter(sender As System.Object, e As System.EventArgs) Handles Txt天7.Enter
        On Error GoTo Err_Renamed
        Txt天_Enter(Txt天7)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt天7_Enter")
        Resume Exit_Err
    End Sub


    ''' <summary>
    ''' The first hour box gets its own handler instead of Txt时_Enter because it has no previous day
    ''' box to pair with; it also builds the long time-zone hint.
    ''' </summary>
    Private Sub Txt时1_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时1.Enter
        On Error GoTo Err_Renamed
        ' The collection reset runs first, so the gCln_Txt开穴天.Count test further down sees the
        ' state it leaves behind.
        Cln_Txt开穴天_清空添加()

        ' Today's date is stored before the hint is built, because the hint calls
        ' G地支_时区Time_时辰StartTime and Sht真太阳时差 for the current day.
        myclsKaiXie_Color.Dat长时间_真太阳 = Today()
        ' The concatenation is evaluated left to right, so gstr时辰 is read only after
        ' G地支_时区Time_时辰StartTime(Nothing) has been called.
        ChuFangJianStatusBar.Items(0).Text = "开穴时间：输入0～23之间数字；开穴按时辰计算，北京时间(120°E)，当前时区" & gintJingDu & "°E，今天" & myclsKaiXie_Color.G地支_时区Time_时辰StartTime(Nothing) & " （北京时间）定为‘ " & myclsKaiXie_Color.gstr时辰 & " ’ 时，如出现‘ - 、+ ’为前一天、后一天的时辰(时辰起点为准)；时辰起止（北京时间）= 时辰起止（地方真太阳时）+ 地方平太阳时差（" & Sht平太阳时差() & "分钟) - 平真太阳时差（" & gmy_Cls_真太阳时差.Sht真太阳时差(Today()) & "分钟，四舍五入)。"

        With Txt天1
            If .Text = "" Then
                ' Txt天1 is defaulted to 1 only when it is empty, Txt天7 is visible, and both
                ' gCln_Txt开穴天 and gCln_开穴天_更多 are empty; any existing entry leaves it alone.
                If Txt天7.Visible And gCln_Txt开穴天.Count < 1 And gCln_开穴天_更多.Count < 1 Then
                    ' The integer 1 is implicitly converted, so the box shows the text "1".
                    .Text = 1
                End If
            End If
        End With

        Enter_背景前景颜色(Txt时1)

        ' The reference text is hidden here because this box uses the "开穴" list instead.
        If Rich_参考文本.Visible = True Then
            Rich_参考文本.Visible = False
        End If

        ' This is the only hour-box handler that passes a list name; Txt时2 to Txt时7 pass an empty
        ' string with the same True, False flags.
        Visible_Listbox_隐藏显示("开穴", True, False)

Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时1_Enter")
        Resume Exit_Err
    End Sub


    Private Sub Txt时2_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时2.Enter
        On Error GoTo Err_Renamed
        ' The arguments are this row's day box, the previous row's day box, and this hour box;
        ' Txt时3 to Txt时7 follow the same pattern shifted by one row.
        Txt时_Enter(Txt天2, Txt天1, Txt时2)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时2_Enter")
        Resume Exit_Err
    End Sub


    Private Sub Txt时3_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时3.Enter
        On Error GoTo Err_Renamed
        Txt时_Enter(Txt天3, Txt天2, Txt时3)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时3_Enter")
        Resume Exit_Err
    End Sub

    Private Sub Txt时4_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时4.Enter
        On Error GoTo Err_Renamed
        Txt时_Enter(Txt天4, Txt天3, Txt时4)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时4_Enter")
        Resume Exit_Err
    End Sub

    Private Sub Txt时5_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时5.Enter
        On Error GoTo Err_Renamed
        Txt时_Enter(Txt天5, Txt天4, Txt时5)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时5_Enter")
        Resume Exit_Err
    End Sub

    Private Sub Txt时6_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时6.Enter
        On Error GoTo Err_Renamed
        Txt时_Enter(Txt天6, Txt天5, Txt时6)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时6_Enter")
        Resume Exit_Err
    End Sub


    Private Sub Txt时7_Enter(sender As System.Object, e As System.EventArgs) Handles Txt时7.Enter
        On Error GoTo Err_Renamed
        Txt时_Enter(Txt天7, Txt天6, Txt时7)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt时7_Enter")
        Resume Exit_Err
    End Sub


    ''' <summary>
    ''' Only the first 其他治疗 combo passes the name "其他治疗" to Visible_Listbox_隐藏显示; combos 2 to 4 pass
    ''' an empty string with the same False, True flags.
    ''' </summary>
    Private Sub Cmb其他治疗1_Enter(sender As System.Object, e As System.EventArgs) Handles Cmb其他治疗1.Enter
        On Error GoTo Err_Renamed
        Cmd其他治疗_Enter(Cmb其他治疗1)
        ' The text held at entry is kept in gstrEnter_其他治疗, so the value before editing stays
        ' available after focus moves on.
        gstrEnter_其他治疗 = Cmb其他治疗1.Text
        Visible_Listbox_隐藏显示("其他治疗", False, True)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb其他治疗1_Enter")
        Resume Exit_Err
    End Sub

    Private Sub Cmb其他治疗2_Enter(sender As System.Object, e As System.EventArgs) Handles Cmb其他治疗2.Enter
        On Error GoTo Err_Renamed
        Cmd其他治疗_Enter(Cmb其他治疗2)
        gstrEnter_其他治疗 = Cmb其他治疗2.Text
        Visible_Listbox_隐藏显示("", False, True)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb其他治疗2_Enter")
        Resume Exit_Err
    End Sub


    Private Sub Cmb其他治疗3_Enter(sender As System.Object, e As System.EventArgs) Handles Cmb其他治疗3.Enter
        On Error GoTo Err_Renamed
        Cmd其他治疗_Enter(Cmb其他治疗3)
        gstrEnter_其他治疗 = Cmb其他治疗3.Text
        Visible_Listbox_隐藏显示("", False, True)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb其他治疗3_Enter")
        Resume Exit_Err
    End Sub


    Private Sub Cmb其他治疗4_Enter(sender As System.Object, e As System.EventArgs) Handles Cmb其他治疗4.Enter
        On Error GoTo Err_Renamed
        Cmd其他治疗_Enter(Cmb其他治疗4)
        gstrEnter_其他治疗 = Cmb其他治疗4.Text
        Visible_Listbox_隐藏显示("", False, True)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb其他治疗4_Enter")
        Resume Exit_Err
    End Sub


    Private Sub Txt操作_Enter(sender As System.Object, e As System.EventArgs) Handles Txt操作.Enter
        On Error GoTo Err_Renamed
        ' The whole block is skipped while gbln_导入_no计算 is True, but the list helper below still
        ' runs either way.
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt操作)

            ChuFangJianStatusBar.Items(0).Text = "操作：根据诊断病名自动生成文本（手动修改前动态计算生成，修改后下一个诊断病名的医嘱将累加在后面），注意校正文本。"

            ' The "ChaoZhouCanKao" setting is compared with the integer 1, so VB converts the
            ' returned string before comparing; any other value hides the reference box.
            If ShowPrintControl__getsetting("ChaoZhouCanKao", "1") = 1 Then
                Rich_参考文本.Text = Space(20) & Str_中西医_加载文本("操作")
                Rich_参考文本.Visible = True
            Else
                Rich_参考文本.Visible = False
            End If

            Txt_Height(Txt操作)

            ' The -1 is set only when the guarded block runs, whereas Txt医嘱_Enter sets 1
            ' unconditionally.
            g_shtEnabled诊断_注意事项 = -1
        End If

        Visible_Listbox_隐藏显示("", False, False)

Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt操作_Enter")
        Resume Exit_Err
    End Sub

    Private Sub Txt医嘱_Enter(sender As System.Object, e As System.EventArgs) Handles Txt医嘱.Enter
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt医嘱)

            If ShowPrintControl__getsetting("YiZhuCanKao", "1") = 1 Then
                Rich_参考文本.Text = "▽注意事项 " & vbCrLf & Str_中西医_加载文本("医嘱")
                Rich_参考文本.Visible = True
            Else
                Rich_参考文本.Visible = False
            End If

            ChuFangJianStatusBar.Items(0).Text = "医嘱：根据诊断病名自动生成文本（手动修改前动态计算生成，修改后下一个诊断病名的医嘱将累加在后面），注意校正文本。单击右键可以直接打印。"

            Txt_Height(Txt医嘱)
        End If
        Visible_Listbox_隐藏显示("", False, False)

        ' Unlike Txt操作_Enter, this assignment sits outside the gbln_导入_no计算 guard, so it also
        ' happens while that flag is True.
        g_shtEnabled诊断_注意事项 = 1

Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt医嘱_Enter")
        Resume Exit_Err
    End Sub

    Private Sub Rich_参考文本_Enter(sender As System.Object, e As System.EventArgs) Handles Rich_参考文本.Enter
        ' No error trap is needed here, since the handler only sets the status text.
        ChuFangJianStatusBar.Items(0).Text = "从中选择2至5个字符后按<空白键>自动复制到穴位文本框(字体变绿色(√)复制成功,字体变红色(x)字符重复复制失败,(?)选择字符数超出范围或其他原因复制失败)。单击右键可以直接打印。"
    End Sub

    Sub Txt姓名_Leave(sender As System.Object, e As System.EventArgs) Handles Txt姓名.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub

        ' The number label is recomputed each time the name box loses focus, so a changed name
        ' refreshes lbl编号.
        lbl编号.Text = 计算编号()

        With Txt姓名
            ' &HC0C0C0 is an OLE colour with equal red, green and blue bytes of C0, giving a light
            ' grey background; &H0 gives black text.
            .BackColor = ColorTranslator.FromOle(&HC0C0C0)
            .ForeColor = ColorTranslator.FromOle(&H0)
        End With
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt姓名_Leave")
        Resume Exit_Err
    End Sub
    Private Sub Cmb性别_Leave(sender As System.Object, e As System.EventArgs) Handles Cmb性别.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub
        ' Like with a pattern of no wildcard characters matches only the exact text, so after
        ' trimming only "男", "女" or an empty box passes.
        If Not (Trim(Cmb性别.Text) Like "男" Or Trim(Cmb性别.Text) Like "女") And Trim(Cmb性别.Text) <> "" Then
            MsgBox("只能输入‘男’或‘女’", , "性别")
            ' Bad input is cleared and focus returned, and Exit Sub skips Leave_背景前景颜色, so the box
            ' keeps its entry colours.
            Cmb性别.Text = ""
            Cmb性别.Focus()
            Exit Sub
        End If
        Leave_背景前景颜色(Cmb性别)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb性别_Leave")
        Resume Exit_Err
    End Sub

    Private Sub Txt年龄_Leave(sender As System.Object, e As System.EventArgs) Handles Txt年龄.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub
        Leave_背景前景颜色(Txt年龄)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt年龄_Leave")
        Resume Exit_Err
    End Sub


    Private Sub Txt联系_Leave(sender As System.Object, e As System.EventArgs) Handles Txt联系.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub
        Leave_背景前景颜色(Txt联系)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt联系_Leave")
        Resume Exit_Err
    End Sub
    Private Sub Txt主诉_Leave(sender As System.Object, e As System.EventArgs) Handles Txt主诉.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub
        With Txt主诉
            Dim shtHeight As Short
            ' The cap is 27 times gscreen注册Height, held in a Short; for example a factor of 20
            ' gives 540, and a product above 32767 overflows into the error handler.
            shtHeight = gscreen注册Height * 27
            ' Only the height is reduced here; a box already at or below the cap keeps its current
            ' height. The same cap is applied to 既往史, 体格检查 and 辅助检查.
            If Txt主诉.Height > shtHeight Then
                .Height = shtHeight
            End If
        End With
        Leave_背景前景颜色(Txt主诉)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt主诉_Leave")
        Resume Exit_Err
    End Sub
    Private Sub Txt既往史_Leave(sender As System.Object, e As System.EventArgs) Handles Txt既往史.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub
        With Txt既往史
            Dim shtHeight As Short
            shtHeight = gscreen注册Height * 27
            If Txt既往史.Height > shtHeight Then
                .Height = shtHeight
            End If
        End With


        Leave_背景前景颜色(Txt既往史)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt既往史_Leave")
        Resume Exit_Err
    End Sub
    Private Sub Txt脉搏_Leave(sender As System.Object, e As System.EventArgs) Handles Txt脉搏.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub


        If Trim(Txt脉搏.Text) <> "" Then
            ' IsNumeric accepts forms such as "72.6" or "1e2", which CInt then rounds or expands;
            ' "72.6" becomes 73 and "1e2" becomes 100.
            If Not IsNumeric(Trim(Txt脉搏.Text)) Then
                MsgBox("只能输入数字。", , "脉搏")
                Txt脉搏.Text = ""
                Txt脉搏.Focus()
                Exit Sub
            Else
                ' The valid range is 0 to 280 inclusive. A number too large for Integer makes CInt
                ' raise an overflow, which goes to Err_Renamed, so no message is shown and the
                ' colours are not restored.
                If CInt(Trim(Txt脉搏.Text)) < 0 Or CInt(Trim(Txt脉搏.Text)) > 280 Then
                    MsgBox("脉搏限定在0-280次\分钟之间。", , "脉搏")
                    Txt脉搏.Text = ""
                    Txt脉搏.Focus()
                    Exit Sub
                End If
            End If
        End If

        Leave_背景前景颜色(Txt脉搏)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt脉搏_Leave")
        Resume Exit_Err
    End Sub
    Private Sub Txt血压1_Leave(sender As System.Object, e As System.EventArgs) Handles Txt血压1.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub

        If Trim(Txt血压1.Text) <> "" Then
            If Not IsNumeric(Trim(Txt血压1.Text)) Then
                MsgBox("只能输入数字。", , "血压")
                Txt血压1.Text = ""
                Txt血压1.Focus()
                Exit Sub
            Else
                ' The systolic and diastolic boxes share the same 0 to 360 limit, and the same
                ' CInt rounding and overflow behaviour as the pulse box.
                If CInt(Trim(Txt血压1.Text)) < 0 Or CInt(Trim(Txt血压1.Text)) > 360 Then
                    MsgBox("脉搏限定在0-360毫米汞柱之间。", , "血压")
                    Txt血压1.Text = ""
                    Txt血压1.Focus()
                    Exit Sub
                End If
            End If
        End If

        Leave_背景前景颜色(Txt血压1)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt血压1_Leave")
        Resume Exit_Err
    End Sub


    Private Sub Txt血压2_Leave(sender As System.Object, e As System.EventArgs) Handles Txt血压2.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub
        If Trim(Txt血压2.Text) <> "" Then
            If Not IsNumeric(Trim(Txt血压2.Text)) Then
                MsgBox("只能输入数字。", , "血压")
                Txt血压2.Text = ""
                Txt血压2.Focus()
                Exit Sub
            Else
                ' A rejected value is cleared and focus is returned to Txt血压2, so the user cannot
                ' leave the box with an out-of-range number.
                If CInt(Trim(Txt血压2.Text)) < 0 Or CInt(Trim(Txt血压2.Text)) > 360 Then
                    MsgBox("脉搏限定在0-360毫米汞柱之间。", , "血压")
                    Txt血压2.Text = ""
                    Txt血压2.Focus()
                    Exit Sub
                End If
            End If
        End If

        Leave_背景前景颜色(Txt血压2)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt血压2_Leave")
        Resume Exit_Err
    End Sub

    Private Sub Txt体格检查_Leave(sender As System.Object, e As System.EventArgs) Handles Txt体格检查.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub

        With Txt体格检查
            Dim shtHeight As Short
            shtHeight = gscreen注册Height * 27
            If Txt体格检查.Height > shtHeight Then
                .Height = shtHeight
            End If
        End With

        Leave_背景前景颜色(Txt体格检查)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt体格检查_Leave")
        Resume Exit_Err
    End Sub


    Private Sub Txt辅助检查_Leave(sender As System.Object, e As System.EventArgs) Handles Txt辅助检查.Leave
        On Error GoTo Err_Renamed
        If gbln_导入_no计算 = True Then Exit Sub

        With Txt辅助检查
            Dim shtHeight As Short
            shtHeight = gscreen注册Height * 27
            If Txt辅助检查.Height > shtHeight Then
                .Height = shtHeight
            End If
        End With

        Leave_背景前景颜色(Txt辅助检查)
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt辅助检查_Leave")
        Resume Exit_Err
    End Sub

End Class
