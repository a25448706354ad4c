' Passes focus events on numbered controls of Frm中药处方 to one shared routine, Changed_副数_参考, and
' always hands it a Cbx药名 control. Each Cbx药名32 through Cbx药名60 passes itself when it gains focus.
' Each Txt剂量1 through Txt剂量28 passes the Cbx药名 with the same number, so entering either box of
' that number gives the routine the same argument. Every handler follows one error pattern: On
' Error jumps to Err_Renamed, the message goes to WriteErr with a tag naming the form and handler,
' and Resume leaves through Exit_Renamed. The handlers keep no state of their own, and as a
' Partial class they share the form's controls and members.
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Handles clause binds this method to the Enter event of Cbx药名32. WinForms raises Enter
    ''' when the control becomes the form's active control, by mouse or keyboard, and raises it
    ''' again each time focus comes back. So Changed_副数_参考 is called again with the same argument on
    ''' every return, not only on the first visit.
    ''' </summary>
    Private Sub Cbx药名32_Enter(sender As Object, e As EventArgs) Handles Cbx药名32.Enter
        ' On Error GoTo covers the whole method. An exception raised inside Changed_副数_参考 is
        ' caught into the Err object and control jumps to Err_Renamed, so the exception does not
        ' leave this event handler.
        On Error GoTo Err_Renamed
        ' The control is named directly rather than taken from sender. The argument therefore does
        ' not depend on which event raised the call or on casting sender.
        Changed_副数_参考(Cbx药名32)
' Exit_Renamed is the single exit point. The normal path falls through to it after the call, and
' the error path reaches it through Resume, so Exit Sub keeps the error block from running after a
' successful call.
Exit_Renamed:
        Exit Sub

