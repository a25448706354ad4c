Imports vb = Microsoft.VisualBasic
Imports 数据操作 = 针灸系统.公用模块.数据操作
Imports System.Data.SqlClient
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows 45 to 60 share this pattern: refresh the reference for the edited herb box, then check
    ''' whether the further rows should be shown.
    ''' </summary>
    Private Sub Cbx药名45_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名45.TextChanged
        ' The active On Error handler also catches errors raised inside the called helpers, so any
        ' failure during this edit is logged under this handler's name.
        On Error GoTo ErrHandle


        ' The reference update runs before the count check. If it raises an error, control jumps
        ' to ErrHandle and the visibility step is skipped for this edit.
        Changed_副数_参考(Cbx药名45)
        ' Not (Count < 47) means Count >= 47. With 46 items nothing happens; with 47 or more,
        ' 药名剂量Visible_49_60 runs. TextChanged fires on every keystroke and whenever code sets
        ' Text, so once the count reaches 47 this call repeats on each further change to this box.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

' Exit Sub here keeps the normal path from falling through into ErrHandle, which would otherwise
' write a log entry with an empty description.
ExitHandle:
        Exit Sub
' Err.Description and Erl must be read here, before Resume runs, because Resume resets the Err
' object and the text would then be empty.
ErrHandle:
        ' The location text is a literal, not taken from the method name, so it must be edited by
        ' hand when a handler is copied to another row or renamed. Erl gives the last numeric line
        ' label reached before the error.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名45_TextChanged")                                     '写入最终错误信息

        ' Resume clears the pending error and leaves through ExitHandle, so the error never
        ' reaches the Windows Forms event loop and the form stays open.
        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Same sequence as row 45. Only the control passed to Changed_副数_参考 and the location text
    ''' differ; the count threshold stays 47 in each of the sixteen handlers for rows 45 to 60.
    ''' </summary>
    Private Sub Cbx药名46_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名46.TextChanged
        ' VB.NET does not allow On Error and Try...Catch in the same method, so moving to
        ' structured handling means replacing this whole pattern, not adding a Try block around
        ' one call.
        On Error GoTo ErrHandle


        ' The box passed is the one named in the Handles clause, so the sender argument always
        ' refers to this same box and is not needed here.
        Changed_副数_参考(Cbx药名46)
        ' The test reads the collection size, not the row number. With Count at 47, an edit in any
        ' of rows 45 to 60 calls 药名剂量Visible_49_60; with Count at 46, none does, whichever row is
        ' edited.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        ' No statement in this handler carries a numeric label, so Erl yields 0 for errors raised
        ' here, and the 行号 part of the message reads 0 until numbered lines are added.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名46_TextChanged")                                     '写入最终错误信息

        ' The handler resumes at ExitHandle rather than using Resume Next, because resuming at the
        ' next statement would run the count check after a failed reference update.
        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Row 47 is handled the same way: the check still uses Cln_Cbx药名.Count, not this row's own
    ''' number.
    ''' </summary>
    Private Sub Cbx药名47_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名47.TextChanged
        On Error GoTo ErrHandle


        ' On Error also catches a .NET exception thrown deep inside Changed_副数_参考 and routes it to
        ' ErrHandle as an Err.
        Changed_副数_参考(Cbx药名47)
        ' Example: if Cln_Cbx药名 holds 60 boxes, 60 < 47 is False, Not gives True, and
        ' 药名剂量Visible_49_60 is called on every change to this box.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        ' The location string names Cbx药名47, matching the Handles clause; the two must agree, or
        ' log entries point at the wrong row.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名47_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Each handler runs only for its own box, so setting Text on several boxes from code runs one
    ''' handler per box, and each one repeats the count test.
    ''' </summary>
    Private Sub Cbx药名48_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名48.TextChanged
        On Error GoTo ErrHandle


        ' Changed_副数_参考 runs on every change to this box, whether or not the count test below
        ' passes.
        Changed_副数_参考(Cbx药名48)
        ' Not (x < 47) gives the same result as x >= 47 for an integer Count, so rewriting it in
        ' either form keeps the behaviour.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        ' If WriteErr itself raises an error here, this handler is already handling one, so that
        ' second error propagates to the caller instead of being logged.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名48_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名49_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名49.TextChanged
        On Error GoTo ErrHandle


        ' This handler refreshes the reference and then may call 药名剂量Visible_49_60.
        Changed_副数_参考(Cbx药名49)
        ' If 药名剂量Visible_49_60 changes the Text of a box in rows 45 to 60, that box's TextChanged
        ' handler runs nested inside this call, with the same count test.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名49_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Handlers for rows 50 to 60 repeat row 49 exactly, so a change to the shared rule, such as
    ''' the threshold 47, has to be made in all sixteen copies.
    ''' </summary>
    Private Sub Cbx药名50_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名50.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名50)
        ' Boundary example: Count = 46 gives 46 < 47 True, and Not makes it False, so there is no
        ' call; Count = 47 gives False, and Not makes it True, so the call runs.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        ' vbCrLf splits the message so the line number sits on its own line beneath the error
        ' text.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名50_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' This method is wired through Handles, so assigning a new control to the WithEvents field
    ''' Cbx药名51 at runtime moves this handler to the new instance automatically.
    ''' </summary>
    Private Sub Cbx药名51_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名51.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名51)
        ' The comparison is evaluated again on each call, so if Cln_Cbx药名 drops below 47 entries,
        ' later edits stop calling the visibility step from here.
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名51_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名52_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名52.TextChanged
        On Error GoTo ErrHandle


        ' Changed_副数_参考 receives the control object itself rather than its text, so it works on
        ' the live box.
        Changed_副数_参考(Cbx药名52)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名52_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名53_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名53.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名53)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名53_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' TextChanged also fires when the user picks an item from the drop-down list, because the
    ''' selection replaces Text, so this handler covers both typing and selecting.
    ''' </summary>
    Private Sub Cbx药名54_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名54.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名54)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名54_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Typing a name of n characters runs this handler n times, each time refreshing the reference
    ''' and, once the count is at least 47, the visibility step.
    ''' </summary>
    Private Sub Cbx药名55_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名55.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名55)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名55_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名56_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名56.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名56)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名56_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名57_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名57.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名57)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名57_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名58_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名58.TextChanged
        On Error GoTo ErrHandle


        ' In all sixteen handlers Changed_副数_参考 comes first; the visibility check never runs
        ' before it.
        Changed_副数_参考(Cbx药名58)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名58_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Cbx药名59_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名59.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名59)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        ' The location string says Cbx药名59, matching the Handles clause above, so the log entry
        ' points at this row.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名59_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Row 60 is the last handler in this set and keeps the same threshold of 47 as rows 45 to 59,
    ''' rather than one tied to its own row.
    ''' </summary>
    Private Sub Cbx药名60_TextChanged(sender As Object, e As EventArgs) Handles Cbx药名60.TextChanged
        On Error GoTo ErrHandle


        Changed_副数_参考(Cbx药名60)
        If Not (Cln_Cbx药名.Count < 47) Then
            药名剂量Visible_49_60()
        End If

ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名60_TextChanged")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Leave fires only when focus moves away from the box, not when Text is set from code, so a
    ''' dose filled in by code is not recoloured by this handler.
    ''' </summary>
    Private Sub Txt剂量1_Leave(sender As Object, e As EventArgs) Handles Txt剂量1.Leave
        ' Leave_颜色 runs under this handler's On Error, so an error inside it is logged under
        ' Txt剂量1_Leave instead of reaching the form's event loop.
        On Error GoTo ErrHandle

        ' The name box passed here must have the same row number as the dose box, because this
        ' pair is all Leave_颜色 receives for the row.
        Leave_颜色(Cbx药名1, Txt剂量1)


