' Builds and tears down the text for one print job of the form's diagnosis-reference printer,
' choosing the content by a mode number kept in m_sht诊断_医嘱. Each menu handler sets that mode and
' then calls Print, which raises BeginPrint, the page events and EndPrint in that order, so the
' mode must be assigned before Print is called. BeginPrint loads the prescription record, sets the
' header, footer and title strings, and fills m_诊断参考ParagraphsToPrint with a patient header
' followed by paragraphs per diagnosis; in some modes it also records Western diagnosis names in
' m_clnbmp诊断图片_Print. EndPrint resets the page counter, the strings and both collections so the
' next job starts empty. Every handler logs a runtime error and exits quietly instead of letting
' it escape.
Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each section lists TCM diagnoses before Western ones. The modes are: 0 reference; 1 one
    ''' combined line plus the 医嘱 box; 2 notes; 3 reference then 医嘱; 4 reference then notes; 5
    ''' knowledge, reference, 医嘱; 6 knowledge, reference, notes; 7 knowledge, 医嘱; 8 knowledge,
    ''' notes. Any other value leaves only the patient header paragraph.
    ''' </summary>
    Private Sub Prdt_诊断参考打印_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Prdt_诊断参考打印.BeginPrint
        ' Any failure jumps to L1, is logged, and the handler returns. Paragraphs already added
        ' stay in the collection, so printing goes on with a partial list.
        On Error GoTo L1
        针灸处方模块.G_Structure_病历处方_数据()
        ' Rebuilt for each job because EndPrint blanks this string.
        mStr_页眉脚1 = "诊断与鉴别诊断打印内容主要参照高等院校教材自动生成，计算机程序由陈昌富设计。"
        ' EndPrint does not clear the dashed separator, but it is reassigned here on every job
        ' anyway.
        mStr_眉脚虚线 = "-- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- -- --"
        ' When gbln_打印保存 is set, the user is not asked and the current gstr治疗类型 is kept as it is.
        If Not Module_Const.gbln_打印保存 Then
            ' The stored setting is compared with 1. Any other value, including the default "0",
            ' clears the treatment type, so the title gets no suffix.
            If Module_ZhuChe.ShowPrintControl__getsetting("Cbx_治疗类型", "0") = 1 Then
                My.Forms.Form治疗类型.ShowDialog()
            Else
                Module_Const.gstr治疗类型 = ""
            End If
        End If
        ' The title is the hospital name, or a fixed default when the name is empty. The treatment
        ' type is appended in full-width parentheses only when one is set; for example, name X and
        ' type Y give "X（Y）".
        If Module_Const.gstr治疗类型 <> "" Then
            If Module_Const.gstrYiYanName = "" Then
                mste_标题 = "weltevio（" & Module_Const.gstr治疗类型 & "）"
            Else
                mste_标题 = Module_Const.gstrYiYanName & "（" & Module_Const.gstr治疗类型 & "）"
            End If
        Else
            If Module_Const.gstrYiYanName = "" Then
                mste_标题 = "weltevio"
            Else
                mste_标题 = Module_Const.gstrYiYanName
            End If
        End If
        ' A new collection is created for each job, so paragraphs from an earlier job cannot carry
        ' over even if EndPrint did not run.
        m_诊断参考ParagraphsToPrint = New Collection()
        ' The patient header always comes first and passes 14 as the first ParagraphInfo argument,
        ' where every body paragraph passes 11. It ends with a line break so the first diagnosis
        ' starts on a new line.
        m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(14, "姓名:" & Module_Const.g_Structure_病历处方.姓名 & Space(2) & "性别:" & Module_Const.g_Structure_病历处方.性别 & Space(2) & "年龄:" & Module_Const.g_Structure_病历处方.年龄 & "岁" & Space(4) & "联系(床位):" & Module_Const.g_Structure_病历处方.联系 & vbCrLf, StringAlignment.Near))

        ' Worked example for mode 0: TCM {"A", ""} and Western {" B "} give the header, then
        ' "●A（诊断标准参考）" and "●B（诊断标准参考）". The blank entry is skipped by the Trim test, and " B "
        ' enters m_clnbmp诊断图片_Print untrimmed.
        If m_sht诊断_医嘱 = 0 Then
            ' The printed heading shows the trimmed name, but the lookup function receives the
            ' untrimmed one.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                    ' Western diagnoses are the only ones queued for picture printing, and only in
                    ' modes 0, 3, 4, 5 and 6, which are the modes that print their reference text.
                    ' BeginPrint never resets this list.
                    m_clnbmp诊断图片_Print.Add(str诊断)
                End If
            Next
        ElseIf m_sht诊断_医嘱 = 1 Then
            ' Mode 1 builds a single paragraph by appending each non-empty name after two spaces.
            ' For example, TCM {"A"} and Western {"B"} give "  A  B", which is then indented 12
            ' spaces and followed by the 医嘱 text. The test here is a plain <> "" without Trim, so
            ' whitespace-only names are still joined.
            Dim str诊断名称 As String = ""
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If str诊断 <> "" Then
                    str诊断名称 = str诊断名称 & Space(2) & str诊断
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If str诊断 <> "" Then
                    str诊断名称 = str诊断名称 & Space(2) & str诊断
                End If
            Next
            ' This paragraph is added even when Txt医嘱 is empty, unlike modes 3, 5 and 7, which
            ' skip a blank box.
            m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & Space(12) & str诊断名称 & "（医嘱）" & vbCrLf & vbCrLf & Space(4) & Txt医嘱.Text, StringAlignment.Near))
        ElseIf m_sht诊断_医嘱 = 2 Then
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    ' The notes lookup passes mstr_版本号 along with the name, whereas Gstr_诊断参考
                    ' takes only the name.
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
        ElseIf m_sht诊断_医嘱 = 3 Then
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                    m_clnbmp诊断图片_Print.Add(str诊断)
                End If
            Next
            ' The test uses Trim, so a box holding only spaces prints nothing. A non-blank box is
            ' printed untrimmed after a 4-space indent.
            If Trim(Txt医嘱.Text) <> "" Then
                m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & Space(12) & "（医嘱）" & vbCrLf & vbCrLf & Space(4) & Txt医嘱.Text, StringAlignment.Near))
            End If
        ElseIf m_sht诊断_医嘱 = 4 Then
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                    m_clnbmp诊断图片_Print.Add(str诊断)
                End If
            Next
            ' Mode 4 walks both lists a second time, so each diagnosis appears twice. Output is
            ' grouped by section rather than by diagnosis: all reference paragraphs come first,
            ' then all notes paragraphs.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
        ElseIf m_sht诊断_医嘱 = 5 Then
            ' The knowledge loops test with <> "" rather than Trim, so a whitespace-only name
            ' still gets a heading and a lookup, unlike in the reference and notes loops.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            ' In mode 5 the knowledge sections come first, then the reference sections, and the 医嘱
            ' box comes last.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                    m_clnbmp诊断图片_Print.Add(str诊断)
                End If
            Next
            If Trim(Txt医嘱.Text) <> "" Then
                m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & Space(12) & "（医嘱）" & vbCrLf & vbCrLf & Space(4) & Txt医嘱.Text, StringAlignment.Near))
            End If
        ElseIf m_sht诊断_医嘱 = 6 Then
            ' Mode 6 runs three sections over each list, six loops in all, in the order knowledge,
            ' reference, notes.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（诊断标准参考）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_诊断参考(str诊断), StringAlignment.Near))
                    m_clnbmp诊断图片_Print.Add(str诊断)
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
        ElseIf m_sht诊断_医嘱 = 7 Then
            ' Mode 7 omits the reference text, so no picture names are queued.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            If Trim(Txt医嘱.Text) <> "" Then
                m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & Space(12) & "（医嘱）" & vbCrLf & vbCrLf & Space(4) & Txt医嘱.Text, StringAlignment.Near))
            End If
        ElseIf m_sht诊断_医嘱 = 8 Then
            ' Mode 8 pairs knowledge with notes. Like modes 1, 2 and 7, it queues no pictures.
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If str诊断 <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（疾病知识概述）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_疾病知识阐述(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.中医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
            For Each str诊断 As String In Module_Const.g_Structure_病历处方.西医诊断
                If Trim(str诊断) <> "" Then
                    m_诊断参考ParagraphsToPrint.Add(New Module_Const.ParagraphInfo(11, vbCrLf & "●" & Trim(str诊断) & "（注意事项）" & vbCrLf & vbCrLf & Module_Const.gstr_医学数据.Gstr_医嘱参考(str诊断, Module_Const.mstr_版本号), StringAlignment.Near))
                End If
            Next
        End If
' L0 is the common exit that the error path resumes to.
L0:
        Exit Sub
' Logs Err.Description and Err.Erl under the handler's name. Resume L0 clears the error state
' before exiting, so no exception from this handler reaches the print pipeline.
L1:
        公用模块.WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Prdt_诊断参考打印_BeginPrint")
        Resume L0
    End Sub

    ''' <summary>
    ''' Runs after the last page and returns the form's print state to empty, ready for the next
    ''' Print call.
    ''' </summary>
    Private Sub Prdt_诊断参考打印_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Prdt_诊断参考打印.EndPrint
        On Error GoTo L1
        ' Resetting the counter here makes the next job's page count start from zero instead of
        ' continuing from this job.
        m_PagesPrinted = 0
        mStr_页眉脚1 = ""
        mste_标题 = ""
        ' BeginPrint replaces this collection anyway, but clearing it here releases the finished
        ' job's paragraphs.
        m_诊断参考ParagraphsToPrint.Clear()
        ' This is the only place the picture-name list is emptied, since BeginPrint only appends
        ' to it. Without this line, names would pile up across jobs.
        m_clnbmp诊断图片_Print.Clear()
L0:
        Exit Sub
L1:
        公用模块.WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Prdt_诊断参考打印_EndPrint")
        Resume L0
    End Sub

    Private Sub 打印诊断参考ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 打印诊断参考ToolStripMenuItem.Click
        On Error GoTo L1
        ' The mode must be set before Print, because Print raises BeginPrint synchronously and
        ' that handler reads the mode.
        m_sht诊断_医嘱 = 0
        Prdt_诊断参考打印.Print()
L0:
        Exit Sub
L1:
        公用模块.WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印诊断参考ToolStripMenuItem_Click")
        Resume L0
    End Sub

    Private Sub 打印医嘱ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 打印医嘱ToolStripMenuItem.Click
        On Error GoTo L1
        ' Mode 1 prints every diagnosis name on one line followed by the 医嘱 text.
        m_sht诊断_医嘱 = 1
        Prdt_诊断参考打印.Print()
L0:
        Exit Sub
L1:
        公用模块.WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印医嘱ToolStripMenuItem_Click")
        Resume L0
    End Sub

    Private Sub 打印注意事项ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 打印注意事项ToolStripMenuItem.Click
        On Error GoTo L1
        ' Mode 2 prints only the per-diagnosis notes sections.
        m_sht诊断_医嘱 = 2
        Prdt_诊断参考打印.Print()
L0:
        Exit Sub
L1:
        公用模块.WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印注意事项ToolStripMenuItem_Click")
        Resume L0
    End Sub

    Private Sub 打印诊断参考医嘱ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 打印诊断参考医嘱ToolStripMenuItem.Click
        On Error GoTo L1
        ' Mode 3 prints the reference sections and then the 医嘱 box, if it is not blank.
        m_sht诊断_医嘱 = 3
        Prdt_诊断参考打印.Print()
L0:
        Exit Sub
L1:
        公用模块.WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：打印诊断参考医嘱ToolStripMenuItem_Click")
        Resume L0
    End Sub
End Class
