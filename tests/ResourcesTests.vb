' The program's start in a program folder laid out from what 针灸系统 ships (its files land in the test output), and the
' jobs of its menus clicked as a user would: help windows, 解剖图片, 宣传文本, 随手笔记, 医学版本, the database backup and
' the feedback mail on close. My Documents\针灸系统 is set aside for each test and put back after it; so are the
' settings touched.
Public Class ResourcesTests
    Implements IDisposable

    ''' <summary>
    ''' The three constants name the settings application and the two sections that every
    ''' GetSetting, SaveSetting and DeleteSetting call in this class works on.
    ''' </summary>
    Private Const 应用 As String = "vbpZhenJiuChuFang"
    Private Const 注册 As String = "ZCIDNameShuJiuKu"
    Private Const 打印 As String = "ZhiDingYi\ShowPrintControl"
    ''' <summary>
    ''' Each test instance gets its own program folder, a GUID in "N" form (32 hex digits, no
    ''' dashes) under the temp folder, so repeated or parallel runs never share files; Dispose
    ''' deletes it.
    ''' </summary>
    Private ReadOnly m目录 As String = IO.Path.Combine(IO.Path.GetTempPath(), "针灸程序_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m个人 As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "针灸系统")
    ''' <summary>
    ''' Read before New calls ChDir, so Dispose can put the working directory back.
    ''' </summary>
    Private ReadOnly m原目录 As String = CurDir()
    ''' <summary>
    ''' Each entry is {section, name, earlier value or Nothing for absent}, added by 设置 in call
    ''' order. Dispose replays the entries backwards, so a key set twice ends with its earliest
    ''' value. For example, "h" is first recorded as absent and later recorded as the saved version:
    ''' the backward replay writes the version, then deletes it.
    ''' </summary>
    Private ReadOnly m原设置 As New List(Of String())
    ''' <summary>
    ''' Both are kept in fields so Dispose can close the form and dispose the responder even when an
    ''' assertion throws part-way through a test.
    ''' </summary>
    Private m应答 As 对话框应答
    Private m程序 As 针灸系统.MDI_针灸

    Public Sub New()
        ' Each listed file is copied from 测试目录 to the same relative place under m目录.
        Dim strOut As String = 测试目录
        For Each str文件 As String In {"icoMDI.ico", "耳穴.rtf", "特殊检查.rtf", "X检查.rtf", "穴位歌.rtf", "针灸手册.rtf", "宣传文本.Txt", "随手笔记\笔记.txt", "解剖图片\空白1.bmp", "解剖图片\空白2.bmp"}
            ' The names are written with backslashes; swapping in the platform separator lets the
            ' same list work where the separator is "/".
            str文件 = str文件.Replace("\", IO.Path.DirectorySeparatorChar)
            ' For the top-level files this creates m目录 itself; for the others it creates the 随手笔记
            ' or 解剖图片 subfolder first.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.Combine(m目录, str文件)))
            IO.File.Copy(IO.Path.Combine(strOut, str文件), IO.Path.Combine(m目录, str文件))
        Next
        建库(IO.Path.Combine(m目录, "中医适宜技术数据库.mdb"))
        ' The program's connection string "|DataDirectory|\中医适宜技术数据库.mdb" then resolves to the
        ' database built just above, as 资源_程序启动显示处方窗体 checks.
        AppDomain.CurrentDomain.SetData("DataDirectory", m目录)
        ' Relative file paths such as 宣传文本.Txt now resolve into m目录, which is where the 宣传文本 tests
        ' read the saved file back.
        ChDir(m目录)
        ' The user's own folder waits under the ".测试前" name until Dispose moves it back. When that
        ' name already exists, it already holds the saved copy, so the saved copy is never moved
        ' over.
        If IO.Directory.Exists(m个人 & ".测试前") Then
            If IO.Directory.Exists(m个人) Then IO.Directory.Delete(m个人, True) ' left by a test run that was stopped
        ElseIf IO.Directory.Exists(m个人) Then
            IO.Directory.Move(m个人, m个人 & ".测试前")
        End If
        设置(注册, "bln口令登录", "False")
        设置(注册, "mdb_Ture", "false")
        设置(注册, "mdb_备份地址", "")
        设置(打印, "gerenzhiliao", "0")
        ' No use counter: the first close stores it, and the second shows the feedback window.
        设置(注册, "c", Nothing)
    End Sub

    ''' <summary>
    ''' Order matters: the form is closed before settings and folders are restored, so whatever its
    ''' close runs still sees the test's environment.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If m程序 IsNot Nothing AndAlso Not m程序.IsDisposed Then m程序.Close()
        If m应答 IsNot Nothing Then m应答.Dispose()
        ChDir(m原目录)
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        ' The entries are replayed backwards so the first recorded value of a key is the one left
        ' in place.
        For i As Integer = m原设置.Count - 1 To 0 Step -1
            If m原设置(i)(2) Is Nothing Then
                ' The key is deleted only when GetSetting finds it, since DeleteSetting raises an
                ' error for a key that does not exist.
                If GetSetting(应用, m原设置(i)(0), m原设置(i)(1), vbNullChar) <> vbNullChar Then DeleteSetting(应用, m原设置(i)(0), m原设置(i)(1))
            Else
                SaveSetting(应用, m原设置(i)(0), m原设置(i)(1), m原设置(i)(2))
            End If
        Next
        If IO.Directory.Exists(m个人) Then IO.Directory.Delete(m个人, True)
        If IO.Directory.Exists(m个人 & ".测试前") Then IO.Directory.Move(m个人 & ".测试前", m个人)
        IO.Directory.Delete(m目录, True)
    End Sub

    ''' <summary>
    ''' Records the current value of a key before changing it. A value of Nothing means the key is
    ''' removed rather than written.
    ''' </summary>
    Private Sub 设置(ByVal str节 As String, ByVal str名 As String, ByVal str值 As String)
        ' vbNullChar as the default tells an absent key apart from any stored text.
        Dim str原 As String = GetSetting(应用, str节, str名, vbNullChar)
        m原设置.Add({str节, str名, If(str原 = vbNullChar, Nothing, str原)})
        If str值 IsNot Nothing Then
            SaveSetting(应用, str节, str名, str值)
        ElseIf str原 <> vbNullChar Then
            DeleteSetting(应用, str节, str名)
        End If
    End Sub

    ''' <summary>Starts the program as My.Application does: the main form's default instance is shown.</summary>
    Private Function 启动(Optional ByVal 应答 As Func(Of Form, DialogResult) = Nothing) As 针灸系统.MDI_针灸
        ' A second 启动 in the same test, as in the mail test, replaces the responder; the earlier
        ' one is disposed first.
        If m应答 IsNot Nothing Then m应答.Dispose()
        m应答 = New 对话框应答(应答)
        ' The default instance of a My.Forms form is created again after the earlier one is
        ' closed, which is why the mail test can call 启动().Close() twice.
        m程序 = 针灸系统.My.MyProject.Forms.MDI_针灸
        m程序.Show()
        ' Pumps the pending messages so the main form's Load has run and its MDI children exist
        ' before the assertions.
        Application.DoEvents()
        Return m程序
    End Function

    ''' <summary>
    ''' Polls for up to 15 seconds, pumping messages every 50 ms. The condition is checked once more
    ''' after the loop so the result reflects its last state.
    ''' </summary>
    Private Shared Function 等待(ByVal 条件 As Func(Of Boolean)) As Boolean
        Dim dtm止 As Date = Now.AddSeconds(15)
        Do Until 条件() OrElse Now > dtm止
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return 条件()
    End Function

    <Fact>
    Public Sub 资源_程序启动显示处方窗体()
        ' No database folder set, and a spare copy beside the program, for a database that fails to open.
        设置(注册, "mdb_位置", Nothing)
        ' Copied before 启动, so the spare file exists when the program starts.
        IO.File.Copy(IO.Path.Combine(m目录, "中医适宜技术数据库.mdb"), IO.Path.Combine(m目录, "中医适宜技术数据库 - 副本.mdb"))
        Dim mdi = 启动()
        ' icoMDI.ico lets MDI_针灸_Load go on to show the prescription window.
        Assert.Equal(16, mdi.Icon.Width)
        Assert.Contains(mdi.MdiChildren, Function(f) TypeOf f Is 针灸系统.Frm_针灸处方)
        ' The default database opened, so it stays in use.
        Assert.Equal("|DataDirectory|\中医适宜技术数据库.mdb", 针灸系统.g_数据库检测后路径)
    End Sub

    <Fact>
    Public Sub 医学版本_选定后保存_重启后处方窗体按它查参考()
        ' For Dlg医学版本 the responder picks a version and queues an OK click, returning None so the
        ' dialog stays open for that click; every other form, such as a message, is answered OK.
        Dim mdi = 启动(Function(f)
                         Dim dlg = TryCast(f, 针灸系统.Dlg医学版本)
                         If dlg Is Nothing Then Return DialogResult.OK
                         dlg.Lst版本.Text = "针灸医学内容第1版"
                         对话框应答.排队(dlg, AddressOf dlg.OK_Button.PerformClick)
                         Return DialogResult.None
                     End Function)
        设置(注册, "h", Nothing)
        mdi.医学版本ToolStripMenuItem.PerformClick()
        Assert.Contains("注册成功，重启应用程序生效。", m应答.消息)
        Assert.Equal("针灸医学内容第1版", GetSetting(应用, 注册, "h"))
        ' A restart sets the program's module values afresh.
        Dim 重启 As Action = Sub() GetType(针灸系统.Module_Const).TypeInitializer.Invoke(Nothing, Nothing)
        ' The Finally removes "h" and reruns the initializer, so later tests see the module as it
        ' is without a chosen version.
        Try
            重启()
            Assert.Equal("100", 针灸系统.mstr_版本号)
            Assert.Contains("针灸治疗头痛，近期或远期均具有一定效果。", 针灸系统.针灸处方模块.Str_加载文本_计算("医嘱", "头痛"))
        Finally
            设置(注册, "h", Nothing)
            重启()
        End Try
    End Sub

    <Fact>
    Public Sub 随手笔记_首次复制到我的文档并打开()
        ' The desktop's opener, here one that notes the folder it is given.
        Dim strBin As String = IO.Path.Combine(m目录, "bin")
        Dim str记录 As String = IO.Path.Combine(m目录, "打开.txt")
        IO.Directory.CreateDirectory(strBin)
        ' The script appends its first argument as one line to 打开.txt, so the line count equals
        ' the number of times the opener ran.
        IO.File.WriteAllText(IO.Path.Combine(strBin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & str记录 & """" & vbLf)
        ' The script must be executable to be found and run through PATH.
        Diagnostics.Process.Start("chmod", "+x """ & IO.Path.Combine(strBin, "xdg-open") & """").WaitForExit()
        Dim strPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Prepending strBin means an opener looked up on PATH finds this script before the system
        ' one.
        Environment.SetEnvironmentVariable("PATH", strBin & IO.Path.PathSeparator & strPath)
        Try
            Dim mdi = 启动()
            Dim str笔记 As String = IO.Path.Combine(m个人, "随手笔记")
            mdi.随手笔记ToolStripMenuItem.PerformClick()
            ' The first click copied 笔记.txt from the program folder's 随手笔记 into My Documents\针灸系统.
            Assert.Equal("随手笔记", IO.File.ReadAllText(IO.Path.Combine(str笔记, "笔记.txt")).Trim())
            Assert.True(等待(Function() IO.File.Exists(str记录)))
            ' The folder reaches the opener with a trailing "/".
            Assert.Equal(str笔记 & "/", IO.File.ReadAllText(str记录).Trim())
            ' Later uses open the copy in My Documents as it is.
            IO.File.WriteAllText(IO.Path.Combine(str笔记, "笔记.txt"), "改过")
            mdi.随手笔记ToolStripMenuItem.PerformClick()
            ' A second line shows the opener ran again.
            Assert.True(等待(Function() IO.File.ReadAllLines(str记录).Length = 2))
            ' The edit survives the click, so the existing copy was opened without being copied
            ' over.
            Assert.Equal("改过", IO.File.ReadAllText(IO.Path.Combine(str笔记, "笔记.txt")))
            Assert.DoesNotContain(m应答.消息, Function(s) s.Contains("随手笔记"))
        Finally
            ' PATH is restored even when an assertion fails, since the change is process-wide.
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
    End Sub

    <Fact>
    Public Sub 数据库备份_关闭时按日期复制()
        ' The personal database in My Documents\针灸系统 is the one in use; on close it is copied into a dated folder.
        IO.Directory.CreateDirectory(m个人)
        建库(IO.Path.Combine(m个人, "中医适宜技术数据库.mdb"))
        ' The test sets this folder as mdb_备份地址, making it the backup root.
        Dim str备份 As String = IO.Path.Combine(m目录, "备份")
        IO.Directory.CreateDirectory(str备份)
        设置(注册, "mdb_备份地址", str备份)
        Dim mdi = 启动()
        mdi.Close()
        Assert.Contains("数据库备份成功！", m应答.消息)
        ' The copy lands under the root, in 针灸数据库-备份, in a folder named by Format(Today,
        ' "yyyy-MM-dd") (four-digit year, zero-padded month and day).
        Assert.True(IO.File.Exists(IO.Path.Combine(str备份, "针灸数据库-备份", Format(Today, "yyyy-MM-dd"), "中医适宜技术数据库.mdb")))
    End Sub

    <Fact>
    Public Sub 帮助窗口_打开且关闭后菜单恢复()
        Dim mdi = 启动()
        ' Each menu item is paired with the title and text its help window should show.
        For Each item As Tuple(Of ToolStripMenuItem, String) In {Tuple.Create(mdi.Mnu耳穴, "耳穴参考"), Tuple.Create(mdi.Mnu特殊检查, "特殊检查参考"),
                Tuple.Create(mdi.X图片ToolStripMenuItem, "X线等图片参考"), Tuple.Create(mdi.穴位歌ToolStripMenuItem, "穴位歌"), Tuple.Create(mdi.使用手册ToolStripMenuItem, "使用手册")}
            item.Item1.PerformClick()
            ' Single() fails if the previous help window is still open, so each pass also checks
            ' that the close in the pass before worked.
            Dim frm = mdi.MdiChildren.OfType(Of 针灸系统.Frm_帮助).Single()
            Assert.Equal(item.Item2, frm.Text)
            Assert.Equal(item.Item2, frm.RichTextBox_帮助.Text.Trim())
            ' The menu item stays disabled while its window is open, so a second copy cannot be
            ' opened.
            Assert.False(item.Item1.Enabled)
            mdi.MnuCloseActiveFrom.PerformClick()
            Assert.True(frm.IsDisposed)
            Assert.True(item.Item1.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub 解剖图片_翻页与图片模式_关闭活动窗口()
        Dim mdi = 启动()
        mdi.解剖图片ToolStripMenuItem.PerformClick()
        Dim frm = mdi.MdiChildren.OfType(Of 针灸系统.Frm解剖图片).Single()
        Assert.False(mdi.解剖图片ToolStripMenuItem.Enabled)
        ' Both blank bitmaps copied into 解剖图片 are listed, and the first is selected and shown.
        Assert.Equal(2, frm.Lst文件名.Items.Count)
        Assert.Equal(0, frm.Lst文件名.SelectedIndex)
        Assert.Equal(16, frm.PictureBoxt_图片.Image.Width)
        frm.But下一幅.PerformClick()
        Assert.Equal(1, frm.Lst文件名.SelectedIndex)
        ' The label shows a line break, then the selected file name.
        Assert.Equal(vbCrLf & frm.Lst文件名.Items(1).ToString, frm.Lbl文件名.Text)
        frm.But上一幅.PerformClick()
        Assert.Equal(0, frm.Lst文件名.SelectedIndex)
        frm.But图片模式.PerformClick()
        ' The mode button switches the picture to StretchImage, and the label shows the matching
        ' text.
        Assert.Equal(PictureBoxSizeMode.StretchImage, frm.PictureBoxt_图片.SizeMode)
        Assert.Equal("拉伸", frm.Lbl图片模式.Text)
        Assert.DoesNotContain(m应答.消息, Function(s) s.Contains("解剖图片："))
        mdi.MnuCloseActiveFrom.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.True(mdi.解剖图片ToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub 宣传文本_编辑并保存()
        Dim str原文 As String = Nothing
        Dim mdi = 启动(Function(f)
                         Dim frm = TryCast(f, 针灸系统.Frm_宣传文本)
                         If frm Is Nothing Then Return DialogResult.OK
                         ' str原文 being Nothing marks the first time the form appears; only then is
                         ' the text captured, replaced and a save queued. Later appearances are
                         ' answered None.
                         If str原文 Is Nothing Then
                             str原文 = frm.Txt宣传.Text
                             frm.Txt宣传.Text = "针灸科 每日开诊"
                             对话框应答.排队(frm, AddressOf frm.But保存.PerformClick)
                         End If
                         Return DialogResult.None
                     End Function)
        mdi.MnuXianChuan.PerformClick()
        Assert.Equal("宣传文本", str原文)
        Assert.Contains("保存成功！", m应答.消息)
        ' The file holds the text as one quoted field followed by CrLf.
        Assert.Equal("""针灸科 每日开诊""" & vbCrLf, IO.File.ReadAllText(IO.Path.Combine(m目录, "宣传文本.Txt")))
        ' Quotes inside the text come back whole.
        Using frm As New 针灸系统.Frm_宣传文本
            frm.Show()
            frm.Txt宣传.Text = "针灸科 ""每日""开诊"
            frm.But保存.PerformClick()
        End Using
        Using frm As New 针灸系统.Frm_宣传文本
            frm.Show()
            Assert.Equal("针灸科 ""每日""开诊", frm.Txt宣传.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 宣传文本_工作目录无此文件_存入我的文档并读回()
        ' With the file gone from the working directory, the form opens empty.
        IO.File.Delete(IO.Path.Combine(m目录, "宣传文本.Txt"))
        Dim mdi = 启动(Function(f)
                         Dim frm = TryCast(f, 针灸系统.Frm_宣传文本)
                         If frm Is Nothing Then Return DialogResult.OK
                         ' Empty text means this is the first appearance: fill in the text and
                         ' queue a save.
                         If frm.Txt宣传.Text = "" Then
                             frm.Txt宣传.Text = "针灸科 每日开诊"
                             对话框应答.排队(frm, AddressOf frm.But保存.PerformClick)
                         Else
                             ' Still open after 保存: nothing was saved.
                             对话框应答.排队(frm, AddressOf frm.Close)
                         End If
                         Return DialogResult.None
                     End Function)
        mdi.MnuXianChuan.PerformClick()
        Assert.Contains("保存成功！", m应答.消息)
        ' The new form reads back what was saved, although the working directory still has no
        ' 宣传文本.Txt.
        Using frm As New 针灸系统.Frm_宣传文本
            frm.Show()
            Assert.Equal("针灸科 每日开诊", frm.Txt宣传.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 邮件_反馈带使用次数与评估_无服务器时报失败()
        ' The feedback window shows on the second close (use count 1).
        Dim bln已发 As Boolean = False
        ' On the first appearance of Frm邮件 since bln已发 was cleared, the responder fills in the
        ' rating and suggestion and queues a send.
        Dim 应答 As Func(Of Form, DialogResult) = Function(f)
                                                     Dim frm = TryCast(f, 针灸系统.Frm邮件)
                                                     If frm Is Nothing Then Return DialogResult.OK
                                                     If Not bln已发 Then
                                                         bln已发 = True
                                                         frm.Rdb满意.Checked = True
                                                         frm.tbx建议.Text = "很好用"
                                                         对话框应答.排队(frm, AddressOf frm.Btn发送.PerformClick)
                                                     End If
                                                     Return DialogResult.None
                                                 End Function
        启动().Close()
        启动(应答).Close()
        ' With nothing listening for mail, sending fails and the program shows this message.
        Assert.Contains("抱歉，由于某种原因，我们没有收到你的邮件。", m应答.消息)

        ' The mail stand-in (stubs/mail) on 127.0.0.1:25; /etc/hosts points the code's host there.
        Dim str邮件 As String = IO.Path.Combine(m目录, "邮件")
        Dim str根 As String = 测试目录
        ' The loop climbs parent folders from 测试目录 until it finds one containing stubs.
        Do Until IO.Directory.Exists(IO.Path.Combine(str根, "stubs"))
            str根 = IO.Path.GetDirectoryName(str根.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        ' The mail server script is given the folder where it writes each received message.
        Dim psi As New Diagnostics.ProcessStartInfo("/usr/bin/python3", """" & IO.Path.Combine(str根, "stubs", "mail", "邮件服务器.py") & """ """ & str邮件 & """") With {.UseShellExecute = False}
        ' Mono hands the arguments on in UTF-8, whatever the program's locale.
        psi.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        Using 服务器 As Diagnostics.Process = Diagnostics.Process.Start(psi)
            Try
                ' Waits until port 25 accepts a connection, so the send does not run before the
                ' server is ready.
                Assert.True(等待(Function()
                                   Try
                                       Using tcp As New Net.Sockets.TcpClient("127.0.0.1", 25)
                                       End Using
                                       Return True
                                   Catch
                                       Return False
                                   End Try
                               End Function))
                ' Clearing the counter lets the next two closes repeat the same sequence: the
                ' first stores the count, the second shows the feedback window.
                DeleteSetting(应用, 注册, "c")
                启动().Close()
                ' Re-armed so the responder fills in and sends the form once more.
                bln已发 = False
                启动(应答).Close()
                Assert.Contains("谢谢对我们反馈和建议的参与。", m应答.消息)
                ' Single() requires exactly one received message in the folder.
                Dim str正文 As String = IO.File.ReadAllText(IO.Directory.GetFiles(str邮件).Single())
                ' The use count of 1 matches the feedback window shown on the second close.
                Assert.Contains("使用次数： 1", str正文)
                Assert.Contains("评估：满意", str正文)
                Assert.Contains("建议：很好用", str正文)
            Finally
                服务器.Kill()
            End Try
        End Using
    End Sub
End Class
