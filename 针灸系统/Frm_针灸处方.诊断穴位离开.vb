' Leave handlers for the diagnosis, acupoint, method, needle-retention, exercise and day/hour
' inputs, each handing its control to a shared helper for that kind of box. Rows are paired by
' their trailing digit, so acupoint box n always goes out with method box n, and day box n with
' hour box n and label Lbl开穴显示n. The day and hour handlers also call Sum_费用 after the row helper,
' except in row 1, where the call depends on whether Cmd添加_开穴 is visible. Every handler uses the
' same error path: On Error jumps to L1, WriteErr logs the error with a fixed source tag, and
' Resume L0 leaves the sub.
Imports System.Data.OleDb
Imports vbpDalleRix

Partial Public Class Frm_针灸处方
    Inherits Form

    ''' <summary>
    ''' Cmb中医诊断1 to 3 all pass themselves to the single Cmb中医诊断_Leave, so behaviour for the three
    ''' boxes is changed in one place; the handler itself only adds error capture.
    ''' </summary>
    Private Sub Cmb中医诊断1_Leave(sender As Object, e As EventArgs) Handles Cmb中医诊断1.Leave
        ' An error raised here or inside the called helper jumps to L1 instead of escaping the
        ' Leave event.
        On Error GoTo L1
        Call Cmb中医诊断_Leave(Cmb中医诊断1)

