<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDI_针灸
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpen_针灸处方窗体 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOpen_打开中药处方窗体 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRefreshbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUpdateTemp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPrintDayingyulan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCloseActiveFrom = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAppBanben = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBianji = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuOpenYiyanNameshiqu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuYishenName = New System.Windows.Forms.ToolStripMenuItem()
        Me.更改口令ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuNewZhiShi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuXianChuan = New System.Windows.Forms.ToolStripMenuItem()
        Me.其他治疗费用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuXianZhe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCaXing = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuShuJiKu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDaoru = New System.Windows.Forms.ToolStripMenuItem()
        Me.医学版本ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu耳穴 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu特殊检查 = New System.Windows.Forms.ToolStripMenuItem()
        Me.解剖图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.穴位歌ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.随手笔记ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.使用手册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar登录 = New System.Windows.Forms.ProgressBar()
        Me.Timer随手笔记复制 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuBianji, Me.MnuCaXing, Me.MnuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1345, 25)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOpen_针灸处方窗体, Me.MnuOpen_打开中药处方窗体, Me.MnuRefreshbox, Me.MnuUpdateTemp, Me.MnuPrintDayingyulan, Me.ToolStripSeparator1, Me.MnuCloseActiveFrom, Me.MnuAppBanben})
        Me.MnuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(64, 21)
        Me.MnuFile.Text = "文件（&f)"
        '
        'MnuOpen_针灸处方窗体
        '
        Me.MnuOpen_针灸处方窗体.Name = "MnuOpen_针灸处方窗体"
        Me.MnuOpen_针灸处方窗体.Size = New System.Drawing.Size(172, 22)
        Me.MnuOpen_针灸处方窗体.Text = "打开针灸处方窗体"
        '
        'MnuOpen_打开中药处方窗体
        '
        Me.MnuOpen_打开中药处方窗体.Name = "MnuOpen_打开中药处方窗体"
        Me.MnuOpen_打开中药处方窗体.Size = New System.Drawing.Size(172, 22)
        Me.MnuOpen_打开中药处方窗体.Text = "打开中药处方窗体"
        '
        'MnuRefreshbox
        '
        Me.MnuRefreshbox.Enabled = False
        Me.MnuRefreshbox.Name = "MnuRefreshbox"
        Me.MnuRefreshbox.Size = New System.Drawing.Size(172, 22)
        Me.MnuRefreshbox.Text = "新建病历"
        '
        'MnuUpdateTemp
        '
        Me.MnuUpdateTemp.Enabled = False
        Me.MnuUpdateTemp.Name = "MnuUpdateTemp"
        Me.MnuUpdateTemp.Size = New System.Drawing.Size(172, 22)
        Me.MnuUpdateTemp.Text = "临时保存"
        '
        'MnuPrintDayingyulan
        '
        Me.MnuPrintDayingyulan.Enabled = False
        Me.MnuPrintDayingyulan.Name = "MnuPrintDayingyulan"
        Me.MnuPrintDayingyulan.Size = New System.Drawing.Size(172, 22)
        Me.MnuPrintDayingyulan.Text = "打印预览..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'MnuCloseActiveFrom
        '
        Me.MnuCloseActiveFrom.Name = "MnuCloseActiveFrom"
        Me.MnuCloseActiveFrom.Size = New System.Drawing.Size(172, 22)
        Me.MnuCloseActiveFrom.Text = "关闭活动窗口"
        '
        'MnuAppBanben
        '
        Me.MnuAppBanben.Name = "MnuAppBanben"
        Me.MnuAppBanben.Size = New System.Drawing.Size(172, 22)
        Me.MnuAppBanben.Text = "关于软件..."
        '
        'MnuBianji
        '
        Me.MnuBianji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.MnuOpenYiyanNameshiqu, Me.MnuYishenName, Me.更改口令ToolStripMenuItem, Me.ToolStripSeparator3, Me.MnuNewZhiShi, Me.MnuXianChuan, Me.其他治疗费用ToolStripMenuItem, Me.MnuXianZhe})
        Me.MnuBianji.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.MnuBianji.Name = "MnuBianji"
        Me.MnuBianji.Size = New System.Drawing.Size(67, 21)
        Me.MnuBianji.Text = "编辑（&e)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'MnuOpenYiyanNameshiqu
        '
        Me.MnuOpenYiyanNameshiqu.Name = "MnuOpenYiyanNameshiqu"
        Me.MnuOpenYiyanNameshiqu.Size = New System.Drawing.Size(181, 22)
        Me.MnuOpenYiyanNameshiqu.Text = "医院名称 时区..."
        '
        'MnuYishenName
        '
        Me.MnuYishenName.Enabled = False
        Me.MnuYishenName.Name = "MnuYishenName"
        Me.MnuYishenName.Size = New System.Drawing.Size(181, 22)
        Me.MnuYishenName.Text = "医生姓名..."
        '
        '更改口令ToolStripMenuItem
        '
        Me.更改口令ToolStripMenuItem.Enabled = False
        Me.更改口令ToolStripMenuItem.Name = "更改口令ToolStripMenuItem"
        Me.更改口令ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.更改口令ToolStripMenuItem.Text = "更改口令"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(178, 6)
        '
        'MnuNewZhiShi
        '
        Me.MnuNewZhiShi.Name = "MnuNewZhiShi"
        Me.MnuNewZhiShi.Size = New System.Drawing.Size(181, 22)
        Me.MnuNewZhiShi.Text = "增改删病名资料..."
        '
        'MnuXianChuan
        '
        Me.MnuXianChuan.Name = "MnuXianChuan"
        Me.MnuXianChuan.Size = New System.Drawing.Size(181, 22)
        Me.MnuXianChuan.Text = "宣传文本..."
        '
        '其他治疗费用ToolStripMenuItem
        '
        Me.其他治疗费用ToolStripMenuItem.Name = "其他治疗费用ToolStripMenuItem"
        Me.其他治疗费用ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.其他治疗费用ToolStripMenuItem.Text = "其他治疗（费用）..."
        '
        'MnuXianZhe
        '
        Me.MnuXianZhe.Name = "MnuXianZhe"
        Me.MnuXianZhe.Size = New System.Drawing.Size(181, 22)
        Me.MnuXianZhe.Text = "自定义..."
        '
        'MnuCaXing
        '
        Me.MnuCaXing.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuShuJiKu, Me.MnuDaoru, Me.医学版本ToolStripMenuItem})
        Me.MnuCaXing.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.MnuCaXing.Name = "MnuCaXing"
        Me.MnuCaXing.Size = New System.Drawing.Size(60, 21)
        Me.MnuCaXing.Text = "查询(&b)"
        '
        'MnuShuJiKu
        '
        Me.MnuShuJiKu.Name = "MnuShuJiKu"
        Me.MnuShuJiKu.Size = New System.Drawing.Size(157, 22)
        Me.MnuShuJiKu.Text = "数据库查询..."
        '
        'MnuDaoru
        '
        Me.MnuDaoru.Name = "MnuDaoru"
        Me.MnuDaoru.Size = New System.Drawing.Size(157, 22)
        Me.MnuDaoru.Text = "导人临时病历..."
        '
        '医学版本ToolStripMenuItem
        '
        Me.医学版本ToolStripMenuItem.Name = "医学版本ToolStripMenuItem"
        Me.医学版本ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.医学版本ToolStripMenuItem.Text = "医学版本..."
        '
        'MnuHelp
        '
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu耳穴, Me.Mnu特殊检查, Me.解剖图片ToolStripMenuItem, Me.穴位歌ToolStripMenuItem, Me.X图片ToolStripMenuItem, Me.随手笔记ToolStripMenuItem, Me.使用手册ToolStripMenuItem})
        Me.MnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(61, 21)
        Me.MnuHelp.Text = "帮助(&H)"
        '
        'Mnu耳穴
        '
        Me.Mnu耳穴.Name = "Mnu耳穴"
        Me.Mnu耳穴.Size = New System.Drawing.Size(157, 22)
        Me.Mnu耳穴.Text = "耳穴定位主治..."
        '
        'Mnu特殊检查
        '
        Me.Mnu特殊检查.Name = "Mnu特殊检查"
        Me.Mnu特殊检查.Size = New System.Drawing.Size(157, 22)
        Me.Mnu特殊检查.Text = "特殊检查..."
        '
        '解剖图片ToolStripMenuItem
        '
        Me.解剖图片ToolStripMenuItem.Name = "解剖图片ToolStripMenuItem"
        Me.解剖图片ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.解剖图片ToolStripMenuItem.Text = "解剖图片..."
        '
        '穴位歌ToolStripMenuItem
        '
        Me.穴位歌ToolStripMenuItem.Name = "穴位歌ToolStripMenuItem"
        Me.穴位歌ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.穴位歌ToolStripMenuItem.Text = "穴位..."
        '
        'X图片ToolStripMenuItem
        '
        Me.X图片ToolStripMenuItem.Name = "X图片ToolStripMenuItem"
        Me.X图片ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.X图片ToolStripMenuItem.Text = "X图片..."
        '
        '随手笔记ToolStripMenuItem
        '
        Me.随手笔记ToolStripMenuItem.Name = "随手笔记ToolStripMenuItem"
        Me.随手笔记ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.随手笔记ToolStripMenuItem.Text = "随手笔记"
        '
        '使用手册ToolStripMenuItem
        '
        Me.使用手册ToolStripMenuItem.Name = "使用手册ToolStripMenuItem"
        Me.使用手册ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.使用手册ToolStripMenuItem.Text = "使用手册..."
        '
        'ProgressBar登录
        '
        Me.ProgressBar登录.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar登录.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.ProgressBar登录.Location = New System.Drawing.Point(0, 542)
        Me.ProgressBar登录.Name = "ProgressBar登录"
        Me.ProgressBar登录.Size = New System.Drawing.Size(1345, 23)
        Me.ProgressBar登录.TabIndex = 7
        Me.ProgressBar登录.Visible = False
        '
        'Timer随手笔记复制
        '
        '
        'MDI_针灸
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1345, 565)
        Me.Controls.Add(Me.ProgressBar登录)
        Me.Controls.Add(Me.MenuStrip)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDI_针灸"
        Me.Text = "针灸门诊病历处方系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Public WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuOpen_针灸处方窗体 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuRefreshbox As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuUpdateTemp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuPrintDayingyulan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuAppBanben As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuBianji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuOpenYiyanNameshiqu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuYishenName As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuNewZhiShi As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuXianChuan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuCaXing As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuShuJiKu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuDaoru As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Mnu耳穴 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Mnu特殊检查 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuCloseActiveFrom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 解剖图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 医学版本ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 其他治疗费用ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuXianZhe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOpen_打开中药处方窗体 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 穴位歌ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 使用手册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 随手笔记ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更改口令ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar登录 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer随手笔记复制 As System.Windows.Forms.Timer
End Class
