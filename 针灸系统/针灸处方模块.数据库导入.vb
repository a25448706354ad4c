Partial Module 针灸处方模块

    '****************病历处方数据库操作***************************************************
    Sub 数据库_病历处方_导入()
        Dim intPosition As Integer
        Dim intColumnIndex As Integer
        ' strTemp holds the raw cell text for each section in turn and is cut down as entries are
        ' consumed; strPara holds one TCM entry before its "-" split.
        Dim strErrInfo As String, strTemp As String, strPara As String 'Parameter
        ' strSpliter holds one entry taken from before a "|"; in the point/method section it is
        ' split again at "$".
        Dim strSplit As String, strSpliter As String 'strSpliter 第一道分隔符, strSplit第二道分隔符
        ' strOne and strMore hold the point and method halves of one entry in the path for more
        ' than eight entries.
        Dim strOne As String, strMore As String
        ' intPos2 holds "|" positions and intPos3 holds "-" or "$" positions. InStr returns
        ' 1-based positions and 0 when nothing is found, and that 0 is what ends each counting
        ' loop and skips each slot below.
        Dim intLength As Short, intPos1 As Short, intPos2 As Short, intPos3 As Short, intPos4 As Short, i As Short

        Call Refresh_针灸处方窗体() '****20150618新建****用于导入新病历后, 清除目前处方窗体的数据, 等待导入新数据

        ' The flag stays True while every control below is written and is set back to False only
        ' at the end of this routine, so it covers the whole fill.
        gbln_导入_no计算 = True '有导入数据作为辨证分型依据, 则暂不执行自动寒热虚实辨证分型计算.

        '基本信息
        intPosition = CInt(Frm数据库查询.病历处方表BindingNavigator.PositionItem.Text)
        ' The navigator position is 1-based and grid rows are 0-based, hence intPosition - 1 on
        ' every cell read. DBNull cells are skipped, so their controls keep what Refresh_针灸处方窗体
        ' left.
        With Frm数据库查询.病历处方表DataGridView '导入病历处方窗体
            '基本信息
            If IsDBNull(.Item("姓名DataGridViewTextBoxColumn", intPosition - 1).Value) Then 'Nothing Or ERROR
            Else : Frm_针灸处方.Txt姓名.Text = .Item("姓名DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            ' Each plain field has the same shape: the empty Then branch skips DBNull, and the
            ' Else assigns the cell Value, an Object, straight to Text through implicit conversion
            ' to String.
            If IsDBNull(.Item("性别DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Cmb性别.Text = .Item("性别DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            ' Whatever type the cell holds is turned into text on assignment, so a stored 35 shows
            ' as "35".
            If IsDBNull(.Item("年龄DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt年龄.Text = .Item("年龄DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("联系DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt联系.Text = .Item("联系DataGridViewTextBoxColumn", intPosition - 1).Value
            End If

            ' Free-text fields such as the complaint are copied exactly as stored, with no
            ' parsing.
            If IsDBNull(.Item("主诉DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt主诉.Text = .Item("主诉DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("既往史DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt既往史.Text = .Item("既往史DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("脉搏DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt脉搏.Text = .Item("脉搏DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("体格检查DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt体格检查.Text = .Item("体格检查DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("辅助检查DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt辅助检查.Text = .Item("辅助检查DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("留针时间DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Cmb留针时间.Text = .Item("留针时间DataGridViewTextBoxColumn", intPosition - 1).Value
            End If

            If IsDBNull(.Item("操作DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt操作.Text = .Item("操作DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("医嘱DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else : Frm_针灸处方.Txt医嘱.Text = .Item("医嘱DataGridViewTextBoxColumn", intPosition - 1).Value
            End If
            If IsDBNull(.Item("血压DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else
                ' The raw value is never shown whole; only its two halves reach Txt血压1 and Txt血压2.
                strTemp = .Item("血压DataGridViewTextBoxColumn", intPosition - 1).Value
                ' Blood pressure is stored as "high/low" and split at the first "/". For "120/80",
                ' intPos2 = 4, Left gives "120" and Substring(4) gives "80". The stored value must
                ' contain a "/".
                intPos2 = InStr(1, strTemp, "/")
                Frm_针灸处方.Txt血压1.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                ' Everything after the first "/" goes into the second box, including any further
                ' "/": "120/80/x" gives "80/x".
                Frm_针灸处方.Txt血压2.Text = strTemp.Substring(intPos2)
            End If

            '中医诊断: 支持1-24个(x3个框,, x8个框. 扩展8个一版). 推荐完整的4-8个
            intLength = 0 : strPara = ""
            ' Each list-style section below follows the same plan. It counts the "|" separators,
            ' fills fixed combos when the count fits, and otherwise loads the entries into a list
            ' box and its collection. intLength and strPara are reset just above because these
            ' variables carry over from section to section.
            If IsDBNull(.Item("中医诊断DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else
                strTemp = .Item("中医诊断DataGridViewTextBoxColumn", intPosition - 1).Value
                ' Starting intPos2 at 0 makes the first search begin at character 1; each later
                ' search begins one past the last "|" found.
                intPos2 = 0
                Do
                    ' intLength counts "|" characters, so "A-x|B-y|" gives 2. Only entries that
                    ' end in "|" reach the form.
                    intPos2 = InStr(intPos2 + 1, strTemp, "|")
                    If intPos2 = 0 Then Exit Do
                    intLength = intLength + 1
                Loop
                '最后的项目漏算了+1
                If intLength <= 3 Then
                    ' The first slot searches again from the start of the text instead of reusing
                    ' positions from the counting loop.
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        ' strPara takes the text up to but not including the "|": "A-x|B|" gives
                        ' intPos2 = 4 and strPara = "A-x".
                        strPara = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        intPos3 = 0
                        ' An entry may be "diagnosis-syndrome" and is split at the first "-".
                        ' "A-B" gives intPos3 = 2: "A" goes to the diagnosis combo and the Len - 2
                        ' = 1 char after it, "B", goes to the 辩证 combo. Without a "-", only the
                        ' diagnosis combo is set.
                        intPos3 = InStr(1, strPara, "-")
                        If intPos3 > 0 Then
                            ' Left with intPos3 - 1 drops the "-" itself, so "A-x" puts "A" in the
                            ' diagnosis combo.
                            Frm_针灸处方.Cmb中医诊断1.Text = Microsoft.VisualBasic.Left(strPara, intPos3 - 1)
                            ' Everything after the first "-" becomes the syndrome. "A-B-C" gives
                            ' intPos3 = 2 and Right(strPara, 5 - 2) = "B-C".
                            Frm_针灸处方.ComboBox辩证1.Text = Microsoft.VisualBasic.Right(strPara, Microsoft.VisualBasic.Len(strPara) - intPos3)
                        Else : Frm_针灸处方.Cmb中医诊断1.Text = strPara
                        End If
                    End If
                    ' InStr is 1-based and Substring 0-based, so Substring(intPos2) starts just
                    ' after the "|". "ab|cd|" gives intPos2 = 3 and leaves "cd|". When no "|" was
                    ' found, intPos2 is 0 and strTemp stays whole, so the later InStr calls also
                    ' find nothing and leave their boxes blank.
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    ' Slot 2 repeats the parse of slot 1 on the text left after the first "|",
                    ' filling Cmb中医诊断2 and ComboBox辩证2.
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strPara = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        intPos3 = 0
                        intPos3 = InStr(1, strPara, "-")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb中医诊断2.Text = Microsoft.VisualBasic.Left(strPara, intPos3 - 1)
                            Frm_针灸处方.ComboBox辩证2.Text = Microsoft.VisualBasic.Right(strPara, Microsoft.VisualBasic.Len(strPara) - intPos3)
                        Else : Frm_针灸处方.Cmb中医诊断2.Text = strPara
                        End If
                    End If
                    ' Cut past the second entry so the third search sees only what follows it.
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    ' Slot 3 is the last fixed slot; intLength is at most 3 in this branch, so no
                    ' counted entry is left over after it.
                    If intPos2 > 0 Then
                        strPara = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        intPos3 = 0
                        intPos3 = InStr(1, strPara, "-")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb中医诊断3.Text = Microsoft.VisualBasic.Left(strPara, intPos3 - 1)
                            Frm_针灸处方.ComboBox辩证3.Text = Microsoft.VisualBasic.Right(strPara, Microsoft.VisualBasic.Len(strPara) - intPos3)
                        Else : Frm_针灸处方.Cmb中医诊断3.Text = strPara
                        End If
                    End If
                    ' The more-button appears only when all three fixed slots were filled; with
                    ' one or two entries it is not touched here.
                    If intLength = 3 Then
                        Frm_针灸处方.Cmd更多_中医诊断.Visible = True
                    End If
                Else
                    ' Above three entries, everything goes to the list box instead of the combos.
                    ' Each entry is stored whole in gCln_中医诊断辩证_更多, without the "-" split.
                    With Frm_针灸处方
                        For i = 1 To intLength
                            ' intLength counted exactly these "|" characters, so every pass finds
                            ' one and consumes one entry.
                            intPos2 = InStr(1, strTemp, "|")
                            If intPos2 > 0 Then
                                strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                                ' The full entry text is passed as both arguments. The list box
                                ' gets the same text in the same order, so both hold the entries
                                ' in stored order.
                                gCln_中医诊断辩证_更多.Add(strSpliter, strSpliter) '第一个是完整的.
                                Frm_针灸处方.Listbox_中医诊断.Items.Add(strSpliter)
                                ' Right with Len - intPos2 keeps everything after the "|", the
                                ' same cut as Substring(intPos2): "A|B|" with intPos2 = 2 leaves
                                ' "B|".
                                strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                            End If
                        Next i
                        '绘制listbox: 背景,字体,大小,样式, 位置
                        .Controls.Add(.Listbox_中医诊断)
                        ' The list box sits directly above the first combo. Its width is 0.9 of
                        ' the combo's and its height half of that, and its bottom edge meets the
                        ' combo's top. For a combo 200 wide: 180 wide, 90 tall, Top = combo Top -
                        ' 90.
                        Dim sngWidth As Single = .Cmb中医诊断1.Width * 0.9
                        With .Listbox_中医诊断
                            ' Every list box set up in this routine gets this colour and the
                            ' shared glstFont.
                            .BackColor = Color.PaleTurquoise
                            .Font = glstFont
                            ' With IntegralHeight off, the list keeps the computed height instead
                            ' of being shrunk to a whole number of rows.
                            .IntegralHeight = False
                            .Width = sngWidth
                            ' The list shares the combo's left edge, so it sits flush above it.
                            .Left = Frm_针灸处方.Cmb中医诊断1.Left
                            ' Width and Height are Integer properties, so the Single results are
                            ' rounded when assigned. The height is computed from sngWidth, not
                            ' from the rounded Width.
                            .Height = sngWidth / 2
                            ' .Height is read back after it is set, so the top is placed from the
                            ' rounded height and the bottom lands exactly on the combo's top edge.
                            .Top = Frm_针灸处方.Cmb中医诊断1.Top - .Height
                        End With
                        ' Box 1 stays visible under the list. Boxes 2 and 3 are hidden because
                        ' their entries now live in the list box.
                        .Cmb中医诊断2.Visible = False
                        .Cmb中医诊断3.Visible = False
                        .ComboBox辩证2.Visible = False
                        .ComboBox辩证3.Visible = False
                        ' The add button is shown here, but the list box it goes with is hidden
                        ' again at the end of the routine.
                        .Cmd添加_中医诊断.Visible = True
                    End With
                End If
            End If

            '西医诊断: 支持1-8个. 支持完整的4-8个
            intLength = 0 : intPos2 = 0
            ' The Western diagnosis cell uses the same "|" format, but entries are not split at
            ' "-"; each entry fills one combo.
            If IsDBNull(.Item("西医诊断DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else
                ' strTemp now holds the Western text, and whatever the TCM section left in it is
                ' replaced.
                strTemp = .Item("西医诊断DataGridViewTextBoxColumn", intPosition - 1).Value
                intPos2 = 0
                Do
                    intPos2 = InStr(intPos2 + 1, strTemp, "|")
                    If intPos2 = 0 Then Exit Do
                    intLength = intLength + 1
                Loop
                '最后的项目漏算了+1
                If intLength <= 3 Then
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    ' Single-line If: when no "|" exists, slot 1 is not written, and the
                    ' Substring(0) below keeps the text whole.
                    If intPos2 > 0 Then Frm_针灸处方.Cmb西医诊断1.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then Frm_针灸处方.Cmb西医诊断2.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    ' Cut past entry 2 so slot 3 reads the next entry.
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    ' Slot 3 takes a third entry if one exists; a fourth "|" cannot occur in this
                    ' branch.
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then Frm_针灸处方.Cmb西医诊断3.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    ' As with the TCM combos, the more-button shows only when exactly three
                    ' entries filled the three slots.
                    If intLength = 3 Then
                        Frm_针灸处方.Cmd更多_西医诊断.Visible = True
                    End If
                Else
                    ' Above three entries, they go whole into gCln_西医诊断_更多 and the list box, laid
                    ' out like the TCM list.
                    With Frm_针灸处方
                        ' The loop runs once per counted "|". "a|b|c|d|" sends four entries, in
                        ' order, to gCln_西医诊断_更多 and Listbox_西医诊断.
                        For i = 1 To intLength
                            intPos2 = InStr(1, strTemp, "|")
                            If intPos2 > 0 Then
                                strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                                gCln_西医诊断_更多.Add(strSpliter, strSpliter) '第一个是完整的.
                                Frm_针灸处方.Listbox_西医诊断.Items.Add(strSpliter)
                                ' Consume the entry and its "|" so the next pass starts at the
                                ' following entry.
                                strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                            End If
                        Next i
                        .Controls.Add(.Listbox_西医诊断)
                        Dim sngWidth As Single = .Cmb西医诊断1.Width * 0.9
                        With .Listbox_西医诊断
                            .BackColor = Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False
                            .Width = sngWidth
                            .Left = Frm_针灸处方.Cmb西医诊断1.Left
                            .Height = sngWidth / 2
                            .Top = Frm_针灸处方.Cmb西医诊断1.Top - .Height
                        End With
                        ' Only the two extra diagnosis combos are hidden; this section has no
                        ' syndrome combos.
                        .Cmb西医诊断2.Visible = False
                        .Cmb西医诊断3.Visible = False
                        .Cmd添加_西医诊断.Visible = True
                    End With
                End If
            End If

            '功能锻炼
            intLength = 0 : intPos2 = 0
            ' Exercise has one combo, so the fixed path takes at most one entry, and two or more
            ' entries go to the list.
            If IsDBNull(.Item("功能锻炼DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else
                strTemp = .Item("功能锻炼DataGridViewTextBoxColumn", intPosition - 1).Value
                intPos2 = 0
                Do
                    intPos2 = InStr(intPos2 + 1, strTemp, "|")
                    If intPos2 = 0 Then Exit Do
                    intLength = intLength + 1
                Loop
                '最后的项目漏算了+1
                If intLength <= 1 Then
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    ' With no "|" in the text this If fails, and the combo is not written even
                    ' when the cell holds text.
                    If intPos2 > 0 Then Frm_针灸处方.Cmb功能锻炼.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                Else
                    With Frm_针灸处方
                        ' No combo is hidden after this loop, since Cmb功能锻炼 is the only fixed
                        ' slot.
                        For i = 1 To intLength
                            intPos2 = InStr(1, strTemp, "|")
                            If intPos2 > 0 Then
                                strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                                ' Entries go whole into gCln_功能锻炼 and Listbox_锻炼, in stored order.
                                gCln_功能锻炼.Add(strSpliter, strSpliter) '第一个是完整的.
                                Frm_针灸处方.Listbox_锻炼.Items.Add(strSpliter)
                                strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                            End If
                        Next i
                        .Controls.Add(.Listbox_锻炼)
                        Dim sngWidth As Single = .Cmb功能锻炼.Width * 0.9
                        With .Listbox_锻炼
                            .BackColor = Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False
                            .Width = sngWidth
                            .Left = Frm_针灸处方.Cmb功能锻炼.Left
                            ' Height is width / 1.2. A combo 200 wide gives a list 180 wide and
                            ' 150 tall.
                            .Height = sngWidth / 1.2
                            ' Left and top both come from Cmb功能锻炼, so the list's bottom edge meets
                            ' that combo's top.
                            .Top = Frm_针灸处方.Cmb功能锻炼.Top - .Height
                        End With
                        .Cmd添加_锻炼.Visible = True
                    End With
                End If
            End If

            '穴位方法: 支持1-8个. 支持4-8个完整, 扩展到8个一版.
            intPos2 = 0 : intLength = 0
            If IsDBNull(.Item("穴位方法DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else
                ' strTemp is replaced by the point/method text, in which each entry has the form
                ' "point$method" and ends with "|".
                strTemp = .Item("穴位方法DataGridViewTextBoxColumn", intPosition - 1).Value
                intPos2 = 0
                Do
                    ' intLength counts "|" characters, not entries. Each entry is read only when a
                    ' "|" follows it: "A|B|C|" gives 3. Text after the last "|", or a value with
                    ' no "|" at all, is never read.
                    intPos2 = InStr(intPos2 + 1, strTemp, "|")
                    If intPos2 = 0 Then Exit Do
                    intLength = intLength + 1
                Loop
                ' Up to eight entries fill the eight point/method pairs. Each entry is
                ' "point$method", split at the first "$". An entry without "$" fills only the
                ' point box.
                If intLength <= 8 Then
                    ' Both positions are cleared before each slot, so a "$" position from the
                    ' previous slot cannot carry over.
                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        ' Unlike the diagnosis slots, the text is cut only inside this If. When no
                        ' "|" is left, strTemp is not touched and the later slots find nothing.
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        ' The "$" search runs on the single entry, so a "$" in a later entry is
                        ' never picked up.
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            ' The point is the text before the "$": "ab$cd" puts "ab" into Cmb穴位1.
                            Frm_针灸处方.Cmb穴位1.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            ' intPos2 was found in the uncut text, so Len(strSpliter) = intPos2 -
                            ' 1, and intPos2 - intPos3 - 1 is the length after "$". For "ab$cd|":
                            ' intPos2 = 6, intPos3 = 3, Right("ab$cd", 2) = "cd".
                            Frm_针灸处方.Cmb方法1.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位1.Text = strSpliter
                        End If
                    End If

                    ' Slot 2 reads the entry now at the front of strTemp and splits it at "$" into
                    ' Cmb穴位2 and Cmb方法2.
                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位2.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            Frm_针灸处方.Cmb方法2.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位2.Text = strSpliter
                        End If
                    End If

                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位3.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            Frm_针灸处方.Cmb方法3.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位3.Text = strSpliter
                        End If
                    End If

                    ' Slots 4 to 8 repeat this pattern, each taking the next entry; once the
                    ' entries run out, every later slot is skipped.
                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位4.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            Frm_针灸处方.Cmb方法4.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位4.Text = strSpliter
                        End If
                    End If

                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位5.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            Frm_针灸处方.Cmb方法5.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位5.Text = strSpliter
                        End If
                    End If

                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位6.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            Frm_针灸处方.Cmb方法6.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位6.Text = strSpliter
                        End If

                    End If

                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位7.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            Frm_针灸处方.Cmb方法7.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位7.Text = strSpliter
                        End If
                    End If

                    intPos2 = 0 : intPos3 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then
                        strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                        strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                        intPos3 = InStr(1, strSpliter, "$")
                        If intPos3 > 0 Then
                            Frm_针灸处方.Cmb穴位8.Text = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                            ' Method 8 uses the same length rule as slot 1.
                            Frm_针灸处方.Cmb方法8.Text = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                        Else : Frm_针灸处方.Cmb穴位8.Text = strSpliter
                        End If
                        ' This line is reached only when an eighth entry exists. The more-button
                        ' shows only for exactly eight.
                        If intLength = 8 Then Frm_针灸处方.Cmd更多_针灸处方.Visible = True
                    End If
                Else
                    With Frm_针灸处方
                        ' With more than eight entries, every entry goes to the list box and the
                        ' collections; none is written into the eight combos here.
                        For i = 1 To intLength
                            intPos2 = InStr(1, strTemp, "|")
                            If intPos2 > 0 Then
                                strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                                ' strTemp is cut before the "$" split, but strSpliter already
                                ' holds the entry, so the split is unaffected.
                                strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                                intPos3 = InStr(1, strSpliter, "$")
                                If intPos3 > 0 Then
                                    ' This uses the same length rule as the eight fixed slots.
                                    ' intPos2 was taken before strTemp was cut, so it still
                                    ' measures strSpliter plus its "|".
                                    strMore = Microsoft.VisualBasic.Right(strSpliter, intPos2 - intPos3 - 1)
                                    strOne = Microsoft.VisualBasic.Left(strSpliter, intPos3 - 1)
                                    ' The method is added with the point name as the second
                                    ' argument, alongside the point itself in gCln_穴位_更多. An entry
                                    ' without "$" adds nothing to gCln_方法_更多.
                                    gCln_方法_更多.Add(strMore, strOne) '第一个是完整的.
                                    gCln_穴位_更多.Add(strOne, strOne) '第一个是完整的.
                                    ' The list shows "point*method", or just the point when the
                                    ' method is blank or only spaces.
                                    If Microsoft.VisualBasic.Trim(strMore) <> "" Then
                                        Frm_针灸处方.Listbox_穴位方法.Items.Add(strOne & "*" & strMore)
                                    Else : Frm_针灸处方.Listbox_穴位方法.Items.Add(strOne)
                                    End If
                                Else
                                    ' An entry with no "$" is stored whole as a point in
                                    ' gCln_穴位_更多 and shown whole in the list.
                                    gCln_穴位_更多.Add(strSpliter, strSpliter)
                                    Frm_针灸处方.Listbox_穴位方法.Items.Add(strSpliter)
                                End If
                            End If
                        Next i
                        .Controls.Add(.Listbox_穴位方法)
                        ' This list is larger than the others: 1.5 times the combo width, and 1.5
                        ' times that in height. A combo 100 wide gives 150 by 225, again ending at
                        ' the first combo's top.
                        Dim sngWidth As Single = .Cmb穴位1.Width * 1.5
                        With .Listbox_穴位方法
                            .BackColor = Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False
                            .Width = sngWidth
                            .Left = Frm_针灸处方.Cmb穴位1.Left
                            .Height = sngWidth * 1.5
                            ' The list's bottom edge meets the top of Cmb穴位1, as with the other
                            ' lists.
                            .Top = Frm_针灸处方.Cmb穴位1.Top - .Height
                        End With
                        ' Only Cmb穴位1 and Cmb方法1 stay visible beside the list.
                        .Cmb穴位2.Visible = False
                        .Cmb穴位3.Visible = False
                        .Cmb穴位4.Visible = False
                        .Cmb穴位5.Visible = False
                        .Cmb穴位6.Visible = False
                        .Cmb穴位7.Visible = False
                        .Cmb穴位8.Visible = False
                        .Cmb方法2.Visible = False
                        .Cmb方法3.Visible = False
                        .Cmb方法4.Visible = False
                        .Cmb方法5.Visible = False
                        .Cmb方法6.Visible = False
                        .Cmb方法7.Visible = False
                        .Cmb方法8.Visible = False
                        ' Only the add button is shown on this path; Cmd更多_针灸处方 is set only in the
                        ' eight-slot branch.
                        .Cmd添加_针灸处方.Visible = True
                    End With
                End If
            End If


            '其他治疗 : 支持1-4个治疗, 支持4个完整. 无限扩充. 与其他治疗; 禁忌标志; 分隔符;"|"表示
            If IsDBNull(.Item("其他治疗DataGridViewTextBoxColumn", intPosition - 1).Value) Then
            Else
                ' Unlike the sections above, intLength and intPos2 are reset inside this Else,
                ' after the DBNull test.
                strTemp = .Item("其他治疗DataGridViewTextBoxColumn", intPosition - 1).Value
                intPos2 = 0 : intLength = 0
                Do
                    intPos2 = InStr(intPos2 + 1, strTemp, "|")
                    If intPos2 = 0 Then Exit Do
                    intLength = intLength + 1
                Loop
                '最后的项目漏算了+1
                If intLength <= 4 Then
                    intPos2 = 0
                    ' The four other-treatment slots step through the text like the diagnosis
                    ' slots: read up to "|", then Substring past it, or keep the whole text when
                    ' none was found.
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then Frm_针灸处方.Cmb其他治疗1.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then Frm_针灸处方.Cmb其他治疗2.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    If intPos2 > 0 Then Frm_针灸处方.Cmb其他治疗3.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    strTemp = strTemp.Substring(intPos2)
                    intPos2 = 0
                    intPos2 = InStr(1, strTemp, "|")
                    ' Slot 4 is the last combo; intLength is at most 4 in this branch, so no
                    ' counted entry is left.
                    If intPos2 > 0 Then Frm_针灸处方.Cmb其他治疗4.Text = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                    ' The more-button shows only when all four slots were filled.
                    If intLength = 4 Then
                        Frm_针灸处方.Cmd更多_其他治疗.Visible = True
                    End If
                Else
                    With Frm_针灸处方
                        For i = 1 To intLength
                            intPos2 = InStr(1, strTemp, "|")
                            If intPos2 > 0 Then
                                strSpliter = Microsoft.VisualBasic.Left(strTemp, intPos2 - 1)
                                ' Entries go whole into gCln_其他治疗_更多 and Listbox_其他治疗, in stored
                                ' order.
                                gCln_其他治疗_更多.Add(strSpliter, strSpliter) '第一个是完整的.
                                Frm_针灸处方.Listbox_其他治疗.Items.Add(strSpliter)
                                strTemp = Microsoft.VisualBasic.Right(strTemp, Microsoft.VisualBasic.Len(strTemp) - intPos2)
                            End If
                        Next i
                        ' Here the extra combos are hidden before the list box is added, the
                        ' reverse of the order in the other sections; only Cmb其他治疗1 stays visible.
                        .Cmb其他治疗2.Visible = False
                        .Cmb其他治疗3.Visible = False
                        .Cmb其他治疗4.Visible = False
                        .Controls.Add(Frm_针灸处方.Listbox_其他治疗)
                        ' The width is 0.7 of the combo's and the height is width / 1.2. A combo
                        ' 300 wide gives 210 by 175.
                        Dim sngWidth As Single = .Cmb其他治疗1.Width * 0.7
                        With .Listbox_其他治疗
                            .BackColor = Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False
                            .Width = sngWidth
                            .Left = Frm_针灸处方.Cmb其他治疗1.Left
                            .Height = sngWidth / 1.2
                            ' Again the list's bottom edge meets the top of Cmb其他治疗1.
                            .Top = Frm_针灸处方.Cmb其他治疗1.Top - .Height
                        End With
                        .Cmd添加_其他治疗.Visible = True
                    End With
                End If
            End If
        End With

        '最后, 隐藏所有listbox
        With Frm_针灸处方
            ' Every list box filled above is hidden again here, so after an import they hold their
            ' entries but are not shown. The add buttons made visible above stay visible.
            ' Listbox_开穴 is not filled in this routine but is hidden as well.
            If .Listbox_西医诊断.Visible Then .Listbox_西医诊断.Visible = False
            If .Listbox_西医诊断.Visible Then .Listbox_西医诊断.Visible = False
            ' Each test writes Visible only when the box is currently shown; a box that is already
            ' hidden is left alone.
            If .Listbox_中医诊断.Visible Then .Listbox_中医诊断.Visible = False
            If .Listbox_锻炼.Visible Then .Listbox_锻炼.Visible = False
            If .Listbox_其他治疗.Visible Then .Listbox_其他治疗.Visible = False
            If .Listbox_开穴.Visible Then .Listbox_开穴.Visible = False
            If .Listbox_穴位方法.Visible Then .Listbox_穴位方法.Visible = False
        End With

        ' This flag is set True after every import that reaches this line; nothing in this routine
        ' reads it.
        gbln功能打印说明 = True
        ' Clearing the flag last closes the window opened at the start, so automatic
        ' classification is no longer held off once the form holds the imported record.
        gbln_导入_no计算 = False

    End Sub

End Module
