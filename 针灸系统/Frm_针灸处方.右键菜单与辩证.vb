' Handles the acupuncture prescription form's context menu, its diagnosis and exercise-list
' controls, and saving before printing. A right mouse button press on an editable control first
' gives that control focus, because the menu's Opening handler and the copy and paste items all
' act on Me.ActiveControl. Each print item stores its own code in m_sht诊断_医嘱 and only then calls
' Prdt_诊断参考打印.Print(). Pdlg_打印预览_保存 compares the patient identity saved last time, held in the
' mstrPrint_ fields, with g_Structure_病历处方 so the same record is not saved again without the
' user's consent. Errors are logged through WriteErr, and the handler then exits without showing a
' message.
Imports vbp医学数据
Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    Private Sub 打印诊断参考注意事项ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 打印诊断参考注意事项ToolStripMenuItem.Click
        On Error GoTo Err_Handle

        ' The field is set before Print is called, so anything that reads it during this print job
        ' sees 4. The sibling print items differ only in this value (5 to 8).
        m_sht诊断_医嘱 = 4
        Prdt_诊断参考打印.Print()

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印诊断参考注意事项ToolStripMenuItem_Click")
        Resume Exit_Handle
    End Sub

    Private Sub 打印疾病简述注意事项诊断参考ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 打印疾病简述诊断参考医嘱ToolStripMenuItem.Click
        On Error GoTo Err_Handle

        m_sht诊断_医嘱 = 5
        Prdt_诊断参考打印.Print()

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印疾病简述诊断参考医嘱ToolStripMenuItem_Click")
        Resume Exit_Handle
    End Sub

    Private Sub 打印疾病简述诊断参考注意事项ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 打印疾病简述诊断参考注意事项ToolStripMenuItem.Click
        On Error GoTo Err_Handle

        m_sht诊断_医嘱 = 6
        Prdt_诊断参考打印.Print()

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印疾病简述诊断参考注意事项ToolStripMenuItem")
        Resume Exit_Handle
    End Sub

    Private Sub 打印疾病简述医嘱ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 打印疾病简述医嘱ToolStripMenuItem.Click
        On Error GoTo Err_Handle

        m_sht诊断_医嘱 = 7
        Prdt_诊断参考打印.Print()

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印疾病简述医嘱ToolStripMenuItem")
        Resume Exit_Handle
    End Sub

    Private Sub 打印疾病简述注意事项ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 打印疾病简述注意事项ToolStripMenuItem.Click
        On Error GoTo Err_Handle

        m_sht诊断_医嘱 = 8
        Prdt_诊断参考打印.Print()

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印疾病简述注意事项ToolStripMenuItem")
        Resume Exit_Handle
    End Sub

    Private Sub 复制ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 复制ToolStripMenuItem.Click
        ' VB's And is not short-circuit, so SelectedText is read even when another control is
        ' active. Any other case, including an empty selection, goes to the Else branch and clears
        ' the clipboard.
        On Error GoTo Err_Handle

        '放置复制内容的地方
        If Me.ActiveControl Is Cmb中医诊断1 And Cmb中医诊断1.SelectedText <> "" Then
            ' Trim drops leading and trailing spaces, so selecting " 头痛 " puts "头痛" on the
            ' clipboard.
            Clipboard.SetText(Trim(Cmb中医诊断1.SelectedText))
        ElseIf Me.ActiveControl Is Cmb中医诊断2 And Cmb中医诊断2.SelectedText <> "" Then
            Clipboard.SetText(Trim(Cmb中医诊断2.SelectedText))
        ElseIf Me.ActiveControl Is Cmb中医诊断3 And Cmb中医诊断3.SelectedText <> "" Then
            Clipboard.SetText(Trim(Cmb中医诊断3.SelectedText))
        ElseIf Me.ActiveControl Is Cmb西医诊断1 And Cmb西医诊断1.SelectedText <> "" Then
            Clipboard.SetText(Trim(Cmb西医诊断1.SelectedText))
        ElseIf Me.ActiveControl Is Cmb西医诊断2 And Cmb西医诊断2.SelectedText <> "" Then
            Clipboard.SetText(Trim(Cmb西医诊断2.SelectedText))
        ElseIf Me.ActiveControl Is Cmb西医诊断3 And Cmb西医诊断3.SelectedText <> "" Then
            Clipboard.SetText(Trim(Cmb西医诊断3.SelectedText))
        ElseIf Me.ActiveControl Is Rich_参考文本 And Rich_参考文本.SelectedText <> "" Then
            Clipboard.SetText(Trim(Rich_参考文本.SelectedText))
        ElseIf Me.ActiveControl Is Txt医嘱 And Txt医嘱.SelectedText <> "" Then
            Clipboard.SetText(Trim(Txt医嘱.SelectedText))
        Else
            ' Choosing Copy with nothing selected therefore empties the clipboard rather than
            ' leaving its old contents.
            Clipboard.Clear()
        End If

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：复制ToolStripMenuItem1_Click")
        Resume Exit_Handle
    End Sub

    Private Sub 粘贴ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 粘贴ToolStripMenuItem.Click
        ' The clipboard text replaces the active control's current selection, or is inserted at
        ' the caret when nothing is selected. Controls not listed here ignore Paste.
        On Error GoTo Err_Handle

        '放置粘贴内容的地方
        If Me.ActiveControl Is Cmb中医诊断1 Then
            Cmb中医诊断1.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Cmb中医诊断2 Then
            Cmb中医诊断2.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Cmb中医诊断3 Then
            Cmb中医诊断3.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Cmb西医诊断1 Then
            Cmb西医诊断1.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Cmb西医诊断2 Then
            Cmb西医诊断2.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Cmb西医诊断3 Then
            Cmb西医诊断3.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Rich_参考文本 Then
            Rich_参考文本.SelectedText = Clipboard.GetText
        ElseIf Me.ActiveControl Is Txt医嘱 Then
            Txt医嘱.SelectedText = Clipboard.GetText
        End If

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：粘贴ToolStripMenuItem1_Click")
        Resume Exit_Handle
    End Sub

    Private Sub ContextMenuStrip诊断打印_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip诊断打印.Opening
        '打印部分
        '判断剪贴板的内容是文本
        If Clipboard.ContainsText = False Then
            粘贴ToolStripMenuItem.Enabled = False
        Else
            粘贴ToolStripMenuItem.Enabled = True
        End If

        '限定只能对哪些控件才会弹出相应的菜单
        If Me.ActiveControl Is Cmb中医诊断1 Or Me.ActiveControl Is Cmb中医诊断2 Or Me.ActiveControl Is Cmb中医诊断3 Or Me.ActiveControl Is Cmb西医诊断1 Or Me.ActiveControl Is Cmb西医诊断2 Or Me.ActiveControl Is Cmb西医诊断3 Then
            打印医嘱ToolStripMenuItem.Enabled = False
            打印注意事项ToolStripMenuItem.Enabled = False
            打印诊断参考ToolStripMenuItem.Enabled = True
        ElseIf Me.ActiveControl Is Rich_参考文本 Then
            ' g_shtEnabled诊断_注意事项 picks which single print item is offered for the reference text:
            ' 0 enables diagnosis printing, 1 enables precautions printing, and any other value
            ' leaves all three disabled.
            If g_shtEnabled诊断_注意事项 = 0 Then
                打印医嘱ToolStripMenuItem.Enabled = False
                打印注意事项ToolStripMenuItem.Enabled = False
                打印诊断参考ToolStripMenuItem.Enabled = True
                粘贴ToolStripMenuItem.Enabled = False
            ElseIf g_shtEnabled诊断_注意事项 = 1 Then
                打印医嘱ToolStripMenuItem.Enabled = False
                打印注意事项ToolStripMenuItem.Enabled = True
                打印诊断参考ToolStripMenuItem.Enabled = False
                粘贴ToolStripMenuItem.Enabled = False
            Else
                打印医嘱ToolStripMenuItem.Enabled = False
                打印注意事项ToolStripMenuItem.Enabled = False
                打印诊断参考ToolStripMenuItem.Enabled = False
                粘贴ToolStripMenuItem.Enabled = False
            End If
        ElseIf Me.ActiveControl Is Txt医嘱 Then
            打印医嘱ToolStripMenuItem.Enabled = True
            打印注意事项ToolStripMenuItem.Enabled = False
            打印诊断参考ToolStripMenuItem.Enabled = False
        End If

    End Sub

    Private Sub Cmb中医诊断1_MouseDown(sender As Object, e As MouseEventArgs) Handles Cmb中医诊断1.MouseDown
        ' A right-click does not move focus by default; without this, ActiveControl would still be
        ' the previously focused control when the menu opens.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Cmb中医诊断1.Focus()
        End If
    End Sub

    Private Sub Cmb中医诊断2_MouseDown(sender As Object, e As MouseEventArgs) Handles Cmb中医诊断2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Cmb中医诊断2.Focus()
        End If
    End Sub

    Private Sub Cmb中医诊断3_MouseDown(sender As Object, e As MouseEventArgs) Handles Cmb中医诊断3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Cmb中医诊断3.Focus()
        End If
    End Sub

    Private Sub Cmb西医诊断1_MouseDown(sender As Object, e As MouseEventArgs) Handles Cmb西医诊断1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Cmb西医诊断1.Focus()
        End If
    End Sub

    Private Sub Cmb西医诊断2_MouseDown(sender As Object, e As MouseEventArgs) Handles Cmb西医诊断2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Cmb西医诊断2.Focus()
        End If
    End Sub

    Private Sub Cmb西医诊断3_MouseDown(sender As Object, e As MouseEventArgs) Handles Cmb西医诊断3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Cmb西医诊断3.Focus()
        End If
    End Sub

    Private Sub Rich_参考文本_MouseDown(sender As Object, e As MouseEventArgs) Handles Rich_参考文本.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Rich_参考文本.Focus()
        End If
    End Sub

    Private Sub Txt医嘱_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt医嘱.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Txt医嘱.Focus()
        End If
    End Sub

    Private Sub CheckedListBox功能锻炼_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox功能锻炼.SelectedIndexChanged
        ' The add button is only ever shown here, never hidden, so unchecking every item leaves it
        ' visible.
        If CheckedListBox功能锻炼.CheckedItems.Count > 0 Then
            Cmd添加_锻炼.Visible = True
        End If

        Visible_Listbox_隐藏显示("功能锻炼多选", True, False)
    End Sub

    Private Sub Button锻炼边框外观_Click(sender As Object, e As EventArgs) Handles Button锻炼边框外观.Click
        ' gbln功能锻炼 True means the checklist is currently showing. Because the Enter handler sets
        ' the flag to False and Enter fires before Click, clicking the button while another
        ' control has focus always takes the Else branch. For example, the first click shows the
        ' list and sets True. A second click while the button still has focus takes this branch,
        ' which moves focus to the combo box, so a third click fires Enter again and reopens the
        ' list.
        If gbln功能锻炼 = True Then
            With Cmb功能锻炼
                .Focus()
                .DropDownStyle = ComboBoxStyle.DropDown
                .DroppedDown = True
                ' Dropdown mode gets this back color; the Simple mode below uses a different one,
                ' so the color tells the two states apart.
                .BackColor = ColorTranslator.FromOle(&HE0E0E0)
            End With
            CheckedListBox功能锻炼.Visible = False
            gbln功能锻炼 = False
        Else
            With Cmb功能锻炼
                .DropDownStyle = ComboBoxStyle.Simple
                .BackColor = ColorTranslator.FromOle(&HC0C0C0)
            End With
            With CheckedListBox功能锻炼
                .Visible = True
                .BringToFront()
            End With
            ' The checklist is shown in place of the reference text. The dropdown branch above
            ' does not make the reference text visible again.
            Rich_参考文本.Visible = False
            gbln功能锻炼 = True
        End If
    End Sub

    Private Sub ComboBox辩证1_Leave(sender As Object, e As EventArgs) Handles ComboBox辩证1.Leave
        ' The shared helper restyles the combo box when focus leaves; the Enter handlers below
        ' call its counterpart, so each box's appearance follows focus.
        Leave_方法背景前景颜色(ComboBox辩证1)
    End Sub

    Private Sub ComboBox辩证2_Leave(sender As Object, e As EventArgs) Handles ComboBox辩证2.Leave
        Leave_方法背景前景颜色(ComboBox辩证2)
    End Sub

    Private Sub ComboBox辩证3_Leave(sender As Object, e As EventArgs) Handles ComboBox辩证3.Leave
        Leave_方法背景前景颜色(ComboBox辩证3)
    End Sub

    Private Sub ComboBox辩证1_Enter(sender As Object, e As EventArgs) Handles ComboBox辩证1.Enter
        Enter_背景前景颜色(ComboBox辩证1)
    End Sub

    Private Sub ComboBox辩证2_Enter(sender As Object, e As EventArgs) Handles ComboBox辩证2.Enter
        Enter_背景前景颜色(ComboBox辩证2)
    End Sub

    Private Sub ComboBox辩证3_Enter(sender As Object, e As EventArgs) Handles ComboBox辩证3.Enter
        Enter_背景前景颜色(ComboBox辩证3)
    End Sub

    Private Sub ComboBox辩证1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox辩证1.KeyPress
        Dim intKeyAscii As Short

        intKeyAscii = Asc(e.KeyChar)
        On Error GoTo Err_Handle
        With Me
            ' Code 13 is the Enter key. Setting Handled stops the combo box from processing the
            ' key, and focus moves on to the next 辩证 box.
            If intKeyAscii = 13 Then
                e.Handled = True
                ComboBox辩证2.Focus()
            End If
        End With

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：ComboBox辩证1_KeyPress")
        Resume Exit_Handle
    End Sub

    Private Sub ComboBox辩证2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox辩证2.KeyPress
        Dim intKeyAscii As Short

        intKeyAscii = Asc(e.KeyChar)
        On Error GoTo Err_Handle
        With Me
            ' Same Enter-key chaining, from the second box to the third.
            If intKeyAscii = 13 Then
                e.Handled = True
                ComboBox辩证3.Focus()
            End If
        End With

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：ComboBox辩证2_KeyPress")
        Resume Exit_Handle
    End Sub

    Public Sub Pdlg_打印预览_保存()
        On Error GoTo Err_Handle

        ' Nothing is saved unless gbln_打印保存 is set; the caller's printing goes ahead either way.
        If gbln_打印保存 Then
            ' A record is rejected only when name, sex and age are all blank; any one of them
            ' filled is enough to attempt a save.
            If (Trim(Txt姓名.Text) = "") And (Trim(Cmb性别.Text) = "") And (Trim(Txt年龄.Text) = "") Then
                MsgBox("姓名、性别、年龄不能同时为空；" & vbCrLf & "数据库保存失败；" & vbCrLf & "打印仍然继续。", MsgBoxStyle.OkOnly, "数据库保存失败！")
            Else
                ' This compares the identity saved last time with the current g_Structure_病历处方
                ' values, not the text boxes. Printing the same patient twice therefore prompts on
                ' the second print, while a different patient is saved without asking.
                If (mstrPrint_姓名 = g_Structure_病历处方.姓名) And (mstrPrint_性别 = g_Structure_病历处方.性别) And (mstrPrint_年龄 = g_Structure_病历处方.年龄) Then
                    If MsgBox("根据姓名、性别、年龄检索与上次已经自动保存完全一样，是否再次将病历处方资料保存？" & vbCrLf & "单击《是》继续保存" & vbCrLf & "单击《否》放弃保存", MsgBoxStyle.OkCancel, "保存提示") = MsgBoxResult.Ok Then
                        TempSave_数据库保存病历()
                        ' As the messages show, gbln数据库保存 True means the save failed and False
                        ' means it succeeded.
                        If gbln数据库保存 Then
                            MsgBox("病历处方资料没有成功保存到数据库。", MsgBoxStyle.OkOnly, "数据库保存失败！")
                        Else
                            MsgBox("病历处方资料成功保存到数据库。", MsgBoxStyle.OkOnly, "数据库保存成功！")
                        End If
                        ' The snapshot is updated even after a failed save, so retrying for the
                        ' same patient goes through the confirmation prompt.
                        mstrPrint_姓名 = g_Structure_病历处方.姓名
                        mstrPrint_性别 = g_Structure_病历处方.性别
                        mstrPrint_年龄 = g_Structure_病历处方.年龄
                        ' The number is recomputed after each save attempt, so the next record
                        ' shows a new 编号.
                        lbl编号.Text = 计算编号()
                    End If
                Else
                    TempSave_数据库保存病历()
                    If gbln数据库保存 Then
                        MsgBox("病历处方资料没有成功保存到数据库。", MsgBoxStyle.OkOnly, "数据库保存失败！")
                    Else
                        MsgBox("病历处方资料成功保存到数据库。", MsgBoxStyle.OkOnly, "数据库保存成功！")
                    End If
                    mstrPrint_姓名 = g_Structure_病历处方.姓名
                    mstrPrint_性别 = g_Structure_病历处方.性别
                    mstrPrint_年龄 = g_Structure_病历处方.年龄
                    lbl编号.Text = 计算编号()
                End If
            End If
        End If

Exit_Handle:
        Exit Sub
Err_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Pdlg_打印预览_保存")
        Resume Exit_Handle
    End Sub

    Private Sub Button锻炼边框外观_Enter(sender As Object, e As EventArgs) Handles Button锻炼边框外观.Enter
        ' Resets the toggle whenever the button gains focus, which forces the next Click to show
        ' the checklist.
        gbln功能锻炼 = False
    End Sub
End Class
