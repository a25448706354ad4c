' Saves the acupuncture record held in the shared g_Structure_病历处方, either as a new row in 病历处方表
' or as a binary file in a temp folder, and builds the next 编号 string. It also backs the
' prescription form with course open-point text, input checks and focus colours. TempSave_数据库保存病历
' joins the structure's list fields into pipe-delimited text before inserting, while
' TempSave_临时保存病历 writes the structure as raw bytes and appends a short text trailer. Txt天_时_Leave
' validates the day and hour boxes before it calls Lbl_疗程_按时开穴. Cmb方法_Leave clears a side choice
' for points listed in gmstr单穴位.
Imports System.Data.OleDb
Imports 针灸系统.中医适宜技术数据库DataSetTableAdapters
Partial Module 针灸处方模块
    Public Sub TempSave_数据库保存病历()
        On Error GoTo Err_Handler

        ' The adapter and DataTable exist only for this one insert and are disposed or cleared
        ' before the method returns.
        Dim adp As New 病历处方表TableAdapter
        Dim tbl_Temp As New 中医适宜技术数据库DataSet.病历处方表DataTable


        ' Fill loads the existing rows as Unchanged, so the later Update inserts only the row
        ' added below.
        adp.Fill(tbl_Temp)

        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        G_Structure_病历处方_数据()

        ' Each list field below is joined into one string in which every kept entry ends in "|".
        ' Empty entries are dropped, so an all-empty list saves as "".
        Dim st中医诊断 As String = "", st诊断 As String = "", st1_1 As String = ""
        Dim i As Integer, t As Integer


        ' The loop starts at index 1, so element 0 of 中医诊断 and 辩证 is never saved. For example,
        ' 中医诊断 = {"", "A", "", "B"} with 辩证(1) = "x" and 辩证(3) = "y" gives "A-x|B-y|".
        For t = 1 To g_Structure_病历处方.中医诊断.Count - 1
            st诊断 = g_Structure_病历处方.中医诊断(t)
            If st诊断 <> "" Then
                st中医诊断 = st中医诊断 & st诊断 & "-" & g_Structure_病历处方.辩证(t) & "|"
            End If
        Next t
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        Dim st西医诊断 As String = ""
        ' For Each also visits element 0, unlike the indexed loops for 中医诊断 and 穴位.
        For Each sstr As String In g_Structure_病历处方.西医诊断
            If sstr <> "" Then
                st西医诊断 = st西医诊断 & sstr & "|"
            End If
        Next
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        Dim st穴位 As String = ""

        ' This uses the same index-from-1 rule, pairing each point with its method by "$". For
        ' example, 穴位(1) = "A" and 方法(1) = "B" give "A$B|".
        For i = 1 To g_Structure_病历处方.穴位.Count - 1
            st1_1 = g_Structure_病历处方.穴位(i)
            If st1_1 <> "" Then
                st穴位 = st穴位 & st1_1 & "$" & g_Structure_病历处方.方法(i) & "|"
            End If
        Next i
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        Dim st功能锻炼 As String = ""
        For Each sstr As String In g_Structure_病历处方.功能锻炼
            If sstr <> "" Then
                st功能锻炼 = st功能锻炼 & sstr & "|"
            End If
        Next
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        Dim st开穴 As String = ""
        For Each sstr As String In g_Structure_病历处方.开穴
            If sstr <> "" Then
                st开穴 = st开穴 & sstr & "|"
            End If
        Next
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        Dim st其他治疗 As String = ""
        For Each sstr As String In g_Structure_病历处方.其他治疗
            If sstr <> "" Then
                st其他治疗 = st其他治疗 & sstr & "|"
            End If
        Next
        ' Rows.Add maps its values to columns by position, so this order must match the column
        ' order of 病历处方表DataTable. New String(...) turns the structure's character-array fields
        ' into strings. Blood pressure is stored as one text "血压1/血压2", and Today fills the date
        ' column. For the fee, Val reads only the leading numeric part of the trimmed text, and
        ' non-numeric text gives 0 before CDec.
        tbl_Temp.Rows.Add(New String(g_Structure_病历处方.编号), New String(g_Structure_病历处方.姓名), New String(g_Structure_病历处方.性别), New String(g_Structure_病历处方.年龄),
                    g_Structure_病历处方.联系, g_Structure_病历处方.主诉, g_Structure_病历处方.既往史, New String(g_Structure_病历处方.脉搏), New String(g_Structure_病历处方.血压1) & "/" & New String(g_Structure_病历处方.血压2), g_Structure_病历处方.体格检查, g_Structure_病历处方.辅助检查,
                    st中医诊断, st西医诊断, st穴位, New String(g_Structure_病历处方.留针时间), st功能锻炼, st开穴, st其他治疗, g_Structure_病历处方.操作,
                    g_Structure_病历处方.医嘱, New String(g_Structure_病历处方.医生), Today, "", g_Structure_病历处方.治疗类型,
                        CDec(Val(Microsoft.VisualBasic.Left(New String(g_Structure_病历处方.费用), Len(g_Structure_病历处方) - 1))))


        ' Update runs the adapter's insert for the single Added row.
        adp.Update(tbl_Temp)
        tbl_Temp.Clear()
        adp.Dispose()

