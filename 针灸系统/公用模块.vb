Imports System.IO.Directory
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Module 公用模块
    ''' <summary>
    ''' Keyed by the window caption; each stored value is that caption plus a trailing backslash, so
    ''' joining the values gives a backslash-separated title. Adding a caption that is already a key
    ''' raises an error, which ColMDICaptionAdd reports.
    ''' </summary>
    Private colMDICaption As New Collection
    ''' <summary>
    ''' 0 on the first connection attempt. It is set to 1 when sjk路径默认_检测 retries or pas数据库解密 reads
    ''' the password file. While it is 1, the decoder takes its input from IDDbpass.Txt, and the
    ''' connection checks show their final prompts instead of retrying.
    ''' </summary>
    Private shr密码检查 As Short = 0

    ''' <summary>
    ''' Computes the charge shown in the third status-bar panel of Frm_针灸处方: (acupuncture fee +
    ''' other-treatment fees + per-point fee) × point count + registration and print fees. If a fee
    ''' row is missing, the user can open the fee form, and the whole calculation then restarts from
    ''' ALoop.
    ''' </summary>
    Public Sub Sum_费用()
        On Error GoTo ErrCln
' Restart point after the fee form has been edited. The point count and the fee table are rebuilt
' from scratch, so earlier partial sums are not carried over.
ALoop:
        Dim shr开穴数量 As Short = 0
        Cln_lbl开穴显示_清空添加()
        Cln_Cmb其他治疗_清空添加()
        ' The full fee table is read on each pass. A "Select *" on a table keyed by 名称 is enough,
        ' because every lookup below is a linear scan by name.
        Dim cn1 As New OleDb.OleDbConnection(con_string)
        Dim cm1 As New OleDb.OleDbCommand
        cm1.CommandText = "Select  其他治疗（费用）表.* FROM  其他治疗（费用）表"
        cm1.Connection = cn1
        Dim da_a费用 As New OleDb.OleDbDataAdapter
        da_a费用.SelectCommand = cm1
        Dim dt费用表 As New DataTable
        da_a费用.Fill(dt费用表)

        Dim shr费用表_数量 As Short = CType(dt费用表.Rows.Count, Short)
        '设计字段：【名称】【费用】【编号】。数据行记录：材料费（-穴位贴敷、穴位注射、小针刀...）；针灸费（-按穴收费、包月收费）；挂号费；打印费。
        '设计字段：【名称】【费用】【编号】。数据行：'开穴费（按1穴和多穴费用分）；‘艾灸；拔罐
        '挂号费；打印费
        If gCln_开穴显示_更多.Count >= 7 Then
            shr开穴数量 = CType(gCln_开穴显示_更多.Count, Short)
        ElseIf gCln_lbl开穴显示.Count <= 7 Then
            shr开穴数量 = CType(gCln_lbl开穴显示.Count, Short)
        End If

        ' An empty fee table offers to open the fee form. Choosing Yes reloads the other-treatment
        ' list and recomputes. Choosing No falls through with zero rows, so the status bar is left
        ' unchanged.
        If shr费用表_数量 = 0 Then
            Select Case MsgBox(Space(4) & "' 其他治疗（费用）表 '中没有记录，收费没有计算," & vbNewLine _
                               & "单击'是'打开其他治疗（费用）窗体，单击'否'放弃操作", MsgBoxStyle.YesNo, "费用提示！")
                Case MsgBoxResult.Yes
                    Frm_其他治疗费用.ShowDialog()
                    Cmb其他治疗_加载()
                    GoTo ALoop
            End Select
        End If

        ' Declared Decimal despite the shr prefix, so fee arithmetic keeps cents exactly before it
        ' is formatted with "0.00".
        Dim shr费用 As Decimal = 0
        Dim shr挂号费用 As Decimal = 0
        Dim sie对象 As Object
        Dim i_For As Short
        '再计算针灸费和其他'开穴进行==========小针刀、拔罐、放血、穴位贴敷、修复敷贴、正骨、麦粒肿、风湿针、艾灸
        Dim shr记录数 As Short = 0

        With dt费用表
            ' First pass over the table: takes the acupuncture fee as the base and adds the
            ' registration and print fees into one fixed amount. DBNull fees count as 0.
            For i_For = 0 To shr费用表_数量 - 1

                If .Rows(i_For).Item("名称") = "针灸费用" Then
                    sie对象 = .Rows(i_For).Item("费用")
                    If IsDBNull(sie对象) Then sie对象 = 0
                    ' Assigned rather than added, so a second 针灸费用 row would replace the first.
                    ' The other-treatment fees are added to it afterwards.
                    shr费用 = CType(sie对象, Decimal)
                    shr记录数 += 1
                ElseIf .Rows(i_For).Item("名称") = "挂号费用" Then
                    shr记录数 += 1
                    sie对象 = .Rows(i_For).Item("费用")
                    If IsDBNull(sie对象) Then sie对象 = 0
                    shr挂号费用 += sie对象
                ElseIf .Rows(i_For).Item("名称") = "打印费用" Then
                    '功能开发中，暂时不向数据库中写费用名典
                    sie对象 = .Rows(i_For).Item("费用")
                    If IsDBNull(sie对象) Then sie对象 = 0
                    shr挂号费用 += sie对象
                    shr记录数 += 1
                ElseIf shr记录数 = 3 Then
                    Exit For
                End If
            Next i_For
            ' Picks the extended list when it has 4 or more entries, otherwise the combo list when
            ' that has 4 or fewer. Each entry name is trimmed and matched against 名称.
            If gCln_其他治疗_更多.Count >= 4 Then
                For Each sie对象 In gCln_其他治疗_更多
                    For i_For = 0 To shr费用表_数量 - 1
                        ' A match adds that row's fee to the running total and stops the inner
                        ' scan for this entry.
                        If .Rows(i_For).Item("名称") = Trim(CType(sie对象, String)) Then
                            sie对象 = .Rows(i_For).Item("费用")
                            If IsDBNull(sie对象) Then sie对象 = 0
                            shr费用 += sie对象
                            Exit For
                        ElseIf i_For = shr费用表_数量 - 1 Then
                            If MsgBox("其它治疗：  '" & Trim(CType(sie对象, String)) & "’没有费用记录。" & vbNewLine _
                                          & "单击‘确定’将开启收费录入窗体；" & vbNewLine _
                                          & "单击‘取消’将放弃 ‘" & Trim(CType(sie对象, String)) & "’费用。",
                                          MsgBoxStyle.OkCancel, "费用") = MsgBoxResult.Ok Then
                                Frm_其他治疗费用.ShowDialog()
                                Cmb其他治疗_加载()
                                GoTo ALoop
                            End If
                        End If
                    Next i_For
                Next
            ElseIf gCln_Cmb其他治疗.Count <= 4 Then '启动之前
                For Each sie对象 In gCln_Cmb其他治疗
                    For i_For = 0 To shr费用表_数量 - 1
                        If .Rows(i_For).Item("名称") = Trim(CType(sie对象, String)) Then
                            sie对象 = .Rows(i_For).Item("费用")
                            If IsDBNull(sie对象) Then sie对象 = 0
                            shr费用 += sie对象
                            Exit For
                        ElseIf i_For = shr费用表_数量 - 1 Then
                            If MsgBox("其它治疗：  '" & Trim(CType(sie对象, String)) & "’没有费用记录。" & vbNewLine _
                                          & "单击‘确定’将开启收费录入窗体；" & vbNewLine _
                                          & "单击‘取消’将放弃 ‘" & Trim(CType(sie对象, String)) & "’费用。",
                                          MsgBoxStyle.OkCancel, "费用") = MsgBoxResult.Ok Then
                                Frm_其他治疗费用.ShowDialog()
                                Cmb其他治疗_加载()
                                GoTo ALoop
                            End If
                        End If
                    Next i_For
                Next
            End If
            ' Each row that is not "开穴" writes the total without a per-point fee. Finding "开穴"
            ' overwrites it with the per-point fee included and stops, so the last write wins.
            For i_For = 0 To shr费用表_数量 - 1
                If .Rows(i_For).Item("名称") = "开穴" Then
                    sie对象 = .Rows(i_For).Item("费用")
                    If IsDBNull(sie对象) Then sie对象 = 0
                    ' Example: acupuncture 10, registration 5, print 1, one other treatment 20, 开穴
                    ' 2 and 3 points give (30 + 2) × 3 + 6 = 102, shown as "102.00元".
                    Frm_针灸处方.ChuFangJianStatusBar.Items.Item(2).Text = Format((shr费用 + sie对象) * shr开穴数量 + shr挂号费用, "0.00") & "元"
                    Exit For
                Else
                    Frm_针灸处方.ChuFangJianStatusBar.Items.Item(2).Text = Format(shr费用 * (shr开穴数量) + shr挂号费用, "0.00") & "元"
                End If
            Next i_For
        End With

EndLine:
        Exit Sub
' Any runtime error, such as a missing column, shows its description with the routine name and
' leaves the status bar as it was.
ErrCln:
        MsgBox(Err.Description & "公用模块：Sum_费用")
        Resume EndLine
    End Sub

    ''' <summary>
    ''' Registers a newly opened child window. It enables the close-active-form menu item and
    ''' rebuilds the MDI title from every registered caption.
    ''' </summary>
    Public Sub ColMDICaptionAdd(ByVal AddCaption As String)
        On Error GoTo ErrLine
        ' The caption is used both as the key and, with a backslash added, as the value. A
        ' duplicate caption raises an error here, so the title is not rebuilt.
        colMDICaption.Add(CType(AddCaption & "\", String), AddCaption)
        If Not MDI_针灸.MnuCloseActiveFrom.Enabled Then MDI_针灸.MnuCloseActiveFrom.Enabled = True
        Call MDICaption()
ExitLine:
        Exit Sub
ErrLine:
        MsgBox(Err.Description & vbCrLf & "公用模块：ColMDICaptionAdd")
        Resume ExitLine
    End Sub

    ''' <summary>
    ''' Joins the values of every non-empty entry in collection order and drops the final backslash.
    ''' For example, "处方\" and "病历\" give the title "处方\病历".
    ''' </summary>
    Public Sub MDICaption()
        On Error GoTo ErrLine
        Dim sieValue, sieCapTotal As Object
        sieCapTotal = Nothing
        For Each sieValue In colMDICaption
            If sieValue <> "" Then
                sieCapTotal += sieValue
            End If
        Next
        ' With no entries the total stays Nothing and Len returns 0, so the existing MDI title is
        ' kept rather than cleared.
        If Len(sieCapTotal) > 1 Then
            MDI_针灸.Text = Left(sieCapTotal, Len(sieCapTotal) - 1)
        End If

ExitLine:
        Exit Sub
ErrLine:
        MsgBox(Err.Description & vbCrLf & "公用模块：MDICaption")
        Resume ExitLine
    End Sub

    ''' <summary>
    ''' Removes a child window's caption by its key; a key that is not present raises an error,
    ''' which is reported. At one entry or fewer the close-active-form item is disabled.
    ''' </summary>
    Public Sub ColMDICaptionRemove(ByVal RemoveKey As String)
        On Error GoTo ErrLine
        colMDICaption.Remove(RemoveKey)
        If colMDICaption.Count <= 1 Then MDI_针灸.MnuCloseActiveFrom.Enabled = False
        Call MDICaption()
ExitLine:
        Exit Sub
ErrLine:
        MsgBox(Err.Description & vbCrLf & "公用模块：ColMDICaptionRemove")
        Resume ExitLine
    End Sub

    ''' <summary>
    ''' Splits a comma-separated string into the global array garrCmbList and returns "". The input
    ''' is copied first, so the ByRef argument is left unchanged.
    ''' </summary>
    Public Function CmbAddList(ByRef subName As String) As Object
        On Error GoTo ErrLIne
        CmbAddList = ""
        Dim strTemp$ = subName
        Dim shr字符串长度 As Short = CType(Len(strTemp), Short)
        Dim shr字符串寻找1 As Short
        Dim shr数组上限 As Short
        ' Counts pieces as commas + 1: the final InStr that returns 0 still counts once. "a,b,c"
        ' finds commas at 2 and 4, then 0, giving 3.
        Do
            shr字符串寻找1 = CType(InStr(shr字符串寻找1 + 1, strTemp, ","), Short)
            shr数组上限 += 1
        Loop While shr字符串寻找1 <> 0
        ' ReDim to the piece count gives one extra unused slot. For "a,b,c" the indexes run from 0
        ' to 3 and only 0–2 are filled. An empty input fills index 0 with "".
        ReDim garrCmbList(shr数组上限)
        Dim i_For, shr逗号位置 As Short
        Dim str临时 As String
        For i_For = 0 To shr数组上限 - 1
            ' Always searches from position 1, because the piece already taken and its comma are
            ' cut off the front of strTemp each time.
            shr逗号位置 = CType(InStr(1, strTemp, ","), Short)
            If shr逗号位置 <> 0 Then
                str临时 = Left(strTemp, shr逗号位置 - 1)
                garrCmbList(i_For) = str临时
                strTemp = Right(strTemp, Len(strTemp) - Len(str临时) - 1)
            Else
                ' The last piece has no trailing comma, so whatever is left of the string is
                ' stored as is.
                garrCmbList(i_For) = strTemp
            End If
        Next
ExitLine:
        Exit Function
ErrLIne:
        Dim strErr$ = Err.Description & vbCrLf & "行号：" & Erl()
        Dim strSub$ = "公用模块：CmbAddList"
        Call WriteErr(strErr, strSub)
        Resume ExitLine
    End Function

    ''' <summary>
    ''' Shows the error in a message box and appends it with a timestamp to ErrText.Txt. It always
    ''' returns "". Callers pass the description and line number from Erl together with a label
    ''' naming the routine.
    ''' </summary>
    Public Function WriteErr(ByVal strErr As String, Optional ByRef strSubName As String = "") As Object
        On Error GoTo ErrLine

        Dim mstrMsn中医我的文档$ = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim strFileTxt$, strFilePwd$
        Dim strTempFile As String
        WriteErr = ""
        ' Builds the default log path in the current directory, adding a separator only when
        ' CurDir does not already end in one.
        If Right(CurDir(), 1) <> "\" Then
            strTempFile = CurDir() & "\ErrText.Txt"
        Else
            strTempFile = CurDir() & "ErrText.Txt"
        End If
        ' With the gerenzhiliao setting at 1, the log always goes to 针灸系统 under My Documents, and
        ' the folder is created if needed.
        If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Then
            If Not My.Computer.FileSystem.DirectoryExists(mstrMsn中医我的文档 & "\针灸系统") Then
                My.Computer.FileSystem.CreateDirectory(mstrMsn中医我的文档 & "\针灸系统")
            End If
            Dim shrFileCurDir$ = mstrMsn中医我的文档 & "\针灸系统\ErrText.Txt"
            If My.Computer.FileSystem.FileExists(shrFileCurDir) Then
                ' Resets a hidden file to normal attributes before opening it for Append.
                If Dir(shrFileCurDir, vbHidden) <> "" Then
                    SetAttr(shrFileCurDir, vbNormal)
                End If
                FileOpen(1, shrFileCurDir, OpenMode.Append)
            Else
                ' A new log starts with a two-line header. Later calls append below it.
                FileOpen(1, shrFileCurDir, OpenMode.Append)
                WriteLine(1, "该记事本是记录您在使用中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                WriteLine(1, "========================================================" & vbNewLine)
            End If
        Else
            'adttrib 指定从文件到属性或候选属性的用什么属性 vbNormal 普通 0，不包括只读，隐藏，系统，目录或存档文件属性 
            If Dir(strTempFile, FileAttribute.Normal) = "" Then
                ' The current-directory log was not found by a plain lookup. If it or the
                ' directory shows up as hidden or read-only, logging moves to the My Documents
                ' folder instead.
                If Dir(strTempFile, FileAttribute.Hidden) <> "" Or Dir(CurDir(), FileAttribute.ReadOnly) <> "" Or Dir(CurDir(), FileAttribute.Hidden) <> "" Then
                    If Not My.Computer.FileSystem.DirectoryExists(mstrMsn中医我的文档 & "\针灸系统") Then
                        My.Computer.FileSystem.CreateDirectory(mstrMsn中医我的文档 & "\针灸系统")
                    End If
                    strFileTxt = mstrMsn中医我的文档 & "\针灸系统\ErrText.txt"

                    If My.Computer.FileSystem.FileExists(strFileTxt) Then
                        If Dir(strFileTxt, vbHidden) <> "" Then
                            SetAttr(strFileTxt, vbNormal)
                        End If
                        FileOpen(1, strFileTxt, OpenMode.Append)
                    Else
                        FileOpen(1, strFileTxt, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbNewLine)
                    End If
                Else
                    If My.Computer.FileSystem.FileExists(strTempFile) Then
                        If Dir(strTempFile, vbHidden) <> "" Then
                            SetAttr(strTempFile, vbNormal)
                        End If
                        FileOpen(1, strTempFile, OpenMode.Append)
                    Else
                        FileOpen(1, strTempFile, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbNewLine)
                    End If
                End If
            Else
                ' The current-directory log exists. The same attribute probes decide whether to
                ' append there or switch to the My Documents copy.
                If Dir(strTempFile, FileAttribute.ReadOnly) <> "" Or Dir(CurDir, FileAttribute.ReadOnly) <> "" Or Dir(CurDir, FileAttribute.Hidden) <> "" Then
                    If Not My.Computer.FileSystem.DirectoryExists(mstrMsn中医我的文档 & "\针灸系统") Then
                        My.Computer.FileSystem.CreateDirectory(mstrMsn中医我的文档 & "\针灸系统")
                    End If
                    strFileTxt = mstrMsn中医我的文档 & "\针灸系统\ErrText.txt"
                    If My.Computer.FileSystem.FileExists(strFileTxt) Then
                        If Dir(strFileTxt, vbHidden) <> "" Then
                            SetAttr(strFileTxt, vbNormal)
                        End If
                        FileOpen(1, strFileTxt, OpenMode.Append)
                    Else
                        FileOpen(1, strFileTxt, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbNewLine)
                    End If
                Else
                    If My.Computer.FileSystem.FileExists(strTempFile) Then
                        If Dir(strTempFile, vbHidden) <> "" Then
                            SetAttr(strTempFile, vbNormal)
                        End If
                        FileOpen(1, strTempFile, OpenMode.Append)
                    Else
                        FileOpen(1, strTempFile, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbNewLine)
                    End If
                End If
            End If
        End If
        ' strSubName defaults to "", which is not Nothing. So unless a caller passes Nothing
        ' explicitly, the routine label is shown and logged too.
        If Not IsNothing(strSubName) Then
            MsgBox(strErr$ & vbCrLf & strSubName$, MsgBoxStyle.OkOnly, "错误！")
            WriteLine(1, strErr$ & Space(2) & strSubName$ & Space(2) & Now)
        Else
            MsgBox(strErr$, MsgBoxStyle.OkOnly, "错误！")
            WriteLine(1, strErr$ & Space(2) & Now)
        End If
        ' File number 1 is shared with the other file routines in this module, so it must be
        ' closed before they use it again.
        FileClose(1)
ExitLine:
        Exit Function
ErrLine:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "WriteErr")
        ' Closes file number 1 even when the failure happened before it was opened, so a failed
        ' log write never leaves it held.
        FileClose(1)
        Resume ExitLine
    End Function

    ''' <summary>
    ''' 整个项目中搜索更改mdb位置态度。
    ''' </summary>
    Public Sub sjk路径默认_检测()
        ' Selects con_string and the displayed path g_数据库检测后路径 from the registry settings, then
        ' test-opens the connection. On failure it falls back to a copy in My Documents. If that
        ' also fails, it sets shr密码检查 and reruns everything once, so the password is decoded from
        ' IDDbpass.Txt this time.
        Dim shrErr As Short
        Dim strMy文档Bac, strMdb_Paths, str设置数常态Mdb, str设置数常态Mdb_p As String
        str设置数常态Mdb_p = ""
' Retry entry. Reached again only from the inner catch, after shr密码检查 has been set to 1, so the
' rerun happens at most once.
ALine:
        strMy文档Bac = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        ' The same registry value is read twice with different defaults. strMdb_Paths falls back
        ' to |DataDirectory| for single-user lookups, while the _p copy is empty when the value is
        ' not set.
        strMdb_Paths = ZCIDNameShuJiuKu_getSetting("mdb_位置", "|DataDirectory|")
        str设置数常态Mdb_p = ZCIDNameShuJiuKu_getSetting("mdb_位置", "")
        ' Password-login mode. "True_1" requires the database at the configured folder. "True_2"
        ' takes a complete connection string from the registry. Any other value leaves con_string
        ' as it was.
        If ZCIDNameShuJiuKu_getSetting("bln口令登录", False) Then '局域网创新
            If ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_1" Then
                If My.Computer.FileSystem.FileExists(str设置数常态Mdb_p & "\中医适宜技术数据库.mdb") Then
                    ' Embedded double quotes in the decoded password are doubled so the quoted
                    ' password value stays intact inside the connection string.
                    con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & str设置数常态Mdb_p & "\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                    g_数据库检测后路径 = str设置数常态Mdb_p & "\中医适宜技术数据库.mdb"
                Else
                    MsgBox("远程数据库连接失败，请检查网络或联系管理员。" & vbNewLine & "程序必须有数据库支持，所以即将关闭。", , "关闭！")
                    ' The flag is set before the close is queued, so the shutdown path can tell
                    ' this is a forced exit.
                    g_bln意外关闭 = True
                    MDI_针灸.BeginInvoke(New MethodInvoker(AddressOf MDI_针灸.Close))
                End If
            ElseIf ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_2" Then
                con_string = ZCIDNameShuJiuKu_getSetting("mdb_连接", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True")
                g_数据库检测后路径 = "当前使用其他数据库连接语句。"
            End If
        Else
            ' Single-user "True_1": if the configured folder has no database, it tries, in order,
            ' My Documents, then a copy of the backup file "- 副本" from the current directory, and
            ' finally asks the user.
            If ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_1" Then
                If Dir(strMdb_Paths & "\中医适宜技术数据库.mdb", FileAttribute.Normal) = "" Then
                    If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Then
                        If Dir(strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb", FileAttribute.Normal) = "" And Dir(strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb", FileAttribute.Hidden) = "" Then
                            If Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.Normal) <> "" Or Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.Hidden) <> "" Then
                                If Not My.Computer.FileSystem.DirectoryExists(strMy文档Bac & "\针灸系统") Then My.Computer.FileSystem.CreateDirectory(strMy文档Bac & "\针灸系统")
                                ' Only the blank backup database is copied. Existing data
                                ' elsewhere is not migrated.
                                MsgBox("将从程序路径下的备份初始数据库复制到<" & strMy文档Bac & "\针灸系统>路径下，不会将数据库内容迁移", , "更改数据库！")
                                My.Computer.FileSystem.CopyFile(CurDir() & "\中医适宜技术数据库 - 副本.mdb", strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb", FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                                con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                                g_数据库检测后路径 = strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb"
                            Else
                                Select Case MsgBox("自定义数据库位置路径以打开：" & vbNewLine _
                                              & strMdb_Paths & vbNewLine & " 或" & CurDir() & vbNewLine & " 或" & strMy文档Bac & "\针灸系统 " & vbNewLine _
                                              & "数据库文件均没有找到或没有读写权限。" & vbNewLine _
                                              & "数据库位置采用默认设置，程序将正常运行。" & vbNewLine _
                                              & "<确定>打开数据库路径设置" & vbNewLine & "<取消>将按默认设置读取数据库。。", MsgBoxStyle.OkCancel, "路径！")
                                    Case MsgBoxResult.Ok
                                        ' OK opens the version form and leaves con_string
                                        ' unchanged. Cancel switches to the |DataDirectory|
                                        ' default.
                                        Frm版本.ShowDialog()
                                    Case MsgBoxResult.Cancel
                                        con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                                        g_数据库检测后路径 = "|DataDirectory|\中医适宜技术数据库.mdb"
                                End Select
                            End If
                        Else
                            con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                            g_数据库检测后路径 = strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb"
                        End If
                    Else
                        ' Without the personal flag, the backup file in the current directory is
                        ' used directly instead of being copied.
                        If Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.Normal) <> "" And (Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.Hidden) = "" Or Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.ReadOnly) = "") Then
                            con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CurDir() & "\中医适宜技术数据库 - 副本.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                            g_数据库检测后路径 = CurDir() & "\中医适宜技术数据库 - 副本.mdb"
                        Else
                            Select Case MsgBox("自定义数据库位置路径以打开：" & vbNewLine _
                                           & strMdb_Paths & vbNewLine & " 或" & CurDir() & vbNewLine _
                                           & "数据库文件均没有找到或没有权限。" & vbNewLine _
                                           & "数据库位置自动采用默认设置或寻找其他备用位置。" & vbNewLine _
                                           & "<确定>打开数据库路径设置" & vbNewLine & "<取消>将再次查找位置读取数据库。",
                                           MsgBoxStyle.OkCancel, "路径！")
                                Case MsgBoxResult.Ok
                                    Frm版本.ShowDialog()
                                Case MsgBoxResult.Cancel
                                    con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                                    g_数据库检测后路径 = "|DataDirectory|\中医适宜技术数据库.mdb"
                            End Select
                        End If
                    End If
                Else
                    con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strMdb_Paths & "\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                    g_数据库检测后路径 = strMdb_Paths & "\中医适宜技术数据库.mdb"
                End If
            ElseIf ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_2" Then
                con_string = ZCIDNameShuJiuKu_getSetting("mdb_连接", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True")
                g_数据库检测后路径 = "当前使用其他数据库连接语句。"
            Else
                ' With no recognised mdb_Ture value, the default |DataDirectory| database is used.
                con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                g_数据库检测后路径 = "|DataDirectory|\中医适宜技术数据库.mdb"
            End If
        End If
        shrErr = 0
        Try '对于无法修改，保护介质改，读取u盘数据库情况。
            If ZCIDNameShuJiuKu_getSetting("bln口令登录", False) Then
                If ZCIDNameShuJiuKu_getSetting("mdb_Ture", "false") = "True_1" Then
                    If Dir(str设置数常态Mdb_p & "\中医适宜技术数据库.mdb", FileAttribute.Hidden) = "" Then
                        SetAttr(str设置数常态Mdb_p & "\中医适宜技术数据库.mdb", vbNormal)
                    End If
                End If
            End If
            ' Test open only. Any failure, whether a missing file, no access or a wrong password,
            ' jumps to the fallback catch below.
            Dim frmcn As New OleDb.OleDbConnection(con_string)
            frmcn.Open()
            frmcn.Close()
            ' After a successful open, a database that was hidden before is set hidden again.
            If Dir(str设置数常态Mdb_p & "\中医适宜技术数据库.mdb", FileAttribute.Normal) = "" And Dir(str设置数常态Mdb_p & "\中医适宜技术数据库.mdb", FileAttribute.Hidden) <> "" Then
                SetAttr(str设置数常态Mdb_p & "\中医适宜技术数据库.mdb", vbHidden)
            End If
        Catch When shrErr = 0
            '防止在局域网和单机版，在 |DataDirectory| 路径下无法读取数据库情况。
            If Dir(strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb", FileAttribute.Normal) = "" And Dir(strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb", FileAttribute.Hidden) = "" Then
                ' The My Documents copy does not exist, so the backup is copied there when
                ' available. Otherwise the user is prompted, but only on the second pass.
                If Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.Normal) <> "" Or Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.Hidden) <> "" Or Dir(CurDir() & "\中医适宜技术数据库 - 副本.mdb", FileAttribute.ReadOnly) <> "" Then
                    If Not My.Computer.FileSystem.DirectoryExists(strMy文档Bac & "\针灸系统") Then My.Computer.FileSystem.CreateDirectory(strMy文档Bac & "\针灸系统")
                    My.Computer.FileSystem.CopyFile(CurDir() & "\中医适宜技术数据库 - 副本.mdb", strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb", FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                    con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                    g_数据库检测后路径 = strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb"
                Else
                    If shr密码检查 = 1 Then
                        If MsgBox("数据库位置：" & vbNewLine _
                                      & strMdb_Paths & vbNewLine & " 或" & strMy文档Bac & "数据库文件均没有找到或没有读写权限。" & vbNewLine _
                                      & "<确定>打开数据库路径设置。", MsgBoxStyle.OkCancel, "路径！") = MsgBoxResult.Ok Then
                            Frm版本.ShowDialog()
                        End If
                    End If
                End If
            Else
                ' A My Documents copy already exists, so the connection is pointed at it.
                con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(pas数据库解密(), """", """""") & """;Persist Security Info=True"
                g_数据库检测后路径 = strMy文档Bac & "\针灸系统\中医适宜技术数据库.mdb"
            End If
            ' Switches the filters: the outer catch no longer applies, and a failure of the next
            ' open goes to the inner catch.
            shrErr = 1
            Try
                Dim cn As New OleDb.OleDbConnection(con_string)
                cn.Open()
                cn.Close()
            Catch When shrErr = 1
                ' On the second pass the user either closes the program or opens the
                ' database-location form with its 字符 button disabled and an empty connection text.
                ' The button is re-enabled after that modal dialog closes.
                If shr密码检查 = 1 Then
                    Select Case MsgBox("数据库文件在多处备用位置均没有找到或没有权限或数据库密码错误。" & vbNewLine _
                                           & "本程序需要数据库才能运行，所以程序将强制关闭，或者请使用不带数据库的简化版本。" & vbNewLine _
                                           & "单击<确定>强制关闭程序。" & vbNewLine _
                                           & "单击<取消>无密码直接打开数据库设置。", MsgBoxStyle.OkCancel, "程序关闭")
                        Case MsgBoxResult.Cancel
                            With Frm数据库位置
                                .Button字符.Enabled = False
                                .TextBox设置连接语句.Text = ""
                                .ShowDialog()
                                .Button字符.Enabled = True
                            End With
                        Case Else
                            g_数据库检测后路径 = ""
                            g_bln意外关闭 = True
                            ' Closed once its Load has ended: Mono cannot show a window closed inside its Load.
                            MDI_针灸.BeginInvoke(New MethodInvoker(AddressOf MDI_针灸.Close))
                    End Select
                Else
                    ' First failure: the next decode will read IDDbpass.Txt, and the whole
                    ' detection runs again.
                    shr密码检查 = 1
                    GoTo ALine
                End If
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Decodes the stored database password. The token string comes from the registry value mdb_p
    ''' on the first pass, or from IDDbpass.Txt once shr密码检查 is 1. Each "_"-terminated number is
    ''' inverted to one character, and the result is reversed.
    ''' </summary>
    Public Function pas数据库解密() As String
        On Error GoTo ErrLine

        '防止数字泄漏可新增或删除加密公式。
        Dim str解密password, str加密pd, str数据pwd As String
        Dim shr转换ASC As Integer
        Dim str输出newPwd, regPwd, strGet_filePwds As String
        Dim shr计ASC As Short = 0
        str输出newPwd = ""
        str加密pd = ""
        ' The else branch also sets shr密码检查 to 1, so every later decode in this session reads the
        ' file as well.
        If shr密码检查 = 0 Then
            str加密pd = ZCIDNameShuJiuKu_getSetting("mdb_p")
        Else '如果数据其他途径更改后，经由IDDbpass注册的密码数据库，会更新。
            Dim regPwds As String = ""
            Dim strGetPwd As String = "" '辅助变量。
            ' The password file sits in the configured database folder, or the current directory
            ' when none is set. Input reads back the quoted string that WriteLine stored.
            strGet_filePwds = ZCIDNameShuJiuKu_getSetting("mdb_位置", CurDir()) & "\IDDbpass.Txt"
            If My.Computer.FileSystem.FileExists(strGet_filePwds) Then
                If Dir(strGet_filePwds, vbHidden) <> "" Then
                    SetAttr(strGet_filePwds, vbNormal)
                End If
                FileOpen(1, strGet_filePwds, OpenMode.Input)
                Input(1, strGetPwd)
                FileClose(1)
            End If
            shr密码检查 = 1
            str加密pd = strGetPwd
        End If
        Dim shr符号位置 As Integer
        ' The counter goes up before the check for "_", so it ends at tokens + 1. A count of 1
        ' therefore means no token was found, which triggers the file fallback below.
        Do
            shr符号位置 = CType(InStr(1, str加密pd, "_"), Integer)
            shr计ASC += 1
            If shr符号位置 = 0 Then Exit Do
            str输出newPwd = Left(str加密pd, shr符号位置 - 1)
            ' blpassw "true" means the value was written by pas数据库加密, which uses a separate
            ' multiplier and offset for each of the first ten positions and one shared pair after
            ' that. Otherwise every token uses that shared pair.
            If ZCIDNameShuJiuKu_getSetting("blpassw", "false") = "true" Then
                If shr计ASC = 1 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 128) / 12)
                ElseIf shr计ASC = 2 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 12) / 56)
                ElseIf shr计ASC = 3 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 28) / 7)
                ElseIf shr计ASC = 4 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 325) / 9)
                ElseIf shr计ASC = 5 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 3456) / 23)
                ElseIf shr计ASC = 6 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 6) / 225)
                ElseIf shr计ASC = 7 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 136) / 43)
                ElseIf shr计ASC = 8 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 67) / 98)
                ElseIf shr计ASC = 9 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 456) / 89)
                ElseIf shr计ASC = 10 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 4) / 4)
                ElseIf shr计ASC > 10 Then
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 11) / 5)
                End If
            Else
                str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 11) / 5)
            End If
            ' Drops the decoded token and its underscore so that the next InStr from position 1
            ' finds the next one.
            str加密pd = Right(str加密pd, Len(str加密pd) - shr符号位置)
        Loop
        ' Nothing was decoded from the primary source, so the tokens are read from IDDbpass.Txt
        ' and decoded again. Here the counter goes up only after a token is found.
        If shr计ASC = 1 Then
            Dim strIDDbpass As String '辅助变量，读取数据时
            strIDDbpass = ZCIDNameShuJiuKu_getSetting("mdb_位置", CurDir()) & "\IDDbpass.Txt"
            If My.Computer.FileSystem.FileExists(strIDDbpass) Then
                FileOpen(1, strIDDbpass, OpenMode.Input)
                Input(1, str加密pd)
                FileClose(1)
            End If
            shr计ASC = 0
            Do
                shr符号位置 = CType(InStr(1, str加密pd, "_"), Integer)
                If shr符号位置 = 0 Then Exit Do
                shr计ASC += 1
                str输出newPwd = Left(str加密pd, shr符号位置 - 1)
                If ZCIDNameShuJiuKu_getSetting("blpassw", "false") = "true" Then
                    If shr计ASC = 1 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 128) / 12)
                    ElseIf shr计ASC = 2 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 12) / 56)
                    ElseIf shr计ASC = 3 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 28) / 7)
                    ElseIf shr计ASC = 4 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 325) / 9)
                    ElseIf shr计ASC = 5 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 3456) / 23)
                    ElseIf shr计ASC = 6 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 6) / 225)
                    ElseIf shr计ASC = 7 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 136) / 43)
                    ElseIf shr计ASC = 8 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 67) / 98)
                    ElseIf shr计ASC = 9 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 456) / 89)
                    ElseIf shr计ASC = 10 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 4) / 4)
                    ElseIf shr计ASC > 10 Then
                        str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 11) / 5)
                    End If
                Else
                    str数据pwd = str数据pwd & Chr((CType(str输出newPwd, Double) - 11) / 5)
                End If
                str加密pd = Right(str加密pd, Len(str加密pd) - shr符号位置)
            Loop
        End If
        'str数据pwd添加反序方法更改密码位数。
        Return StrReverse(str数据pwd)

ExitLine:
        Exit Function
ErrLine:
        Dim strErr$ = Err.Description & vbCrLf & "行号：" & Erl()
        Dim strSub$ = "公用模块：pas数据库解密"
        Call WriteErr(strErr, strSub)
        Resume ExitLine
    End Function

    ''' <summary>
    ''' Turns each character into a number with position-dependent arithmetic and ends every number
    ''' with "_". The input must not be empty, and the trailing underscores let pas数据库解密 stop when
    ''' none remain.
    ''' </summary>
    Public Function pas数据库加密(ByRef Str_password As String) As String
        On Error GoTo ErrLine

        Dim i As Short
        Dim str_mdb密码, str_mdb密码1 As String
        Dim shr_密码长度 As Short = 0
        str_mdb密码 = ""
        shr_密码长度 = CType(Len(Str_password), Short)
        ' Right(s, i) followed by Asc gives the i-th character counted from the end. For "abc", i
        ' = 1 takes "c", i = 2 takes "bc" and reads 'b', and i = 3 reads 'a'.
        For i = 1 To shr_密码长度
            If i = 1 And shr_密码长度 >= 1 Then '可改动口令长度。
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 12 + 128) & "_" '6及3的倍数。
            ElseIf i = 2 And shr_密码长度 >= 2 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 56 + 12) & "_"
            ElseIf i = 3 And shr_密码长度 >= 3 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 7 + 28) & "_"
            ElseIf i = 4 And shr_密码长度 >= 4 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 9 + 325) & "_"
            ElseIf i = 5 And shr_密码长度 >= 5 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 23 + 3456) & "_"
            ElseIf i = 6 And shr_密码长度 >= 6 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 225 + 6) & "_"
            ElseIf i = 7 And shr_密码长度 >= 7 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 43 + 136) & "_"
            ElseIf i = 8 And shr_密码长度 >= 8 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 98 + 67) & "_"
            ElseIf i = 9 And shr_密码长度 >= 9 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 89 + 456) & "_"
            ElseIf i = 10 And shr_密码长度 >= 10 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 4 + 4) & "_"
            ElseIf i > 10 And shr_密码长度 > 10 Then
                str_mdb密码 = str_mdb密码 & (Asc(Right(Str_password, i)) * 5 + 11) & "_"
            End If
        Next i
        Return str_mdb密码