' Err.Description holds the exception message. Err.Erl gives the most recent numeric line label
' reached before the error, or 0 when none was reached, and it is written after 行号： on a new line
' joined by vbCrLf.
Err_Renamed:
        ' The second argument to WriteErr is a hardcoded tag of form name and handler name, which
        ' tells log entries apart. When a handler is copied for a new control, this string has to
        ' be edited by hand to match.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名32_Enter")
        ' Resume with a label clears the pending error and continues at Exit_Renamed. The error is
        ' logged once and nothing is rethrown to whatever raised the Enter event.
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名33_Enter(sender As Object, e As EventArgs) Handles Cbx药名33.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名33)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名33_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名34_Enter(sender As Object, e As EventArgs) Handles Cbx药名34.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名34)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名34_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名35_Enter(sender As Object, e As EventArgs) Handles Cbx药名35.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名35)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名35_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Like every name-box handler here, this one differs from the others only in its control
    ''' number, in the Handles clause, in the argument and in the log tag. All three must agree for
    ''' the log to point at the right control.
    ''' </summary>
    Private Sub Cbx药名36_Enter(sender As Object, e As EventArgs) Handles Cbx药名36.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名36)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名36_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名37_Enter(sender As Object, e As EventArgs) Handles Cbx药名37.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名37)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名37_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名38_Enter(sender As Object, e As EventArgs) Handles Cbx药名38.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名38)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名38_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名39_Enter(sender As Object, e As EventArgs) Handles Cbx药名39.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名39)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名39_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名40_Enter(sender As Object, e As EventArgs) Handles Cbx药名40.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名40)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名40_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名41_Enter(sender As Object, e As EventArgs) Handles Cbx药名41.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名41)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名41_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Focus moving straight from one name box to another, for example from Cbx药名41 by Tab, raises
    ''' Enter on Cbx药名42 alone. The routine then runs once, with Cbx药名42.
    ''' </summary>
    Private Sub Cbx药名42_Enter(sender As Object, e As EventArgs) Handles Cbx药名42.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名42)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名42_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名43_Enter(sender As Object, e As EventArgs) Handles Cbx药名43.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名43)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名43_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名44_Enter(sender As Object, e As EventArgs) Handles Cbx药名44.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名44)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名44_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名45_Enter(sender As Object, e As EventArgs) Handles Cbx药名45.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名45)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名45_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名46_Enter(sender As Object, e As EventArgs) Handles Cbx药名46.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名46)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名46_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Each handler is wired by its own Handles clause, with no loop or shared handler. Renaming or
    ''' removing a control on the designer surface means updating the matching method too, or the
    ''' code no longer compiles.
    ''' </summary>
    Private Sub Cbx药名47_Enter(sender As Object, e As EventArgs) Handles Cbx药名47.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名47)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名47_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名48_Enter(sender As Object, e As EventArgs) Handles Cbx药名48.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名48)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名48_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名49_Enter(sender As Object, e As EventArgs) Handles Cbx药名49.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名49)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名49_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' An error inside the shared routine while entering Cbx药名50 is logged with the tag for
    ''' Cbx药名50_Enter, not the routine's own name. The log therefore shows which control's focus led
    ''' to the failure.
    ''' </summary>
    Private Sub Cbx药名50_Enter(sender As Object, e As EventArgs) Handles Cbx药名50.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名50)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名50_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名51_Enter(sender As Object, e As EventArgs) Handles Cbx药名51.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名51)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名51_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名52_Enter(sender As Object, e As EventArgs) Handles Cbx药名52.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名52)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名52_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名53_Enter(sender As Object, e As EventArgs) Handles Cbx药名53.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名53)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名53_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Cbx药名54 passes itself, the same pattern as every handler numbered 32 to 60. Only the dose
    ''' handlers below pass a different control from the one that raised the event.
    ''' </summary>
    Private Sub Cbx药名54_Enter(sender As Object, e As EventArgs) Handles Cbx药名54.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名54)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名54_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名55_Enter(sender As Object, e As EventArgs) Handles Cbx药名55.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名55)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名55_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名56_Enter(sender As Object, e As EventArgs) Handles Cbx药名56.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名56)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名56_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名57_Enter(sender As Object, e As EventArgs) Handles Cbx药名57.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名57)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名57_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名58_Enter(sender As Object, e As EventArgs) Handles Cbx药名58.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名58)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名58_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Cbx药名59_Enter(sender As Object, e As EventArgs) Handles Cbx药名59.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名59)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名59_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Cbx药名60 is the highest-numbered name box handled here. A higher number needs its own method
    ''' with its own Handles clause, argument and log tag.
    ''' </summary>
    Private Sub Cbx药名60_Enter(sender As Object, e As EventArgs) Handles Cbx药名60.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名60)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名60_Enter")
        Resume Exit_Renamed
    End Sub

    ''' <summary>
    ''' From here on, each Txt剂量n Enter handler passes Cbx药名n, not the text box that raised the
    ''' event. For example, tabbing into Txt剂量5 calls Changed_副数_参考(Cbx药名5), exactly as entering
    ''' Cbx药名5 would.
    ''' </summary>
    Private Sub Txt剂量1_Enter(sender As Object, e As EventArgs) Handles Txt剂量1.Enter
        On Error GoTo Err_Renamed
        ' Passing the name control keeps the routine's argument of one kind. The dose box itself
        ' is never handed to Changed_副数_参考.
        Changed_副数_参考(Cbx药名1)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        ' The tag names Txt剂量1_Enter even though the argument was Cbx药名1. A failure reached
        ' through the dose box is therefore logged under the dose handler, which separates it from
        ' failures reached through the name box.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量1_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量2_Enter(sender As Object, e As EventArgs) Handles Txt剂量2.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名2)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量2_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量3_Enter(sender As Object, e As EventArgs) Handles Txt剂量3.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名3)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量3_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量4_Enter(sender As Object, e As EventArgs) Handles Txt剂量4.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名4)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量4_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量5_Enter(sender As Object, e As EventArgs) Handles Txt剂量5.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名5)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量5_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Moving focus from Cbx药名6 into Txt剂量6 raises Enter twice, once for each control.
    ''' Changed_副数_参考 then receives Cbx药名6 on both calls.
    ''' </summary>
    Private Sub Txt剂量6_Enter(sender As Object, e As EventArgs) Handles Txt剂量6.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名6)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量6_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量7_Enter(sender As Object, e As EventArgs) Handles Txt剂量7.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名7)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量7_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量8_Enter(sender As Object, e As EventArgs) Handles Txt剂量8.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名8)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量8_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量9_Enter(sender As Object, e As EventArgs) Handles Txt剂量9.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名9)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量9_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' The number in the method name, the Handles clause and the passed control must all match. If
    ''' Txt剂量10 passed Cbx药名11, it would compile and run but give the routine the wrong numbered
    ''' control.
    ''' </summary>
    Private Sub Txt剂量10_Enter(sender As Object, e As EventArgs) Handles Txt剂量10.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名10)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量10_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量11_Enter(sender As Object, e As EventArgs) Handles Txt剂量11.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名11)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量11_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量12_Enter(sender As Object, e As EventArgs) Handles Txt剂量12.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名12)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量12_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Txt剂量13 follows the same mapping, passing Cbx药名13. An error is logged under its own tag, and
    ''' Resume ends the method without rethrowing.
    ''' </summary>
    Private Sub Txt剂量13_Enter(sender As Object, e As EventArgs) Handles Txt剂量13.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名13)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量13_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量14_Enter(sender As Object, e As EventArgs) Handles Txt剂量14.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名14)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量14_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量15_Enter(sender As Object, e As EventArgs) Handles Txt剂量15.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名15)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量15_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量16_Enter(sender As Object, e As EventArgs) Handles Txt剂量16.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名16)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量16_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量17_Enter(sender As Object, e As EventArgs) Handles Txt剂量17.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名17)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量17_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量18_Enter(sender As Object, e As EventArgs) Handles Txt剂量18.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名18)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量18_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Because Enter runs before any text is typed, Txt剂量19 reaches the shared routine before the
    ''' user edits the dose. Any value the routine reads from the form at this point is the value
    ''' from before the edit.
    ''' </summary>
    Private Sub Txt剂量19_Enter(sender As Object, e As EventArgs) Handles Txt剂量19.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名19)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量19_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量20_Enter(sender As Object, e As EventArgs) Handles Txt剂量20.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名20)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量20_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量21_Enter(sender As Object, e As EventArgs) Handles Txt剂量21.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名21)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量21_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量22_Enter(sender As Object, e As EventArgs) Handles Txt剂量22.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名22)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量22_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量23_Enter(sender As Object, e As EventArgs) Handles Txt剂量23.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名23)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量23_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量24_Enter(sender As Object, e As EventArgs) Handles Txt剂量24.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名24)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量24_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Txt剂量25 pairs with Cbx药名25 by the same number. It keeps the same error block, so a failure
    ''' here leaves focus in the dose box and does not stop the form.
    ''' </summary>
    Private Sub Txt剂量25_Enter(sender As Object, e As EventArgs) Handles Txt剂量25.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名25)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量25_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量26_Enter(sender As Object, e As EventArgs) Handles Txt剂量26.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名26)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量26_Enter")
        Resume Exit_Renamed
    End Sub
    Private Sub Txt剂量27_Enter(sender As Object, e As EventArgs) Handles Txt剂量27.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名27)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量27_Enter")
        Resume Exit_Renamed
    End Sub
    ''' <summary>
    ''' Txt剂量28 is the last dose handler here and pairs with Cbx药名28. The dose handlers cover
    ''' numbers 1 through 28 and the name handlers cover 32 through 60, so no number gets both kinds
    ''' of handler in this class part.
    ''' </summary>
    Private Sub Txt剂量28_Enter(sender As Object, e As EventArgs) Handles Txt剂量28.Enter
        On Error GoTo Err_Renamed
        Changed_副数_参考(Cbx药名28)
Exit_Renamed:
        Exit Sub

Err_Renamed:
        ' As in every handler above, the tag text must be edited when this block is copied for a
        ' new dose box. Otherwise the log would name Txt剂量28_Enter for errors raised elsewhere.
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Txt剂量28_Enter")
        Resume Exit_Renamed
    End Sub


End Class