' L0 is the common exit. The error path resumes here, so the sub always ends through Exit Sub and
' never falls into L1.
L0:     Exit Sub
' The log text joins Err.Description, a line break and Err.Erl, and the second argument names the
' form and handler as a literal. A copied handler must have this tag edited too, or the log will
' name the wrong box.
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb中医诊断1_Leave")
        ' Resume L0 clears the error and exits, so any call after the failing one is skipped.
        Resume L0
    End Sub
    Private Sub Cmb中医诊断2_Leave(sender As Object, e As EventArgs) Handles Cmb中医诊断2.Leave
        On Error GoTo L1
        Call Cmb中医诊断_Leave(Cmb中医诊断2)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb中医诊断2_Leave")
        Resume L0
    End Sub
    Private Sub Cmb中医诊断3_Leave(sender As Object, e As EventArgs) Handles Cmb中医诊断3.Leave
        On Error GoTo L1
        Call Cmb中医诊断_Leave(Cmb中医诊断3)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb中医诊断3_Leave")
        Resume L0
    End Sub

    ''' <summary>
    ''' Same pattern as the 中医 boxes, but Cmb西医诊断1 to 3 go to Cmb西医诊断_Leave.
    ''' </summary>
    Private Sub Cmb西医诊断1_Leave(sender As Object, e As EventArgs) Handles Cmb西医诊断1.Leave
        On Error GoTo L1
        Call Cmb西医诊断_Leave(Cmb西医诊断1)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb西医诊断1_Leave")
        Resume L0
    End Sub
    Private Sub Cmb西医诊断2_Leave(sender As Object, e As EventArgs) Handles Cmb西医诊断2.Leave
        On Error GoTo L1
        Call Cmb西医诊断_Leave(Cmb西医诊断2)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb西医诊断2_Leave")
        Resume L0
    End Sub
    Private Sub Cmb西医诊断3_Leave(sender As Object, e As EventArgs) Handles Cmb西医诊断3.Leave
        On Error GoTo L1
        Call Cmb西医诊断_Leave(Cmb西医诊断3)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb西医诊断3_Leave")
        Resume L0
    End Sub

    ''' <summary>
    ''' Leaving acupoint box n first calls Cmb方法_Leave with method box n and acupoint box n, then
    ''' Cmb穴位_Leave with the acupoint box alone; Cmb穴位3, for example, is always paired with Cmb方法3.
    ''' </summary>
    Private Sub Cmb穴位1_Leave(sender As Object, e As EventArgs) Handles Cmb穴位1.Leave
        On Error GoTo L1
        ' If the method helper raises an error, control goes to L1 and Cmb穴位_Leave is not reached
        ' on this exit.
        Call Cmb方法_Leave(Cmb方法1, Cmb穴位1)
        Call Cmb穴位_Leave(Cmb穴位1)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位1_Leave")
        Resume L0
    End Sub
    Private Sub Cmb穴位2_Leave(sender As Object, e As EventArgs) Handles Cmb穴位2.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法2, Cmb穴位2)
        Call Cmb穴位_Leave(Cmb穴位2)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位2_Leave")
        Resume L0
    End Sub
    Private Sub Cmb穴位3_Leave(sender As Object, e As EventArgs) Handles Cmb穴位3.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法3, Cmb穴位3)
        Call Cmb穴位_Leave(Cmb穴位3)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位3_Leave")
        Resume L0
    End Sub
    Private Sub Cmb穴位4_Leave(sender As Object, e As EventArgs) Handles Cmb穴位4.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法4, Cmb穴位4)
        Call Cmb穴位_Leave(Cmb穴位4)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位4_Leave")
        Resume L0
    End Sub
    Private Sub Cmb穴位5_Leave(sender As Object, e As EventArgs) Handles Cmb穴位5.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法5, Cmb穴位5)
        Call Cmb穴位_Leave(Cmb穴位5)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位5_Leave")
        Resume L0
    End Sub
    ''' <summary>
    ''' Rows 4 to 8 repeat the same two calls in the same order; only the digit in the control names
    ''' and the log tag changes.
    ''' </summary>
    Private Sub Cmb穴位6_Leave(sender As Object, e As EventArgs) Handles Cmb穴位6.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法6, Cmb穴位6)
        Call Cmb穴位_Leave(Cmb穴位6)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位6_Leave")
        Resume L0
    End Sub
    Private Sub Cmb穴位7_Leave(sender As Object, e As EventArgs) Handles Cmb穴位7.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法7, Cmb穴位7)
        Call Cmb穴位_Leave(Cmb穴位7)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位7_Leave")
        Resume L0
    End Sub
    Private Sub Cmb穴位8_Leave(sender As Object, e As EventArgs) Handles Cmb穴位8.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法8, Cmb穴位8)
        Call Cmb穴位_Leave(Cmb穴位8)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位8_Leave")
        Resume L0
    End Sub

    ''' <summary>
    ''' Leaving method box n makes the same Cmb方法_Leave call with the same pair as leaving acupoint
    ''' box n, so either box in a row runs that helper. Only the method box is then passed to
    ''' Leave_方法背景前景颜色.
    ''' </summary>
    Private Sub Cmb方法1_Leave(sender As Object, e As EventArgs) Handles Cmb方法1.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法1, Cmb穴位1)
        ' This runs after Cmb方法_Leave, so it sees the method box as that helper left it.
        Call Leave_方法背景前景颜色(Cmb方法1)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法1_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法2_Leave(sender As Object, e As EventArgs) Handles Cmb方法2.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法2, Cmb穴位2)
        Call Leave_方法背景前景颜色(Cmb方法2)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法2_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法3_Leave(sender As Object, e As EventArgs) Handles Cmb方法3.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法3, Cmb穴位3)
        Call Leave_方法背景前景颜色(Cmb方法3)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法3_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法4_Leave(sender As Object, e As EventArgs) Handles Cmb方法4.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法4, Cmb穴位4)
        Call Leave_方法背景前景颜色(Cmb方法4)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法4_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法5_Leave(sender As Object, e As EventArgs) Handles Cmb方法5.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法5, Cmb穴位5)
        Call Leave_方法背景前景颜色(Cmb方法5)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法5_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法6_Leave(sender As Object, e As EventArgs) Handles Cmb方法6.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法6, Cmb穴位6)
        Call Leave_方法背景前景颜色(Cmb方法6)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法6_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法7_Leave(sender As Object, e As EventArgs) Handles Cmb方法7.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法7, Cmb穴位7)
        Call Leave_方法背景前景颜色(Cmb方法7)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法7_Leave")
        Resume L0
    End Sub
    Private Sub Cmb方法8_Leave(sender As Object, e As EventArgs) Handles Cmb方法8.Leave
        On Error GoTo L1
        Call Cmb方法_Leave(Cmb方法8, Cmb穴位8)
        Call Leave_方法背景前景颜色(Cmb方法8)

