' Handles focus leaving two groups of controls on Frm中药处方: the Txt剂量38 to Txt剂量60 controls and the
' Cbx药名1 to Cbx药名34 controls, one handler per control and no gaps in either range. Each handler
' holds no logic of its own and hands its row's controls to a shared routine. A Txt剂量 handler
' always passes the Cbx药名 control of the same row number first and itself second to Leave_颜色,
' while a Cbx药名 handler passes only itself to Leave_重复. Every handler traps any runtime error with
' On Error GoTo, sends the error text and Err.Erl to WriteErr tagged with the form and handler
' name, and resumes at its exit label, so no error leaves the Leave event. The handlers keep no
' state of their own; whatever they read or change belongs to the controls and the two shared
' routines.
Partial Public Class Frm中药处方
    Inherits Form

    ''' <summary>
    ''' The Handles clause is the only wiring between Txt剂量38 and this handler, so renaming the
    ''' control means editing the clause, the two call arguments and the literal log tag together.
    ''' </summary>
    Private Sub Txt剂量38_Leave(sender As Object, e As EventArgs) Handles Txt剂量38.Leave
        ' The unstructured handler covers the whole body, so an error raised anywhere inside the
        ' call below jumps to pErr instead of propagating out of the focus-change event.
        On Error GoTo pErr
        ' Argument order is Cbx药名 first and Txt剂量 second, both with the same row number; a handler
        ' copied for another row must change both indices, or the shared routine would receive
        ' controls from two different rows.
        Leave_颜色(Cbx药名38, Txt剂量38)
' On the normal path control falls through to this label after the call returns, and the sub ends
' without writing anything to the error log.
pExit:  Exit Sub
' The message is Err.Description, a line break, the literal 行号： and Err.Erl; the second argument
' is a literal naming the form and this handler, which is the only way to tell apart entries from
' these otherwise identical handlers.
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量38_Leave")
        ' Resume pExit clears the pending error and continues at the exit label, so after logging,
        ' the focus change completes as if nothing had failed.
        Resume pExit
    End Sub
    ''' <summary>
    ''' Same shape as row 38: Txt剂量39 pairs with Cbx药名39, and the tag in the log string carries 39
    ''' as well.
    ''' </summary>
    Private Sub Txt剂量39_Leave(sender As Object, e As EventArgs) Handles Txt剂量39.Leave
        On Error GoTo pErr
        ' Row 39 passes its own pair, so whatever the shared routine does, it touches only this
        ' row's two controls through these arguments.
        Leave_颜色(Cbx药名39, Txt剂量39)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量39_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量40_Leave(sender As Object, e As EventArgs) Handles Txt剂量40.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名40, Txt剂量40)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量40_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量41_Leave(sender As Object, e As EventArgs) Handles Txt剂量41.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名41, Txt剂量41)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量41_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量42_Leave(sender As Object, e As EventArgs) Handles Txt剂量42.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名42, Txt剂量42)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量42_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量43_Leave(sender As Object, e As EventArgs) Handles Txt剂量43.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名43, Txt剂量43)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量43_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量44_Leave(sender As Object, e As EventArgs) Handles Txt剂量44.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名44, Txt剂量44)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量44_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量45_Leave(sender As Object, e As EventArgs) Handles Txt剂量45.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名45, Txt剂量45)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量45_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量46_Leave(sender As Object, e As EventArgs) Handles Txt剂量46.Leave
        On Error GoTo pErr
        ' Row numbers rise by exactly one per handler from 38 to 60, so each Txt剂量 control in that
        ' range has exactly one Leave handler here.
        Leave_颜色(Cbx药名46, Txt剂量46)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量46_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量47_Leave(sender As Object, e As EventArgs) Handles Txt剂量47.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名47, Txt剂量47)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量47_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量48_Leave(sender As Object, e As EventArgs) Handles Txt剂量48.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名48, Txt剂量48)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量48_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量49_Leave(sender As Object, e As EventArgs) Handles Txt剂量49.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名49, Txt剂量49)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量49_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量50_Leave(sender As Object, e As EventArgs) Handles Txt剂量50.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名50, Txt剂量50)
