' Forwards focus events from the form's numbered combo boxes to two shared routines: leaving any
' of boxes 35 through 60 passes that box to Leave_重复, and entering any of boxes 1 through 31
' passes that box to Changed_副数_参考. Each handler makes that single call inside the same
' unstructured error trap, which sends the error description and Err.Erl to WriteErr with a
' context string naming the form and the handler, then returns normally. The handlers keep no
' state of their own, so every effect comes from the two shared routines, which run synchronously
' on the UI thread while focus is changing. No handler reads sender, so each one relies on its
' Handles clause and its argument naming the same box.
Imports System
Imports System.Data.SqlClient
Imports vbpDalleRix
Imports 针灸系统.公用模块

Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form


#Region "事件"

    ''' <summary>
    ''' The Handles clause binds this method to the Leave event of Cbx药名35, which requires that box
    ''' to be a WithEvents member of the form. The box is passed by name rather than taken from
    ''' sender, so a copied handler must change the Handles clause, the argument and the log text
    ''' together, or it will quietly check or report the wrong box.
    ''' </summary>
    Private Sub Cbx药名35_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名35.Leave
        ' On Error GoTo stays active for the rest of this procedure and also catches errors raised
        ' inside Leave_重复 that it does not handle itself. A failure there is therefore logged here
        ' instead of propagating out of the WinForms event dispatch.
        On Error GoTo 退出
        ' All of the handler's work is this one call. Leave fires whenever focus moves off the
        ' box, whether by Tab, by a mouse click or by code focusing another control, so Leave_重复
        ' runs even when the box's text was not edited.
        Leave_重复(Cbx药名35)