Exit_Handler:
        Exit Sub
Err_Handler:
        ' Any error skips the remaining steps, shows the message and sets gbln数据库保存 to True. If
        ' the failure comes before Update, no row is written.
        MsgBox(Err.Description & "病历处方模块：TempSave_数据库保存病历")
        gbln数据库保存 = True
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Builds "编号:" + today's yyMMdd + the total row count plus one in six digits + the count of
    ''' today's rows plus one in three digits. For example, 41 rows, two of them starting with
    ''' today's yyMMdd, give 编号:yyMMdd000042003.
    ''' </summary>
    Public Function 计算编号() As String
        Dim conn As New OleDbConnection(con_string)
        Dim cmd As New OleDbCommand With {.CommandText = "SELECT  编号 FROM  病历处方表", .Connection = conn}
        Dim adp As New OleDbDataAdapter With {.SelectCommand = cmd}
        Dim tbl As New DataTable
        adp.Fill(tbl)

        Dim shr行数 As Short
        Dim str编号 As String
        Dim shr序号 As Short = 1

        ' The row count is held in a Short, so CShort raises an overflow once the table passes
        ' 32767 rows.
        shr行数 = CShort(tbl.Rows.Count)
        ' With no rows the loop is skipped, and the returned value ends in 000001001.
        If shr行数 = 0 Then
            str编号 = Format(Today, "yyMMdd") & "000000000"
        Else
            For k As Integer = 0 To shr行数 - 1
                str编号 = CStr(tbl.Rows(k)("编号"))
                ' Only the first six characters of each stored 编号 are compared with today's
                ' yyMMdd.
                If Left(str编号, 6) = Format(Today, "yyMMdd") Then shr序号 = CShort(shr序号 + 1)
            Next
        End If
        Return "编号:" & Format(Today, "yyMMdd") & Format(shr行数 + 1, "000000") & Format(shr序号, "000")
    End Function

    ''' <summary>
    ''' Writes the structure to a file named after the trimmed patient name. Every branch repeats
    ''' the same write steps and differs only in folder: Documents\针灸系统\temp, or a temp folder under
    ''' the current directory.
    ''' </summary>
    Public Sub TempSave_临时保存病历()
        On Error GoTo Err_Handler

        Dim str路径 As String, str姓名 As String
        Dim shr长度 As Short
        Dim str文件 As String
        Dim shr序号 As Short = 1

        str姓名 = Trim(Frm_针灸处方.Txt姓名.Text)
        ' The check avoids a doubled backslash when CurDir is a drive root.
        If Right(CurDir(), 1) <> "\" Then
            str路径 = CurDir() & "\temp"
        Else
            str路径 = CurDir() & "temp"
        End If
        Dim str我的文档 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If Dir(str路径, FileAttribute.Normal) = "" Then
            ' When Dir with Normal returns "", the Documents folder is used if the setting
            ' gerenzhiliao is 1 or Dir with Hidden finds the path. Otherwise the current
            ' directory's temp folder is used.
            If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Or Dir(str路径, FileAttribute.Hidden) <> "" Or ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 And Dir(str路径, FileAttribute.Hidden) <> "" Then
                If Not My.Computer.FileSystem.DirectoryExists(str我的文档 & "\针灸系统\temp") Then
                    My.Computer.FileSystem.CreateDirectory(str我的文档 & "\针灸系统\temp")
                End If
                str文件 = str我的文档 & "\针灸系统\temp\" & Trim(str姓名)
                If Not My.Computer.FileSystem.FileExists(str文件) Then
                    ' Binary FilePut at position 1 writes the structure's layout from the first
                    ' byte of a new file.
                    FileOpen(1, str文件, OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    ' Reopening in Append adds text after the binary data. WriteLine writes
                    ' strings in quotes, so the trailer is a "" line followed by a "True" line.
                    FileOpen(2, str文件, OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                Else
                    ' The suffix search counts files whose names begin with the patient name and
                    ' stops at the first file after which name + 序号 is free, so the result follows
                    ' the listing order. For example, if the first file listed is "X", 序号 becomes
                    ' 2, and X2 is written when X2 does not exist.
                    shr长度 = CShort(Len(str姓名))
                    For Each str文件名 As String In My.Computer.FileSystem.GetFiles(str我的文档 & "\针灸系统\temp\")
                        Dim fi As New System.IO.FileInfo(str文件名)
                        If Left(fi.Name, shr长度) = str姓名 Then
                            shr序号 = CShort(shr序号 + 1)
                        End If
                        If Not My.Computer.FileSystem.FileExists(str文件 & CStr(shr序号)) Then
                            Exit For
                        End If
                    Next
                    FileOpen(1, str文件 & CStr(shr序号), OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件 & CStr(shr序号), OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & CStr(shr序号) & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                End If
            Else
                ' This branch writes the same way as above, but into the current directory's temp
                ' folder.
                If Not My.Computer.FileSystem.DirectoryExists(str路径) Then
                    My.Computer.FileSystem.CreateDirectory(str路径)
                End If
                str文件 = str路径 & "\" & Trim(str姓名)
                If Not My.Computer.FileSystem.FileExists(str文件) Then
                    FileOpen(1, str文件, OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件, OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                Else
                    shr长度 = CShort(Len(str姓名))
                    For Each str文件名 As String In My.Computer.FileSystem.GetFiles(str路径 & "\")
                        Dim fi As New System.IO.FileInfo(str文件名)
                        If Left(fi.Name, shr长度) = str姓名 Then
                            shr序号 = CShort(shr序号 + 1)
                        End If
                        If Not My.Computer.FileSystem.FileExists(str文件 & CStr(shr序号)) Then
                            Exit For
                        End If
                    Next
                    FileOpen(1, str文件 & CStr(shr序号), OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件 & CStr(shr序号), OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & CStr(shr序号) & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                End If
            End If
        Else
            ' When Dir with Normal finds the path, only the gerenzhiliao setting chooses the
            ' folder.
            If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Then
                If Not My.Computer.FileSystem.DirectoryExists(str我的文档 & "\针灸系统\temp") Then
                    My.Computer.FileSystem.CreateDirectory(str我的文档 & "\针灸系统\temp")
                End If
                str文件 = str我的文档 & "\针灸系统\temp\" & Trim(str姓名)
                If Not My.Computer.FileSystem.FileExists(str文件) Then
                    FileOpen(1, str文件, OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件, OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                Else
                    shr长度 = CShort(Len(str姓名))
                    For Each str文件名 As String In My.Computer.FileSystem.GetFiles(str我的文档 & "\针灸系统\temp\")
                        Dim fi As New System.IO.FileInfo(str文件名)
                        If Left(fi.Name, shr长度) = str姓名 Then
                            shr序号 = CShort(shr序号 + 1)
                        End If
                        If Not My.Computer.FileSystem.FileExists(str文件 & CStr(shr序号)) Then
                            Exit For
                        End If
                    Next
                    FileOpen(1, str文件 & CStr(shr序号), OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件 & CStr(shr序号), OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & CStr(shr序号) & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                End If
            Else
                If Not My.Computer.FileSystem.DirectoryExists(str路径) Then
                    My.Computer.FileSystem.CreateDirectory(str路径)
                End If
                str文件 = str路径 & "\" & Trim(str姓名)
                If Not My.Computer.FileSystem.FileExists(str文件) Then
                    FileOpen(1, str文件, OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件, OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                Else
                    shr长度 = CShort(Len(str姓名))
                    For Each str文件名 As String In My.Computer.FileSystem.GetFiles(str路径 & "\")
                        Dim fi As New System.IO.FileInfo(str文件名)
                        If Left(fi.Name, shr长度) = str姓名 Then
                            shr序号 = CShort(shr序号 + 1)
                        End If
                        If Not My.Computer.FileSystem.FileExists(str文件 & CStr(shr序号)) Then
                            Exit For
                        End If
                    Next
                    FileOpen(1, str文件 & CStr(shr序号), OpenMode.Binary)
                    FilePut(1, g_Structure_病历处方, 1)
                    FileClose(1)
                    FileOpen(2, str文件 & CStr(shr序号), OpenMode.Append)
                    WriteLine(2, "")
                    WriteLine(2, "True")
                    FileClose(2)
                    MsgBox("文件名：‘" & str姓名 & CStr(shr序号) & "’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", MsgBoxStyle.OkOnly, "保存提醒！")
                End If
            End If
        End If

Exit_Handler:
        Exit Sub
Err_Handler:
        MsgBox(Err.Description & "病历处方模块：TempSave_临时保存病历")
        Resume Exit_Handler
    End Sub

    '名称：按时开穴*******************************************************
    '用名称：按时开穴（天数，时间）
    '名称：按时开穴
    '描述：点开穴灯
    '********************************************************************************
    Function Lbl_疗程_按时开穴(shr天 As Short, shr时 As Short) As String
        On Error GoTo Err_Handler

        Dim strTemp As String
        ' Day 1 means today and day 3 means two days later. The long-date text converts back to a
        ' Date at midnight.
        Dim dat As Date = FormatDateTime(DateAdd(DateInterval.Day, shr天 - 1, Today), DateFormat.LongDate)

        ' The property receives the same date before G通用开穴 is called. The hour becomes a time by
        ' TimeSerial, so shr时 = 9 gives 09:00:00.
        myclsKaiXie_Color.Dat长时间_真太阳 = dat
        strTemp = myclsKaiXie_Color.G通用开穴(dat, TimeSerial(shr时, 0, 0))

        Lbl_疗程_按时开穴 = strTemp
Exit_Handler:
        Exit Function
Err_Handler:
        ' After logging through WriteErr, the function returns Nothing, so the caller's label
        ' shows only "即：".
        Dim s_err As String, s_err_模块 As String
        s_err = Err.Description & vbCrLf & "行号：" & CStr(Err.Erl)
        s_err_模块 = "病历处方模块：Lbl_疗程_按时开穴"
        WriteErr(s_err, s_err_模块)
        Resume Exit_Handler
    End Function

    ''' <summary>
    ''' Gives method controls a LightSteelBlue background and black text when focus leaves.
    ''' </summary>
    Public Sub Leave_方法背景前景颜色(ByRef con As Control)
        With con
            .BackColor = Color.LightSteelBlue
            .ForeColor = ColorTranslator.FromOle(&H0) '黑色
        End With
    End Sub
    Public Sub Leave_背景前景颜色(ByRef con As Control)
        With con
            .BackColor = ColorTranslator.FromOle(&HC0C0C0)
            .ForeColor = ColorTranslator.FromOle(&H0) '黑色
        End With
    End Sub
    ''' <summary>
    ''' Enter_背景前景颜色 and Leave_背景前景颜色 differ only in background, so focus is shown by the change
    ''' from &amp;HC0C0C0 to &amp;HE0E0E0.
    ''' </summary>
    Public Sub Enter_背景前景颜色(ByRef con As Control)
        With con
            .BackColor = ColorTranslator.FromOle(&HE0E0E0)
            .ForeColor = ColorTranslator.FromOle(&H0) '黑色
        End With
    End Sub

    ''' <summary>
    ''' Checks run in order: an empty field, then the hour, then the day. The first failing check
    ''' decides the outcome.
    ''' </summary>
    Public Sub Txt天_时_Leave(ByVal Txt天 As String, ByVal Txt时 As TextBox, ByRef Lbl开穴显示 As Label)
        Dim str_Time As String

        str_Time = Txt时.Text

        If Txt天 = "" Or str_Time = "" Then
            Lbl开穴显示.Text = ""
        ElseIf Val(str_Time) < 0 Or Val(str_Time) > 23 Or IsNumeric(str_Time) = False Then
            MsgBox("只能输入0—23之间数字。", MsgBoxStyle.OkOnly, "开穴时间！")
            Txt时.Text = ""
            Txt时.Focus()
        ElseIf Val(Txt天) < 1 Or Val(Txt天) > Short.MaxValue Or IsNumeric(Txt天) = False Then
            MsgBox("天数只能输入1—32767之间数字。", MsgBoxStyle.OkOnly, "开穴时间！")
            Lbl开穴显示.Text = ""
        Else
            Lbl开穴显示.Text = "即：" & Lbl_疗程_按时开穴(CShort(Txt天), CShort(str_Time))
        End If
        ' The reference box is hidden on every path through this handler, including the failed
        ' checks.
        With Frm_针灸处方
            If .Rich_参考文本.Visible Then
                .Rich_参考文本.Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' InStr tests case-insensitively whether the point's text appears anywhere in gmstr单穴位. A name
    ''' contained in a longer listed name therefore also matches. An empty point text returns 1 when
    ''' the list is non-empty, so a side choice is rejected then as well.
    ''' </summary>
    Public Sub Cmb方法_Leave(ByVal Cmb方法 As ComboBox, ByVal Cmb穴位 As ComboBox)
        Select Case Cmb方法.Text
            Case "左侧"
                If InStr(gmstr单穴位, Cmb穴位.Text, CompareMethod.Text) <> 0 Then
                    MsgBox(Cmb穴位.Text & "  该穴位没有 左侧 之分", MsgBoxStyle.OkOnly, "穴位提示！")
                    Cmb方法.Text = ""
                    Cmb方法.Focus()
                End If
            Case "右侧"
                If InStr(gmstr单穴位, Cmb穴位.Text, CompareMethod.Text) <> 0 Then
                    MsgBox(Cmb穴位.Text & "  该穴位没有 右侧 之分", MsgBoxStyle.OkOnly, "穴位提示！")
                    Cmb方法.Text = ""
                    Cmb方法.Focus()
                End If
            Case "双侧"
                If InStr(gmstr单穴位, Cmb穴位.Text, CompareMethod.Text) <> 0 Then
                    MsgBox(Cmb穴位.Text & "  该穴位没有 双侧 之分", MsgBoxStyle.OkOnly, "穴位提示！")
                    Cmb方法.Text = ""
                    Cmb方法.Focus()
                End If
        End Select
    End Sub
End Module
