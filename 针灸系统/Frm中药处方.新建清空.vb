' Resets the herbal prescription form to a blank state for a new entry. It empties the patient
' fields, all 60 drug-name and dose slots, the notes, the dose count and the indications box. It
' also hides slots 13 to 60 of each column together with their name and unit captions. The routine
' works only on the form's own controls, runs top to bottom with no branching, and ends by putting
' the caret in the patient name box. A runtime error is logged and swallowed, and the routine then
' exits.
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slots 1 to 12 are emptied, but their Visible property is never set here, so they keep
    ''' whatever visibility they already had.
    ''' </summary>
    Private Sub 新建Visible_null()
        ' On error, control jumps to L1 and the remaining statements are skipped. A control that
        ' throws partway therefore leaves every later control unreset and the focus unmoved.
        On Error GoTo L1
        ' Sex is a combo box, so clearing Text empties only the shown value and leaves its item
        ' list intact for the next entry.
        Txt姓名.Text = "" : Cmb性别.Text = "" : Txt年龄.Text = ""
        ' Drug-name combos are numbered 1 to 60 and split over two statement lines (1 to 46 here,
        ' 47 to 60 next). All 60 are emptied, including the twelve that stay visible.
        Cbx药名1.Text = "" : Cbx药名2.Text = "" : Cbx药名3.Text = "" : Cbx药名4.Text = "" : Cbx药名5.Text = "" : Cbx药名6.Text = "" : Cbx药名7.Text = "" : Cbx药名8.Text = "" : Cbx药名9.Text = "" : Cbx药名10.Text = "" : Cbx药名11.Text = "" : Cbx药名12.Text = "" : Cbx药名13.Text = "" : Cbx药名14.Text = "" : Cbx药名15.Text = "" : Cbx药名16.Text = "" : Cbx药名17.Text = "" : Cbx药名18.Text = "" : Cbx药名19.Text = "" : Cbx药名20.Text = "" : Cbx药名21.Text = "" : Cbx药名22.Text = "" : Cbx药名23.Text = "" : Cbx药名24.Text = "" : Cbx药名25.Text = "" : Cbx药名26.Text = "" : Cbx药名27.Text = "" : Cbx药名28.Text = "" : Cbx药名29.Text = "" : Cbx药名30.Text = "" : Cbx药名31.Text = "" : Cbx药名32.Text = "" : Cbx药名33.Text = "" : Cbx药名34.Text = "" : Cbx药名35.Text = "" : Cbx药名36.Text = "" : Cbx药名37.Text = "" : Cbx药名38.Text = "" : Cbx药名39.Text = "" : Cbx药名40.Text = "" : Cbx药名41.Text = "" : Cbx药名42.Text = "" : Cbx药名43.Text = "" : Cbx药名44.Text = "" : Cbx药名45.Text = "" : Cbx药名46.Text = ""
        Cbx药名47.Text = "" : Cbx药名48.Text = "" : Cbx药名49.Text = "" : Cbx药名50.Text = "" : Cbx药名51.Text = "" : Cbx药名52.Text = "" : Cbx药名53.Text = "" : Cbx药名54.Text = "" : Cbx药名55.Text = "" : Cbx药名56.Text = "" : Cbx药名57.Text = "" : Cbx药名58.Text = "" : Cbx药名59.Text = "" : Cbx药名60.Text = ""
        ' The unit column mixes control types: slots 4, 8, ..., 60 have an editable Txt克 text box,
        ' and the other slots use lbl克 labels. These text boxes are refilled with the unit
        ' character 克 rather than emptied, so any unit typed earlier is undone. For example,
        ' Txt克12 stays visible showing 克, while Txt克16 gets 克 here and is hidden further down.
        Txt备注.Text = "" : Cmb共剂.Text = "" : rtb主治.Text = "" : Txt克4.Text = "克" : Txt克8.Text = "克" : Txt克12.Text = "克" : Txt克16.Text = "克" : Txt克20.Text = "克" : Txt克24.Text = "克" : Txt克28.Text = "克" : Txt克32.Text = "克" : Txt克36.Text = "克" : Txt克40.Text = "克" : Txt克44.Text = "克" : Txt克48.Text = "克" : Txt克52.Text = "克" : Txt克56.Text = "克" : Txt克60.Text = "克"
        ' Combos 13 to 60 are hidden after being cleared above, so a slot shown again later starts
        ' empty.
        Cbx药名13.Visible = False : Cbx药名14.Visible = False : Cbx药名15.Visible = False : Cbx药名16.Visible = False : Cbx药名17.Visible = False : Cbx药名18.Visible = False : Cbx药名19.Visible = False : Cbx药名20.Visible = False : Cbx药名21.Visible = False : Cbx药名22.Visible = False : Cbx药名23.Visible = False : Cbx药名24.Visible = False : Cbx药名25.Visible = False : Cbx药名26.Visible = False : Cbx药名27.Visible = False : Cbx药名28.Visible = False : Cbx药名29.Visible = False : Cbx药名30.Visible = False : Cbx药名31.Visible = False : Cbx药名32.Visible = False : Cbx药名33.Visible = False : Cbx药名34.Visible = False : Cbx药名35.Visible = False : Cbx药名36.Visible = False : Cbx药名37.Visible = False : Cbx药名38.Visible = False : Cbx药名39.Visible = False : Cbx药名40.Visible = False : Cbx药名41.Visible = False : Cbx药名42.Visible = False : Cbx药名43.Visible = False : Cbx药名44.Visible = False : Cbx药名45.Visible = False : Cbx药名46.Visible = False
        Cbx药名47.Visible = False : Cbx药名48.Visible = False : Cbx药名49.Visible = False : Cbx药名50.Visible = False : Cbx药名51.Visible = False : Cbx药名52.Visible = False : Cbx药名53.Visible = False : Cbx药名54.Visible = False : Cbx药名55.Visible = False : Cbx药名56.Visible = False : Cbx药名57.Visible = False : Cbx药名58.Visible = False : Cbx药名59.Visible = False : Cbx药名60.Visible = False
        ' Dose boxes 1 to 60 are emptied over two statement lines (1 to 41, then 42 to 60). They
        ' match the drug-name slots index for index.
        Txt剂量1.Text = "" : Txt剂量2.Text = "" : Txt剂量3.Text = "" : Txt剂量4.Text = "" : Txt剂量5.Text = "" : Txt剂量6.Text = "" : Txt剂量7.Text = "" : Txt剂量8.Text = "" : Txt剂量9.Text = "" : Txt剂量10.Text = "" : Txt剂量11.Text = "" : Txt剂量12.Text = "" : Txt剂量13.Text = "" : Txt剂量14.Text = "" : Txt剂量15.Text = "" : Txt剂量16.Text = "" : Txt剂量17.Text = "" : Txt剂量18.Text = "" : Txt剂量19.Text = "" : Txt剂量20.Text = "" : Txt剂量21.Text = "" : Txt剂量22.Text = "" : Txt剂量23.Text = "" : Txt剂量24.Text = "" : Txt剂量25.Text = "" : Txt剂量26.Text = "" : Txt剂量27.Text = "" : Txt剂量28.Text = "" : Txt剂量29.Text = "" : Txt剂量30.Text = "" : Txt剂量31.Text = "" : Txt剂量32.Text = "" : Txt剂量33.Text = "" : Txt剂量34.Text = "" : Txt剂量35.Text = "" : Txt剂量36.Text = "" : Txt剂量37.Text = "" : Txt剂量38.Text = "" : Txt剂量39.Text = "" : Txt剂量40.Text = "" : Txt剂量41.Text = ""
        Txt剂量42.Text = "" : Txt剂量43.Text = "" : Txt剂量44.Text = "" : Txt剂量45.Text = "" : Txt剂量46.Text = "" : Txt剂量47.Text = "" : Txt剂量48.Text = "" : Txt剂量49.Text = "" : Txt剂量50.Text = "" : Txt剂量51.Text = "" : Txt剂量52.Text = "" : Txt剂量53.Text = "" : Txt剂量54.Text = "" : Txt剂量55.Text = "" : Txt剂量56.Text = "" : Txt剂量57.Text = "" : Txt剂量58.Text = "" : Txt剂量59.Text = "" : Txt剂量60.Text = ""
        ' Every dose box is set back to black text, undoing any other ForeColor left from a
        ' previous prescription. The assignments cover boxes 1 to 60 across four statement lines.
        Txt剂量1.ForeColor = Color.Black : Txt剂量2.ForeColor = Color.Black : Txt剂量3.ForeColor = Color.Black : Txt剂量4.ForeColor = Color.Black : Txt剂量5.ForeColor = Color.Black : Txt剂量6.ForeColor = Color.Black : Txt剂量7.ForeColor = Color.Black : Txt剂量8.ForeColor = Color.Black : Txt剂量9.ForeColor = Color.Black : Txt剂量10.ForeColor = Color.Black : Txt剂量11.ForeColor = Color.Black : Txt剂量12.ForeColor = Color.Black : Txt剂量13.ForeColor = Color.Black : Txt剂量14.ForeColor = Color.Black : Txt剂量15.ForeColor = Color.Black : Txt剂量16.ForeColor = Color.Black : Txt剂量17.ForeColor = Color.Black : Txt剂量18.ForeColor = Color.Black : Txt剂量19.ForeColor = Color.Black
        Txt剂量20.ForeColor = Color.Black : Txt剂量21.ForeColor = Color.Black : Txt剂量22.ForeColor = Color.Black : Txt剂量23.ForeColor = Color.Black : Txt剂量24.ForeColor = Color.Black : Txt剂量25.ForeColor = Color.Black : Txt剂量26.ForeColor = Color.Black : Txt剂量27.ForeColor = Color.Black : Txt剂量28.ForeColor = Color.Black : Txt剂量29.ForeColor = Color.Black : Txt剂量30.ForeColor = Color.Black : Txt剂量31.ForeColor = Color.Black : Txt剂量32.ForeColor = Color.Black : Txt剂量33.ForeColor = Color.Black : Txt剂量34.ForeColor = Color.Black : Txt剂量35.ForeColor = Color.Black : Txt剂量36.ForeColor = Color.Black : Txt剂量37.ForeColor = Color.Black : Txt剂量38.ForeColor = Color.Black
        Txt剂量39.ForeColor = Color.Black : Txt剂量40.ForeColor = Color.Black : Txt剂量41.ForeColor = Color.Black : Txt剂量42.ForeColor = Color.Black : Txt剂量43.ForeColor = Color.Black : Txt剂量44.ForeColor = Color.Black : Txt剂量45.ForeColor = Color.Black : Txt剂量46.ForeColor = Color.Black : Txt剂量47.ForeColor = Color.Black : Txt剂量48.ForeColor = Color.Black : Txt剂量49.ForeColor = Color.Black : Txt剂量50.ForeColor = Color.Black : Txt剂量51.ForeColor = Color.Black : Txt剂量52.ForeColor = Color.Black : Txt剂量53.ForeColor = Color.Black : Txt剂量54.ForeColor = Color.Black : Txt剂量55.ForeColor = Color.Black : Txt剂量56.ForeColor = Color.Black : Txt剂量57.ForeColor = Color.Black
        Txt剂量58.ForeColor = Color.Black : Txt剂量59.ForeColor = Color.Black : Txt剂量60.ForeColor = Color.Black
        ' Dose boxes 13 to 60 are hidden one per line, the same range as the drug-name combos.
        ' After this call, a hidden name never sits beside a visible dose.
        Txt剂量13.Visible = False
        Txt剂量14.Visible = False
        Txt剂量15.Visible = False
        Txt剂量16.Visible = False
        Txt剂量17.Visible = False
        Txt剂量18.Visible = False
        Txt剂量19.Visible = False
        Txt剂量20.Visible = False
        Txt剂量21.Visible = False
        Txt剂量22.Visible = False
        Txt剂量23.Visible = False
        Txt剂量24.Visible = False
        Txt剂量25.Visible = False
        Txt剂量26.Visible = False
        Txt剂量27.Visible = False
        Txt剂量28.Visible = False
        Txt剂量29.Visible = False
        Txt剂量30.Visible = False
        Txt剂量31.Visible = False
        Txt剂量32.Visible = False
        Txt剂量33.Visible = False
        Txt剂量34.Visible = False
        Txt剂量35.Visible = False
        Txt剂量36.Visible = False
        Txt剂量37.Visible = False
        Txt剂量38.Visible = False
        Txt剂量39.Visible = False
        Txt剂量40.Visible = False
        Txt剂量41.Visible = False
        Txt剂量42.Visible = False
        Txt剂量43.Visible = False
        Txt剂量44.Visible = False
        Txt剂量45.Visible = False
        Txt剂量46.Visible = False
        Txt剂量47.Visible = False
        Txt剂量48.Visible = False
        Txt剂量49.Visible = False
        Txt剂量50.Visible = False
        Txt剂量51.Visible = False
        Txt剂量52.Visible = False
        Txt剂量53.Visible = False
        Txt剂量54.Visible = False
        Txt剂量55.Visible = False
        Txt剂量56.Visible = False
        Txt剂量57.Visible = False
        Txt剂量58.Visible = False
        Txt剂量59.Visible = False
        Txt剂量60.Visible = False
        ' Unit captions for slots 13 to 60 are hidden next. Each index not divisible by 4 hides
        ' its lbl克 label. At 16, 20, ..., 60 the slot's Txt克 box is hidden in the label's place.
        lbl克13.Visible = False
        lbl克14.Visible = False
        lbl克15.Visible = False
        Txt克16.Visible = False
        lbl克17.Visible = False
        lbl克18.Visible = False
        lbl克19.Visible = False
        Txt克20.Visible = False
        lbl克21.Visible = False
        lbl克22.Visible = False
        lbl克23.Visible = False
        Txt克24.Visible = False
        lbl克25.Visible = False
        lbl克26.Visible = False
        lbl克27.Visible = False
        Txt克28.Visible = False
        lbl克29.Visible = False
        lbl克30.Visible = False
        lbl克31.Visible = False
        Txt克32.Visible = False
        lbl克33.Visible = False
        lbl克34.Visible = False
        lbl克35.Visible = False
        Txt克36.Visible = False
        lbl克37.Visible = False
        lbl克38.Visible = False
        lbl克39.Visible = False
        Txt克40.Visible = False
        lbl克41.Visible = False
        lbl克42.Visible = False
        lbl克43.Visible = False
        Txt克44.Visible = False
        lbl克45.Visible = False
        lbl克46.Visible = False
        lbl克47.Visible = False
        Txt克48.Visible = False
        lbl克49.Visible = False
        lbl克50.Visible = False
        lbl克51.Visible = False
        Txt克52.Visible = False
        lbl克53.Visible = False
        lbl克54.Visible = False
        lbl克55.Visible = False
        Txt克56.Visible = False
        lbl克57.Visible = False
        lbl克58.Visible = False
        lbl克59.Visible = False
        Txt克60.Visible = False
        ' Drug-name captions 13 to 60 are hidden to match their combos, while captions 1 to 12 are
        ' left as they are.
        lbl药名13.Visible = False
        lbl药名14.Visible = False
        lbl药名15.Visible = False
        lbl药名16.Visible = False
        lbl药名17.Visible = False
        lbl药名18.Visible = False
        lbl药名19.Visible = False
        lbl药名20.Visible = False
        lbl药名21.Visible = False
        lbl药名22.Visible = False
        lbl药名23.Visible = False
        lbl药名24.Visible = False
        lbl药名25.Visible = False
        lbl药名26.Visible = False
        lbl药名27.Visible = False
        lbl药名28.Visible = False
        lbl药名29.Visible = False
        lbl药名30.Visible = False
        lbl药名31.Visible = False
        lbl药名32.Visible = False
        lbl药名33.Visible = False
        lbl药名34.Visible = False
        lbl药名35.Visible = False
        lbl药名36.Visible = False
        lbl药名37.Visible = False
        lbl药名38.Visible = False
        lbl药名39.Visible = False
        lbl药名40.Visible = False
        lbl药名41.Visible = False
        lbl药名42.Visible = False
        lbl药名43.Visible = False
        lbl药名44.Visible = False
        lbl药名45.Visible = False
        lbl药名46.Visible = False
        lbl药名47.Visible = False
        lbl药名48.Visible = False
        lbl药名49.Visible = False
        lbl药名50.Visible = False
        lbl药名51.Visible = False
        lbl药名52.Visible = False
        lbl药名53.Visible = False
        lbl药名54.Visible = False
        lbl药名55.Visible = False
        lbl药名56.Visible = False
        lbl药名57.Visible = False
        lbl药名58.Visible = False
        lbl药名59.Visible = False
        lbl药名60.Visible = False
        ' Focus is set last, after all resetting, so the user can type the new patient's name at
        ' once. The name box is never hidden by this routine.
        Txt姓名.Focus()
' This is the normal exit point, and also where the error handler resumes.
L0:
        Exit Sub
L1:
        ' The log message joins Err's description and its Erl value on separate lines. The second
        ' argument passed to WriteErr tags the form and routine.
        WriteErr(Err().Description & vbNewLine & "行号：" & Err().Erl, "中药处方窗体：新建Visible_null")
        ' Resume L0 clears the error state and leaves through Exit Sub, so the exception is not
        ' raised to the caller.
        Resume L0
    End Sub


End Class
