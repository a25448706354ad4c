' Handles Enter-key navigation and row growth for the prescription form's drug-name combo boxes
' and dose text boxes. Pressing Enter in a name or dose box from 45 to 60 swallows the key and
' moves focus along a fixed chain. Names step to the next name box and doses to the next dose box.
' The last name box wraps to the first dose box, and the dose chain ends at the print-preview
' button, or ends early at 48, 52 or 56 when the following name box is hidden. Text changes in
' name boxes 1–8 call Changed_副数_参考 and then, depending on the count of Cln_Cbx药名, invoke the
' routines for row ranges 13–24 through 49–60. Every handler logs runtime errors through WriteErr
' with its own name and then exits without rethrowing.
Imports System.Data.SqlClient
Imports 针灸系统.公用模块
Imports 针灸系统.ClsMT
Imports VB = Microsoft.VisualBasic

Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

#Region "输入药名和剂量"

    ''' <summary>
    ''' Dose box 45 continues the dose chain to 46. KeyAscii 13 is the carriage return that Enter
    ''' produces. Setting e.Handled stops the control from also processing that character. Any other
    ''' key passes through unchanged.
    ''' </summary>
    Private Sub Txt剂量45_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量45.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        ' On a runtime error, control jumps to Err_Renamed, which logs Err.Description and Err.Erl
        ' under this handler's name. Resume Exit_Err then clears the error and leaves the handler,
        ' so the failure never reaches the form's caller.
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量46.Focus()
' The normal path lands here, and Exit Sub keeps it from falling into the logging block below.
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量45_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 46 moves to name box 47, not to its own dose box, because names and doses are
    ''' walked as two separate columns.
    ''' </summary>
    Private Sub Cbx药名46_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名46.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名47.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名46_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 46 hands off to dose box 47.
    ''' </summary>
    Private Sub Txt剂量46_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量46.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量47.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量46_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 47 hands off to name box 48.
    ''' </summary>
    Private Sub Cbx药名47_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名47.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名48.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名47_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 47 hands off to dose box 48.
    ''' </summary>
    Private Sub Txt剂量47_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量47.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量48.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量47_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Unlike dose box 48, this handler moves on to name box 49 without first checking whether it
    ''' is visible.
    ''' </summary>
    Private Sub Cbx药名48_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名48.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名49.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名48_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 48 is the first of three points (48, 52, 56) where the dose chain can stop before
    ''' the end of the row block.
    ''' </summary>
    Private Sub Txt剂量48_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量48.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then
            ' In a single-line If, both statements before Else belong to the true branch and both
            ' after it to the false branch, so Enter is marked handled in either case. Example: if
            ' Cbx药名49 is hidden, Enter here goes straight to Btn打印预览 instead of dose box 49. The
            ' test reads the name box's Visible, not the dose box's.
            If Cbx药名49.Visible Then e.Handled = True : Txt剂量49.Focus() Else e.Handled = True : Btn打印预览.Focus()
        End If
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量48_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 49 hands off to name box 50.
    ''' </summary>
    Private Sub Cbx药名49_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名49.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名50.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名49_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 49 hands off to dose box 50.
    ''' </summary>
    Private Sub Txt剂量49_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量49.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量50.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量49_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 50 hands off to name box 51.
    ''' </summary>
    Private Sub Cbx药名50_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名50.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名51.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名50_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 50 hands off to dose box 51.
    ''' </summary>
    Private Sub Txt剂量50_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量50.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量51.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量50_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 51 hands off to name box 52.
    ''' </summary>
    Private Sub Cbx药名51_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名51.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名52.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名51_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 51 hands off to dose box 52.
    ''' </summary>
    Private Sub Txt剂量51_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量51.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量52.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量51_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 52 moves to name box 53 with no visibility test.
    ''' </summary>
    Private Sub Cbx药名52_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名52.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名53.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名52_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 52 is the second early-exit point in the dose chain.
    ''' </summary>
    Private Sub Txt剂量52_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量52.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then
            ' Example: when Cbx药名53 is visible, Enter moves to dose box 53; when it is hidden,
            ' focus jumps to Btn打印预览 and rows 53–60 are skipped.
            If Cbx药名53.Visible Then e.Handled = True : Txt剂量53.Focus() Else e.Handled = True : Btn打印预览.Focus()
        End If
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量52_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 53 hands off to name box 54.
    ''' </summary>
    Private Sub Cbx药名53_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名53.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名54.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名53_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 53 hands off to dose box 54.
    ''' </summary>
    Private Sub Txt剂量53_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量53.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量54.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量53_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 54 hands off to name box 55.
    ''' </summary>
    Private Sub Cbx药名54_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名54.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名55.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名54_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 54 hands off to dose box 55.
    ''' </summary>
    Private Sub Txt剂量54_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量54.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量55.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量54_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 55 hands off to name box 56.
    ''' </summary>
    Private Sub Cbx药名55_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名55.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名56.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名55_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 55 hands off to dose box 56.
    ''' </summary>
    Private Sub Txt剂量55_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量55.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量56.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量55_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 56 moves to name box 57 with no visibility test.
    ''' </summary>
    Private Sub Cbx药名56_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名56.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名57.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名56_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 56 is the last early-exit point before the final rows.
    ''' </summary>
    Private Sub Txt剂量56_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量56.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then
            ' Example: if Cbx药名57 is hidden, Enter goes to Btn打印预览; otherwise it goes to dose box
            ' 57 and the chain runs on to 60.
            If Cbx药名57.Visible Then e.Handled = True : Txt剂量57.Focus() Else e.Handled = True : Btn打印预览.Focus()
        End If
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量56_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 57 hands off to name box 58.
    ''' </summary>
    Private Sub Cbx药名57_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名57.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名58.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名57_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 57 hands off to dose box 58.
    ''' </summary>
    Private Sub Txt剂量57_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量57.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量58.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量57_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 58 hands off to name box 59.
    ''' </summary>
    Private Sub Cbx药名58_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名58.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名59.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名58_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 58 hands off to dose box 59.
    ''' </summary>
    Private Sub Txt剂量58_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量58.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量59.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量58_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 59 hands off to name box 60.
    ''' </summary>
    Private Sub Cbx药名59_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名59.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Cbx药名60.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名59_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Dose box 59 hands off to dose box 60.
    ''' </summary>
    Private Sub Txt剂量59_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量59.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量60.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量59_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' The end of the name column wraps to dose box 1, so after all names are entered the user
    ''' continues with the doses from the top.
    ''' </summary>
    Private Sub Cbx药名60_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名60.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Txt剂量1.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名60_KeyPress")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' The end of the dose column always sends focus to Btn打印预览, with no visibility check because
    ''' there is no later row to test.
    ''' </summary>
    Private Sub Txt剂量60_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量60.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        On Error GoTo Err_Renamed
        If KeyAscii = 13 Then e.Handled = True : Btn打印预览.Focus()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量60_KeyPress")
        Resume Exit_Err
    End Sub

    ''' <summary>
    ''' This runs on every text change of name box 1, whether typed or set from code. Changed_副数_参考
    ''' receives the combo first, and the count is read only afterwards, so the thresholds see the
    ''' collection as that call leaves it.
    ''' </summary>
    Private Sub Cbx药名1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名1.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名1)
        ' The count goes into shr_Cln_Cbx药名, which is declared outside this handler, so the value
        ' remains available after the handler returns.
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        ' The four tests are separate Ifs, not ElseIf, so every threshold that is met fires, in
        ' ascending order. Each threshold is 12 above the previous one and 2 below the first row
        ' of its range. Example: a count of 23 calls the 13–24 and 25–36 routines, 22 calls only
        ' 13–24, and 10 calls none.
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名1_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 2 runs the same call, count and threshold sequence as name box 1.
    ''' </summary>
    Private Sub Cbx药名2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名2.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名2)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名2_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 3 tests the first threshold against the stored shr_Cln_Cbx药名, but the other three
    ''' against Cln_Cbx药名.Count read afresh. The results match unless the count changes during the
    ''' earlier visibility calls.
    ''' </summary>
    Private Sub Cbx药名3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名3.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名3)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If Cln_Cbx药名.Count >= 23 Then Call 药名剂量Visible_25_36()
        If Cln_Cbx药名.Count >= 35 Then Call 药名剂量Visible_37_48()
        If Cln_Cbx药名.Count >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名3_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 4 runs the same call, count and threshold sequence as name box 1.
    ''' </summary>
    Private Sub Cbx药名4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名4.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名4)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名4_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 5 runs the same sequence. A count of 47 or more invokes all four row-range
    ''' routines, up to 49–60.
    ''' </summary>
    Private Sub Cbx药名5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名5.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名5)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名5_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 6 runs the same call, count and threshold sequence as name box 1.
    ''' </summary>
    Private Sub Cbx药名6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名6.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名6)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名6_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 7 runs the same call, count and threshold sequence as name box 1.
    ''' </summary>
    Private Sub Cbx药名7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名7.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名7)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名7_TextChanged")
        Resume Exit_Err
    End Sub
    ''' <summary>
    ''' Name box 8 is the last name box with this TextChanged logic. Later name boxes only navigate
    ''' on Enter.
    ''' </summary>
    Private Sub Cbx药名8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx药名8.TextChanged
        On Error GoTo Err_Renamed
        Call Changed_副数_参考(Cbx药名8)
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then Call 药名剂量Visible_13_24()
        If shr_Cln_Cbx药名 >= 23 Then Call 药名剂量Visible_25_36()
        If shr_Cln_Cbx药名 >= 35 Then Call 药名剂量Visible_37_48()
        If shr_Cln_Cbx药名 >= 47 Then Call 药名剂量Visible_49_60()
Exit_Err:
        Exit Sub
Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名8_TextChanged")
        Resume Exit_Err
    End Sub
#End Region


End Class
