' Printing from the prescription window: preview, the default printer (the cups-pdf queue), the
' diagnosis reference, page settings, the treatment type asked at print and the scaling dialog.
Imports 针灸系统
Imports 针灸系统.Module_Const

''' <summary>
''' xUnit builds a new instance for each test: the constructor sets up the registry section, the
''' working folder and a database, and Dispose restores what it can.
''' </summary>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>
    ''' The registry section that holds the print and page-content settings.
    ''' </summary>
    Private Const 节 As String = "ZhiDingYi\ShowPrintControl"
    ''' <summary>
    ''' GetAllSettings returns Nothing when the section holds no values, so Dispose restores only
    ''' when there was something.
    ''' </summary>
    Private ReadOnly m旧设置 As String(,) = GetAllSettings("vbpZhenJiuChuFang", 节)
    Private ReadOnly m旧目录 As String = CurDir()
    Private ReadOnly m目录 As String = IO.Path.Combine(IO.Path.GetTempPath(), "打印测试_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m文件 As String

    Public Sub New()
        m文件 = 新数据库()
        ' Each entry is a key=value pair. PrintShowControl_Savesetting takes the value first and
        ' the key second.
        For Each kv In {"BinLiChuFang_含诊断处方=1", "BinLiChuFang_完整=0", "BinLiChuFang_含姓名精简=0", "GongNenDuanLian=1", "dalleRix=1",
                        "str诊断=1", "Cbx_治疗类型=0", "CheckBox_人体模特穴位=0", "CheckBox_耳穴=0", "CheckBox_选择打印机=0", "XieWeiDinWei=0",
                        "ZhiWhuLiuZhu=0", "JiBinJianShu=0", "XanChuan=0", "str操作=0", "str医嘱=0", "str注意事项=0"}
            Module_ZhuChe.PrintShowControl_Savesetting(kv.Split("="c)(1), kv.Split("="c)(0))
        Next
        ' Pictures and the error log live in the current folder: a black 米字操 picture for the exercise.
        IO.Directory.CreateDirectory(IO.Path.Combine(m目录, "解剖图片"))
        ' A 200×100 black bitmap is saved where the exercise picture is looked up.
        Using bmp As New Bitmap(200, 100), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Black)
            bmp.Save(IO.Path.Combine(m目录, "解剖图片", "米字操.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        ' Pictures, 宣传文本.Txt and ErrText.Txt are resolved against the current folder.
        ChDir(m目录)
        gstrYiYanName = "测试中医院"
        ' As MDI_针灸_Load sets them from the registered ratios.
        gscreen注册Width = 1
        gscreen注册Height = 1
        ' No print-and-save is pending at the start.
        gbln_打印保存 = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The settings section is deleted, and any exception from the delete is ignored. Each
        ' saved key and value, one row of the two-column array each, is then written back.
        ChDir(m旧目录)
        Try
            DeleteSetting("vbpZhenJiuChuFang", 节)
        Catch
        End Try
        If m旧设置 IsNot Nothing Then
            For i As Integer = 0 To m旧设置.GetUpperBound(0)
                SaveSetting("vbpZhenJiuChuFang", 节, m旧设置(i, 0), m旧设置(i, 1))
            Next
        End If
    End Sub

    ''' <summary>A patient typed into the shown prescription window, with an open point for tomorrow 10 o'clock.</summary>
    Private Shared Function 病历() As Frm_针灸处方
        ' The default instance is shown inside an answerer, so any dialog raised while loading is
        ' answered.
        Dim frm = 针灸系统.My.MyProject.Forms.Frm_针灸处方
        Using New 对话框应答()
            frm.Show()
        End Using
        ' The queue's A4, which Mono reports as Custom for every document after its first one.
        frm.Prt_打印输出.DefaultPageSettings.PaperSize = New Printing.PaperSize("A4", 827, 1169) With {.RawKind = Printing.PaperKind.A4}
        针灸处方模块.Refresh_针灸处方窗体()
        frm.Txt姓名.Text = "张三"
        frm.Cmb性别.Text = "男"
        frm.Txt年龄.Text = "45"
        frm.Txt主诉.Text = "头痛三天"
        frm.Cmb中医诊断1.Text = "头痛"
        frm.ComboBox辩证1.Text = "肝阳上亢"
        frm.Cmb西医诊断1.Text = "偏头痛"
        frm.Cmb穴位1.Text = "合谷"
        frm.Cmb方法1.Text = "泻法"
        frm.Cmb穴位2.Text = "太冲"
        frm.Cmb留针时间.Text = "30"
        frm.Cmb功能锻炼.Text = "颈部*米字操"
        ' Day 2 at hour 10, with the display computed as the hour's Leave would compute it.
        frm.Txt天1.Text = "2"
        frm.Txt时1.Text = "10"
        针灸处方模块.Txt天_时_Leave(frm.Txt天1.Text, frm.Txt时1, frm.Lbl开穴显示1)
        Return frm
    End Function

    ''' <summary>Runs the print and returns the text of the new PDF from cups-pdf that holds the patient's name.</summary>
    Private Shared Function 打印PDF(ByVal 打印 As Action) As String
        ' The folder where the PDF files are looked for.
        Dim str目录 As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim 旧 As New List(Of String)
        ' PDF files already there are ignored.
        If IO.Directory.Exists(str目录) Then 旧.AddRange(IO.Directory.GetFiles(str目录, "*.pdf"))
        打印()
        ' The folder is polled every half second, up to 120 times, about a minute in all.
        For i As Integer = 1 To 120
            Threading.Thread.Sleep(500)
            If Not IO.Directory.Exists(str目录) Then Continue For
            For Each strPDF In IO.Directory.GetFiles(str目录, "*.pdf").Except(旧)
                ' pdftotext fails until the file is complete; other programs may print meanwhile.
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-enc UTF-8 """ & strPDF & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = Text.Encoding.UTF8})
                Dim str As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                ' Only a complete PDF (pdftotext exits with 0) that contains the patient's name is
                ' accepted.
                If p.ExitCode = 0 AndAlso str.Contains("张三") Then Return str
            Next
        Next
        Throw New TimeoutException("no PDF in " & str目录)
    End Function

    ''' <summary>The program logged no printing error.</summary>
    Private Sub 无打印错误()
        Dim str日志 As String = IO.Path.Combine(m目录, "ErrText.Txt")
        ' The log is checked only if it exists, and only for lines about printing.
        If IO.File.Exists(str日志) Then Assert.DoesNotContain("Print", IO.File.ReadAllText(str日志))
    End Sub

    Private Shared Function 预览(ByVal doc As Printing.PrintDocument) As Printing.PreviewPageInfo()
        Dim old = doc.PrintController
        Dim ctl As New Printing.PreviewPrintController
        ' The preview controller draws the pages as images instead of sending them to the printer.
        ' The old controller is restored in Finally so later prints go out again.
        doc.PrintController = ctl
        Try
            Using New 对话框应答()
                doc.Print()
            End Using
        Finally
            doc.PrintController = old
        End Try
        Return ctl.GetPreviewPageInfo()
    End Function

    <Fact>
    Public Sub 打印预览_按钮显示预览_页内画出段落与锻炼图片_打印后复位()
        Dim frm = 病历()
        Dim int页 As Integer = 0
        Dim h As Printing.PrintPageEventHandler = Sub(s, e) int页 += 1
        ' The pages of the preview last drawn: Mono draws it again when its window is resized.
        Dim b As Printing.PrintEventHandler = Sub(s, e) int页 = 0
        AddHandler frm.Prt_打印输出.BeginPrint, b
        AddHandler frm.Prt_打印输出.PrintPage, h
        ' The preview dialog is kept open (None) until a page has been drawn, then closed with OK.
        Using dlg As New 对话框应答(Function(f) If(TypeOf f Is PrintPreviewDialog AndAlso int页 = 0, DialogResult.None, DialogResult.OK))
            frm.Cmd_打印预览.PerformClick()
        End Using
        RemoveHandler frm.Prt_打印输出.PrintPage, h
        RemoveHandler frm.Prt_打印输出.BeginPrint, b
        ' The preview drew exactly one page.
        Assert.Equal(1, int页)
        ' The paragraph list is emptied again after printing.
        Assert.Equal(0, g_Paragraphs.Count)

        Dim pages = 预览(frm.Prt_打印输出)
        Assert.Single(pages)
        ' The 2-inch black picture of 米字操 is on the page: a row with a long run of black.
        Using bmp As New Bitmap(pages(0).Image)
            Dim int最长 As Integer = 0
            ' Every fourth row is scanned for the longest run of dark pixels (brightness under
            ' 0.2). The picture gives a run of 150 to 1000.
            For y As Integer = 0 To bmp.Height - 1 Step 4
                Dim int连续 As Integer = 0
                For x As Integer = 0 To bmp.Width - 1
                    int连续 = If(bmp.GetPixel(x, y).GetBrightness() < 0.2, int连续 + 1, 0)
                    int最长 = Math.Max(int最长, int连续)
                Next
            Next
            Assert.InRange(int最长, 150, 1000)
            ' The text lines stand on the page as printed, the footer's credit line near the bottom margin.
            Dim int行 = Enumerable.Range(0, bmp.Height).Where(Function(y) Enumerable.Range(0, bmp.Width).Any(Function(x) bmp.GetPixel(x, y).GetBrightness() < 0.5)).ToList()
            Assert.InRange(int行.Max(), bmp.Height * 0.85, bmp.Height * 0.92)
            ' A text row whose row above is not a text row starts a line. Between 15 and 40 lines
            ' must be found.
            Assert.InRange(int行.Where(Function(y) Not int行.Contains(y - 1)).Count(), 15, 40)
        End Using
        Assert.Equal(0, g_Paragraphs.Count)
        无打印错误()
    End Sub

    <Fact>
    Public Sub 打印_从预览打印到默认打印机_PDF含病历处方与开穴()
        Dim frm = 病历()
        ' A point listed twice, and a 宣传文本 saved with quotes inside.
        frm.Cmb穴位3.Text = "合谷"
        ' The file holds a quoted line with doubled quotes inside. The PDF must show 针灸科"每日"开诊.
        IO.File.WriteAllText(IO.Path.Combine(m目录, "宣传文本.Txt"), """针灸科 """"每日""""开诊""" & vbCrLf)
        Module_ZhuChe.PrintShowControl_Savesetting("1", "XanChuan")
        Dim bln已打印 As Boolean = False
        Dim str开穴 As String = ""
        Dim str As String = 打印PDF(Sub()
                                      Using dlg As New 对话框应答(Function(f)
                                                                 If TypeOf f Is PrintPreviewDialog AndAlso Not bln已打印 Then
                                                                     ' The open-point text is captured from the display
                                                                     ' without its first two characters, as the preview
                                                                     ' opens.
                                                                     str开穴 = frm.Lbl开穴显示1.Text.Substring(2)
                                                                     ' The print button is pressed once from the preview,
                                                                     ' and bln已打印 keeps it from being pressed a second
                                                                     ' time.
                                                                     bln已打印 = 对话框应答.预览打印按钮(f)
                                                                     Return DialogResult.None
                                                                 End If
                                                                 Return DialogResult.OK
                                                             End Function)
                                          frm.Cmd_打印预览.PerformClick()
                                      End Using
                                  End Sub)
        ' Lines may wrap anywhere.
        str = Text.RegularExpressions.Regex.Replace(str, "\s", "")
        For Each s In {"测试中医院", "姓名:张三", "年龄:45岁", "头痛-肝阳上亢", "偏头痛", "合谷(泻法)", "太冲", "留针(置)时间：30分钟", "米字操", "开穴：", str开穴, "第1页", "针灸科""每日""开诊"}
            ' Spaces are also removed from the expected text, since whitespace was stripped from
            ' the PDF text.
            Assert.Contains(s.Replace(" ", ""), str)
        Next
        ' Printing from the preview saves the record.
        Assert.StartsWith("张三", 查询(m文件, "SELECT 姓名 FROM 病历处方表").Rows(0)(0))
        无打印错误()
    End Sub

    <Fact>
    Public Sub 诊断参考打印_右键菜单_PDF含各诊断的诊断标准参考()
        Dim frm = 病历()
        ' On 医嘱 the print menu shows: Mono shows a TextBox's own menu (Control.context_menu, which its
        ' ContextMenu hides) in place of the ContextMenuStrip.
        Assert.Null(GetType(Control).GetField("context_menu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm.Txt医嘱))
        ' The reference print is started from the right-click menu item.
        Dim str As String = 打印PDF(Sub() frm.打印诊断参考ToolStripMenuItem.PerformClick())
        str = Text.RegularExpressions.Regex.Replace(str, "\s", "")
        For Each s In {"测试中医院", "姓名:张三", "头痛（诊断标准参考）", "偏头痛（诊断标准参考）"}
            Assert.Contains(s, str)
        Next
        ' Only the references are printed, without the prescription.
        Assert.DoesNotContain("合谷", str)
        无打印错误()
    End Sub

    <Fact>
    Public Sub 诊断与鉴别诊断_匹配的自定义行不在最后_诊断只印一次()
        查询(m文件, "INSERT INTO 自定义疾病资料表 (病名, 诊断标准) VALUES ('头痛', '头痛自定标准'), ('腰痛', '腰痛自定标准')")
        ' The exercise output is turned off, and the record is reduced to the one diagnosis 头痛.
        Module_ZhuChe.PrintShowControl_Savesetting("0", "GongNenDuanLian")
        ' The record is kept and put back after the paragraphs are read.
        Dim 原病历 = g_Structure_病历处方
        g_Structure_病历处方.中医诊断 = {"头痛"}
        g_Structure_病历处方.西医诊断 = {""}
        g_Paragraphs.Clear()
        针灸处方模块.疾病知识_其他阐述打印()
        ' The texts of the paragraphs the routine built.
        Dim 段落 = g_Paragraphs.Cast(Of ParagraphInfo)().Select(Function(p) p.Text).ToList()
        g_Paragraphs.Clear()
        g_Structure_病历处方 = 原病历
        ' The heading 头痛 appears once, even though the matching custom row is not the last one.
        Assert.Equal(1, 段落.Where(Function(str) str = "头痛").Count())
        ' The custom standard is appended with <自>.
        Assert.Contains(段落, Function(str) str.EndsWith("<自>头痛自定标准"))
    End Sub

    <Fact>
    Public Sub 页面设置_选病历处方完整_打印换页_再选含诊断处方_一页()
        Dim frm = 病历()
        For Each rdo In {"完整", "含诊断处方"}
            Using dlg As New 对话框应答(Function(f)
                                         ' In the page-content dialog the test picks a layout,
                                         ' checks 注意事项 only for 完整, and queues a click on OK.
                                         If TypeOf f Is Dlg_打印页面内容 Then
                                             Dim d = CType(f, Dlg_打印页面内容)
                                             If rdo = "完整" Then d.RadioButton_病历处方完整.Checked = True Else d.RadioButton_含诊断处方.Checked = True
                                             d.注意事项CheckBox.Checked = (rdo = "完整")
                                             对话框应答.排队(f, AddressOf d.OK_Button.PerformClick)
                                             Return DialogResult.None
                                         End If
                                         Return DialogResult.OK
                                     End Function)
                frm.Cmd_设置.PerformClick()
                ' Saving confirms with this message.
                Assert.Contains("注册成功！" & vbCrLf & "------可以打印了。", dlg.消息)
            End Using
            ' The right-click items follow the settings just saved.
            Assert.Equal(rdo = "完整", frm.打印诊断参考注意事项ToolStripMenuItem.Enabled)
            ' The full record (主诉, 其他治疗, 医生 and 签字) ends its page; the references follow on page 2.
            Assert.Equal(If(rdo = "完整", 2, 1), 预览(frm.Prt_打印输出).Length)
        Next
        无打印错误()
    End Sub

    <Fact>
    Public Sub 治疗类型_菜单打印预览前选择一次_加在标题后_打印时存入病历()
        查询(m文件, "INSERT INTO 治疗类型 (名称) VALUES ('针刺')")
        ' The treatment type is asked for when printing.
        Module_ZhuChe.PrintShowControl_Savesetting("1", "Cbx_治疗类型")
        病历()
        Dim int选择 As Integer = 0
        Dim bln已打印 As Boolean = False
        Dim str As String = 打印PDF(Sub()
                                      Using dlg As New 对话框应答(Function(f)
                                                                 If TypeOf f Is Form治疗类型 Then
                                                                     ' Counts how many times the type dialog is shown.
                                                                     ' The test picks 针刺 and queues OK.
                                                                     int选择 += 1
                                                                     Dim d = CType(f, Form治疗类型)
                                                                     d.ComboBox名称.SelectedItem = "针刺"
                                                                     对话框应答.排队(f, AddressOf d.ButtonOK.PerformClick)
                                                                     Return DialogResult.None
                                                                 End If
                                                                 If TypeOf f Is PrintPreviewDialog AndAlso Not bln已打印 Then
                                                                     bln已打印 = 对话框应答.预览打印按钮(f)
                                                                     Return DialogResult.None
                                                                 End If
                                                                 Return DialogResult.OK
                                                             End Function)
                                          针灸系统.My.MyProject.Forms.MDI_针灸.MnuPrintDayingyulan.PerformClick()
                                      End Using
                                  End Sub)
        ' The type is asked once, before the preview, and not again when printing from it.
        Assert.Equal(1, int选择)
        ' The type follows the hospital name in full-width brackets.
        Assert.Contains("测试中医院（针刺）", str)
        ' The chosen type is saved in the record.
        Assert.Equal("针刺", 查询(m文件, "SELECT 治疗类型 FROM 病历处方表").Rows(0)(0))
        ' The print-and-save ends with that print: a later print asks the type again.
        Assert.False(gbln_打印保存)
        无打印错误()
    End Sub

    <Fact>
    Public Sub 自定义_菜单选择比例_确定后保存()
        Using dlg As New 对话框应答(Function(f)
                                     If TypeOf f Is Dialog_自定义 Then
                                         Dim d = CType(f, Dialog_自定义)
                                         ' In the scaling dialog the test picks the width and
                                         ' height ratios, checks 注意事项, and queues OK.
                                         d.Cmb宽度比例.SelectedItem = "0.80"
                                         d.Cmb高度比例.SelectedItem = "0.75"
                                         d.注意事项CheckBox.Checked = True
                                         对话框应答.排队(f, AddressOf d.OK_Button.PerformClick)
                                         Return DialogResult.None
                                     End If
                                     Return DialogResult.OK
                                 End Function)
            针灸系统.My.MyProject.Forms.MDI_针灸.MnuXianZhe.PerformClick()
            Assert.Contains("注册成功！" & vbCrLf & "窗体控件大小需要重启程序生效；" & vbCrLf & "其他设置立即生效。", dlg.消息)
        End Using
        ' The ratios are saved as text under KuanDuBiLi and GaoDuBiLi.
        Assert.Equal("0.80", GetSetting("vbpZhenJiuChuFang", 节, "KuanDuBiLi"))
        Assert.Equal("0.75", GetSetting("vbpZhenJiuChuFang", 节, "GaoDuBiLi"))
        ' Under the key that 页面设置 and printing read.
        Assert.Equal("1", GetSetting("vbpZhenJiuChuFang", 节, "str注意事项"))
    End Sub
End Class