出口:
        ' Exit Sub stops normal flow from falling through into the 退出 label below; without it,
        ' every successful Leave would also write a log entry built from an empty Err.
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名35_Leave")
        ' Resume 出口 clears Err and continues at the 出口 label, so the event returns normally after
        ' logging and nothing is raised to the caller. Any work Leave_重复 finished before the error
        ' is kept, not rolled back.
        Resume 出口
    End Sub

    ''' <summary>
    ''' This handler has the same shape for box 36; only the Handles target, the argument and the
    ''' context string differ, and all three must stay in step.
    ''' </summary>
    Private Sub Cbx药名36_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名36.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名36)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名36_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名37_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名37.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名37)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名37_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' Box 38 has no Enter handler in this file, so among boxes 35 through 60 only leaving the box
    ''' triggers shared processing here.
    ''' </summary>
    Private Sub Cbx药名38_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名38.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名38)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名38_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名39_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名39.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名39)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名39_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' Renaming or deleting Cbx药名40 in the designer breaks compilation of this Handles clause, so
    ''' control changes and handler changes have to go together.
    ''' </summary>
    Private Sub Cbx药名40_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名40.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名40)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名40_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名41_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名41.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名41)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名41_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名42_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名42.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名42)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名42_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名43_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名43.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名43)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名43_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' The error trap covers only this call; an error thrown later by other Leave-related handling
    ''' is not caught by this procedure.
    ''' </summary>
    Private Sub Cbx药名44_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名44.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名44)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名44_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名45_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名45.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名45)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名45_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名46_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名46.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名46)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名46_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名47_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名47.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名47)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名47_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名48_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名48.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名48)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名48_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名49_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名49.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名49)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名49_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' The literal in the WriteErr call identifies box 50. Logs are told apart only by this text,
    ''' so a copy-paste mismatch would point a maintainer at the wrong box.
    ''' </summary>
    Private Sub Cbx药名50_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名50.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名50)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名50_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名51_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名51.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名51)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名51_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名52_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名52.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名52)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名52_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名53_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名53.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名53)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名53_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名54_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名54.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名54)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名54_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名55_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名55.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名55)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名55_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' Leave_重复 receives the control itself, not its text, so it can read or change any of the
    ''' box's properties during the focus change.
    ''' </summary>
    Private Sub Cbx药名56_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名56.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名56)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名56_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名57_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名57.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名57)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名57_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名58_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名58.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名58)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名58_Leave")
        Resume 出口
    End Sub

    Private Sub Cbx药名59_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名59.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名59)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名59_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' This is the last Leave handler: boxes 35 through 60 give 26 of them. Boxes 32 to 34 get
    ''' neither a Leave nor an Enter handler in this file.
    ''' </summary>
    Private Sub Cbx药名60_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名60.Leave
        On Error GoTo 退出
        Leave_重复(Cbx药名60)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名60_Leave")
        Resume 出口
    End Sub

    ''' <summary>
    ''' From here the handlers switch to the Enter event and to Changed_副数_参考, covering boxes 1
    ''' through 31. Enter fires as focus arrives, so the routine sees the box as it was before any
    ''' typing in this visit.
    ''' </summary>
    Private Sub Cbx药名1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名1.Enter
        On Error GoTo 退出
        ' Changed_副数_参考 runs before the user can edit the box, so anything it sets on the box is
        ' visible by the time typing starts.
        Changed_副数_参考(Cbx药名1)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名1_Enter")
        ' The context string ends in _Enter rather than _Leave, so log entries separate the two
        ' groups even though the message format is the same.
        Resume 出口
    End Sub

    Private Sub Cbx药名2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名2.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名2)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名2_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名3.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名3)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名3_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名4.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名4)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名4_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名5.Enter
        On Error GoTo 退出
        ' An error inside Changed_副数_参考 is logged and swallowed here, and focus still lands on box
        ' 5; the user gets no message from this handler.
        Changed_副数_参考(Cbx药名5)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名5_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名6.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名6)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名6_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名7.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名7)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名7_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名8.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名8)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名8_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名9_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名9.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名9)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名9_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名10_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名10.Enter
        On Error GoTo 退出
        ' Two-digit boxes follow the same pattern. Each literal, such as Cbx药名10_Enter, is written
        ' out by hand, so it must match the Handles target.
        Changed_副数_参考(Cbx药名10)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名10_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名11_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名11.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名11)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名11_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名12.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名12)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名12_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名13_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名13.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名13)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名13_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名14_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名14.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名14)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名14_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名15_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名15.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名15)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名15_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名16_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名16.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名16)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名16_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名17_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名17.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名17)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名17_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名18_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名18.Enter
        On Error GoTo 退出
        ' Boxes 1 through 31 have no Leave handler in this file, so leaving them triggers nothing
        ' here; only arriving at them calls the shared routine.
        Changed_副数_参考(Cbx药名18)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名18_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名19_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名19.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名19)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名19_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名20_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名20.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名20)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名20_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名21_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名21.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名21)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名21_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名22_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名22.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名22)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名22_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名23_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名23.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名23)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名23_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名24_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名24.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名24)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名24_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名25_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名25.Enter
        On Error GoTo 退出
        ' Moving focus repeatedly between boxes reruns this call on every arrival; any state that
        ' Changed_副数_参考 keeps must tolerate being called again for the same box.
        Changed_副数_参考(Cbx药名25)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名25_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名26_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名26.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名26)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名26_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名27_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名27.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名27)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名27_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名28_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名28.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名28)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名28_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名29_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名29.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名29)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名29_Enter")
        Resume 出口
    End Sub

    Private Sub Cbx药名30_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名30.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名30)
出口:
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名30_Enter")
        Resume 出口
    End Sub

    ''' <summary>
    ''' This is the final Enter handler: boxes 1 through 31 give 31 of them, each following the
    ''' identical trap, log and resume sequence.
    ''' </summary>
    Private Sub Cbx药名31_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx药名31.Enter
        On Error GoTo 退出
        Changed_副数_参考(Cbx药名31)
出口:
        ' The normal exit path and the error path both leave through this Exit Sub; after Resume
        ' 出口 the error has already been cleared.
        Exit Sub
退出: WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "中药处方窗体：Cbx药名31_Enter")
        Resume 出口
    End Sub

#End Region

End Class
