' Collects a herbal prescription (patient name, sex and age, up to sixty herb-name combo boxes
' with dose boxes, dose count and remarks) and prints it on one page. Load fills every herb box
' from one shared name list, and the KeyPress handlers move focus forward on Enter. Printing runs
' BeginPrint, then PrintPage, then EndPrint. PrintPage draws from the Cln_Cbx药名 and Cln_Txt剂量
' collections and removes entries as it goes. ShowDialog_true is set True by EndPrint and False
' once the preview dialog closes, and it decides whether BeginPrint opens the page-setup dialog.
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Private Sub Frm中药处方_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err

        ' Closed removes the same caption string, so the two literals must stay identical.
        Call ColMDICaptionAdd("中药处方窗体")

        ' CmbAddList takes the herb-name string and leaves its result in the shared array
        ' garrCmbList, which the loop below reads.
        Dim TmpCmbList As String = gstr_医学数据.GstrName_中药
        CmbAddList(TmpCmbList)  '排列药品名称
        Dim n As Integer
        ' The loop runs from 0 to UBound-1, so the element at index n itself is not added to any
        ' box.
        n = UBound(garrCmbList)
        ' One pass adds each name to all sixty boxes in the same order, so every box offers an
        ' identical list.
        For i As Integer = 0 To n - 1
            Cbx药名1.Items.Add(garrCmbList(i))
            Cbx药名2.Items.Add(garrCmbList(i))
            Cbx药名3.Items.Add(garrCmbList(i))
            Cbx药名4.Items.Add(garrCmbList(i))
            Cbx药名5.Items.Add(garrCmbList(i))

            Cbx药名6.Items.Add(garrCmbList(i))
            Cbx药名7.Items.Add(garrCmbList(i))
            Cbx药名8.Items.Add(garrCmbList(i))
            Cbx药名9.Items.Add(garrCmbList(i))
            Cbx药名10.Items.Add(garrCmbList(i))

            Cbx药名11.Items.Add(garrCmbList(i))
            Cbx药名12.Items.Add(garrCmbList(i))
            Cbx药名13.Items.Add(garrCmbList(i))
            Cbx药名14.Items.Add(garrCmbList(i))
            Cbx药名15.Items.Add(garrCmbList(i))

            Cbx药名16.Items.Add(garrCmbList(i))
            Cbx药名17.Items.Add(garrCmbList(i))
            Cbx药名18.Items.Add(garrCmbList(i))
            Cbx药名19.Items.Add(garrCmbList(i))
            Cbx药名20.Items.Add(garrCmbList(i))

            Cbx药名21.Items.Add(garrCmbList(i))
            Cbx药名22.Items.Add(garrCmbList(i))
            Cbx药名23.Items.Add(garrCmbList(i))
            Cbx药名24.Items.Add(garrCmbList(i))
            Cbx药名25.Items.Add(garrCmbList(i))

            Cbx药名26.Items.Add(garrCmbList(i))
            Cbx药名27.Items.Add(garrCmbList(i))
            Cbx药名28.Items.Add(garrCmbList(i))
            Cbx药名29.Items.Add(garrCmbList(i))
            Cbx药名30.Items.Add(garrCmbList(i))

            Cbx药名31.Items.Add(garrCmbList(i))
            Cbx药名32.Items.Add(garrCmbList(i))
            Cbx药名33.Items.Add(garrCmbList(i))
            Cbx药名34.Items.Add(garrCmbList(i))
            Cbx药名35.Items.Add(garrCmbList(i))

            Cbx药名36.Items.Add(garrCmbList(i))
            Cbx药名37.Items.Add(garrCmbList(i))
            Cbx药名38.Items.Add(garrCmbList(i))
            Cbx药名39.Items.Add(garrCmbList(i))
            Cbx药名40.Items.Add(garrCmbList(i))

            Cbx药名41.Items.Add(garrCmbList(i))
            Cbx药名42.Items.Add(garrCmbList(i))
            Cbx药名43.Items.Add(garrCmbList(i))
            Cbx药名44.Items.Add(garrCmbList(i))
            Cbx药名45.Items.Add(garrCmbList(i))

            Cbx药名46.Items.Add(garrCmbList(i))
            Cbx药名47.Items.Add(garrCmbList(i))
            Cbx药名48.Items.Add(garrCmbList(i))
            Cbx药名49.Items.Add(garrCmbList(i))
            Cbx药名50.Items.Add(garrCmbList(i))

            Cbx药名51.Items.Add(garrCmbList(i))
            Cbx药名52.Items.Add(garrCmbList(i))
            Cbx药名53.Items.Add(garrCmbList(i))
            Cbx药名54.Items.Add(garrCmbList(i))
            Cbx药名55.Items.Add(garrCmbList(i))

            Cbx药名56.Items.Add(garrCmbList(i))
            Cbx药名57.Items.Add(garrCmbList(i))
            Cbx药名58.Items.Add(garrCmbList(i))
            Cbx药名59.Items.Add(garrCmbList(i))
            Cbx药名60.Items.Add(garrCmbList(i))
        Next

        ' These texts are shown in the dose and indication boxes until other code replaces them.
        Me.rbt剂量.Text = "   （参照本控件显示剂量<成人单味药每日剂量>，小于最小值字体变绿色，大于最大值字体变红色，请酌情参考。）"
        Me.rtb主治.Text = "    （本控件显示库内整理共有四百余味常用中药的主治用途供参考）"