pExit:  Exit Sub
' The log tag is typed by hand, so a copied handler whose tag was not updated would log its errors
' under another row's name.
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量50_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量51_Leave(sender As Object, e As EventArgs) Handles Txt剂量51.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名51, Txt剂量51)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量51_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量52_Leave(sender As Object, e As EventArgs) Handles Txt剂量52.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名52, Txt剂量52)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量52_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量53_Leave(sender As Object, e As EventArgs) Handles Txt剂量53.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名53, Txt剂量53)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量53_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量54_Leave(sender As Object, e As EventArgs) Handles Txt剂量54.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名54, Txt剂量54)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量54_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量55_Leave(sender As Object, e As EventArgs) Handles Txt剂量55.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名55, Txt剂量55)
pExit:  Exit Sub
' A failure for one row is logged and swallowed, leaving the other rows' handlers and the user's
' next focus move unaffected.
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量55_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量56_Leave(sender As Object, e As EventArgs) Handles Txt剂量56.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名56, Txt剂量56)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量56_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量57_Leave(sender As Object, e As EventArgs) Handles Txt剂量57.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名57, Txt剂量57)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量57_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量58_Leave(sender As Object, e As EventArgs) Handles Txt剂量58.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名58, Txt剂量58)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量58_Leave")
        Resume pExit
    End Sub
    Private Sub Txt剂量59_Leave(sender As Object, e As EventArgs) Handles Txt剂量59.Leave
        On Error GoTo pErr
        Leave_颜色(Cbx药名59, Txt剂量59)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量59_Leave")
        Resume pExit
    End Sub
    ''' <summary>
    ''' Txt剂量60 is the highest Txt剂量 row handled here and ends the run of dose handlers.
    ''' </summary>
    Private Sub Txt剂量60_Leave(sender As Object, e As EventArgs) Handles Txt剂量60.Leave
        On Error GoTo pErr
        ' As in every Txt剂量 handler, the Cbx药名 control of the same row, here 60, goes first.
        Leave_颜色(Cbx药名60, Txt剂量60)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量60_Leave")
        Resume pExit
    End Sub
    ''' <summary>
    ''' The Cbx药名 handlers start here and run from row 1 to row 34; unlike the Txt剂量 handlers they
    ''' pass one control instead of a pair.
    ''' </summary>
    Private Sub Cbx药名1_Leave(sender As Object, e As EventArgs) Handles Cbx药名1.Leave
        On Error GoTo pErr
        ' Leave_重复 receives only the control that lost focus, so anything it checks against other
        ' rows must be reached from inside that routine, not through its arguments.
        Leave_重复(Cbx药名1)
pExit:  Exit Sub
' Same logging format as the Txt剂量 handlers; only the handler name in the tag differs.
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名1_Leave")
        ' Resuming at pExit ends the error state, so the exception never reaches the caller of the
        ' Leave event.
        Resume pExit
    End Sub
    Private Sub Cbx药名2_Leave(sender As Object, e As EventArgs) Handles Cbx药名2.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名2)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名2_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名3_Leave(sender As Object, e As EventArgs) Handles Cbx药名3.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名3)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名3_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名4_Leave(sender As Object, e As EventArgs) Handles Cbx药名4.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名4)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名4_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名5_Leave(sender As Object, e As EventArgs) Handles Cbx药名5.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名5)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名5_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名6_Leave(sender As Object, e As EventArgs) Handles Cbx药名6.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名6)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名6_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名7_Leave(sender As Object, e As EventArgs) Handles Cbx药名7.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名7)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名7_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名8_Leave(sender As Object, e As EventArgs) Handles Cbx药名8.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名8)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名8_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名9_Leave(sender As Object, e As EventArgs) Handles Cbx药名9.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名9)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名9_Leave")
        Resume pExit
    End Sub
    ''' <summary>
    ''' From row 10 on, the control names carry two digits; the Handles clause, argument and tag
    ''' must all change together when a row is added or renamed.
    ''' </summary>
    Private Sub Cbx药名10_Leave(sender As Object, e As EventArgs) Handles Cbx药名10.Leave
        On Error GoTo pErr
        ' With the single-argument call, row 10 passes only Cbx药名10; no Txt剂量 control is involved
        ' in this group.
        Leave_重复(Cbx药名10)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名10_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名11_Leave(sender As Object, e As EventArgs) Handles Cbx药名11.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名11)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名11_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名12_Leave(sender As Object, e As EventArgs) Handles Cbx药名12.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名12)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名12_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名13_Leave(sender As Object, e As EventArgs) Handles Cbx药名13.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名13)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名13_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名14_Leave(sender As Object, e As EventArgs) Handles Cbx药名14.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名14)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名14_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名15_Leave(sender As Object, e As EventArgs) Handles Cbx药名15.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名15)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名15_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名16_Leave(sender As Object, e As EventArgs) Handles Cbx药名16.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名16)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名16_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名17_Leave(sender As Object, e As EventArgs) Handles Cbx药名17.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名17)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名17_Leave")
        Resume pExit
    End Sub
    ''' <summary>
    ''' Each handler installs its own error trap, so an error raised while Leave_重复 runs for row 18
    ''' is logged under Cbx药名18_Leave and not under the control that receives focus next.
    ''' </summary>
    Private Sub Cbx药名18_Leave(sender As Object, e As EventArgs) Handles Cbx药名18.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名18)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名18_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名19_Leave(sender As Object, e As EventArgs) Handles Cbx药名19.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名19)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名19_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名20_Leave(sender As Object, e As EventArgs) Handles Cbx药名20.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名20)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名20_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名21_Leave(sender As Object, e As EventArgs) Handles Cbx药名21.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名21)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名21_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名22_Leave(sender As Object, e As EventArgs) Handles Cbx药名22.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名22)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名22_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名23_Leave(sender As Object, e As EventArgs) Handles Cbx药名23.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名23)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名23_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名24_Leave(sender As Object, e As EventArgs) Handles Cbx药名24.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名24)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名24_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名25_Leave(sender As Object, e As EventArgs) Handles Cbx药名25.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名25)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名25_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名26_Leave(sender As Object, e As EventArgs) Handles Cbx药名26.Leave
        On Error GoTo pErr
        ' The call shape is the same for every Cbx药名 row, so a change to the checks belongs inside
        ' Leave_重复, not in these handlers.
        Leave_重复(Cbx药名26)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名26_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名27_Leave(sender As Object, e As EventArgs) Handles Cbx药名27.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名27)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名27_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名28_Leave(sender As Object, e As EventArgs) Handles Cbx药名28.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名28)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名28_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名29_Leave(sender As Object, e As EventArgs) Handles Cbx药名29.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名29)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名29_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名30_Leave(sender As Object, e As EventArgs) Handles Cbx药名30.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名30)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名30_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名31_Leave(sender As Object, e As EventArgs) Handles Cbx药名31.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名31)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名31_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名32_Leave(sender As Object, e As EventArgs) Handles Cbx药名32.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名32)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名32_Leave")
        Resume pExit
    End Sub
    Private Sub Cbx药名33_Leave(sender As Object, e As EventArgs) Handles Cbx药名33.Leave
        On Error GoTo pErr
        Leave_重复(Cbx药名33)
pExit:  Exit Sub
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名33_Leave")
        Resume pExit
    End Sub
    ''' <summary>
    ''' Cbx药名34 ends the range of Cbx药名 controls given a Leave handler here.
    ''' </summary>
    Private Sub Cbx药名34_Leave(sender As Object, e As EventArgs) Handles Cbx药名34.Leave
        On Error GoTo pErr
        ' As with the other rows, only Cbx药名34 itself is passed, and the handler adds nothing
        ' before or after the call.
        Leave_重复(Cbx药名34)
pExit:  Exit Sub
' The tag names Cbx药名34_Leave so that errors from this last handler can be traced back to this
' row.
pErr:   WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名34_Leave")
        ' Resuming at the exit label is the last step of every handler; it clears the error before
        ' the sub returns.
        Resume pExit
    End Sub
End Class
