' Loads a saved medical-record prescription into the acupuncture prescription form, then shows
' that form maximized inside the MDI window. A global flag chooses between the current record
' layout and an older one, and both paths follow the same steps. First the plain text fields are
' copied. Then each multi-entry section (TCM diagnosis with syndrome, Western diagnosis, acupoint
' with method, exercise, other treatment) is handled. If the entries fit, they fill the fixed
' combo boxes. Otherwise every entry goes into a global collection and a pale list box placed just
' above the section's first combo. A global flag stays set for the whole import and is cleared on
' both the normal and the error exit.
Partial Module 针灸处方模块
    '********************************************************************************************************
    '********************************************************************************************************
#Region "病历处方 Part-3"

    ''' <summary>
    ''' Works only through globals: the record structures, the selector flag, the "more" collections
    ''' and the form. Nothing is passed in and no value is set for the function's result. Sections
    ''' are filled in a fixed order, and the form is shown only after every section has been
    ''' written.
    ''' </summary>
    Public Function G_Structure_病历处方_导入()

        ' Any runtime failure jumps to err_, which logs it and clears the import flag. Examples
        ' are a slot index past the end of a section, or a failed Add to one of the global
        ' collections.
        On Error GoTo err_

        '导入时不自动计算编号
        gbln_导入_no计算 = True
        With Frm_针灸处方
            .lbl编号.Text = 计算编号()   '计算新的编号
        End With

        ' True selects the current layout. The older layout, handled in the Else branch, has no
        ' syndrome list, so its TCM entries carry only a trailing "-".
        If g_Structure_bln病历处方_新 Then
            With g_Structure_病历处方
                Frm_针灸处方.Txt姓名.Text = .姓名
                Frm_针灸处方.Cmb性别.Text = .性别

                Frm_针灸处方.Txt年龄.Text = .年龄
                Frm_针灸处方.Txt联系.Text = .联系
                Frm_针灸处方.Txt主诉.Text = .主诉
                Frm_针灸处方.Txt既往史.Text = .既往史
                Frm_针灸处方.Txt脉搏.Text = .脉搏
                Frm_针灸处方.Txt血压1.Text = .血压1
                Frm_针灸处方.Txt血压2.Text = .血压2
                Frm_针灸处方.Txt体格检查.Text = .体格检查
                Frm_针灸处方.Txt辅助检查.Text = .辅助检查
                Frm_针灸处方.Cmb留针时间.Text = .留针时间
                '操作
                Frm_针灸处方.Txt操作.Text = .操作
                Frm_针灸处方.Txt医嘱.Text = .医嘱
                '*********诊断**************************

                '*********中医诊断********************
                If .中医诊断.Count - 1 > 3 Then
                    ' Slot 0 is skipped, so Count - 1 is the number of real entries. For example,
                    ' Count 5 holds entries 1 to 4, and 4 > 3 selects this list mode instead of
                    ' the three combo pairs.
                    For i As Integer = 1 To .中医诊断.Count - 1
                        ' Diagnosis and syndrome are joined as "diagnosis-syndrome". The same text
                        ' is passed as both arguments and is also added to the list box, so the
                        ' collection and the list hold identical strings.
                        gCln_中医诊断辩证_更多.Add(.中医诊断(i) & "-" & .辩证(i), .中医诊断(i) & "-" & .辩证(i))
                        Frm_针灸处方.Listbox_中医诊断.Items.Add(.中医诊断(i) & "-" & .辩证(i))
                    Next
                    With Frm_针灸处方
                        ' Attaching the list box to the form's Controls makes it show on the form.
                        ' Its geometry is then derived from the first diagnosis combo.
                        .Controls.Add(.Listbox_中医诊断)
                        ' Width is 90% of the combo and height is half of that. For example, a
                        ' combo 200 wide gives X = 180, a list 180 × 90, and a Top 90 above the
                        ' combo's Top, so the list sits directly over it.
                        Dim X As Single = .Cmb中医诊断1.Width * 0.9
                        With .Listbox_中医诊断
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb中医诊断1.Left
                            .Height = X / 2
                            .Top = Frm_针灸处方.Cmb中医诊断1.Top - .Height
                        End With
                        ' In list mode the combos are emptied and all but the first pair are
                        ' hidden. The entries now live only in the list box and the collection,
                        ' with the add button shown beside the first box.
                        .Cmb中医诊断1.Text = ""
                        .Cmb中医诊断2.Text = ""
                        .Cmb中医诊断3.Text = ""
                        .ComboBox辩证1.Text = ""
                        .ComboBox辩证2.Text = ""
                        .ComboBox辩证3.Text = ""

                        .Cmb中医诊断2.Visible = False
                        .Cmb中医诊断3.Visible = False
                        .ComboBox辩证2.Visible = False
                        .ComboBox辩证3.Visible = False
                        .Cmd添加_中医诊断.Visible = True
                    End With
                Else
                    ' This branch reads slots 1 to 3 directly. The collection must therefore hold
                    ' at least four elements, counting slot 0, or the read fails and control goes
                    ' to err_.
                    Frm_针灸处方.Cmb中医诊断1.Text = .中医诊断(1)
                    Frm_针灸处方.Cmb中医诊断2.Text = .中医诊断(2)
                    Frm_针灸处方.Cmb中医诊断3.Text = .中医诊断(3)
                    Frm_针灸处方.ComboBox辩证1.Text = .辩证(1)
                    Frm_针灸处方.ComboBox辩证2.Text = .辩证(2)
                    Frm_针灸处方.ComboBox辩证3.Text = .辩证(3)

                    Dim cou As Short
                    ' The count covers every slot, slot 0 included, and counts only non-empty
                    ' strings. Exactly three filled entries shows the "more" button. Two filled
                    ' entries leaves it hidden, as does any other count.
                    For Each Str As String In .中医诊断
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 3 Then
                        Frm_针灸处方.Cmd更多_中医诊断.Visible = True
                    End If
                End If
                '*****************西医诊断*****************************************
                If .西医诊断.Count - 1 > 3 Then
                    ' Same pattern as the TCM section with a threshold of three, but each entry is
                    ' the plain diagnosis text with no syndrome part.
                    For i As Integer = 1 To .西医诊断.Count - 1
                        gCln_西医诊断_更多.Add(.西医诊断(i), .西医诊断(i))
                        Frm_针灸处方.Listbox_西医诊断.Items.Add(.西医诊断(i))
                    Next
                    With Frm_针灸处方
                        .Controls.Add(.Listbox_西医诊断)

                        ' Same geometry as the TCM list: 90% of the first combo's width, half that
                        ' high, and placed directly above the combo.
                        Dim X As Single = .Cmb西医诊断1.Width * 0.9
                        With .Listbox_西医诊断
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb西医诊断1.Left
                            .Height = X / 2
                            .Top = Frm_针灸处方.Cmb西医诊断1.Top - .Height
                        End With
                        .Cmb西医诊断1.Text = ""
                        .Cmb西医诊断2.Text = ""
                        .Cmb西医诊断3.Text = ""

                        .Cmb西医诊断2.Visible = False
                        .Cmb西医诊断3.Visible = False
                        .Cmd添加_西医诊断.Visible = True
                    End With
                Else
                    ' Reads slots 1 to 3, so this collection also needs at least four elements,
                    ' slot 0 included.
                    Frm_针灸处方.Cmb西医诊断1.Text = .西医诊断(1)
                    Frm_针灸处方.Cmb西医诊断2.Text = .西医诊断(2)
                    Frm_针灸处方.Cmb西医诊断3.Text = .西医诊断(3)

                    '统计有几个诊断 是否显示 更多诊断 按钮=True
                    Dim cou As Short
                    For Each Str As String In .西医诊断
                        If Str <> "" Then cou += 1
                    Next
                    If cou = 3 Then
                        Frm_针灸处方.Cmd更多_西医诊断.Visible = True
                    End If
                End If

                '******针灸处方***************************
                If .穴位.Count - 1 > 8 Then
                    ' Acupoints allow eight combo pairs, so list mode starts at nine entries. For
                    ' example, Count 10 gives entries 1 to 9.
                    For i As Integer = 1 To .穴位.Count - 1
                        gCln_穴位_更多.Add(.穴位(i), .穴位(i))
                        ' Each method is stored with its acupoint text as the second argument.
                        ' This pairs methods with points and requires 方法 to have at least as many
                        ' slots as 穴位.
                        gCln_方法_更多.Add(.方法(i), .穴位(i))
                        ' The list text is "point*method" when a method exists, or the bare point
                        ' when the method is empty. For example, a point with no method shows with
                        ' no "*".
                        If .方法(i) <> "" Then
                            Frm_针灸处方.Listbox_穴位方法.Items.Add(.穴位(i) & "*" & .方法(i))
                        Else
                            Frm_针灸处方.Listbox_穴位方法.Items.Add(.穴位(i))
                        End If
                    Next

                    With Frm_针灸处方
                        .Controls.Add(.Listbox_穴位方法)

                        ' This list is wider and taller than the diagnosis lists. A combo 100 wide
                        ' gives X = 150, a list 150 × 225, and a Top 225 above the first acupoint
                        ' combo.
                        Dim X As Single = .Cmb穴位1.Width * 1.5
                        With .Listbox_穴位方法
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb穴位1.Left
                            .Height = X * 1.5
                            .Top = Frm_针灸处方.Cmb穴位1.Top - .Height
                        End With
                        .Cmb穴位1.Text = ""
                        .Cmb穴位2.Text = ""
                        .Cmb穴位3.Text = ""
                        .Cmb穴位4.Text = ""
                        .Cmb穴位5.Text = ""
                        .Cmb穴位6.Text = ""
                        .Cmb穴位7.Text = ""
                        .Cmb穴位8.Text = ""

                        .Cmb方法1.Text = ""
                        .Cmb方法2.Text = ""
                        .Cmb方法3.Text = ""
                        .Cmb方法4.Text = ""
                        .Cmb方法5.Text = ""
                        .Cmb方法6.Text = ""
                        .Cmb方法7.Text = ""
                        .Cmb方法8.Text = ""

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

                        .Cmd添加_针灸处方.Visible = True
                    End With
                Else
                    ' The fixed branch reads slots 1 to 8 of both 穴位 and 方法. Each needs at least
                    ' nine elements, slot 0 included.
                    Frm_针灸处方.Cmb穴位1.Text = .穴位(1)
                    Frm_针灸处方.Cmb穴位2.Text = .穴位(2)
                    Frm_针灸处方.Cmb穴位3.Text = .穴位(3)
                    Frm_针灸处方.Cmb穴位4.Text = .穴位(4)
                    Frm_针灸处方.Cmb穴位5.Text = .穴位(5)
                    Frm_针灸处方.Cmb穴位6.Text = .穴位(6)
                    Frm_针灸处方.Cmb穴位7.Text = .穴位(7)
                    Frm_针灸处方.Cmb穴位8.Text = .穴位(8)

                    Frm_针灸处方.Cmb方法1.Text = .方法(1)
                    Frm_针灸处方.Cmb方法2.Text = .方法(2)
                    Frm_针灸处方.Cmb方法3.Text = .方法(3)
                    Frm_针灸处方.Cmb方法4.Text = .方法(4)
                    Frm_针灸处方.Cmb方法5.Text = .方法(5)
                    Frm_针灸处方.Cmb方法6.Text = .方法(6)
                    Frm_针灸处方.Cmb方法7.Text = .方法(7)
                    Frm_针灸处方.Cmb方法8.Text = .方法(8)

                    '统计有几个诊断 是否显示 更多 诊断 按钮=True
                    Dim cou As Short
                    ' Only exactly eight non-empty acupoints, meaning every box is filled, reveals
                    ' the "more" button for this section.
                    For Each Str As String In .穴位
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 8 Then
                        Frm_针灸处方.Cmd更多_针灸处方.Visible = True
                    End If
                End If
                '***************************************************
                Frm_针灸处方.Cmb留针时间.Text = .留针时间
                '*************功能锻炼**********************************
                Frm_针灸处方.Listbox_锻炼.Items.Clear()
                ' The exercise section has a single combo, so two or more entries already select
                ' list mode. For example, Count 3 gives entries 1 and 2, and 2 > 1.
                If .功能锻炼.Count - 1 > 1 Then
                    For i As Integer = 1 To .功能锻炼.Count - 1
                        gCln_功能锻炼.Add(.功能锻炼(i), .功能锻炼(i))
                        Frm_针灸处方.Listbox_锻炼.Items.Add(.功能锻炼(i))
                    Next
                    With Frm_针灸处方
                        .Controls.Add(.Listbox_锻炼)

                        Dim X As Single = .Cmb功能锻炼.Width * 0.9
                        With .Listbox_锻炼
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb功能锻炼.Left
                            ' Height is the width divided by 1.2. A combo 120 wide gives X = 108
                            ' and a height of 90, placed 90 above the combo.
                            .Height = X / 1.2
                            .Top = Frm_针灸处方.Cmb功能锻炼.Top - .Height
                        End With
                        .Cmb功能锻炼.Text = ""
                        .Cmd添加_锻炼.Visible = True
                    End With
                Else
                    ' A single entry goes into the one combo. Here exactly one non-empty entry
                    ' shows the add button, not a "more" button.
                    Frm_针灸处方.Cmb功能锻炼.Text = .功能锻炼(1)

                    Dim cou As Short = 0
                    For Each Str As String In .功能锻炼
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 1 Then Frm_针灸处方.Cmd添加_锻炼.Visible = True
                End If
                '**********功能打印说明********************************************************
                gbln功能打印说明 = True

                ' Unchecks every checked item in the exercise checked list box, so no earlier
                ' selection carries into the imported record.
                For Each r As Object In Frm_针灸处方.CheckedListBox功能锻炼.CheckedIndices
                    Frm_针灸处方.CheckedListBox功能锻炼.SetItemChecked(r, False)
                Next
                '***************************************************
                If .其他治疗.Count - 1 > 4 Then
                    ' Other treatments have four combo boxes, so list mode starts at five entries.
                    For i As Integer = 1 To .其他治疗.Count - 1
                        gCln_其他治疗_更多.Add(.其他治疗(i), .其他治疗(i))
                        Frm_针灸处方.Listbox_其他治疗.Items.Add(.其他治疗(i))
                    Next
                    With Frm_针灸处方
                        .Cmb其他治疗1.Text = ""
                        .Cmb其他治疗2.Text = ""
                        .Cmb其他治疗3.Text = ""
                        .Cmb其他治疗4.Text = ""

                        .Cmb其他治疗2.Visible = False
                        .Cmb其他治疗3.Visible = False
                        .Cmb其他治疗4.Visible = False

                        ' Here the combos are cleared and hidden before the list box is attached.
                        ' The final state matches the other sections.
                        Frm_针灸处方.Controls.Add(Frm_针灸处方.Listbox_其他治疗)

                        ' This list is 70% of the first combo's width and half that high. A combo
                        ' 200 wide gives a list 140 × 70, placed 70 above the combo.
                        Dim X As Single = .Cmb其他治疗1.Width * 0.7
                        With .Listbox_其他治疗
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb其他治疗1.Left
                            .Height = X / 2
                            .Top = Frm_针灸处方.Cmb其他治疗1.Top - .Height
                        End With

                        .Cmd添加_其他治疗.Visible = True
                    End With
                Else
                    ' Reads slots 1 to 4, so the collection needs at least five elements. Exactly
                    ' four non-empty entries shows the "more" button.
                    Frm_针灸处方.Cmb其他治疗1.Text = .其他治疗(1)
                    Frm_针灸处方.Cmb其他治疗2.Text = .其他治疗(2)
                    Frm_针灸处方.Cmb其他治疗3.Text = .其他治疗(3)
                    Frm_针灸处方.Cmb其他治疗4.Text = .其他治疗(4)

                    Dim cou As Short
                    For Each Str As String In .其他治疗
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 4 Then
                        Frm_针灸处方.Cmd更多_其他治疗.Visible = True
                    End If
                End If

                '变量
                Frm_针灸处方.ChuFangJianStatusBar.Items(2).Text = .费用
            End With
        Else   '如果导入旧结构的病历处方
            ' The older layout mirrors the branch above with two differences. TCM entries have no
            ' syndrome, so only the diagnosis followed by "-" is used. The fee is converted with
            ' New String before it reaches the status bar.
            With g_Structure_病历处方_旧
                Frm_针灸处方.Txt姓名.Text = .姓名
                Frm_针灸处方.Cmb性别.Text = .性别

                Frm_针灸处方.Txt年龄.Text = .年龄
                Frm_针灸处方.Txt联系.Text = .联系
                Frm_针灸处方.Txt主诉.Text = .主诉
                Frm_针灸处方.Txt既往史.Text = .既往史
                Frm_针灸处方.Txt脉搏.Text = .脉搏
                Frm_针灸处方.Txt血压1.Text = .血压1
                Frm_针灸处方.Txt血压2.Text = .血压2
                Frm_针灸处方.Txt体格检查.Text = .体格检查
                Frm_针灸处方.Txt辅助检查.Text = .辅助检查
                Frm_针灸处方.Cmb留针时间.Text = .留针时间
                '操作
                Frm_针灸处方.Txt操作.Text = .操作
                Frm_针灸处方.Txt医嘱.Text = .医嘱
                '*********诊断**************************

                '*********中医诊断********************
                If .中医诊断.Count - 1 > 3 Then
                    For i As Integer = 1 To .中医诊断.Count - 1
                        ' The list and collection text is the diagnosis followed by "-" with
                        ' nothing after it. This keeps the same "diagnosis-syndrome" shape as
                        ' new-layout entries.
                        gCln_中医诊断辩证_更多.Add(.中医诊断(i) & "-", .中医诊断(i) & "-")
                        Frm_针灸处方.Listbox_中医诊断.Items.Add(.中医诊断(i) & "-")
                    Next
                    With Frm_针灸处方
                        .Controls.Add(.Listbox_中医诊断)
                        Dim X As Single = .Cmb中医诊断1.Width * 0.9
                        With .Listbox_中医诊断
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb中医诊断1.Left
                            .Height = X / 2
                            .Top = Frm_针灸处方.Cmb中医诊断1.Top - .Height
                        End With
                        .Cmb中医诊断1.Text = ""
                        .Cmb中医诊断2.Text = ""
                        .Cmb中医诊断3.Text = ""
                        .ComboBox辩证1.Text = ""
                        .ComboBox辩证2.Text = ""
                        .ComboBox辩证3.Text = ""

                        .Cmb中医诊断2.Visible = False
                        .Cmb中医诊断3.Visible = False
                        .ComboBox辩证2.Visible = False
                        .ComboBox辩证3.Visible = False
                        .Cmd添加_中医诊断.Visible = True
                    End With
                Else

                    ' Only the three diagnosis combos are filled. The syndrome combos keep
                    ' whatever text they already had, since the old layout carries no syndrome
                    ' data.
                    Frm_针灸处方.Cmb中医诊断1.Text = .中医诊断(1)
                    Frm_针灸处方.Cmb中医诊断2.Text = .中医诊断(2)
                    Frm_针灸处方.Cmb中医诊断3.Text = .中医诊断(3)

                    Dim cou As Short
                    For Each Str As String In .中医诊断
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 3 Then
                        Frm_针灸处方.Cmd更多_中医诊断.Visible = True
                    End If
                End If
                '*****************西医诊断*****************************************
                If .西医诊断.Count - 1 > 3 Then
                    For i As Integer = 1 To .西医诊断.Count - 1
                        ' Identical to the new-layout Western diagnosis handling: more than three
                        ' entries selects list mode, otherwise slots 1 to 3 fill the combos.
                        gCln_西医诊断_更多.Add(.西医诊断(i), .西医诊断(i))
                        Frm_针灸处方.Listbox_西医诊断.Items.Add(.西医诊断(i))
                    Next
                    With Frm_针灸处方
                        .Controls.Add(.Listbox_西医诊断)
                        Dim X As Single = .Cmb西医诊断1.Width * 0.9
                        With .Listbox_西医诊断
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb西医诊断1.Left
                            .Height = X / 2
                            .Top = Frm_针灸处方.Cmb西医诊断1.Top - .Height
                        End With
                        .Cmb西医诊断1.Text = ""
                        .Cmb西医诊断2.Text = ""
                        .Cmb西医诊断3.Text = ""

                        .Cmb西医诊断2.Visible = False
                        .Cmb西医诊断3.Visible = False
                        .Cmd添加_西医诊断.Visible = True
                    End With
                Else
                    Frm_针灸处方.Cmb西医诊断1.Text = .西医诊断(1)
                    Frm_针灸处方.Cmb西医诊断2.Text = .西医诊断(2)
                    Frm_针灸处方.Cmb西医诊断3.Text = .西医诊断(3)

                    '统计有几个诊断 是否显示 更多 诊断 按钮=True
                    Dim cou As Short
                    For Each Str As String In .西医诊断
                        If Str <> "" Then cou += 1
                    Next
                    If cou = 3 Then
                        Frm_针灸处方.Cmd更多_西医诊断.Visible = True
                    End If
                End If

                '******针灸处方***************************
                If .穴位.Count - 1 > 8 Then
                    ' Identical to the new-layout acupoint section: methods are stored with their
                    ' acupoint, and the list text is "point*method" or the bare point.
                    For i As Integer = 1 To .穴位.Count - 1
                        gCln_穴位_更多.Add(.穴位(i), .穴位(i))
                        gCln_方法_更多.Add(.方法(i), .穴位(i))
                        If .方法(i) <> "" Then
                            Frm_针灸处方.Listbox_穴位方法.Items.Add(.穴位(i) & "*" & .方法(i))
                        Else
                            Frm_针灸处方.Listbox_穴位方法.Items.Add(.穴位(i))
                        End If
                    Next

                    With Frm_针灸处方
                        .Controls.Add(.Listbox_穴位方法)

                        Dim X As Single = .Cmb穴位1.Width * 1.5
                        With .Listbox_穴位方法
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb穴位1.Left
                            .Height = X * 1.5
                            .Top = Frm_针灸处方.Cmb穴位1.Top - .Height
                        End With
                        .Cmb穴位1.Text = ""
                        .Cmb穴位2.Text = ""
                        .Cmb穴位3.Text = ""
                        .Cmb穴位4.Text = ""
                        .Cmb穴位5.Text = ""
                        .Cmb穴位6.Text = ""
                        .Cmb穴位7.Text = ""
                        .Cmb穴位8.Text = ""

                        .Cmb方法1.Text = ""
                        .Cmb方法2.Text = ""
                        .Cmb方法3.Text = ""
                        .Cmb方法4.Text = ""
                        .Cmb方法5.Text = ""
                        .Cmb方法6.Text = ""
                        .Cmb方法7.Text = ""
                        .Cmb方法8.Text = ""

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

                        .Cmd添加_针灸处方.Visible = True
                    End With
                Else
                    Frm_针灸处方.Cmb穴位1.Text = .穴位(1)
                    Frm_针灸处方.Cmb穴位2.Text = .穴位(2)
                    Frm_针灸处方.Cmb穴位3.Text = .穴位(3)
                    Frm_针灸处方.Cmb穴位4.Text = .穴位(4)
                    Frm_针灸处方.Cmb穴位5.Text = .穴位(5)
                    Frm_针灸处方.Cmb穴位6.Text = .穴位(6)
                    Frm_针灸处方.Cmb穴位7.Text = .穴位(7)
                    Frm_针灸处方.Cmb穴位8.Text = .穴位(8)

                    Frm_针灸处方.Cmb方法1.Text = .方法(1)
                    Frm_针灸处方.Cmb方法2.Text = .方法(2)
                    Frm_针灸处方.Cmb方法3.Text = .方法(3)
                    Frm_针灸处方.Cmb方法4.Text = .方法(4)
                    Frm_针灸处方.Cmb方法5.Text = .方法(5)
                    Frm_针灸处方.Cmb方法6.Text = .方法(6)
                    Frm_针灸处方.Cmb方法7.Text = .方法(7)
                    Frm_针灸处方.Cmb方法8.Text = .方法(8)

                    '统计有几个诊断 是否显示 更多 诊断 按钮=True
                    Dim cou As Short
                    For Each Str As String In .穴位
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 8 Then
                        Frm_针灸处方.Cmd更多_针灸处方.Visible = True
                    End If
                End If
                '***************************************************
                Frm_针灸处方.Cmb留针时间.Text = .留针时间
                '*************功能锻炼**********************************
                Frm_针灸处方.Listbox_锻炼.Items.Clear()
                ' Identical to the new-layout exercise section: the list box is cleared first, and
                ' list mode starts at two entries.
                If .功能锻炼.Count - 1 > 1 Then
                    For i As Integer = 1 To .功能锻炼.Count - 1
                        gCln_功能锻炼.Add(.功能锻炼(i), .功能锻炼(i))
                        Frm_针灸处方.Listbox_锻炼.Items.Add(.功能锻炼(i))
                    Next
                    With Frm_针灸处方
                        .Controls.Add(.Listbox_锻炼)

                        Dim X As Single = .Cmb功能锻炼.Width * 0.9
                        With .Listbox_锻炼
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb功能锻炼.Left
                            .Height = X / 1.2
                            .Top = Frm_针灸处方.Cmb功能锻炼.Top - .Height
                        End With
                        .Cmb功能锻炼.Text = ""
                        .Cmd添加_锻炼.Visible = True
                    End With
                Else
                    Frm_针灸处方.Cmb功能锻炼.Text = .功能锻炼(1)

                    Dim cou As Short = 0
                    For Each Str As String In .功能锻炼
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 1 Then Frm_针灸处方.Cmd添加_锻炼.Visible = True
                End If
                '**********功能打印说明********************************************************
                gbln功能打印说明 = True

                For Each r As Object In Frm_针灸处方.CheckedListBox功能锻炼.CheckedIndices
                    Frm_针灸处方.CheckedListBox功能锻炼.SetItemChecked(r, False)
                Next
                '***************************************************
                If .其他治疗.Count - 1 > 4 Then
                    ' Identical to the new-layout other-treatment section, with list mode starting
                    ' at five entries.
                    For i As Integer = 1 To .其他治疗.Count - 1
                        gCln_其他治疗_更多.Add(.其他治疗(i), .其他治疗(i))
                        Frm_针灸处方.Listbox_其他治疗.Items.Add(.其他治疗(i))
                    Next
                    With Frm_针灸处方
                        .Cmb其他治疗1.Text = ""
                        .Cmb其他治疗2.Text = ""
                        .Cmb其他治疗3.Text = ""
                        .Cmb其他治疗4.Text = ""

                        .Cmb其他治疗2.Visible = False
                        .Cmb其他治疗3.Visible = False
                        .Cmb其他治疗4.Visible = False

                        Frm_针灸处方.Controls.Add(Frm_针灸处方.Listbox_其他治疗)

                        Dim X As Single = .Cmb其他治疗1.Width * 0.7
                        With .Listbox_其他治疗
                            .BackColor = Drawing.Color.PaleTurquoise
                            .Font = glstFont
                            .IntegralHeight = False '使最后一行可以显示一个字符的部分
                            .Width = X
                            .Left = Frm_针灸处方.Cmb其他治疗1.Left
                            .Height = X / 2
                            .Top = Frm_针灸处方.Cmb其他治疗1.Top - .Height
                        End With

                        .Cmd添加_其他治疗.Visible = True
                    End With
                Else
                    Frm_针灸处方.Cmb其他治疗1.Text = .其他治疗(1)
                    Frm_针灸处方.Cmb其他治疗2.Text = .其他治疗(2)
                    Frm_针灸处方.Cmb其他治疗3.Text = .其他治疗(3)
                    Frm_针灸处方.Cmb其他治疗4.Text = .其他治疗(4)

                    Dim cou As Short
                    For Each Str As String In .其他治疗
                        If Str <> "" Then cou += 1
                    Next

                    If cou = 4 Then
                        Frm_针灸处方.Cmd更多_其他治疗.Visible = True
                    End If
                End If

                '变量
                Frm_针灸处方.ChuFangJianStatusBar.Items(2).Text = New String(.费用)

            End With

        End If
        '*******************************************
        With Frm_针灸处方
            ' The form is brought forward, maximized and parented to the MDI window, and only then
            ' shown. The parent is therefore assigned before the form appears.
            .BringToFront()
            .WindowState = FormWindowState.Maximized
            .MdiParent = MDI_针灸
            .Show()
        End With
        ' The import flag is cleared only after the form is visible. Anything that runs during
        ' showing still sees the import as in progress.
        gbln_导入_no计算 = False

        ' After showing, every overflow list box is hidden, along with Listbox_开穴. The entries
        ' still sit in their list items and global collections, but none of these lists is visible
        ' when the function returns.
        With Frm_针灸处方
            '******"暂时取消 更多*****""
            If .Listbox_西医诊断.Visible Then
                .Listbox_西医诊断.Visible = False
            End If

            If .Listbox_西医诊断.Visible Then
                .Listbox_西医诊断.Visible = False
            End If

            If .Listbox_中医诊断.Visible Then
                .Listbox_中医诊断.Visible = False
            End If

            '##########################################################
            If .Listbox_锻炼.Visible Then
                .Listbox_锻炼.Visible = False
            End If
            If .Listbox_其他治疗.Visible Then
                .Listbox_其他治疗.Visible = False
            End If

            If .Listbox_开穴.Visible Then
                .Listbox_开穴.Visible = False
            End If

            If .Listbox_穴位方法.Visible Then
                .Listbox_穴位方法.Visible = False
            End If

        End With
' Shared exit point for the normal path and for the error handler's Resume.
exit_:
        Exit Function
err_:
        ' The log entry is the error description joined with Err.Erl, tagged with this function's
        ' location.
        WriteErr(Err.Description & Err.Erl, "病历处方模块：G_Structure_病历处方_导入")
        ' Clearing the flag here as well keeps an import failure from leaving automatic number
        ' calculation disabled afterwards.
        gbln_导入_no计算 = False
        ' Resume clears the error state and continues at exit_, so the function returns normally
        ' after logging.
        Resume exit_
    End Function

#End Region
End Module