Exit_L:
        Exit Sub
' Every handler here uses this pattern: the error text and Erl go to WriteErr, tagged with the
' form and handler name, and Resume jumps to Exit_L so the event returns normally.
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Frm中药处方_Load")
        Resume Exit_L

    End Sub
    Private Sub Frm中药处方_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        On Error GoTo Err
        ' Runs on every activation, not only the first, so switching back to the form always puts
        ' the cursor in the name box.
        Txt姓名.Focus()
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Frm中药处方_Activated")
        Resume Exit_L
    End Sub
    Private Sub Frm中药处方_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        On Error GoTo Err
        Call ColMDICaptionRemove("中药处方窗体")
        ' The menu item is turned back on here, so the form can be opened again from the MDI menu
        ' after it closes.
        MDI_针灸.MnuOpen_打开中药处方窗体.Enabled = True
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Frm中药处方_Closed")
        Resume Exit_L
    End Sub

    Private Sub Btn新建_Click(sender As Object, e As System.EventArgs) Handles Btn新建.Click
        On Error GoTo Err
        ' All the work is delegated to 新建Visible_null.
        Call 新建Visible_null()
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Btn新建_Click")
        Resume Exit_L
    End Sub

    Private Sub Btn打印预览_Click(sender As Object, e As System.EventArgs) Handles Btn打印预览.Click
        On Error GoTo Err
        Pdlg_中药打印预览.WindowState = FormWindowState.Maximized
        ' ShowDialog is modal, so the next line runs only after the preview window is closed.
        Pdlg_中药打印预览.ShowDialog()
        ' Resetting the flag after preview makes the next print run through BeginPrint show the
        ' page-setup dialog again.
        ShowDialog_true = False
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Btn打印预览_Click")
        Resume Exit_L
    End Sub

    ''' <summary>Mono's preview: its printer button prints to the printer, as in Frm_针灸处方.</summary>
    Private Sub Pdlg_中药打印预览_Shown(sender As Object, e As EventArgs) Handles Pdlg_中药打印预览.Shown
        预览_打印按钮连接(Pdlg_中药打印预览, False)
    End Sub

    ''' <summary>
    ''' Draws the whole prescription top to bottom with intTop as a running vertical cursor.
    ''' HasMorePages is never set, so the output is always one page, and anything past the bottom
    ''' margin is lost.
    ''' </summary>
    Private Sub Prt_中药打印输出_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles Prt_中药打印输出.PrintPage

        On Error GoTo Err
        Dim Format As New System.Drawing.StringFormat
        ' LineLimit with word trimming keeps only whole lines that fit the layout area, so long
        ' text is cut at a word boundary instead of showing half a line.
        Format.FormatFlags = StringFormatFlags.LineLimit
        Format.Trimming = StringTrimming.Word
        Dim intTop As Integer
        Dim MySizeF As SizeF
        Dim intPageWidth As Integer       '页面宽度
        Dim intLineWidth As Integer          '行宽度 = 页面宽度-右边距
        Dim intLeft As Integer           '左边距 x坐标
        Dim intfntHd As Integer         ' 行高
        Dim strLine As String       '  行内容
        Dim intCountif As Integer    '多少个药物
        Dim myFont As Font '字体
        Dim HeaderString_共剂 As String
        Dim HeaderString_医生 As String
        Dim strDate As String        '日期

        ' The page is laid out in points, as Mono's printing places text in points whatever the page unit;
        ' the bounds are converted. Its preview draws hundredths of an inch: scaled, as in Frm_针灸处方.
        Dim sng单位 As Single = 0.72
        ' Page and margin bounds come in hundredths of an inch; multiplying by 0.72 gives points
        ' (1/100 inch × 72). For example, an A4 width of 827 becomes 595 points. In preview the
        ' graphics are scaled by 1/0.72 so those point coordinates land back on the
        ' hundredths-of-inch grid.
        If Prt_中药打印输出.PrintController.IsPreview Then
            e.Graphics.ScaleTransform(1 / 0.72, 1 / 0.72)
        Else
            e.Graphics.PageUnit = GraphicsUnit.Point
        End If
        intPageWidth = e.PageBounds.Width * sng单位       ' 页面宽度
        intLineWidth = e.MarginBounds.Width * sng单位                    ' 行宽度 = 页面宽度-右边距

        intLeft = e.MarginBounds.Left * sng单位     ' 左边距 x坐标
        intTop = e.MarginBounds.Top * sng单位

        Using font1 As New Font("宋体", 28, FontStyle.Bold, GraphicsUnit.Point)
            MySizeF = e.Graphics.MeasureString("中药处方笺", font1)
            ' The x position is a fixed 100 points left of the page centre; the measured size only
            ' sets the vertical gap and the advance.
            e.Graphics.DrawString("中药处方笺", font1, Brushes.Black, intPageWidth / 2 - 100, intTop + MySizeF.Height * 0.2, Format)
            intTop = intTop + MySizeF.Height * 1.5
        End Using

        ' The herb count sets the layout. Up to 18 herbs use 16-point text and herb rows of three
        ' at 18 points. With more, the text is 14 point and herb rows hold four at 14 points, so
        ' 20 herbs become five rows of four.
        intCountif = Cln_Cbx药名.Count
        If intCountif <= 18 Then
            myFont = New Font("宋体", 16, FontStyle.Bold, GraphicsUnit.Point)        '药味不超过18，行内容显示字体
        Else
            myFont = New Font("宋体", 14, FontStyle.Bold, GraphicsUnit.Point)        '药味超过18，缩小行内容字体
        End If
        ' One line height is taken from the measured height of "A" and reused for the spacing of
        ' the header line.
        intfntHd = e.Graphics.MeasureString("A", myFont).Height

        '姓名 性别 年龄
        strLine = "姓名:" & Me.Txt姓名.Text & "   性别:" & Me.Cmb性别.Text & "   年龄:" & Me.Txt年龄.Text & "岁"
        e.Graphics.DrawString(strLine, myFont, Brushes.Black, intLeft + 10, intTop + intfntHd * 0.7, Format)
        intTop = intTop + intfntHd * 2

        Dim xii, N As Integer
        If intCountif <= 18 Then
            Using myFontRec As New Font("宋体", 18, FontStyle.Bold, GraphicsUnit.Point)
                intfntHd = e.Graphics.MeasureString("A", myFontRec).Height
                xii = 0
                ' Rows are drawn while at least three herbs remain. The collections are 1-based,
                ' so items 1 to 3 are always the next row. Removing them shifts the rest forward,
                ' which empties both collections by the end of the page.
                While Cln_Txt剂量.Count >= 3  ' 一行并排打印的药味数
                    xii = 1
                    Do                        '药物、剂量组合一行并排显示出来
                        ' With W = intLineWidth − 1.5·intLeft, this reduces to intLeft +
                        ' W·(xii−1)/3. With A4 and a left margin of 40, intLeft = 29 and
                        ' intLineWidth = 552, so W = 508.5 and the columns start at 29, 198.5 and
                        ' 368.
                        e.Graphics.DrawString(Cln_Cbx药名(xii) & Cln_Txt剂量(xii), myFontRec, Brushes.Black, intLineWidth - intLeft * 1.5 - (intLineWidth - intLeft * 1.5) / 3 * (4 - xii) + intLeft, intTop + intfntHd, Format)   ' 每行固定3味并排
                        xii = xii + 1
                    Loop While xii <= 3

                    intTop = intTop + intfntHd * 1.8
                    '逆序删除前N项
                    For xii = 3 To 1 Step -1
                        ' Removing from index 3 down to 1 keeps the lower indices valid; removing
                        ' upward would skip every other item after each shift. Names and doses are
                        ' removed together so the two collections stay paired.
                        Cln_Cbx药名.Remove(xii)
                        Cln_Txt剂量.Remove(xii)
                    Next
                End While

                '一行打印不足指定数的药物
                If Cln_Txt剂量.Count >= 1 Then
                    ' A shorter last row (one or two herbs) uses the same column positions as the
                    ' full rows, so it lines up under them.
                    N = Cln_Txt剂量.Count
                    For xii = 1 To N
                        e.Graphics.DrawString(Cln_Cbx药名(xii) & Cln_Txt剂量(xii), myFontRec, Brushes.Black, intLineWidth - intLeft * 1.5 - (intLineWidth - intLeft * 1.5) / 3 * (4 - xii) + intLeft, intTop + intfntHd, Format)
                    Next
                    intTop = intTop + intfntHd * 1.8
                    For xii = N To 1 Step -1
                        Cln_Cbx药名.Remove(xii)
                        Cln_Txt剂量.Remove(xii)
                    Next
                End If
            End Using
        Else
            Using myFontRec As New Font("宋体", 14, FontStyle.Bold, GraphicsUnit.Point)
                intfntHd = e.Graphics.MeasureString("A", myFontRec).Height
                xii = 0
                ' The same consumption scheme as above, with four herbs per row.
                While Cln_Txt剂量.Count >= 4  ' 一行并排打印的药味数
                    xii = 1
                    Do                        '药物、剂量组合一行并排显示出来
                        ' This reduces to intLeft + W·(xii−1)/4. With the same A4 numbers, the
                        ' columns fall at 29, 156, 283 and 410 (rounded).
                        e.Graphics.DrawString(Cln_Cbx药名(xii) & Cln_Txt剂量(xii), myFontRec, Brushes.Black, intLineWidth - intLeft * 1.5 - (intLineWidth - intLeft * 1.5) / 4 * (5 - xii) + intLeft, intTop + intfntHd, Format)   ' 每行固定4味并排
                        xii = xii + 1
                    Loop While xii <= 4


                    intTop = intTop + intfntHd * 1.8
                    '逆序删除前N项
                    For xii = 4 To 1 Step -1
                        Cln_Cbx药名.Remove(xii)
                        Cln_Txt剂量.Remove(xii)
                    Next
                End While

                '一行打印不足指定数的药物
                If Cln_Txt剂量.Count >= 1 Then
                    N = Cln_Txt剂量.Count
                    For xii = 1 To N
                        e.Graphics.DrawString(Cln_Cbx药名(xii) & Cln_Txt剂量(xii), myFontRec, Brushes.Black, intLineWidth - intLeft * 1.5 - (intLineWidth - intLeft * 1.5) / 4 * (5 - xii) + intLeft, intTop + intfntHd, Format)
                    Next
                    intTop = intTop + intfntHd * 1.8
                    For xii = N To 1 Step -1
                        Cln_Cbx药名.Remove(xii)
                        Cln_Txt剂量.Remove(xii)
                    Next
                End If
            End Using
        End If


        '剂数DrawString
        HeaderString_共剂 = "共：" & Me.Cmb共剂.Text & " 剂"
        ' The dose-count text is measured even when no count is chosen. Its width then sets the
        ' left edge of the remarks box, and its height still advances intTop.
        MySizeF = e.Graphics.MeasureString(HeaderString_共剂, myFont)
        If Cmb共剂.Text <> "" Then
            e.Graphics.DrawString(HeaderString_共剂, myFont, Brushes.Black, 30, intTop + MySizeF.Height * 1.5, Format)
        End If
        ' 行高
        intTop = intTop + MySizeF.Height * 1.5

        '备注DrawString 内容较多，生成矩形把字符串包含
        Dim 备注 As String
        If Me.Txt备注.Text <> "" Then
            备注 = "    备注：" & Me.Txt备注.Text
            If Trim(备注) <> "" Then
                ' The remarks box starts 40 points to the right of the dose-count text and
                ' stretches to the line width and down to the bottom margin. Text that does not
                ' fit is cut by LineLimit.
                Dim rectangeX As RectangleF = New RectangleF(MySizeF.Width + 40, intTop, intLineWidth - (MySizeF.Width + 40), e.MarginBounds.Bottom * sng单位 - intTop)
                ' The remark is measured at the same width as the box, so intTop advances by the
                ' wrapped height and not by a single line.
                MySizeF = e.Graphics.MeasureString(备注, myFont, intLineWidth - (MySizeF.Width + 40))
                e.Graphics.DrawString(备注, myFont, Brushes.Black, rectangeX, Format)
                ' 行高
                intTop = intTop + MySizeF.Height
            End If
        End If
        '医生DrawString
        HeaderString_医生 = "医生：" & gstrYiShenInputBox
        ' The doctor's name comes from the global gstrYiShenInputBox, and the line starts at half
        ' the line width.
        MySizeF = e.Graphics.MeasureString(HeaderString_医生, myFont)
        e.Graphics.DrawString(HeaderString_医生, myFont, Brushes.Black, intLineWidth / 2, intTop + MySizeF.Height, Format)
        ' 行高
        intTop = intTop + MySizeF.Height * 1.8
        '签字 DrawString
        HeaderString_医生 = "签字："
        MySizeF = e.Graphics.MeasureString(HeaderString_医生, myFont)
        e.Graphics.DrawString(HeaderString_医生, myFont, Brushes.Black, intLineWidth / 2, intTop + MySizeF.Height, Format)
        ' 行高
        intTop = intTop + MySizeF.Height * 1.8

        '日期、药味数 DrawString
        strDate = Strings.Format(Today, "yyyy年M月d日") & "(" & lbl药味数量.Text & "味)"
        ' Subtracting the measured width from intLineWidth right-aligns the date and herb-count
        ' line to the right margin. The count is read from lbl药味数量, not from the collections,
        ' which are empty by now.
        MySizeF = e.Graphics.MeasureString(strDate, myFont)
        e.Graphics.DrawString(strDate, myFont, Brushes.Black, intLineWidth - MySizeF.Width, intTop + MySizeF.Height, Format)


