Imports 针灸系统.公用模块
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

#Region "中药名称----回车转到剂量"
    ''' <summary>
    ''' Despite the region title, Enter in a name box goes to the name box of the next row, not to a
    ''' dose box. Names and doses form two separate column chains: Cbx药名N goes to Cbx药名N+1, and
    ''' Txt剂量N goes to Txt剂量N+1.
    ''' </summary>
    Private Sub Cbx药名3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名3.KeyPress
        ' Any error is logged and execution resumes after the failing statement, so a failed Focus
        ' never blocks typing in the form.
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        ' Asc runs after the trap is set, so if the conversion failed, Resume Next would land on
        ' the If with KeyAscii still 0, which is not 13, and the handler would end without moving
        ' focus.
        KeyAscii = Asc(e.KeyChar)
        ' 13 is the carriage return the Enter key produces. Every other key falls through
        ' untouched and the control handles it as usual.
        If KeyAscii = 13 Then
            ' Marking the key handled keeps the Enter character from reaching the combo box, so
            ' the only effect is the focus move.
            e.Handled = True
            ' Focus moves whether or not this row holds a name, so three Enter presses starting in
            ' Cbx药名3 pass through the handlers for rows 3, 4 and 5 and leave the caret in Cbx药名6.
            Cbx药名4.Focus()
        End If
        ' Exit Sub keeps the normal path from running into the error block below.
        Exit Sub
' This label is reached only through the trap, while Err still describes the failure, so
' Description and Erl are read inside the WriteErr call, before Resume Next clears the Err object.
Err_Renamed:
        ' The second argument names this handler. Keep it matching the Sub name when a handler is
        ' copied for another row, or log entries will point at the wrong field.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名3_KeyPress")
        ' After a failed Focus, Resume Next continues past End If to Exit Sub, so the handler
        ' simply ends.
        Resume Next
    End Sub
    ''' <summary>
    ''' Dose boxes chain down the dose column only: Enter here moves to Txt剂量4, the dose box of the
    ''' next row.
    ''' </summary>
    Private Sub Txt剂量3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量3.KeyPress
        ' On Error settings are local to each procedure, so every handler installs its own trap
        ' instead of relying on the one set in Cbx药名3_KeyPress.
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        ' Only 13 triggers the move. Typed characters, Backspace (code 8) and every other key
        ' reach Txt剂量3 untouched, so the dose can be edited as usual.
        If KeyAscii = 13 Then
            ' As in the name boxes, the Enter character is swallowed so the text box only loses
            ' focus and receives no input.
            e.Handled = True
            ' Entering doses top to bottom takes one Enter per row: from Txt剂量3, four presses go
            ' 4, 5, 6 and 7, each step made by that box's own handler.
            Txt剂量4.Focus()
        End If
        Exit Sub
Err_Renamed:
        ' The log label must name this Sub. Each handler carries its own copy of the string.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量3_KeyPress")
        ' Resume Next also resets Err, so a later failure in any other handler starts with a fresh
        ' Err object rather than this one's description.
        Resume Next
    End Sub
    ''' <summary>
    ''' Handles Enter in the row 4 name box. Like every name handler for rows 3 to 11 in this
    ''' region, it focuses the next name box directly, with no Visible test on the target.
    ''' </summary>
    Private Sub Cbx药名4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名4.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            ' Handled is set on the line above, before Focus, so even if Focus raised an error,
            ' the Enter character would already be withheld from Cbx药名4.
            Cbx药名5.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名4_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 4 dose box. Worked example: with row 13 hidden, eight presses from here go through
    ''' Txt剂量5 to Txt剂量12, and a ninth reaches btn打印预览 through the branch in Txt剂量12_KeyPress.
    ''' </summary>
    Private Sub Txt剂量4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量4.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量5.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量4_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 5 name box. This handler never reads or changes the box's text. It only routes focus to
    ''' Cbx药名6.
    ''' </summary>
    Private Sub Cbx药名5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名5.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        ' Ctrl+M also produces character 13 in KeyPress, as do Shift+Enter and the keypad Enter
        ' key, so each of these moves focus just like the main Enter key.
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名6.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名5_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 5 dose box, forwarding Enter to Txt剂量6. The dose is neither parsed nor checked here, so
    ''' whatever was typed is left as it stands when focus moves.
    ''' </summary>
    Private Sub Txt剂量5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量5.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量6.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量5_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 6 name box. The target index is written into the Focus call, so renaming or removing
    ''' Cbx药名7 means editing this line as well as the Handles clause of that control's own handler.
    ''' </summary>
    Private Sub Cbx药名6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名6.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名7.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名6_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 6 dose box. Each dose handler names only its immediate successor, so a row inserted
    ''' between 6 and 7 needs this Focus call retargeted and a new handler for the inserted box.
    ''' </summary>
    Private Sub Txt剂量6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量6.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量7.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量6_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 7 name box, Enter to Cbx药名8. The Handles clause, not the method name, wires this code to
    ''' the control, so the clause is what must change if the control is renamed.
    ''' </summary>
    Private Sub Cbx药名7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名7.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名8.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名7_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 7 dose box, forwarding to Txt剂量8. A target that is visible but disabled also refuses
    ''' Focus, and the caret then stays in this box.
    ''' </summary>
    Private Sub Txt剂量7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量7.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量8.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量7_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 8 name box, Enter to Cbx药名9. The TextChanged handler for the same control in the sibling
    ''' partial class runs independently: this KeyPress code neither calls nor depends on that
    ''' recalculation.
    ''' </summary>
    Private Sub Cbx药名8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名8.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名9.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名8_KeyPress")
        Resume Next
    End Sub
    Private Sub Txt剂量8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量8.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量9.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量8_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 9 name box, Enter to Cbx药名10. Sender is never read and the target is fixed in code,
    ''' which is why each box has a handler of its own.
    ''' </summary>
    Private Sub Cbx药名9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名9.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名10.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名9_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 9 dose box, Enter to Txt剂量10. From here three presses reach Txt剂量12, where the next move
    ''' depends on Cbx药名13.Visible.
    ''' </summary>
    Private Sub Txt剂量9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量9.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量10.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量9_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 10 name box, Enter to Cbx药名11. Two more Enters from here reach Cbx药名12, the first name
    ''' box whose handler branches on visibility.
    ''' </summary>
    Private Sub Cbx药名10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名10.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名11.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名10_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 10 dose box, Enter to Txt剂量11. Tab order plays no part: Focus goes to the named control
    ''' even if the TabIndex values order the boxes differently.
    ''' </summary>
    Private Sub Txt剂量10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量10.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量11.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量10_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 11 name box, targeting Cbx药名12 without a check. The next box's handler decides whether
    ''' the column continues past row 12.
    ''' </summary>
    Private Sub Cbx药名11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名11.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名12.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名11_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 11 dose box, forwarding to Txt剂量12 unconditionally. The choice between continuing and
    ''' leaving for print preview is left entirely to that box's handler.
    ''' </summary>
    Private Sub Txt剂量11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量11.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量12.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量11_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 12 name box. Handled is set before the branch here, while Txt剂量12 sets it inside each
    ''' branch, and in both the Enter is swallowed whichever target is chosen.
    ''' </summary>
    Private Sub Cbx药名12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名12.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            ' As in Txt剂量12, row 13 is tested for visibility first. Focus on a hidden control
            ' returns False and does not move the cursor, so Enter goes to btn打印预览
            ' while row 13 is hidden.
            If Cbx药名13.Visible Then
                Cbx药名13.Focus()
            Else
                ' btn打印预览 here and Btn打印预览 in the sibling partial class name the same control,
                ' because Visual Basic identifiers ignore case.
                btn打印预览.Focus()
            End If
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名12_KeyPress")
        Resume Next

    End Sub
    ''' <summary>
    ''' Row 12 is the last row that is always followed by a visibility check. The same branch
    ''' repeats at Txt剂量16 and Txt剂量20.
    ''' </summary>
    Private Sub Txt剂量12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量12.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            ' Rows open in blocks of four (13–16, 17–20, 21–24), so the last dose box of a shown
            ' block decides where Enter goes: into the next block, or out to the print preview
            ' button. Cbx药名13.Visible is the test for the whole row. Txt剂量13 must be shown and
            ' hidden together with it, or the cursor is sent to a hidden box.
            If Cbx药名13.Visible Then
                ' Both branches mark the key handled, so Enter never reaches the text box
                ' whichever way focus goes.
                e.Handled = True
                ' Visible is read at the moment Enter is pressed, so a row shown after the form
                ' opens changes this route at once, with no change to the handler.
                Txt剂量13.Focus()
            Else
                e.Handled = True
                ' No further row is visible, so Enter leaves the grid for btn打印预览. With the button
                ' focused, the next Enter triggers it.
                btn打印预览.Focus()
            End If
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量12_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 13 name box, the first past the row 12 branch. It forwards to Cbx药名14 with no Visible
    ''' test of its own.
    ''' </summary>
    Private Sub Cbx药名13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名13.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名14.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名13_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 13 dose box, Enter to Txt剂量14. Enter from Txt剂量12 reaches it only while Cbx药名13 is
    ''' visible, so this handler tests nothing.
    ''' </summary>
    Private Sub Txt剂量13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量13.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量14.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量13_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 14 name box, Enter to Cbx药名15. A key other than Enter returns without touching e, so the
    ''' box's own key handling is unaffected.
    ''' </summary>
    Private Sub Cbx药名14_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名14.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名15.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名14_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 14 dose box, Enter to Txt剂量15. Two presses from here reach Txt剂量16, the next branching
    ''' handler.
    ''' </summary>
    Private Sub Txt剂量14_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量14.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量15.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量14_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 15 name box, Enter to Cbx药名16, whose handler chooses between Cbx药名17 and btn打印预览.
    ''' </summary>
    Private Sub Cbx药名15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名15.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名16.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名15_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 15 dose box, forwarding to Txt剂量16 without a check. In this region only the handlers for
    ''' rows 12, 16 and 20 branch on visibility.
    ''' </summary>
    Private Sub Txt剂量15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量15.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量16.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量15_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 16 name box. It has the same branch shape as Cbx药名12, with Handled set before the
    ''' Visible test on Cbx药名17.
    ''' </summary>
    Private Sub Cbx药名16_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名16.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            ' Same as Cbx药名12: visibility is tested before focusing Cbx药名17, so Enter goes to
            ' btn打印预览 while that block is hidden.
            If Cbx药名17.Visible Then
                Cbx药名17.Focus()
            Else
                btn打印预览.Focus()
            End If
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名16_KeyPress")
        Resume Next
    End Sub
    Private Sub Txt剂量16_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量16.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            ' Same test as for row 13: a visible Cbx药名17 means block 17–20 is shown and Enter
            ' moves on to Txt剂量17.
            If Cbx药名17.Visible Then
                ' Worked example: with Cbx药名17 shown, Enter in Txt剂量16 lands on Txt剂量17. If
                ' Cbx药名17 or a container holding it is hidden, Visible reads False and the same
                ' key goes to btn打印预览.
                e.Handled = True
                Txt剂量17.Focus()
            Else
                e.Handled = True
                btn打印预览.Focus()
            End If
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量16_KeyPress")
        Resume Next
    End Sub
    Private Sub Cbx药名17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名17.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名18.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名17_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 17 dose box, Enter to Txt剂量18. From Txt剂量16 with row 17 shown, four presses go 17, 18,
    ''' 19 and 20.
    ''' </summary>
    Private Sub Txt剂量17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量17.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量18.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量17_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 18 name box, Enter to Cbx药名19, with no visibility test like the other rows that do not
    ''' branch.
    ''' </summary>
    Private Sub Cbx药名18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名18.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名19.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名18_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 18 dose box, Enter to Txt剂量19. An empty dose still moves on, because nothing here
    ''' requires a value before focus leaves the box.
    ''' </summary>
    Private Sub Txt剂量18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量18.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量19.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量18_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 19 name box. It likewise moves on with an empty name, so Enter goes to Cbx药名20 whatever
    ''' the box contains.
    ''' </summary>
    Private Sub Cbx药名19_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名19.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名20.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名19_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 19 dose box, Enter to Txt剂量20, the last dose handler in this region that branches on
    ''' visibility.
    ''' </summary>
    Private Sub Txt剂量19_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量19.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量20.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量19_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 20 name box. Handled is set first, then Cbx药名21.Visible chooses between Cbx药名21 and
    ''' btn打印预览.
    ''' </summary>
    Private Sub Cbx药名20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名20.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            ' Same as Cbx药名12: visibility is tested before focusing Cbx药名21.
            If Cbx药名21.Visible Then
                Cbx药名21.Focus()
            Else
                btn打印预览.Focus()
            End If
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名20_KeyPress")
        Resume Next
    End Sub
    Private Sub Txt剂量20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量20.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            ' Same test again: a visible Cbx药名21 means block 21–24 is shown. Otherwise Enter ends
            ' at btn打印预览.
            If Cbx药名21.Visible Then
                ' Worked example: with Cbx药名21 hidden, Enter from Txt剂量17 takes three presses to
                ' reach Txt剂量20 and a fourth to reach btn打印预览.
                e.Handled = True
                Txt剂量21.Focus()
            Else
                e.Handled = True
                btn打印预览.Focus()
            End If
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量20_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 21 name box, Enter to Cbx药名22. Enter from Cbx药名20 reaches this box only while it is
    ''' visible.
    ''' </summary>
    Private Sub Cbx药名21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名21.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名22.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名21_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 21 dose box, Enter to Txt剂量22. Mouse clicks and Tab bypass this chain entirely, because
    ''' these handlers govern only the Enter character.
    ''' </summary>
    Private Sub Txt剂量21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量21.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量22.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量21_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 22 name box, forwarding Enter to Cbx药名23 with the same swallow-then-focus order as the
    ''' other rows.
    ''' </summary>
    Private Sub Cbx药名22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名22.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名23.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名22_KeyPress")
        Resume Next

    End Sub
    ''' <summary>
    ''' Row 22 dose box, forwarding Enter to Txt剂量23. Errors are logged under this handler's own
    ''' label and then skipped.
    ''' </summary>
    Private Sub Txt剂量22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量22.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量23.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量22_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 23 name box, forwarding Enter to Cbx药名24 without a Visible test.
    ''' </summary>
    Private Sub Cbx药名23_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名23.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名24.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名23_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 23 dose box, forwarding to Txt剂量24, the last dose target named in this region.
    ''' </summary>
    Private Sub Txt剂量23_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量23.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量24.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量23_KeyPress")
        Resume Next
    End Sub
    ''' <summary>
    ''' Row 24 name box. Enter goes straight to Cbx药名25, without the Visible test used at rows 12,
    ''' 16 and 20.
    ''' </summary>
    Private Sub Cbx药名24_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名24.KeyPress
        On Error GoTo Err_Renamed
        Dim KeyAscii As Short

        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名25.Focus()
        End If
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名24_KeyPress")
        Resume Next
    End Sub

#End Region
End Class
