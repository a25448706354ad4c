' Collects the 60 prescription rows on the form into two collections keyed by row number, and uses
' them to show reference text, reject duplicate herbs and colour doses that fall outside a
' reference range. Cln_药名剂量_清空集合 rebuilds Cln_Cbx药名 and Cln_Txt剂量 from the current control values.
' Changed_副数_参考 and Leave_重复 call it first, so they always read the current form state. Herb names
' are looked up through gstr_医学数据 for their dose reference and action text. Every procedure logs
' errors through WriteErr and leaves through Exit_Sub, so a failure ends that step without
' reaching the caller.
Imports vbp医学数据

Partial Public Class Frm中药处方
    Inherits Form

    ''' <summary>
    ''' Both collections get the same key for a row, which is the row number as a string, so a name
    ''' and its dose can be paired by key. A row whose name is empty is skipped even if it has a
    ''' dose, and an empty dose is still stored with its unit attached. Rows whose number is a
    ''' multiple of four take the unit text from their Txt克 box; every other row appends "克".
    ''' </summary>
    Private Sub Cln_药名剂量_清空集合()                '向集合类里添加加药名过程，方便保存、修改、删除用
        On Error GoTo Error_Handle

        ' Clearing must come first because Collection.Add raises on a key that already exists, so
        ' a second call would fail at the first filled row.
        Cln_Cbx药名.Clear()
        Cln_Txt剂量.Clear()

        If Cbx药名1.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名1.Text, "1")
            Cln_Txt剂量.Add(Txt剂量1.Text & "克", "1")
        End If
        If Cbx药名2.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名2.Text, "2")
            Cln_Txt剂量.Add(Txt剂量2.Text & "克", "2")
        End If
        If Cbx药名3.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名3.Text, "3")
            Cln_Txt剂量.Add(Txt剂量3.Text & "克", "3")
        End If
        If Cbx药名4.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名4.Text, "4")
            ' For example, a dose of "10" in row 4 is stored as "10" followed by whatever Txt克4
            ' holds, not by a fixed "克".
            Cln_Txt剂量.Add(Txt剂量4.Text & Txt克4.Text, "4")
        End If
        If Cbx药名5.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名5.Text, "5")
            Cln_Txt剂量.Add(Txt剂量5.Text & "克", "5")
        End If
        If Cbx药名6.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名6.Text, "6")
            Cln_Txt剂量.Add(Txt剂量6.Text & "克", "6")
        End If
        If Cbx药名7.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名7.Text, "7")
            Cln_Txt剂量.Add(Txt剂量7.Text & "克", "7")
        End If
        If Cbx药名8.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名8.Text, "8")
            Cln_Txt剂量.Add(Txt剂量8.Text & Txt克8.Text, "8")
        End If
        If Cbx药名9.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名9.Text, "9")
            Cln_Txt剂量.Add(Txt剂量9.Text & "克", "9")
        End If
        If Cbx药名10.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名10.Text, "10")
            Cln_Txt剂量.Add(Txt剂量10.Text & "克", "10")
        End If
        If Cbx药名11.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名11.Text, "11")
            Cln_Txt剂量.Add(Txt剂量11.Text & "克", "11")
        End If
        If Cbx药名12.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名12.Text, "12")
            Cln_Txt剂量.Add(Txt剂量12.Text & Txt克12.Text, "12")
        End If
        If Cbx药名13.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名13.Text, "13")
            Cln_Txt剂量.Add(Txt剂量13.Text & "克", "13")
        End If
        If Cbx药名14.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名14.Text, "14")
            Cln_Txt剂量.Add(Txt剂量14.Text & "克", "14")
        End If
        If Cbx药名15.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名15.Text, "15")
            Cln_Txt剂量.Add(Txt剂量15.Text & "克", "15")
        End If
        If Cbx药名16.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名16.Text, "16")
            Cln_Txt剂量.Add(Txt剂量16.Text & Txt克16.Text, "16")
        End If
        If Cbx药名17.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名17.Text, "17")
            Cln_Txt剂量.Add(Txt剂量17.Text & "克", "17")
        End If
        If Cbx药名18.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名18.Text, "18")
            Cln_Txt剂量.Add(Txt剂量18.Text & "克", "18")
        End If
        If Cbx药名19.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名19.Text, "19")
            Cln_Txt剂量.Add(Txt剂量19.Text & "克", "19")
        End If
        If Cbx药名20.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名20.Text, "20")
            Cln_Txt剂量.Add(Txt剂量20.Text & Txt克20.Text, "20")
        End If
        If Cbx药名21.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名21.Text, "21")
            Cln_Txt剂量.Add(Txt剂量21.Text & "克", "21")
        End If
        If Cbx药名22.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名22.Text, "22")
            Cln_Txt剂量.Add(Txt剂量22.Text & "克", "22")
        End If
        If Cbx药名23.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名23.Text, "23")
            Cln_Txt剂量.Add(Txt剂量23.Text & "克", "23")
        End If
        If Cbx药名24.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名24.Text, "24")
            Cln_Txt剂量.Add(Txt剂量24.Text & Txt克24.Text, "24")
        End If
        If Cbx药名25.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名25.Text, "25")
            Cln_Txt剂量.Add(Txt剂量25.Text & "克", "25")
        End If
        If Cbx药名26.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名26.Text, "26")
            Cln_Txt剂量.Add(Txt剂量26.Text & "克", "26")
        End If
        If Cbx药名27.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名27.Text, "27")
            Cln_Txt剂量.Add(Txt剂量27.Text & "克", "27")
        End If
        If Cbx药名28.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名28.Text, "28")
            Cln_Txt剂量.Add(Txt剂量28.Text & Txt克28.Text, "28")
        End If
        If Cbx药名29.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名29.Text, "29")
            Cln_Txt剂量.Add(Txt剂量29.Text & "克", "29")
        End If
        If Cbx药名30.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名30.Text, "30")
            Cln_Txt剂量.Add(Txt剂量30.Text & "克", "30")
        End If
        If Cbx药名31.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名31.Text, "31")
            Cln_Txt剂量.Add(Txt剂量31.Text & "克", "31")
        End If
        If Cbx药名32.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名32.Text, "32")
            Cln_Txt剂量.Add(Txt剂量32.Text & Txt克32.Text, "32")
        End If
        If Cbx药名33.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名33.Text, "33")
            Cln_Txt剂量.Add(Txt剂量33.Text & "克", "33")
        End If
        If Cbx药名34.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名34.Text, "34")
            Cln_Txt剂量.Add(Txt剂量34.Text & "克", "34")
        End If
        If Cbx药名35.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名35.Text, "35")
            Cln_Txt剂量.Add(Txt剂量35.Text & "克", "35")
        End If
        If Cbx药名36.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名36.Text, "36")
            Cln_Txt剂量.Add(Txt剂量36.Text & Txt克36.Text, "36")
        End If
        If Cbx药名37.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名37.Text, "37")
            Cln_Txt剂量.Add(Txt剂量37.Text & "克", "37")
        End If
        If Cbx药名38.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名38.Text, "38")
            Cln_Txt剂量.Add(Txt剂量38.Text & "克", "38")
        End If
        If Cbx药名39.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名39.Text, "39")
            Cln_Txt剂量.Add(Txt剂量39.Text & "克", "39")
        End If
        If Cbx药名40.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名40.Text, "40")
            Cln_Txt剂量.Add(Txt剂量40.Text & Txt克40.Text, "40")
        End If
        If Cbx药名41.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名41.Text, "41")
            Cln_Txt剂量.Add(Txt剂量41.Text & "克", "41")
        End If
        If Cbx药名42.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名42.Text, "42")
            Cln_Txt剂量.Add(Txt剂量42.Text & "克", "42")
        End If
        If Cbx药名43.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名43.Text, "43")
            Cln_Txt剂量.Add(Txt剂量43.Text & "克", "43")
        End If
        If Cbx药名44.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名44.Text, "44")
            Cln_Txt剂量.Add(Txt剂量44.Text & Txt克44.Text, "44")
        End If
        If Cbx药名45.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名45.Text, "45")
            Cln_Txt剂量.Add(Txt剂量45.Text & "克", "45")
        End If
        If Cbx药名46.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名46.Text, "46")
            Cln_Txt剂量.Add(Txt剂量46.Text & "克", "46")
        End If
        If Cbx药名47.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名47.Text, "47")
            Cln_Txt剂量.Add(Txt剂量47.Text & "克", "47")
        End If
        If Cbx药名48.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名48.Text, "48")
            Cln_Txt剂量.Add(Txt剂量48.Text & Txt克48.Text, "48")
        End If
        If Cbx药名49.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名49.Text, "49")
            Cln_Txt剂量.Add(Txt剂量49.Text & "克", "49")
        End If
        If Cbx药名50.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名50.Text, "50")
            Cln_Txt剂量.Add(Txt剂量50.Text & "克", "50")
        End If
        If Cbx药名51.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名51.Text, "51")
            Cln_Txt剂量.Add(Txt剂量51.Text & "克", "51")
        End If
        If Cbx药名52.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名52.Text, "52")
            Cln_Txt剂量.Add(Txt剂量52.Text & Txt克52.Text, "52")
        End If
        If Cbx药名53.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名53.Text, "53")
            Cln_Txt剂量.Add(Txt剂量53.Text & "克", "53")
        End If
        If Cbx药名54.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名54.Text, "54")
            Cln_Txt剂量.Add(Txt剂量54.Text & "克", "54")
        End If
        If Cbx药名55.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名55.Text, "55")
            Cln_Txt剂量.Add(Txt剂量55.Text & "克", "55")
        End If
        If Cbx药名56.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名56.Text, "56")
            Cln_Txt剂量.Add(Txt剂量56.Text & Txt克56.Text, "56")
        End If
        If Cbx药名57.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名57.Text, "57")
            Cln_Txt剂量.Add(Txt剂量57.Text & "克", "57")
        End If
        If Cbx药名58.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名58.Text, "58")
            Cln_Txt剂量.Add(Txt剂量58.Text & "克", "58")
        End If
        If Cbx药名59.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名59.Text, "59")
            Cln_Txt剂量.Add(Txt剂量59.Text & "克", "59")
        End If
        If Cbx药名60.Text <> "" Then
            Cln_Cbx药名.Add(Cbx药名60.Text, "60")
            Cln_Txt剂量.Add(Txt剂量60.Text & Txt克60.Text, "60")
        End If
