' Builds the optional knowledge sections of a printed prescription and controls which pop-up list
' on Frm_针灸处方 is shown. 疾病知识_其他阐述打印 reloads m_Dtb_自定义疾病资料表 from the database. Then, for each
' section whose print setting equals 1, it appends headings and texts to g_Paragraphs in a fixed
' order. It calls 疾病知识阐述 for each diagnosis and reads Start_时辰 for the 子午流注法 text. Library text
' from gstr_医学数据 is merged with user rows from the database, and user text is marked "<自>". Each
' routine logs errors through WriteErr and stops early, but paragraphs it has already added stay
' in the list.
Imports System.Data.OleDb

Partial Module 针灸处方模块
    ''' <summary>
    ''' Filled by 疾病知识_其他阐述打印 and read by 疾病知识阐述. Until that fill has run, it has no rows, and the
    ''' lookup falls back to library text alone.
    ''' </summary>
    Public m_Dtb_自定义疾病资料表 As New DataTable

    ''' <summary>
    ''' 各个listbox的显示状态
    ''' </summary>
    ''' <param name="bln参考文本复制">参考文本容许被复制</param>
    Public Sub Visible_Listbox_隐藏显示(Optional ByRef str名称 As String = "", Optional ByRef bln_Visible参考 As Boolean = False, Optional ByRef bln参考文本复制 As Boolean = False)
        ' A list named by str名称 is shown only when it holds more than one item, and every other
        ' list is hidden. A call with the default empty name therefore hides them all. For
        ' example, str名称 = "西医诊断" with 3 items shows Listbox_西医诊断 and hides the 中医诊断, 穴位方法, 开穴,
        ' 其他治疗 and exercise lists.
        With Frm_针灸处方
            If str名称 = "中医诊断" And .Listbox_中医诊断.Items.Count > 1 Then
                .Listbox_中医诊断.BringToFront()
                .Listbox_中医诊断.Visible = True
            Else
                If .Listbox_中医诊断.Visible = True Then .Listbox_中医诊断.Visible = False
            End If
            If str名称 = "西医诊断" And .Listbox_西医诊断.Items.Count > 1 Then
                .Listbox_西医诊断.BringToFront()
                .Listbox_西医诊断.Visible = True
            Else
                If .Listbox_西医诊断.Visible = True Then .Listbox_西医诊断.Visible = False
            End If
            If str名称 = "穴位方法" And .Listbox_穴位方法.Items.Count > 1 Then
                .Listbox_穴位方法.BringToFront()
                .Listbox_穴位方法.Visible = True
            Else
                If .Listbox_穴位方法.Visible = True Then .Listbox_穴位方法.Visible = False
            End If
            ' Both names share this branch, and here the exercise lists are only ever shown, never
            ' hidden. The checked list also needs gbln功能锻炼 to be set. Listbox_锻炼 opens once it has
            ' items, the combo has text or any box is checked.
            If str名称 = "功能锻炼" Or str名称 = "功能锻炼多选" Then
                If .CheckedListBox功能锻炼.Visible = False And gbln功能锻炼 = True Then
                    .CheckedListBox功能锻炼.BringToFront()
                    .CheckedListBox功能锻炼.Visible = True
                End If
                If (.Listbox_锻炼.Items.Count > 0 Or .Cmb功能锻炼.Text <> "" Or .CheckedListBox功能锻炼.CheckedItems.Count > 0) And .Listbox_锻炼.Visible = False Then
                    .Listbox_锻炼.BringToFront()
                    .Listbox_锻炼.Visible = True
                End If
            Else
                ' Any other name hides both exercise lists and resets the combo's back colour
                ' through the OLE colour conversion, whether or not the lists were open.
                .Listbox_锻炼.Visible = False
                .CheckedListBox功能锻炼.Visible = False
                .Cmb功能锻炼.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            End If
            If str名称 = "开穴" And .Listbox_开穴.Items.Count > 1 Then
                .Listbox_开穴.BringToFront()
                .Listbox_开穴.Visible = True
            Else
                If .Listbox_开穴.Visible = True Then .Listbox_开穴.Visible = False
            End If
            If str名称 = "其他治疗" And .Listbox_其他治疗.Items.Count > 1 Then
                .Listbox_其他治疗.BringToFront()
                .Listbox_其他治疗.Visible = True
            Else
                If .Listbox_其他治疗.Visible = True Then .Listbox_其他治疗.Visible = False
            End If
            ' The reference box is never shown here. It is hidden only when the caller passes
            ' bln_Visible参考 = True, so the default leaves it as it was.
            If .Rich_参考文本.Visible = True And bln_Visible参考 = True Then .Rich_参考文本.Visible = False
        End With
        ' This is stored on every call, so a call without the third argument clears a copy
        ' permission set by an earlier call.
        gbln参考文本复制 = bln参考文本复制
    End Sub
    ''' <summary>
    ''' 返回时辰的字符串格式
    ''' </summary>
    Public ReadOnly Property Start_时辰() As String
        Get
            On Error GoTo Error_Handle
            ' Today is assigned to this shared object on every read, before Mdtm时区 converts the
            ' fixed 23:00 start. Reading the property therefore changes that object's state.
            myclsKaiXie_Color.Dat长时间_真太阳 = Today
            Dim dtmStart As Date
            dtmStart = CDate(myclsKaiXie_Color.Mdtm时区(CDate("23:00")))
            Dim dtmEnd As Date
            ' The end is two hours after the converted start. For example, a start of 23:00 gives
            ' "23:00-01:00", because the short time format drops the date and the span crosses
            ' midnight.
            dtmEnd = DateAdd(DateInterval.Hour, CDbl(2), dtmStart)
            Return FormatDateTime(dtmStart, DateFormat.ShortTime) & "-" & _
                FormatDateTime(dtmEnd, DateFormat.ShortTime)
            Exit Property
' On error the message is logged, and the getter falls through to End Get, returning Nothing
' instead of a span string.
Error_Handle:
            WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "病历处方模块：Start_时辰")
        End Get
    End Property

    ''' <summary>
    ''' Appends at most one paragraph for a diagnosis. It holds the library text from Gstr_疾病知识阐述,
    ''' the 知识介绍 of the first custom row whose pattern matches, or both joined with "&lt;自&gt;". The
    ''' function returns no value; its output is what it adds to g_Paragraphs.
    ''' </summary>
    Public Function 疾病知识阐述(ByRef Str_病名_参数 As String)
        On Error GoTo Error_Handle
        Dim lngRow As Short
        Dim lngCount As Short
        Dim str疾病 As String
        Dim str知识介绍 As String
        Dim intI As Short
        Dim str疾病知识 As String
        ' The count is kept in a Short, so a table of more than 32767 rows overflows and goes to
        ' the handler.
        lngCount = m_Dtb_自定义疾病资料表.Rows.Count

        '先从系统中抓病知识阐述
        str疾病知识 = gstr_医学数据.Gstr_疾病知识阐述(Trim(Str_病名_参数), mstr_版本号)

        If lngCount <> 0 Then
            lngRow = 1
            For intI = 0 To lngCount - 1
                str疾病 = m_Dtb_自定义疾病资料表.Rows(intI)("病名")
                ' 病名 is the Like pattern, not the tested text, so a stored name containing *, ? or
                ' # can match many diagnoses. A DBNull 病名 or 知识介绍 raises a cast error, and the
                ' handler logs it without adding anything for this diagnosis.
                If Trim(Str_病名_参数) Like str疾病 Then
                    str知识介绍 = m_Dtb_自定义疾病资料表.Rows(intI)("知识介绍")
                    If str疾病知识 = "" Then
                        g_Paragraphs.Add(New ParagraphInfo(11, "   ☆ <自>" & str知识介绍, StringAlignment.Near))
                    Else
                        g_Paragraphs.Add(New ParagraphInfo(11, "   ☆ " & Trim(str疾病知识) & "  <自>" & str知识介绍, StringAlignment.Near))
                    End If
                    Exit For
                Else
                    ' lngRow counts misses, and a match leaves the loop. So lngRow reaches
                    ' lngCount only on the last row after every row has missed. With 3 rows and no
                    ' match, lngRow is 3 at intI = 2, and the library text alone is added once.
                    If str疾病知识 <> "" And lngRow = lngCount Then g_Paragraphs.Add(New ParagraphInfo(11, "   ☆ " & Trim(str疾病知识), StringAlignment.Near))
                    lngRow = lngRow + 1
                End If
            Next
        Else
            ' With an empty table, the library text is added alone. If it is also empty, nothing
            ' is added.
            If str疾病知识 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, "   ☆ " & Trim(str疾病知识), StringAlignment.Near))
        End If
        Exit Function

