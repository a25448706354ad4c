' The acupuncture prescription window Frm_针灸处方: its jobs with typed input, and the rules they rest on.
Imports 针灸系统
Imports 针灸系统.Module_Const

Public Class PrescriptionTests
    ''' <summary>
    ''' The path of the current test's database. 打开窗体 sets it, and 费用表 and the checks use it.
    ''' </summary>
    Private m库 As String

    ''' <summary>
    ''' A fresh database and working folder, the scale and font MDI_针灸_Load sets, and the program's own
    ''' window shown and emptied (新建病历).
    ''' </summary>
    Private Function 打开窗体() As Frm_针灸处方
        ' The same default instance is reused from one test to the next, so whatever an earlier
        ' test left behind is cleared below.
        Dim frm As Frm_针灸处方 = Global.针灸系统.My.MyProject.Forms.Frm_针灸处方
        ' Leave what the last test left focused while its database is still in place.
        Using dlg As New 对话框应答()
            ' Moving focus to the name box runs the Leave handler of the control that was focused
            ' before. Doing it first lets that handler see the previous test's database, and the
            ' answerer here takes any dialog it raises.
            frm.Txt姓名.Focus()
            Application.DoEvents()
        End Using
        Using dlg打开 As New 对话框应答()
            m库 = 新数据库()
            ' Each test gets a fresh working folder. The temp saves and other files are written
            ' relative to it, as CurDir shows in later checks.
            Dim str目录 As String = IO.Path.Combine(IO.Path.GetTempPath(), "针灸处方_" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(str目录)
            ChDir(str目录)
            ' Both scale factors are set to 1, so controls keep their designed sizes.
            gscreen注册Width = 1
            gscreen注册Height = 1
            glstFont = New Font("宋体", 12)
            ' Longitude 120 is set both in the global and in the open-point calculator.
            gintJingDu = 120
            myclsKaiXie_Color.RegJinDu = 120
            frm.Show()
            frm.Activate()
            Refresh_针灸处方窗体()
            Application.DoEvents()
            ' The answerer is disposed before its messages are checked. End Using disposes it a
            ' second time.
            dlg打开.Dispose()
            Assert.Empty(dlg打开.消息)
        End Using
        Return frm
    End Function

    ''' <summary>
    ''' The fee rows, and the treatment lists reloaded from them as Frm_其他治疗费用 does after saving.
    ''' </summary>
    Private Sub 费用表()
        查询(m库, "INSERT INTO [其他治疗（费用）表] (名称, 费用) VALUES ('针灸费用', 20), ('挂号费用', 5), ('打印费用', 1), ('开穴', 3), ('艾灸', 10), ('拔罐', 15), ('刮痧', 8), ('推拿', 30), ('理疗', 12)")
        ' This reloads the treatment lists from the new rows.
        Cmb其他治疗_加载()
    End Sub

    ''' <summary>
    ''' Focus the control (its Enter runs, the previous one's Leave runs), then type the text a character at a
    ''' time (Mono's ComboBox may raise no TextChanged when its whole text is set to a list item at once).
    ''' </summary>
    Private Shared Sub 输入(ByVal ctl As Control, ByVal str As String)
        ' Focus first, then DoEvents, so that Enter of this control and Leave of the previous one
        ' run before typing. With an empty string nothing is typed, so the call only moves focus,
        ' which the tests use to trigger a Leave.
        ctl.Focus()
        Application.DoEvents()
        ctl.Text = ""
        ' Each prefix is set in turn, for example 肩 then 肩髃, with events handled after each step.
        For i As Integer = 1 To Len(str)
            ctl.Text = Left(str, i)
            Application.DoEvents()
        Next
    End Sub

    Private Shared Sub 单击(ByVal btn As Button)
        ' Focusing the button first runs the Leave of the control being edited, as a real click
        ' would, before the click itself.
        btn.Focus()
        Application.DoEvents()
        btn.PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub 录入诊断穴位开穴锻炼其他治疗_状态栏显示费用()
        Dim frm = 打开窗体()
        费用表()
        Using dlg As New 对话框应答()
            Assert.Contains("艾灸", frm.Cmb其他治疗1.Items.Cast(Of String))
            ' 挂号费用 is a base fee and is not offered as a treatment.
            Assert.DoesNotContain("挂号费用", frm.Cmb其他治疗1.Items.Cast(Of String))

            输入(frm.Txt姓名, "王五")
            输入(frm.Cmb性别, "男")
            输入(frm.Txt年龄, "45")
            输入(frm.Cmb中医诊断1, "痹证")
            输入(frm.ComboBox辩证1, "痛痹")
            输入(frm.Cmb西医诊断1, "肩关节周围炎")
            输入(frm.Cmb穴位1, "肩髃")
            输入(frm.Cmb方法1, "电针-疏密波")
            输入(frm.Cmb穴位2, "肩髎")
            ' Day 1 fills itself on entering the hour, each later day follows from the one above.
            输入(frm.Txt时1, "10")
            输入(frm.Txt时2, "15")
            输入(frm.Txt时3, "8")
            ' Day 1 appears when its hour is entered, and days 2 and 3 follow from the row above.
            Assert.Equal({"1", "2", "3"}, {frm.Txt天1.Text, frm.Txt天2.Text, frm.Txt天3.Text})
            Assert.StartsWith("即：", frm.Lbl开穴显示1.Text)
            Assert.Contains("开穴", frm.Lbl开穴显示2.Text)
            输入(frm.Txt时4, "9")
            输入(frm.Txt时5, "10")
            输入(frm.Txt时6, "11")
            输入(frm.Txt时7, "12")
            ' Seven days fill the rows: 更多 moves them to the list, 添加 adds day 8.
            单击(frm.Cmd更多_开穴)
            ' After 更多 the rows are emptied and row 1 continues with day 8.
            Assert.Equal("8", frm.Txt天1.Text)
            输入(frm.Txt时1, "10")
            单击(frm.Cmd添加_开穴)
            ' The list now holds the seven moved days plus the one just added. The next day, 9, is
            ' already offered.
            Assert.Equal(8, frm.Listbox_开穴.Items.Count)
            Assert.Equal("9", frm.Txt天1.Text)
            输入(frm.Cmb功能锻炼, "肩臂*蝎子爬墙")
            ' 添加 shows only once an exercise has been typed.
            Assert.True(frm.Cmd添加_锻炼.Visible)
            单击(frm.Cmd添加_锻炼)
            输入(frm.Cmb其他治疗1, "艾灸")
            输入(frm.Cmb其他治疗2, "拔罐")
            输入(frm.Cmb其他治疗3, "刮痧")
            输入(frm.Cmb其他治疗4, "推拿")
            ' Four treatments fill the row: 更多 moves them to the list, 添加 adds a fifth.
            Assert.True(frm.Cmd更多_其他治疗.Visible)
            单击(frm.Cmd更多_其他治疗)
            ' Once the treatments are in the list, row 1 takes the next one through 添加 and the
            ' other rows are hidden.
            Assert.True(frm.Cmd添加_其他治疗.Visible)
            Assert.False(frm.Cmb其他治疗2.Visible)
            输入(frm.Cmb其他治疗1, "理疗")
            单击(frm.Cmd添加_其他治疗)
            Assert.Empty(dlg.消息)
        End Using

        ' The list keeps the order in which the treatments were entered.
        Assert.Equal({"艾灸", "拔罐", "刮痧", "推拿", "理疗"}, frm.Listbox_其他治疗.Items.Cast(Of String))
        ' (针灸 20 + 开穴 3 + 10 + 15 + 8 + 30 + 12) × 8 days + 挂号 5 + 打印 1.
        Assert.Equal("790.00元", frm.ChuFangJianStatusBar.Items(2).Text)

        ' Copies the window into g_Structure_病历处方, the record that is saved and printed.
        G_Structure_病历处方_数据()
        With g_Structure_病历处方
            ' The name is held as characters, so it is rebuilt into a string for the comparison.
            Assert.Equal("王五", New String(.姓名))
            Assert.Equal("痹证", .中医诊断(1))
            Assert.Equal("痛痹", .辩证(1))
            Assert.Equal("肩关节周围炎", .西医诊断(1))
            ' The entry arrays are read from index 1, and index 0 is not used (hence Skip(1)
            ' below).
            Assert.Equal({"肩髃", "肩髎"}, { .穴位(1), .穴位(2)})
            Assert.Equal("电针-疏密波", .方法(1))
            Assert.Equal("肩臂*蝎子爬墙", .功能锻炼(1))
            Assert.Equal({"艾灸", "拔罐", "刮痧", "推拿", "理疗"}, .其他治疗.Skip(1))
            Assert.Equal(frm.Listbox_开穴.Items.Cast(Of String), .开穴.Skip(1))
            ' 开穴日期 ends each date with |, so eight dates split into nine parts.
            Assert.Equal(8, Split(.开穴日期, "|").Length - 1)
        End With
    End Sub

    <Fact>
    Public Sub 开穴_六行即可更多_天数接着最后一行_天数非数字提示并清空开穴显示()
        Dim frm = 打开窗体()
        费用表()
        Using dlg As New 对话框应答()
            ' Six rows are filled, each with hour 10. Typing the empty name afterwards runs the
            ' last hour's Leave.
            For Each txt In {frm.Txt时1, frm.Txt时2, frm.Txt时3, frm.Txt时4, frm.Txt时5, frm.Txt时6}
                输入(txt, "10")
            Next
            输入(frm.Txt姓名, "")
            ' Six filled rows are already enough for 更多 to show, without waiting for the seventh.
            Assert.True(frm.Cmd更多_开穴.Visible)
            单击(frm.Cmd更多_开穴)
            ' The single row left continues from the last day moved, which was day 6.
            Assert.Equal("7", frm.Txt天1.Text)
            Assert.False(frm.Txt天2.Visible)
            Assert.Equal(6, frm.Listbox_开穴.Items.Count)
            Assert.Empty(dlg.消息)
            输入(frm.Txt时1, "10")
            输入(frm.Txt天1, "x")
            输入(frm.Txt姓名, "")
            ' Leaving a day that is not a number gives this message (1 to 32767 is the Short
            ' range) and empties the open-point display.
            Assert.Equal({"天数只能输入1—32767之间数字。"}, dlg.消息)
            Assert.Equal("", frm.Lbl开穴显示1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 新建病历_按钮与菜单清空窗体和更多集合()
        Dim frm = 打开窗体()
        费用表()
        Using dlg As New 对话框应答()
            输入(frm.Txt姓名, "甲")
            输入(frm.Cmb其他治疗1, "艾灸")
            输入(frm.Cmb其他治疗2, "拔罐")
            输入(frm.Cmb其他治疗3, "刮痧")
            输入(frm.Cmb其他治疗4, "推拿")
            单击(frm.Cmd更多_其他治疗)
            输入(frm.Txt时1, "9")
            ' The four treatments moved by 更多 are held in this global collection.
            Assert.Equal(4, gCln_其他治疗_更多.Count)
            frm.CheckedListBox功能锻炼.SetItemChecked(0, True)
            frm.CheckedListBox功能锻炼.SetItemChecked(2, True)

            单击(frm.Cmd_新建病历)
            Assert.Empty(frm.CheckedListBox功能锻炼.CheckedItems)
            Assert.Equal("", frm.Txt姓名.Text)
            Assert.Equal("", frm.Txt天1.Text)
            Assert.Equal("", frm.Lbl开穴显示1.Text)
            Assert.True(frm.Cmb其他治疗4.Visible)
            Assert.False(frm.Cmd添加_其他治疗.Visible)
            Assert.Empty(frm.Listbox_其他治疗.Items)
            Assert.Equal(0, gCln_其他治疗_更多.Count)
            Assert.Equal("", frm.ChuFangJianStatusBar.Items(2).Text)

            输入(frm.Txt姓名, "乙")
            输入(frm.Txt主诉, "肩痛")
            ' The refresh menu item clears the window in the same way.
            Global.针灸系统.My.MyProject.Forms.MDI_针灸.MnuRefreshbox.PerformClick()
            Assert.Equal("", frm.Txt姓名.Text)
            Assert.Equal("", frm.Txt主诉.Text)
            Assert.Empty(dlg.消息)
        End Using
    End Sub

    <Fact>
    Public Sub 临时保存_菜单写入文件_导入窗体读回()
        Dim frm = 打开窗体()
        费用表()
        Using dlg As New 对话框应答()
            输入(frm.Txt姓名, "赵六")
            输入(frm.Cmb性别, "女")
            输入(frm.Txt年龄, "30")
            输入(frm.Txt主诉, "腰痛三天")
            输入(frm.Cmb中医诊断1, "腰痛")
            输入(frm.Cmb穴位1, "合谷")
            输入(frm.Cmb方法1, "泻法")
            输入(frm.Cmb其他治疗1, "艾灸")
            ' The menu's temp save writes a file named after the patient into the temp folder
            ' under the working folder.
            Global.针灸系统.My.MyProject.Forms.MDI_针灸.MnuUpdateTemp.PerformClick()
            Assert.Contains("文件名：‘赵六’成功写入。" & vbCrLf & "可从菜单<查询>中导入或删除", dlg.消息)
        End Using
        Assert.True(IO.File.Exists(IO.Path.Combine(CurDir(), "temp", "赵六")))

        单击(frm.Cmd_新建病历)
        Try
            Dim frm导入 As New Frm_导入
            frm导入.Show()
            ' The import window lists the saved files, and the file is chosen by the patient's
            ' name.
            frm导入.Lst_文件.SelectedItem = "赵六"
            frm导入.Btn导入病历.PerformClick()
            Application.DoEvents()
            ' The name and sex are compared after Trim.
            Assert.Equal("赵六", Trim(frm.Txt姓名.Text))
            Assert.Equal("女", Trim(frm.Cmb性别.Text))
            Assert.Equal("腰痛三天", frm.Txt主诉.Text)
            Assert.Equal("腰痛", frm.Cmb中医诊断1.Text)
            Assert.Equal("合谷", frm.Cmb穴位1.Text)
            Assert.Equal("泻法", frm.Cmb方法1.Text)
            Assert.Equal("艾灸", frm.Cmb其他治疗1.Text)
        Finally
            ' The import made the window a child of MDI_针灸, which is not shown here: close it, and the
            ' next test opens a new one as the menu does.
            frm.Close()
            ' Disposing makes My.Forms create a new window for the next test.
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub 导入病历_中医诊断多于三个_列表保留辩证()
        Dim frm = 打开窗体()
        Using dlg As New 对话框应答()
            For Each i As Integer In {1, 2, 3}
                输入(CType(frm.Controls.Find("Cmb中医诊断" & i, True)(0), ComboBox), {"腰痛", "痹证", "头痛"}(i - 1))
                输入(CType(frm.Controls.Find("ComboBox辩证" & i, True)(0), ComboBox), {"瘀血腰痛", "痛痹", "肝阳头痛"}(i - 1))
            Next
            单击(frm.Cmd更多_中医诊断)
            输入(frm.Cmb中医诊断1, "眩晕")
            输入(frm.ComboBox辩证1, "痰湿中阻")
            单击(frm.Cmd添加_中医诊断)
            ' The structure now holds four diagnoses, more than the three rows can show.
            G_Structure_病历处方_数据()
            单击(frm.Cmd_新建病历)
            Try
                ' The import runs with this flag set to True.
                g_Structure_bln病历处方_新 = True
                G_Structure_病历处方_导入()
                ' With more entries than rows, all of them go to the list as diagnosis-syndrome
                ' pairs.
                Assert.Equal({"腰痛-瘀血腰痛", "痹证-痛痹", "头痛-肝阳头痛", "眩晕-痰湿中阻"}, frm.Listbox_中医诊断.Items.Cast(Of String))
                ' Saved again, each entry keeps its syndrome.
                G_Structure_病历处方_数据()
                Assert.Equal({"瘀血腰痛", "痛痹", "肝阳头痛", "痰湿中阻"}, g_Structure_病历处方.辩证.Skip(1))
                Assert.Empty(dlg.消息)
            Finally
                frm.Close()
                frm.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub 数据库保存_病历写入病历处方表()
        Dim frm = 打开窗体()
        费用表()
        Using dlg As New 对话框应答()
            输入(frm.Txt姓名, "钱七")
            输入(frm.Cmb性别, "男")
            输入(frm.Txt年龄, "60")
            输入(frm.Txt血压1, "130")
            输入(frm.Txt血压2, "85")
            输入(frm.Cmb中医诊断1, "痹证")
            输入(frm.ComboBox辩证1, "着痹")
            输入(frm.Cmb西医诊断1, "颈椎病")
            输入(frm.Cmb穴位1, "肩髃")
            输入(frm.Cmb方法1, "电针")
            输入(frm.Txt时1, "10")
            输入(frm.Cmb其他治疗1, "推拿")
            输入(frm.Txt操作, "")
            TempSave_数据库保存病历()
            Assert.Empty(dlg.消息)
        End Using
        ' The save flag is cleared once the record is written.
        Assert.False(gbln数据库保存)
        Dim row As DataRow = 查询(m库, "SELECT * FROM 病历处方表").Rows(0)
        ' The number begins with today's date as yyMMdd.
        Assert.Equal(Format(Today, "yyMMdd") & "000001001", row("编号"))
        ' The two blood-pressure boxes are joined with /.
        Assert.Equal({"钱七", "男", "60", "130/85"}, {row("姓名"), row("性别"), row("年龄"), row("血压")})
        ' Each list field ends every entry with |. A point and its method are joined with $.
        Assert.Equal("痹证-着痹|", row("中医诊断"))
        Assert.Equal("颈椎病|", row("西医诊断"))
        Assert.Equal("肩髃$电针|", row("穴位方法"))
        Assert.Equal(frm.Lbl开穴显示1.Text & "|", row("开穴"))
        Assert.Equal("推拿|", row("其他治疗"))
        ' (针灸 20 + 开穴 3 + 推拿 30) × 1 day + 挂号 5 + 打印 1.
        Assert.Equal(59D, CDec(row("费用")))
    End Sub

    <Fact>
    Public Sub 医生姓名_菜单输入_状态栏显示并随病历保存()
        Dim frm = 打开窗体()
        费用表()
        ' For the doctor-name dialog, every TextBox is filled with 孙医生 and the dialog answers OK.
        Using dlg As New 对话框应答(Function(f)
                                        For Each ctl As Control In f.Controls
                                            If TypeOf ctl Is TextBox Then ctl.Text = "孙医生"
                                        Next
                                        Return DialogResult.OK
                                    End Function)
            Global.针灸系统.My.MyProject.Forms.MDI_针灸.MnuYishenName.PerformClick()
            Assert.Equal("孙医生", frm.ChuFangJianStatusBar.Items(1).Text)
            输入(frm.Txt姓名, "周八")
            输入(frm.Txt时1, "10")
            输入(frm.Txt姓名, "周八")
            G_Structure_病历处方_数据()
            ' The doctor is held as characters, like the name.
            Assert.Equal("孙医生", New String(g_Structure_病历处方.医生))
            TempSave_数据库保存病历()
        End Using
        Assert.Equal("孙医生", 查询(m库, "SELECT 医生 FROM 病历处方表").Rows(0)("医生"))
    End Sub

    <Fact>
    Public Sub 临时保存_姓名为空_拒绝且不写文件()
        Dim frm = 打开窗体()
        Using dlg As New 对话框应答()
            输入(frm.Cmb性别, "男")
            单击(frm.Cmd_临时保存)
            Assert.Equal({"必须输入姓名"}, dlg.消息)
        End Using
        ' The temp folder is not even created.
        Assert.False(IO.Directory.Exists(IO.Path.Combine(CurDir(), "temp")))
    End Sub

    <Fact>
    Public Sub 数据库保存_未计费用的病历_费用记0()
        Dim frm = 打开窗体()
        ' Only a name and a diagnosis: nothing has run Sum_费用, so the fee in the status bar is empty.
        Using dlg As New 对话框应答()
            输入(frm.Txt姓名, "郑十")
            输入(frm.Cmb中医诊断1, "头痛")
            TempSave_数据库保存病历()
            Assert.Empty(dlg.消息)
        End Using
        ' With an empty fee the saved value is 0 and no error is shown.
        Assert.Equal(0D, CDec(查询(m库, "SELECT 费用 FROM 病历处方表").Rows(0)("费用")))
    End Sub

    <Fact>
    Public Sub 病历费用_保留角分()
        Dim frm = 打开窗体()
        查询(m库, "INSERT INTO [其他治疗（费用）表] (名称, 费用) VALUES ('针灸费用', 12.5)")
        Using dlg As New 对话框应答()
            输入(frm.Txt姓名, "吴九")
            输入(frm.Txt时1, "8")
            输入(frm.Txt姓名, "吴九")
        End Using
        ' One day at 12.5 is displayed with two decimals. With no 挂号 or 打印 rows in the table,
        ' nothing is added.
        Assert.Equal("12.50元", frm.ChuFangJianStatusBar.Items(2).Text)
        G_Structure_病历处方_数据()
        ' The record stores the same two-decimal text, without 元.
        Assert.Equal("12.50", New String(g_Structure_病历处方.费用))
    End Sub
    <Fact>
    Public Sub 更多列表_单击回传穴位方法()
        Dim frm = 打开窗体()
        ' Eight points fill the eight rows. Only row 1 gets a method, so its list entry reads
        ' 合谷*泻法.
        Dim arr穴位() As String = {"合谷", "太冲", "足三里", "内关", "曲池", "三阴交", "百会", "风池"}
        Using dlg As New 对话框应答()
            For i As Integer = 0 To 7
                输入(CType(frm.Controls.Find("Cmb穴位" & (i + 1), True)(0), ComboBox), arr穴位(i))
            Next
            输入(frm.Cmb方法1, "泻法")
            单击(frm.Cmd更多_针灸处方)
            输入(frm.Cmb穴位1, "列缺")
            单击(frm.Cmd添加_针灸处方)
            ' The eight moved entries plus 列缺 make nine.
            Assert.Equal(9, frm.Listbox_穴位方法.Items.Count)
            ' ListBox offers no PerformClick, so Control's protected OnClick is invoked by
            ' reflection after selecting the item. This raises Click as a mouse click would.
            Dim 单击列表 = Sub(str As String)
                           frm.Listbox_穴位方法.SelectedItem = str
                           GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.Listbox_穴位方法, {EventArgs.Empty})
                       End Sub
            ' More entries than rows: the clicked one goes back to row 1.
            单击列表("合谷*泻法")
            ' With nine entries and eight rows, only the clicked entry returns to row 1, and eight
            ' stay in the list.
            Assert.Equal({"合谷", "泻法"}, {frm.Cmb穴位1.Text, frm.Cmb方法1.Text})
            Assert.Equal(8, frm.Listbox_穴位方法.Items.Count)
            ' Eight left: all go back to the eight rows.
            单击列表("百会")
            ' With eight left, all of them return to the rows in list order, the list is hidden
            ' and the collection is emptied.
            Assert.Equal({"太冲", "足三里", "内关", "曲池", "三阴交", "百会", "风池", "列缺"}, {frm.Cmb穴位1.Text, frm.Cmb穴位2.Text, frm.Cmb穴位3.Text, frm.Cmb穴位4.Text, frm.Cmb穴位5.Text, frm.Cmb穴位6.Text, frm.Cmb穴位7.Text, frm.Cmb穴位8.Text})
            Assert.Equal(0, gCln_穴位_更多.Count)
            Assert.False(frm.Listbox_穴位方法.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub 当前开穴_定时刷新标题()
        Dim frm = 打开窗体()
        frm.lblNow开穴.Text = ""
        ' The private Tick handler is called by reflection, so the test does not wait for the
        ' timer.
        GetType(Frm_针灸处方).GetMethod("TimNow开穴_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm.TimNow开穴, EventArgs.Empty})
        Assert.Equal("当前开穴：" & myclsKaiXie_Color.GNow开穴(), frm.lblNow开穴.Text)
        ' A point, then the stem and the period of this hour.
        Assert.Matches("^当前开穴：[^(]+\(.*日" & myclsKaiXie_Color.gstr时辰 & "时\)\*$", frm.lblNow开穴.Text)
    End Sub
End Class
