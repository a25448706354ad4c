' Moves overflow entries from three list boxes back into the form's fixed input rows, and turns
' the Enter key into a step forward through a fixed field order. The 开穴 and 其他治疗 click handlers
' keep each list box in step with its gCln_ collections. While a list is long, a click pulls only
' the clicked entry into row 1 and deletes it everywhere. Once the list is short enough, the whole
' list is spread over the numbered rows, the list is hidden and its collections are cleared, and
' Sum_费用 then recalculates. Every handler sends failures to WriteErr with its own name and resumes
' at exit_.
Imports System.ComponentModel
Imports vbpDalleRix
Imports vbp医学数据
Imports 针灸系统.Module_Const
Imports 针灸系统.公用模块

Partial Public Class Frm_针灸处方
    Inherits Form

    ''' <summary>
    ''' Puts the clicked exercise entry into Cmb功能锻炼, then removes that same text from gCln_功能锻炼 and
    ''' from the list box, and unchecks it in CheckedListBox功能锻炼. The three places are matched only
    ''' by the item's text, so they stay consistent only while each holds the entry under exactly
    ''' the same string.
    ''' </summary>
    Private Sub Listbox_锻炼_Click(sender As Object, e As EventArgs) Handles Listbox_锻炼.Click
        On Error GoTo err_

        ' When nothing is selected, SelectedItem is Nothing. VB string comparison treats Nothing
        ' as equal to "", so a click on empty space skips all the work below.
        Dim str As String = Listbox_锻炼.SelectedItem
        If str <> "" Then
            Cmb功能锻炼.Text = str
            gCln_功能锻炼.Remove(str)

            CheckedListBox功能锻炼.Refresh() '控件刷新
            Listbox_锻炼.Items.Remove(str)

            '删除后 确定check选中事件
            Dim obj As Object
            ' CheckedIndices yields indices as Object values. Each one is used to read the item's
            ' text, and CInt converts it back to an index for SetItemChecked. Exit For stops after
            ' the first match, so only one checked entry with this text is cleared. It also ends
            ' the loop as soon as the collection being walked has changed.
            For Each obj In CheckedListBox功能锻炼.CheckedIndices '删除后确定选中按钮
                If CheckedListBox功能锻炼.Items(obj).ToString = str Then
                    CheckedListBox功能锻炼.SetItemChecked(CInt(obj), False)
                    Exit For
                End If
            Next
        End If

exit_:
        Exit Sub
