' Handles focus entering the dose boxes of prescription rows 29 to 60, and makes rows 13 to 60 of
' the drug-entry grid visible in blocks of twelve. Each Enter handler passes the drug-name combo
' box of its own row to Changed_副数_参考, so a row's dose box and its name box are paired only by the
' number they share. The four visibility methods only switch controls on, one block of twelve rows
' per call, and none of them hides anything. Every method uses the same unstructured error
' pattern: a failure jumps to L1, is written out through WriteErr with a tag naming the form and
' method, and then the method exits quietly instead of passing the error to its caller.
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever row 29's dose box becomes the active control, whether it is reached by Tab or
    ''' by mouse, and it runs again on every later re-entry, not just the first.
    ''' </summary>
    Private Sub Txt剂量29_Enter(sender As Object, e As EventArgs) Handles Txt剂量29.Enter
        '########################################################
        On Error GoTo L1
        ' The argument must be the combo box with the same number as the dose box in the Handles
        ' clause. When copying a handler for another row, the Handles clause, this argument and
        ' the tag string passed to WriteErr must all change together, or the row would act on a
        ' neighbour's drug name or log under the wrong name.
        Changed_副数_参考(Cbx药名29)
' L0 is the single exit point, and both the normal path and the error path end here.
L0:     Exit Sub
' The message puts the error description and the value of Err.Erl on two lines. The second
' argument names the form and this handler, so a logged failure can be traced back to row 29.
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量29_Enter")
        ' Resume L0 clears the current error and continues at the exit, so the exception never
        ' reaches the Windows Forms event dispatch that raised Enter.
        Resume L0
    End Sub

    ''' <summary>
    ''' Same pattern as row 29: entering row 30's dose box hands Cbx药名30 to Changed_副数_参考.
    ''' </summary>
    Private Sub Txt剂量30_Enter(sender As Object, e As EventArgs) Handles Txt剂量30.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名30)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量30_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量31_Enter(sender As Object, e As EventArgs) Handles Txt剂量31.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名31)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量31_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量32_Enter(sender As Object, e As EventArgs) Handles Txt剂量32.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名32)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量32_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Row 33 follows the same three-way pairing of the Handles clause, the combo-box argument and
    ''' the WriteErr tag, all numbered 33.
    ''' </summary>
    Private Sub Txt剂量33_Enter(sender As Object, e As EventArgs) Handles Txt剂量33.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名33)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量33_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量34_Enter(sender As Object, e As EventArgs) Handles Txt剂量34.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名34)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量34_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量35_Enter(sender As Object, e As EventArgs) Handles Txt剂量35.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名35)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量35_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量36_Enter(sender As Object, e As EventArgs) Handles Txt剂量36.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名36)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量36_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量37_Enter(sender As Object, e As EventArgs) Handles Txt剂量37.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名37)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量37_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Row 38 is the second row of the 37 to 48 block shown by 药名剂量Visible_37_48, so this handler
    ''' can only fire once that block has been made visible.
    ''' </summary>
    Private Sub Txt剂量38_Enter(sender As Object, e As EventArgs) Handles Txt剂量38.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名38)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量38_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量39_Enter(sender As Object, e As EventArgs) Handles Txt剂量39.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名39)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量39_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量40_Enter(sender As Object, e As EventArgs) Handles Txt剂量40.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名40)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量40_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量41_Enter(sender As Object, e As EventArgs) Handles Txt剂量41.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名41)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量41_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量42_Enter(sender As Object, e As EventArgs) Handles Txt剂量42.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名42)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量42_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量43_Enter(sender As Object, e As EventArgs) Handles Txt剂量43.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名43)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量43_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Row 44 pairs Txt剂量44 with Cbx药名44. As with every handler here, an error is logged and
    ''' swallowed instead of being raised.
    ''' </summary>
    Private Sub Txt剂量44_Enter(sender As Object, e As EventArgs) Handles Txt剂量44.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名44)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量44_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量45_Enter(sender As Object, e As EventArgs) Handles Txt剂量45.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名45)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量45_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量46_Enter(sender As Object, e As EventArgs) Handles Txt剂量46.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名46)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量46_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量47_Enter(sender As Object, e As EventArgs) Handles Txt剂量47.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名47)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量47_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量48_Enter(sender As Object, e As EventArgs) Handles Txt剂量48.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名48)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量48_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量49_Enter(sender As Object, e As EventArgs) Handles Txt剂量49.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名49)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量49_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Row 50 is the first handler whose controls belong to the last block, 药名剂量Visible_49_60.
    ''' </summary>
    Private Sub Txt剂量50_Enter(sender As Object, e As EventArgs) Handles Txt剂量50.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名50)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量50_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量51_Enter(sender As Object, e As EventArgs) Handles Txt剂量51.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名51)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量51_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量52_Enter(sender As Object, e As EventArgs) Handles Txt剂量52.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名52)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量52_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量53_Enter(sender As Object, e As EventArgs) Handles Txt剂量53.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名53)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量53_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量54_Enter(sender As Object, e As EventArgs) Handles Txt剂量54.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名54)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量54_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量55_Enter(sender As Object, e As EventArgs) Handles Txt剂量55.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名55)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量55_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Row 56's handler. Its row also has a TextBox for grams (Txt克56), but entering that box does
    ''' not trigger this handler, because only Txt剂量56.Enter is wired here.
    ''' </summary>
    Private Sub Txt剂量56_Enter(sender As Object, e As EventArgs) Handles Txt剂量56.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名56)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量56_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量57_Enter(sender As Object, e As EventArgs) Handles Txt剂量57.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名57)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量57_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量58_Enter(sender As Object, e As EventArgs) Handles Txt剂量58.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名58)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量58_Enter")
        Resume L0
    End Sub

    Private Sub Txt剂量59_Enter(sender As Object, e As EventArgs) Handles Txt剂量59.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名59)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量59_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Last handler in the sequence. Row 60 is also the last row made visible by 药名剂量Visible_49_60,
    ''' and every row from 29 to 60 has its own Enter handler in this part of the class.
    ''' </summary>
    Private Sub Txt剂量60_Enter(sender As Object, e As EventArgs) Handles Txt剂量60.Enter
        '########################################################
        On Error GoTo L1
        Changed_副数_参考(Cbx药名60)
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：Txt剂量60_Enter")
        Resume L0
    End Sub

    ''' <summary>
    ''' Shows rows 13 to 24. For each row it sets four controls: the drug-name combo box, the dose
    ''' text box, the drug-name label and the grams control, which is 12 rows times 4, or 48
    ''' assignments.
    ''' </summary>
    Private Sub 药名剂量Visible_13_24()
        '########################################################
        On Error GoTo L1
        ' Only True is ever assigned, so calling this again is harmless. None of these methods
        ' turns a row back off.
        Cbx药名13.Visible = True
        Cbx药名14.Visible = True
        Cbx药名15.Visible = True
        Cbx药名16.Visible = True
        Cbx药名17.Visible = True
        Cbx药名18.Visible = True
        Cbx药名19.Visible = True
        Cbx药名20.Visible = True
        Cbx药名21.Visible = True
        Cbx药名22.Visible = True
        Cbx药名23.Visible = True
        Cbx药名24.Visible = True
        Txt剂量13.Visible = True
        Txt剂量14.Visible = True
        Txt剂量15.Visible = True
        Txt剂量16.Visible = True
        Txt剂量17.Visible = True
        Txt剂量18.Visible = True
        Txt剂量19.Visible = True
        Txt剂量20.Visible = True
        Txt剂量21.Visible = True
        Txt剂量22.Visible = True
        Txt剂量23.Visible = True
        Txt剂量24.Visible = True
        lbl药名13.Visible = True
        lbl药名14.Visible = True
        lbl药名15.Visible = True
        lbl药名16.Visible = True
        lbl药名17.Visible = True
        lbl药名18.Visible = True
        lbl药名19.Visible = True
        lbl药名20.Visible = True
        lbl药名21.Visible = True
        lbl药名22.Visible = True
        lbl药名23.Visible = True
        lbl药名24.Visible = True
        lbl克13.Visible = True
        lbl克14.Visible = True
        lbl克15.Visible = True
        ' Row 16 uses the TextBox Txt克16 where the other rows use a label. The same swap happens
        ' at rows 20 and 24, every fourth row, so a row added or renamed here must use the control
        ' name that actually exists for that row.
        Txt克16.Visible = True
        lbl克17.Visible = True
        lbl克18.Visible = True
        lbl克19.Visible = True
        Txt克20.Visible = True
        lbl克21.Visible = True
        lbl克22.Visible = True
        lbl克23.Visible = True
        Txt克24.Visible = True
' Reached only after all 48 assignments succeed.
L0:     Exit Sub
' If any assignment fails, the controls listed after it are skipped because execution resumes at
' L0, so this block can be left only partly visible. The tag names this method.
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：药名剂量Visible_13_24")
        ' Clears the error and returns normally to the caller.
        Resume L0
    End Sub

    ''' <summary>
    ''' Same job for rows 25 to 36, including Cbx药名29 to Cbx药名36 and Txt剂量29 to Txt剂量36, whose Enter
    ''' handlers are defined above. Here the grams controls are set before the name labels; each
    ''' line touches a different control, so the order of the lines does not change the end result.
    ''' </summary>
    Private Sub 药名剂量Visible_25_36()
        '########################################################
        On Error GoTo L1
        Cbx药名25.Visible = True
        Cbx药名26.Visible = True
        Cbx药名27.Visible = True
        Cbx药名28.Visible = True
        Cbx药名29.Visible = True
        Cbx药名30.Visible = True
        Cbx药名31.Visible = True
        Cbx药名32.Visible = True
        Cbx药名33.Visible = True
        Cbx药名34.Visible = True
        Cbx药名35.Visible = True
        Cbx药名36.Visible = True
        Txt剂量25.Visible = True
        Txt剂量26.Visible = True
        Txt剂量27.Visible = True
        Txt剂量28.Visible = True
        Txt剂量29.Visible = True
        Txt剂量30.Visible = True
        Txt剂量31.Visible = True
        Txt剂量32.Visible = True
        Txt剂量33.Visible = True
        Txt剂量34.Visible = True
        Txt剂量35.Visible = True
        Txt剂量36.Visible = True
        lbl克25.Visible = True
        lbl克26.Visible = True
        lbl克27.Visible = True
        ' Txt克28 is the TextBox exception in this block, as are Txt克32 and Txt克36.
        Txt克28.Visible = True
        lbl克29.Visible = True
        lbl克30.Visible = True
        lbl克31.Visible = True
        Txt克32.Visible = True
        lbl克33.Visible = True
        lbl克34.Visible = True
        lbl克35.Visible = True
        Txt克36.Visible = True
        lbl药名25.Visible = True
        lbl药名26.Visible = True
        lbl药名27.Visible = True
        lbl药名28.Visible = True
        lbl药名29.Visible = True
        lbl药名30.Visible = True
        lbl药名31.Visible = True
        lbl药名32.Visible = True
        lbl药名33.Visible = True
        lbl药名34.Visible = True
        lbl药名35.Visible = True
        lbl药名36.Visible = True
