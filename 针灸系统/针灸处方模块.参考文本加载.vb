' Builds reference text for the acupuncture prescription form and keeps its controls in step.
' Str_加载文本_计算 and Str_其他治疗_操作自动加载 each read the whole custom disease table. They match each row's
' 病名 as a VB Like pattern against a diagnosis and join the custom text with built-in text from
' gstr_医学数据. The first returns that text; the second writes it into Frm_针灸处方.Txt操作. Cmb其他治疗_加载
' fills four treatment combo boxes from the fee table, and Txt_Height sizes a text box to its line
' count.
Partial Module 针灸处方模块

    '---------------------------------------------------------文本加载方法代码--------------------------------------------------------
    Public Function Str_加载文本_计算(ByRef Str_类别 As String, Optional Str_病名_参数 As String = "") As String
        ' Returns a text block for one diagnosis: a header line of twenty spaces plus the trimmed
        ' name, then the built-in reference, then a four-space "<自>" line with the custom row's
        ' text. Str_类别 picks both the built-in lookup and the table column; any other value
        ' returns "". On error the handler logs and exits, so the caller gets Nothing rather than
        ' text.
        On Error GoTo Error_Handle
        Dim Str_GeneralValue As String = ""
        Dim Str_Return As String = ""
        Dim cnaBase As New OleDb.OleDbConnection(con_string)
        Dim cmdBase As New OleDb.OleDbCommand
        cmdBase.CommandText = "SELECT  自定义疾病资料表.*  FROM  自定义疾病资料表"
        cmdBase.Connection = cnaBase
        Dim cmdSelect As OleDb.OleDbCommand = cmdBase
        Dim adpBase As New OleDb.OleDbDataAdapter
        adpBase.SelectCommand = cmdSelect
        Dim tblBase As New DataTable
        ' Fill opens and closes the connection itself, so no explicit Open or Close is needed;
        ' every row is loaded and filtered in memory.
        adpBase.Fill(tblBase)
        Dim intCount As Int16 = tblBase.Rows.Count
        Dim n As Int16
        Dim Str_病名 As String = ""
        ' Each case follows the same loop rule. A non-matching row sets Str_Return to the
        ' built-in-only text (or ""), and the first matching row overwrites it with the combined
        ' text and leaves the loop, so later rows never count. With no rows the built-in-only text
        ' is used directly.
        Select Case Str_类别
            Case "穴位"
                Str_GeneralValue = gstr_医学数据.Gstr_Help_处方穴位(Trim(Str_病名_参数), mstr_版本号) '穴位
                If intCount <> 0 Then
                    For n = 0 To intCount - 1
                        Dim Str_处方参考 As String = ""
                        If IsDBNull(tblBase.Rows(n)("处方参考")) = False Then Str_处方参考 = tblBase.Rows(n)("处方参考")
                        If IsDBNull(tblBase.Rows(n)("病名")) = False Then Str_病名 = tblBase.Rows(n)("病名")
                        ' The stored 病名 is the Like pattern, so an entry containing * or ? covers
                        ' several diagnoses; without wildcards it needs an exact match.
                        If Trim(Str_病名_参数) Like Str_病名 Then
                            If Str_GeneralValue = "" Then
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Space(4) & "<自>" & Str_处方参考 & vbCrLf
                            Else
                                ' Example: parameter " 感冒 ", built-in "A" and custom "B" give
                                ' twenty spaces, "感冒", a line break, "A", a line break, four
                                ' spaces, "<自>B" and a final line break.
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_GeneralValue & vbCrLf & Space(4) & "<自>" & Str_处方参考 & vbCrLf
                            End If
                            Exit For
                        Else
                            If Str_GeneralValue = "" Then
                                Str_Return = ""
                            Else
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_GeneralValue & vbCrLf
                            End If
                        End If
                    Next
                Else
                    If Str_GeneralValue = "" Then
                        Str_Return = ""
                    Else
                        Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_GeneralValue & vbCrLf
                    End If
                End If

            Case "其他治疗"
                ' Same lookup as the 操作 case but with "all" as the last argument instead of "".
                Str_GeneralValue = gstr_医学数据.Gstr_其他治疗_操作参考(Trim(Str_病名_参数), mstr_版本号, "", "all") '其他治疗
                If intCount <> 0 Then
                    For n = 0 To intCount - 1
                        Dim Str_其他治疗 As String = ""
                        If IsDBNull(tblBase.Rows(n)("其他治疗")) = False Then Str_其他治疗 = tblBase.Rows(n)("其他治疗")
                        If IsDBNull(tblBase.Rows(n)("病名")) = False Then Str_病名 = tblBase.Rows(n)("病名")
                        If Trim(Str_病名_参数) Like Str_病名 Then
                            If Str_GeneralValue = "" Then
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Space(4) & "<自>" & Str_其他治疗 & vbCrLf
                            Else
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_GeneralValue & vbCrLf & Space(4) & "<自>" & Str_其他治疗 & vbCrLf
                            End If
                            Exit For
                        Else
                            If Str_GeneralValue = "" Then
                                Str_Return = ""
                            Else
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_GeneralValue & vbCrLf
                            End If
                        End If
                    Next
                Else
                    If Str_GeneralValue = "" Then
                        Str_Return = ""
                    Else
                        Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_GeneralValue & vbCrLf
                    End If
                End If

            Case "操作"
                Dim Str_操作参考 As String = gstr_医学数据.Gstr_其他治疗_操作参考(Trim(Str_病名_参数), mstr_版本号, "", "")
                ' Unlike 穴位 and 其他治疗, the header goes into Str_GeneralValue only when the
                ' reference is non-blank. An empty reference leaves it "", and the custom branch
                ' then adds its own header.
                If Trim(Str_操作参考) <> "" Then Str_GeneralValue = Str_GeneralValue & Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_操作参考 & vbCrLf
                If intCount <> 0 Then
                    For n = 0 To intCount - 1
                        Dim Str_操作 As String = ""
                        If IsDBNull(tblBase.Rows(n)("操作")) = False Then Str_操作 = tblBase.Rows(n)("操作")
                        If IsDBNull(tblBase.Rows(n)("病名")) = False Then Str_病名 = tblBase.Rows(n)("病名")
                        If Trim(Str_病名_参数 Like Str_病名) Then
                            If Str_GeneralValue = "" Then
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Space(4) & "<自>" & Str_操作
                            Else
                                ' Trim drops only spaces, so the header's indent is removed but
                                ' the reference's trailing line break stays. The custom part then
                                ' follows on its own indented header line.
                                Str_Return = Trim(Str_GeneralValue) & Space(20) & Trim(Str_病名_参数) & vbCrLf & Space(4) & "<自>" & Str_操作 & vbCrLf
                            End If
                            Exit For
                        Else
                            If Str_GeneralValue = "" Then
                                Str_Return = ""
                            Else
                                Str_Return = Trim(Str_GeneralValue) & vbCrLf
                            End If
                        End If
                    Next
                Else
                    If Str_GeneralValue = "" Then
                        Str_Return = ""
                    Else
                        Str_Return = Trim(Str_GeneralValue) & vbCrLf
                    End If
                End If
            Case "医嘱"
                Dim Str_Value As String = gstr_医学数据.Gstr_医嘱参考(Trim(Str_病名_参数), mstr_版本号)
                If Trim(Str_Value) <> "" Then
                    ' The header is added only when the built-in advice is non-blank, as in the 操作
                    ' case.
                    Str_GeneralValue = Space(20) & Trim(Str_病名_参数) & vbCrLf & Str_Value
                Else
                    Str_GeneralValue = ""
                End If
                If intCount <> 0 Then
                    For n = 0 To intCount - 1
                        Dim Str_医嘱 As String = ""
                        If IsDBNull(tblBase.Rows(n)("医嘱")) = False Then Str_医嘱 = tblBase.Rows(n)("医嘱")
                        If IsDBNull(tblBase.Rows(n)("病名")) = False Then Str_病名 = tblBase.Rows(n)("病名")
                        If Trim(Str_病名_参数) Like Str_病名 Then
                            If Trim(Str_GeneralValue) = "" Then
                                Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Space(4) & "<自>" & Str_医嘱
                            Else
                                Str_Return = Str_GeneralValue & vbCrLf & Space(4) & "<自>" & Str_医嘱 & vbCrLf
                            End If
                            Exit For
                        Else
                            If Trim(Str_GeneralValue) = "" Then
                                Str_Return = ""
                            Else
                                Str_Return = Trim(Str_GeneralValue) & vbCrLf
                            End If
                        End If
                    Next
                Else
                    If Str_GeneralValue = "" Then
                        Str_Return = ""
                    Else
                        Str_Return = Str_GeneralValue & vbCrLf
                    End If
                End If
            Case "鉴别诊断"
                ' Nothing is looked up when the name is empty, so the result stays "".
                If Str_病名_参数 <> "" Then
                    ' The header is always prepended here, so Str_GeneralValue is never empty in
                    ' this branch and every result starts with the header line.
                    Str_GeneralValue = Space(20) & Trim(Str_病名_参数) & vbCrLf & gstr_医学数据.Gstr_诊断参考(Trim(Str_病名_参数))
                    If intCount <> 0 Then
                        For n = 0 To intCount - 1
                            Dim Str_知识介绍 As String = ""
                            If IsDBNull(tblBase.Rows(n)("知识介绍")) = False Then Str_知识介绍 = tblBase.Rows(n)("知识介绍")
                            If IsDBNull(tblBase.Rows(n)("病名")) = False Then Str_病名 = tblBase.Rows(n)("病名")
                            If Trim(Str_病名_参数) Like Str_病名 Then
                                If Str_GeneralValue = "" Then
                                    Str_Return = Space(20) & Trim(Str_病名_参数) & vbCrLf & Space(4) & "<自>" & Str_知识介绍 & vbCrLf
                                Else
                                    Str_Return = Str_GeneralValue & vbCrLf & Space(4) & "<自>" & Str_知识介绍 & vbCrLf
                                End If
                                Exit For
                            Else
                                If Str_GeneralValue = "" Then
                                    Str_Return = ""
                                Else
                                    Str_Return = Str_GeneralValue & vbCrLf
                                End If
                            End If
                        Next
                    Else
                        If Str_GeneralValue = "" Then
                            Str_Return = ""
                        Else
                            Str_Return = Str_GeneralValue & vbCrLf
                        End If
                    End If
                End If
        End Select
        Return Str_Return
