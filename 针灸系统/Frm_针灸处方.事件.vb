Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills each drop-down from gstr_医学数据 through CmbAddList, which leaves its result in the
    ''' shared garrCmbList, so each block reads that array right after its own CmbAddList call. It
    ''' then sets the doctor name, enables the MDI menu items that act on this form, and shows the
    ''' current opening point at once.
    ''' </summary>
    Private Sub Frm_针灸处方_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo Err_Handle
        Dim i As Integer
        Dim arr方法() As String
        Dim str明细 As String

        ' The key "针灸处方窗体" must match the one passed to ColMDICaptionRemove in
        ' Frm_针灸处方_FormClosed.
        Call ColMDICaptionAdd("针灸处方窗体")
        ' 控件按注册比例排列，每个窗体实例只做一次（字号是相乘的）。
        Call ControlWHTL()

        '西医诊断
        CmbAddList(gstr_医学数据.GstrName_西医诊断)
        ' Each Western diagnosis is added to all three rows, so the three combos offer the same
        ' choices in the same order.
        For i = 0 To UBound(garrCmbList) - 1
            Cmb西医诊断1.Items.Add(garrCmbList(i))
            Cmb西医诊断2.Items.Add(garrCmbList(i))
            Cmb西医诊断3.Items.Add(garrCmbList(i))
        Next

        '穴位方法，电针、拔罐、泻法之后接各自的明细
        CmbAddList(gstr_医学数据.GstrName_穴位方法)
        ' The loop below reads the method list through arr方法 rather than garrCmbList, keeping a
        ' reference to the array filled for 穴位方法 while the detail lookups run.
        arr方法 = garrCmbList
        For i = 0 To UBound(arr方法) - 1
            str明细 = arr方法(i)
            Cmb方法1.Items.Add(str明细)
            Cmb方法2.Items.Add(str明细)
            Cmb方法3.Items.Add(str明细)
            Cmb方法4.Items.Add(str明细)
            Cmb方法5.Items.Add(str明细)
            Cmb方法6.Items.Add(str明细)
            Cmb方法7.Items.Add(str明细)
            Cmb方法8.Items.Add(str明细)
            ' A method with details is followed directly by one "方法-明细" entry per comma-separated
            ' part. For example, if the details of 电针 were "X,Y", each of the eight combos would
            ' get 电针, 电针-X and 电针-Y in that order. A method whose details are empty gets only its
            ' own entry.
            If gstr_医学数据.Gstr_ListAdd_方法明细(arr方法(i)) <> "" Then
                For Each str As String In Split(gstr_医学数据.Gstr_ListAdd_方法明细(arr方法(i)), ",")
                    str明细 = arr方法(i) & "-" & str
                    Cmb方法1.Items.Add(str明细)
                    Cmb方法2.Items.Add(str明细)
                    Cmb方法3.Items.Add(str明细)
                    Cmb方法4.Items.Add(str明细)
                    Cmb方法5.Items.Add(str明细)
                    Cmb方法6.Items.Add(str明细)
                    Cmb方法7.Items.Add(str明细)
                    Cmb方法8.Items.Add(str明细)
                Next
            End If
        Next

        '功能锻炼：下拉框与多选框
        CmbAddList(gstr_医学数据.GstrName_功能锻炼)
        ' The drop-down and the checked list get the same exercise names, because Cmd添加_锻炼 takes
        ' entries from either one into gCln_功能锻炼.
        For i = 0 To UBound(garrCmbList) - 1
            Cmb功能锻炼.Items.Add(garrCmbList(i))
            CheckedListBox功能锻炼.Items.Add(garrCmbList(i))
        Next

        '其他治疗：由数据库‘其他治疗（费用）表’加载
        Call Cmb其他治疗_加载()

        ' 医生姓名由 MDI 启动时输入，空则显示占位“医生”。
        If gstrYiShenInputBox <> "" Then
            ' Status bar item 1 holds the doctor name. Item 0 holds the field tips that the Enter
            ' handlers write and MouseMove clears.
            ChuFangJianStatusBar.Items(1).Text = gstrYiShenInputBox
        Else
            ChuFangJianStatusBar.Items(1).Text = "医生"
        End If

        ' MDI 菜单中作用于本窗体的项随窗体打开而可用；口令登录时医生姓名由登录确定，保持锁定（MDI_针灸_Load）。
        MDI_针灸.MnuRefreshbox.Enabled = True
        MDI_针灸.MnuUpdateTemp.Enabled = True
        MDI_针灸.MnuPrintDayingyulan.Enabled = True
        If Not CBool(ZCIDNameShuJiuKu_getSetting("bln口令登录", False)) Then MDI_针灸.MnuYishenName.Enabled = True

        ' The Tick handler is called directly so the current opening point and its colour appear
        ' as soon as the form loads, not after the first timer interval.
        Call TimNow开穴_Tick(TimNow开穴, EventArgs.Empty)
        Call g控件_Enabled()
        ' Mono: a TextBox's own ContextMenu wins over its ContextMenuStrip (打印医嘱).
        Txt医嘱.ContextMenu = Nothing
        Me.Cursor = Cursors.Default