ExitHandle:
        Exit Sub
ErrHandle:
        ' The dose row number in the log entry comes from this literal, not from sender, so it
        ' stays correct only while the literal matches the handler.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量1_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Each Leave handler from row 1 to row 37 makes one call with its own name box and dose box;
    ''' the pairing by row number is the only thing that differs.
    ''' </summary>
    Private Sub Txt剂量2_Leave(sender As Object, e As EventArgs) Handles Txt剂量2.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名2, Txt剂量2)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量2_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' In the Windows Forms focus sequence, Leave runs before Validating and Validated, so any
    ''' validation on this box sees the state Leave_颜色 has already set.
    ''' </summary>
    Private Sub Txt剂量3_Leave(sender As Object, e As EventArgs) Handles Txt剂量3.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名3, Txt剂量3)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量3_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Clicking a control that does not take focus, such as a ToolStrip button, does not move focus
    ''' away, so Leave does not fire and the colour is not refreshed.
    ''' </summary>
    Private Sub Txt剂量4_Leave(sender As Object, e As EventArgs) Handles Txt剂量4.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名4, Txt剂量4)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量4_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量5_Leave(sender As Object, e As EventArgs) Handles Txt剂量5.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名5, Txt剂量5)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量5_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Tabbing through the rows fires Leave once for each dose box left, so Leave_颜色 runs for every
    ''' row passed through, even if its dose was not edited.
    ''' </summary>
    Private Sub Txt剂量6_Leave(sender As Object, e As EventArgs) Handles Txt剂量6.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名6, Txt剂量6)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量6_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量7_Leave(sender As Object, e As EventArgs) Handles Txt剂量7.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名7, Txt剂量7)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量7_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' The handler ignores sender and names its controls directly, so attaching it to another box
    ''' with AddHandler would still recolour row 8.
    ''' </summary>
    Private Sub Txt剂量8_Leave(sender As Object, e As EventArgs) Handles Txt剂量8.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名8, Txt剂量8)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量8_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量9_Leave(sender As Object, e As EventArgs) Handles Txt剂量9.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名9, Txt剂量9)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量9_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Handlers for rows 10 to 37 are written the same way, so a change to how a row is recoloured
    ''' belongs in Leave_颜色, not in each handler.
    ''' </summary>
    Private Sub Txt剂量10_Leave(sender As Object, e As EventArgs) Handles Txt剂量10.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名10, Txt剂量10)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量10_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量11_Leave(sender As Object, e As EventArgs) Handles Txt剂量11.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名11, Txt剂量11)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量11_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量12_Leave(sender As Object, e As EventArgs) Handles Txt剂量12.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名12, Txt剂量12)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量12_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量13_Leave(sender As Object, e As EventArgs) Handles Txt剂量13.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名13, Txt剂量13)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量13_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量14_Leave(sender As Object, e As EventArgs) Handles Txt剂量14.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名14, Txt剂量14)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量14_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Leave_颜色 takes the name box first and the dose box second, in that order in every handler
    ''' here.
    ''' </summary>
    Private Sub Txt剂量15_Leave(sender As Object, e As EventArgs) Handles Txt剂量15.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名15, Txt剂量15)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量15_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量16_Leave(sender As Object, e As EventArgs) Handles Txt剂量16.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名16, Txt剂量16)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量16_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量17_Leave(sender As Object, e As EventArgs) Handles Txt剂量17.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名17, Txt剂量17)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量17_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量18_Leave(sender As Object, e As EventArgs) Handles Txt剂量18.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名18, Txt剂量18)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量18_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Because the error is caught and resumed here, no exception escapes the Leave event, and the
    ''' next control receives focus as usual.
    ''' </summary>
    Private Sub Txt剂量19_Leave(sender As Object, e As EventArgs) Handles Txt剂量19.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名19, Txt剂量19)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量19_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量20_Leave(sender As Object, e As EventArgs) Handles Txt剂量20.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名20, Txt剂量20)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量20_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量21_Leave(sender As Object, e As EventArgs) Handles Txt剂量21.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名21, Txt剂量21)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量21_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量22_Leave(sender As Object, e As EventArgs) Handles Txt剂量22.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名22, Txt剂量22)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量22_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量23_Leave(sender As Object, e As EventArgs) Handles Txt剂量23.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名23, Txt剂量23)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量23_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量24_Leave(sender As Object, e As EventArgs) Handles Txt剂量24.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名24, Txt剂量24)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量24_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量25_Leave(sender As Object, e As EventArgs) Handles Txt剂量25.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名25, Txt剂量25)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量25_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量26_Leave(sender As Object, e As EventArgs) Handles Txt剂量26.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名26, Txt剂量26)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量26_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量27_Leave(sender As Object, e As EventArgs) Handles Txt剂量27.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名27, Txt剂量27)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量27_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    ''' <summary>
    ''' Resume ExitHandle returns through Exit Sub, so nothing after the Leave_颜色 call runs once it
    ''' has failed; this handler has no further steps to skip.
    ''' </summary>
    Private Sub Txt剂量28_Leave(sender As Object, e As EventArgs) Handles Txt剂量28.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名28, Txt剂量28)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量28_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量29_Leave(sender As Object, e As EventArgs) Handles Txt剂量29.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名29, Txt剂量29)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量29_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量30_Leave(sender As Object, e As EventArgs) Handles Txt剂量30.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名30, Txt剂量30)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量30_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量31_Leave(sender As Object, e As EventArgs) Handles Txt剂量31.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名31, Txt剂量31)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量31_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量32_Leave(sender As Object, e As EventArgs) Handles Txt剂量32.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名32, Txt剂量32)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量32_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量33_Leave(sender As Object, e As EventArgs) Handles Txt剂量33.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名33, Txt剂量33)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量33_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量34_Leave(sender As Object, e As EventArgs) Handles Txt剂量34.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名34, Txt剂量34)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量34_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量35_Leave(sender As Object, e As EventArgs) Handles Txt剂量35.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名35, Txt剂量35)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量35_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub

    Private Sub Txt剂量36_Leave(sender As Object, e As EventArgs) Handles Txt剂量36.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名36, Txt剂量36)


ExitHandle:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量36_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub


    ''' <summary>
    ''' Row 37 ends the run of Leave handlers here; it follows the same one-call pattern and pairs
    ''' Cbx药名37 with Txt剂量37.
    ''' </summary>
    Private Sub Txt剂量37_Leave(sender As Object, e As EventArgs) Handles Txt剂量37.Leave
        On Error GoTo ErrHandle

        Leave_颜色(Cbx药名37, Txt剂量37)


ExitHandle:
        Exit Sub
ErrHandle:
        ' As in the other handlers, the location text names Txt剂量37, so a logged failure can be
        ' traced to this dose box.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量37_Leave")                                     '写入最终错误信息

        Resume ExitHandle
    End Sub


End Class