Exit_Handle:
        Exit Function
Error_Handle:
        ' Logs the error text and the method name; Resume Exit_Handle then clears the error and
        ' leaves with the default return value.
        Dim strMsg As String = Err.Description & vbCrLf & "行号：" & Err.Erl,
            strSub As String = "针灸处方模块：Str_加载文本_计算"
        WriteErr(strMsg, strSub)
        Resume Exit_Handle
    End Function

    '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>加载其他治疗_操作_>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
    Public Function Str_其他治疗_操作自动加载(ByRef str_Leave其他治疗 As String)
        ' Moves reference text for each current diagnosis to the end of Txt操作 without duplicating
        ' it. Starting from the box's current text, it takes each diagnosis with a non-blank
        ' built-in reference, removes the first case-insensitive copy of that reference and
        ' appends it. It then does the same with the 其他治疗 text of every matching custom row.
        ' Declared without a return type and never given a result, it returns Nothing; its effect
        ' is the text box update.
        On Error GoTo Error_Handle
        Dim Int_FirstIndex As Int16
        Dim Int_Find_FromIndex As Int16
        Dim Str_GeneralValue As String = ""
        Dim Str_Wordlen As String = ""
        Dim Str_Find约定次数 As String = ""
        Dim cnaBase As New OleDb.OleDbConnection(con_string)
        Dim cmdBase As New OleDb.OleDbCommand
        cmdBase.CommandText = "SELECT  自定义疾病资料表.*  FROM  自定义疾病资料表"
        cmdBase.Connection = cnaBase
        Dim cmdSelect As OleDb.OleDbCommand = cmdBase
        Dim adpBase As New OleDb.OleDbDataAdapter
        adpBase.SelectCommand = cmdSelect
        Dim tblBase As New DataTable
        adpBase.Fill(tblBase)
        Dim intCount As Int16 = tblBase.Rows.Count
        Dim n As Int16
        Dim Str_病名 As String = ""
        Str_GeneralValue = Frm_针灸处方.Txt操作.Text
        Cln_Cmb中医诊断_清空添加()
        For Each Obj中医诊断 As Object In gCln_Cmb中医诊断 '如果有中医诊断则加载 其他治疗
            Str_Wordlen = ""
            ' str_Leave其他治疗 is passed trimmed as the third argument, where Str_加载文本_计算 passes "".
            Str_Wordlen = Trim(gstr_医学数据.Gstr_其他治疗_操作参考(Trim(Obj中医诊断), mstr_版本号, Trim(str_Leave其他治疗), ""))
            If Str_Wordlen <> "" Then
                Int_Find_FromIndex = Len(Str_Wordlen)
                Int_FirstIndex = InStr(Str_GeneralValue, Str_Wordlen, CompareMethod.Text)
                ' Cuts the first match out. Text "ABCDE" and reference "BC" give InStr 2,
                ' Left(...,1) "A" and Right(...,5-(2+2)+1 = 2) "DE", so "ADE". The next line
                ' appends "BC" to give "ADEBC", so repeated runs leave one copy at the end instead
                ' of stacking copies.
                If Str_Wordlen <> "" And Int_FirstIndex <> 0 Then Str_GeneralValue = Left(Str_GeneralValue, Int_FirstIndex - 1) & Right(Str_GeneralValue, Len(Str_GeneralValue) - (Int_FirstIndex + Int_Find_FromIndex) + 1)
                Str_GeneralValue = Str_GeneralValue & Str_Wordlen
                Dim Str_操作 As String = ""
                If intCount <> 0 Then
                    For n = 0 To intCount - 1
                        If IsDBNull(tblBase.Rows(n)("其他治疗")) = False Then Str_操作 = tblBase.Rows(n)("其他治疗")
                        If IsDBNull(tblBase.Rows(n)("病名")) = False Then Str_病名 = tblBase.Rows(n)("病名")
                        ' Unlike the lookup in Str_加载文本_计算, every matching row is applied here,
                        ' not just the first.
                        If Trim(Obj中医诊断) Like Str_病名 Then
                            If Str_操作 <> "" Then
                                ' The length is held in a String and converted back to a number
                                ' for the arithmetic two lines below.
                                Str_Find约定次数 = Len(Trim(Str_操作))
                                Int_FirstIndex = InStr(Str_GeneralValue, Trim(Str_操作), CompareMethod.Text)
                                If Str_操作 <> "" And Int_FirstIndex <> 0 Then Str_GeneralValue = Left(Str_GeneralValue, Int_FirstIndex - 1) & Right(Str_GeneralValue, Len(Str_GeneralValue) - (Int_FirstIndex + Str_Find约定次数) + 1)
                                Str_GeneralValue = Str_GeneralValue & Str_操作
                            End If
                        End If
                    Next
                End If
            End If
        Next
        ' The flag is True only while Text is assigned, so any handler run by that assignment sees
        ' True and can tell the change came from this load. It is reset right after.
        gblnHeight_医嘱操作_诊断加载 = True
        Frm_针灸处方.Txt操作.Text = Str_GeneralValue
        gblnHeight_医嘱操作_诊断加载 = False