' Reached after all 48 controls of rows 25 to 36 have been switched on.
L0:     Exit Sub
' A failure part-way leaves the remaining controls of rows 25 to 36 hidden; the tag identifies
' which block failed.
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：药名剂量Visible_25_36")
        Resume L0
    End Sub
    ''' <summary>
    ''' Rows 37 to 48, with grams TextBoxes at rows 40, 44 and 48. Each call to one of these block
    ''' methods reveals twelve more rows and leaves earlier blocks untouched.
    ''' </summary>
    Private Sub 药名剂量Visible_37_48()
        '########################################################
        On Error GoTo L1
        Cbx药名37.Visible = True
        Cbx药名38.Visible = True
        Cbx药名39.Visible = True
        Cbx药名40.Visible = True
        Cbx药名41.Visible = True
        Cbx药名42.Visible = True
        Cbx药名43.Visible = True
        Cbx药名44.Visible = True
        Cbx药名45.Visible = True
        Cbx药名46.Visible = True
        Cbx药名47.Visible = True
        Cbx药名48.Visible = True
        Txt剂量37.Visible = True
        Txt剂量38.Visible = True
        Txt剂量39.Visible = True
        Txt剂量40.Visible = True
        Txt剂量41.Visible = True
        Txt剂量42.Visible = True
        Txt剂量43.Visible = True
        Txt剂量44.Visible = True
        Txt剂量45.Visible = True
        Txt剂量46.Visible = True
        Txt剂量47.Visible = True
        Txt剂量48.Visible = True
        lbl克37.Visible = True
        lbl克38.Visible = True
        lbl克39.Visible = True
        ' Txt克40 keeps the every-fourth-row pattern: 40, 44 and 48 are TextBoxes, and the others
        ' are labels.
        Txt克40.Visible = True
        lbl克41.Visible = True
        lbl克42.Visible = True
        lbl克43.Visible = True
        Txt克44.Visible = True
        lbl克45.Visible = True
        lbl克46.Visible = True
        lbl克47.Visible = True
        Txt克48.Visible = True
        lbl药名37.Visible = True
        lbl药名38.Visible = True
        lbl药名39.Visible = True
        lbl药名40.Visible = True
        lbl药名41.Visible = True
        lbl药名42.Visible = True
        lbl药名43.Visible = True
        lbl药名44.Visible = True
        lbl药名45.Visible = True
        lbl药名46.Visible = True
        lbl药名47.Visible = True
        lbl药名48.Visible = True