Exit_Handle:
        Exit Sub
Err_Handle:
        ' A failure is logged with its description, and the form keeps whatever was set before it.
        ' Resume Exit_Handle clears the error, so Load still returns normally.
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Frm_针灸处方_Load")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Undoes Load. The 更多 collections are emptied and the four MDI menu items are disabled.
    ''' MnuYishenName is disabled too, even if Load left it locked. The caption key added in Load is
    ''' then removed using the same text.
    ''' </summary>
    Private Sub Frm_针灸处方_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo Err_Handle
        ' 窗体再打开时列表是新的，集合也要从空开始。
        Call Cln_更多_集合清空()
        MDI_针灸.MnuRefreshbox.Enabled = False
        MDI_针灸.MnuUpdateTemp.Enabled = False
        MDI_针灸.MnuPrintDayingyulan.Enabled = False
        MDI_针灸.MnuYishenName.Enabled = False
        Call ColMDICaptionRemove("针灸处方窗体")
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Frm_针灸处方_FormClosed")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' 鼠标离开按钮、颜色标签回到窗体时，清除悬停写入的状态栏提示。
    ''' </summary>
    Private Sub Frm_针灸处方_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        On Error GoTo Err_Handle
        ' Only the first mouse move after a tip clears it. The flag keeps later moves over the
        ' form from rewriting the status bar on every event.
        If bn_StatusBar Then
            ChuFangJianStatusBar.Items(0).Text = ""
            bn_StatusBar = False
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Frm_针灸处方_MouseMove")
        Resume Exit_Handle
    End Sub