Exit_L:
        ' Both the normal path and the error path (through Resume Exit_L) reach this line, so the
        ' font is disposed either way.
        If myFont IsNot Nothing Then myFont.Dispose()
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Prt_中药打印输出_PrintPage")
        Resume Exit_L
    End Sub


    ''' <summary>
    ''' Prepares each print run. It presets the margins, offers the page-setup dialog, and can
    ''' cancel the job based on paper size and herb count.
    ''' </summary>
    Private Sub Prt_中药打印输出_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Prt_中药打印输出.BeginPrint
        ' Mono's preview control repaints while the page setup dialog is open and starts the print
        ' again; that nested print skips the dialog, and the herb rows it used up are read again.
        Static bln纸类设置中 As Boolean
        On Error GoTo Err

        ' This runs before any branch, so the collections are prepared on every run, including
        ' nested runs and runs that skip the dialog.
        Call Cln_药名剂量_清空集合()    '清空集合，无任何药名

        ' The dialog is skipped after EndPrint has set ShowDialog_true, and also while a dialog is
        ' already open.
        If Not ShowDialog_true And Not bln纸类设置中 Then
            ' Margins are in hundredths of an inch. The 150 top margin (1.5 inches) is reset
            ' before each dialog, so the user's earlier choice does not carry over to the next
            ' one.
            Me.psd打印纸类.PageSettings.Margins.Left = 40 ' 定义
            Me.psd打印纸类.PageSettings.Margins.Right = 20
            Me.psd打印纸类.PageSettings.Margins.Bottom = 20
            Me.psd打印纸类.PageSettings.Margins.Top = 150
            bln纸类设置中 = True
            Me.psd打印纸类.ShowDialog()
            bln纸类设置中 = False
            ' This repeats the earlier call because a nested run during the dialog may have used
            ' up the rows.
            Call Cln_药名剂量_清空集合()

            If Me.psd打印纸类.PageSettings.PaperSize.Kind = Printing.PaperKind.A5 Or _
                Me.psd打印纸类.PageSettings.PaperSize.Kind = Printing.PaperKind.A4 Then  '页数判断
                ' More than 36 herbs is at least nine rows of four. On A5 the user is asked, and
                ' Yes cancels the job.
                If Cln_Cbx药名.Count > 36 And Me.psd打印纸类.PageSettings.PaperSize.Kind = Printing.PaperKind.A5 Then
                    If MsgBox("选用A5纸打印可能显示不完整，请更改A4纸打印；" & vbCrLf & "单击 <是>取消打印，单击<否>继续打印。", MsgBoxStyle.YesNo, "提示！") = MsgBoxResult.Yes Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            Else
                ' For any paper other than A4 or A5, only a warning is shown and printing goes
                ' ahead.
                MsgBox("打印设计最佳采用A4或A5纸，选用其他类型纸张可能打印不完整。", , "警告！")
            End If
        End If

Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Prt_中药打印输出_BeginPrint")
        Resume Exit_L
    End Sub

    Private Sub Prt_中药打印输出_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Prt_中药打印输出.EndPrint
        ' Once set, later runs skip page setup, for example from the preview's own print button,
        ' until the preview closes and resets the flag.
        ShowDialog_true = True
    End Sub

    Private Sub Cmb性别_Leave(sender As Object, e As System.EventArgs) Handles Cmb性别.Leave
        On Error GoTo Err
        ' Like with no wildcard characters works as an exact match after trimming. An empty value
        ' is allowed, and anything else is cleared with focus sent back to the box.
        If Not Trim(Me.Cmb性别.Text) Like "男" And Not Trim(Me.Cmb性别.Text) Like "女" And Trim(Me.Cmb性别.Text) <> "" Then
            MsgBox("只能输入‘男’或‘女’", , "性别")
            Me.Cmb性别.Text = ""
            Me.Cmb性别.Focus()
            Exit Sub
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "针灸处方窗体：Cmb性别_Leave")
        Resume Exit_L
    End Sub

    ''' <summary>
    ''' Enter (13) is marked handled so the control does not process it, and focus moves to the next
    ''' field. These handlers form a chain: name, sex, age, herb 1, herb 2, herb 3.
    ''' </summary>
    Private Sub Txt姓名_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt姓名.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            Me.Cmb性别.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt姓名_KeyPress")
        Resume Exit_L
    End Sub

    Private Sub Cmb性别_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb性别.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            Me.Txt年龄.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cmb性别_KeyPress")
        Resume Exit_L
    End Sub

    Private Sub Txt年龄_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt年龄.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            ' The age field hands off to the first herb box, which links the patient fields to the
            ' herb chain.
            Me.Cbx药名1.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt年龄_KeyPress")
        Resume Exit_L
    End Sub

    Private Sub Cbx药名1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            Me.Cbx药名2.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名1_KeyPress")
        Resume Exit_L
    End Sub

    ''' <summary>
    ''' Dose boxes form their own Enter chain (dose 1, dose 2, dose 3), separate from the herb-name
    ''' chain.
    ''' </summary>
    Private Sub Txt剂量1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            Me.Txt剂量2.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量1_KeyPress")
        Resume Exit_L
    End Sub

    Private Sub Cbx药名2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cbx药名2.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            Me.Cbx药名3.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Cbx药名2_KeyPress")
        Resume Exit_L
    End Sub

    Private Sub Txt剂量2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt剂量2.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error GoTo Err
        If KeyAscii = 13 Then
            e.Handled = True
            Me.Txt剂量3.Focus()
        End If
Exit_L:
        Exit Sub
Err: WriteErr(Err.Description & vbCrLf & "行号：" & Erl, "中药处方窗体：Txt剂量2_KeyPress")
        Resume Exit_L
    End Sub

End Class