' Normal exit after all 48 assignments for rows 37 to 48.
L0:     Exit Sub
' Same logging as the other blocks; the method name in the tag is the only thing that tells the
' blocks apart in the log.
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：药名剂量Visible_37_48")
        Resume L0
    End Sub
    ''' <summary>
    ''' Rows 49 to 60, the last block, with grams TextBoxes at rows 52, 56 and 60. Row 60 is the
    ''' highest row any of these methods reaches.
    ''' </summary>
    Private Sub 药名剂量Visible_49_60()
        '########################################################
        On Error GoTo L1
        Cbx药名49.Visible = True
        Cbx药名50.Visible = True
        Cbx药名51.Visible = True
        Cbx药名52.Visible = True
        Cbx药名53.Visible = True
        Cbx药名54.Visible = True
        Cbx药名55.Visible = True
        Cbx药名56.Visible = True
        Cbx药名57.Visible = True
        Cbx药名58.Visible = True
        Cbx药名59.Visible = True
        Cbx药名60.Visible = True
        Txt剂量49.Visible = True
        Txt剂量50.Visible = True
        Txt剂量51.Visible = True
        Txt剂量52.Visible = True
        Txt剂量53.Visible = True
        Txt剂量54.Visible = True
        Txt剂量55.Visible = True
        Txt剂量56.Visible = True
        Txt剂量57.Visible = True
        Txt剂量58.Visible = True
        Txt剂量59.Visible = True
        Txt剂量60.Visible = True
        lbl药名49.Visible = True
        lbl药名50.Visible = True
        lbl药名51.Visible = True
        lbl药名52.Visible = True
        lbl药名53.Visible = True
        lbl药名54.Visible = True
        lbl药名55.Visible = True
        lbl药名56.Visible = True
        lbl药名57.Visible = True
        lbl药名58.Visible = True
        lbl药名59.Visible = True
        lbl药名60.Visible = True
        lbl克49.Visible = True
        lbl克50.Visible = True
        lbl克51.Visible = True
        ' Txt克52 is a TextBox, not a label, like Txt克56 and Txt克60 below.
        Txt克52.Visible = True
        lbl克53.Visible = True
        lbl克54.Visible = True
        lbl克55.Visible = True
        Txt克56.Visible = True
        lbl克57.Visible = True
        lbl克58.Visible = True
        lbl克59.Visible = True
        Txt克60.Visible = True
' Reached after 12 rows times 4 controls, or 48 assignments, all succeed.
L0:     Exit Sub
L1:     WriteErr("" & Err.Description & vbCrLf & "行号：" & Err.Erl, _
              "中药处方窗体：药名剂量Visible_49_60")
        ' As in the other methods, Resume L0 ends the error state and returns normally. A caller
        ' that shows several blocks one after another therefore goes on to the next block even if
        ' this one failed part-way.
        Resume L0
    End Sub
End Class