Error_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印：疾病知识阐述")
    End Function

    ''' <summary>
    ''' Fills g_Paragraphs with the optional print sections, each gated by its own setting. All of
    ''' them default to off except 功能锻炼, which is read with default "1".
    ''' </summary>
    Public Function 疾病知识_其他阐述打印()
        On Error GoTo Error_Handle
        Dim lngRow As Short
        ' The connection is never opened here; each Fill opens and closes it as it needs.
        Dim Object_Conn As New OleDbConnection(con_string)
        Dim Object_Comm As New OleDbCommand
        Object_Comm.CommandText = "SELECT  知识介绍 , 诊断标准 , 病名 FROM  自定义疾病资料表"
        Object_Comm.Connection = Object_Conn
        Dim Object_DA As New OleDbDataAdapter
        Object_DA.SelectCommand = Object_Comm
        ' Fill adds to the module-level table that 疾病知识阐述 reads, so this must run before that
        ' lookup. Rows from earlier calls are cleared first.
        m_Dtb_自定义疾病资料表.Clear()
        Object_DA.Fill(m_Dtb_自定义疾病资料表)

        If ShowPrintControl__getsetting("str操作", "0") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(12, "★操作", StringAlignment.Near))
            If Frm_针灸处方.Txt操作.Text <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, Space(4) & Frm_针灸处方.Txt操作.Text, StringAlignment.Near))
            End If
        End If

        ' When 注意事项 is on, the 医嘱 section is skipped whatever its setting. Each nonempty diagnosis
        ' is printed centred, followed by its advice from Gstr_医嘱参考, which is passed the untrimmed
        ' diagnosis.
        If ShowPrintControl__getsetting("str注意事项", "0") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(12, "★注意事项", StringAlignment.Near))
            For Each strZBZD As String In g_Structure_病历处方.中医诊断
                If Trim(strZBZD) <> "" Then
                    g_Paragraphs.Add(New ParagraphInfo(11, Trim(strZBZD), StringAlignment.Center))
                    Dim str中医 As String
                    str中医 = gstr_医学数据.Gstr_医嘱参考(strZBZD, mstr_版本号)
                    If str中医 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str中医, StringAlignment.Near))
                End If
            Next
            For Each strXBZD As String In g_Structure_病历处方.西医诊断
                If Trim(strXBZD) <> "" Then
                    g_Paragraphs.Add(New ParagraphInfo(11, Trim(strXBZD), StringAlignment.Center))
                    Dim str西医 As String
                    str西医 = gstr_医学数据.Gstr_医嘱参考(strXBZD, mstr_版本号)
                    If str西医 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str西医, StringAlignment.Near))
                End If
            Next
        Else
            If ShowPrintControl__getsetting("str医嘱", "0") = 1 Then
                g_Paragraphs.Add(New ParagraphInfo(12, "★医嘱", StringAlignment.Near))
                If Frm_针灸处方.Txt医嘱.Text <> "" Then
                    g_Paragraphs.Add(New ParagraphInfo(14, Space(4) & Frm_针灸处方.Txt医嘱.Text, StringAlignment.Near))
                End If
            End If
        End If

        ' Each nonempty diagnosis is trimmed and passed to 疾病知识阐述, which depends on the table
        ' filled above.
        If ShowPrintControl__getsetting("JiBinJianShu", "0") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(12, "★疾病知识概述", StringAlignment.Near))
            For Each 疾病名 As String In g_Structure_病历处方.中医诊断
                If 疾病名 <> "" Then
                    Dim str疾病 As String
                    str疾病 = Trim(疾病名)
                    疾病知识阐述(str疾病)
                End If
            Next

            For Each 疾病名 As String In g_Structure_病历处方.西医诊断
                If 疾病名 <> "" Then
                    Dim str疾病 As String
                    str疾病 = Trim(疾病名)
                    疾病知识阐述(str疾病)
                End If
            Next
        End If

        If ShowPrintControl__getsetting("str诊断", "0") = 1 Then
            Dim dtb_临时 As New DataTable
            ' A second query through the same adapter fills a separate table, leaving
            ' m_Dtb_自定义疾病资料表 as it is.
            Object_DA.Fill(dtb_临时)
            Dim str诊断 As String
            Dim lngCount As Short = dtb_临时.Rows.Count
            Dim str疾病 As String
            Dim str诊断标准 As String
            Dim Short_参数 As Short

            g_Paragraphs.Add(New ParagraphInfo(12, "★诊断与鉴别诊断（参考）", StringAlignment.Near))

            For Each strZBZD As String In g_Structure_病历处方.中医诊断
                If Trim(strZBZD) <> "" Then
                    str诊断 = gstr_医学数据.Gstr_诊断参考(Trim(strZBZD))
                    lngCount = dtb_临时.Rows.Count
                    If lngCount <> 0 Then
                        lngRow = 1
                        ' This loop has no Exit For, so every matching row adds its own heading.
                        ' The fallback fires only when no row matches.
                        For Short_参数 = 0 To lngCount - 1
                            str疾病 = dtb_临时.Rows(Short_参数)("病名")
                            If Trim(strZBZD) Like str疾病 Then
                                ' A matching row with a DBNull 诊断标准 prints the heading and the
                                ' library text. A non-null standard is tagged "<自>", but when it
                                ' is an empty string only the heading is printed, without the
                                ' library text.
                                If IsDBNull(dtb_临时.Rows(Short_参数)("诊断标准")) = False Then
                                    str诊断标准 = dtb_临时.Rows(Short_参数)("诊断标准")
                                    If str诊断 = "" Then
                                        g_Paragraphs.Add(New ParagraphInfo(11, Trim(strZBZD), StringAlignment.Center))
                                        If str诊断标准 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, "<自>" & str诊断标准, StringAlignment.Near))
                                    Else
                                        g_Paragraphs.Add(New ParagraphInfo(11, Trim(strZBZD), StringAlignment.Center))
                                        If str诊断标准 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断 & "  <自>" & str诊断标准, StringAlignment.Near))
                                    End If
                                Else
                                    g_Paragraphs.Add(New ParagraphInfo(11, Trim(strZBZD), StringAlignment.Center))
                                    If str诊断 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断, StringAlignment.Near))
                                End If
                            Else
                                If lngRow = lngCount Then
                                    g_Paragraphs.Add(New ParagraphInfo(11, Trim(strZBZD), StringAlignment.Center))
                                    If str诊断 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断, StringAlignment.Near))
                                End If
                                lngRow = lngRow + 1
                            End If
                        Next
                    Else
                        g_Paragraphs.Add(New ParagraphInfo(11, Trim(strZBZD), StringAlignment.Center))
                        If str诊断 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断, StringAlignment.Near))
                    End If
                End If
            Next
            ' These are reset between the two diagnosis lists. The 西医诊断 loop below applies the
            ' same matching and fallback rules.
            str诊断 = ""
            lngCount = 0
            Short_参数 = 0
            str疾病 = ""
            For Each strXBZD As String In g_Structure_病历处方.西医诊断
                If Trim(strXBZD) <> "" Then
                    str诊断 = gstr_医学数据.Gstr_诊断参考(Trim(strXBZD))
                    lngCount = dtb_临时.Rows.Count
                    If lngCount <> 0 Then
                        lngRow = 1
                        For Short_参数 = 0 To lngCount - 1
                            str疾病 = dtb_临时.Rows(Short_参数)("病名")
                            If Trim(strXBZD) Like str疾病 Then
                                If IsDBNull(dtb_临时.Rows(Short_参数)("诊断标准")) = False Then
                                    str诊断标准 = dtb_临时.Rows(Short_参数)("诊断标准")
                                    If str诊断 = "" Then
                                        g_Paragraphs.Add(New ParagraphInfo(11, Trim(strXBZD), StringAlignment.Center))
                                        If str诊断标准 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, "<自>" & str诊断标准, StringAlignment.Near))
                                    Else
                                        g_Paragraphs.Add(New ParagraphInfo(11, Trim(strXBZD), StringAlignment.Center))
                                        If str诊断标准 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断 & "  <自>" & str诊断标准, StringAlignment.Near))
                                    End If
                                Else
                                    g_Paragraphs.Add(New ParagraphInfo(11, Trim(strXBZD), StringAlignment.Center))
                                    If str诊断 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断, StringAlignment.Near))
                                End If
                            Else
                                If lngRow = lngCount Then
                                    g_Paragraphs.Add(New ParagraphInfo(11, Trim(strXBZD), StringAlignment.Center))
                                    If str诊断 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断, StringAlignment.Near))
                                End If
                                lngRow = lngRow + 1
                            End If
                        Next
                    Else
                        g_Paragraphs.Add(New ParagraphInfo(11, Trim(strXBZD), StringAlignment.Center))
                        If str诊断 <> "" Then g_Paragraphs.Add(New ParagraphInfo(11, str诊断, StringAlignment.Near))
                    End If
                End If
            Next
        End If
        '子午流注法
        If ShowPrintControl__getsetting("ZhiWhuLiuZhu", "0") = 1 Then
            ' Arguments are evaluated left to right, so reading Start_时辰 resets Dat长时间_真太阳 to
            ' Today before the 真太阳时差 for Today is computed.
            g_Paragraphs.Add(New ParagraphInfo(11, gstr_医学数据.Gstr_子午流注法简介(gstrShiQuName, gintJingDu, Start_时辰, gmy_Cls_真太阳时差.Sht真太阳时差(Today)), StringAlignment.Near))
        End If
        If ShowPrintControl__getsetting("XanChuan", "0") = 1 Then
            Dim strXanChuan As String = ""
            ' CurDir is the process's current directory, so the file is looked up relative to
            ' whatever the working directory is at print time.
            Dim strXanChuan_FIlePath As String = CurDir() & "\宣传文本.Txt"
            If My.Computer.FileSystem.FileExists(strXanChuan_FIlePath) Then
                ' The text is read as Frm_宣传文本 reads it: the quoted field that its save wrote,
                ' with the inner quotes undoubled.
                strXanChuan = My.Computer.FileSystem.ReadAllText(strXanChuan_FIlePath)
                ' Suppose the content is "ab""c" followed by a line break. The last quote is at
                ' position 7, Mid takes 5 characters from position 2, giving ab""c, and the
                ' Replace yields ab"c. A nonempty text without a quote gives a negative length,
                ' Mid raises an error, and the handler ends the function before the 功能锻炼 section.
                If strXanChuan <> "" Then strXanChuan = Replace(Mid(strXanChuan, 2, InStrRev(strXanChuan, """") - 2), """""", """")
                If strXanChuan <> "" Then
                    g_Paragraphs.Add(New ParagraphInfo(11, strXanChuan, StringAlignment.Near))
                End If
            End If
        End If

        ' All rows of 功能锻炼 are read, but only 动作名称 and 描述 are used below.
        If ShowPrintControl__getsetting("GongNenDuanLian", "1") = 1 Then
            Dim str功能锻炼 As String
            Dim dtbGongNengDuanLian As New DataTable
            Dim Object_Comm2 As New OleDbCommand
            Object_Comm2.CommandText = "SELECT  动作名称 , 描述 , 来源或书籍 , 摘录人 FROM  功能锻炼"
            Object_Comm2.Connection = Object_Conn
            Dim Object_DA2 As New OleDbDataAdapter
            Object_DA2.SelectCommand = Object_Comm2
            Object_DA2.Fill(dtbGongNengDuanLian)
            Dim Short_参数 As Short
            Dim lngCount As Short
            Dim strDtb_动作 As String
            lngCount = dtbGongNengDuanLian.Rows.Count
            g_Paragraphs.Add(New ParagraphInfo(12, "★功能锻炼", StringAlignment.Near))
            For Each strGongNengDuanLian As String In g_Structure_病历处方.功能锻炼
                If Trim(strGongNengDuanLian) <> "" Then
                    ' The action name is the text after the first "*". For "A*摆臂", InStr gives 2
                    ' and Right keeps 4 − 2 = 2 characters, "摆臂". With no "*", InStr is 0 and the
                    ' whole entry is kept.
                    Dim gintMini As Short = CShort(InStr(1, strGongNengDuanLian, "*"))
                    Dim str动作 As String
                    str动作 = Microsoft.VisualBasic.Right(strGongNengDuanLian, Len(strGongNengDuanLian) - gintMini)
                    ' Library text is looked up with the full trimmed entry, including any part
                    ' before "*", while custom rows are matched against the action name alone.
                    str功能锻炼 = gstr_医学数据.Gstr_功能锻炼阐述(Trim(strGongNengDuanLian))
                    If lngCount <> 0 Then
                        lngRow = 1
                        ' As in the diagnosis section, there is no Exit For, so each row whose
                        ' 动作名称 pattern matches adds its own paragraph. The library-only paragraph
                        ' is added only when no row matches and the library text is nonempty. A
                        ' DBNull 描述 on a matching row raises a cast error that ends the function.
                        For Short_参数 = 0 To lngCount - 1
                            strDtb_动作 = dtbGongNengDuanLian.Rows(Short_参数)("动作名称")
                            If Trim(str动作) Like strDtb_动作 Then
                                Dim str描述 As String
                                str描述 = dtbGongNengDuanLian.Rows(Short_参数)("描述")
                                If str功能锻炼 = "" Then
                                    g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & "▷" & Trim(str动作) & "：<自>" & str描述, StringAlignment.Near))
                                Else
                                    g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & "▷" & Trim(str动作) & "：" & Trim(str功能锻炼) & "  <自>" & str描述, StringAlignment.Near))
                                End If
                            Else
                                If str功能锻炼 <> "" And lngRow = lngCount Then
                                    g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & "▷" & Trim(str动作) & "：" & Trim(str功能锻炼), StringAlignment.Near))
                                End If
                                lngRow = lngRow + 1
                            End If
                        Next
                    Else
                        If str功能锻炼 <> "" Then
                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & "▷" & Trim(str动作) & "：" & Trim(str功能锻炼), StringAlignment.Near))
                        End If
                    End If
                End If
            Next
        End If


        ' A normal exit skips the handler. After an error, sections not yet reached are not
        ' printed.
        Exit Function

Error_Handle:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "病历处方模块：疾病知识_其他阐述打印 ")
    End Function

End Module
