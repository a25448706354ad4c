' Enter-key navigation for herb-name combo boxes 25 to 45 and dose text boxes 24 to 44 on the
' herbal prescription form. Each handler reacts only to character 13 (carriage return, sent by
' Enter): it marks the key as handled and moves focus to the next control in its own chain. Name
' boxes lead to the next name box and dose boxes to the next dose box, so Enter never jumps from a
' name to its own dose. At rows 24, 28, 32, 36, 40 and 44 the next herb-name box's Visible flag
' decides between the next row and the print-preview button. Any runtime error is logged through
' WriteErr and the handler then exits without rethrowing.
Imports System.Math
Imports System.Convert

Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last dose box of the group ending at row 24. Enter goes to Txt剂量25 only when row 25 is
    ''' shown, judged by Cbx药名25 rather than by the dose box itself. Example: with 24 herbs on the
    ''' form, Cbx药名25 is hidden, so Enter here lands on Btn打印预览.
    ''' </summary>
    Private Sub Txt剂量24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量24.KeyPress
        ' Asc gives the key's character code. Only the value 13 matters here; every other key
        ' leaves e.Handled False, so the text box treats it as ordinary typing.
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        ' From here on, any runtime error jumps to err_Renamed instead of reaching the form's
        ' caller.
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            If Cbx药名25.Visible = True Then
                ' Marking Enter as handled keeps the single-line text box from processing the
                ' carriage return itself before focus moves on.
                e.Handled = True
                Txt剂量25.Focus()
            Else
                e.Handled = True
                ' The print-preview button is where every visibility branch in this file ends once
                ' no further row is shown.
                Btn打印预览.Focus()
            End If
        End If
' The normal path falls through to this label, so that Exit Sub keeps it from running into the
' error block.
exit_Renamed:
        Exit Sub
err_Renamed:
        ' Log text is the error description, a line break and the "行号：" label with Err.Erl, tagged
        ' with the form and handler name so entries in the log can be traced to this event.
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量24_KeyPress")
        ' Resume clears the error state and leaves through exit_Renamed, so a failed focus change
        ' is logged and otherwise ignored.
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name boxes form their own chain, 25 to 26 to 27 and onward, parallel to the dose chain.
    ''' </summary>
    Private Sub Cbx药名25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名25.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        ' This herb-name handler runs no visibility test and always sends focus to the next
        ' numbered herb box.
        If KeyAscii = 13 Then
            e.Handled = True
            ' Control.Focus returns False for a control that cannot take focus, such as a hidden
            ' one. In that case focus stays in Cbx药名25 and the Enter key is still consumed.
            Cbx药名26.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名25_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' No test here: the dose chain checks visibility only at rows 24, 28, 32, 36, 40 and 44. Once
    ''' row 25 is reachable, rows 26 to 28 are expected to be reachable too.
    ''' </summary>
    Private Sub Txt剂量25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量25.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量26.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量25_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Continues the name chain within the same group of four rows, so no visibility test is made.
    ''' </summary>
    Private Sub Cbx药名26_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名26.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名27.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名26_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 26 to 27, inside the group entered after the check at row 24.
    ''' </summary>
    Private Sub Txt剂量26_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量26.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量27.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量26_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 27 passes to 28, whose handler holds the only visibility test among the name boxes
    ''' in this file.
    ''' </summary>
    Private Sub Cbx药名27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名27.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名28.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名27_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 27 to 28. The next boundary check follows in Txt剂量28.
    ''' </summary>
    Private Sub Txt剂量27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量27.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量28.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量27_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' This is the single name-box handler here that looks at the next row's visibility. Enter is
    ''' marked handled before the branch, so both outcomes consume the key.
    ''' </summary>
    Private Sub Cbx药名28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名28.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            ' Example: a prescription with 28 herbs leaves Cbx药名29 hidden, so Enter here goes
            ' straight to Btn打印预览 instead of a hidden box.
            If Cbx药名29.Visible = True Then
                Cbx药名29.Focus()
            Else
                Btn打印预览.Focus()
            End If
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名28_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Boundary for the group of rows 29 to 32. The visibility of Cbx药名29 decides whether the dose
    ''' chain continues to Txt剂量29 or ends at print preview.
    ''' </summary>
    Private Sub Txt剂量28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量28.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            If Cbx药名29.Visible = True Then
                ' Both branches set e.Handled, so Enter never reaches the text box whichever way
                ' focus goes.
                e.Handled = True
                Txt剂量29.Focus()
            Else
                e.Handled = True
                Btn打印预览.Focus()
            End If
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量28_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' From here the name chain runs 29 to 46 without any visibility test. A hidden target just
    ''' makes Focus return False, leaving focus where it is.
    ''' </summary>
    Private Sub Cbx药名29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名29.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名30.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名29_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 29 to 30. This is reached only after Txt剂量28 found row 29 visible.
    ''' </summary>
    Private Sub Txt剂量29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量29.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量30.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量29_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 30 to 31, unconditional.
    ''' </summary>
    Private Sub Cbx药名30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名30.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名31.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名30_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 30 to 31, unconditional inside the group of rows 29 to 32.
    ''' </summary>
    Private Sub Txt剂量30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量30.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量31.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量30_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 31 to 32, unconditional.
    ''' </summary>
    Private Sub Cbx药名31_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名31.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名32.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名31_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 31 to 32. The group's last row carries the next visibility check.
    ''' </summary>
    Private Sub Txt剂量31_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量31.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量32.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量31_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 32 to 33, unconditional. If rows from 33 on are hidden, focus stays in Cbx药名32
    ''' after Enter.
    ''' </summary>
    Private Sub Cbx药名32_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名32.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名33.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名32_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Boundary for rows 33 to 36. Example: with 32 herbs, Cbx药名33 is hidden and Enter here goes to
    ''' Btn打印预览. With 33 or more, it goes to Txt剂量33.
    ''' </summary>
    Private Sub Txt剂量32_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量32.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            If Cbx药名33.Visible = True Then
                e.Handled = True
                Txt剂量33.Focus()
            Else
                e.Handled = True
                Btn打印预览.Focus()
            End If
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量32_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 33 to 34, unconditional.
    ''' </summary>
    Private Sub Cbx药名33_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名33.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名34.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名33_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 33 to 34, reached only once Txt剂量32 has seen row 33 visible.
    ''' </summary>
    Private Sub Txt剂量33_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量33.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量34.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量33_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 34 to 35, unconditional.
    ''' </summary>
    Private Sub Cbx药名34_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名34.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名35.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名34_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 34 to 35, unconditional.
    ''' </summary>
    Private Sub Txt剂量34_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量34.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量35.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量34_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 35 to 36, unconditional.
    ''' </summary>
    Private Sub Cbx药名35_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名35.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名36.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名35_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 35 to 36. The group's last row performs the next check.
    ''' </summary>
    Private Sub Txt剂量35_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量35.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量36.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量35_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 36 to 37, unconditional.
    ''' </summary>
    Private Sub Cbx药名36_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名36.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名37.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名36_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Boundary for rows 37 to 40, decided by Cbx药名37.Visible, with the same structure as the
    ''' checks at rows 24, 28 and 32.
    ''' </summary>
    Private Sub Txt剂量36_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量36.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            If Cbx药名37.Visible = True Then
                e.Handled = True
                Txt剂量37.Focus()
            Else
                e.Handled = True
                Btn打印预览.Focus()
            End If
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量36_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 37 to 38, unconditional.
    ''' </summary>
    Private Sub Cbx药名37_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名37.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名38.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名37_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 37 to 38, inside the group opened by the check at row 36.
    ''' </summary>
    Private Sub Txt剂量37_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量37.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量38.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量37_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 38 to 39, unconditional.
    ''' </summary>
    Private Sub Cbx药名38_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名38.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名39.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名38_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 38 to 39, unconditional.
    ''' </summary>
    Private Sub Txt剂量38_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量38.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量39.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量38_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 39 to 40, unconditional.
    ''' </summary>
    Private Sub Cbx药名39_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名39.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名40.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名39_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 39 to 40. The check for the next group sits in Txt剂量40.
    ''' </summary>
    Private Sub Txt剂量39_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量39.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量40.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量39_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 40 to 41, unconditional.
    ''' </summary>
    Private Sub Cbx药名40_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名40.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名41.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名40_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Boundary for rows 41 to 44. Example: with 40 herbs, Cbx药名41 is hidden and Enter moves to
    ''' Btn打印预览. Otherwise it moves to Txt剂量41.
    ''' </summary>
    Private Sub Txt剂量40_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量40.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            If Cbx药名41.Visible = True Then
                e.Handled = True
                Txt剂量41.Focus()
            Else
                e.Handled = True
                Btn打印预览.Focus()
            End If
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量40_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 41 to 42, unconditional.
    ''' </summary>
    Private Sub Cbx药名41_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名41.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名42.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名41_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 41 to 42, reached only after the row-40 check passed.
    ''' </summary>
    Private Sub Txt剂量41_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量41.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量42.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量41_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 42 to 43, unconditional.
    ''' </summary>
    Private Sub Cbx药名42_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名42.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名43.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名42_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 42 to 43, unconditional.
    ''' </summary>
    Private Sub Txt剂量42_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量42.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量43.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量42_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 43 to 44, unconditional.
    ''' </summary>
    Private Sub Cbx药名43_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名43.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名44.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名43_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Dose row 43 to 44. The last boundary check handled in this file follows.
    ''' </summary>
    Private Sub Txt剂量43_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量43.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Txt剂量44.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量43_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 44 to 45, unconditional.
    ''' </summary>
    Private Sub Cbx药名44_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名44.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名45.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名44_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Boundary for row 45 onward. A hidden Cbx药名45 sends Enter to Btn打印预览; a shown one sends it to
    ''' Txt剂量45.
    ''' </summary>
    Private Sub Txt剂量44_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量44.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            If Cbx药名45.Visible = True Then
                e.Handled = True
                Txt剂量45.Focus()
            Else
                e.Handled = True
                Btn打印预览.Focus()
            End If
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量44_KeyPress")
        Resume exit_Renamed
    End Sub

    ''' <summary>
    ''' Name row 45 to 46 with no test. As elsewhere in the name chain, Focus returning False on a
    ''' hidden box leaves focus here.
    ''' </summary>
    Private Sub Cbx药名45_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名45.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo err_Renamed
        If KeyAscii = 13 Then
            e.Handled = True
            Cbx药名46.Focus()
        End If
exit_Renamed:
        Exit Sub
err_Renamed:
        WriteErr(Err.Description & ControlChars.CrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名45_KeyPress")
        Resume exit_Renamed
    End Sub

End Class