#Region "Enter"
    ''' <summary>
    ''' While gbln_导入_no计算 is True, the highlight and the tip are skipped, but Visible_Listbox_隐藏显示
    ''' still runs. Each plain field's Enter handler below follows this pattern with its own tip
    ''' text.
    ''' </summary>
    Private Sub Txt姓名_Enter(sender As Object, e As System.EventArgs) Handles Txt姓名.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt姓名)
            ChuFangJianStatusBar.Items(0).Text = "姓名：必须输入，临时保存时以姓名作为文件名。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt姓名_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb性别_Enter(sender As Object, e As System.EventArgs) Handles Cmb性别.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Cmb性别)
            ChuFangJianStatusBar.Items(0).Text = "性别：只能输入‘男’或‘女’，可从下拉框选择。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb性别_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt年龄_Enter(sender As Object, e As System.EventArgs) Handles Txt年龄.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt年龄)
            ChuFangJianStatusBar.Items(0).Text = "年龄：输入岁数。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt年龄_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt联系_Enter(sender As Object, e As System.EventArgs) Handles Txt联系.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt联系)
            ChuFangJianStatusBar.Items(0).Text = "联系(床位)：电话、住址或床位号。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt联系_Enter")
        Resume Exit_Handle
    End Sub

    ' 主诉、既往史、体格检查、辅助检查：离开时限为一行高，进入时按行数展开。
    Private Sub Txt主诉_Enter(sender As Object, e As System.EventArgs) Handles Txt主诉.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt主诉)
            ChuFangJianStatusBar.Items(0).Text = "主诉：患者主要症状（或体征）及持续时间。"
            ' Txt_Height runs only outside an import, so focus moves during an import do not
            ' expand these boxes.
            Txt_Height(Txt主诉)
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt主诉_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt既往史_Enter(sender As Object, e As System.EventArgs) Handles Txt既往史.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt既往史)
            ChuFangJianStatusBar.Items(0).Text = "既往史：既往疾病、手术、外伤及过敏史等。"
            Txt_Height(Txt既往史)
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt既往史_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt脉搏_Enter(sender As Object, e As System.EventArgs) Handles Txt脉搏.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt脉搏)
            ChuFangJianStatusBar.Items(0).Text = "脉搏：只能输入数字，并限定在0-280次/分钟之间。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt脉搏_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt体格检查_Enter(sender As Object, e As System.EventArgs) Handles Txt体格检查.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt体格检查)
            ChuFangJianStatusBar.Items(0).Text = "体格检查：望闻问切及专科检查所见。"
            Txt_Height(Txt体格检查)
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt体格检查_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt辅助检查_Enter(sender As Object, e As System.EventArgs) Handles Txt辅助检查.Enter
        On Error GoTo Err_Handle
        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt辅助检查)
            ChuFangJianStatusBar.Items(0).Text = "辅助检查：化验、X线、CT、MRI等检查结果。"
            Txt_Height(Txt辅助检查)
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt辅助检查_Enter")
        Resume Exit_Handle
    End Sub
#End Region

#Region "添加：更多之后，第一行的内容逐条加入更多集合和列表"
    ''' <summary>
    ''' A duplicate text makes gCln_中医诊断辩证_更多.Add raise an error. The handler then logs it and exits
    ''' before the list add, the clearing, the visibility call and the focus. The list and the
    ''' collection therefore keep the same entries.
    ''' </summary>
    Private Sub Cmd添加_中医诊断_Click(sender As Object, e As EventArgs) Handles Cmd添加_中医诊断.Click
        On Error GoTo ErrHwnd
        Dim str辩证 As String
        If Me.Cmb中医诊断1.Text <> "" Then
            ' 与更多相同：诊断-辩证，文本即键，重复则出错不加入。
            str辩证 = Me.Cmb中医诊断1.Text & "-" & Me.ComboBox辩证1.Text
            gCln_中医诊断辩证_更多.Add(str辩证, str辩证)
            Listbox_中医诊断.Items.Add(str辩证)
            Me.Cmb中医诊断1.Text = ""
            Me.ComboBox辩证1.Text = ""
        End If
        Call Visible_Listbox_隐藏显示("中医诊断", False, False)
        Me.Cmb中医诊断1.Focus()
ExitHwnd:
        Return
ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd添加_中医诊断_Click")
        Resume ExitHwnd
    End Sub

    Private Sub Cmd添加_西医诊断_Click(sender As Object, e As EventArgs) Handles Cmd添加_西医诊断.Click
        On Error GoTo ErrHwnd
        Dim str诊断 As String = Me.Cmb西医诊断1.Text
        If str诊断 <> "" Then
            ' As with the TCM rows, a repeated diagnosis raises on Add, which skips the list add
            ' and leaves the text in Cmb西医诊断1.
            gCln_西医诊断_更多.Add(str诊断, str诊断)
            Listbox_西医诊断.Items.Add(str诊断)
            Me.Cmb西医诊断1.Text = ""
        End If
        Call Visible_Listbox_隐藏显示("西医诊断", False, False)
        Me.Cmb西医诊断1.Focus()
