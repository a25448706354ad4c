' Responds to text edits in the 药名 combo boxes Cbx药名9 through Cbx药名44. Each edit first passes the
' edited box to Changed_副数_参考, then compares the item count of Cln_Cbx药名 with fixed thresholds and
' calls the matching 药名剂量Visible_ methods. The thresholds tested shrink as the box number rises:
' boxes 9–12 test 11, 23, 35 and 47; boxes 13–24 test 23, 35 and 47; boxes 25–36 test 35 and 47;
' boxes 37–44 test only 47. Handlers for boxes 9–36 also store the count in the shared field
' shr_Cln_Cbx药名 before testing it. Every handler logs any runtime error through WriteErr with its
' own name and returns without rethrowing.
Imports System.ComponentModel
Imports 针灸系统.vbp医学数据
Imports 针灸系统.公用模块

Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for Cbx药名9. The handlers for boxes 10, 11 and 12 have the same body, so any change
    ''' to the threshold logic here has to be repeated in those three handlers.
    ''' </summary>
    Private Sub Cbx药名9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名9.TextChanged
        ' Unstructured error handling: an error raised anywhere below jumps to subErr, including
        ' one from Changed_副数_参考 or from a 药名剂量Visible_ call. The remaining visibility calls for
        ' this edit are then skipped.
        On Error GoTo subErr
        ' Runs before the count is read. If Changed_副数_参考 alters Cln_Cbx药名, the thresholds below
        ' therefore see the updated count.
        Changed_副数_参考(Cbx药名9)

        ' The count goes into shr_Cln_Cbx药名, a field outside this method. The value written by the
        ' most recent handler for boxes 9 through 36 stays there after it returns. Handlers for
        ' boxes 37–44 never refresh it.
        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        ' The four tests are independent If blocks, not ElseIf, so every threshold that is met
        ' makes its call, in ascending order. For example, a count of 30 meets 11 and 23 but not
        ' 35, so 药名剂量Visible_13_24 and then 药名剂量Visible_25_36 run. A count of 10 triggers nothing.
        If shr_Cln_Cbx药名 >= 11 Then
            药名剂量Visible_13_24()
        End If
        ' Thresholds step by 12 (11, 23, 35, 47), the same step as the 12-number span in each
        ' called method's name.
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        ' A count of exactly 35 makes this the highest branch taken: the first three methods run,
        ' and 药名剂量Visible_49_60 does not.
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        ' A count of 47 or more reaches every branch, so all four methods run on each text change.
        ' There is no upper bound, so a count far above 47 behaves the same as 47.
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
' Both the normal path and the error path leave through this label, so no exception propagates
' back to the WinForms event dispatch.
subExit:
        Exit Sub
