' Event handlers for the acupuncture prescription form: text-change relays, the command buttons,
' and four "more" buttons that move filled-in entry rows into a pop-up list box. The seven
' start-point labels all forward to Lbl开穴显示_TextChanged, and the four other-treatment combos all
' forward to Cmb其他治疗_TextChanged, so each group reacts to a change in one place. Each "more"
' handler follows the same order: it adds its list box to the form and sizes it from an anchor
' control, copies each row into shared module-level collections and the list, clears the rows, and
' hides all but the first. It then swaps the more button for the add button and calls
' Visible_Listbox_隐藏显示. Every handler uses On Error GoTo, so a failure is written through WriteErr
' with the handler's name and then swallowed at the exit label instead of reaching the caller.
Imports vb = Microsoft.VisualBasic
Imports System.Math

Imports STD = 中医电子病历系统.frm电子病历系统
Imports 中医电子病历系统
Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Labels 1 to 7 each relay to the same shared method, so a change to any one label, including
    ''' a change made in code, runs the whole shared update.
    ''' </summary>
    Private Sub Lbl开穴显示1_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示1.TextChanged
        ' An error raised inside the shared method lands here and is logged under this handler's
        ' name, so the log shows which label started it.
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示1_TextChanged")
        Resume ExitHwnd

    End Sub

    Private Sub Lbl开穴显示2_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示2.TextChanged
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示2_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Lbl开穴显示3_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示3.TextChanged
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示3_TextChanged")
        Resume ExitHwnd

    End Sub

    Private Sub Lbl开穴显示4_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示4.TextChanged
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示4_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Lbl开穴显示5_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示5.TextChanged
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示5_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Lbl开穴显示6_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示6.TextChanged
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示6_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Lbl开穴显示7_TextChanged(sender As Object, e As EventArgs) Handles Lbl开穴显示7.TextChanged
        On Error GoTo ErrHwnd

        call Lbl开穴显示_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Lbl开穴显示7_TextChanged")
        Resume ExitHwnd
    End Sub

    ''' <summary>
    ''' The four other-treatment combos share Cmb其他治疗_TextChanged in the same way the start-point
    ''' labels share theirs.
    ''' </summary>
    Private Sub Cmb其他治疗1_TextChanged(sender As Object, e As EventArgs) Handles Cmb其他治疗1.TextChanged
        On Error GoTo ErrHwnd

        call Cmb其他治疗_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmb其他治疗1_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Cmb其他治疗2_TextChanged(sender As Object, e As EventArgs) Handles Cmb其他治疗2.TextChanged
        On Error GoTo ErrHwnd

        call Cmb其他治疗_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmb其他治疗2_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Cmb其他治疗3_TextChanged(sender As Object, e As EventArgs) Handles Cmb其他治疗3.TextChanged
        On Error GoTo ErrHwnd

        call Cmb其他治疗_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmb其他治疗3_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Cmb其他治疗4_TextChanged(sender As Object, e As EventArgs) Handles Cmb其他治疗4.TextChanged
        On Error GoTo ErrHwnd

        call Cmb其他治疗_TextChanged()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmb其他治疗4_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Txt操作_TextChanged(sender As Object, e As EventArgs) Handles Txt操作.TextChanged
        On Error GoTo ErrHwnd

        ' While the global flag gblnHeight_医嘱操作_诊断加载 is True, typing leaves the box at its current
        ' height; Txt医嘱 follows the same rule.
        If gblnHeight_医嘱操作_诊断加载 = False Then
            call Txt_Height(Me.Txt操作)
        End If


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Txt操作_TextChanged")
        Resume ExitHwnd
    End Sub

    Private Sub Txt医嘱_TextChanged(sender As Object, e As EventArgs) Handles Txt医嘱.TextChanged
        On Error GoTo ErrHwnd

        If gblnHeight_医嘱操作_诊断加载 = False Then
            call Txt_Height(Me.Txt医嘱)
        End If


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Txt医嘱_TextChanged")
        Resume ExitHwnd
    End Sub
    Private Sub Cmd_新建病历_Click(sender As Object, e As EventArgs) Handles Cmd_新建病历.Click
        On Error GoTo ErrHwnd

        ' A new record only resets the form through Refresh_针灸处方窗体; nothing is saved first.
        Refresh_针灸处方窗体()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd_新建病历_Click")
        Resume ExitHwnd

    End Sub

    Private Sub Cmd_临时保存_Click(sender As Object, e As EventArgs) Handles Cmd_临时保存.Click
        On Error GoTo ErrHwnd

        ' Only an exactly empty name blocks the save, so a name made only of spaces passes.
        If Me.Txt姓名.text = "" Then
            MsgBox("必须输入姓名", , "姓名")
            Exit Sub
        End If
        ' The record structure is filled from the form before TempSave_临时保存病历 runs, so the
        ' temporary save writes the current screen and not older data.
        call G_Structure_病历处方_数据()

        call TempSave_临时保存病历()

        call Visible_Listbox_隐藏显示("", True, False)


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd_临时保存_Click")
        Resume ExitHwnd

    End Sub

    Private Sub Cmd_打印预览_Click(sender As Object, e As EventArgs) Handles Cmd_打印预览.Click
        On Error GoTo ErrHwnd

        '置保存打印标记为不打印不保存  20180903

        gbln_打印保存 = False
        治疗类型_选择()

        ' The print flag is cleared and 治疗类型_选择 runs before the preview opens, so the preview is
        ' built with the flag False. ShowDialog blocks, so the list boxes are hidden only after
        ' the preview closes.
        Pdlg_打印预览.WindowState = FormWindowState.Maximized
        Pdlg_打印预览.ShowDialog()


        call Visible_Listbox_隐藏显示("", True, False)


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd_打印预览_Click")
        Resume ExitHwnd

    End Sub

    Private Sub Cmd_设置_Click(sender As Object, e As EventArgs) Handles Cmd_设置.Click
        On Error GoTo ErrHwnd

        ' Opens the page-content dialog modally; nothing on the form is refreshed after it closes.
        Dlg_打印页面内容.ShowDialog()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd_设置_Click")
        Resume ExitHwnd
    End Sub


    '更多_中医诊断  20170805
    Private Sub Cmd更多_中医诊断_Click(sender As Object, e As EventArgs) Handles Cmd更多_中医诊断.Click
        On Error GoTo ErrHwnd

        Me.Controls.Add(Listbox_中医诊断)

        ' The list box is 0.9 times the combo's width and half that high, and its top is set so
        ' its bottom edge meets the combo. For example, a 200-wide combo gives a 180 by 90 list
        ' box that starts 90 above the combo.
        Dim intWidth As Single = CSng(Me.Cmb中医诊断1.Width * 0.9)
        With Listbox_中医诊断
            .BackColor = Color.PaleTurquoise
            .Font = glstFont
            .IntegralHeight = False
            .Width = CInt(intWidth)

            .Left = Me.Cmb中医诊断1.Left
            .Height = CInt(intWidth / 2)
            .Top = Me.Cmb中医诊断1.Top - Listbox_中医诊断.Height

            .BringToFront()
        End With


        Dim str辩证1 As String
        Dim str辩证2 As String
        Dim str辩证3 As String

        ' Each entry joins the diagnosis and syndrome texts with "-", so a row left blank still
        ' becomes "-". For example, texts A and B give "A-B".
        str辩证1 = Me.Cmb中医诊断1.Text & "-" & Me.ComboBox辩证1.Text
        str辩证2 = Me.Cmb中医诊断2.Text & "-" & Me.ComboBox辩证2.Text
        str辩证3 = Me.Cmb中医诊断3.Text & "-" & Me.ComboBox辩证3.Text

        ' Each text is also its own key. This collection is never cleared here. A pair already
        ' held, from this click or an earlier one, is not added to it again.
        If Not gCln_中医诊断辩证_更多.Contains(str辩证1) Then gCln_中医诊断辩证_更多.Add(str辩证1, str辩证1)
        If Not gCln_中医诊断辩证_更多.Contains(str辩证2) Then gCln_中医诊断辩证_更多.Add(str辩证2, str辩证2)
        If Not gCln_中医诊断辩证_更多.Contains(str辩证3) Then gCln_中医诊断辩证_更多.Add(str辩证3, str辩证3)

        ' The list box gets all three texts every time, including "-" for blank rows and repeats,
        ' while the collection holds each text once. The two can therefore differ in count.
        Listbox_中医诊断.Items.Add(str辩证1)
        Listbox_中医诊断.Items.Add(str辩证2)
        Listbox_中医诊断.Items.Add(str辩证3)

        ' Both combo sets are cleared before rows 2 and 3 are hidden, so only row 1 stays open for
        ' the next entry, with the add button shown in place of this one.
        Me.Cmb中医诊断1.Text = ""
        Me.Cmb中医诊断2.Text = ""
        Me.Cmb中医诊断3.Text = ""

        Me.ComboBox辩证1.Text = ""
        Me.ComboBox辩证2.Text = ""
        Me.ComboBox辩证3.Text = ""


        Me.Cmb中医诊断2.Visible = False
        Me.Cmb中医诊断3.Visible = False
        Me.ComboBox辩证2.Visible = False
        Me.ComboBox辩证3.Visible = False
        Me.Cmd添加_中医诊断.Visible = True
        Me.Cmd更多_中医诊断.Visible = False

        Call Visible_Listbox_隐藏显示("中医诊断", False, False)

        Me.Cmb中医诊断1.Focus()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd更多_中医诊断_Click")
        Resume ExitHwnd
    End Sub


    '更多_西医诊断  20170805
    Private Sub Cmd更多_西医诊断_Click(sender As Object, e As EventArgs) Handles Cmd更多_西医诊断.Click
        On Error GoTo ErrHwnd

        Me.Controls.Add(Listbox_西医诊断)

        ' Same geometry as the TCM list: 0.9 times the combo's width, half that high, and placed
        ' directly above the first Western combo.
        Dim intWidth As Single = CSng(Me.Cmb西医诊断1.Width * 0.9)
        With Listbox_西医诊断
            .BackColor = Color.PaleTurquoise
            .Font = glstFont
            .IntegralHeight = False
            .Width = CInt(intWidth)

            .Left = Me.Cmb西医诊断1.Left
            .Height = CInt(intWidth / 2)
            .Top = Me.Cmb西医诊断1.Top - Listbox_西医诊断.Height

            .BringToFront()
        End With


        Dim str辩证1 As String
        Dim str辩证2 As String
        Dim str辩证3 As String

        ' Western rows carry only the diagnosis text, with no syndrome part, so an empty row adds
        ' an empty string to the list.
        str辩证1 = Me.Cmb西医诊断1.Text
        str辩证2 = Me.Cmb西医诊断2.Text
        str辩证3 = Me.Cmb西医诊断3.Text

        ' Same rule as the TCM diagnoses: the key is the text itself, so a repeated text, including
        ' two empty combos, is added to the collection once.
        If Not gCln_西医诊断_更多.Contains(str辩证1) Then gCln_西医诊断_更多.Add(str辩证1, str辩证1)
        If Not gCln_西医诊断_更多.Contains(str辩证2) Then gCln_西医诊断_更多.Add(str辩证2, str辩证2)
        If Not gCln_西医诊断_更多.Contains(str辩证3) Then gCln_西医诊断_更多.Add(str辩证3, str辩证3)

        Listbox_西医诊断.Items.Add(str辩证1)
        Listbox_西医诊断.Items.Add(str辩证2)
        Listbox_西医诊断.Items.Add(str辩证3)

        Me.Cmb西医诊断1.Text = ""
        Me.Cmb西医诊断2.Text = ""
        Me.Cmb西医诊断3.Text = ""

        Me.Cmb西医诊断2.Visible = False
        Me.Cmb西医诊断3.Visible = False
        Me.Cmd添加_西医诊断.Visible = True
        Me.Cmd更多_西医诊断.Visible = False

        Call Visible_Listbox_隐藏显示("西医诊断", False, False)


        Me.Cmb西医诊断1.Focus()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd更多_西医诊断_Click")
        Resume ExitHwnd
    End Sub


    '针灸处方  更多  20170805
    Private Sub Cmd更多_针灸处方_Click(sender As Object, e As EventArgs) Handles Cmd更多_针灸处方.Click
        On Error GoTo ErrHwnd

        Me.Controls.Add(Listbox_穴位方法)

        ' This list is larger than its anchor: 1.5 times the acupoint combo's width and 1.5 times
        ' that again in height. A 100-wide combo gives 150 by 225, with the list's top 225 above
        ' the combo.
        Dim intWidth As Single = CSng(Me.Cmb穴位1.Width * 1.5)
        With Listbox_穴位方法
            .BackColor = Color.PaleTurquoise
            .Font = glstFont
            .IntegralHeight = False
            .Width = CInt(intWidth)

            .Left = Me.Cmb穴位1.Left
            .Height = CInt(intWidth * 1.5)
            .Top = Me.Cmb穴位1.Top - Listbox_穴位方法.Height

            .BringToFront()
        End With

        Dim str穴位1, str穴位2, str穴位3, str穴位4, str穴位5, str穴位6, str穴位7, str穴位8 As String
        Dim str方法1, str方法2, str方法3, str方法4, str方法5, str方法6, str方法7, str方法8 As String

        str穴位1 = Me.Cmb穴位1.Text
        str穴位2 = Me.Cmb穴位2.Text
        str穴位3 = Me.Cmb穴位3.Text
        str穴位4 = Me.Cmb穴位4.Text
        str穴位5 = Me.Cmb穴位5.Text
        str穴位6 = Me.Cmb穴位6.Text
        str穴位7 = Me.Cmb穴位7.Text
        str穴位8 = Me.Cmb穴位8.Text

        str方法1 = Me.Cmb方法1.Text
        str方法2 = Me.Cmb方法2.Text
        str方法3 = Me.Cmb方法3.Text
        str方法4 = Me.Cmb方法4.Text
        str方法5 = Me.Cmb方法5.Text
        str方法6 = Me.Cmb方法6.Text
        str方法7 = Me.Cmb方法7.Text
        str方法8 = Me.Cmb方法8.Text

        ' Eight rows are stored keyed by their own text; empty rows all share the key "", so only
        ' the first empty one is added.
        If Not gCln_穴位_更多.Contains(str穴位1) Then gCln_穴位_更多.Add(str穴位1, str穴位1)
        If Not gCln_穴位_更多.Contains(str穴位2) Then gCln_穴位_更多.Add(str穴位2, str穴位2)
        If Not gCln_穴位_更多.Contains(str穴位3) Then gCln_穴位_更多.Add(str穴位3, str穴位3)
        If Not gCln_穴位_更多.Contains(str穴位4) Then gCln_穴位_更多.Add(str穴位4, str穴位4)
        If Not gCln_穴位_更多.Contains(str穴位5) Then gCln_穴位_更多.Add(str穴位5, str穴位5)
        If Not gCln_穴位_更多.Contains(str穴位6) Then gCln_穴位_更多.Add(str穴位6, str穴位6)
        If Not gCln_穴位_更多.Contains(str穴位7) Then gCln_穴位_更多.Add(str穴位7, str穴位7)
        If Not gCln_穴位_更多.Contains(str穴位8) Then gCln_穴位_更多.Add(str穴位8, str穴位8)

        ' The method is keyed by its acupoint text, so a method is found by its point. An acupoint
        ' text already held keeps its first method.
        If Not gCln_方法_更多.Contains(str穴位1) Then gCln_方法_更多.Add(str方法1, str穴位1)
        If Not gCln_方法_更多.Contains(str穴位2) Then gCln_方法_更多.Add(str方法2, str穴位2)
        If Not gCln_方法_更多.Contains(str穴位3) Then gCln_方法_更多.Add(str方法3, str穴位3)
        If Not gCln_方法_更多.Contains(str穴位4) Then gCln_方法_更多.Add(str方法4, str穴位4)
        If Not gCln_方法_更多.Contains(str穴位5) Then gCln_方法_更多.Add(str方法5, str穴位5)
        If Not gCln_方法_更多.Contains(str穴位6) Then gCln_方法_更多.Add(str方法6, str穴位6)
        If Not gCln_方法_更多.Contains(str穴位7) Then gCln_方法_更多.Add(str方法7, str穴位7)
        If Not gCln_方法_更多.Contains(str穴位8) Then gCln_方法_更多.Add(str方法8, str穴位8)

        ' A row with a method becomes "point*method", and a row without one becomes the point
        ' alone. For example, point X with method Y gives "X*Y". Every row is listed, empty ones
        ' too.
        If str方法1 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位1 & "*" & str方法1)
        Else
            Listbox_穴位方法.Items.Add(str穴位1)
        End If
        If str方法2 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位2 & "*" & str方法2)
        Else
            Listbox_穴位方法.Items.Add(str穴位2)
        End If

        If str方法3 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位3 & "*" & str方法3)
        Else
            Listbox_穴位方法.Items.Add(str穴位3)
        End If
        If str方法4 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位4 & "*" & str方法4)
        Else
            Listbox_穴位方法.Items.Add(str穴位4)
        End If

        If str方法5 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位5 & "*" & str方法5)
        Else
            Listbox_穴位方法.Items.Add(str穴位5)
        End If

        If str方法6 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位6 & "*" & str方法6)
        Else
            Listbox_穴位方法.Items.Add(str穴位6)
        End If

        If str方法7 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位7 & "*" & str方法7)
        Else
            Listbox_穴位方法.Items.Add(str穴位7)
        End If

        If str方法8 <> "" Then
            Listbox_穴位方法.Items.Add(str穴位8 & "*" & str方法8)
        Else
            Listbox_穴位方法.Items.Add(str穴位8)
        End If



        ' All sixteen combos are cleared, and then rows 2 to 8 are hidden, leaving only row 1
        ' visible for new input.
        Me.Cmb穴位1.Text = ""
        Me.Cmb穴位2.Text = ""
        Me.Cmb穴位3.Text = ""
        Me.Cmb穴位4.Text = ""
        Me.Cmb穴位5.Text = ""
        Me.Cmb穴位6.Text = ""
        Me.Cmb穴位7.Text = ""
        Me.Cmb穴位8.Text = ""

        Me.Cmb方法1.Text = ""
        Me.Cmb方法2.Text = ""
        Me.Cmb方法3.Text = ""
        Me.Cmb方法4.Text = ""
        Me.Cmb方法5.Text = ""
        Me.Cmb方法6.Text = ""
        Me.Cmb方法7.Text = ""
        Me.Cmb方法8.Text = ""


        Me.Cmb穴位2.Visible = False
        Me.Cmb穴位3.Visible = False
        Me.Cmb穴位4.Visible = False
        Me.Cmb穴位5.Visible = False
        Me.Cmb穴位6.Visible = False
        Me.Cmb穴位7.Visible = False
        Me.Cmb穴位8.Visible = False
        Me.Cmb方法2.Visible = False
        Me.Cmb方法3.Visible = False
        Me.Cmb方法4.Visible = False
        Me.Cmb方法5.Visible = False
        Me.Cmb方法6.Visible = False
        Me.Cmb方法7.Visible = False
        Me.Cmb方法8.Visible = False

        ' The add button replaces the more button, so this handler cannot run again until that
        ' button is shown.
        Me.Cmd添加_针灸处方.Visible = True
        Me.Cmd更多_针灸处方.Visible = False

        Call Visible_Listbox_隐藏显示("穴位方法", False, False)

        Me.Cmb穴位1.Focus()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd更多_针灸处方_Click")
        Resume ExitHwnd
    End Sub


    '开穴-更多
    Private Sub Cmd更多_开穴_Click(sender As Object, e As EventArgs) Handles Cmd更多_开穴.Click
        On Error GoTo ErrHwnd

        Me.Controls.Add(Listbox_开穴)

        ' The start-point list takes the size and top of Rich_参考文本 but sits 5 pixels to the right
        ' of Cmd添加_开穴, not above a combo as the other lists do.
        Dim intWidth As Single = CSng(Me.Rich_参考文本.Width)
        With Listbox_开穴
            .BackColor = Color.PaleTurquoise
            .Font = glstFont
            .IntegralHeight = False
            .Width = CInt(Me.Rich_参考文本.Width)


            .Left = Me.Cmd添加_开穴.Left + Me.Cmd添加_开穴.Width + 5

            .Top = Me.Rich_参考文本.Top

            .Height = CInt(Me.Rich_参考文本.Height)

            .BringToFront()
        End With

        Dim str开穴显示 As String

        ' Unlike the other "more" handlers, these three collections and the list are emptied
        ' first, so after each click they hold only the rows moved by that click.
        gCln_开穴天_更多.Clear()
        gCln_开穴时_更多.Clear()
        gCln_开穴显示_更多.Clear()
        Listbox_开穴.Items.Clear()

        ' A row moves only when both its day and hour are filled. The row's display text is the
        ' key in all three collections, so two rows with the same display text make the second Add
        ' raise an error. The handler then logs and exits with no row cleared.
        If Me.Txt天1.Text <> "" And Me.Txt时1.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示1.Text
            gCln_开穴天_更多.Add(Me.Txt天1.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时1.Text, str开穴显示)
            gCln_开穴显示_更多.Add(str开穴显示, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If

        If Me.Txt天2.Text <> "" And Me.Txt时2.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示2.Text
            gCln_开穴天_更多.Add(Me.Txt天2.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时2.Text, str开穴显示)
            gCln_开穴显示_更多.Add(Me.Lbl开穴显示2.Text, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If

        If Me.Txt天3.Text <> "" And Me.Txt时3.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示3.Text
            gCln_开穴天_更多.Add(Me.Txt天3.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时3.Text, str开穴显示)
            gCln_开穴显示_更多.Add(Me.Lbl开穴显示3.Text, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If

        If Me.Txt天4.Text <> "" And Me.Txt时4.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示4.Text
            gCln_开穴天_更多.Add(Me.Txt天4.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时4.Text, str开穴显示)
            gCln_开穴显示_更多.Add(Me.Lbl开穴显示4.Text, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If

        If Me.Txt天5.Text <> "" And Me.Txt时5.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示5.Text
            gCln_开穴天_更多.Add(Me.Txt天5.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时5.Text, str开穴显示)
            gCln_开穴显示_更多.Add(Me.Lbl开穴显示5.Text, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If

        If Me.Txt天6.Text <> "" And Me.Txt时6.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示6.Text
            gCln_开穴天_更多.Add(Me.Txt天6.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时6.Text, str开穴显示)
            gCln_开穴显示_更多.Add(Me.Lbl开穴显示6.Text, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If
        ' Row 7 is the last one; the rows are checked in order 1 to 7, so the collections' last
        ' item is the highest-numbered complete row.
        If Me.Txt天7.Text <> "" And Me.Txt时7.Text <> "" Then
            str开穴显示 = Me.Lbl开穴显示7.Text
            gCln_开穴天_更多.Add(Me.Txt天7.Text, str开穴显示)
            gCln_开穴时_更多.Add(Me.Txt时7.Text, str开穴显示)
            gCln_开穴显示_更多.Add(Me.Lbl开穴显示7.Text, str开穴显示)
            Listbox_开穴.Items.Add(str开穴显示)
        End If

        ' Day numbering continues from the last row moved. For example, Txt天7 "7" makes Txt天1 "8",
        ' and with row 7 empty Txt天6 "6" makes it "7".
        Me.Txt天1.Text = gCln_开穴天_更多(gCln_开穴天_更多.Count) + 1

        ' Reached only if the day numbering above succeeded. With no complete row, Count is 0 and
        ' item 0 does not exist in a 1-based Collection, and a day text that is not a number
        ' cannot take "+ 1". In both cases the error path leaves every row unchanged.
        Me.Txt天2.Text = ""
        Me.Txt天3.Text = ""
        Me.Txt天4.Text = ""
        Me.Txt天5.Text = ""
        Me.Txt天6.Text = ""
        Me.Txt天7.Text = ""

        Me.Txt时1.Text = ""
        Me.Txt时2.Text = ""
        Me.Txt时3.Text = ""
        Me.Txt时4.Text = ""
        Me.Txt时5.Text = ""
        Me.Txt时6.Text = ""
        Me.Txt时7.Text = ""

        ' Clearing each display label raises its TextChanged handler, so the shared label method
        ' runs once for each label that held text.
        Me.Lbl开穴显示1.Text = ""
        Me.Lbl开穴显示2.Text = ""
        Me.Lbl开穴显示3.Text = ""
        Me.Lbl开穴显示4.Text = ""
        Me.Lbl开穴显示5.Text = ""
        Me.Lbl开穴显示6.Text = ""
        Me.Lbl开穴显示7.Text = ""

        ' Rows 2 to 7 are hidden part by part: the row label, day box, day label, hour box, hour
        ' label and display label.
        Me.lbl第2.Visible = False
        Me.lbl第3.Visible = False
        Me.lbl第4.Visible = False
        Me.lbl第5.Visible = False
        Me.lbl第6.Visible = False
        Me.lbl第7.Visible = False

        Me.Txt天2.Visible = False
        Me.Txt天3.Visible = False
        Me.Txt天4.Visible = False
        Me.Txt天5.Visible = False
        Me.Txt天6.Visible = False
        Me.Txt天7.Visible = False

        Me.lbl天2.Visible = False
        Me.lbl天3.Visible = False
        Me.lbl天4.Visible = False
        Me.lbl天5.Visible = False
        Me.lbl天6.Visible = False
        Me.lbl天7.Visible = False

        Me.Txt时2.Visible = False
        Me.Txt时3.Visible = False
        Me.Txt时4.Visible = False
        Me.Txt时5.Visible = False
        Me.Txt时6.Visible = False
        Me.Txt时7.Visible = False

        Me.lbl时2.Visible = False
        Me.lbl时3.Visible = False
        Me.lbl时4.Visible = False
        Me.lbl时5.Visible = False
        Me.lbl时6.Visible = False
        Me.lbl时7.Visible = False

        Me.Lbl开穴显示2.Visible = False
        Me.Lbl开穴显示3.Visible = False
        Me.Lbl开穴显示4.Visible = False
        Me.Lbl开穴显示5.Visible = False
        Me.Lbl开穴显示6.Visible = False
        Me.Lbl开穴显示7.Visible = False

        Me.Cmd添加_开穴.Visible = True
        Me.Cmd更多_开穴.Visible = False

        ' This call passes True as the second argument, where the diagnosis and acupoint handlers
        ' pass False.
        Call Visible_Listbox_隐藏显示("开穴", True, False)

        ' Focus goes to the hour box of row 1, because its day box already holds the next day
        ' number.
        Me.Txt时1.Focus()


ExitHwnd:
        Return


ErrHwnd:
        WriteErr(Err.Description & vbCrLf & "行号：" & CStr(Err.Erl), "针灸处方窗体：Cmd更多_开穴_Click")
        Resume ExitHwnd
    End Sub

End Class
