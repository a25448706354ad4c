' The four windows of the menus (关于软件, 医院名称 时区, 增改删病名资料, 数据库查询), each doing its job.
Imports 针灸系统
Imports 针灸系统.Module_Const

Public Class FormsTests

    <Fact>
    Public Sub 关于软件_无数据库时显示版本_管理员密码打开数据库位置()
        ' As when sjk路径默认_检测 finds no database: Load reads none, and with no 管理员表 the
        ' administrator password is the program's default "00000".
        Dim str连接 As String = con_string
        ' Points the connection string at a file inside a new GUID-named folder under the temp
        ' folder that is never created, so the window loads as if no database had been found. The
        ' earlier string is put back after the window closes.
        con_string = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "无.mdb") & ";Persist Security Info=True"
        Dim frm As New Frm版本
        frm.Show()
        Assert.Contains("医学数据：针灸医学内容第", frm.Lbl版本.Text)
        ' The version label carries mstr_版本号 inside full-width brackets.
        Assert.Contains("（" & mstr_版本号 & "）", frm.Lbl版本.Text)
        Dim bln已答 As Boolean = False
        ' Every dialog passes through this function. For the path-and-password window it types the
        ' default password and queues a click on 确定, then returns None so the window stays up for
        ' that click. bln已答 makes sure this happens only once. Every other dialog is cancelled.
        Using dlg As New 对话框应答(Function(f)
                                        If TypeOf f Is Frm路径密码 Then
                                            If Not bln已答 Then
                                                bln已答 = True
                                                CType(f, Frm路径密码).TextBox密码.Text = "00000"
                                                对话框应答.排队(f, AddressOf CType(f, Frm路径密码).Btn确定.PerformClick)
                                            End If
                                            Return DialogResult.None
                                        End If
                                        Return DialogResult.Cancel
                                    End Function)
            frm.Btn数据库路径.PerformClick()
            ' 0S is a Short literal, the type of gshr登录方式_数据库路径.
            Assert.Equal(0S, gshr登录方式_数据库路径)
            ' A message shown more than once counts once, because of Distinct. The two texts must
            ' still appear in this order of first showing.
            Assert.Equal({"打开数据库路径设置！", "数据库位置"}, dlg.消息.Distinct())
        End Using
        frm.Close()
        con_string = str连接
    End Sub

    <Fact>
    Public Sub 医院名称时区_确定保存设置并刷新经度()
        新数据库()
        ' These are the keys under ZCIDNameShuJiuKu that OK writes. As checked after the click, e
        ' holds the longitude, f the place, g the hospital name, then the subtitle and the font
        ' size.
        Dim str键() As String = {"e", "f", "g", "小标题", "字号"}
        ' vbNullChar stands for a key that is absent. The Finally block then deletes such keys
        ' instead of saving an empty value over them.
        Dim str旧 = str键.Select(Function(k) GetSetting("vbpZhenJiuChuFang", "ZCIDNameShuJiuKu", k, vbNullChar)).ToArray()
        Try
            Dim dlg As New Dlg时区
            dlg.Show()
            ' Province, city and district are chosen as list items. For 武汉市硚口区 the longitude asked
            ' for is 114.
            dlg.Cmb省.SelectedItem = "湖北"
            dlg.Cmb地市.SelectedItem = "武汉市"
            dlg.Cmb县镇.SelectedItem = "硚口区"
            dlg.Txt医院名称.Text = "测试中医院"
            dlg.Txt小标题.Text = "针灸科"
            dlg.Nud字号.Value = 12
            Using 应答 As New 对话框应答()
                dlg.OK_Button.PerformClick()
                Assert.Empty(应答.消息)
            End Using
            ' The values are read back through the program's own getter, in key order.
            Assert.Equal({"114", "武汉市硚口区", "测试中医院", "针灸科", "12"}, str键.Select(Function(k) Module_ZhuChe.ZCIDNameShuJiuKu_getSetting(k)))
            Assert.Equal(114S, gintJingDu)
            Assert.Equal("武汉市硚口区", gstrShiQuName)
            Assert.Equal("测试中医院", gstrYiYanName)
            Assert.Equal(12S, gshrt字号)
            ' The open-point calculator receives the same longitude as gintJingDu.
            Assert.Equal(114S, myclsKaiXie_Color.RegJinDu)
        Finally
            For i As Integer = 0 To str键.Length - 1
                If str旧(i) = vbNullChar Then
                    DeleteSetting("vbpZhenJiuChuFang", "ZCIDNameShuJiuKu", str键(i))
                Else
                    SaveSetting("vbpZhenJiuChuFang", "ZCIDNameShuJiuKu", str键(i), str旧(i))
                End If
            Next
        End Try
    End Sub

    <Fact>
    Public Sub 病名资料_保存到数据库()
        ' 新数据库 returns the file's path, which 查询 later reads directly.
        Dim str文件 As String = 新数据库()
        Dim frm As New Frm病名资料
        frm.Show()
        Using dlg As New 对话框应答()
            frm.BindingNavigatorAddNewItem.PerformClick()
            ' The navigator's new row is the binding source's Current item, a DataRowView.
            Dim row As DataRowView = frm.自定义疾病资料表BindingSource.Current
            row("病名") = "测试病"
            row("处方参考") = "合谷"
            row("知识介绍") = "测试病的知识介绍"
            frm.自定义疾病资料表BindingNavigatorSaveItem.PerformClick()
            ' Saving shows exactly one message, and nothing else.
            Assert.Equal({"保存操作已经完成，即将关闭窗体。"}, dlg.消息)
        End Using
        Dim tbl As DataTable = 查询(str文件, "SELECT 病名, 处方参考, 知识介绍 FROM 自定义疾病资料表")
        ' ItemArray follows the column order of the SELECT.
        Assert.Equal({"测试病", "合谷", "测试病的知识介绍"}, tbl.Rows(0).ItemArray)
        ' The reference text of the prescription window now finds the row.
        Assert.Contains("合谷", 针灸处方模块.Str_加载文本_计算("穴位", "测试病"))
    End Sub

    <Fact>
    Public Sub 病名资料_参考文本找到每一行_不只最后一行()
        Dim str文件 As String = 新数据库()
        查询(str文件, "INSERT INTO 自定义疾病资料表 (病名, 处方参考, 知识介绍) VALUES ('甲病', '甲病处方', '甲病知识'), ('乙病', '乙病处方', '乙病知识')")
        ' Two rows go in with one INSERT. Both the first and the second must be found, and their
        ' text is marked with <自>.
        Assert.Contains("<自>甲病处方", 针灸处方模块.Str_加载文本_计算("穴位", "甲病"))
        Assert.Contains("<自>甲病知识", 针灸处方模块.Str_加载文本_计算("鉴别诊断", "甲病"))
        Assert.Contains("<自>乙病知识", 针灸处方模块.Str_加载文本_计算("鉴别诊断", "乙病"))
    End Sub

    <Fact>
    Public Sub 数据库查询_移到病历并导入处方窗体()
        新数据库()
        Using dlg As New 对话框应答()
            ' This is the default instance from My.Forms, which the module's routines also work
            ' on.
            Dim frm处方 As Frm_针灸处方 = Global.针灸系统.My.MyProject.Forms.Frm_针灸处方
            ' The doctor and the fee the prescription window shows in its status bar.
            frm处方.ChuFangJianStatusBar.Items(1).Text = "医生"
            frm处方.ChuFangJianStatusBar.Items(2).Text = "35"
            ' The two records are saved in this order, so 李四 is the second row.
            For Each str姓名 As String In {"王五", "李四"}
                frm处方.Txt姓名.Text = str姓名
                frm处方.Txt主诉.Text = str姓名 & "头痛三天"
                frm处方.Txt血压1.Text = "120"
                frm处方.Txt血压2.Text = "80"
                针灸处方模块.TempSave_数据库保存病历()
            Next
            针灸处方模块.Refresh_针灸处方窗体()
            Dim frm As Frm数据库查询 = Global.针灸系统.My.MyProject.Forms.Frm数据库查询
            frm.Show()
            frm.BindingNavigatorMoveNextItem.PerformClick()
            ' Moving next once from the first row gives position 2, which is 李四's record.
            Assert.Equal("2", frm.病历处方表BindingNavigator.PositionItem.Text)
            frm.Btn导入.PerformClick()
            Assert.Equal("李四", frm处方.Txt姓名.Text)
            Assert.Equal("李四头痛三天", frm处方.Txt主诉.Text)
            ' Blood pressure comes back split into its two boxes. Only the second is checked here.
            Assert.Equal("80", frm处方.Txt血压2.Text)
            ' After the import a typed diagnosis is looked up again. Mono's ComboBox raises no TextChanged when its
            ' text becomes again the list item it last matched, which a test before may have typed here: another
            ' diagnosis first, and 头痛's lookup does not depend on that.
            frm处方.Cmb中医诊断1.Text = "腰痛"
            frm处方.Cmb中医诊断1.Text = "头痛"
            ' The syndrome list follows the diagnosis just typed.
            Assert.Contains("肝阳上亢", frm处方.ComboBox辩证1.Items.Cast(Of String))
            Assert.Empty(dlg.消息)
            frm.Close()
        End Using
    End Sub
End Class