Exit_Sub:
        Exit Sub

Error_Handle:
        ' If an Add fails, the rebuild stops at that row and the collections keep only the rows
        ' added before it.
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cln_药名剂量_清空集合")
        Resume Exit_Sub
    End Sub
    ''' <summary>
    ''' Called when a herb row changes. It refreshes the herb count and shows the selected herb's
    ''' action text and reference dose in the two text boxes.
    ''' </summary>
    Private Sub Changed_副数_参考(Cmb_药名 As ComboBox)
        On Error GoTo Error_Handle
        Dim str_剂量 As String
        ' An empty result means the herb has no reference dose, and the dose box is then cleared
        ' below.
        str_剂量 = gstr_医学数据.Gstr_中药剂量(Trim(Cmb_药名.Text))
        Cln_药名剂量_清空集合()
        ' Shows the number of non-empty name rows; for example, with rows 1, 2 and 5 filled the
        ' label shows 3.
        lbl药味数量.Text = Cln_Cbx药名.Count
        ' The 24 leading spaces indent the herb name as a heading line above its action text.
        rtb主治.Text = Space(24) & Trim(Cmb_药名.Text) & vbCrLf & gstr_医学数据.Gstr_中药作用(Trim(Cmb_药名.Text))
        If str_剂量 <> "" Then
            rbt剂量.Text = Space(24) & Trim(Cmb_药名.Text) & vbCrLf & Space(4) & "剂量" & gstr_医学数据.Gstr_中药剂量(Trim(Cmb_药名.Text))
        Else
            rbt剂量.Text = ""
        End If