subErr:
        ' The message joins Err.Description and Err.Erl under the 行号 label. The second argument
        ' names the form and this handler, which tells entries from the many near-identical
        ' handlers apart in the log.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名9_TextChanged")
        ' Clears the active error and leaves through the shared exit label instead of retrying the
        ' failed statement.
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same four-threshold body as the Cbx药名9 handler; only the box passed to Changed_副数_参考 and the
    ''' logged name differ.
    ''' </summary>
    Private Sub Cbx药名10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名10.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名10)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then
            药名剂量Visible_13_24()
        End If
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        ' The logged name must match this handler. Copying a handler without updating this string
        ' files its errors under another handler's name.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名10_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same four-threshold body as the Cbx药名9 handler, applied to Cbx药名11.
    ''' </summary>
    Private Sub Cbx药名11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名11.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名11)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then
            药名剂量Visible_13_24()
        End If
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名11_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Last of the four-threshold handlers. From box 13 onward the test at 11 is no longer made.
    ''' </summary>
    Private Sub Cbx药名12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名12.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名12)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count
        If shr_Cln_Cbx药名 >= 11 Then
            药名剂量Visible_13_24()
        End If
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名12_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' From box 13 onward the test at 11 is dropped, so edits in boxes 13–24 never call
    ''' 药名剂量Visible_13_24. Only the three higher thresholds are checked.
    ''' </summary>
    Private Sub Cbx药名13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名13.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名13)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        ' Example: with 40 items, 40 ≥ 23 and 40 ≥ 35 but 40 < 47, so 药名剂量Visible_25_36 runs and
        ' then 药名剂量Visible_37_48.
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名13_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler.
    ''' </summary>
    Private Sub Cbx药名14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名14.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名14)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        ' A count of 22 or less leaves every visibility method uncalled for an edit in this box;
        ' only Changed_副数_参考 has run.
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名14_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名15.
    ''' </summary>
    Private Sub Cbx药名15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名15.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名15)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名15_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名16.
    ''' </summary>
    Private Sub Cbx药名16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名16.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名16)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名16_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名17.
    ''' </summary>
    Private Sub Cbx药名17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名17.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名17)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名17_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名18.
    ''' </summary>
    Private Sub Cbx药名18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名18.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名18)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名18_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名19.
    ''' </summary>
    Private Sub Cbx药名19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名19.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名19)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名19_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名20.
    ''' </summary>
    Private Sub Cbx药名20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名20.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名20)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名20_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名21.
    ''' </summary>
    Private Sub Cbx药名21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名21.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名21)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名21_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same three-threshold body as the Cbx药名13 handler, applied to Cbx药名22.
    ''' </summary>
    Private Sub Cbx药名22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名22.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名22)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名22_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Box 23's handler uses the same thresholds as the rest of its group; none of the threshold
    ''' values depend on the box number.
    ''' </summary>
    Private Sub Cbx药名23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名23.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名23)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        ' The 23 here is the shared count threshold, not this box's number. A count of 23 calls
        ' 药名剂量Visible_25_36 whichever of boxes 13–24 was edited.
        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名23_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Last of the three-threshold handlers. Box 25 onward drops the test at 23 as well.
    ''' </summary>
    Private Sub Cbx药名24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名24.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名24)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 23 Then
            药名剂量Visible_25_36()
        End If
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名24_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Boxes 25–36 leave out the test at 23 too, so only the checks at 35 and 47 remain.
    ''' </summary>
    Private Sub Cbx药名25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名25.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名25)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        ' Example: a count of 34 calls nothing, 35 calls only 药名剂量Visible_37_48, and 50 calls
        ' 药名剂量Visible_37_48 followed by 药名剂量Visible_49_60.
        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名25_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler.
    ''' </summary>
    Private Sub Cbx药名26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名26.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名26)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名26_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名27.
    ''' </summary>
    Private Sub Cbx药名27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名27.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名27)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名27_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名28.
    ''' </summary>
    Private Sub Cbx药名28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名28.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名28)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名28_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名29.
    ''' </summary>
    Private Sub Cbx药名29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名29.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名29)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名29_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名30.
    ''' </summary>
    Private Sub Cbx药名30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名30.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名30)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名30_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名31.
    ''' </summary>
    Private Sub Cbx药名31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名31.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名31)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名31_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名32.
    ''' </summary>
    Private Sub Cbx药名32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名32.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名32)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名32_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名33.
    ''' </summary>
    Private Sub Cbx药名33_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名33.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名33)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名33_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same two-threshold body as the Cbx药名25 handler, applied to Cbx药名34.
    ''' </summary>
    Private Sub Cbx药名34_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名34.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名34)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名34_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Box 35's handler tests ≥ 35 like its neighbours. An edit here at a count of exactly 35 calls
    ''' 药名剂量Visible_37_48 and nothing else.
    ''' </summary>
    Private Sub Cbx药名35_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名35.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名35)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名35_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Last handler that writes shr_Cln_Cbx药名. The handlers for boxes 37–44 below read the count
    ''' directly.
    ''' </summary>
    Private Sub Cbx药名36_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名36.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名36)

        shr_Cln_Cbx药名 = Cln_Cbx药名.Count

        If shr_Cln_Cbx药名 >= 35 Then
            药名剂量Visible_37_48()
        End If
        If shr_Cln_Cbx药名 >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名36_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Boxes 37–44 test Cln_Cbx药名.Count directly and never store it in shr_Cln_Cbx药名. Edits in
    ''' these boxes leave that field at whatever an earlier handler last wrote.
    ''' </summary>
    Private Sub Cbx药名37_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名37.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名37)

        ' Only one test remains. A count of 46 or less does nothing beyond Changed_副数_参考, while 47
        ' or more calls 药名剂量Visible_49_60.
        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名37_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler.
    ''' </summary>
    Private Sub Cbx药名38_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名38.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名38)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名38_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler, applied to Cbx药名39.
    ''' </summary>
    Private Sub Cbx药名39_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名39.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名39)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名39_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler, applied to Cbx药名40.
    ''' </summary>
    Private Sub Cbx药名40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名40.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名40)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名40_TextChanged")
        Resume subExit
    End Sub
    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler, applied to Cbx药名41.
    ''' </summary>
    Private Sub Cbx药名41_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名41.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名41)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名41_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler, applied to Cbx药名42.
    ''' </summary>
    Private Sub Cbx药名42_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名42.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名42)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名42_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler, applied to Cbx药名43.
    ''' </summary>
    Private Sub Cbx药名43_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名43.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名43)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名43_TextChanged")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Same single-threshold body as the Cbx药名37 handler. Errors from Changed_副数_参考 or
    ''' 药名剂量Visible_49_60 are logged under this handler's name.
    ''' </summary>
    Private Sub Cbx药名44_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名44.TextChanged
        On Error GoTo subErr

        Changed_副数_参考(Cbx药名44)

        If Cln_Cbx药名.Count >= 47 Then
            药名剂量Visible_49_60()
        End If
subExit:
        Exit Sub
subErr:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名44_TextChanged")
        Resume subExit
    End Sub

End Class