Exit_Handle:
        Exit Function
Error_Handle:
        Dim strMsg As String = Err.Description & vbCrLf & "行号：" & Err.Erl,
            strSub As String = "针灸处方模块：Str_其他治疗_操作自动加载"
        WriteErr(strMsg, strSub)
        Resume Exit_Handle
    End Function

    ''' <summary>
    ''' Rebuilds four identical combo lists from the fee table names, skipping blank names and the
    ''' three fixed fees for printing, registration and acupuncture. Each list is cleared first, so
    ''' repeated calls do not duplicate items.
    ''' </summary>
    Public Sub Cmb其他治疗_加载()
        On Error GoTo Error_Handle
        Dim cnaBase As New OleDb.OleDbConnection(con_string)
        Dim cmdBase As New OleDb.OleDbCommand
        cmdBase.CommandText = "SELECT  其他治疗（费用）表.* FROM  其他治疗（费用）表"
        cmdBase.Connection = cnaBase
        Dim cmdSelect As OleDb.OleDbCommand = cmdBase
        Dim adpBase As New OleDb.OleDbDataAdapter
        adpBase.SelectCommand = cmdSelect
        Dim tblBase As New DataTable
        adpBase.Fill(tblBase)
        Dim intCount As Int16 = tblBase.Rows.Count
        Dim n As Int16
        Dim Str_GeneralValue As String = ""
        With Frm_针灸处方
            .Cmb其他治疗1.Items.Clear()
            .Cmb其他治疗2.Items.Clear()
            .Cmb其他治疗3.Items.Clear()
            .Cmb其他治疗4.Items.Clear()
        End With
        For n = 0 To intCount - 1
            ' A null 名称 cannot convert to String. The handler is then reached and the lists stay
            ' partly filled.
            Str_GeneralValue = tblBase.Rows(n)("名称")
            ' These patterns hold no wildcards, so Like acts as an equality test here.
            If (Str_GeneralValue Like "打印费用" Or Str_GeneralValue Like "挂号费用" Or Str_GeneralValue Like "针灸费用") = False And Str_GeneralValue <> "" Then
                With Frm_针灸处方
                    .Cmb其他治疗1.Items.Add(Str_GeneralValue)
                    .Cmb其他治疗2.Items.Add(Str_GeneralValue)
                    .Cmb其他治疗3.Items.Add(Str_GeneralValue)
                    .Cmb其他治疗4.Items.Add(Str_GeneralValue)
                End With
            End If
        Next
Exit_Handle:
        Exit Sub
Error_Handle:
        Dim strMsg As String = Err.Description & vbCrLf & "行号：" & Err.Erl,
            strSub As String = "病历处方模块：Cmb其他治疗_加载"
        WriteErr(strMsg, strSub)
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Sets a text box's height from its line count, using 27 scaled by gscreen注册Height for each
    ''' line. GetLineFromCharIndex at the end of the text gives the zero-based last line, so adding
    ''' 1 yields the number of lines. For example, at scale 1 three lines give index 2 and a height
    ''' of 81.
    ''' </summary>
    Public Sub Txt_Height(TxtBox As TextBox)
        If gbln_导入_no计算 Then Exit Sub '导入数据库时，不进行Txt_Height。
        Dim Int_CalHeight As Int16, Int_lineHeight As Int16 = 27 * gscreen注册Height
        With TxtBox
            Int_CalHeight = .GetLineFromCharIndex(Len(.Text))
            If TxtBox Is Frm_针灸处方.Txt医嘱 Or TxtBox Is Frm_针灸处方.Txt操作 Then
                ' Txt医嘱 and Txt操作 are capped at two lines. Five lines give index 4, which is
                ' capped to 1, so the height is 54 at scale 1.
                If Int_CalHeight > 1 Then Int_CalHeight = 1
                .Height = (Int_CalHeight + 1) * Int_lineHeight
                .BringToFront() '' 2016年6月23日 19:16:57 当 文本框<=2行时，无法在窗体上 全部显示.
            Else
                .Height = (Int_CalHeight + 1) * Int_lineHeight
                .BringToFront() '' 2016年6月23日 19:16:57 当 文本框<=2行时，无法在窗体上 全部显示.
            End If

        End With
    End Sub
End Module