ExitHwnd:
        Return
ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd添加_西医诊断_Click")
        Resume ExitHwnd
    End Sub

    Private Sub Cmd添加_针灸处方_Click(sender As Object, e As EventArgs) Handles Cmd添加_针灸处方.Click
        On Error GoTo ErrHwnd
        Dim str穴位 As String = Me.Cmb穴位1.Text
        Dim str方法 As String = Me.Cmb方法1.Text
        If str穴位 <> "" Then
            ' 方法以穴位为键，与更多相同。
            gCln_穴位_更多.Add(str穴位, str穴位)
            ' The method is stored even when empty, so both collections grow together and
            ' Listbox_穴位方法_Click can read them by the same position. If the acupoint is already a
            ' key, the first Add fails and nothing is stored.
            gCln_方法_更多.Add(str方法, str穴位)
            If str方法 <> "" Then
                ' Listbox_穴位方法_Click splits on the "*" separator to recover the acupoint key.
                Listbox_穴位方法.Items.Add(str穴位 & "*" & str方法)
            Else
                Listbox_穴位方法.Items.Add(str穴位)
            End If
            Me.Cmb穴位1.Text = ""
            Me.Cmb方法1.Text = ""
        End If
        Call Visible_Listbox_隐藏显示("穴位方法", False, True)
        Me.Cmb穴位1.Focus()