ExitLine:
        Exit Function
ErrLine:
        Dim strErr$ = Err.Description & vbCrLf & "行号：" & Erl()
        Dim strSub$ = "公用模块：pas数据库加密"
        Call WriteErr(strErr, strSub)
        Resume ExitLine
    End Function

    ''' <summary>
    ''' Stores a new database password in both places the decoder reads. The encoded tokens go to
    ''' registry key mdb_p with blpassw "true", and the same text goes to the hidden file
    ''' IDDbpass.Txt in the database folder.
    ''' </summary>
    Public Sub pas数据库密码txt_注册(ByRef Str_password As String)
        On Error GoTo ErrLine

        Dim str_mdb密码 As String = ""
        str_mdb密码 = pas数据库加密(Str_password)
        Call ZCIDNameShuJiuKu_SaveSetting("mdb_p", str_mdb密码)
        Call ZCIDNameShuJiuKu_SaveSetting("blpassw", "true")
        Dim strIDDbpass As String
ALine:
        strIDDbpass = ZCIDNameShuJiuKu_getSetting("mdb_位置", CurDir()) & "\IDDbpass.Txt"
        ' Clears the hidden attribute first, so the file can be overwritten in Output mode.
        If Dir(strIDDbpass, vbHidden) <> "" Then
            SetAttr(strIDDbpass, vbNormal)
        End If
        FileOpen(1, strIDDbpass, OpenMode.Output)
        ' WriteLine quotes the string, which the decoder's Input call then strips when it reads
        ' the file back.
        WriteLine(1, str_mdb密码)
        FileClose(1)
        SetAttr(strIDDbpass, vbHidden)
ExitLine:
        Exit Sub
ErrLine:
        Dim strErr$ = Err.Description & vbCrLf & "行号：" & Erl()
        Dim strSub$ = "公用模块：pas数据库密码txt_注册"
        Call WriteErr(strErr, strSub)
        Resume ExitLine
    End Sub

    ''' <summary>
    ''' Checks that the registry value mdb_p matches the password kept in the database's "Database"
    ''' admin row, and offers to overwrite the registry when they differ. If the query fails, it
    ''' compares against IDDbpass.Txt instead.
    ''' </summary>
    Public Sub g检测数据库登录密码()
        Dim dt密码 As New DataTable
        Dim shr管理员个数 As Short
        Dim str管理员名 As String = ""
        Dim str管理员密码 As String = ""
        Try
            Dim cn As New OleDb.OleDbConnection(con_string)
            Dim cm As New OleDb.OleDbCommand
            cm.CommandText = "SELECT  admin, password FROM  管理员表"
            cm.Connection = cn
            Dim da As New OleDb.OleDbDataAdapter
            da.SelectCommand = cm
            da.Fill(dt密码)
            shr管理员个数 = CType(dt密码.Rows.Count, Short)
            If shr管理员个数 <> 0 Then
                With dt密码
                    For i_For As Integer = 0 To shr管理员个数 - 1
                        str管理员名 = .Rows(i_For).Item("admin")
                        ' Like without wildcards is a plain comparison here. With no matching row
                        ' the password stays "", and its encoding, an empty string, is what gets
                        ' compared.
                        If str管理员名 Like "Database" Then
                            If Not IsDBNull(.Rows(i_For).Item("password")) Then
                                str管理员密码 = .Rows(i_For).Item("password")
                            End If
                            Exit For
                        End If
                    Next i_For
                End With
            End If
            ' Like is used with the stored tokens as the pattern. Those tokens hold only digits
            ' and "_", which Like treats as literals, so this is an exact match.
            If pas数据库加密(str管理员密码) Like ZCIDNameShuJiuKu_getSetting("mdb_p") Then
            Else
                If MsgBox("检测到数据库存储密码与注册表中存储密码不一致" & vbNewLine _
                              & "单击 <确定> 将自动修改注册表" & vbNewLine _
                              & "单击 <取消> 放弃修改", MsgBoxStyle.OkCancel, "修改注册") = MsgBoxResult.Ok Then
                    Call ZCIDNameShuJiuKu_SaveSetting("mdb_p", pas数据库加密(str管理员密码))
                End If
            End If
        Catch
            Dim strIDDbpass, strGet_IDDbpassPwds As String '辅助变量，读取数据时
            strGet_IDDbpassPwds = ""
            strIDDbpass = ZCIDNameShuJiuKu_getSetting("mdb_位置", CurDir()) & "\IDDbpass.Txt"
            If My.Computer.FileSystem.FileExists(strIDDbpass) Then
                If Dir(strIDDbpass, vbHidden) <> "" Then
                    SetAttr(strIDDbpass, vbNormal)
                End If
                FileOpen(1, strIDDbpass, OpenMode.Input)
                Input(1, strGet_IDDbpassPwds)
                FileClose(1)
                If strGet_IDDbpassPwds Like ZCIDNameShuJiuKu_getSetting("mdb_p") Then
                Else
                    If MsgBox("检测到IDDbpass存储密码与注册表中存储密码不一致" & vbNewLine _
                                  & "单击 <确定> 将自动修改注册表" & vbNewLine _
                                  & "单击 <取消> 放弃修改", MsgBoxStyle.OkCancel, "修改注册") = MsgBoxResult.Ok Then
                        Call ZCIDNameShuJiuKu_SaveSetting("mdb_p", strGet_IDDbpassPwds)
                    End If
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Administrator row's password. A null password gives "". Any other row name, or
    ''' no Administrator row among the rows found, also leaves "".
    ''' </summary>
    Public Function g检测管理员密码() As String
        Dim str管理员密码 As String = ""
        Dim dt密码 As New DataTable
        Dim shr管理员个数 As Short
        Dim str管理员名 As String = ""
        Try
            Dim cn As New OleDb.OleDbConnection(con_string)
            Dim cm As New OleDb.OleDbCommand
            cm.CommandText = "SELECT  admin, password FROM  管理员表"
            cm.Connection = cn
            Dim da As New OleDb.OleDbDataAdapter
            da.SelectCommand = cm
            da.Fill(dt密码)
            shr管理员个数 = CType(dt密码.Rows.Count, Short)
            If shr管理员个数 <> 0 Then
                With dt密码
                    For i_For As Integer = 0 To shr管理员个数 - 1
                        str管理员名 = .Rows(i_For).Item("admin")
                        If str管理员名 Like "Administrator" Then
                            If Not IsDBNull(.Rows(i_For).Item("password")) Then
                                str管理员密码 = .Rows(i_For).Item("password")
                            Else
                                str管理员密码 = ""
                            End If
                            Exit For
                        End If
                    Next i_For
                End With
            Else
                ' An empty admin table, or a failed query below, yields "00000".
                str管理员密码 = "00000"
            End If
        Catch
            str管理员密码 = "00000"
        End Try
        Return str管理员密码
    End Function

    ''' <summary>
    ''' Loads longitude, time-zone name, hospital name and subtitle from the registry, then
    ''' overrides them from the 医生授权表 row whose ID matches the DaiMa setting. It also sets the font
    ''' size and passes the longitude on.
    ''' </summary>
    Public Sub g经度_时区_标题()
        Dim shr计录 As Short = 0
        Dim dt经度时区标题 As New DataTable
        Dim shr记录数 As Short
        Dim str临时展示编号 As String = ""

        gintJingDu = CType(ZCIDNameShuJiuKu_getSetting("e", "120"), Short)
        gstrShiQuName = ZCIDNameShuJiuKu_getSetting("f", "东八时区")
        gstrYiYanName = ZCIDNameShuJiuKu_getSetting("g", "中医适宜技术处方")
        gstr小标题 = ZCIDNameShuJiuKu_getSetting("小标题")
        Try
            Dim cn经度时区标题 As New OleDb.OleDbConnection(con_string)
            Dim cm As New OleDb.OleDbCommand
            cm.CommandText = "SELECT [ID（工号）], 医生姓名, [密码（口令）], [科室（小标题）], 医院名称, [经度（东经）], [时区（县市区）] FROM 医生授权表"
            cm.Connection = cn经度时区标题
            Dim da As New OleDb.OleDbDataAdapter
            da.SelectCommand = cm
            da.Fill(dt经度时区标题)
            shr记录数 = CType(dt经度时区标题.Rows.Count, Short)
            If shr记录数 <> 0 Then
                With dt经度时区标题
                    For i_For As Integer = 0 To shr记录数 - 1
                        shr计录 += 1
                        If Not (IsDBNull(.Rows(i_For).Item("ID（工号）"))) Then
                            str临时展示编号 = .Rows(i_For).Item("ID（工号）")
                        End If
                        ' Only the first matching row is used. Longitude and time zone are always
                        ' taken from it, but hospital name and subtitle only in password-login
                        ' mode.
                        If str临时展示编号 Like ZCIDNameShuJiuKu_getSetting("DaiMa", "") Then
                            If Not (IsDBNull(.Rows(i_For).Item("经度（东经）"))) Then
                                gintJingDu = .Rows(i_For).Item("经度（东经）")
                            End If

                            If Not (IsDBNull(.Rows(i_For).Item("时区（县市区）"))) Then
                                gstrShiQuName = .Rows(i_For).Item("时区（县市区）")
                            End If
                            If ZCIDNameShuJiuKu_getSetting("bln口令登录", False) Then
                                If Not (IsDBNull(.Rows(i_For).Item("科室（小标题）"))) Then
                                    ' The department is wrapped in full-width brackets before
                                    ' being used as the subtitle.
                                    gstr小标题 = "（" & .Rows(i_For).Item("科室（小标题）") & "）"
                                End If
                                If Not (IsDBNull(.Rows(i_For).Item("医院名称"))) Then
                                    gstrYiYanName = .Rows(i_For).Item("医院名称")
                                End If
                            End If
                            Exit For
                        End If
                    Next i_For
                End With
            End If
        Catch
            ' Values read before the failure remain. The rest keep their registry or default
            ' values.
            MsgBox("数据库中经度、时区、标题至少一项数据读取异常，将部分或全部使用注册表中或默认数据", MsgBoxStyle.OkCancel, "数据异常！")
        End Try
        gshrt字号 = CType(ZCIDNameShuJiuKu_getSetting("字号", "10"), Short)
        ' Runs even after a read error, so RegJinDu always receives the final longitude.
        myclsKaiXie_Color.RegJinDu = gintJingDu
    End Sub

    Public Sub 中医院版本_数据库路径_数据库密码()

    End Sub

    Public Sub 中医院版本说明()

    End Sub

    ''' <summary>
    ''' From a preview dialog's Shown (Frm_针灸处方, Frm中药处方): see Pdlg_打印预览_Shown. bln保存 sets
    ''' gbln_打印保存 before printing.
    ''' </summary>
    Public Sub 预览_打印按钮连接(ByVal dlg As PrintPreviewDialog, ByVal bln保存 As Boolean)
        ' Removing before adding means a second call on the same dialog does not attach the print
        ' handler twice. The ToolBar's Tag carries the save flag to the handler.
        For Each tb As ToolBar In dlg.Controls.OfType(Of ToolBar)()
            tb.Tag = bln保存
            RemoveHandler tb.ButtonClick, AddressOf 预览_打印按钮
            AddHandler tb.ButtonClick, AddressOf 预览_打印按钮
        Next
    End Sub

    ''' <summary>
    ''' Prints directly from the preview's own document when the first toolbar button is clicked.
    ''' Other buttons keep their default behaviour.
    ''' </summary>
    Private Sub 预览_打印按钮(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        On Error GoTo Err_Handler
        If CType(sender, ToolBar).Buttons.IndexOf(e.Button) = 0 Then
            Dim doc As Printing.PrintDocument = CType(CType(sender, ToolBar).FindForm(), PrintPreviewDialog).Document
            ' The save flag is raised only for the duration of Print, so code running during
            ' printing can see it, and it is lowered straight afterwards.
            If CType(sender, ToolBar).Tag Then gbln_打印保存 = True
            ' StandardPrintController prints without the page-progress dialog that the default
            ' controller shows.
            doc.PrintController = New Printing.StandardPrintController
            doc.Print()
            gbln_打印保存 = False
        End If
exitsub:
        Exit Sub
Err_Handler:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "公用模块：预览_打印按钮")
        Resume exitsub
    End Sub
End Module
