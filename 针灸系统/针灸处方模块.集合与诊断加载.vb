' Rebuilds module-level VB Collections from the prescription form's combo boxes, day text boxes
' and labels, and rewrites form text when the diagnosis changes. Txt医嘱_Txt操作_加载 removes the advice
' and operation text tied to gstrEnter_诊断 from the form and appends the text for a new diagnosis.
' That text comes from gstr_医学数据 and from the 自定义疾病资料表 table. Txt辩证_加载 splits a bar-delimited
' string from gstr_医学数据 into a combo box. Str_中西医_加载文本 refreshes the TCM and Western diagnosis
' collections and hands each to Cln_控件_更多_集合计算, which uses a "more" collection in place of the
' on-form values whenever that collection has entries. Errors in the loaders are logged through
' WriteErr and not passed to callers.
Imports System.Data.OleDb
Imports System.Math
Partial Module 针灸处方模块

    '临床治疗_加载时间:    2019年05月24日
    Public Sub Cln_其他治疗_更多_清空添加()
        ' Clearing first makes the collection hold only what the four boxes show now. Each
        ' non-empty text is added under its slot number as the key, which the Collection stores as
        ' the string "1" to "4", so the same text in two boxes is kept twice.
        gCln_其他治疗_更多.Clear()
        With Frm_针灸处方
            If .Cmb其他治疗1.Text <> "" Then gCln_其他治疗_更多.Add(.Cmb其他治疗1.Text, 1)
            If .Cmb其他治疗2.Text <> "" Then gCln_其他治疗_更多.Add(.Cmb其他治疗2.Text, 2)
            If .Cmb其他治疗3.Text <> "" Then gCln_其他治疗_更多.Add(.Cmb其他治疗3.Text, 3)
            If .Cmb其他治疗4.Text <> "" Then gCln_其他治疗_更多.Add(.Cmb其他治疗4.Text, 4)
        End With
    End Sub


    '穴位_面板
    Public Sub Cln_Cmb穴位_清空添加()
        With Frm_针灸处方
            ' Same rebuild over the eight acupoint boxes. Empty boxes leave gaps in the key
            ' sequence, and Count reflects only the filled boxes.
            gCln_Cmb穴位.Clear()
            If .Cmb穴位1.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位1.Text, 1)
            If .Cmb穴位2.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位2.Text, 2)
            If .Cmb穴位3.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位3.Text, 3)
            If .Cmb穴位4.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位4.Text, 4)
            If .Cmb穴位5.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位5.Text, 5)
            If .Cmb穴位6.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位6.Text, 6)
            If .Cmb穴位7.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位7.Text, 7)
            If .Cmb穴位8.Text <> "" Then gCln_Cmb穴位.Add(.Cmb穴位8.Text, 8)
        End With
    End Sub

    Public Sub Cln_穴位_更多_清空添加()
        With Frm_针灸处方
            ' Reads the same eight boxes as Cln_Cmb穴位_清空添加, but fills gCln_穴位_更多.
            gCln_穴位_更多.Clear()
            If .Cmb穴位1.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位1.Text, 1)
            If .Cmb穴位2.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位2.Text, 2)
            If .Cmb穴位3.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位3.Text, 3)
            If .Cmb穴位4.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位4.Text, 4)
            If .Cmb穴位5.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位5.Text, 5)
            If .Cmb穴位6.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位6.Text, 6)
            If .Cmb穴位7.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位7.Text, 7)
            If .Cmb穴位8.Text <> "" Then gCln_穴位_更多.Add(.Cmb穴位8.Text, 8)
        End With
    End Sub

    Public Sub Cln_Cmb方法_清空添加()
        With Frm_针灸处方
            ' Same slot-keyed rebuild, over the eight method boxes.
            gCln_Cmb方法.Clear()
            If .Cmb方法1.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法1.Text, 1)
            If .Cmb方法2.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法2.Text, 2)
            If .Cmb方法3.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法3.Text, 3)
            If .Cmb方法4.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法4.Text, 4)
            If .Cmb方法5.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法5.Text, 5)
            If .Cmb方法6.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法6.Text, 6)
            If .Cmb方法7.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法7.Text, 7)
            If .Cmb方法8.Text <> "" Then gCln_Cmb方法.Add(.Cmb方法8.Text, 8)
        End With
    End Sub

    Public Sub Cln_方法_更多_清空添加()
        With Frm_针灸处方
            ' Reads the same eight method boxes as Cln_Cmb方法_清空添加, but fills gCln_方法_更多.
            gCln_方法_更多.Clear()
            If .Cmb方法1.Text <> "" Then gCln_方法_更多.Add(.Cmb方法1.Text, 1)
            If .Cmb方法2.Text <> "" Then gCln_方法_更多.Add(.Cmb方法2.Text, 2)
            If .Cmb方法3.Text <> "" Then gCln_方法_更多.Add(.Cmb方法3.Text, 3)
            If .Cmb方法4.Text <> "" Then gCln_方法_更多.Add(.Cmb方法4.Text, 4)
            If .Cmb方法5.Text <> "" Then gCln_方法_更多.Add(.Cmb方法5.Text, 5)
            If .Cmb方法6.Text <> "" Then gCln_方法_更多.Add(.Cmb方法6.Text, 6)
            If .Cmb方法7.Text <> "" Then gCln_方法_更多.Add(.Cmb方法7.Text, 7)
            If .Cmb方法8.Text <> "" Then gCln_方法_更多.Add(.Cmb方法8.Text, 8)
        End With
    End Sub
    'Txt天
    Public Sub Cln_Txt开穴天_清空添加()
        ' Items are added without keys, so repeated day values are all kept, in box order 1 to 7.
        gCln_Txt开穴天.Clear()
        With Frm_针灸处方
            If .Txt天1.Text <> "" Then gCln_Txt开穴天.Add(.Txt天1.Text)
            If .Txt天2.Text <> "" Then gCln_Txt开穴天.Add(.Txt天2.Text)
            If .Txt天3.Text <> "" Then gCln_Txt开穴天.Add(.Txt天3.Text)
            If .Txt天4.Text <> "" Then gCln_Txt开穴天.Add(.Txt天4.Text)
            If .Txt天5.Text <> "" Then gCln_Txt开穴天.Add(.Txt天5.Text)
            If .Txt天6.Text <> "" Then gCln_Txt开穴天.Add(.Txt天6.Text)
            If .Txt天7.Text <> "" Then gCln_Txt开穴天.Add(.Txt天7.Text)
        End With
    End Sub

    Public Sub Cln_lbl开穴显示_清空添加()
        gCln_lbl开穴显示.Clear()
        With Frm_针灸处方
            ' The label text is also the key, so a label whose text is already in the collection
            ' is skipped.
            If .Lbl开穴显示1.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示1.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示1.Text, .Lbl开穴显示1.Text)
            If .Lbl开穴显示2.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示2.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示2.Text, .Lbl开穴显示2.Text)
            If .Lbl开穴显示3.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示3.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示3.Text, .Lbl开穴显示3.Text)
            If .Lbl开穴显示4.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示4.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示4.Text, .Lbl开穴显示4.Text)
            If .Lbl开穴显示5.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示5.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示5.Text, .Lbl开穴显示5.Text)
            If .Lbl开穴显示6.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示6.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示6.Text, .Lbl开穴显示6.Text)
            If .Lbl开穴显示7.Text <> "" AndAlso Not gCln_lbl开穴显示.Contains(.Lbl开穴显示7.Text) Then gCln_lbl开穴显示.Add(.Lbl开穴显示7.Text, .Lbl开穴显示7.Text)
        End With
    End Sub

    Public Sub Cln_开穴显示_更多_清空添加()
        gCln_开穴显示_更多.Clear()
        With Frm_针灸处方
            ' Each non-empty label text is stored with itself as the key, in label order 1 to 7.
            If .Lbl开穴显示1.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示1.Text, .Lbl开穴显示1.Text)
            If .Lbl开穴显示2.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示2.Text, .Lbl开穴显示2.Text)
            If .Lbl开穴显示3.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示3.Text, .Lbl开穴显示3.Text)
            If .Lbl开穴显示4.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示4.Text, .Lbl开穴显示4.Text)
            If .Lbl开穴显示5.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示5.Text, .Lbl开穴显示5.Text)
            If .Lbl开穴显示6.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示6.Text, .Lbl开穴显示6.Text)
            If .Lbl开穴显示7.Text <> "" Then gCln_开穴显示_更多.Add(.Lbl开穴显示7.Text, .Lbl开穴显示7.Text)
        End With
    End Sub

    ''' <summary>
    ''' Text derived from gstrEnter_诊断 is removed and text for Str_诊断 is appended. Calling this
    ''' while gstrEnter_诊断 still holds the earlier diagnosis therefore swaps one diagnosis's text
    ''' for the other's.
    ''' </summary>
    Public Sub Txt医嘱_Txt操作_加载(ByRef Str_诊断 As String) '传入一个新的诊断，能自动加载医嘱100是否可改
        On Error GoTo Err_Handle
        Dim Str文本诊断 As String, Str病名 As String, Str医嘱 As String, Str操作 As String, Str床医生 As String
        Dim Str_医嘱 As String = ""
        Dim Str_诊断医嘱 As String = ""
        Dim Str_操作 As String = ""
        Dim Str_诊断操作 As String = ""

        ' The flag stays True while the two text boxes are rewritten and is set back to False when
        ' the normal path ends.
        gblnHeight_医嘱操作_诊断加载 = True

        Dim Str自动操作 As String
        Dim Int位置 As Int16, Int_Txt医嘱 As Int16, Int1 As Int16, Int200以内 As Int16
        Dim Int_Txt操作 As Int16, Int操作位置 As Int16, Int_操作1 As Int16, Int200操作以内 As Int16
        Dim Int_病名 As Int16
        Dim Cn自定义诊断医嘱 As New OleDb.OleDbConnection(con_string)
        Dim Cmd自定义诊断医嘱 As OleDb.OleDbCommand = New OleDbCommand()
        Cmd自定义诊断医嘱.CommandText = "SELECT  自定义疾病资料表.*  FROM  自定义疾病资料表"
        Cmd自定义诊断医嘱.Connection = Cn自定义诊断医嘱
        Dim Da自定义诊断医嘱 As OleDb.OleDbDataAdapter = New OleDbDataAdapter(Cmd自定义诊断医嘱)
        Dim dtb自定义诊断医嘱 As DataTable = New DataTable()
        ' The whole custom disease table is read once. Both the advice pass and the operation pass
        ' then reuse it, and Int录数 holds its row count.
        Da自定义诊断医嘱.Fill(dtb自定义诊断医嘱)
        Dim Int录数 As Int16 = dtb自定义诊断医嘱.Rows.Count
        Dim Int1_自定义诊断医嘱 As Int16, Str_自定义病名 As String = "", Int200以内_自定义诊断医嘱 As Int16
        Dim Str_自定义医嘱 As String
        If ShowPrintControl__getsetting("YiZhu", "1") = 1 Then '1为是，0为否
            Str医嘱 = Frm_针灸处方.Txt医嘱.Text

            Str病名 = Trim(gstr_医学数据.Gstr_医嘱自动加载(gstrEnter_诊断, mstr_版本号))

            Int_病名 = Len(Str病名)
            Int_Txt医嘱 = Len(Str医嘱)
            ' The search ignores case, and only the first occurrence of the built-in advice is
            ' located.
            Int位置 = InStr(Str医嘱, Str病名, CompareMethod.Text)
            If Str病名 <> "" And Int位置 <> 0 Then
                ' Cuts out the matched span. With Str医嘱 "ABCDE", Str病名 "CD" and Int位置 3: Left
                ' gives "AB", Right takes 5-(3+2)+1 = 1 character "E", so the result is "ABE".
                Str医嘱 = Microsoft.VisualBasic.Left(Str医嘱, Int位置 - 1) &
                                    Microsoft.VisualBasic.Right(Str医嘱, Int_Txt医嘱 - (Int位置 + Int_病名) + 1)
            End If
            ' After the old text is cut, the built-in advice for the new diagnosis is appended at
            ' the end.
            Frm_针灸处方.Txt医嘱.Text = Str医嘱 & Trim(gstr_医学数据.Gstr_医嘱自动加载(Str_诊断, mstr_版本号))

            Str医嘱 = Frm_针灸处方.Txt医嘱.Text
            If Int录数 <> 0 Then
                ' Str_医嘱 is not reset per row. It keeps the advice of the last row that matched
                ' gstrEnter_诊断, and later rows remove that text again, each time deleting its
                ' first remaining occurrence.
                For Int200以内 = 0 To Int录数 - 1
                    Str_自定义医嘱 = ""
                    ' When 病名 is null, Str_自定义病名 keeps the previous row's value. The Like tests
                    ' below are guarded by the same null check, so that stale value is never
                    ' tested for this row.
                    If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")) = False Then
                        Str_自定义病名 = dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")
                    End If
                    ' The 病名 value is used as a Like pattern, so *, ? and # in it act as
                    ' wildcards. A row whose 病名 is null matches no diagnosis.
                    If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")) = False AndAlso Trim(gstrEnter_诊断) Like Str_自定义病名 Then
                        If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("医嘱")) = False Then
                            Str_医嘱 = dtb自定义诊断医嘱.Rows(Int200以内).Item("医嘱")
                        End If
                    End If
                    Int_病名 = Len(Str_医嘱)
                    Int_Txt医嘱 = Len(Str医嘱)
                    Int位置 = InStr(Str医嘱, Str_医嘱, CompareMethod.Text)
                    If Str_医嘱 <> "" And Int位置 <> 0 Then
                        Str医嘱 =
                            Microsoft.VisualBasic.Left(Str医嘱, Int位置 - 1) & Microsoft.VisualBasic.Right(Str医嘱, Int_Txt医嘱 - (Int位置 + Int_病名) + 1)
                    End If

                    ' Each row matching the new diagnosis overwrites Str_诊断医嘱, so only the last
                    ' matching row's advice gets appended.
                    If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")) = False AndAlso Trim(Str_诊断) Like Str_自定义病名 Then
                        If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("医嘱")) = False Then
                            Str_诊断医嘱 = dtb自定义诊断医嘱.Rows(Int200以内).Item("医嘱")
                        End If
                    End If
                Next
            End If
            ' The custom advice for the new diagnosis is appended after both the built-in and the
            ' custom removals.
            Frm_针灸处方.Txt医嘱.Text = Str医嘱 & Str_诊断医嘱
        End If

        ' Runs the same remove-then-append steps on the operation text, gated by the ChaoZhou
        ' setting. The built-in operation text is looked up by diagnosis alone, without mstr_版本号.
        If ShowPrintControl__getsetting("ChaoZhou", "1") = 1 Then
            Str操作 = Frm_针灸处方.Txt操作.Text
            Str自动操作 = Trim(gstr_医学数据.Gstr_操作自动加载(gstrEnter_诊断))
            Int_病名 = Len(Str自动操作)
            Int_Txt操作 = Len(Str操作)
            Int操作位置 = InStr(Str操作, Str自动操作, CompareMethod.Text)
            If Str自动操作 <> "" And Int操作位置 <> 0 Then
                Str操作 = Microsoft.VisualBasic.Left(Str操作, Int操作位置 - 1) &
                                    Microsoft.VisualBasic.Right(Str操作, Int_Txt操作 - (Int操作位置 + Int_病名) + 1)
            End If
            Frm_针灸处方.Txt操作.Text = Str操作 & Trim(gstr_医学数据.Gstr_操作自动加载(Str_诊断))

            Str操作 = Frm_针灸处方.Txt操作.Text
            ' Unlike the advice pass, the operation box is rewritten with custom text only when
            ' the table has rows.
            If Int录数 <> 0 Then
                For Int200以内 = 0 To Int录数 - 1
                    If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")) = False Then
                        Str_自定义病名 = dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")
                    End If
                    If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")) = False AndAlso Trim(gstrEnter_诊断) Like Str_自定义病名 Then
                        If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("操作")) = False Then
                            Str_操作 = dtb自定义诊断医嘱.Rows(Int200以内).Item("操作")
                        End If
                    End If
                    ' Str_操作 also carries over between rows, as Str_医嘱 does in the advice loop.
                    Int_病名 = Len(Str_操作)
                    Int_Txt操作 = Len(Str操作)
                    Int操作位置 = InStr(Str操作, Str_操作, CompareMethod.Text)
                    If Str_操作 <> "" And Int操作位置 <> 0 Then
                        Str操作 =
                            Microsoft.VisualBasic.Left(Str操作, Int操作位置 - 1) & Microsoft.VisualBasic.Right(Str操作, Int_Txt操作 - (Int操作位置 + Int_病名) + 1)
                    End If

                    If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("病名")) = False AndAlso Trim(Str_诊断) Like Str_自定义病名 Then
                        If IsDBNull(dtb自定义诊断医嘱.Rows(Int200以内).Item("操作")) = False Then
                            Str_诊断操作 = dtb自定义诊断医嘱.Rows(Int200以内).Item("操作")
                        End If
                    End If
                Next
                Frm_针灸处方.Txt操作.Text = Str操作 & Str_诊断操作
            End If
            Str_操作 = ""
            Str_诊断操作 = ""
            Str操作 = Frm_针灸处方.Txt操作.Text
            Frm_针灸处方.Txt操作.Text = Str操作 & Str_诊断操作

        End If
        gblnHeight_医嘱操作_诊断加载 = False
Exit_Handle:
        Exit Sub
Err_Handle:
        ' Logs the description together with Err.Erl, then resumes at Exit_Handle, so the caller
        ' sees no exception.
        Call WriteErr(Err.Description & vbCrLf &
                         "行号：" & Err.Erl(), "病历处方模块： Txt医嘱_Txt操作_加载")
        Resume Exit_Handle
    End Sub

    Public Sub Txt辩证_加载(ByRef Str_诊断 As String, ByRef ComboBox辩证 As ComboBox)
        On Error GoTo Err_Handle
        Dim Str文本诊断 As String = ""
        Dim Str文本辩证 As String = ""
        Dim Bar位置 As Int16 = 0

        ' The combo box is cleared before parsing, so it ends up holding only the entries for
        ' Str_诊断.
        Str文本辩证 = Trim(gstr_医学数据.Gstr_诊断辩证(Str_诊断, mstr_版本号))
        ComboBox辩证.Items.Clear()
' Each pass takes the text before the first "|", adds it and drops it together with its bar. For
' example, "A|B|" adds "A" and "B", and the loop stops when no bar remains. Any piece after the
' last bar is not added.
REDO: Bar位置 = InStr(1, Str文本辩证, "|", CompareMethod.Binary)
        If Bar位置 > 0 Then
            Str文本诊断 = Microsoft.VisualBasic.Left(Str文本辩证, Bar位置 - 1)
            ComboBox辩证.Items.Add(Str文本诊断)
            Str文本辩证 = Right(Str文本辩证, Len(Str文本辩证) - Bar位置)
            GoTo REDO
        End If

Exit_Handle:
        Exit Sub
Err_Handle:
        ' Errors are logged under this routine's name and the sub returns, leaving whatever
        ' entries were already added.
        Call WriteErr(Err.Description & vbCrLf &
                         "行号：" & Err.Erl(), "病历处方模块： Txt辩证_加载")
        Resume Exit_Handle
    End Sub

    Public Function Str_中西医_加载文本(ByRef Str_类别 As String) As String
        On Error GoTo Err_Handle
        ' Both diagnosis collections are refreshed from the form before they are used, so the
        ' result reflects the current combo box values.
        Call Cln_Cmb中医诊断_清空添加()
        Call Cln_Cmb西医诊断_清空添加()

        Dim Str_诊断 As String

        Str_诊断 = Cln_控件_更多_集合计算(gCln_Cmb中医诊断, gCln_中医诊断辩证_更多, Str_类别)

        ' The TCM result comes first in the returned string and the Western result follows with no
        ' separator.
        Str_诊断 = Str_诊断 & Cln_控件_更多_集合计算(gCln_Cmb西医诊断, gCln_西医诊断_更多, Str_类别)

        Str_中西医_加载文本 = Str_诊断
        Exit Function
Exit_Handle:
        Exit Function
Err_Handle:
        Call WriteErr(Err.Description & vbCrLf &
                         "行号：" & Err.Erl(), "病历处方模块： Str_中西医_加载文本")
        Resume Exit_Handle
    End Function

    Public Function Cln_控件_更多_集合计算(ByRef Cln_控件病名_text As Microsoft.VisualBasic.Collection, ByRef Cln_更多病名_str As Microsoft.VisualBasic.Collection, ByRef Str_类别 As String) As String
        On Error GoTo Err_Handle
        Dim i0, i1, i2 As Int16
        Dim Str_结果 As String = ""
        ' i0 counts the "more" entries and decides which of the two collections drives the loop.
        i0 = Cln_更多病名_str.Count()
        i1 = Cln_控件病名_text.Count()
        ' With no "more" entries, the on-form values are used and blank ones are skipped. For
        ' example, items {"A", " "} produce a Str_加载文本_计算 call for "A" only.
        If i0 < 1 Then
            For i2 = 1 To i1
                If Trim(Cln_控件病名_text(i2)) <> "" Then
                    Str_结果 = Str_结果 & Str_加载文本_计算(Str_类别, Cln_控件病名_text(i2))
                End If
            Next
        Else
            ' Once the "more" collection has any entry, it replaces the on-form values entirely.
            ' Its items are passed without a blank check.
            For i3 As Integer = 1 To i0
                Str_结果 = Str_结果 & Str_加载文本_计算(Str_类别, Cln_更多病名_str(i3))
            Next
        End If
        ' The pieces are concatenated in collection order, and an empty source gives "".
        Cln_控件_更多_集合计算 = Str_结果
        Exit Function
Exit_Handle:
        Exit Function
Err_Handle:
        Call WriteErr(Err.Description & vbCrLf &
                         "行号：" & Err.Erl(), "病历处方模块： Cln_控件_更多_集合计算")
        Resume Exit_Handle
    End Function

End Module
