' The database jobs of 针灸系统 through the Jet stand-in, the schema and the typed DataSet.
Public Class 数据库Tests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own empty database, with
    ''' |DataDirectory| and con_string already pointed at it.
    ''' </summary>
    Private ReadOnly m库 As String = 新数据库()

    Private Shared Sub 密码检查归零()
        ' The field is private and Shared, so reflection resets it to 0, and each test that runs
        ' the startup check begins from the same value.
        GetType(针灸系统.公用模块).GetField("shr密码检查", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, 0S)
    End Sub

    ''' <summary>
    ''' The single ? takes the password. Longitude 110, place 重庆, department and hospital are what
    ''' the startup test reads back.
    ''' </summary>
    Private Sub 加医生(ByVal str口令 As String)
        查询(m库, "INSERT INTO 医生授权表 VALUES ('A01', '李医生', ?, '针灸科', '第一医院', 110, '重庆')", str口令)
    End Sub

    <Fact>
    Public Sub 启动_打开数据库_读医生授权表的经度时区标题()
        加医生("123")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("DaiMa", "A01")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", "True")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "false")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("e", "120")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("字号", "10")
        密码检查归零()
        ' With no answer function every dialog gets OK, and each one that opens is recorded in 消息.
        Using 应答 As New 对话框应答
            针灸系统.sjk路径默认_检测()
            针灸系统.g经度_时区_标题()
            Assert.Empty(应答.消息)
        End Using
        ' 110 comes from the doctor's row, not from the 120 saved under "e".
        Assert.Equal(110S, 针灸系统.gintJingDu)
        Assert.Equal(110S, 针灸系统.myclsKaiXie_Color.RegJinDu)
        Assert.Equal("重庆", 针灸系统.gstrShiQuName)
        Assert.Equal("（针灸科）", 针灸系统.gstr小标题)
        Assert.Equal("第一医院", 针灸系统.gstrYiYanName)
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", "False")
    End Sub

    <Fact>
    Public Sub 口令登录_错误口令拒绝_正确口令登录()
        加医生("123")
        ' Shown without ShowDialog, the form is driven through its controls and stays open after a
        ' refused login.
        Dim frm As New 针灸系统.Form登录口令
        frm.Show()
        frm.TextBox代码.Text = "A01"
        frm.TextBox口令.Text = "12"
        frm.Button登录.PerformClick()
        Assert.Equal("✖ 输入用户代码或口令不正确。", frm.Label说明.Text)
        Assert.True(frm.Visible)
        frm.TextBox口令.Text = "123"
        frm.Button登录.PerformClick()
        ' A correct password puts the row's doctor name into gstrYiShenInputBox and hides the
        ' form.
        Assert.Equal("李医生", 针灸系统.gstrYiShenInputBox)
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub 更改密码_旧密码错误拒绝_正确则写入数据库()
        加医生("123")
        Dim frm As New 针灸系统.Form更改密码
        frm.Show()
        frm.TextBox用户代码.Text = "A01"
        frm.TextBox旧.Text = "999"
        frm.TextBox新.Text = "456"
        frm.TextBox确认.Text = "456"
        frm.Button更改.PerformClick()
        Assert.Equal("    旧密码错误。", frm.Label说明.Text)
        frm.TextBox旧.Text = "123"
        Using 应答 As New 对话框应答
            frm.Button更改.PerformClick()
            Assert.Equal({"口令密码更改成功！"}, 应答.消息)
        End Using
        ' The value is read straight from the file, so the new password was written to the
        ' database and not only kept in the form.
        Assert.Equal("456", 查询(m库, "SELECT [密码（口令）] FROM 医生授权表").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub 管理员表_缺Database行拒绝保存_两行齐全保存()
        查询(m库, "INSERT INTO 管理员表 (admin, password) VALUES ('Administrator', '1')")
        Dim frm As New 针灸系统.Frm管理员
        frm.Show()
        ' Only the Administrator row exists, so the save must be refused, and g检测管理员密码 still reads
        ' the stored 1.
        frm.中医适宜技术数据库DataSet.管理员表.Rows(0)("password") = "7"
        Using 应答 As New 对话框应答
            frm.管理员表BindingNavigatorSaveItem.PerformClick()
            Assert.Equal({"admin一栏'Database'数据库账户为必须，因为缺少，保存失败。"}, 应答.消息)
        End Using
        Assert.Equal("1", 针灸系统.g检测管理员密码())
        查询(m库, "INSERT INTO 管理员表 (admin, password) VALUES ('Database', '2')")
        ' A new form reloads the table, now with its Database row, so the same edit can be saved
        ' and read back as 7.
        frm = New 针灸系统.Frm管理员
        frm.Show()
        frm.中医适宜技术数据库DataSet.管理员表.Rows(0)("password") = "7"
        Using 应答 As New 对话框应答
            frm.管理员表BindingNavigatorSaveItem.PerformClick()
            Assert.StartsWith("保存成功！", 应答.消息(0))
        End Using
        Assert.Equal("7", 针灸系统.g检测管理员密码())
    End Sub

    <Fact>
    Public Sub 其他治疗费用_空表提示_保存后费用合计()
        ' Every dialog is answered No. The first message reports the empty 其他治疗（费用）表.
        Using 应答 As New 对话框应答(Function(f) DialogResult.No)
            针灸系统.Sum_费用()
            Assert.StartsWith(Space(4) & "' 其他治疗（费用）表 '中没有记录", 应答.消息(0))
        End Using
        查询(m库, "INSERT INTO [其他治疗（费用）表] (名称, 费用) VALUES ('针灸费用', 20), ('挂号费用', 5), ('打印费用', 1), ('开穴', 10)")
        Dim frm As New 针灸系统.Frm_其他治疗费用
        frm.Show()
        ' The check below reads 打印费用 by name, so row 2 is taken to be that row, the third one
        ' inserted.
        frm.中医适宜技术数据库DataSet._其他治疗_费用_表.Rows(2)("费用") = 1.5D
        Using 应答 As New 对话框应答
            frm.其他治疗_费用_表BindingNavigatorSaveItem.PerformClick()
        End Using
        Assert.Equal(1.5, 查询(m库, "SELECT 费用 FROM [其他治疗（费用）表] WHERE 名称 = '打印费用'").Rows(0)(0))
        Assert.Equal(4, 查询(m库, "SELECT * FROM [其他治疗（费用）表]").Rows.Count)
        ' A new record has no treatment days: only the registration and printing fees.
        针灸系统.Refresh_针灸处方窗体()
        针灸系统.Sum_费用()
        ' Registration 5 plus printing 1.5 gives 6.50. The 20 of 针灸费用 and the 10 of 开穴 are not
        ' counted.
        Assert.Equal("6.50元", 针灸系统.My.MyProject.Forms.Frm_针灸处方.ChuFangJianStatusBar.Items(2).Text)
    End Sub

    <Fact>
    Public Sub 计算编号_行数加一与当天序号()
        ' With an empty table the number is today's yyMMdd, then the row count plus one as six
        ' digits (000001), then today's sequence as three digits (001).
        Assert.Equal("编号:" & Format(Today, "yyMMdd") & "000001001", 针灸系统.计算编号())
        查询(m库, "INSERT INTO 病历处方表 (编号) VALUES ('200101000001001'), (?), (?)", Format(Today, "yyMMdd") & "000002001", Format(Today, "yyMMdd") & "000003002")
        ' Three rows give 000004. Two rows carry today's date, so the sequence is 003. The 200101
        ' row counts only toward the total.
        Assert.Equal("编号:" & Format(Today, "yyMMdd") & "000004003", 针灸系统.计算编号())
    End Sub

    <Fact>
    Public Sub 关闭时写登录记录()
        针灸系统.g_bln意外关闭 = False
        针灸系统.g登录时间起 = Now.AddSeconds(-3725)
        针灸系统.gstrYiShenInputBox = "李医生"
        Dim frm As New 针灸系统.MDI_针灸
        ' OnClosed is protected, so reflection runs the close handling on a form that was never
        ' shown.
        GetType(Form).GetMethod("OnClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
        Dim row = 查询(m库, "SELECT * FROM 登录记录表").Rows(0)
        Assert.Equal(Format(针灸系统.g登录时间起, "s"), row("登录时间"))
        ' 3725 seconds is 1 hour, 2 minutes and 5 seconds, stored without zero padding.
        Assert.Equal("1:2:5", row("使用时长"))
        Assert.Equal("李医生", row("医生"))
        Assert.StartsWith(Net.Dns.GetHostName() & "_ ", row("主机地址"))
    End Sub

    <Fact>
    Public Sub 启动_无数据库_程序关闭时主窗体不再加载()
        ' A new empty folder as |DataDirectory| means the default database path finds no file.
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName)
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", "False")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "false")
        密码检查归零()
        ' As at a program's start: nothing is backed up or counted on this close.
        针灸系统.bln数据库备份 = False
        Dim frm As 针灸系统.MDI_针灸 = 针灸系统.My.MyProject.Forms.MDI_针灸
        Using 应答 As New 对话框应答
            frm.Show()
            Application.DoEvents()
            Assert.StartsWith("数据库文件在多处备用位置均没有找到", 应答.消息.Last())
        End Using
        ' Startup closed the main form instead of loading it once no database was found.
        Assert.True(frm.IsDisposed)
        针灸系统.g_bln意外关闭 = False
        密码检查归零()
    End Sub

    <Fact>
    Public Sub 启动_口令登录取消_程序关闭时主窗体不再加载()
        加医生("123")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", "True")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "false")
        密码检查归零()
        针灸系统.bln数据库备份 = False
        Dim bln已答 As Boolean = False
        Dim frm As 针灸系统.MDI_针灸 = 针灸系统.My.MyProject.Forms.MDI_针灸
        ' Cancel is queued only the first time the login dialog is asked. Returning None leaves
        ' dialogs open for that queued click.
        Using 应答 As New 对话框应答(Function(f)
                                       Dim dlg = TryCast(f, 针灸系统.Form登录口令)
                                       If dlg IsNot Nothing And Not bln已答 Then 对话框应答.排队(dlg, AddressOf dlg.Button取消.PerformClick)
                                       bln已答 = bln已答 Or dlg IsNot Nothing
                                       Return DialogResult.None
                                   End Function)
            frm.Show()
            Application.DoEvents()
            ' The login caption may be recorded more than once before the queued click closes it.
            ' Distinct shows that no other dialog appeared.
            Assert.Equal({"针灸系统登录"}, 应答.消息.Distinct())
        End Using
        Assert.True(frm.IsDisposed)
        针灸系统.g_bln意外关闭 = False
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", "False")
    End Sub

    <Fact>
    Public Sub 启动_自定义数据库位置_从该文件夹打开()
        Dim str目录 As String = IO.Path.GetDirectoryName(m库)
        ' |DataDirectory| moves away from the test folder, so only the mdb_Ture and mdb_位置
        ' settings can lead to the file.
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Path.GetTempPath())
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("bln口令登录", "False")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "True_1")
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_位置", str目录)
        密码检查归零()
        Using 应答 As New 对话框应答(Function(f) DialogResult.Cancel)
            针灸系统.sjk路径默认_检测()
            Assert.Empty(应答.消息)
        End Using
        Assert.Equal(str目录 & "\中医适宜技术数据库.mdb", 针灸系统.g_数据库检测后路径)
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_Ture", "false")
    End Sub

    <Fact>
    Public Sub 关闭时备份默认数据库到备份文件夹()
        Dim str备份 As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_备份地址", str备份)
        ' No use counter: this close stores the first one and shows no feedback window.
        If 针灸系统.ZCIDNameShuJiuKu_getSetting("c", "") <> "" Then DeleteSetting("vbpZhenJiuChuFang", "ZCIDNameShuJiuKu", "c")
        针灸系统.g_数据库检测后路径 = "|DataDirectory|\中医适宜技术数据库.mdb"
        针灸系统.bln数据库备份 = True
        Dim frm As New 针灸系统.MDI_针灸
        Using 应答 As New 对话框应答
            GetType(Form).GetMethod("OnFormClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {New FormClosedEventArgs(CloseReason.UserClosing)})
            Assert.Contains("数据库备份成功！", 应答.消息)
        End Using
        ' The copy goes into a 针灸数据库-备份 folder, then into one named by today's date, under the
        ' chosen backup address.
        Assert.True(IO.File.Exists(IO.Path.Combine(str备份, "针灸数据库-备份", Format(Today, "yyyy-MM-dd"), "中医适宜技术数据库.mdb")))
        针灸系统.ZCIDNameShuJiuKu_SaveSetting("mdb_备份地址", "")
        针灸系统.bln数据库备份 = False
    End Sub

    <Fact>
    Public Sub 更改密码_用户代码不存在_提示不正确()
        加医生("123")
        Dim frm As New 针灸系统.Form更改密码
        frm.Show()
        frm.TextBox用户代码.Text = "B99"
        frm.TextBox旧.Text = "123"
        frm.TextBox新.Text = "456"
        frm.TextBox确认.Text = "456"
        frm.Button更改.PerformClick()
        ' An unknown user code gets the same message as a wrong password.
        Assert.Equal("    输入用户代码或口令不正确。", frm.Label说明.Text)
    End Sub

    <Fact>
    Public Sub 管理员表_新数据库用新添加两行保存()
        Dim frm As New 针灸系统.Frm管理员
        frm.Show()
        ' As one types them: each row into the grid row that 新添 has added, clicked first.
        For i As Integer = 0 To 1
            ' Each pass adds a grid row, makes its first cell current, and fills admin in column 0
            ' and password in column 2.
            frm.BindingNavigatorAddNewItem.PerformClick()
            frm.管理员表DataGridView.CurrentCell = frm.管理员表DataGridView(0, i)
            frm.管理员表DataGridView(0, i).Value = {"Administrator", "Database"}(i)
            frm.管理员表DataGridView(2, i).Value = "9"
        Next
        ' The last password is still being typed in its cell when 保存 is pressed.
        frm.管理员表DataGridView.CurrentCell = frm.管理员表DataGridView(2, 1)
        ' The 8 is still uncommitted in the editing control when save is clicked.
        frm.管理员表DataGridView.BeginEdit(True)
        frm.管理员表DataGridView.EditingControl.Text = "8"
        Using 应答 As New 对话框应答
            frm.管理员表BindingNavigatorSaveItem.PerformClick()
            Assert.StartsWith("保存成功！", 应答.消息(0))
        End Using
        ' Database8 shows that the save commits the pending cell edit. In SQLite, || joins the
        ' strings, and ORDER BY admin puts Administrator first.
        Assert.Equal({"Administrator9", "Database8"}, 查询(m库, "SELECT admin || password FROM 管理员表 ORDER BY admin").Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub
End Class