L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法8_Leave")
        Resume L0
    End Sub

    ''' <summary>
    ''' Cmb留针时间 and Cmb功能锻炼 belong to no row and are only passed to Leave_背景前景颜色.
    ''' </summary>
    Private Sub Cmb留针时间_Leave(sender As Object, e As EventArgs) Handles Cmb留针时间.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Cmb留针时间)
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb留针时间_Leave")
        Resume L0
    End Sub
    Private Sub Cmb功能锻炼_Leave(sender As Object, e As EventArgs) Handles Cmb功能锻炼.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Cmb功能锻炼)
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Cmb功能锻炼_Leave")
        Resume L0
    End Sub

    ''' <summary>
    ''' Day box 1 passes itself to Leave_背景前景颜色, then calls Txt天_时_Leave with its own text and with
    ''' hour box 1 and Lbl开穴显示1 as controls.
    ''' </summary>
    Private Sub Txt天1_Leave(sender As Object, e As EventArgs) Handles Txt天1.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天1)
        Call Txt天_时_Leave(Txt天1.Text, Txt时1, Lbl开穴显示1)
        ' Row 1 alone makes the cost update conditional. Sum_费用 runs only while Cmd添加_开穴 is
        ' hidden; while it is visible, leaving Txt天1 updates the row but not the total.
        If Cmd添加_开穴.Visible = False Then
            Call Sum_费用()
        End If
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天1_Leave")
        Resume L0
    End Sub
    ''' <summary>
    ''' Day rows 2 to 7 call Sum_费用 on every exit, with no check of Cmd添加_开穴.
    ''' </summary>
    Private Sub Txt天2_Leave(sender As Object, e As EventArgs) Handles Txt天2.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天2)
        Call Txt天_时_Leave(Txt天2.Text, Txt时2, Lbl开穴显示2)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天2_Leave")
        Resume L0
    End Sub
    Private Sub Txt天3_Leave(sender As Object, e As EventArgs) Handles Txt天3.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天3)
        Call Txt天_时_Leave(Txt天3.Text, Txt时3, Lbl开穴显示3)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天3_Leave")
        Resume L0
    End Sub
    Private Sub Txt天4_Leave(sender As Object, e As EventArgs) Handles Txt天4.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天4)
        Call Txt天_时_Leave(Txt天4.Text, Txt时4, Lbl开穴显示4)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天4_Leave")
        Resume L0
    End Sub
    Private Sub Txt天5_Leave(sender As Object, e As EventArgs) Handles Txt天5.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天5)
        Call Txt天_时_Leave(Txt天5.Text, Txt时5, Lbl开穴显示5)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天5_Leave")
        Resume L0
    End Sub
    Private Sub Txt天6_Leave(sender As Object, e As EventArgs) Handles Txt天6.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天6)
        Call Txt天_时_Leave(Txt天6.Text, Txt时6, Lbl开穴显示6)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天6_Leave")
        Resume L0
    End Sub
    Private Sub Txt天7_Leave(sender As Object, e As EventArgs) Handles Txt天7.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt天7)
        ' The order is the same in every day handler: colour call, then row helper, then total, so
        ' Sum_费用 runs after Txt天_时_Leave has handled the row.
        Call Txt天_时_Leave(Txt天7.Text, Txt时7, Lbl开穴显示7)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt天7_Leave")
        Resume L0
    End Sub

    ''' <summary>
    ''' The hour handler mirrors the day handler. It reads the day text from Txt天1 and passes itself
    ''' as the hour control, so leaving either box in a row calls Txt天_时_Leave with the same
    ''' arguments.
    ''' </summary>
    Private Sub Txt时1_Leave(sender As Object, e As EventArgs) Handles Txt时1.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt时1)
        Call Txt天_时_Leave(Txt天1.Text, Txt时1, Lbl开穴显示1)
        ' Same condition as in Txt天1_Leave. Both row-1 handlers must keep the same test, or the
        ' total would update on leaving one box of the row but not the other.
        If Cmd添加_开穴.Visible = False Then
            Call Sum_费用()
        End If
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt时1_Leave")
        Resume L0
    End Sub
    ''' <summary>
    ''' Hour rows 2 onward call Sum_费用 without checking Cmd添加_开穴, like day rows 2 to 7.
    ''' </summary>
    Private Sub Txt时2_Leave(sender As Object, e As EventArgs) Handles Txt时2.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt时2)
        Call Txt天_时_Leave(Txt天2.Text, Txt时2, Lbl开穴显示2)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt时2_Leave")
        Resume L0
    End Sub
    Private Sub Txt时3_Leave(sender As Object, e As EventArgs) Handles Txt时3.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt时3)
        Call Txt天_时_Leave(Txt天3.Text, Txt时3, Lbl开穴显示3)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt时3_Leave")
        Resume L0
    End Sub
    Private Sub Txt时4_Leave(sender As Object, e As EventArgs) Handles Txt时4.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt时4)
        Call Txt天_时_Leave(Txt天4.Text, Txt时4, Lbl开穴显示4)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt时4_Leave")
        Resume L0
    End Sub
    Private Sub Txt时5_Leave(sender As Object, e As EventArgs) Handles Txt时5.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt时5)
        Call Txt天_时_Leave(Txt天5.Text, Txt时5, Lbl开穴显示5)
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt时5_Leave")
        Resume L0
    End Sub
    Private Sub Txt时6_Leave(sender As Object, e As EventArgs) Handles Txt时6.Leave
        On Error GoTo L1
        Call Leave_背景前景颜色(Txt时6)
        Call Txt天_时_Leave(Txt天6.Text, Txt时6, Lbl开穴显示6)
        ' Like the other hour handlers after row 1, this recomputes the total every time, even
        ' when the row helper changed nothing.
        Call Sum_费用()
L0:     Exit Sub
L1:     WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Txt时6_Leave")
        Resume L0
    End Sub
End Class
