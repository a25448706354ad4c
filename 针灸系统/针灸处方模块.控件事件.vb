' Event handlers for the prescription form's diagnosis, acupoint, other-treatment and day/time
' boxes. They read and write controls on Frm_针灸处方 directly. Enter handlers put a hint in the first
' status-bar item, show or hide Rich_参考文本 according to a stored setting, and recolour the box.
' Leave handlers rebuild a keyed collection from the sibling boxes, reject a duplicate entry, then
' restore colours. TextChanged handlers count non-blank boxes to decide whether a 更多 button is
' shown, and the Cln_ routines refill the shared collections with keys taken from each box's
' position. Most handlers return at once while gbln_导入_no计算 is set.
Partial Module 针灸处方模块
    '功能：组合框Text更改后离去，同名则提示重新输入
    Sub Cmb穴位_Leave(ByRef Cmb穴位 As ComboBox) '功能：确保过程中没有同名组合框。
        If gbln_导入_no计算 Then Exit Sub
        ' The collection is rebuilt first, so the check below sees the current text of every box,
        ' including the one being left.
        Cln_Cmb穴位_清空添加()
        Dim struiText As String
        ' With zero or one filled box there is nothing to compare against, so the check is skipped
        ' and only the colours are restored.
        If gCln_Cmb穴位.Count > 1 Then
            With Cmb穴位
                struiText = .Text
                If struiText <> "" Then
                    ' This removes the box's own entry, using the last character of its name as
                    ' the key, so the loop compares its text only with the other boxes. A blank
                    ' box was never added, hence the guard.
                    gCln_Cmb穴位.Remove(Right(Cmb穴位.Name, 1))
                End If
                For Each Item As Object In gCln_Cmb穴位
                    ' The stored entry is compared as plain text, so * ? # or [ in it match only
                    ' themselves.
                    If struiText = CStr(Item) Then
                        ' On a duplicate the box is cleared and keeps focus. The Sub returns
                        ' before the leave colours are restored.
                        MsgBox("穴位 {  " & struiText & "  } 已出现,需要重新输入", , "穴位")
                        .Text = ""
                        .Focus()
                        Exit Sub
                    End If
                Next
            End With
        End If
        Leave_背景前景颜色(Cmb穴位)
    End Sub
    Sub Cmb西医诊断_Leave(ByRef Cmb西医诊断 As ComboBox) '功能：确保过程中没有同名组合框。
        If gbln_导入_no计算 Then Exit Sub
        Cln_Cmb西医诊断_清空添加()
        Dim struiText As String
        If gCln_Cmb西医诊断.Count > 1 Then
            With Cmb西医诊断
                struiText = .Text
                If struiText <> "" Then
                    ' The keys come from Cln_Cmb西医诊断_清空添加. For example, if box 1 and box 2 both
                    ' hold "A", the collection is {"1":"A","2":"A"}. Leaving Cmb西医诊断2 removes key
                    ' "2", the remaining "A" matches, and box 2 is cleared.
                    gCln_Cmb西医诊断.Remove(Right(Cmb西医诊断.Name, 1))
                End If
                For Each Item As Object In gCln_Cmb西医诊断
                    ' Like treats the stored entry as a pattern, so * ? # and [ in another box's
                    ' text act as wildcards rather than literal characters.
                    If struiText Like Item Then
                        MsgBox("病名 {  " & struiText & "  } 已出现,需要重新输入", , "诊断病名")
                        .Text = ""
                        .Focus()
                        Exit Sub
                    End If
                Next
            End With
        End If
        Leave_背景前景颜色(Cmb西医诊断)
        ' This is reached only when no duplicate was found, so only accepted text is passed on.
        Txt医嘱_Txt操作_加载(Cmb西医诊断.Text)
    End Sub
    Sub Cmb中医诊断_Leave(ByRef Cmb中医诊断 As ComboBox) '功能：确保过程中没有同名组合框。
        If gbln_导入_no计算 Then Exit Sub
        Cln_Cmb中医诊断_清空添加()
        Dim struiText As String
        If gCln_Cmb中医诊断.Count > 1 Then
            With Cmb中医诊断
                struiText = .Text
                If struiText <> "" Then
                    ' The key scheme is the same as for 西医诊断: Cmb中医诊断3 removes key "3" set by
                    ' Cln_Cmb中医诊断_清空添加.
                    gCln_Cmb中医诊断.Remove(Right(Cmb中医诊断.Name, 1)) '疑似重复问题的出处
                End If
                For Each Item As Object In gCln_Cmb中医诊断
                    ' As in the 西医 handler, the stored entry is used as a Like pattern.
                    If struiText Like Item Then
                        MsgBox("病名 {  " & struiText & "  } 已出现,需要重新输入", , "诊断病名")
                        .Text = ""
                        .Focus()
                        Exit Sub
                    End If
                Next
            End With
        End If
        Leave_背景前景颜色(Cmb中医诊断)
        Txt医嘱_Txt操作_加载(Cmb中医诊断.Text)
    End Sub

    Sub Txt时_Enter(ByRef Txt天_Enter As TextBox, ByRef Txt天_上 As TextBox, ByRef Txt时 As TextBox)
        ' The date is set before the status text below is built from the 时辰 members of the same
        ' object.
        myclsKaiXie_Color.Dat长时间_真太阳 = Today() '初始用静态时间求时辰起止
        Dim shtIndex As Short
        With Frm_针灸处方
            ' Concatenation runs left to right, so G地支_时区Time_时辰StartTime is called before gstr时辰
            ' is read in this same expression.
            .ChuFangJianStatusBar.Items.Item(0).Text = "开穴时间：输入0～23之间数字；开穴按时辰计算，北京时间(120°E)，当前时区" & gintJingDu & "°E，今天" & myclsKaiXie_Color.G地支_时区Time_时辰StartTime(Nothing) & "（北京时间）定为‘ " & myclsKaiXie_Color.gstr时辰 & " ’ 时，如出现‘ - 、+ ’为前一天、后一天的时辰(时辰起点为准)；时辰起止（北京时间）= 时辰起止（地方真太阳时）+ 地方平太阳时差（" & Sht平太阳时差() & "分钟) - 平真太阳时差（" & gmy_Cls_真太阳时差.Sht真太阳时差(Today) & "分钟，四舍五入)。"
        End With
        Enter_背景前景颜色(Txt时)

        With Txt天_Enter
            ' Auto-numbering happens only when the day box is empty, so a typed value is never
            ' overwritten.
            If .Text = "" Then
                If Txt天_上.Text <> "" Then
                    ' The box above takes priority: "3" there gives 4 here. Its text must be
                    ' numeric for CInt.
                    .Text = CInt(Txt天_上.Text) + 1
                Else '建成一个疗程后会变成1或者2， 不自动换天数，暂时这样。
                    '建成后变成2，再输入无0自动加1变成3
                    '如果以上不成立，则执行后面的语句检查现有疗程是否有1或者2存在，如果不存在，则从1或者2开始增加。
                    Cln_Txt开穴天_清空添加()
                    ' With no value above, the guess is one more than the number of days already
                    ' collected.
                    Dim shtj As Short = gCln_Txt开穴天.Count + 1               '你填1， 表格中最小1， 你填2，表格1或2， 所以
                    ' Collection items are indexed from 1. Example: days {1,3} give shtj = 3,
                    ' which matches and prompts. Yes clears the box for manual entry; No writes 4.
                    ' Days {1,2} also give 3, with no match, so 3 is written.
                    For shtIndex = 1 To gCln_Txt开穴天.Count
                        If gCln_Txt开穴天(shtIndex) = shtj Then
                            If MsgBox("自动计算疗程(天） " & shtj & "  已经出现， 建议手动输入疗程（天）" & vbCrLf & "单击《确定》进入手动输入，单击《否》按递增1计算", MsgBoxStyle.YesNo, "疗程（天）混乱重复提示") = MsgBoxResult.Yes Then
                                Txt天_Enter.Focus()
                                Txt天_Enter.Text = ""
                                Exit Sub
                            Else
                                .Text = shtj + 1
                                Exit Sub
                            End If
                        End If
                    Next
                    .Text = shtj
                End If
            End If
        End With
    End Sub

    Sub Cmd其他治疗_Enter(ByRef Cmb其他 As ComboBox)
        If gbln_导入_no计算 Then Exit Sub
        With Frm_针灸处方
            If ShowPrintControl__getsetting("QiTaZhiLiao", "1") = 1 Then
                ' The reference panel is filled and shown only when the QiTaZhiLiao setting equals
                ' 1.
                .Rich_参考文本.Text = Str_中西医_加载文本("其他治疗") '按选项显示全部分类集合
                .Rich_参考文本.Visible = True
            Else
                Frm_针灸处方.Rich_参考文本.Visible = False
            End If
            .ChuFangJianStatusBar.Items.Item(0).Text = "其他治疗：指相关的中西医其它较好治疗方法，集合由数据库‘其他治疗（费用）表’中加载，并由该项参加费用计算。"
        End With
        Enter_背景前景颜色(Cmb其他)
        ' This handler and Cmb穴位_Enter set -1, while the diagnosis Enter handlers set 0.
        g_shtEnabled诊断_注意事项 = -1
    End Sub


    Sub Txt天_Enter(ByRef Txt天 As TextBox)
        With Frm_针灸处方
            .ChuFangJianStatusBar.Items.Item(0).Text = "疗程(天)：1 代表今天， 作为今天日期计算， 依次类推, 自动生成或手动输入；生成计算：上框数据递增1优先，再检查现有疗程总数，如出现混乱重复按‘提示’操作，注意校正修改。"
            ' Assigning 0 to Visible converts to False.
            If .Rich_参考文本.Visible Then .Rich_参考文本.Visible = 0
        End With
        Enter_背景前景颜色(Txt天)

    End Sub

    Sub Cmb方法_Enter(ByRef Cmb方法 As ComboBox, ByRef Cmb穴位 As ComboBox)
        If gbln_导入_no计算 Then Exit Sub
        With Frm_针灸处方
            ' An empty method shows a usage hint. Otherwise the hint reads "acupoint(method)", for
            ' example "X(Y)".
            Select Case Cmb方法.Text
                Case Is = ""
                    .ChuFangJianStatusBar.Items.Item(0).Text = "可以自行输入、下拉中选择。"
                Case Else
                    .ChuFangJianStatusBar.Items.Item(0).Text = Cmb穴位.Text & "(" & Cmb方法.Text & ")"
            End Select
            ' This handler only hides the panel when the ChuFang setting is not 1. It never shows
            ' it, so any panel a previous Enter handler displayed stays visible.
            If ShowPrintControl__getsetting("ChuFang", "1") <> 1 Then Frm_针灸处方.Rich_参考文本.Visible = 0
        End With
        Enter_背景前景颜色(Cmb方法)
    End Sub


    Sub Cmb穴位_Enter(ByRef Cmb穴位 As ComboBox)
        If gbln_导入_no计算 Then Exit Sub
        With Frm_针灸处方
            Select Case Cmb穴位.Text
                Case Is = ""
                    .ChuFangJianStatusBar.Items.Item(0).Text = "自行输入、下拉中选择或从参考栏中选择2至5个字符后按<空白键>自动复制到穴位文本框(字体变绿色(√)复制成功,字体变红色(x)字符重复复制失败,(?)选择字符数超出范围或其他原因复制失败)"
                Case Else
                    ' The trimmed text is used both for display and as the lookup key for the
                    ' indication text.
                    .ChuFangJianStatusBar.Items.Item(0).Text = Trim(Cmb穴位.Text) & " 主治:" & gstr_医学数据.Gstr_穴位主治(Trim(Cmb穴位.Text))
            End Select
            If ShowPrintControl__getsetting("ChuFang", "1") = 1 Then
                .Rich_参考文本.Text = Str_中西医_加载文本("穴位")
                .Rich_参考文本.Visible = 1
            Else
                .Rich_参考文本.Visible = 0
            End If
            g_shtEnabled诊断_注意事项 = -1
        End With
        Enter_背景前景颜色(Cmb穴位)
    End Sub
    Sub Cmb中医诊断_Enter(ByRef Cmb诊断 As ComboBox)
        If gbln_导入_no计算 Then Exit Sub
        With Frm_针灸处方
            With .Rich_参考文本
                If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
                    ' The panel gets a fixed header line followed by text computed from the
                    ' current diagnosis.
                    .Text = "▼诊断与鉴别诊断" & vbCrLf & Str_加载文本_计算("鉴别诊断", Cmb诊断.Text)
                    .Visible = 1
                Else
                    .Visible = 0
                End If
            End With
            .ChuFangJianStatusBar.Items.Item(0).Text = "诊断输入病名， 可能自动计算参考文本， 医嘱， 操作并加载到相应位置；根据实际情况注意修改。单击右键可以直接打印。"
        End With
        Enter_背景前景颜色(Cmb诊断)
        ' The diagnosis Enter handlers set 0, while the acupoint and other-treatment handlers set
        ' -1.
        g_shtEnabled诊断_注意事项 = 0
    End Sub
    Sub Cmb西医诊断_Enter(ByRef Cmb诊断 As ComboBox)
        If gbln_导入_no计算 Then Exit Sub
        With Frm_针灸处方
            With .Rich_参考文本
                If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
                    .Text = "▼诊断与鉴别诊断" & vbCrLf & Str_加载文本_计算("鉴别诊断", Cmb诊断.Text)
                    .Visible = 1
                Else
                    .Visible = 0
                End If
            End With
            .ChuFangJianStatusBar.Items.Item(0).Text = "诊断输入病名， 可能自动计算参考文本， 医嘱， 操作并加载到相应位置；根据实际情况注意修改。单击右键可以直接打印。"
        End With
        Enter_背景前景颜色(Cmb诊断)
        g_shtEnabled诊断_注意事项 = 0
    End Sub

    Sub Cmb其他治疗_TextChanged()
        If gbln_导入_no计算 Then Exit Sub
        Dim shtCount As Short = 0
        With Frm_针灸处方
            ' Trim means whitespace-only text is not counted.
            If Trim(.Cmb其他治疗1.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb其他治疗2.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb其他治疗3.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb其他治疗4.Text) <> "" Then shtCount = shtCount + 1
            ' More than 3 of the four boxes means the button appears only when all four are
            ' filled.
            If shtCount > 3 Then
                .Cmd更多_其他治疗.Visible = True
                命令按钮_更多_Left()
            Else
                .Cmd更多_其他治疗.Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Unlike its siblings, this handler has no import guard, so the button also updates during
    ''' import.
    ''' </summary>
    Sub Lbl开穴显示_TextChanged()
        Dim shtCount As Short = 0
        With Frm_针灸处方
            If Trim(.Lbl开穴显示1.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Lbl开穴显示2.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Lbl开穴显示3.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Lbl开穴显示4.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Lbl开穴显示5.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Lbl开穴显示6.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Lbl开穴显示7.Text) <> "" Then shtCount = shtCount + 1

            ' The button appears when six or seven of the seven labels are non-blank.
            If shtCount > 5 Then
                .Cmd更多_开穴.Visible = True
                命令按钮_更多_Left()
            Else
                .Cmd更多_开穴.Visible = False
            End If
        End With
    End Sub

    Sub Cmb穴位_TextChanged()
        If gbln_导入_no计算 Then Exit Sub
        Dim shtCount As Short = 0
        With Frm_针灸处方
            If Trim(.Cmb穴位1.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位2.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位3.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位4.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位5.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位6.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位7.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb穴位8.Text) <> "" Then shtCount = shtCount + 1

            ' The button appears only when all eight acupoint boxes are filled.
            If shtCount > 7 Then
                .Cmd更多_针灸处方.Visible = True
            Else
                .Cmd更多_针灸处方.Visible = False
            End If
        End With
    End Sub
    Sub Cmb西医诊断_TextChanged()
        If gbln_导入_no计算 Then Exit Sub
        Dim shtCount As Short = 0
        With Frm_针灸处方
            If Trim(.Cmb西医诊断1.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb西医诊断2.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb西医诊断3.Text) <> "" Then shtCount = shtCount + 1

            ' The button appears only when all three boxes are filled.
            If shtCount > 2 Then
                .Cmd更多_西医诊断.Visible = True
            Else
                .Cmd更多_西医诊断.Visible = False
            End If
        End With
    End Sub
    Sub Cmb中医诊断_TextChanged()
        If gbln_导入_no计算 Then Exit Sub
        Dim shtCount As Short = 0
        With Frm_针灸处方
            If Trim(.Cmb中医诊断1.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb中医诊断2.Text) <> "" Then shtCount = shtCount + 1
            If Trim(.Cmb中医诊断3.Text) <> "" Then shtCount = shtCount + 1

            ' As with 西医诊断, all three boxes must be filled for the button to show.
            If shtCount > 2 Then
                .Cmd更多_中医诊断.Visible = True
            Else
                .Cmd更多_中医诊断.Visible = False
            End If
        End With
    End Sub


    Public Sub Cln_Cmb中医诊断_清空添加()
        ' Clearing first drops stale texts. It also avoids the error Collection.Add raises when a
        ' key already exists.
        gCln_Cmb中医诊断.Clear()
        With Frm_针灸处方
            ' Keys follow box position rather than insertion order. A blank box is skipped, so key
            ' "2" can exist without "1".
            If .Cmb中医诊断1.Text <> "" Then gCln_Cmb中医诊断.Add(.Cmb中医诊断1.Text, "1")
            If .Cmb中医诊断2.Text <> "" Then gCln_Cmb中医诊断.Add(.Cmb中医诊断2.Text, "2")
            If .Cmb中医诊断3.Text <> "" Then gCln_Cmb中医诊断.Add(.Cmb中医诊断3.Text, "3")
        End With
    End Sub

    Public Sub Cln_中医诊断_更多_清空添加()
        gCln_中医诊断辩证_更多.Clear()
        With Frm_针灸处方
            ' Each entry joins diagnosis and 辩证 with "-". "A" with an empty 辩证 gives "A-".
            If .Cmb中医诊断1.Text <> "" Then gCln_中医诊断辩证_更多.Add(.Cmb中医诊断1.Text & "-" & .ComboBox辩证1.Text, "1")
            If .Cmb中医诊断2.Text <> "" Then gCln_中医诊断辩证_更多.Add(.Cmb中医诊断2.Text & "-" & .ComboBox辩证2.Text, "2")
            If .Cmb中医诊断3.Text <> "" Then gCln_中医诊断辩证_更多.Add(.Cmb中医诊断3.Text & "-" & .ComboBox辩证3.Text, "3")
        End With
    End Sub

    Public Sub Cln_Cmb西医诊断_清空添加()
        gCln_Cmb西医诊断.Clear() '按顺序添加是因为集合word_特殊收费_更多()需要
        With Frm_针灸处方
            If .Cmb西医诊断1.Text <> "" Then gCln_Cmb西医诊断.Add(.Cmb西医诊断1.Text, "1")
            If .Cmb西医诊断2.Text <> "" Then gCln_Cmb西医诊断.Add(.Cmb西医诊断2.Text, "2")
            If .Cmb西医诊断3.Text <> "" Then gCln_Cmb西医诊断.Add(.Cmb西医诊断3.Text, "3")
        End With
    End Sub

    Public Sub Cln_西医诊断_更多_清空添加()
        gCln_西医诊断_更多.Clear() '按顺序添加是因为集合word_特殊收费_更多()需要
        With Frm_针灸处方
            ' This is filled the same way as gCln_Cmb西医诊断, but Cmb西医诊断_Leave removes entries only
            ' from gCln_Cmb西医诊断, not from this collection.
            If .Cmb西医诊断1.Text <> "" Then gCln_西医诊断_更多.Add(.Cmb西医诊断1.Text, "1")
            If .Cmb西医诊断2.Text <> "" Then gCln_西医诊断_更多.Add(.Cmb西医诊断2.Text, "2")
            If .Cmb西医诊断3.Text <> "" Then gCln_西医诊断_更多.Add(.Cmb西医诊断3.Text, "3")
        End With
    End Sub

    Public Sub Cln_Cmb其他治疗_清空添加()
        gCln_Cmb其他治疗.Clear() '按顺序添加是因为集合word_特殊收费_更多()需要
        With Frm_针灸处方
            ' Four boxes here, so keys run from "1" to "4".
            If .Cmb其他治疗1.Text <> "" Then gCln_Cmb其他治疗.Add(.Cmb其他治疗1.Text, "1")
            If .Cmb其他治疗2.Text <> "" Then gCln_Cmb其他治疗.Add(.Cmb其他治疗2.Text, "2")
            If .Cmb其他治疗3.Text <> "" Then gCln_Cmb其他治疗.Add(.Cmb其他治疗3.Text, "3")
            If .Cmb其他治疗4.Text <> "" Then gCln_Cmb其他治疗.Add(.Cmb其他治疗4.Text, "4")
        End With
    End Sub

End Module
