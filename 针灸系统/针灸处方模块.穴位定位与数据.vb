' Gathers an acupuncture prescription from the Frm_针灸处方 form into g_Structure_病历处方, builds
' acupoint description text, and adds printable acupoint location lines to g_Paragraphs.
' G_Structure_病历处方_数据 must run before 开穴显示_穴位定位描述, because the latter reads the .穴位 array that it
' fills. 开穴显示_穴位定位描述 cuts the acupoint list out of a 开穴 display string and passes each part to
' 开穴穴位定位_描述. That method uses the global gstrSum_穴位 as a running record of names already handled
' and adds each new name to g_cln人体模特穴位_all. Every method logs any runtime error through WriteErr
' with its own name and then returns.
Partial Module 针灸处方模块
    ''' <summary>
    ''' Splits the list on the full-width comma "，" and handles each piece, the last included. For
    ''' "合谷，太冲" the comma is at 3, so "合谷" is handled and Right(...,5-3) leaves "太冲". That last
    ''' piece is handled on the next pass, where InStr returns 0 and the loop ends.
    ''' </summary>
    Public Function 开穴穴位定位_描述(ByVal strSum开穴 As String)
        On Error GoTo ErrHand

        Dim strTest As String, int本次开穴 As Short, str开穴定位 As String, str_都有的穴位 As String
        '防止重复
        str开穴定位 = ""
        str_都有的穴位 = ""
        Do
            int本次开穴 = InStr(1, strSum开穴, "，")
            If int本次开穴 Then
                strTest = Left(strSum开穴, int本次开穴 - 1)
                ' This is a substring test, not an exact match. If gstrSum_穴位 already holds "足三里",
                ' the piece "三里" is skipped as a repeat.
                If InStr(1, gstrSum_穴位, strTest) <> 0 Then
                    str开穴定位 = ""
                Else
                    str开穴定位 = Trim(strTest) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(strTest), mstr_版本号)
                    gstrSum_穴位 = gstrSum_穴位 & strTest
                    ' The name is also the key, so adding a name that is already present raises an
                    ' error. Control then goes to ErrHand, and any pieces not yet handled are
                    ' dropped.
                    g_cln人体模特穴位_all.Add(strTest, strTest)
                End If
                strSum开穴 = Right(strSum开穴, Len(strSum开穴) - int本次开穴)
                '搜索到到最后
            Else
                If InStr(1, str_都有的穴位, strSum开穴) <> 0 Then
                    str开穴定位 = ""
                Else
                    ' The final piece, the one after the last comma, gets the same repeat test and
                    ' recording as the pieces before it.
                    If InStr(1, gstrSum_穴位, strSum开穴) <> 0 Then
                        str开穴定位 = ""
                    Else
                        str开穴定位 = Trim(strSum开穴) & Space(2) & gstr_医学数据.Gstr_穴位定位(Trim(strSum开穴), mstr_版本号)
                        gstrSum_穴位 = gstrSum_穴位 & strSum开穴
                        g_cln人体模特穴位_all.Add(strSum开穴, strSum开穴)
                    End If

                End If
            End If
            ' The setting is read on every pass, and its default is "0". When it is not 1, no
            ' paragraph is added, but the name is still recorded in gstrSum_穴位 and the collection.
            If ShowPrintControl__getsetting("XieWeiDinWei", "0") = 1 Then
                If str开穴定位 <> "" Then g_Paragraphs.Add(New Module_Const.ParagraphInfo(11, Space(4) & str开穴定位, StringAlignment.Near))
            End If
        Loop Until int本次开穴 = 0

ExitHand:

        Exit Function
ErrHand:
        strTest = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(strTest, "病历处方模块：开穴穴位定位_描述")
        Resume ExitHand
    End Function
    ''' <summary>
    ''' Expects text that holds "开穴:" followed by acupoint names, optionally two lists joined by
    ''' "或". Each list is passed to 开穴穴位定位_描述.
    ''' </summary>
    Public Function 开穴显示_穴位定位描述(ByVal Str_开穴显示 As String)

        On Error GoTo ErrHand

        Dim Str开穴穴位 As String, int1 As Short, str2 As String, str3 As String, temp穴位 As String, Int3 As Short
        '点击开穴显示
        With g_Structure_病历处方

            ' The search starts at character 28, so a "开穴:" that ends before that position is
            ' ignored. If the marker is not found, the method does nothing.
            Int3 = InStr(28, Str_开穴显示, "开穴:")
            If Int3 = 0 Then Exit Function
            ' The kept tail starts at position Int3+4, which skips the one character right after
            ' the colon. For example, when "开" is at 30 the colon is at 32, and the names are read
            ' from 34.
            Str开穴穴位 = Right$(Str_开穴显示, Len(Str_开穴显示) - Int3 - 3) '3= 字符的个数

            Int3 = InStr(1, Str开穴穴位, "或")
            '生成gstrSum_穴位

            For Each temp穴位 In .穴位
                ' Seeds gstrSum_穴位 with the prescription's own acupoints so their locations are
                ' not listed again. Names are appended with no separator, and the string is never
                ' cleared in this method.
                If temp穴位 <> "" Then gstrSum_穴位 = gstrSum_穴位 & temp穴位
            Next
            ' Only the first "或" splits the text. Any later "或" stays inside str3.
            If Int3 <> 0 Then
                str2 = Left(Str开穴穴位, Int3 - 1)
                str3 = Right(Str开穴穴位, Len(Str开穴穴位) - Int3)
                开穴穴位定位_描述(str2)
                开穴穴位定位_描述(str3)
            Else
                开穴穴位定位_描述(Str开穴穴位)
            End If


        End With

ExitHand:

        Exit Function
ErrHand:
        Str开穴穴位 = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(Str开穴穴位, "病历处方模块：开穴显示_穴位定位描述")
        Resume ExitHand
    End Function
    ''' <summary>
    ''' Returns the acupoint name, its indications from Gstr_穴位主治, and its location from Gstr_穴位定位.
    ''' A note in "◆（...）" is added when the 穴位定位 table has a matching row with a non-empty 定位描述.
    ''' </summary>
    Public Function gstr处方穴位定位描述(ByVal Str_穴位 As String) As String

        On Error GoTo ErrHand

        Dim Rs As New DataTable, Rs2 As New DataTable
        Dim Str定位描述 As String, int0 As Short, int1 As Short
        Dim Str_数据库穴位 As String

        Dim dbConn As New System.Data.OleDb.OleDbConnection(con_string)
        Dim dbCmd As New OleDb.OleDbCommand With {
            .CommandText = "SELECT  穴位名称 , 定位描述  FROM  穴位定位",
            .Connection = dbConn
        }
        Dim dbAdapter As New OleDb.OleDbDataAdapter With {
            .SelectCommand = dbCmd
        }
        ' Fill opens and closes dbConn itself, so the whole table is read again on every call.
        dbAdapter.Fill(Rs)

        int0 = Rs.Rows.Count

        If int0 Then

            For int1 = 0 To int0 - 1

                Str_数据库穴位 = Rs.Rows(int1)!穴位名称

                ' The stored 穴位名称 acts as the Like pattern, so wildcard characters in table names
                ' match several inputs.
                If Trim(Str_穴位) Like Str_数据库穴位 Then

                    If Not IsDBNull(Rs.Rows(int1)!定位描述) Then
                        Str定位描述 = Rs.Rows(int1)!定位描述
                        If Str定位描述 <> "" Then
                            ' The first matching row with a non-empty description ends the search.
                            gstr处方穴位定位描述 = Str_穴位 & "   ▶主治：" & gstr_医学数据.Gstr_穴位主治(Trim(Str_穴位)) & " ▶定位操作：" & gstr_医学数据.Gstr_穴位定位(Trim(Str_穴位), mstr_版本号) & "  ◆（" & Str定位描述 & "）"
                            Exit Function
                        End If
                    Else
                        gstr处方穴位定位描述 = Str_穴位 & "   ▶主治：" & gstr_医学数据.Gstr_穴位主治(Trim(Str_穴位)) & " ▶定位操作：" & gstr_医学数据.Gstr_穴位定位(Trim(Str_穴位), mstr_版本号)
                    End If
                Else
                    ' Rows that do not match overwrite the result with the plain text. The result
                    ' therefore stays plain unless a later matching row returns early.
                    gstr处方穴位定位描述 = Str_穴位 & "   ▶主治：" & gstr_医学数据.Gstr_穴位主治(Trim(Str_穴位)) & " ▶定位操作：" & gstr_医学数据.Gstr_穴位定位(Trim(Str_穴位), mstr_版本号)
                End If

            Next

        Else
            gstr处方穴位定位描述 = Str_穴位 & "   ▶主治：" & gstr_医学数据.Gstr_穴位主治(Trim(Str_穴位)) & " ▶定位操作：" & gstr_医学数据.Gstr_穴位定位(Trim(Str_穴位), mstr_版本号)

        End If

ExitHand:

        Exit Function
ErrHand:
        Str_数据库穴位 = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(Str_数据库穴位, "病历处方模块：gstr处方穴位定位描述")
        Resume ExitHand
    End Function

    ''' <summary>
    ''' Copies the form's inputs into g_Structure_病历处方. Each list field is taken from its "更多"
    ''' collection when that collection has items, and otherwise from the form's fixed controls. All
    ''' arrays are used from index 1; slot 0 stays unused.
    ''' </summary>
    Function G_Structure_病历处方_数据()

        On Error GoTo ErrHand

        Dim cln As Collection, int As Short, int2 As Short, int_开穴数 As Short
        Dim Str天 As String, Str开穴天 As String = "", Str煎药 As Short
        Dim Str获取_费用 As String, str时间 As String
        Dim strTest As String
        Dim i As Short
        Dim strXX As String, str编号0 As String
        With g_Structure_病历处方
            str编号0 = 计算编号()
            ' Drops the first three characters of the generated number and trims the rest.
            .编号 = Trim(Right(str编号0, Len(str编号0) - 3))

            .姓名 = Trim(Frm_针灸处方.Txt姓名.Text)
            .性别 = Trim(Frm_针灸处方.Cmb性别.Text)
            .年龄 = Trim(Frm_针灸处方.Txt年龄.Text)
            .联系 = Trim(Frm_针灸处方.Txt联系.Text)
            .主诉 = Trim(Frm_针灸处方.Txt主诉.Text)
            .既往史 = Trim(Frm_针灸处方.Txt既往史.Text)
            .脉搏 = Trim(Frm_针灸处方.Txt脉搏.Text)
            .血压1 = Trim(Frm_针灸处方.Txt血压1.Text)
            .血压2 = Trim(Frm_针灸处方.Txt血压2.Text)
            .体格检查 = Trim(Frm_针灸处方.Txt体格检查.Text)
            .辅助检查 = Trim(Frm_针灸处方.Txt辅助检查.Text)
            .操作 = Trim(Frm_针灸处方.Txt操作.Text)
            .医嘱 = Trim(Frm_针灸处方.Txt医嘱.Text)

            .医生 = Frm_针灸处方.ChuFangJianStatusBar.Items(1).Text
            .费用 = Frm_针灸处方.ChuFangJianStatusBar.Items(2).Text

            .治疗类型 = gstr治疗类型
            int = gCln_中医诊断辩证_更多.Count
            If int > 0 Then
                ReDim .中医诊断(int)
                ReDim .辩证(int)
                For int2 = 1 To int
                    i = 0
                    i = InStr(1, gCln_中医诊断辩证_更多.Item(int2), "-")
                    ' Splits each entry at its first "-". For example, "腰痛-寒湿" gives 中医诊断 "腰痛" and
                    ' 辩证 "寒湿". An entry with no "-" leaves both slots unset.
                    If i > 0 Then
                        .中医诊断(int2) = Left(gCln_中医诊断辩证_更多.Item(int2), i - 1)
                        .辩证(int2) = Right(gCln_中医诊断辩证_更多.Item(int2), Len(gCln_中医诊断辩证_更多.Item(int2)) - i)
                    End If

                Next
            Else
                ReDim .中医诊断(3), .辩证(3)

                .中医诊断(1) = Trim(Frm_针灸处方.Cmb中医诊断1.Text)
                .中医诊断(2) = Trim(Frm_针灸处方.Cmb中医诊断2.Text)
                .中医诊断(3) = Trim(Frm_针灸处方.Cmb中医诊断3.Text)

                .辩证(1) = Trim(Frm_针灸处方.ComboBox辩证1.Text)
                .辩证(2) = Trim(Frm_针灸处方.ComboBox辩证2.Text)
                .辩证(3) = Trim(Frm_针灸处方.ComboBox辩证3.Text)

            End If

            '****************************************************************
            int = gCln_西医诊断_更多.Count
            If int > 0 Then
                ReDim .西医诊断(int)
                For int2 = 1 To int
                    .西医诊断(int2) = gCln_西医诊断_更多.Item(int2)
                Next
            Else
                ReDim .西医诊断(3)
                .西医诊断(1) = Trim(Frm_针灸处方.Cmb西医诊断1.Text)
                .西医诊断(2) = Trim(Frm_针灸处方.Cmb西医诊断2.Text)
                .西医诊断(3) = Trim(Frm_针灸处方.Cmb西医诊断3.Text)
            End If

            '****************************************************************
            int = gCln_穴位_更多.Count
            If int > 0 Then
                ReDim .穴位(int)
                ReDim .方法(int)
                For int2 = 1 To int
                    .穴位(int2) = gCln_穴位_更多.Item(int2)
                    ' gCln_方法_更多 must have at least as many items as gCln_穴位_更多, or Item raises an
                    ' error.
                    .方法(int2) = gCln_方法_更多.Item(int2)
                Next
            Else
                ReDim .穴位(8)
                ReDim .方法(8)
                .穴位(1) = Trim(Frm_针灸处方.Cmb穴位1.Text)
                .穴位(2) = Trim(Frm_针灸处方.Cmb穴位2.Text)
                .穴位(3) = Trim(Frm_针灸处方.Cmb穴位3.Text)
                .穴位(4) = Trim(Frm_针灸处方.Cmb穴位4.Text)
                .穴位(5) = Trim(Frm_针灸处方.Cmb穴位5.Text)
                .穴位(6) = Trim(Frm_针灸处方.Cmb穴位6.Text)
                .穴位(7) = Trim(Frm_针灸处方.Cmb穴位7.Text)
                .穴位(8) = Trim(Frm_针灸处方.Cmb穴位8.Text)

                .方法(1) = Trim(Frm_针灸处方.Cmb方法1.Text)
                .方法(2) = Trim(Frm_针灸处方.Cmb方法2.Text)
                .方法(3) = Trim(Frm_针灸处方.Cmb方法3.Text)
                .方法(4) = Trim(Frm_针灸处方.Cmb方法4.Text)
                .方法(5) = Trim(Frm_针灸处方.Cmb方法5.Text)
                .方法(6) = Trim(Frm_针灸处方.Cmb方法6.Text)
                .方法(7) = Trim(Frm_针灸处方.Cmb方法7.Text)
                .方法(8) = Trim(Frm_针灸处方.Cmb方法8.Text)
            End If

            .留针时间 = Trim(Frm_针灸处方.Cmb留针时间.Text)
            int = gCln_功能锻炼.Count
            If (int < 1) Then
                ReDim .功能锻炼(1)
                ' There is always at least one slot here, and this fallback text is not trimmed.
                .功能锻炼(1) = Frm_针灸处方.Cmb功能锻炼.Text
            Else
                ReDim .功能锻炼(int)
                For int2 = 1 To int
                    .功能锻炼(int2) = gCln_功能锻炼.Item(int2)
                Next
            End If

            int = gCln_开穴天_更多.Count
            If int > 0 Then
                ReDim .开穴(int)
                For int2 = 1 To int
                    .开穴(int2) = gCln_开穴显示_更多.Item(int2)
                    Str天 = gCln_开穴天_更多.Item(int2)
                    ' Each non-empty day count N becomes the date N days after today, followed by
                    ' "|". Text that is not a number makes CDbl fail, so the error handler runs
                    ' and the fields after this point keep their old values.
                    If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Next
            Else
                ReDim .开穴(7)
                .开穴(1) = Frm_针灸处方.Lbl开穴显示1.Text
                .开穴(2) = Frm_针灸处方.Lbl开穴显示2.Text
                .开穴(3) = Frm_针灸处方.Lbl开穴显示3.Text
                .开穴(4) = Frm_针灸处方.Lbl开穴显示4.Text
                .开穴(5) = Frm_针灸处方.Lbl开穴显示5.Text
                .开穴(6) = Frm_针灸处方.Lbl开穴显示6.Text
                .开穴(7) = Frm_针灸处方.Lbl开穴显示7.Text

                Str天 = Frm_针灸处方.Txt天1.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Str天 = Frm_针灸处方.Txt天2.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Str天 = Frm_针灸处方.Txt天3.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Str天 = Frm_针灸处方.Txt天4.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Str天 = Frm_针灸处方.Txt天5.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Str天 = Frm_针灸处方.Txt天6.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
                Str天 = Frm_针灸处方.Txt天7.Text
                If Str天 <> "" Then Str开穴天 = Str开穴天 & DateAdd(DateInterval.Day, CDbl(Str天), Today) & "|"
            End If
            .开穴日期 = Str开穴天
            int = gCln_其他治疗_更多.Count
            If int > 0 Then
                ReDim .其他治疗(int)
                For int2 = 1 To int
                    .其他治疗(int2) = gCln_其他治疗_更多.Item(int2)
                Next
            Else
                ReDim .其他治疗(4)
                .其他治疗(1) = Trim(Frm_针灸处方.Cmb其他治疗1.Text)
                .其他治疗(2) = Trim(Frm_针灸处方.Cmb其他治疗2.Text)
                .其他治疗(3) = Trim(Frm_针灸处方.Cmb其他治疗3.Text)
                .其他治疗(4) = Trim(Frm_针灸处方.Cmb其他治疗4.Text)
            End If
            Str获取_费用 = Frm_针灸处方.ChuFangJianStatusBar.Items.Item(2).Text
            ' This overrides the raw text set earlier. It drops the trailing "元" and keeps the
            ' cents; otherwise the raw status text stays.
            If Right(Str获取_费用, 1) = "元" Then
                .费用 = Trim(Left(Str获取_费用, Len(Str获取_费用) - 1))
            End If
            strTest = Frm_针灸处方.ChuFangJianStatusBar.Items.Item(1).Text
            ' A status text of exactly "医生" means no doctor, and it is stored as "". This replaces
            ' the untrimmed value set earlier.
            If strTest <> "医生" Then
                .医生 = Trim(strTest)
            Else
                .医生 = ""
            End If
            ' Stamps today's date as yyyy年MM月dd日.
            .时间 = Format(Today, "yyyy年MM月dd日")
        End With

ExitHand:

        Exit Function
ErrHand:
        str时间 = Err.Description & vbCrLf & "行号：" & Err.Erl
        WriteErr(str时间, "病历处方模块：G_Structure_病历处方_数据")
        Resume ExitHand
    End Function

End Module