ExitHwnd:
        Return
ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd添加_针灸处方_Click")
        Resume ExitHwnd
    End Sub

    Private Sub Cmd添加_开穴_Click(sender As Object, e As EventArgs) Handles Cmd添加_开穴.Click
        On Error GoTo ErrHwnd
        Dim str开穴显示 As String
        ' 天和时都填了才加入；三个集合都以开穴显示文本为键。
        If Me.Txt天1.Text <> "" And Me.Txt时1.Text <> "" And Me.Lbl开穴显示1.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示1.Text
            ' If the display text is already a key, this first Add raises, so nothing is added to
            ' any collection or to the list.
            gCln_开穴天_更多.Add(Me.Txt天1.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时1.Text, str开穴显示)
            gCln_开穴显示_更多.Add(str开穴显示, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
            ' 下一天接着输入时辰。
            Me.Txt天1.Text = CInt(Me.Txt天1.Text) + 1
            Me.Txt时1.Text = ""
            Me.Lbl开穴显示1.Text = ""
        End If
        ' The fee total is recalculated on every click, including when the row was incomplete and
        ' nothing was added.
        Call Sum_费用()
        Call Visible_Listbox_隐藏显示("开穴", True, False)
        Me.Txt时1.Focus()
ExitHwnd:
        Return
ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd添加_开穴_Click")
        Resume ExitHwnd
    End Sub

    Private Sub Cmd添加_其他治疗_Click(sender As Object, e As EventArgs) Handles Cmd添加_其他治疗.Click
        On Error GoTo ErrHwnd
        Dim str治疗 As String = Trim(Me.Cmb其他治疗1.Text)
        If str治疗 <> "" Then
            gCln_其他治疗_更多.Add(str治疗, str治疗)
            Listbox_其他治疗.Items.Add(str治疗)
            Me.Cmb其他治疗1.Text = ""
        End If
        Call Sum_费用()
        Call Visible_Listbox_隐藏显示("其他治疗", False, True)
        Me.Cmb其他治疗1.Focus()
ExitHwnd:
        Return
ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd添加_其他治疗_Click")
        Resume ExitHwnd
    End Sub

    ''' <summary>
    ''' 功能锻炼只有一个框：下拉框文本与多选框中勾选的动作加入 gCln_功能锻炼 和锻炼列表（已有的不重复加入）。
    ''' </summary>
    Private Sub Cmd添加_锻炼_Click(sender As Object, e As EventArgs) Handles Cmd添加_锻炼.Click
        On Error GoTo ErrHwnd
        ' The overflow list is sized from the combo. A combo 200 wide gives a list 180 wide and
        ' 150 high, placed so that its bottom edge meets the combo's top.
        Me.Controls.Add(Listbox_锻炼)
        Dim intWidth As Single = CSng(Me.Cmb功能锻炼.Width * 0.9)
        With Listbox_锻炼
            .BackColor = Color.PaleTurquoise
            .Font = glstFont
            .IntegralHeight = False
            .Width = CInt(intWidth)
            .Left = Me.Cmb功能锻炼.Left
            .Height = CInt(intWidth / 1.2)
            .Top = Me.Cmb功能锻炼.Top - Listbox_锻炼.Height
            .BringToFront()
        End With

        Dim str锻炼 As String = Me.Cmb功能锻炼.Text
        ' Contains and Add both use the exercise text as the key, so an exercise already in the
        ' list is skipped instead of raising a duplicate-key error.
        If str锻炼 <> "" And Not gCln_功能锻炼.Contains(str锻炼) Then
            gCln_功能锻炼.Add(str锻炼, str锻炼)
            Listbox_锻炼.Items.Add(str锻炼)
        End If
        ' Checked items stay checked here. Clicking the button again with the same checks adds
        ' nothing new, because each one is already a key.
        For Each obj As Object In CheckedListBox功能锻炼.CheckedItems
            str锻炼 = obj.ToString
            If Not gCln_功能锻炼.Contains(str锻炼) Then
                gCln_功能锻炼.Add(str锻炼, str锻炼)
                Listbox_锻炼.Items.Add(str锻炼)
            End If
        Next
        Me.Cmb功能锻炼.Text = ""
        Call Visible_Listbox_隐藏显示("功能锻炼", True, False)
ExitHwnd:
        Return
ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd添加_锻炼_Click")
        Resume ExitHwnd
    End Sub
#End Region

    '其他治疗-更多
    Private Sub Cmd更多_其他治疗_Click(sender As Object, e As EventArgs) Handles Cmd更多_其他治疗.Click
        On Error GoTo ErrHwnd

        Me.Controls.Add(Listbox_其他治疗)

        ' A combo 200 wide gives a list 140 wide and 70 high, sitting directly above the combo.
        Dim intWidth As Single = CSng(Me.Cmb其他治疗1.Width * 0.7)
        With Listbox_其他治疗
            .BackColor = Color.PaleTurquoise
            .Font = glstFont
            .IntegralHeight = False
            .Width = CInt(intWidth)

            .Left = Me.Cmb其他治疗1.Left
            .Height = CInt(intWidth / 2)
            .Top = Me.Cmb其他治疗1.Top - Listbox_其他治疗.Height

            .BringToFront()
        End With

        Dim str治疗1, str治疗2, str治疗3, str治疗4 As String
        str治疗1 = Trim(Me.Cmb其他治疗1.Text)
        str治疗2 = Trim(Me.Cmb其他治疗2.Text)
        str治疗3 = Trim(Me.Cmb其他治疗3.Text)
        str治疗4 = Trim(Me.Cmb其他治疗4.Text)

        ' 文本即键：Listbox_其他治疗_Click 按文本移除。
        gCln_其他治疗_更多.Add(str治疗1, str治疗1)
        ' All four rows are added whether they are filled or not, and Trim turns a blank row into
        ' the key "". Two blank rows therefore give a duplicate key, which raises an error and
        ' skips everything after the failing Add.
        gCln_其他治疗_更多.Add(str治疗2, str治疗2)
        gCln_其他治疗_更多.Add(str治疗3, str治疗3)
        gCln_其他治疗_更多.Add(str治疗4, str治疗4)

        Listbox_其他治疗.Items.Add(str治疗1)
        Listbox_其他治疗.Items.Add(str治疗2)
        Listbox_其他治疗.Items.Add(str治疗3)
        Listbox_其他治疗.Items.Add(str治疗4)

        Me.Cmb其他治疗1.Text = ""
        Me.Cmb其他治疗2.Text = ""
        Me.Cmb其他治疗3.Text = ""
        Me.Cmb其他治疗4.Text = ""

        ' Rows 2 to 4 are hidden and the add button takes the place of 更多, so later entries go one
        ' at a time through Cmd添加_其他治疗_Click. Listbox_其他治疗_Click reverses these settings.
        Me.Cmb其他治疗2.Visible = False
        Me.Cmb其他治疗3.Visible = False
        Me.Cmb其他治疗4.Visible = False
        Me.Cmd添加_其他治疗.Visible = True
        Me.Cmd更多_其他治疗.Visible = False

        Call Visible_Listbox_隐藏显示("其他治疗", False, True)

        Me.Cmb其他治疗1.Focus()

ExitHwnd:
        Return

ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd更多_其他治疗_Click")
        Resume ExitHwnd
    End Sub

    ''' <summary>
    ''' 每分钟：当前时辰的开穴写入 lblNow开穴，时辰内每十五分钟的颜色写入顶栏 lblColorKaiXie。
    ''' </summary>
    Private Sub TimNow开穴_Tick(sender As Object, e As EventArgs) Handles TimNow开穴.Tick
        On Error GoTo Err_Handle
        ' 其他计算会把日期改成疗程日，当前开穴按今天计算；GNow开穴 先算出时辰起点，颜色随后按它取。
        myclsKaiXie_Color.Dat长时间_真太阳 = Today()
        lblNow开穴.Text = "当前开穴：" & myclsKaiXie_Color.GNow开穴()
        ' GNow开穴背景_Color returns an OLE colour value, which ColorTranslator.FromOle turns into a
        ' Color. The scrolling label copies it so that both show the same colour.
        lblColorKaiXie.BackColor = ColorTranslator.FromOle(myclsKaiXie_Color.GNow开穴背景_Color())
        lblNow开穴.BackColor = lblColorKaiXie.BackColor
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：TimNow开穴_Tick")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' 当前开穴在顶栏上自右向左滚动，移出左边后从右边重新进入。
    ''' </summary>
    Private Sub timMove_Tick(sender As Object, e As EventArgs) Handles timMove.Tick
        On Error GoTo Err_Handle
        With lblNow开穴
            ' The label moves one pixel per timMove tick, so that timer's interval sets the scroll
            ' speed. For example, a label 300 wide at Left -301 has fully left the view, so it
            ' jumps to Left = ClientSize.Width.
            If .Left + .Width < 0 Then
                .Left = Me.ClientSize.Width
            Else
                .Left = .Left - 1
            End If
        End With
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：timMove_Tick")
        Resume Exit_Handle
    End Sub

#Region "更多 list clicks"
    ' As Listbox_其他治疗_Click: with no more entries than rows, all go back to the rows by position;
    ' otherwise the clicked one goes to row 1 and leaves the list and its collections.
    Private Sub Listbox_中医诊断_Click(sender As Object, e As EventArgs) Handles Listbox_中医诊断.Click
        On Error GoTo err_
        Dim str As String = Listbox_中医诊断.SelectedItem
        If str <> "" Then
            ' The loop runs over the collection count. With two entries, rows 1 and 2 are filled
            ' and row 3 keeps its current text.
            If Listbox_中医诊断.Items.Count <= 3 Then
                Dim arr诊断() As ComboBox = {Cmb中医诊断1, Cmb中医诊断2, Cmb中医诊断3}
                Dim arr辩证() As ComboBox = {ComboBox辩证1, ComboBox辩证2, ComboBox辩证3}
                For i As Integer = 1 To gCln_中医诊断辩证_更多.Count
                    ' Split needs a "-" in each entry, and Cmd添加_中医诊断_Click inserts one. For
                    ' "A-B", the diagnosis is "A" and the syndrome is "B".
                    arr诊断(i - 1).Text = Split(gCln_中医诊断辩证_更多(i), "-")(0)
                    arr辩证(i - 1).Text = Split(gCln_中医诊断辩证_更多(i), "-")(1)
                Next
                Cmb中医诊断2.Visible = True
                Cmb中医诊断3.Visible = True
                ComboBox辩证2.Visible = True
                ComboBox辩证3.Visible = True
                Listbox_中医诊断.Visible = False
                Cmd更多_中医诊断.Visible = True
                Cmd添加_中医诊断.Visible = False
                ' Clearing comes after the rows are filled, because the loop reads the collection
                ' by position.
                gCln_中医诊断辩证_更多.Clear()
                Listbox_中医诊断.Items.Clear()
            Else
                Cmb中医诊断1.Text = Split(str, "-")(0)
                ComboBox辩证1.Text = Split(str, "-")(1)
                ' The entry text is its own key, so removing by str takes out exactly the clicked
                ' entry.
                gCln_中医诊断辩证_更多.Remove(str)
                Listbox_中医诊断.Items.Remove(str)
            End If
        End If
exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Listbox_中医诊断_Click")
        Resume exit_
    End Sub

    Private Sub Listbox_西医诊断_Click(sender As Object, e As EventArgs) Handles Listbox_西医诊断.Click
        On Error GoTo err_
        Dim str As String = Listbox_西医诊断.SelectedItem
        If str <> "" Then
            ' This is the same collapse as the TCM list, with one combo per row and no split.
            If Listbox_西医诊断.Items.Count <= 3 Then
                Dim arr诊断() As ComboBox = {Cmb西医诊断1, Cmb西医诊断2, Cmb西医诊断3}
                For i As Integer = 1 To gCln_西医诊断_更多.Count
                    arr诊断(i - 1).Text = gCln_西医诊断_更多(i)
                Next
                Cmb西医诊断2.Visible = True
                Cmb西医诊断3.Visible = True
                Listbox_西医诊断.Visible = False
                Cmd更多_西医诊断.Visible = True
                Cmd添加_西医诊断.Visible = False
                gCln_西医诊断_更多.Clear()
                Listbox_西医诊断.Items.Clear()
            Else
                Cmb西医诊断1.Text = str
                gCln_西医诊断_更多.Remove(str)
                Listbox_西医诊断.Items.Remove(str)
            End If
        End If
exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Listbox_西医诊断_Click")
        Resume exit_
    End Sub

    ''' <summary>
    ''' Entries are "穴位*方法" or the point alone; both collections are keyed by the point.
    ''' </summary>
    Private Sub Listbox_穴位方法_Click(sender As Object, e As EventArgs) Handles Listbox_穴位方法.Click
        On Error GoTo err_
        Dim str As String = Listbox_穴位方法.SelectedItem
        If str <> "" Then
            Dim arr穴位() As ComboBox = {Cmb穴位1, Cmb穴位2, Cmb穴位3, Cmb穴位4, Cmb穴位5, Cmb穴位6, Cmb穴位7, Cmb穴位8}
            Dim arr方法() As ComboBox = {Cmb方法1, Cmb方法2, Cmb方法3, Cmb方法4, Cmb方法5, Cmb方法6, Cmb方法7, Cmb方法8}
            ' Rows beyond the collection count keep their text, but all eight rows are made
            ' visible. For example, with five entries rows 6 to 8 are shown unchanged.
            If Listbox_穴位方法.Items.Count <= 8 Then
                For i As Integer = 0 To 7
                    If i < gCln_穴位_更多.Count Then
                        arr穴位(i).Text = gCln_穴位_更多(i + 1)
                        arr方法(i).Text = gCln_方法_更多(i + 1)
                    End If
                    arr穴位(i).Visible = True
                    arr方法(i).Visible = True
                Next
                Listbox_穴位方法.Visible = False
                Cmd更多_针灸处方.Visible = True
                Cmd添加_针灸处方.Visible = False
                gCln_穴位_更多.Clear()
                gCln_方法_更多.Clear()
                Listbox_穴位方法.Items.Clear()
            Else
                ' For "合谷*电针" the key is "合谷". An entry stored without a method has no "*", so
                ' Split returns the whole text.
                Dim str穴位 As String = Split(str, "*")(0)
                Cmb穴位1.Text = str穴位
                ' The method is read from the collection by the acupoint key rather than from the
                ' entry text, so it comes back empty for entries added without a method.
                Cmb方法1.Text = gCln_方法_更多(str穴位)
                gCln_穴位_更多.Remove(str穴位)
                gCln_方法_更多.Remove(str穴位)
                Listbox_穴位方法.Items.Remove(str)
            End If
        End If
exit_:
        Exit Sub
err_:
        WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Listbox_穴位方法_Click")
        Resume exit_
    End Sub
#End Region
End Class
