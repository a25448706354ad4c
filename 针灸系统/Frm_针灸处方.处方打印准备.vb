' Builds the printable acupuncture prescription when a print or preview job starts, turning the
' record in g_Structure_病历处方 into an ordered list of ParagraphInfo entries (font size, text,
' alignment) in g_Paragraphs. Stored print settings, read through ShowPrintControl__getsetting,
' pick one of three layouts and switch optional sections on or off: the full record, diagnosis
' plus prescription, or a short prescription under the patient line. Along the way the method
' fills the header and footer strings, the title, and form-level collections of point, exercise
' and diagnosis names. The finished list is copied into m_ParagraphsToPrint before Pdlg_打印预览_保存
' runs. An optional printer dialog can still cancel the job after that.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports vbp医学数据

Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    Private Sub Prt_打印输出_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles Prt_打印输出.BeginPrint
        Dim strLv As String, strAppend As String
        Dim intDiagnosis1 As Short, intDiagnosis2 As Integer, int诊断行号 As Short, int西医诊断行号 As Short
        Dim int穴位行号1 As Integer, int穴位行号2 As Integer, cnt_tmp As System.Data.DataTable, strLocus As String, strSum锻炼 As String, intPosition As Short, strAppend锻炼 As String, strAppend治疗 As String
        ' Any runtime error from here on, such as an index past the end of 方法 or a too-short 开穴
        ' entry, goes to Err_Handler.
        On Error GoTo Err_Handler

        ' Setting e.Cancel here does not leave the method, so the paragraphs below are still
        ' built. The framework reads the flag only after the handler returns.
        If Prt_打印输出.DefaultPageSettings.PaperSize.Kind <> PaperKind.A4 Then
            If MsgBox("    打印可能显示不完整或不规则，请更改A4纸打印；选择默认打印机-右键单击-打印首选项-高级中更改设置。" & vbNewLine & "    单击 <是>取消打印，单击<否>继续打印。", MsgBoxStyle.YesNo, "提示！") = MsgBoxResult.Yes Then
                e.Cancel = True
            End If
        End If
        ' This runs before anything below reads g_Structure_病历处方, so the header, title and every
        ' paragraph use what it leaves there.
        G_Structure_病历处方_数据()
        mStr_页眉脚1 = "医学数据主要参考高等院校教材,开穴依据<子午流注法>理论,计算机程序由陈昌富设计,需医师审核签字。"
        mStr_眉脚虚线 = "-- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- --"
        ' The two helper results are inserted as minute counts; for example, 12 and -3 give
        ' "…地方平太阳时差（12分钟）-平真太阳时差（-3分钟)…". The text only states the conversion, and no arithmetic
        ' is done here.
        mStr_页眉2 = "当前" & gstrShiQuName & "时辰起止（北京时间）=时辰起止（地方真太阳时）+地方平太阳时差（" & Sht平太阳时差() & "分钟）-平真太阳时差（" & gmy_Cls_真太阳时差.Sht真太阳时差(Today) & "分钟)。"
        mStr_页眉3 = "开穴以当地时间为准，当前时区" & gstrShiQuName & "东经" & gintJingDu & "度，" & Format(Today, "yyyy年MM月dd日") & myclsKaiXie_Color.G地支_时区Time_时辰StartTime(Date.MinValue) & "（北京时间）定为" & myclsKaiXie_Color.gstr时辰 & "时。"
        mStr_页眉4 = "本软件在使用过程中有自动生成内容，可能存在不足，仅供参考，注意校正"

        ' When printing for save, gstr治疗类型 is left as already set, and the title below uses
        ' that value; a preview asks it before it opens.
        If Not gbln_打印保存 And Not Prt_打印输出.PrintController.IsPreview Then 治疗类型_选择()
        ' There are four title forms. With gstrYiYanName = "A" and gstr治疗类型 = "B" the title is
        ' "A（B）". An empty name falls back to "weltevio", and an empty type drops the
        ' parenthesised part.
        If gstr治疗类型 <> "" Then
            If gstrYiYanName = "" Then
                mste_标题 = "weltevio（" & gstr治疗类型 & "）"
            Else
                mste_标题 = gstrYiYanName & "（" & gstr治疗类型 & "）"
            End If
        Else
            If gstrYiYanName = "" Then
                mste_标题 = "weltevio"
            Else
                mste_标题 = gstrYiYanName
            End If
        End If
        mstrPrint_编号 = CStr(g_Structure_病历处方.编号)

        ' The patient line is added in every layout and is always the first paragraph this method
        ' adds.
        g_Paragraphs.Add(New ParagraphInfo(14, "姓名:" & CStr(g_Structure_病历处方.姓名) & Space(2) & "性别:" & CStr(g_Structure_病历处方.性别) & Space(2) & "年龄:" & CStr(g_Structure_病历处方.年龄) & "岁" & Space(4) & "联系(床位):" & g_Structure_病历处方.联系, StringAlignment.Near))
        ' The key "BinLiChuFang_完整" (default "0") selects the full-record layout. It is tested
        ' again before each later section, so all of its parts appear together or not at all.
        If ShowPrintControl__getsetting("BinLiChuFang_完整", "0") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(14, "主诉：" & g_Structure_病历处方.主诉, StringAlignment.Near))

            ' Empty history and examination text are skipped, but the pulse and blood-pressure
            ' line is printed even when those values are empty.
            If g_Structure_病历处方.既往史 <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, "既往史：" & g_Structure_病历处方.既往史, StringAlignment.Near))
            End If

            g_Paragraphs.Add(New ParagraphInfo(14, "体格检查：   脉搏：" & CStr(g_Structure_病历处方.脉搏) & "次/分" & Space(2) & " 血压：" & CStr(g_Structure_病历处方.血压1) & "/" & CStr(g_Structure_病历处方.血压2) & "毫米汞柱", StringAlignment.Near))
            If g_Structure_病历处方.体格检查 <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, Space(6) & g_Structure_病历处方.体格检查, StringAlignment.Near))
            End If

            If g_Structure_病历处方.辅助检查 <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, "辅助检查：" & g_Structure_病历处方.辅助检查, StringAlignment.Near))
            End If
        End If
        ' intDiagnosis1 is the position in 中医诊断, counting blank entries too, so 辩证 is read at the
        ' same position as its diagnosis.
        intDiagnosis1 = 0
        If ShowPrintControl__getsetting("BinLiChuFang_完整", "0") = 1 Then
            strLv = ""
            For Each 中医诊断 In g_Structure_病历处方.中医诊断 '逐个中西医诊断.
                If Trim(中医诊断) <> "" Then
                    intDiagnosis2 = intDiagnosis2 + 1
                End If
            Next

            ' Numbering is used only when there are two or more non-blank entries. For example,
            ' 中医诊断 {"A","","B"} with 辩证 {"a","","b"} gives "1.A-a   2.B-b". With one non-blank
            ' entry the text is just "A-a", and with none the label is printed empty.
            If intDiagnosis2 > 1 Then
                For Each 中医诊断 In g_Structure_病历处方.中医诊断 '逐个中西医诊断.
                    If Trim(中医诊断) <> "" Then
                        int诊断行号 = int诊断行号 + 1
                        strLv = strLv & "   " & int诊断行号 & "." & 中医诊断 & "-" & g_Structure_病历处方.辩证(intDiagnosis1)
                    End If
                    intDiagnosis1 = intDiagnosis1 + 1
                Next
            Else
                intDiagnosis1 = 0
                For Each 中医诊断 In g_Structure_病历处方.中医诊断 '逐个中西医诊断.
                    If Trim(中医诊断) <> "" Then
                        strLv = Trim(中医诊断) & "-" & g_Structure_病历处方.辩证(intDiagnosis1)
                    End If
                    intDiagnosis1 = intDiagnosis1 + 1
                Next
            End If
            g_Paragraphs.Add(New ParagraphInfo(14, "中医诊断：" & Trim(strLv), StringAlignment.Near))

            ' Western diagnoses are counted and numbered from zero again, with no 辩证 attached. A
            ' single one is printed unnumbered.
            strAppend = "" '“其二”
            int诊断行号 = 0
            intDiagnosis2 = 0
            For Each 西医诊断 In g_Structure_病历处方.西医诊断 '逐个中西医诊断.
                If Trim(西医诊断) <> "" Then
                    intDiagnosis2 = intDiagnosis2 + 1
                End If
            Next

            If intDiagnosis2 > 1 Then
                For Each 西医诊断 In g_Structure_病历处方.西医诊断 '逐个中西医诊断.
                    If Trim(西医诊断) <> "" Then
                        int诊断行号 = int诊断行号 + 1
                        strAppend = strAppend & "   " & int诊断行号 & "." & 西医诊断
                    End If
                Next
            Else
                For Each 西医诊断 In g_Structure_病历处方.西医诊断 '逐个中西医诊断.
                    If Trim(西医诊断) <> "" Then
                        strAppend = 西医诊断
                    End If
                Next
            End If

            g_Paragraphs.Add(New ParagraphInfo(14, "西医诊断：" & Trim(strAppend), StringAlignment.Near))
        ElseIf Int(ShowPrintControl__getsetting("BinLiChuFang_含诊断处方", "1")) = 1 Then
            strAppend = "" '“其二”
            For Each 中医诊断 In g_Structure_病历处方.中医诊断 '逐个中西医诊断.
                If Trim(中医诊断) <> "" Then
                    intDiagnosis2 = intDiagnosis2 + 1
                End If
            Next
            For Each 西医诊断 In g_Structure_病历处方.西医诊断 '逐个中西医诊断.
                If Trim(西医诊断) <> "" Then
                    intDiagnosis2 = intDiagnosis2 + 1
                End If
            Next

            If intDiagnosis2 > 1 Then
                For Each 中医诊断 In g_Structure_病历处方.中医诊断 '逐个中西医诊断.
                    If Trim(中医诊断) <> "" Then
                        ' One counter runs through both lists: TCM entries get Arabic numbers, and
                        ' western entries continue the same count in Roman numerals. For example,
                        ' two TCM diagnoses and one western diagnosis give "1.… 2.… Ⅲ.…", not
                        ' "Ⅰ.".
                        int西医诊断行号 = int西医诊断行号 + 1
                        strAppend = strAppend & "   " & int西医诊断行号 & "." & 中医诊断 & "-" & g_Structure_病历处方.辩证(intDiagnosis1)
                    End If
                    intDiagnosis1 = intDiagnosis1 + 1
                Next
                For Each 西医诊断 In g_Structure_病历处方.西医诊断 '逐个中西医诊断.
                    If Trim(西医诊断) <> "" Then
                        int西医诊断行号 = int西医诊断行号 + 1

                        ' Only counts 1 to 22 have a numeral. A western diagnosis that reaches a
                        ' higher count matches none of these lines and is not added to the text.
                        If int西医诊断行号 = 1 Then strAppend = strAppend & "   Ⅰ." & 西医诊断
                        If int西医诊断行号 = 2 Then strAppend = strAppend & "   Ⅱ." & 西医诊断
                        If int西医诊断行号 = 3 Then strAppend = strAppend & "   Ⅲ." & 西医诊断
                        If int西医诊断行号 = 4 Then strAppend = strAppend & "   Ⅳ." & 西医诊断
                        If int西医诊断行号 = 5 Then strAppend = strAppend & "   Ⅴ." & 西医诊断
                        If int西医诊断行号 = 6 Then strAppend = strAppend & "   Ⅵ." & 西医诊断
                        If int西医诊断行号 = 7 Then strAppend = strAppend & "   Ⅶ." & 西医诊断
                        If int西医诊断行号 = 8 Then strAppend = strAppend & "   Ⅷ." & 西医诊断
                        If int西医诊断行号 = 9 Then strAppend = strAppend & "   Ⅸ." & 西医诊断
                        If int西医诊断行号 = 10 Then strAppend = strAppend & "   Ⅹ." & 西医诊断
                        If int西医诊断行号 = 11 Then strAppend = strAppend & "   Ⅺ." & 西医诊断
                        If int西医诊断行号 = 12 Then strAppend = strAppend & "   Ⅻ." & 西医诊断
                        If int西医诊断行号 = 13 Then strAppend = strAppend & "   ⅰ." & 西医诊断
                        If int西医诊断行号 = 14 Then strAppend = strAppend & "   ⅱ." & 西医诊断
                        If int西医诊断行号 = 15 Then strAppend = strAppend & "   ⅲ." & 西医诊断
                        If int西医诊断行号 = 16 Then strAppend = strAppend & "   ⅳ." & 西医诊断
                        If int西医诊断行号 = 17 Then strAppend = strAppend & "   ⅴ." & 西医诊断
                        If int西医诊断行号 = 18 Then strAppend = strAppend & "   ⅵ." & 西医诊断
                        If int西医诊断行号 = 19 Then strAppend = strAppend & "   ⅶ." & 西医诊断
                        If int西医诊断行号 = 20 Then strAppend = strAppend & "   ⅷ." & 西医诊断
                        If int西医诊断行号 = 21 Then strAppend = strAppend & "   ⅸ." & 西医诊断
                        If int西医诊断行号 = 22 Then strAppend = strAppend & "   ⅹ." & 西医诊断

                    End If
                Next
            Else
                ' With at most one diagnosis in total, entries are joined by three spaces without
                ' numbers, and TCM entries still carry their 辩证.
                intDiagnosis1 = 0
                For Each 中医诊断 In g_Structure_病历处方.中医诊断 '逐个中西医诊断.
                    If Trim(中医诊断) <> "" Then
                        strAppend = strAppend & "   " & 中医诊断 & "-" & g_Structure_病历处方.辩证(intDiagnosis1)
                    End If
                    intDiagnosis1 = intDiagnosis1 + 1
                Next

                For Each 西医诊断 In g_Structure_病历处方.西医诊断 '逐个中西医诊断.
                    If Trim(西医诊断) <> "" Then
                        strAppend = strAppend & "   " & 西医诊断
                    End If
                Next
            End If
            g_Paragraphs.Add(New ParagraphInfo(14, "诊断：" & Trim(strAppend), StringAlignment.Near))
        End If
        ' Each point name is added to g_cln人体模特穴位_all once, as its own key, even when 穴位 lists
        ' it twice.
        g_cln人体模特穴位_all.Clear()

        If ShowPrintControl__getsetting("BinLiChuFang_完整", "0") = 1 Then
            strAppend = ""
            ' Each point is printed as "name(method)" or just "name". 方法 is read at the same index
            ' as 穴位, so it must have at least as many entries; a shorter list raises an error and
            ' the handler cancels the job.
            For int穴位行号1 = 0 To g_Structure_病历处方.穴位.Count - 1
                If Trim(g_Structure_病历处方.穴位(int穴位行号1)) <> "" Then
                    If Trim(g_Structure_病历处方.方法(int穴位行号1)) <> "" Then
                        strAppend = strAppend & Space(2) & g_Structure_病历处方.穴位(int穴位行号1) & "(" & g_Structure_病历处方.方法(int穴位行号1) & ")"
                    Else
                        strAppend = strAppend & Space(2) & g_Structure_病历处方.穴位(int穴位行号1)
                    End If
                    If Not g_cln人体模特穴位_all.Contains(g_Structure_病历处方.穴位(int穴位行号1)) Then g_cln人体模特穴位_all.Add(g_Structure_病历处方.穴位(int穴位行号1), g_Structure_病历处方.穴位(int穴位行号1))
                End If

            Next
            g_Paragraphs.Add(New ParagraphInfo(14, "穴位处方：" & Trim(strAppend), StringAlignment.Near))
        Else
            If Int(ShowPrintControl__getsetting("BinLiChuFang_含诊断处方", "1")) = 1 Then
                strAppend = ""
                For int穴位行号2 = 0 To g_Structure_病历处方.穴位.Count - 1
                    If Trim(g_Structure_病历处方.穴位(int穴位行号2)) <> "" Then
                        If Trim(g_Structure_病历处方.方法(int穴位行号2)) <> "" Then
                            strAppend = strAppend & Space(2) & g_Structure_病历处方.穴位(int穴位行号2) & "(" & g_Structure_病历处方.方法(int穴位行号2) & ")"
                        Else
                            strAppend = strAppend & Space(2) & g_Structure_病历处方.穴位(int穴位行号2)
                        End If
                        If Not g_cln人体模特穴位_all.Contains(g_Structure_病历处方.穴位(int穴位行号2)) Then g_cln人体模特穴位_all.Add(g_Structure_病历处方.穴位(int穴位行号2), g_Structure_病历处方.穴位(int穴位行号2))
                    End If

                Next
                ' In the combined layout, the small blank spacer and the "R：" label are added even
                ' when no point is listed. The point text is then printed larger, at size 16, and
                ' indented four spaces.
                g_Paragraphs.Add(New ParagraphInfo(6, " ", StringAlignment.Near))
                g_Paragraphs.Add(New ParagraphInfo(14, "R：", StringAlignment.Near))
                If Trim(strAppend) <> "" Then
                    g_Paragraphs.Add(New ParagraphInfo(16, Space(4) & Trim(strAppend), StringAlignment.Near))
                End If
            Else
                ' When neither layout key is on, points are added only if "BinLiChuFang_含姓名精简" is
                ' 1 and at least one point exists. Otherwise no point line is added and
                ' g_cln人体模特穴位_all stays empty.
                If ShowPrintControl__getsetting("BinLiChuFang_含姓名精简", "0") = 1 Then
                    strAppend = ""
                    For int穴位行号2 = 0 To g_Structure_病历处方.穴位.Count - 1
                        If Trim(g_Structure_病历处方.穴位(int穴位行号2)) <> "" Then
                            If Trim(g_Structure_病历处方.方法(int穴位行号2)) <> "" Then
                                strAppend = strAppend & Space(2) & g_Structure_病历处方.穴位(int穴位行号2) & "(" & g_Structure_病历处方.方法(int穴位行号2) & ")"
                            Else
                                strAppend = strAppend & Space(2) & g_Structure_病历处方.穴位(int穴位行号2)
                            End If
                            If Not g_cln人体模特穴位_all.Contains(g_Structure_病历处方.穴位(int穴位行号2)) Then g_cln人体模特穴位_all.Add(g_Structure_病历处方.穴位(int穴位行号2), g_Structure_病历处方.穴位(int穴位行号2))
                        End If
                    Next
                    If Trim(strAppend) <> "" Then
                        g_Paragraphs.Add(New ParagraphInfo(6, " ", StringAlignment.Near))
                        g_Paragraphs.Add(New ParagraphInfo(14, "R：", StringAlignment.Near))
                        g_Paragraphs.Add(New ParagraphInfo(16, Space(4) & Trim(strAppend), StringAlignment.Near))
                    End If
                End If
            End If
        End If

        strSum锻炼 = ""
        For Each 功能锻炼 In g_Structure_病历处方.功能锻炼
            If Trim(功能锻炼) <> "" Then
                ' The exercise name is the text after the first "*". For example, "3*抬腿" gives
                ' position 2 and Right(…, 4 - 2) = "抬腿". With no "*", InStr returns 0 and the
                ' whole entry is kept.
                intPosition = InStr(1, 功能锻炼, "*", CompareMethod.Binary)
                strAppend锻炼 = ""
                strAppend锻炼 = Microsoft.VisualBasic.Right(功能锻炼, Len(功能锻炼) - intPosition)
                strSum锻炼 = strSum锻炼 & Space(2) & strAppend锻炼
                ' Exercise names are collected in every layout, even the short one that prints no
                ' exercise text.
                If ShowPrintControl__getsetting("GongNenDuanLian", "1") = 1 Then
                    m_clnbmp锻炼图片_Print.Add(strAppend锻炼)
                End If

            End If
        Next
        If ShowPrintControl__getsetting("BinLiChuFang_完整", "0") = 1 Then
            If Trim(strSum锻炼) <> "" Then
                ' Text that contains "分钟" after its first character, or any non-numeric text, is
                ' printed as is; a plain number gets "分钟" added. For example, "30" prints as
                ' "30分钟" and "30分钟" stays unchanged. An empty value counts as non-numeric, so only
                ' the label is printed.
                If InStr(CStr(g_Structure_病历处方.留针时间), "分钟") > 1 Or IsNumeric(Trim(CStr(g_Structure_病历处方.留针时间))) = False Then
                    g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间) & Space(6) & "功能锻炼：" & Trim(strSum锻炼), StringAlignment.Near))
                Else '仅数字，单位增加分钟。
                    g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间) & "分钟" & Space(6) & "功能锻炼：" & Trim(strSum锻炼), StringAlignment.Near))
                End If
            Else
                If InStr(CStr(g_Structure_病历处方.留针时间), "分钟") > 1 Or IsNumeric(Trim(CStr(g_Structure_病历处方.留针时间))) = False Then
                    g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间), StringAlignment.Near))
                Else '仅数字，单位增加分钟。
                    g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间) & "分钟", StringAlignment.Near))
                End If
            End If
        Else
            If Int(ShowPrintControl__getsetting("BinLiChuFang_含诊断处方", "1")) = 1 Then
                If Trim(strSum锻炼) <> "" Then
                    ' Unlike the full layout, the combined layout skips an empty retention time,
                    ' leaving only the exercises, or nothing when both are empty.
                    If CStr(g_Structure_病历处方.留针时间) <> "" Then
                        If InStr(CStr(g_Structure_病历处方.留针时间), "分钟") > 1 Or IsNumeric(Trim(CStr(g_Structure_病历处方.留针时间))) = False Then
                            g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间) & Space(6) & "功能锻炼：" & Trim(strSum锻炼), StringAlignment.Near))
                        Else
                            g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间) & "分钟" & Space(6) & "功能锻炼：" & Trim(strSum锻炼), StringAlignment.Near))
                        End If
                    Else
                        g_Paragraphs.Add(New ParagraphInfo(14, "功能锻炼：" & Trim(strSum锻炼), StringAlignment.Near))
                    End If
                Else
                    If CStr(g_Structure_病历处方.留针时间) <> "" Then
                        If InStr(CStr(g_Structure_病历处方.留针时间), "分钟") > 1 Or IsNumeric(Trim(CStr(g_Structure_病历处方.留针时间))) = False Then
                            g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间), StringAlignment.Near))
                        Else
                            g_Paragraphs.Add(New ParagraphInfo(14, "留针(置)时间：" & CStr(g_Structure_病历处方.留针时间) & "分钟", StringAlignment.Near))
                        End If
                    End If
                End If
            End If
        End If

        ' The heading is followed by a size-6 paragraph with fixed text, then by each non-blank 开穴
        ' entry minus its first two characters. Such an entry must therefore be at least two
        ' characters long, or Substring raises an error that cancels the job.
        If ShowPrintControl__getsetting("dalleRix", "1") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(14, "开穴：", StringAlignment.Near))
            g_Paragraphs.Add(New ParagraphInfo(6, "%￥……@452djfSRI*(078&^%@!5_开穴始", StringAlignment.Near))
            For intLocus = 0 To g_Structure_病历处方.开穴.Count - 1
                strLocus = g_Structure_病历处方.开穴(intLocus)
                If Trim(strLocus) <> "" Then
                    g_Paragraphs.Add(New ParagraphInfo(12, Space(8) & strLocus.Substring(2), StringAlignment.Near))
                End If
            Next
        End If

        If ShowPrintControl__getsetting("BinLiChuFang_完整", "0") = 1 Then
            strAppend治疗 = ""
            ' Blank entries are joined too. Trim removes spaces only at the two ends, so blank
            ' entries in the middle leave wider gaps.
            For Each 其他治疗 In g_Structure_病历处方.其他治疗
                strAppend治疗 = strAppend治疗 & "    " & 其他治疗
            Next
            If Trim(strAppend治疗) <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, "其他治疗：" & Trim(strAppend治疗), StringAlignment.Near))
            End If
            If g_Structure_病历处方.操作 <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, "操作：" & g_Structure_病历处方.操作, StringAlignment.Near))
            End If
            If g_Structure_病历处方.医嘱 <> "" Then
                g_Paragraphs.Add(New ParagraphInfo(14, "医嘱：" & g_Structure_病历处方.医嘱, StringAlignment.Near))
            End If
            g_Paragraphs.Add(New ParagraphInfo(14, "费用：" & CStr(g_Structure_病历处方.费用) & "元" & Space(10) & "医生：" & CStr(g_Structure_病历处方.医生), StringAlignment.Near))
            ' The padding before "签字：" grows by one space per character of the fee text, so this
            ' label moves along with "医生：" on the line above. This date has no leading zeros,
            ' unlike the one in the header.
            g_Paragraphs.Add(New ParagraphInfo(14, Space(Len(CStr(g_Structure_病历处方.费用))) & Space(17) & "签字：" & Space(18) & Format(Today, "yyyy年M月d日"), StringAlignment.Near))

            If ShowPrintControl__getsetting("XieWeiDinWei", "0") = 1 Then
                g_Paragraphs.Add(New ParagraphInfo(8, vbNewLine & "=======================================", StringAlignment.Far))
            End If
        End If

        ' This separator depends only on the two layout keys and the five section keys, not on
        ' "BinLiChuFang_完整". With default settings ("BinLiChuFang_含诊断处方" = 1 and "GongNenDuanLian"
        ' = 1) it is added.
        If (Int(ShowPrintControl__getsetting("BinLiChuFang_含诊断处方", "1")) = 1 Or Int(ShowPrintControl__getsetting("BinLiChuFang_含姓名精简", "0")) = 1) And (ShowPrintControl__getsetting("XieWeiDinWei", "0") = 1 Or ShowPrintControl__getsetting("ZhiWhuLiuZhu", "0") = 1 Or _
           ShowPrintControl__getsetting("JiBinJianShu", "0") = 1 Or ShowPrintControl__getsetting("XanChuan", "0") = 1 Or _
           ShowPrintControl__getsetting("GongNenDuanLian", "1") = 1) Then
            g_Paragraphs.Add(New ParagraphInfo(9, "===========================================" & vbNewLine, StringAlignment.Far))
        End If

        If ShowPrintControl__getsetting("XieWeiDinWei", "0") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(12, "★穴位定位描述（参考）", StringAlignment.Near))
            ' The whole 穴位定位 table is read once per print job, and the adapter opens and closes
            ' the connection itself during Fill.
            cnt_tmp = New System.Data.DataTable
            Dim accessCon As New OleDbConnection(con_string)
            Dim accessCom As New OleDbCommand
            accessCom.CommandText = "SELECT  穴位名称 , 定位描述  FROM  穴位定位"
            accessCom.Connection = accessCon
            Dim accessDa As New OleDbDataAdapter
            accessDa.SelectCommand = accessCom
            accessDa.Fill(cnt_tmp)
            Dim sum As Short, i As Short, i1 As Short, str1 As String
            ' sum is a Short, so a table with more than 32767 rows raises an overflow that goes to
            ' Err_Handler.
            sum = cnt_tmp.Rows.Count
            ' Each non-blank point in 穴位 gets exactly one line, duplicates included. An empty
            ' table gives every point a line without a table description.
            For Each 穴位 In g_Structure_病历处方.穴位
                If Trim(穴位) <> "" Then
                    If sum <> 0 Then
                        i1 = 1
                        For i = 0 To sum - 1
                            str1 = cnt_tmp.Rows(i)("穴位名称")

                            ' The stored name serves as the Like pattern, so wildcard characters
                            ' in a stored name can match several points. The first matching row
                            ' ends the scan whether or not its description is usable.
                            If Trim(穴位) Like str1 Then
                                ' A matched row with a null or empty description produces the same
                                ' line as no match, while a non-empty description is added in
                                ' full-width parentheses. The "XieWei_操作" key adds the operation
                                ' text in every case.
                                If Not IsDBNull(cnt_tmp.Rows(i)("定位描述")) Then
                                    strLocus = cnt_tmp.Rows(i)("定位描述")
                                    If strLocus <> "" Then
                                        If ShowPrintControl__getsetting("XieWei_操作", "0") = 1 Then
                                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号) & Space(2) & gstr_医学数据.Gstr_穴位操作(Trim(穴位), mstr_版本号) & "（" & strLocus & "）", StringAlignment.Near))
                                        Else
                                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号) & "（" & strLocus & "）", StringAlignment.Near))
                                        End If

                                    Else
                                        If ShowPrintControl__getsetting("XieWei_操作", "0") = 1 Then
                                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号) & Space(2) & gstr_医学数据.Gstr_穴位操作(Trim(穴位), mstr_版本号), StringAlignment.Near))
                                        Else
                                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号), StringAlignment.Near))
                                        End If
                                    End If

                                    Exit For
                                Else
                                    If ShowPrintControl__getsetting("XieWei_操作", "0") = 1 Then
                                        g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号) & Space(2) & gstr_医学数据.Gstr_穴位操作(Trim(穴位), mstr_版本号), StringAlignment.Near))
                                    Else
                                        g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号), StringAlignment.Near))
                                    End If

                                    Exit For
                                End If
                            Else
                                ' i1 equals the number of rows checked without a match, so it
                                ' reaches sum only at the last row. For example, with sum = 3 and
                                ' no match, i1 is 1, then 2, then 3 at row 2, and the fallback
                                ' line is added once.
                                If i1 = sum Then
                                    If ShowPrintControl__getsetting("XieWei_操作", "0") = 1 Then
                                        g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号) & Space(2) & gstr_医学数据.Gstr_穴位操作(Trim(穴位), mstr_版本号), StringAlignment.Near))
                                    Else
                                        g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号), StringAlignment.Near))
                                    End If
                                End If

                                i1 = i1 + 1
                            End If
                        Next

                    Else
                        If ShowPrintControl__getsetting("XieWei_操作", "0") = 1 Then
                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号) & Space(2) & gstr_医学数据.Gstr_穴位操作(Trim(穴位), mstr_版本号), StringAlignment.Near))
                        Else
                            g_Paragraphs.Add(New ParagraphInfo(11, Space(4) & Trim(穴位) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(穴位), mstr_版本号), StringAlignment.Near))
                        End If
                    End If
                End If
            Next

        End If
        ' Unlike the lines above, each entry is passed whole, only trimmed, without dropping its
        ' first two characters.
        If ShowPrintControl__getsetting("dallerix", "1") = 1 Then
            For Each 开穴 In g_Structure_病历处方.开穴
                If Trim(开穴) <> "" Then
                    开穴显示_穴位定位描述(Trim(开穴))
                End If
            Next
        End If


        ' gstrSum_穴位 is emptied on every print job.
        gstrSum_穴位 = ""


        If ShowPrintControl__getsetting("str诊断", "1") = 1 Then
            ' Only western diagnoses are collected here. Entries are not trimmed, so an entry of
            ' spaces only is collected too.
            For Each 诊断 In g_Structure_病历处方.西医诊断
                If 诊断 <> "" Then
                    m_clnbmp诊断图片_Print.Add(诊断)
                End If
            Next
        End If


        If ShowPrintControl__getsetting("BinLiChuFang_完整", "0") = 1 Then
            ' The full layout adds a fixed-text size-8 paragraph after its sections and before
            ' 疾病知识_其他阐述打印 runs. The exercise paragraph comes after that call.
            g_Paragraphs.Add(New ParagraphInfo(8, "*&%43#2&6%6_page1_end", StringAlignment.Near))
        End If
        疾病知识_其他阐述打印()
        If ShowPrintControl__getsetting("GongNenDuanLian", "1") = 1 Then
            g_Paragraphs.Add(New ParagraphInfo(8, "df##@$ey47%#2h&*(<fS_bmp", StringAlignment.Near))
        End If

        ' m_ParagraphsToPrint is replaced on each job with one new ParagraphInfo per entry of
        ' g_Paragraphs, in the same order. This method only appends to g_Paragraphs, so every
        ' entry it holds at this point is copied.
        m_ParagraphsToPrint = New Collection
        Dim stInfo As ParagraphInfo
        For Each stInfo In g_Paragraphs

            With stInfo
                m_ParagraphsToPrint.Add(New ParagraphInfo(.FontSize, .Text, .String_Alignment))
            End With

        Next stInfo


        ' This runs only after the copy, so it sees the complete list.
        Pdlg_打印预览_保存()

        ' The printer dialog appears only when saving (gbln_打印保存) and "CheckBox_选择打印机" is 1. Any
        ' result other than OK cancels the job.
        If ShowPrintControl__getsetting("CheckBox_选择打印机", "0") = 1 And gbln_打印保存 Then
            Dim dr_选择打印机 As DialogResult

            dr_选择打印机 = PrintDialog_.ShowDialog()
            Select Case dr_选择打印机
                Case DialogResult.OK
                Case Else : e.Cancel = True
            End Select
        End If

        ' The error path resumes at exitsub, past this assignment, so the flag is cleared only on
        ' the normal path.
        bln模特图片打印 = False
exitsub:
        Exit Sub

' The job is cancelled, so a half-built prescription is not printed. The reset EndPrint does runs
' here too, as Mono raises no EndPrint for a job cancelled in BeginPrint.
Err_Handler:
        公用模块.WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Prt_打印输出_BeginPrint")
        e.Cancel = True
        Prt_打印输出_EndPrint(sender, e)
        Resume exitsub

    End Sub

End Class