Exit_Sub:
        Exit Sub


Error_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Changed_副数_参考")
        Resume Exit_Sub
    End Sub
    ''' <summary>
    ''' Rebuilds the collections, removes the leaving box's own entry, then compares its text with
    ''' every other filled row. On a match it warns, clears the box and gives it focus again.
    ''' </summary>
    Private Sub Leave_重复(Cmb_药名 As ComboBox)
        On Error GoTo Error_Handle

        Cln_药名剂量_清空集合()
        ' With zero or one filled row there is nothing to compare against.
        If Cln_Cbx药名.Count > 1 Then
            With Cmb_药名
                Dim str替换 As String = .Text
                If str替换 <> "" Then
                    ' Substring(5) drops the five-character "Cbx药名" prefix and leaves the row key,
                    ' so "Cbx药名12" gives "12". Removing the box's own entry stops it from matching
                    ' itself. A name that does not give an existing key makes Remove raise, and
                    ' the handler logs it. An empty box is not removed, but an empty text matches
                    ' none of the stored non-empty names.
                    Cln_Cbx药名.Remove(Cmb_药名.Name.Substring(5))
                End If
                For Each indx In Cln_Cbx药名
                    ' Like treats each stored name as a pattern, so characters such as *, ? or #
                    ' in a stored name match more than the exact text. Identical plain names
                    ' match.
                    If str替换 Like indx Then
                        ' For example, if rows 3 and 7 both hold 甘草 and the user leaves row 7, key
                        ' "7" is removed, row 3's 甘草 matches, and row 7 is cleared.
                        MsgBox("中药 {  " & str替换 & "  } 已出现,需要重新输入", , "中药")
                        .Text = ""
                        .Focus()
                        Exit Sub
                    End If
                Next
            End With
        End If

