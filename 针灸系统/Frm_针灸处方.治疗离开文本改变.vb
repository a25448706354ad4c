' Event handlers for the acupuncture prescription form that react when focus leaves a field or
' when a field's text changes. The four "other treatment" combo boxes reject a value already
' present in another of the four; otherwise they restyle the control and recompute fees, then pass
' their text to Str_其他治疗_操作自动加载. The diagnosis and acupoint handlers refresh the reference text
' pane or the status bar, then hand off to the shared routines Cmb中医诊断_TextChanged,
' Cmb西医诊断_TextChanged and Cmb穴位_TextChanged. Most handlers skip their work while gbln_导入_no计算 is
' True, but Txt时7_Leave and the four height-adjusting handlers do not check it. Every handler
' sends runtime errors to WriteErr with the handler name and Erl, then leaves through errExit.
Partial Public Class Frm_针灸处方
    Inherits Form

    ''' <summary>
    ''' Sum_费用 runs after Txt天_时_Leave, so the fee total reflects whatever that call did with the
    ''' day text, hour box 7 and label Lbl开穴显示7. This handler does not check gbln_导入_no计算, so it
    ''' also runs while that flag is set.
    ''' </summary>
    Private Sub Txt时7_Leave(sender As Object, e As EventArgs) Handles Txt时7.Leave
        ' Any runtime error jumps to errHand, which logs it and resumes at errExit, so the event
        ' never raises an exception to the form; every handler below follows the same pattern.
        On Error GoTo errHand

        Leave_背景前景颜色(Txt时7)
        Txt天_时_Leave(Txt天7.Text, Txt时7, Lbl开穴显示7)
        Sum_费用()
errExit:
        Exit Sub
errHand:
        ' The log entry joins the error text, a line break and Erl, and is tagged with the form
        ' and handler name; Resume errExit clears the error before leaving.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt时7_Leave")
        Resume errExit
    End Sub
#Region "处方里写操作，立马发处方到远程库里，便于查询"
    '-----------------------------------------------------------------------------
    '方法：Cmb其他治疗1_Leave
    '-----------------------------------------------------------------------------
    Private Sub Cmb其他治疗1_Leave(sender As Object, e As EventArgs) Handles Cmb其他治疗1.Leave
        On Error GoTo errHand
        Dim str1 As String, str2 As String, Str3 As String, Str4 As String
        ' The early exit comes before any field is read, so while the flag is set neither the
        ' duplicate check nor the autoload runs.
        If gbln_导入_no计算 = True Then Exit Sub
        str1 = Trim(Cmb其他治疗1.Text)
        str2 = Trim(Cmb其他治疗2.Text)
        Str3 = Trim(Cmb其他治疗3.Text)
        Str4 = Trim(Cmb其他治疗4.Text)
        ' Like treats the right-hand text as a pattern, so characters such as ?, *, # or [ in
        ' another box act as wildcards rather than literal text. Because And binds tighter than
        ' Or, each clause reads "matches box N and box N is not empty". Example: box 1 and box 3
        ' both hold 拔罐 and boxes 2 and 4 are empty, so only the third clause is true and box 1 is
        ' cleared.
        If (str1 Like Str4 And Not (Str4 Like "") Or str1 Like str2 And Not (str2 Like "") Or str1 Like Str3 And Not (Str3 Like "")) Then
            MsgBox("<" & str1 & ">已出现重复，将自动删除重复的<" & str1 & ">", , "重复！")
            ' Fees are not recomputed in the duplicate branch, and focus returns to the emptied
            ' box so the user can enter a different treatment.
            Cmb其他治疗1.Text = ""
            Cmb其他治疗1.Focus()
        Else
            Leave_背景前景颜色(Cmb其他治疗1)
            ' Only box 1 makes the fee update depend on Cmd添加_其他治疗 being hidden; boxes 2 to 4
            ' always call Sum_费用.
            If Cmd添加_其他治疗.Visible = False Then
                Sum_费用()

            End If
        End If
        ' This runs in both branches, so after a duplicate it receives the now-empty text.
        Str_其他治疗_操作自动加载(Cmb其他治疗1.Text)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb其他治疗1_Leave")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Cmb其他治疗2_Leave
    '-----------------------------------------------------------------------------
    Private Sub Cmb其他治疗2_Leave(sender As Object, e As EventArgs) Handles Cmb其他治疗2.Leave
        On Error GoTo errHand
        Dim str1 As String, str2 As String, Str3 As String, Str4 As String
        If gbln_导入_no计算 = True Then Exit Sub
        str1 = Trim(Cmb其他治疗1.Text)
        str2 = Trim(Cmb其他治疗2.Text)
        Str3 = Trim(Cmb其他治疗3.Text)
        Str4 = Trim(Cmb其他治疗4.Text)
        ' The same pattern check as box 1, with box 2's text tested against boxes 1, 4 and 3. Only
        ' the box that is losing focus gets cleared.
        If (str2 Like str1 And Not (str1 Like "") Or str2 Like Str4 And Not (Str4 Like "") Or str2 Like Str3 And Not (Str3 Like "")) Then
            MsgBox("<" & str2 & ">已出现重复，将自动删除重复的<" & str2 & ">", , "重复！")
            Cmb其他治疗2.Text = ""
            Cmb其他治疗2.Focus()
        Else
            Leave_背景前景颜色(Cmb其他治疗2)
            Sum_费用()
        End If
        Str_其他治疗_操作自动加载(Cmb其他治疗2.Text)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb其他治疗2_Leave")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Cmb其他治疗3_Leave
    '-----------------------------------------------------------------------------
    Private Sub Cmb其他治疗3_Leave(sender As Object, e As EventArgs) Handles Cmb其他治疗3.Leave
        On Error GoTo errHand
        Dim str1 As String, str2 As String, Str3 As String, Str4 As String
        If gbln_导入_no计算 = True Then Exit Sub
        str1 = Trim(Cmb其他治疗1.Text)
        str2 = Trim(Cmb其他治疗2.Text)
        Str3 = Trim(Cmb其他治疗3.Text)
        Str4 = Trim(Cmb其他治疗4.Text)
        ' Box 3 is compared with boxes 1, 2 and 4. An empty box 3 is not flagged unless another
        ' box's pattern matches an empty string.
        If (Str3 Like str1 And Not (str1 Like "") Or Str3 Like str2 And Not (str2 Like "") Or Str3 Like Str4 And Not (Str4 Like "")) Then
            MsgBox("<" & Str3 & ">已出现重复，将自动删除重复的<" & Str3 & ">", , "重复！")
            Cmb其他治疗3.Text = ""
            Cmb其他治疗3.Focus()
        Else
            Leave_背景前景颜色(Cmb其他治疗3)
            Sum_费用()
        End If
        Str_其他治疗_操作自动加载(Cmb其他治疗3.Text)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb其他治疗3_Leave")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Cmb其他治疗4_Leave
    '-----------------------------------------------------------------------------
    Private Sub Cmb其他治疗4_Leave(sender As Object, e As EventArgs) Handles Cmb其他治疗4.Leave
        On Error GoTo errHand
        Dim str1 As String, str2 As String, Str3 As String, Str4 As String
        If gbln_导入_no计算 = True Then Exit Sub
        str1 = Trim(Cmb其他治疗1.Text)
        str2 = Trim(Cmb其他治疗2.Text)
        Str3 = Trim(Cmb其他治疗3.Text)
        Str4 = Trim(Cmb其他治疗4.Text)
        ' Box 4 is compared with boxes 1, 2 and 3 in order. Any one match clears box 4 and skips
        ' the restyle and the fee update.
        If (Str4 Like str1 And Not (str1 Like "") Or Str4 Like str2 And Not (str2 Like "") Or Str4 Like Str3 And Not (Str3 Like "")) Then
            MsgBox("<" & Str4 & ">已出现重复，将自动删除重复的<" & Str4 & ">", , "重复！")
            Cmb其他治疗4.Text = ""
            Cmb其他治疗4.Focus()
        Else
            Leave_背景前景颜色(Cmb其他治疗4)
            Sum_费用()
        End If
        Str_其他治疗_操作自动加载(Cmb其他治疗4.Text)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb其他治疗4_Leave")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Txt操作_Leave
    '目的：体现针灸过程处理，而且操作过程可能成为医嘱，
    '      要在相关社保医保处方行写入并发出去到处方中心
    '-----------------------------------------------------------------------------
    Private Sub Txt操作_Leave(sender As Object, e As EventArgs) Handles Txt操作.Leave
        On Error GoTo errHand
        Dim sin As Short
        If gbln_导入_no计算 = True Then Exit Sub
        ' The product is stored in a Short. A result above 32767 raises an overflow error, which
        ' errHand logs, so the height cap and restyle are skipped. For a gscreen注册Height of 20 the
        ' cap is 540.
        sin = gscreen注册Height * 27
        ' The cap only shrinks the box; a box shorter than the limit keeps its height.
        If Txt操作.Height > sin Then Txt操作.Height = sin
        Leave_背景前景颜色(Txt操作)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt操作_Leave")
        Resume errExit
    End Sub
#End Region
    '-----------------------------------------------------------------------------
    '方法：Txt医嘱_Leave
    '目的：体现针灸过程处理，而且操作过程可能成为医嘱，
    '      要在相关社保医保处方行写入并发出去到处方中心。
    '-----------------------------------------------------------------------------
    Private Sub Txt医嘱_Leave(sender As Object, e As EventArgs) Handles Txt医嘱.Leave
        On Error GoTo errHand
        Dim sin As Short
        If gbln_导入_no计算 = True Then Exit Sub
        ' This is the same height cap as Txt操作_Leave, applied to the advice box before restyling.
        sin = gscreen注册Height * 27
        If Txt医嘱.Height > sin Then Txt医嘱.Height = sin
        Leave_背景前景颜色(Txt医嘱)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt医嘱_Leave")
        Resume errExit
    End Sub
    ''' <summary>
    ''' Resizing through Txt_Height ignores gbln_导入_no计算, so text loaded into the field also resizes
    ''' it.
    ''' </summary>
    Private Sub Txt主诉_TextChanged(sender As Object, e As EventArgs) Handles Txt主诉.TextChanged
        On Error GoTo errHand
        Txt_Height(Txt主诉)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt主诉_TextChanged")
        Resume errExit
    End Sub
    ''' <summary>
    ''' The same resizing handler as Txt主诉, applied to the history field.
    ''' </summary>
    Private Sub Txt既往史_TextChanged(sender As Object, e As EventArgs) Handles Txt既往史.TextChanged
        On Error GoTo errHand
        Txt_Height(Txt既往史)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt既往史_TextChanged")
        Resume errExit
    End Sub
    ''' <summary>
    ''' The same resizing handler, applied to the physical examination field.
    ''' </summary>
    Private Sub Txt体格检查_TextChanged(sender As Object, e As EventArgs) Handles Txt体格检查.TextChanged
        On Error GoTo errHand
        Txt_Height(Txt体格检查)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt体格检查_TextChanged")
        Resume errExit
    End Sub
    ''' <summary>
    ''' The same resizing handler, applied to the auxiliary examination field.
    ''' </summary>
    Private Sub Txt辅助检查_TextChanged(sender As Object, e As EventArgs) Handles Txt辅助检查.TextChanged
        On Error GoTo errHand
        Txt_Height(Txt辅助检查)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Txt辅助检查_TextChanged")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Cmb中医诊断1
    '目的：只要一个框中有文本，就不管是在写入还是读取数据，整个处方都可以变化处理。
    '-----------------------------------------------------------------------------
    Private Sub Cmb中医诊断1_TextChanged(sender As Object, e As EventArgs) Handles Cmb中医诊断1.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        ' The setting value is compared numerically with 1. For any other value the reference pane
        ' keeps its previous text, while the shared update and the 辩证 load still run.
        If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
            ' The pane is overwritten by the most recently changed diagnosis box, so with several
            ' boxes filled it shows only the last one edited.
            Rich_参考文本.Text = Str_加载文本_计算("鉴别诊断", Cmb中医诊断1.Text)
        End If
        ' Cmb中医诊断_TextChanged is shared by all three TCM diagnosis boxes. Txt辩证_加载 then fills
        ' ComboBox辩证1, the box paired with this diagnosis.
        Cmb中医诊断_TextChanged()
        Txt辩证_加载(Cmb中医诊断1.Text, ComboBox辩证1)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb中医诊断1_TextChanged")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Cmb中医诊断2
    '目的：只要一个框中有文本，就不管是在写入还是读取数据，整个处方都可以变化处理。
    '-----------------------------------------------------------------------------
    Private Sub Cmb中医诊断2_TextChanged(sender As Object, e As EventArgs) Handles Cmb中医诊断2.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
            Rich_参考文本.Text = Str_加载文本_计算("鉴别诊断", Cmb中医诊断2.Text)
        End If
        Cmb中医诊断_TextChanged()
        ' Diagnosis box 2 fills ComboBox辩证2; the pairing is by number, and each of the three
        ' handlers keeps it.
        Txt辩证_加载(Cmb中医诊断2.Text, ComboBox辩证2)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb中医诊断2_TextChanged")
        Resume errExit
    End Sub
    '-----------------------------------------------------------------------------
    '方法：Cmb中医诊断3
    '目的：只要一个框中有文本，就不管是在写入还是读取数据，整个处方都可以变化处理。
    '-----------------------------------------------------------------------------
    Private Sub Cmb中医诊断3_TextChanged(sender As Object, e As EventArgs) Handles Cmb中医诊断3.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
            Rich_参考文本.Text = Str_加载文本_计算("鉴别诊断", Cmb中医诊断3.Text)
        End If
        Cmb中医诊断_TextChanged()
        ' Diagnosis box 3 pairs with ComboBox辩证3 after the shared update.
        Txt辩证_加载(Cmb中医诊断3.Text, ComboBox辩证3)
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb中医诊断3_TextChanged")
        Resume errExit
    End Sub
    ''' <summary>
    ''' Western diagnosis boxes follow the TCM pattern, using the same reference pane and key, but
    ''' have no 辩证 step.
    ''' </summary>
    Private Sub Cmb西医诊断1_TextChanged(sender As Object, e As EventArgs) Handles Cmb西医诊断1.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
            Rich_参考文本.Text = Str_加载文本_计算("鉴别诊断", Cmb西医诊断1.Text)
        End If
        ' This is the shared routine for all three Western diagnosis boxes.
        Cmb西医诊断_TextChanged()
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb西医诊断1_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb西医诊断2_TextChanged(sender As Object, e As EventArgs) Handles Cmb西医诊断2.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
            Rich_参考文本.Text = Str_加载文本_计算("鉴别诊断", Cmb西医诊断2.Text)
        End If
        Cmb西医诊断_TextChanged()
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb西医诊断2_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb西医诊断3_TextChanged(sender As Object, e As EventArgs) Handles Cmb西医诊断3.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        If ShowPrintControl__getsetting("ZhenDuanHelp", "1") = 1 Then
            Rich_参考文本.Text = Str_加载文本_计算("鉴别诊断", Cmb西医诊断3.Text)
        End If
        Cmb西医诊断_TextChanged()
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb西医诊断3_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位1_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位1.TextChanged
        On Error GoTo errHand
        ' Blank or whitespace-only text is skipped, so clearing an acupoint box leaves the
        ' previous status bar text in place and does not call Cmb穴位_TextChanged.
        If gbln_导入_no计算 = False And Trim(Cmb穴位1.Text) <> "" Then
            ' Status bar item 0 shows the location description for the typed acupoint. All eight
            ' boxes write to this one item, so the last edited box wins.
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位1.Text)
            ' Cmb穴位_TextChanged is shared by acupoint boxes 1 to 8 and runs only after the status
            ' bar update.
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位1_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位2_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位2.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位2.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位2.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位2_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位3_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位3.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位3.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位3.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位3_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位4_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位4.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位4.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位4.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位4_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位5_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位5.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位5.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位5.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位5_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位6_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位6.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位6.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位6.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位6_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位7_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位7.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位7.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位7.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位7_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb穴位8_TextChanged(sender As Object, e As EventArgs) Handles Cmb穴位8.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = False And Trim(Cmb穴位8.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位8.Text)
            Cmb穴位_TextChanged()
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb穴位8_TextChanged")
        Resume errExit
    End Sub
    Private Sub Cmb功能锻炼_TextChanged(sender As Object, e As EventArgs) Handles Cmb功能锻炼.TextChanged
        On Error GoTo errHand
        If gbln_导入_no计算 = True Then Exit Sub
        ' The add button and list are shown only for non-empty text while the button is hidden;
        ' nothing here hides them again, so later edits skip this block.
        If Cmb功能锻炼.Text <> "" And Cmd添加_锻炼.Visible = False Then
            Cmd添加_锻炼.Visible = True
            ' The list is brought to the front before it is made visible, so it appears above any
            ' controls it overlaps.
            Listbox_锻炼.BringToFront()
            Listbox_锻炼.Visible = True
        End If
errExit:
        Exit Sub
errHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：" & "Cmb功能锻炼_TextChanged")
        Resume errExit
    End Sub
End Class
