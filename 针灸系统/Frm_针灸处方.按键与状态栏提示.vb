' Gives keyboard and hover help to the acupuncture prescription form. Pressing Enter in an input
' field moves focus along a fixed chain of combo and text boxes that ends at the print-preview
' button. Pressing Space on a short selection in the reference rich text box copies the selected
' term into the first empty acupoint combo box, or into Cmb穴位1 while Cmd添加_针灸处方 is visible, and
' marks the selection (√), (X) or (?). Mouse-over handlers put help text into the first status bar
' item and most of them raise bn_StatusBar. Failures in the guarded handlers go to WriteErr
' together with the handler's name.
Imports vbpDalleRix.GeneralModule
Imports vbpDalleRix.Globle_Const
Imports vbp医学数据.BLL
Imports vbp医学数据.Med_Acupuncture.bll_针灸医案

Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter in method box 6 moves on to method box 7; other keys are left to the combo box.
    ''' </summary>
    Private Sub Cmb方法6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb方法6.KeyPress
        ' Asc turns the typed character into its code; 13 is the carriage return that the Enter
        ' key produces in KeyPress.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            ' Marking the event handled keeps the Enter character from reaching the combo box, so
            ' only the focus change happens.
            e.Handled = True
            Cmb方法7.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        ' The log text joins the error description with Err.Erl. The handler name passed as the
        ' second argument tells WriteErr which event failed.
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb方法6_KeyPress")
        ' Resume clears the pending error and leaves through Exit_Handler, so the exception never
        ' reaches the form's message loop.
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Acupoint box 7 hands focus to acupoint box 8 on Enter, using the same pattern as the method
    ''' boxes.
    ''' </summary>
    Private Sub Cmb穴位7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb穴位7.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb穴位8.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb穴位7_KeyPress")
        Resume Exit_Handler
    End Sub

    Private Sub Cmb方法7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb方法7.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb方法8.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb方法7_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Acupoint box 8 is the end of the acupoint series. Enter here jumps back to method box 1
    ''' rather than to another acupoint box.
    ''' </summary>
    Private Sub Cmb穴位8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb穴位8.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            ' The chain wraps here from the last acupoint slot to the first method slot.
            Cmb方法1.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb穴位8_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Method box 8 closes the method series and passes focus to the needle-retention-time combo
    ''' box.
    ''' </summary>
    Private Sub Cmb方法8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb方法8.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb留针时间.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb方法8_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Enter in the retention-time box continues the chain to the exercise combo box.
    ''' </summary>
    Private Sub Cmb留针时间_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb留针时间.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb功能锻炼.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb留针时间_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' From the exercise box, Enter moves into the first of the seven Txt时 text boxes.
    ''' </summary>
    Private Sub Cmb功能锻炼_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb功能锻炼.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时1.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb功能锻炼_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt时1 through Txt时7 form a straight run, with each handler moving focus to the next-numbered
    ''' box.
    ''' </summary>
    Private Sub Txt时1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时2.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时1_KeyPress")
        Resume Exit_Handler
    End Sub

    Private Sub Txt时2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时3.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时2_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt时3 moves to Txt时4 and keeps the same error logging as its neighbours.
    ''' </summary>
    Private Sub Txt时3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时4.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时3_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt时4 moves to Txt时5.
    ''' </summary>
    Private Sub Txt时4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时4.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时5.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时4_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt时5 moves to Txt时6.
    ''' </summary>
    Private Sub Txt时5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时5.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时6.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时5_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt时6 moves to Txt时7.
    ''' </summary>
    Private Sub Txt时6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时6.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt时7.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时6_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt时7 ends the Txt时 run and sends focus to the first other-treatment combo box.
    ''' </summary>
    Private Sub Txt时7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt时7.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb其他治疗1.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt时7_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Cmb其他治疗1 through Cmb其他治疗4 form a run of four, each moving to the next on Enter.
    ''' </summary>
    Private Sub Cmb其他治疗1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb其他治疗1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb其他治疗2.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb其他治疗1_KeyPress")
        Resume Exit_Handler
    End Sub

    Private Sub Cmb其他治疗2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb其他治疗2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb其他治疗3.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb其他治疗2_KeyPress")
        Resume Exit_Handler
    End Sub

    Private Sub Cmb其他治疗3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb其他治疗3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmb其他治疗4.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb其他治疗3_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' The last other-treatment box leaves the run for the operation text box.
    ''' </summary>
    Private Sub Cmb其他治疗4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb其他治疗4.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt操作.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmb其他治疗4_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Enter in the operation text box moves on to the doctor's-orders text box.
    ''' </summary>
    Private Sub Txt操作_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt操作.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Txt医嘱.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt操作_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Txt医嘱 is the last input in the chain. Enter here parks focus on the print-preview button,
    ''' where a further Enter press activates the button.
    ''' </summary>
    Private Sub Txt医嘱_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt医嘱.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler

        If KeyAscii = 13 Then '如果按下回车键，输入焦点就移至下一文本框
            e.Handled = True
            Cmd_打印预览.Focus()
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Txt医嘱_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Acts only on the Space key with a non-empty selection. The trimmed first line of the
    ''' selection is treated as a candidate acupoint term, and the selection is then replaced with
    ''' that term plus a coloured marker. e.Handled is never set here, so after the marker is
    ''' written the space character still goes on to the box at the caret.
    ''' </summary>
    Private Sub Rich_参考文本_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Rich_参考文本.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo Error_Handler
        Dim b_OK As Boolean
        Dim i As Short
        Dim one As Object
        Dim strALL, strText As String
        strALL = ""
        ' Only the selection's first line is kept. For example, a selection of "合谷" + vbLf + "曲池"
        ' gives strText "合谷", since InStr finds vbLf at position 3 and Left keeps 3 − 1 = 2
        ' characters.
        strText = Trim(Rich_参考文本.SelectedText)
        i = InStr(1, strText, vbLf)
        If i > 0 Then
            strText = Microsoft.VisualBasic.Left(strText, i - 1)
        End If
        ' The candidate must be shorter than 6 characters after trimming and truncation. "合谷" (2)
        ' passes, while any six-character term fails and falls to the red (?) branch below.
        ' Pressing any key other than Space does nothing here.
        b_OK = Rich_参考文本.SelectionLength >= 1 And Len(strText) < 6 And KeyAscii = 32
        ' gbln参考文本复制 is a global switch. While it is False, every space press on a selection here
        ' takes the red (?) branch.
        If b_OK = True And gbln参考文本复制 = True Then
            '复制文本到“添加处方按钮”代码段
            If Cmd添加_针灸处方.Visible = False Then
                ' This branch runs while Cmd添加_针灸处方 is hidden. Cln_Cmb穴位_清空添加 is called first, and
                ' then every non-empty entry of gCln_Cmb穴位 is concatenated into strALL for the
                ' duplicate test.
                Call Cln_Cmb穴位_清空添加()
                For Each one In gCln_Cmb穴位
                    If one <> "" Then
                        strALL = strALL + one
                    End If
                Next
                ' The duplicate test is a substring search over the joined entries rather than an
                ' exact match. With strALL "足三里合谷", the candidate "三里" is found at position 2 and
                ' is marked (X) without being copied.
                If InStr(1, strALL, strText) <> 0 Then
                    ' The colour is set before SelectedText is assigned, so the inserted text
                    ' takes that colour. Resetting to black afterwards keeps later typing at the
                    ' caret from inheriting red.
                    Rich_参考文本.SelectionColor = Color.Red
                    Rich_参考文本.SelectedText = strText + "(X)"
                    Rich_参考文本.SelectionColor = Color.Black
                Else
                    ' The nested tests fill the first empty slot from Cmb穴位1 to Cmb穴位8. If slots
                    ' 1–3 hold text and slot 4 is empty, the term goes into Cmb穴位4 and only that
                    ' slot changes.
                    If Cmb穴位1.Text = "" Then
                        Cmb穴位1.Text = strText
                        ' A green (√) replaces the selection to show that the term was taken into
                        ' a slot.
                        Rich_参考文本.SelectionColor = Color.Green
                        Rich_参考文本.SelectedText = strText + "(√)"
                        Rich_参考文本.SelectionColor = Color.Black
                    Else
                        If Cmb穴位2.Text = "" Then
                            Cmb穴位2.Text = strText
                            Rich_参考文本.SelectionColor = Color.Green
                            Rich_参考文本.SelectedText = strText + "(√)"
                            Rich_参考文本.SelectionColor = Color.Black
                        Else
                            If Cmb穴位3.Text = "" Then
                                Cmb穴位3.Text = strText
                                Rich_参考文本.SelectionColor = Color.Green
                                Rich_参考文本.SelectedText = strText + "(√)"
                                Rich_参考文本.SelectionColor = Color.Black
                            Else
                                If Cmb穴位4.Text = "" Then
                                    Cmb穴位4.Text = strText
                                    Rich_参考文本.SelectionColor = Color.Green
                                    Rich_参考文本.SelectedText = strText + "(√)"
                                    Rich_参考文本.SelectionColor = Color.Black
                                Else
                                    If Cmb穴位5.Text = "" Then
                                        Cmb穴位5.Text = strText
                                        Rich_参考文本.SelectionColor = Color.Green
                                        Rich_参考文本.SelectedText = strText + "(√)"
                                        Rich_参考文本.SelectionColor = Color.Black
                                    Else
                                        If Cmb穴位6.Text = "" Then
                                            Cmb穴位6.Text = strText
                                            Rich_参考文本.SelectionColor = Color.Green
                                            Rich_参考文本.SelectedText = strText + "(√)"
                                            Rich_参考文本.SelectionColor = Color.Black
                                        Else
                                            If Cmb穴位7.Text = "" Then
                                                Cmb穴位7.Text = strText
                                                Rich_参考文本.SelectionColor = Color.Green
                                                Rich_参考文本.SelectedText = strText + "(√)"
                                                Rich_参考文本.SelectionColor = Color.Black
                                            Else
                                                If Cmb穴位8.Text = "" Then
                                                    Cmb穴位8.Text = strText
                                                    Rich_参考文本.SelectionColor = Color.Green
                                                    Rich_参考文本.SelectedText = strText + "(√)"
                                                    Rich_参考文本.SelectionColor = Color.Black
                                                Else
                                                    ' This is reached only when all eight acupoint boxes
                                                    ' already hold text. The term is then marked with a
                                                    ' red (?) and no box changes.
                                                    Rich_参考文本.SelectionColor = Color.Red
                                                    Rich_参考文本.SelectedText = strText + "(?)"
                                                    Rich_参考文本.SelectionColor = Color.Black
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' Used while Cmd添加_针灸处方 is visible. The duplicate test runs against every item
                ' already in Listbox_穴位方法, joined with no separator and read by zero-based index r
                ' − 1 for r from 1 to Count.
                With Listbox_穴位方法
                    i = .Items.Count
                    For r As Integer = 1 To i
                        strALL = strALL + .Items(r - 1)
                    Next
                    ' As above, this is a substring test, so a candidate that is part of a longer
                    ' item, or that spans two adjacent items, counts as already present and gets
                    ' (X).
                    If InStr(1, strALL, strText) <> 0 Then
                        Rich_参考文本.SelectionColor = Color.Red
                        Rich_参考文本.SelectedText = strText + "(X)"
                        Rich_参考文本.SelectionColor = Color.Black
                    Else
                        ' In this branch a new term always goes into Cmb穴位1, replacing whatever
                        ' text the box held. The other acupoint boxes are not looked at.
                        Cmb穴位1.Text = strText
                        Rich_参考文本.SelectionColor = Color.Green
                        Rich_参考文本.SelectedText = strText + "(√)"
                        Rich_参考文本.SelectionColor = Color.Black
                    End If
                End With
            End If
        ElseIf KeyAscii = 32 And Rich_参考文本.SelectionLength >= 1 Then
            ' Reached when the space bar is pressed on a selection that fails the acceptance test,
            ' or while the copy switch is off. The selection is rewritten as its trimmed first line
            ' plus a red (?).
            Rich_参考文本.SelectionColor = Color.Red
            Rich_参考文本.SelectedText = strText + "(?)"
            Rich_参考文本.SelectionColor = Color.Black
        End If

Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "处方笺；TxtHelp_KeyPress")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Hovering over the print-preview button writes its help text into the status bar.
    ''' </summary>
    Private Sub Cmd_打印预览_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmd_打印预览.MouseMove
        On Error GoTo Error_Handler
        ' Only the first status bar item is written. Each hover replaces the previous help text.
        ChuFangJianStatusBar.Items(0).Text = "打印预览：在预览过程中将数据传送到打印机时保存相关数据到数据库。"
        ' bn_StatusBar is set True after each help text is written. The flag is form-level state
        ' that other handlers of this form can read.
        bn_StatusBar = True
Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmd_打印预览_MouseMove")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Hovering over the new-record button shows help text about starting a new record and clearing
    ''' saved data first.
    ''' </summary>
    Private Sub Cmd_新建病历_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmd_新建病历.MouseMove
        On Error GoTo Error_Handler
        ChuFangJianStatusBar.Items(0).Text = "新建病历：重新录入病历处方之前都要单击<新建病历>，清空包括后台保存的各种数据，恢复初始状态，否则打印时数据可能混乱。"
        bn_StatusBar = True
Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmd_新建病历_MouseMove")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Hovering over the temporary-save button shows help text about the name-based temporary
    ''' files.
    ''' </summary>
    Private Sub Cmd_临时保存_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmd_临时保存.MouseMove
        On Error GoTo Error_Handler
        ChuFangJianStatusBar.Items(0).Text = "临时保存：是以姓名作为文件名保存，姓名相同加尾缀如1、2等，可以自由保存、导入和删除；在病历处方录入过程中需临时中断，此保存非常实用。"
        bn_StatusBar = True
Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmd_临时保存_MouseMove")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Hovering over the page-setup button shows its help text in the same status bar item.
    ''' </summary>
    Private Sub Cmd_设置_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmd_设置.MouseMove
        On Error GoTo Error_Handler
        ChuFangJianStatusBar.Items(0).Text = "页面设置：选择打印页面的内容。"
        bn_StatusBar = True
Exit_Handler:
        Exit Sub

Error_Handler:
        Dim str As String = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str, "针灸处方窗体：Cmd_设置_MouseMove")
        Resume Exit_Handler
    End Sub

    '时辰颜色设置
    Private Sub LblColorKX_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_1.MouseMove
        ' All eight colour labels show the same help text about the shichen colour scale. These
        ' handlers have no error trap of their own.
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub
    Private Sub LblColorKX_2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_2.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub
    Private Sub LblColorKX_3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_3.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub
    Private Sub LblColorKX_4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_4.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub
    ''' <summary>
    ''' Unlike labels 1–4 and 6–8, this handler writes the text but leaves bn_StatusBar unchanged.
    ''' </summary>
    Private Sub LblColorKX_5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_5.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
    End Sub
    Private Sub LblColorKX_6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_6.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub
    Private Sub LblColorKX_7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_7.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub
    Private Sub LblColorKX_8_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblColorKX_8.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "时辰颜色标准比例表：左边颜色时辰开始，右边颜色时辰结束，每十五分钟变色一次。"
        bn_StatusBar = True
    End Sub

    ''' <summary>
    ''' The list box hover handlers change only the status text and leave bn_StatusBar unchanged.
    ''' Each describes clicking an item to send it back to its matching input boxes.
    ''' </summary>
    Private Sub Listbox_开穴_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox_开穴.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "单击此开穴listbox控件某选项，可以回传到天和时控件中，并删除开穴listbox控件某选项；小于或等于七条数据将全部回传。"
    End Sub

    ''' <summary>
    ''' The help text describes the acupoint-method list, the same list that the Space-key handler
    ''' above searches for duplicates.
    ''' </summary>
    Private Sub Listbox_穴位方法_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox_穴位方法.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "单击此穴位方法listbox控件某选项，可以回传到穴位方法控件中，并删除穴位方法listbox控件某选项；小于或等于八条数据将全部回传。"
    End Sub

    ''' <summary>
    ''' The help text for the Western-diagnosis list.
    ''' </summary>
    Private Sub Listbox_西医诊断_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox_西医诊断.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "单击此西医诊断listbox控件某选项，可以回传到西医诊断控件中，并删除西医诊断listbox控件某选项；小于或等于三条数据将全部回传。"
    End Sub

    ''' <summary>
    ''' The help text for the other-treatment list, whose entries correspond to the four Cmb其他治疗
    ''' boxes in the Enter chain.
    ''' </summary>
    Private Sub Listbox_其他治疗_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox_其他治疗.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "单击此其他治疗listbox控件某选项，可以回传到其他治疗控件中，并删除其他治疗listbox控件某选项；小于或等于四条数据将全部回传。"
    End Sub

    ''' <summary>
    ''' The help text for the exercise list.
    ''' </summary>
    Private Sub Listbox_锻炼_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox_锻炼.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "单击此功能锻炼listbox控件某选项，可以回传到功能锻炼控件中，并删除功能锻炼listbox控件某选项；只有该控件显示的数据才能被打印。"
    End Sub

    ''' <summary>
    ''' The help text for the Chinese-medicine-diagnosis list, in the same form as the
    ''' Western-diagnosis one.
    ''' </summary>
    Private Sub Listbox_中医诊断_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox_中医诊断.MouseMove
        ChuFangJianStatusBar.Items(0).Text = "单击此中医诊断listbox控件某选项，可以回传到中医诊断控件中，并删除中医诊断listbox控件某选项；小于或等于三条数据将全部回传。"
    End Sub
End Class
