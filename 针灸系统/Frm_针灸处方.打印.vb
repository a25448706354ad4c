Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws m_ParagraphsToPrint (built in BeginPrint) page by page, then the pictures BeginPrint named:
    ''' exercises, western diagnoses, and, when the print settings ask for them, the prescribed points
    ''' and the ear chart. A picture is 解剖图片\名称.bmp under the current folder; a name with no file is
    ''' skipped.
    ''' </summary>
    Private Sub Prt_打印输出_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles Prt_打印输出.PrintPage
        On Error GoTo Err_Handler

        ' BeginPrint clears the flag, so the point and ear pictures are queued once per job.
        If Not bln模特图片打印 Then
            If ShowPrintControl__getsetting("CheckBox_人体模特穴位", "0") = 1 Then
                For Each str穴位 As String In g_cln人体模特穴位_all
                    m_cln人体模特穴位_Print.Add(str穴位)
                Next
            End If
            If ShowPrintControl__getsetting("CheckBox_耳穴", "0") = 1 Then m_cln人体模特穴位_Print.Add("耳穴")
            bln模特图片打印 = True
        End If
        打印页(sender, e, m_ParagraphsToPrint, m_clnbmp锻炼图片_Print, m_clnbmp诊断图片_Print, m_cln人体模特穴位_Print)

exitsub:
        Exit Sub
Err_Handler:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Prt_打印输出_PrintPage")
        Resume exitsub
    End Sub

    ''' <summary>
    ''' Undoes what BeginPrint set up, so the next preview or print starts from page one with a fresh
    ''' paragraph list (BeginPrint adds to g_Paragraphs and never clears it).
    ''' </summary>
    Private Sub Prt_打印输出_EndPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles Prt_打印输出.EndPrint
        On Error GoTo Err_Handler
        m_PagesPrinted = 0
        mStr_页眉脚1 = ""
        mStr_页眉2 = ""
        mStr_页眉3 = ""
        mStr_页眉4 = ""
        mste_标题 = ""
        mstrPrint_编号 = ""
        g_Paragraphs.Clear()
        m_clnbmp锻炼图片_Print.Clear()
        m_clnbmp诊断图片_Print.Clear()
        m_cln人体模特穴位_Print.Clear()
        m_ParagraphsToPrint.Clear()
exitsub:
        Exit Sub