Exit_Sub:
        Exit Sub

Error_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Leave_重复")
        Resume Exit_Sub
    End Sub
    ''' <summary>
    ''' Colours the dose box by comparing the entered number with the herb's reference range: green
    ''' below the lower bound, red above the upper bound, black otherwise. Non-numeric input is
    ''' rejected.
    ''' </summary>
    Private Sub Leave_颜色(Cmb_药名 As ComboBox, Txt_剂量 As TextBox)
        On Error GoTo Error_Handle
        Dim int剂量 As Int16, int克 As Int16
        Dim str剂量 As String, str克 As String
        str剂量 = Trim(gstr_医学数据.Gstr_中药剂量(Trim(Cmb_药名.Text)))
        With Txt_剂量
            If str剂量 <> "" Then
                ' The lower and upper bounds are split at the full-width "～". InStr returns 0 when
                ' it is absent, so the lower-bound test is skipped and the whole reference string
                ' is read as the upper part.
                int剂量 = InStr(1, str剂量, "～", CompareMethod.Binary)
                If IsNumeric(Txt_剂量.Text) Then
                    ' A position above 1 ensures at least one character comes before "～" to parse
                    ' as the lower bound.
                    If int剂量 > 1 Then
                        If IsNumeric(Strings.Left(str剂量, int剂量 - 1)) Then
                            ' CDbl keeps decimals, so fractional doses and bounds compare as
                            ' entered. A conversion error is logged by the handler and the colour
                            ' stays as it was.
                            If CDbl(Strings.Left(str剂量, int剂量 - 1)) > CDbl(.Text) Then
                                ' Exit Sub skips the black reset at the end, so the green colour
                                ' stays.
                                .ForeColor = Color.Green
                                Exit Sub
                            End If
                        End If
                    End If
                    ' For a reference of "3～9克", "～" is at position 2 and the length is 4, so the
                    ' right two characters "9克" remain. With no "～", all of the reference is kept.
                    str克 = Strings.Right(str剂量, Len(str剂量) - int剂量)
                    int克 = InStr(1, str克, "克", CompareMethod.Binary)
                    If int克 > 1 Then
                        If IsNumeric(Strings.Left(str克, int克 - 1)) Then
                            ' In the same example an entry of 12 makes 9 < 12 true and turns the
                            ' box red; an entry of 2 was already made green by 3 > 2.
                            If CDbl(Strings.Left(str克, int克 - 1)) < CDbl(.Text) Then
                                .ForeColor = Color.Red
                                Exit Sub
                            End If
                        End If
                    End If
                Else
                    ' A non-numeric dose is allowed only when it is empty; any other text is
                    ' cleared and the box gets focus back.
                    If Txt_剂量.Text <> "" Then
                        MsgBox("剂量克只能输入数字。", , "剂量！")
                        .Text = ""
                        .Focus()
                    End If
                End If
            Else
                ' Without a reference dose no range check is possible, but the entry must still be
                ' numeric or empty.
                If Txt_剂量.Text <> "" And IsNumeric(Txt_剂量.Text) = False Then
                    MsgBox("剂量克只能输入数字。", , "剂量！")
                    .Text = ""
                    .Focus()
                End If
            End If
            ' Reached when the value is inside the range (for example 5 against 3～9), when no
            ' bound applies, or after invalid input was cleared. It resets any earlier green or
            ' red.
            .ForeColor = Color.Black
        End With
Exit_Sub:
        Exit Sub

Error_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Leave_颜色")
        Resume Exit_Sub
    End Sub
End Class
