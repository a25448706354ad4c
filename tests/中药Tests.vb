' vbp医学数据's herb list and herb actions, and the herbal prescription window's job.
Imports 针灸系统
Imports 针灸系统.Module_Const

Public Class 中药Tests
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own Cls医学数据.
    ''' </summary>
    Private ReadOnly 医学数据 As New vbp医学数据.Cls医学数据

    <Fact>
    Public Sub 中药名录_剂量表各药正名_逗号分隔_别名与无此药不在内()
        ' The herb names come back as one comma-separated string.
        Dim str As String = 医学数据.GstrName_中药()
        Dim arr() As String = str.Split(","c)
        Assert.Equal(410, arr.Distinct().Count())
        Assert.Equal({"麻黄", "桂枝"}, arr.Take(2))
        Assert.Equal("海浮石", arr.Last())
        Assert.DoesNotContain("丹皮", arr)
        Assert.DoesNotContain("无此药", arr)
        ' Every listed name has a non-empty dose text, so the window can show a dose for any herb
        ' picked from the list.
        Assert.All(arr, Sub(s) Assert.NotEqual("", 医学数据.Gstr_中药剂量(s)))
    End Sub

    <Fact>
    Public Sub 中药处方窗体_开方见剂量作用_药味合计_预览并打印到PDF()
        ' The test looks for the printed PDF in the PDF folder under the user profile.
        Dim str目录 As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim 旧 As New List(Of String)
        ' PDFs already present are recorded, so only files created by this print are examined.
        If IO.Directory.Exists(str目录) Then 旧.AddRange(IO.Directory.GetFiles(str目录, "*.pdf"))
        ' Sets the doctor name that the printout shows after "医生：".
        gstrYiShenInputBox = "李医生"
        Using dlg As New 对话框应答()
            ' The default instance the menu 打开中药处方窗体 shows (as a child of MDI_针灸, not shown here).
            Dim frm As Frm中药处方 = 针灸系统.My.MyProject.Forms.Frm中药处方
            frm.Show()
            ' The herb combo boxes offer the same 410 names as the herb list.
            Assert.Equal(410, frm.Cbx药名60.Items.Count)

            frm.Txt姓名.Text = "王五"
            frm.Cmb性别.Text = "男"
            frm.Txt年龄.Text = "45"
            Dim 处方 = {({"麻黄", "6"}), ({"桂枝", "9"}), ({"杏仁", "6"}), ({"甘草", "30"})}
            For i As Integer = 1 To 处方.Length
                ' The name and dose controls are found by name, with the row number appended.
                Dim cbx = CType(frm.Controls("Cbx药名" & i), ComboBox)
                Dim txt = CType(frm.Controls("Txt剂量" & i), TextBox)
                cbx.Text = 处方(i - 1)(0)
                ' The herb count updates as each name is typed.
                Assert.Equal(CStr(i), frm.lbl药味数量.Text)
                Assert.Contains(医学数据.Gstr_中药作用(处方(i - 1)(0)), frm.rtb主治.Text)
                Assert.Contains(医学数据.Gstr_中药剂量(处方(i - 1)(0)), frm.rbt剂量.Text)
                txt.Text = 处方(i - 1)(1)
                离开(txt)
            Next
            ' 甘草 2～10克: 30 is above the range, 6 of 麻黄 (1.5～10克) within it.
            Assert.Equal(Color.Red, frm.Txt剂量4.ForeColor)
            Assert.Equal(Color.Black, frm.Txt剂量1.ForeColor)
            ' A decimal dose is compared as entered: 10.4 of 麻黄 is above its 10.
            frm.Txt剂量1.Text = "10.4"
            离开(frm.Txt剂量1)
            Assert.Equal(Color.Red, frm.Txt剂量1.ForeColor)
            frm.Txt剂量1.Text = "6"
            ' An alias typed in finds the same actions; a repeated herb is refused.
            frm.Cbx药名5.Text = "银花"
            ' The actions shown for the alias 银花 are those looked up for 金银花.
            Assert.Contains(医学数据.Gstr_中药作用("金银花"), frm.rtb主治.Text)
            frm.Cbx药名5.Text = "麻黄"
            离开(frm.Cbx药名5)
            ' Re-entering a herb already on the prescription clears the box and shows a message.
            Assert.Equal("", frm.Cbx药名5.Text)
            Assert.Contains("中药 {  麻黄  } 已出现,需要重新输入", dlg.消息)
            frm.Cmb共剂.Text = "3"
            frm.Txt备注.Text = "水煎服"
        End Using

        ' The form was never closed, so My.Forms returns the same instance with the entries still
        ' in place.
        Dim frm2 As Frm中药处方 = 针灸系统.My.MyProject.Forms.Frm中药处方
        Dim bln已打印 As Boolean = False
        ' The preview's printer button prints to the default printer.
        Using dlg As New 对话框应答(Function(f)
                                     ' Only the first preview has its printer button pressed;
                                     ' later previews are answered OK.
                                     If TypeOf f Is PrintPreviewDialog AndAlso Not bln已打印 Then
                                         bln已打印 = 对话框应答.预览打印按钮(f)
                                         Return DialogResult.None
                                     End If
                                     Return DialogResult.OK
                                 End Function)
            frm2.Btn打印预览.PerformClick()
            Assert.DoesNotContain(dlg.消息, Function(s) s.Contains("行号"))
        End Using
        Dim str As String = Nothing
        ' Polls for up to 60 seconds (120 × 500 ms). A candidate PDF counts only if pdftotext
        ' exits with 0 and its text, written to standard output by "-", contains the patient's
        ' name.
        For i As Integer = 1 To 120
            Threading.Thread.Sleep(500)
            If Not IO.Directory.Exists(str目录) Then Continue For
            For Each strPDF In IO.Directory.GetFiles(str目录, "*.pdf").Except(旧)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & strPDF & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = Text.Encoding.UTF8})
                str = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 OrElse Not str.Contains("王五") Then str = Nothing
            Next
            If str IsNot Nothing Then Exit For
        Next
        Assert.NotNull(str)
        ' Only four herbs remain after the repeated 麻黄 was cleared, so the printout shows "(4味)".
        For Each s In {"中药处方笺", "姓名:王五", "性别:男", "年龄:45岁", "麻黄6克", "桂枝9克", "杏仁6克", "甘草30克", "共：3 剂", "备注：水煎服", "医生：李医生", "(4味)"}
            Assert.Contains(s, str)
        Next
        frm2.Close()
        ' Closing the herbal prescription window enables its menu item on the main form again.
        Assert.True(针灸系统.My.MyProject.Forms.MDI_针灸.MnuOpen_打开中药处方窗体.Enabled)
    End Sub

    ''' <summary>Raises Leave as moving the focus away does.</summary>
    Private Shared Sub 离开(ByVal ctl As Control)
        ' OnLeave is protected, so it is found through NonPublic and Instance binding flags and
        ' invoked on the control.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub
End Class