Err_Handler:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Prt_打印输出_EndPrint")
        Resume exitsub
    End Sub

    ''' <summary>
    ''' Asks the treatment type of the title and the saved record, when the print settings say so. A preview
    ''' asks it before it opens: Mono's preview runs BeginPrint again while a dialog opened from it shows.
    ''' </summary>
    Public Sub 治疗类型_选择()
        If ShowPrintControl__getsetting("Cbx_治疗类型", "0") = 1 Then
            Form治疗类型.ShowDialog()
        Else
            gstr治疗类型 = ""
        End If
    End Sub

    ''' <summary>
    ''' Mono's preview dialog has a ToolBar whose printer button does nothing, and its preview leaves its own
    ''' controller on the document. Here that button prints to the printer, as the button of .NET's dialog
    ''' does (that dialog has a ToolStrip, so nothing is hooked there).
    ''' </summary>
    Private Sub Pdlg_打印预览_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Pdlg_打印预览.Shown
        ' Sending the preview to the printer saves the record (BeginPrint, Pdlg_打印预览_保存).
        预览_打印按钮连接(Pdlg_打印预览, True)
    End Sub

    ''' <summary>
    ''' The diagnosis-reference printout: m_诊断参考ParagraphsToPrint, then the western-diagnosis pictures.
    ''' Its EndPrint (Frm_针灸处方.诊断参考打印.vb) resets the page count and the lists.
    ''' </summary>
    Private Sub Prdt_诊断参考打印_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles Prdt_诊断参考打印.PrintPage
        On Error GoTo Err_Handler
        打印页(sender, e, m_诊断参考ParagraphsToPrint, m_clnbmp诊断图片_Print)
exitsub:
        Exit Sub
Err_Handler:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Prdt_诊断参考打印_PrintPage")
        Resume exitsub
    End Sub

    ''' <summary>
    ''' One page: header lines and footer, the title on page one, then paragraphs and pictures until the
    ''' page is full. What was printed is removed from the lists, so the next page goes on from there.
    ''' </summary>
    Private Sub 打印页(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs, ByVal cln段落 As Collection, ByVal ParamArray cln图片() As Collection)
        Dim sngTop As Single, sngBottom As Single, sngScale As Single
        Dim MySizeF As SizeF
        Dim Format As New StringFormat
        Format.FormatFlags = StringFormatFlags.LineLimit
        Format.Trimming = StringTrimming.Word
        m_PagesPrinted = m_PagesPrinted + 1
        ' The page is laid out in points: Mono's PostScript printing places text in points whatever the
        ' page unit, so the margins (hundredths of an inch) are converted. Its preview draws on a bitmap
        ' of a pixel per hundredth of an inch, where the page unit Point loses text: scaled instead.
        If CType(sender, Printing.PrintDocument).PrintController.IsPreview Then
            e.Graphics.ScaleTransform(1 / 0.72, 1 / 0.72)
        Else
            e.Graphics.PageUnit = GraphicsUnit.Point
        End If
        Dim rect页 As New RectangleF(e.MarginBounds.Left * 0.72, e.MarginBounds.Top * 0.72, e.MarginBounds.Width * 0.72, e.MarginBounds.Height * 0.72)
        sngTop = rect页.Top

        Using myFont As New Font("宋体", 8, GraphicsUnit.Point)
            For Each str页眉 As String In New String() {mStr_页眉2, mStr_页眉3, mStr_页眉4, mStr_眉脚虚线}
                If str页眉 <> "" Then
                    MySizeF = e.Graphics.MeasureString(str页眉, myFont, rect页.Width, Format)
                    e.Graphics.DrawString(str页眉, myFont, Brushes.Black, New RectangleF(rect页.Left, sngTop, rect页.Width, MySizeF.Height), Format)
                    sngTop = sngTop + MySizeF.Height
                End If
            Next
            ' Footer: dashed line with the page number at its right, then the credit line (up to two lines).
            MySizeF = e.Graphics.MeasureString("页", myFont)
            sngBottom = rect页.Bottom - MySizeF.Height * 3
            e.Graphics.DrawString(mStr_眉脚虚线, myFont, Brushes.Black, rect页.Left, sngBottom, Format)
            Format.Alignment = StringAlignment.Far
            e.Graphics.DrawString("第" & m_PagesPrinted & "页", myFont, Brushes.Black, New RectangleF(rect页.Left, sngBottom, rect页.Width, MySizeF.Height), Format)
            Format.Alignment = StringAlignment.Near
            e.Graphics.DrawString(mStr_页眉脚1, myFont, Brushes.Black, New RectangleF(rect页.Left, sngBottom + MySizeF.Height, rect页.Width, MySizeF.Height * 2), Format)
        End Using

        If m_PagesPrinted = 1 Then
            Format.Alignment = StringAlignment.Center
            Using font1 As New Font("宋体", 28, FontStyle.Bold, GraphicsUnit.Point)
                MySizeF = e.Graphics.MeasureString(mste_标题, font1, rect页.Width, Format)
                e.Graphics.DrawString(mste_标题, font1, Brushes.Black, New RectangleF(rect页.Left, sngTop + MySizeF.Height * 0.2, rect页.Width, MySizeF.Height), Format)
                sngTop = sngTop + MySizeF.Height * 1.3
            End Using
            If mstrPrint_编号 <> "" Then
                Format.Alignment = StringAlignment.Far
                Using myFont As New Font("宋体", 11, GraphicsUnit.Point)
                    MySizeF = e.Graphics.MeasureString("编号：" & mstrPrint_编号, myFont)
                    e.Graphics.DrawString("编号：" & mstrPrint_编号, myFont, Brushes.Black, New RectangleF(rect页.Left, sngTop, rect页.Width, MySizeF.Height), Format)
                    sngTop = sngTop + MySizeF.Height * 1.5
                End Using
            End If
        End If

        Dim stInfo As ParagraphInfo, intChars As Integer, intLines As Integer
        Do While cln段落.Count > 0
            stInfo = cln段落(1)
            cln段落.Remove(1)
            Select Case stInfo.Text
                Case "*&%43#2&6%6_page1_end"   ' the full record ends its page
                    If cln段落.Count > 0 Then e.HasMorePages = True : Exit Sub
                Case "%￥……@452djfSRI*(078&^%@!5_开穴始", "df##@$ey47%#2h&*(<fS_bmp"
                    ' Marks only: the exercise pictures follow the last paragraph.
                Case Else
                    Format.Alignment = stInfo.String_Alignment
                    Using myFont As New Font("宋体", stInfo.FontSize, GraphicsUnit.Point)
                        MySizeF = e.Graphics.MeasureString(stInfo.Text, myFont, New SizeF(rect页.Width, Math.Max(sngBottom - sngTop, 1)), Format, intChars, intLines)
                        If intChars > 0 Then
                            e.Graphics.DrawString(stInfo.Text.Substring(0, intChars), myFont, Brushes.Black, New RectangleF(rect页.Left, sngTop, rect页.Width, MySizeF.Height + 1), Format)
                            sngTop = sngTop + MySizeF.Height
                        End If
                    End Using
                    ' The rest of a paragraph that does not fit goes back to the head of the list.
                    If Mid(stInfo.Text, intChars + 1).Trim() <> "" Then
                        If cln段落.Count > 0 Then
                            cln段落.Add(New ParagraphInfo(stInfo.FontSize, Mid(stInfo.Text, intChars + 1), stInfo.String_Alignment), , 1)
                        Else
                            cln段落.Add(New ParagraphInfo(stInfo.FontSize, Mid(stInfo.Text, intChars + 1), stInfo.String_Alignment))
                        End If
                        e.HasMorePages = True
                        Exit Sub
                    End If
            End Select
        Loop

        ' Pictures: fit to the line width and half the page, each under its name.
        Dim img As Image, strName As String, strFile As String, sngW As Single, sngH As Single
        For Each cln As Collection In cln图片
            Do While cln.Count > 0
                strName = cln(1)
                strFile = (CurDir() & "\解剖图片\" & strName & ".bmp").Replace("\", IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(strFile) Then
                    img = Image.FromFile(strFile)
                    ' One pixel to a hundredth of an inch (a bitmap may carry no resolution).
                    sngW = img.Width * 0.72
                    sngH = img.Height * 0.72
                    sngScale = Math.Min(1, Math.Min(rect页.Width / sngW, rect页.Height / 2 / sngH))
                    Using myFont As New Font("宋体", 11, GraphicsUnit.Point)
                        MySizeF = e.Graphics.MeasureString(strName, myFont)
                        If sngTop + MySizeF.Height + sngH * sngScale > sngBottom Then
                            img.Dispose()
                            e.HasMorePages = True
                            Exit Sub
                        End If
                        e.Graphics.DrawString(strName, myFont, Brushes.Black, rect页.Left, sngTop)
                        sngTop = sngTop + MySizeF.Height
                    End Using
                    e.Graphics.DrawImage(img, rect页.Left, sngTop, sngW * sngScale, sngH * sngScale)
                    sngTop = sngTop + sngH * sngScale
                    img.Dispose()
                End If
                cln.Remove(1)
            Loop
        Next
    End Sub

End Class