err_:
        ' Errors are logged together with the handler's name, and control resumes at exit_, so the
        ' click event always returns normally instead of propagating the exception.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Listbox_锻炼_Click")
        Resume exit_
    End Sub


    ''' <summary>
    ''' Handles a click in the overflow list of opening points. gCln_开穴显示_更多 is read by position,
    ''' while gCln_开穴天_更多 and gCln_开穴时_更多 are read with the display text as key. The text shown in
    ''' the list must therefore be the key for the day and time values.
    ''' </summary>
    Private Sub Listbox_开穴_Click(sender As Object, e As EventArgs) Handles Listbox_开穴.Click
        On Error GoTo err_

        Dim str As String = Listbox_开穴.SelectedItem
        If str <> "" Then
            ' With seven or fewer entries, the clicked item itself is ignored, and the whole list
            ' is written back into rows 1 to 6, plus row 7 when there are exactly seven. Positions
            ' 1 to 6 are always read, so this branch expects gCln_开穴显示_更多 to hold at least six
            ' entries. Otherwise the read raises, control goes to err_, and the clear-out below is
            ' skipped.
            If Listbox_开穴.Items.Count <= 7 Then
                ' str is reused here. From this point on it holds the display text read from the
                ' collection by position, not the clicked item.
                str = gCln_开穴显示_更多(1)
                Txt天1.Text = gCln_开穴天_更多(str)
                Txt时1.Text = gCln_开穴时_更多(str)
                Lbl开穴显示1.Text = str
                str = gCln_开穴显示_更多(2)
                Txt天2.Text = gCln_开穴天_更多(str)
                Txt时2.Text = gCln_开穴时_更多(str)
                Lbl开穴显示2.Text = str
                str = gCln_开穴显示_更多(3)
                Txt天3.Text = gCln_开穴天_更多(str)
                Txt时3.Text = gCln_开穴时_更多(str)
                Lbl开穴显示3.Text = str
                str = gCln_开穴显示_更多(4)
                Txt天4.Text = gCln_开穴天_更多(str)
                Txt时4.Text = gCln_开穴时_更多(str)
                Lbl开穴显示4.Text = str
                str = gCln_开穴显示_更多(5)
                Txt天5.Text = gCln_开穴天_更多(str)
                Txt时5.Text = gCln_开穴时_更多(str)
                Lbl开穴显示5.Text = str
                str = gCln_开穴显示_更多(6)
                Txt天6.Text = gCln_开穴天_更多(str)
                Txt时6.Text = gCln_开穴时_更多(str)
                Lbl开穴显示6.Text = str
                If Listbox_开穴.Items.Count = 7 Then
                    str = gCln_开穴显示_更多(7)
                    Txt天7.Text = gCln_开穴天_更多(str)
                    Txt时7.Text = gCln_开穴时_更多(str)
                    Lbl开穴显示7.Text = str
                End If

                ' Rows 2 to 7 and their labels are made visible, so the form switches from
                ' single-row input plus list to the full multi-row layout.
                Txt天2.Visible = True
                Txt时2.Visible = True
                Txt天3.Visible = True
                Txt时3.Visible = True
                Txt天4.Visible = True
                Txt时4.Visible = True
                Txt天5.Visible = True
                Txt时5.Visible = True
                Txt天6.Visible = True
                Txt时6.Visible = True
                Txt天7.Visible = True
                Txt时7.Visible = True
                lbl第2.Visible = True
                lbl第3.Visible = True
                lbl第4.Visible = True
                lbl第5.Visible = True
                lbl第6.Visible = True
                lbl第7.Visible = True
                lbl天2.Visible = True
                lbl天3.Visible = True
                lbl天4.Visible = True
                lbl天5.Visible = True
                lbl天6.Visible = True
                lbl天7.Visible = True
                lbl时2.Visible = True
                lbl时3.Visible = True
                lbl时4.Visible = True
                lbl时5.Visible = True
                lbl时6.Visible = True
                lbl时7.Visible = True
                Lbl开穴显示2.Visible = True
                Lbl开穴显示3.Visible = True
                Lbl开穴显示4.Visible = True
                Lbl开穴显示5.Visible = True
                Lbl开穴显示6.Visible = True
                Lbl开穴显示7.Visible = True

                Listbox_开穴.Visible = True
                ' Hiding the add button and showing the more button marks the multi-row state. The
                ' Enter handling for the prescription rows further down branches on the same kind
                ' of visibility flag.
                Cmd更多_开穴.Visible = True
                Cmd添加_开穴.Visible = False
                Listbox_开穴.Visible = False

                ' The collections and the list are emptied only after every row has been read from
                ' them. Clearing earlier would make the reads above fail.
                gCln_开穴天_更多.Clear()
                gCln_开穴时_更多.Clear()
                gCln_开穴显示_更多.Clear()
                Listbox_开穴.Items.Clear()

            Else
                ' With more than seven entries, only the clicked entry moves into row 1,
                ' overwriting what row 1 held. It is then deleted by its text from all three
                ' collections and from the list. Example: with 9 entries, one click leaves 8, a
                ' second leaves 7, and the next click takes the branch above, spreading those 7
                ' over the rows.
                Txt天1.Text = gCln_开穴天_更多(str)
                Txt时1.Text = gCln_开穴时_更多(str)
                Lbl开穴显示1.Text = str
                gCln_开穴天_更多.Remove(str)
                gCln_开穴时_更多.Remove(str)
                gCln_开穴显示_更多.Remove(str)
                Listbox_开穴.Items.Remove(str) '删除控件内容
            End If
        End If

        ' Recalculates after the row contents may have changed. It sits outside the If, so it also
        ' runs when the click selected nothing. It is skipped whenever an error jumped to err_.
        Sum_费用()

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Listbox_开穴_Click")
        Resume exit_
    End Sub

    ''' <summary>
    ''' Works the same way as the 开穴 handler, but with four rows of Cmb其他治疗 and a single collection.
    ''' gCln_其他治疗_更多 is read by position in the restore branch and removed by text in the other
    ''' branch.
    ''' </summary>
    Private Sub Listbox_其他治疗_Click(sender As Object, e As EventArgs) Handles Listbox_其他治疗.Click
        On Error GoTo err_

        Dim str As String = Listbox_其他治疗.SelectedItem
        If str <> "" Then
            ' With four or fewer entries, positions 1 to 4 are always read, so at least four
            ' entries are expected. The clicked text plays no part in this branch; all four rows
            ' are rewritten from the collection.
            If Listbox_其他治疗.Items.Count <= 4 Then
                '写控件
                Cmb其他治疗1.Text = gCln_其他治疗_更多(1)
                Cmb其他治疗2.Text = gCln_其他治疗_更多(2)
                Cmb其他治疗3.Text = gCln_其他治疗_更多(3)
                Cmb其他治疗4.Text = gCln_其他治疗_更多(4)
                '显示隐藏控件
                Cmb其他治疗2.Visible = True
                Cmb其他治疗3.Visible = True
                Cmb其他治疗4.Visible = True
                Listbox_其他治疗.Visible = False
                Cmd更多_其他治疗.Visible = True
                Cmd添加_其他治疗.Visible = False

                '清除数值
                gCln_其他治疗_更多.Clear()
                Listbox_其他治疗.Items.Clear()
            Else
                '-----------------------------------------------------------
                '显示
                Cmb其他治疗1.Text = str
                gCln_其他治疗_更多.Remove(str)
                Listbox_其他治疗.Items.Remove(str) '删除控件内容
            End If
        End If

        Sum_费用()

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Listbox_其他治疗_Click")
        Resume exit_
    End Sub


    ''' <summary>
    ''' Each KeyPress handler below converts Enter (character code 13) into a focus move. Setting
    ''' e.Handled stops the control from also processing the Enter character. The chain runs 姓名, 性别,
    ''' 年龄, 联系, 主诉, 既往史, 脉搏, both 血压 boxes, 体格检查, 辅助检查, the three 中医诊断 boxes, then the three 西医诊断
    ''' boxes, and ends at 穴位1.
    ''' </summary>
    Private Sub Txt姓名_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt姓名.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb性别.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt姓名_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb性别_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb性别.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt年龄.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb性别_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt年龄_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt年龄.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt联系.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt年龄_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt联系_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt联系.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt主诉.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt联系_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt主诉_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt主诉.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt既往史.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt主诉_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt既往史_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt既往史.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt脉搏.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt既往史_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt脉搏_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt脉搏.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            ' The two 血压 boxes are visited in order, 1 then 2, before moving on to 体格检查.
            Txt血压1.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt脉搏_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt血压1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt血压1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt血压2.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt血压1_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt血压2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt血压2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt体格检查.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt血压2_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt体格检查_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt体格检查.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Txt辅助检查.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt体格检查_KeyPress")
        Resume exit_
    End Sub

    Private Sub Txt辅助检查_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt辅助检查.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            ' From here, Enter leaves the free-text fields and walks the three 中医诊断 boxes, then
            ' the three 西医诊断 boxes.
            Cmb中医诊断1.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Txt辅助检查_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb中医诊断1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb中医诊断1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb中医诊断2.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb中医诊断1_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb中医诊断2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb中医诊断2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb中医诊断3.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb中医诊断2_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb中医诊断3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb中医诊断3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb西医诊断1.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb中医诊断3_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb西医诊断1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb西医诊断1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb西医诊断2.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb西医诊断1_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb西医诊断2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb西医诊断2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb西医诊断3.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb西医诊断2_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb西医诊断3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb西医诊断3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            ' The last diagnosis box hands focus to the first prescription row, where the path
            ' splits by layout.
            Cmb穴位1.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb西医诊断3_KeyPress")
        Resume exit_
    End Sub

    ''' <summary>
    ''' The visibility of Cmd添加_针灸处方 selects the route. When it is hidden, Enter runs down the 穴位
    ''' column to Cmb穴位2. When it is shown, only one row is in use, so focus goes across to Cmb方法1.
    ''' </summary>
    Private Sub Cmb穴位1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb穴位1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            If Cmd添加_针灸处方.Visible = False Then
                Cmb穴位2.Focus()
            Else
                Cmb方法1.Focus()
            End If
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb穴位1_KeyPress")
        Resume exit_
    End Sub

    ''' <summary>
    ''' In the single-row layout, focus lands on the add button once the method is filled in. In the
    ''' multi-row layout, it continues down the 方法 column.
    ''' </summary>
    Private Sub Cmb方法1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb方法1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            If Cmd添加_针灸处方.Visible = False Then
                Cmb方法2.Focus()
            Else
                Cmd添加_针灸处方.Focus()
            End If
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb方法1_KeyPress")
        Resume exit_
    End Sub

    ''' <summary>
    ''' In the multi-row layout, each column is walked separately. 穴位2 leads to 穴位3 and on down to
    ''' 穴位7, instead of alternating with the 方法 boxes.
    ''' </summary>
    Private Sub Cmb穴位2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb穴位2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb穴位3.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb穴位2_KeyPress")
        Resume exit_
    End Sub

    ''' <summary>
    ''' The 方法 column follows its own chain, 方法2 through 方法6, independent of the 穴位 chain above.
    ''' </summary>
    Private Sub Cmb方法2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb方法2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb方法3.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb方法2_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb穴位3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb穴位3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb穴位4.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb穴位3_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb方法3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb方法3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb方法4.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb方法3_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb穴位4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb穴位4.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb穴位5.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb穴位4_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb方法4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb方法4.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb方法5.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb方法4_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb穴位5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb穴位5.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb穴位6.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb穴位5_KeyPress")
        Resume exit_
    End Sub

    Private Sub Cmb方法5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb方法5.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb方法6.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb方法5_KeyPress")
        Resume exit_
    End Sub

    ''' <summary>
    ''' The last 穴位 step hands focus to Cmb穴位7. Enter in any control without a KeyPress handler here
    ''' is left to that control's default behavior.
    ''' </summary>
    Private Sub Cmb穴位6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb穴位6.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error GoTo err_

        If KeyAscii = 13 Then
            e.Handled = True
            Cmb穴位7.Focus()
        End If

exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb穴位6_KeyPress")
        Resume exit_
    End Sub
End Class
