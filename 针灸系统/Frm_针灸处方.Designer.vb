Partial Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码 "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_针灸处方))
        Me.Cmb功能锻炼 = New System.Windows.Forms.ComboBox()
        Me.Cmb其他治疗1 = New System.Windows.Forms.ComboBox()
        Me.Txt操作 = New System.Windows.Forms.TextBox()
        Me.Cmd_设置 = New System.Windows.Forms.Button()
        Me.Cmd_打印预览 = New System.Windows.Forms.Button()
        Me.Cmd_临时保存 = New System.Windows.Forms.Button()
        Me.Cmd_新建病历 = New System.Windows.Forms.Button()
        Me.Cmd添加_开穴 = New System.Windows.Forms.Button()
        Me.Txt联系 = New System.Windows.Forms.TextBox()
        Me.Cmd添加_西医诊断 = New System.Windows.Forms.Button()
        Me.Cmd添加_中医诊断 = New System.Windows.Forms.Button()
        Me.Cmd添加_其他治疗 = New System.Windows.Forms.Button()
        Me.Cmd添加_针灸处方 = New System.Windows.Forms.Button()
        Me.Cmb其他治疗4 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法8 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位8 = New System.Windows.Forms.ComboBox()
        Me.Cmd更多_开穴 = New System.Windows.Forms.Button()
        Me.Cmb其他治疗3 = New System.Windows.Forms.ComboBox()
        Me.Cmb其他治疗2 = New System.Windows.Forms.ComboBox()
        Me.Cmd更多_其他治疗 = New System.Windows.Forms.Button()
        Me.ChuFangJianStatusBar = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Txt天7 = New System.Windows.Forms.TextBox()
        Me.Txt时7 = New System.Windows.Forms.TextBox()
        Me.Txt天6 = New System.Windows.Forms.TextBox()
        Me.Txt时6 = New System.Windows.Forms.TextBox()
        Me.Txt天5 = New System.Windows.Forms.TextBox()
        Me.Txt时5 = New System.Windows.Forms.TextBox()
        Me.Txt天4 = New System.Windows.Forms.TextBox()
        Me.Txt时4 = New System.Windows.Forms.TextBox()
        Me.Txt天3 = New System.Windows.Forms.TextBox()
        Me.Txt时3 = New System.Windows.Forms.TextBox()
        Me.Txt天2 = New System.Windows.Forms.TextBox()
        Me.Txt时2 = New System.Windows.Forms.TextBox()
        Me.Cmd更多_西医诊断 = New System.Windows.Forms.Button()
        Me.Cmd更多_针灸处方 = New System.Windows.Forms.Button()
        Me.Cmd更多_中医诊断 = New System.Windows.Forms.Button()
        Me.Cmb穴位5 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法5 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位6 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法6 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位7 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法7 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位4 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法4 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位3 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法3 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位2 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法2 = New System.Windows.Forms.ComboBox()
        Me.Cmb西医诊断3 = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip诊断打印 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.打印诊断参考ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印医嘱ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印注意事项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印诊断参考医嘱ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印诊断参考注意事项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印疾病简述诊断参考医嘱ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印疾病简述诊断参考注意事项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印疾病简述医嘱ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印疾病简述注意事项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmb西医诊断2 = New System.Windows.Forms.ComboBox()
        Me.Cmb中医诊断3 = New System.Windows.Forms.ComboBox()
        Me.Cmb中医诊断2 = New System.Windows.Forms.ComboBox()
        Me.Cmb方法1 = New System.Windows.Forms.ComboBox()
        Me.Cmb穴位1 = New System.Windows.Forms.ComboBox()
        Me.Cmb西医诊断1 = New System.Windows.Forms.ComboBox()
        Me.Cmb性别 = New System.Windows.Forms.ComboBox()
        Me.Cmb留针时间 = New System.Windows.Forms.ComboBox()
        Me.Txt血压2 = New System.Windows.Forms.TextBox()
        Me.Txt医嘱 = New System.Windows.Forms.TextBox()
        Me.Txt时1 = New System.Windows.Forms.TextBox()
        Me.Txt天1 = New System.Windows.Forms.TextBox()
        Me.Cmb中医诊断1 = New System.Windows.Forms.ComboBox()
        Me.Txt既往史 = New System.Windows.Forms.TextBox()
        Me.Txt体格检查 = New System.Windows.Forms.TextBox()
        Me.Txt血压1 = New System.Windows.Forms.TextBox()
        Me.Txt脉搏 = New System.Windows.Forms.TextBox()
        Me.Txt辅助检查 = New System.Windows.Forms.TextBox()
        Me.Txt年龄 = New System.Windows.Forms.TextBox()
        Me.TimNow开穴 = New System.Windows.Forms.Timer(Me.components)
        Me.timMove = New System.Windows.Forms.Timer(Me.components)
        Me.Txt主诉 = New System.Windows.Forms.TextBox()
        Me.lbl功能锻炼 = New System.Windows.Forms.Label()
        Me.lbl操作 = New System.Windows.Forms.Label()
        Me.lbl联系 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示5 = New System.Windows.Forms.Label()
        Me.lbl第7 = New System.Windows.Forms.Label()
        Me.lbl天7 = New System.Windows.Forms.Label()
        Me.lbl时7 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示7 = New System.Windows.Forms.Label()
        Me.lbl第6 = New System.Windows.Forms.Label()
        Me.lbl天6 = New System.Windows.Forms.Label()
        Me.lbl时6 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示6 = New System.Windows.Forms.Label()
        Me.lbl第5 = New System.Windows.Forms.Label()
        Me.lbl天5 = New System.Windows.Forms.Label()
        Me.lbl时5 = New System.Windows.Forms.Label()
        Me.lbl第4 = New System.Windows.Forms.Label()
        Me.lbl天4 = New System.Windows.Forms.Label()
        Me.lbl时4 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示4 = New System.Windows.Forms.Label()
        Me.lbl第3 = New System.Windows.Forms.Label()
        Me.lbl天3 = New System.Windows.Forms.Label()
        Me.lbl时3 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示3 = New System.Windows.Forms.Label()
        Me.lbl第2 = New System.Windows.Forms.Label()
        Me.lbl天2 = New System.Windows.Forms.Label()
        Me.lbl时2 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示1 = New System.Windows.Forms.Label()
        Me.lbl编号 = New System.Windows.Forms.Label()
        Me.lblNow开穴 = New System.Windows.Forms.Label()
        Me.lblColorKaiXie = New System.Windows.Forms.Label()
        Me.lbl西医诊断 = New System.Windows.Forms.Label()
        Me.LblColorKX_8 = New System.Windows.Forms.Label()
        Me.LblColorKX_7 = New System.Windows.Forms.Label()
        Me.LblColorKX_6 = New System.Windows.Forms.Label()
        Me.LblColorKX_5 = New System.Windows.Forms.Label()
        Me.LblColorKX_4 = New System.Windows.Forms.Label()
        Me.LblColorKX_3 = New System.Windows.Forms.Label()
        Me.LblColorKX_2 = New System.Windows.Forms.Label()
        Me.LblColorKX_1 = New System.Windows.Forms.Label()
        Me.lbl岁 = New System.Windows.Forms.Label()
        Me.lbl毫米汞柱 = New System.Windows.Forms.Label()
        Me.lbl斜 = New System.Windows.Forms.Label()
        Me.lbl医嘱 = New System.Windows.Forms.Label()
        Me.lbl其他治疗 = New System.Windows.Forms.Label()
        Me.Lbl开穴显示2 = New System.Windows.Forms.Label()
        Me.lbl时1 = New System.Windows.Forms.Label()
        Me.lbl天1 = New System.Windows.Forms.Label()
        Me.lbl第1 = New System.Windows.Forms.Label()
        Me.lbl开穴 = New System.Windows.Forms.Label()
        Me.lbl留针时间 = New System.Windows.Forms.Label()
        Me.lbl针灸处方 = New System.Windows.Forms.Label()
        Me.lbl中医诊断 = New System.Windows.Forms.Label()
        Me.lbl辅助检查 = New System.Windows.Forms.Label()
        Me.lbl血压 = New System.Windows.Forms.Label()
        Me.lbl次 = New System.Windows.Forms.Label()
        Me.lbl脉搏 = New System.Windows.Forms.Label()
        Me.lbl体格检查 = New System.Windows.Forms.Label()
        Me.lbl既往史 = New System.Windows.Forms.Label()
        Me.lbl主诉 = New System.Windows.Forms.Label()
        Me.lbl年龄 = New System.Windows.Forms.Label()
        Me.lbl性别 = New System.Windows.Forms.Label()
        Me.lbl姓名 = New System.Windows.Forms.Label()
        Me.Txt姓名 = New System.Windows.Forms.TextBox()
        Me.Prt_打印输出 = New System.Drawing.Printing.PrintDocument()
        Me.Pdlg_打印预览 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Cmd添加_锻炼 = New System.Windows.Forms.Button()
        Me.Rich_参考文本 = New System.Windows.Forms.RichTextBox()
        Me.Prdt_诊断参考打印 = New System.Drawing.Printing.PrintDocument()
        Me.CheckedListBox功能锻炼 = New System.Windows.Forms.CheckedListBox()
        Me.Button锻炼边框外观 = New System.Windows.Forms.Button()
        Me.ComboBox辩证1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox辩证2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox辩证3 = New System.Windows.Forms.ComboBox()
        Me.PrintDialog_ = New System.Windows.Forms.PrintDialog()
        Me.中医适宜技术数据库DataSet1 = New 针灸系统.中医适宜技术数据库DataSet()
        Me.病历处方表TableAdapter = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.病历处方表TableAdapter()
        Me.ChuFangJianStatusBar.SuspendLayout()
        Me.ContextMenuStrip诊断打印.SuspendLayout()
        CType(Me.中医适宜技术数据库DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cmb功能锻炼
        '
        Me.Cmb功能锻炼.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb功能锻炼.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb功能锻炼.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb功能锻炼.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb功能锻炼.Location = New System.Drawing.Point(466, 367)
        Me.Cmb功能锻炼.Name = "Cmb功能锻炼"
        Me.Cmb功能锻炼.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb功能锻炼.Size = New System.Drawing.Size(169, 25)
        Me.Cmb功能锻炼.TabIndex = 267
        '
        'Cmb其他治疗1
        '
        Me.Cmb其他治疗1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb其他治疗1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb其他治疗1.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb其他治疗1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb其他治疗1.Location = New System.Drawing.Point(156, 572)
        Me.Cmb其他治疗1.Name = "Cmb其他治疗1"
        Me.Cmb其他治疗1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb其他治疗1.Size = New System.Drawing.Size(198, 25)
        Me.Cmb其他治疗1.TabIndex = 177
        '
        'Txt操作
        '
        Me.Txt操作.AcceptsReturn = True
        Me.Txt操作.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt操作.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt操作.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt操作.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt操作.Location = New System.Drawing.Point(118, 603)
        Me.Txt操作.MaxLength = 0
        Me.Txt操作.Multiline = True
        Me.Txt操作.Name = "Txt操作"
        Me.Txt操作.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt操作.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt操作.Size = New System.Drawing.Size(847, 27)
        Me.Txt操作.TabIndex = 180
        '
        'Cmd_设置
        '
        Me.Cmd_设置.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_设置.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmd_设置.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_设置.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd_设置.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_设置.Image = CType(resources.GetObject("Cmd_设置.Image"), System.Drawing.Image)
        Me.Cmd_设置.Location = New System.Drawing.Point(1098, 612)
        Me.Cmd_设置.Name = "Cmd_设置"
        Me.Cmd_设置.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_设置.Size = New System.Drawing.Size(94, 25)
        Me.Cmd_设置.TabIndex = 186
        Me.Cmd_设置.Text = "页面设置(&Z)"
        Me.Cmd_设置.UseVisualStyleBackColor = False
        '
        'Cmd_打印预览
        '
        Me.Cmd_打印预览.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmd_打印预览.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_打印预览.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd_打印预览.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_打印预览.Image = CType(resources.GetObject("Cmd_打印预览.Image"), System.Drawing.Image)
        Me.Cmd_打印预览.Location = New System.Drawing.Point(1098, 572)
        Me.Cmd_打印预览.Name = "Cmd_打印预览"
        Me.Cmd_打印预览.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_打印预览.Size = New System.Drawing.Size(94, 25)
        Me.Cmd_打印预览.TabIndex = 184
        Me.Cmd_打印预览.TabStop = False
        Me.Cmd_打印预览.Text = "打印预览(&Y)"
        Me.Cmd_打印预览.UseVisualStyleBackColor = False
        '
        'Cmd_临时保存
        '
        Me.Cmd_临时保存.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_临时保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmd_临时保存.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_临时保存.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd_临时保存.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_临时保存.Image = CType(resources.GetObject("Cmd_临时保存.Image"), System.Drawing.Image)
        Me.Cmd_临时保存.Location = New System.Drawing.Point(1098, 532)
        Me.Cmd_临时保存.Name = "Cmd_临时保存"
        Me.Cmd_临时保存.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_临时保存.Size = New System.Drawing.Size(94, 25)
        Me.Cmd_临时保存.TabIndex = 182
        Me.Cmd_临时保存.Text = "临时保存(&U)"
        Me.Cmd_临时保存.UseVisualStyleBackColor = False
        '
        'Cmd_新建病历
        '
        Me.Cmd_新建病历.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_新建病历.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmd_新建病历.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_新建病历.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd_新建病历.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_新建病历.Image = CType(resources.GetObject("Cmd_新建病历.Image"), System.Drawing.Image)
        Me.Cmd_新建病历.Location = New System.Drawing.Point(1098, 492)
        Me.Cmd_新建病历.Name = "Cmd_新建病历"
        Me.Cmd_新建病历.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_新建病历.Size = New System.Drawing.Size(94, 25)
        Me.Cmd_新建病历.TabIndex = 183
        Me.Cmd_新建病历.Text = "新建病历(&X)"
        Me.Cmd_新建病历.UseVisualStyleBackColor = False
        '
        'Cmd添加_开穴
        '
        Me.Cmd添加_开穴.AutoSize = True
        Me.Cmd添加_开穴.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd添加_开穴.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd添加_开穴.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd添加_开穴.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd添加_开穴.Location = New System.Drawing.Point(209, 428)
        Me.Cmd添加_开穴.Name = "Cmd添加_开穴"
        Me.Cmd添加_开穴.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd添加_开穴.Size = New System.Drawing.Size(88, 25)
        Me.Cmd添加_开穴.TabIndex = 200
        Me.Cmd添加_开穴.Text = "开穴添加(&D)"
        Me.Cmd添加_开穴.UseVisualStyleBackColor = False
        Me.Cmd添加_开穴.Visible = False
        '
        'Txt联系
        '
        Me.Txt联系.AcceptsReturn = True
        Me.Txt联系.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt联系.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt联系.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt联系.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt联系.Location = New System.Drawing.Point(713, 41)
        Me.Txt联系.MaxLength = 0
        Me.Txt联系.Multiline = True
        Me.Txt联系.Name = "Txt联系"
        Me.Txt联系.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt联系.Size = New System.Drawing.Size(227, 27)
        Me.Txt联系.TabIndex = 139
        '
        'Cmd添加_西医诊断
        '
        Me.Cmd添加_西医诊断.AutoSize = True
        Me.Cmd添加_西医诊断.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd添加_西医诊断.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd添加_西医诊断.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd添加_西医诊断.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd添加_西医诊断.Location = New System.Drawing.Point(404, 273)
        Me.Cmd添加_西医诊断.Name = "Cmd添加_西医诊断"
        Me.Cmd添加_西医诊断.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd添加_西医诊断.Size = New System.Drawing.Size(88, 25)
        Me.Cmd添加_西医诊断.TabIndex = 203
        Me.Cmd添加_西医诊断.Text = "西医添加(&B)"
        Me.Cmd添加_西医诊断.UseVisualStyleBackColor = False
        Me.Cmd添加_西医诊断.Visible = False
        '
        'Cmd添加_中医诊断
        '
        Me.Cmd添加_中医诊断.AutoSize = True
        Me.Cmd添加_中医诊断.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd添加_中医诊断.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd添加_中医诊断.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd添加_中医诊断.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd添加_中医诊断.Location = New System.Drawing.Point(442, 242)
        Me.Cmd添加_中医诊断.Name = "Cmd添加_中医诊断"
        Me.Cmd添加_中医诊断.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd添加_中医诊断.Size = New System.Drawing.Size(88, 25)
        Me.Cmd添加_中医诊断.TabIndex = 185
        Me.Cmd添加_中医诊断.Text = "中医添加(&A)"
        Me.Cmd添加_中医诊断.UseVisualStyleBackColor = False
        Me.Cmd添加_中医诊断.Visible = False
        '
        'Cmd添加_其他治疗
        '
        Me.Cmd添加_其他治疗.AutoSize = True
        Me.Cmd添加_其他治疗.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd添加_其他治疗.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd添加_其他治疗.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd添加_其他治疗.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd添加_其他治疗.Location = New System.Drawing.Point(360, 572)
        Me.Cmd添加_其他治疗.Name = "Cmd添加_其他治疗"
        Me.Cmd添加_其他治疗.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd添加_其他治疗.Size = New System.Drawing.Size(88, 25)
        Me.Cmd添加_其他治疗.TabIndex = 202
        Me.Cmd添加_其他治疗.Text = "治疗添加(&E)"
        Me.Cmd添加_其他治疗.UseVisualStyleBackColor = False
        Me.Cmd添加_其他治疗.Visible = False
        '
        'Cmd添加_针灸处方
        '
        Me.Cmd添加_针灸处方.AutoSize = True
        Me.Cmd添加_针灸处方.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd添加_针灸处方.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd添加_针灸处方.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd添加_针灸处方.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd添加_针灸处方.Location = New System.Drawing.Point(360, 305)
        Me.Cmd添加_针灸处方.Name = "Cmd添加_针灸处方"
        Me.Cmd添加_针灸处方.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd添加_针灸处方.Size = New System.Drawing.Size(88, 25)
        Me.Cmd添加_针灸处方.TabIndex = 198
        Me.Cmd添加_针灸处方.Text = "穴位添加(&C)"
        Me.Cmd添加_针灸处方.UseVisualStyleBackColor = False
        Me.Cmd添加_针灸处方.Visible = False
        '
        'Cmb其他治疗4
        '
        Me.Cmb其他治疗4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb其他治疗4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb其他治疗4.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb其他治疗4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb其他治疗4.Location = New System.Drawing.Point(768, 572)
        Me.Cmb其他治疗4.Name = "Cmb其他治疗4"
        Me.Cmb其他治疗4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb其他治疗4.Size = New System.Drawing.Size(198, 25)
        Me.Cmb其他治疗4.TabIndex = 179
        '
        'Cmb方法8
        '
        Me.Cmb方法8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法8.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法8.Location = New System.Drawing.Point(882, 335)
        Me.Cmb方法8.Name = "Cmb方法8"
        Me.Cmb方法8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法8.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法8.TabIndex = 168
        '
        'Cmb穴位8
        '
        Me.Cmb穴位8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位8.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位8.Location = New System.Drawing.Point(791, 335)
        Me.Cmb穴位8.Name = "Cmb穴位8"
        Me.Cmb穴位8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位8.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位8.TabIndex = 167
        '
        'Cmd更多_开穴
        '
        Me.Cmd更多_开穴.AutoSize = True
        Me.Cmd更多_开穴.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd更多_开穴.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd更多_开穴.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd更多_开穴.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd更多_开穴.Location = New System.Drawing.Point(975, 539)
        Me.Cmd更多_开穴.Name = "Cmd更多_开穴"
        Me.Cmd更多_开穴.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd更多_开穴.Size = New System.Drawing.Size(88, 25)
        Me.Cmd更多_开穴.TabIndex = 199
        Me.Cmd更多_开穴.Text = "开穴更多(&I)"
        Me.Cmd更多_开穴.UseVisualStyleBackColor = False
        Me.Cmd更多_开穴.Visible = False
        '
        'Cmb其他治疗3
        '
        Me.Cmb其他治疗3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb其他治疗3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb其他治疗3.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb其他治疗3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb其他治疗3.Location = New System.Drawing.Point(564, 572)
        Me.Cmb其他治疗3.Name = "Cmb其他治疗3"
        Me.Cmb其他治疗3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb其他治疗3.Size = New System.Drawing.Size(198, 25)
        Me.Cmb其他治疗3.TabIndex = 178
        '
        'Cmb其他治疗2
        '
        Me.Cmb其他治疗2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb其他治疗2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb其他治疗2.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb其他治疗2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb其他治疗2.Location = New System.Drawing.Point(360, 572)
        Me.Cmb其他治疗2.Name = "Cmb其他治疗2"
        Me.Cmb其他治疗2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb其他治疗2.Size = New System.Drawing.Size(198, 25)
        Me.Cmb其他治疗2.TabIndex = 177
        '
        'Cmd更多_其他治疗
        '
        Me.Cmd更多_其他治疗.AutoSize = True
        Me.Cmd更多_其他治疗.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd更多_其他治疗.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd更多_其他治疗.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd更多_其他治疗.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd更多_其他治疗.Location = New System.Drawing.Point(975, 572)
        Me.Cmd更多_其他治疗.Name = "Cmd更多_其他治疗"
        Me.Cmd更多_其他治疗.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd更多_其他治疗.Size = New System.Drawing.Size(88, 25)
        Me.Cmd更多_其他治疗.TabIndex = 201
        Me.Cmd更多_其他治疗.Text = "治疗更多(&J)"
        Me.Cmd更多_其他治疗.UseVisualStyleBackColor = False
        Me.Cmd更多_其他治疗.Visible = False
        '
        'ChuFangJianStatusBar
        '
        Me.ChuFangJianStatusBar.AutoSize = False
        Me.ChuFangJianStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.ChuFangJianStatusBar.Location = New System.Drawing.Point(0, 683)
        Me.ChuFangJianStatusBar.Name = "ChuFangJianStatusBar"
        Me.ChuFangJianStatusBar.Size = New System.Drawing.Size(1276, 26)
        Me.ChuFangJianStatusBar.TabIndex = 268
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1101, 21)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(80, 21)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(80, 21)
        '
        'Txt天7
        '
        Me.Txt天7.AcceptsReturn = True
        Me.Txt天7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天7.Location = New System.Drawing.Point(156, 542)
        Me.Txt天7.MaxLength = 0
        Me.Txt天7.Name = "Txt天7"
        Me.Txt天7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天7.Size = New System.Drawing.Size(46, 21)
        Me.Txt天7.TabIndex = 193
        Me.Txt天7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt时7
        '
        Me.Txt时7.AcceptsReturn = True
        Me.Txt时7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时7.Location = New System.Drawing.Point(248, 542)
        Me.Txt时7.MaxLength = 0
        Me.Txt时7.Name = "Txt时7"
        Me.Txt时7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时7.Size = New System.Drawing.Size(46, 21)
        Me.Txt时7.TabIndex = 176
        Me.Txt时7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt天6
        '
        Me.Txt天6.AcceptsReturn = True
        Me.Txt天6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天6.Location = New System.Drawing.Point(156, 518)
        Me.Txt天6.MaxLength = 0
        Me.Txt天6.Name = "Txt天6"
        Me.Txt天6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天6.Size = New System.Drawing.Size(46, 21)
        Me.Txt天6.TabIndex = 192
        Me.Txt天6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt时6
        '
        Me.Txt时6.AcceptsReturn = True
        Me.Txt时6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时6.Location = New System.Drawing.Point(248, 518)
        Me.Txt时6.MaxLength = 0
        Me.Txt时6.Name = "Txt时6"
        Me.Txt时6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时6.Size = New System.Drawing.Size(46, 21)
        Me.Txt时6.TabIndex = 175
        Me.Txt时6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt天5
        '
        Me.Txt天5.AcceptsReturn = True
        Me.Txt天5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天5.Location = New System.Drawing.Point(156, 494)
        Me.Txt天5.MaxLength = 0
        Me.Txt天5.Name = "Txt天5"
        Me.Txt天5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天5.Size = New System.Drawing.Size(46, 21)
        Me.Txt天5.TabIndex = 191
        Me.Txt天5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt时5
        '
        Me.Txt时5.AcceptsReturn = True
        Me.Txt时5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时5.Location = New System.Drawing.Point(248, 494)
        Me.Txt时5.MaxLength = 0
        Me.Txt时5.Name = "Txt时5"
        Me.Txt时5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时5.Size = New System.Drawing.Size(46, 21)
        Me.Txt时5.TabIndex = 174
        Me.Txt时5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt天4
        '
        Me.Txt天4.AcceptsReturn = True
        Me.Txt天4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天4.Location = New System.Drawing.Point(156, 470)
        Me.Txt天4.MaxLength = 0
        Me.Txt天4.Name = "Txt天4"
        Me.Txt天4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天4.Size = New System.Drawing.Size(46, 21)
        Me.Txt天4.TabIndex = 190
        Me.Txt天4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt时4
        '
        Me.Txt时4.AcceptsReturn = True
        Me.Txt时4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时4.Location = New System.Drawing.Point(248, 470)
        Me.Txt时4.MaxLength = 0
        Me.Txt时4.Name = "Txt时4"
        Me.Txt时4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时4.Size = New System.Drawing.Size(46, 21)
        Me.Txt时4.TabIndex = 173
        Me.Txt时4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt天3
        '
        Me.Txt天3.AcceptsReturn = True
        Me.Txt天3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天3.Location = New System.Drawing.Point(156, 446)
        Me.Txt天3.MaxLength = 0
        Me.Txt天3.Name = "Txt天3"
        Me.Txt天3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天3.Size = New System.Drawing.Size(46, 21)
        Me.Txt天3.TabIndex = 189
        Me.Txt天3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt时3
        '
        Me.Txt时3.AcceptsReturn = True
        Me.Txt时3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时3.Location = New System.Drawing.Point(248, 446)
        Me.Txt时3.MaxLength = 0
        Me.Txt时3.Name = "Txt时3"
        Me.Txt时3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时3.Size = New System.Drawing.Size(46, 21)
        Me.Txt时3.TabIndex = 172
        Me.Txt时3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt天2
        '
        Me.Txt天2.AcceptsReturn = True
        Me.Txt天2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天2.Location = New System.Drawing.Point(156, 422)
        Me.Txt天2.MaxLength = 0
        Me.Txt天2.Name = "Txt天2"
        Me.Txt天2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天2.Size = New System.Drawing.Size(46, 21)
        Me.Txt天2.TabIndex = 188
        Me.Txt天2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt时2
        '
        Me.Txt时2.AcceptsReturn = True
        Me.Txt时2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时2.Location = New System.Drawing.Point(248, 422)
        Me.Txt时2.MaxLength = 0
        Me.Txt时2.Name = "Txt时2"
        Me.Txt时2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时2.Size = New System.Drawing.Size(46, 21)
        Me.Txt时2.TabIndex = 171
        Me.Txt时2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmd更多_西医诊断
        '
        Me.Cmd更多_西医诊断.AutoSize = True
        Me.Cmd更多_西医诊断.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd更多_西医诊断.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd更多_西医诊断.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd更多_西医诊断.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd更多_西医诊断.Location = New System.Drawing.Point(899, 273)
        Me.Cmd更多_西医诊断.Name = "Cmd更多_西医诊断"
        Me.Cmd更多_西医诊断.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd更多_西医诊断.Size = New System.Drawing.Size(88, 25)
        Me.Cmd更多_西医诊断.TabIndex = 196
        Me.Cmd更多_西医诊断.Text = "西医更多(&G)"
        Me.Cmd更多_西医诊断.UseVisualStyleBackColor = False
        Me.Cmd更多_西医诊断.Visible = False
        '
        'Cmd更多_针灸处方
        '
        Me.Cmd更多_针灸处方.AutoSize = True
        Me.Cmd更多_针灸处方.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd更多_针灸处方.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd更多_针灸处方.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd更多_针灸处方.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd更多_针灸处方.Location = New System.Drawing.Point(996, 335)
        Me.Cmd更多_针灸处方.Name = "Cmd更多_针灸处方"
        Me.Cmd更多_针灸处方.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd更多_针灸处方.Size = New System.Drawing.Size(88, 25)
        Me.Cmd更多_针灸处方.TabIndex = 197
        Me.Cmd更多_针灸处方.Text = "穴位更多(&H)"
        Me.Cmd更多_针灸处方.UseVisualStyleBackColor = False
        Me.Cmd更多_针灸处方.Visible = False
        '
        'Cmd更多_中医诊断
        '
        Me.Cmd更多_中医诊断.AutoSize = True
        Me.Cmd更多_中医诊断.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd更多_中医诊断.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd更多_中医诊断.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd更多_中医诊断.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd更多_中医诊断.Location = New System.Drawing.Point(1000, 241)
        Me.Cmd更多_中医诊断.Name = "Cmd更多_中医诊断"
        Me.Cmd更多_中医诊断.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd更多_中医诊断.Size = New System.Drawing.Size(88, 25)
        Me.Cmd更多_中医诊断.TabIndex = 195
        Me.Cmd更多_中医诊断.TabStop = False
        Me.Cmd更多_中医诊断.Text = "中医更多(&F)"
        Me.Cmd更多_中医诊断.UseVisualStyleBackColor = False
        Me.Cmd更多_中医诊断.Visible = False
        '
        'Cmb穴位5
        '
        Me.Cmb穴位5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位5.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位5.Location = New System.Drawing.Point(156, 335)
        Me.Cmb穴位5.Name = "Cmb穴位5"
        Me.Cmb穴位5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位5.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位5.TabIndex = 161
        '
        'Cmb方法5
        '
        Me.Cmb方法5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法5.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法5.Location = New System.Drawing.Point(247, 335)
        Me.Cmb方法5.Name = "Cmb方法5"
        Me.Cmb方法5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法5.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法5.TabIndex = 162
        '
        'Cmb穴位6
        '
        Me.Cmb穴位6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位6.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位6.Location = New System.Drawing.Point(368, 335)
        Me.Cmb穴位6.Name = "Cmb穴位6"
        Me.Cmb穴位6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位6.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位6.TabIndex = 163
        '
        'Cmb方法6
        '
        Me.Cmb方法6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法6.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法6.Location = New System.Drawing.Point(459, 335)
        Me.Cmb方法6.Name = "Cmb方法6"
        Me.Cmb方法6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法6.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法6.TabIndex = 164
        '
        'Cmb穴位7
        '
        Me.Cmb穴位7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位7.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位7.Location = New System.Drawing.Point(580, 335)
        Me.Cmb穴位7.Name = "Cmb穴位7"
        Me.Cmb穴位7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位7.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位7.TabIndex = 165
        '
        'Cmb方法7
        '
        Me.Cmb方法7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法7.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法7.Location = New System.Drawing.Point(671, 335)
        Me.Cmb方法7.Name = "Cmb方法7"
        Me.Cmb方法7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法7.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法7.TabIndex = 166
        '
        'Cmb穴位4
        '
        Me.Cmb穴位4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位4.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位4.Location = New System.Drawing.Point(791, 304)
        Me.Cmb穴位4.Name = "Cmb穴位4"
        Me.Cmb穴位4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位4.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位4.TabIndex = 159
        '
        'Cmb方法4
        '
        Me.Cmb方法4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法4.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法4.Location = New System.Drawing.Point(882, 304)
        Me.Cmb方法4.Name = "Cmb方法4"
        Me.Cmb方法4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法4.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法4.TabIndex = 160
        '
        'Cmb穴位3
        '
        Me.Cmb穴位3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位3.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位3.Location = New System.Drawing.Point(580, 304)
        Me.Cmb穴位3.Name = "Cmb穴位3"
        Me.Cmb穴位3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位3.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位3.TabIndex = 157
        '
        'Cmb方法3
        '
        Me.Cmb方法3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法3.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法3.Location = New System.Drawing.Point(671, 304)
        Me.Cmb方法3.Name = "Cmb方法3"
        Me.Cmb方法3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法3.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法3.TabIndex = 158
        '
        'Cmb穴位2
        '
        Me.Cmb穴位2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位2.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位2.Location = New System.Drawing.Point(368, 304)
        Me.Cmb穴位2.Name = "Cmb穴位2"
        Me.Cmb穴位2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位2.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位2.TabIndex = 155
        '
        'Cmb方法2
        '
        Me.Cmb方法2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法2.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法2.Location = New System.Drawing.Point(459, 304)
        Me.Cmb方法2.Name = "Cmb方法2"
        Me.Cmb方法2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法2.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法2.TabIndex = 156
        '
        'Cmb西医诊断3
        '
        Me.Cmb西医诊断3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb西医诊断3.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Cmb西医诊断3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb西医诊断3.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb西医诊断3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb西医诊断3.Location = New System.Drawing.Point(652, 273)
        Me.Cmb西医诊断3.Name = "Cmb西医诊断3"
        Me.Cmb西医诊断3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb西医诊断3.Size = New System.Drawing.Size(240, 25)
        Me.Cmb西医诊断3.TabIndex = 152
        '
        'ContextMenuStrip诊断打印
        '
        Me.ContextMenuStrip诊断打印.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ContextMenuStrip诊断打印.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打印诊断参考ToolStripMenuItem, Me.打印医嘱ToolStripMenuItem, Me.打印注意事项ToolStripMenuItem, Me.打印诊断参考医嘱ToolStripMenuItem, Me.打印诊断参考注意事项ToolStripMenuItem, Me.打印疾病简述诊断参考医嘱ToolStripMenuItem, Me.打印疾病简述诊断参考注意事项ToolStripMenuItem, Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem, Me.打印疾病简述医嘱ToolStripMenuItem, Me.打印疾病简述注意事项ToolStripMenuItem})
        Me.ContextMenuStrip诊断打印.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip诊断打印.ShowCheckMargin = True
        Me.ContextMenuStrip诊断打印.ShowImageMargin = False
        Me.ContextMenuStrip诊断打印.Size = New System.Drawing.Size(279, 246)
        '
        '打印诊断参考ToolStripMenuItem
        '
        Me.打印诊断参考ToolStripMenuItem.Name = "打印诊断参考ToolStripMenuItem"
        Me.打印诊断参考ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印诊断参考ToolStripMenuItem.Text = "打印诊断参考"
        '
        '打印医嘱ToolStripMenuItem
        '
        Me.打印医嘱ToolStripMenuItem.Name = "打印医嘱ToolStripMenuItem"
        Me.打印医嘱ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印医嘱ToolStripMenuItem.Text = "打印医嘱"
        '
        '打印注意事项ToolStripMenuItem
        '
        Me.打印注意事项ToolStripMenuItem.Name = "打印注意事项ToolStripMenuItem"
        Me.打印注意事项ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印注意事项ToolStripMenuItem.Text = "打印注意事项"
        '
        '打印诊断参考医嘱ToolStripMenuItem
        '
        Me.打印诊断参考医嘱ToolStripMenuItem.Name = "打印诊断参考医嘱ToolStripMenuItem"
        Me.打印诊断参考医嘱ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印诊断参考医嘱ToolStripMenuItem.Text = "打印诊断参考 + 医嘱"
        '
        '打印诊断参考注意事项ToolStripMenuItem
        '
        Me.打印诊断参考注意事项ToolStripMenuItem.Name = "打印诊断参考注意事项ToolStripMenuItem"
        Me.打印诊断参考注意事项ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印诊断参考注意事项ToolStripMenuItem.Text = "打印诊断参考 + 注意事项"
        '
        '打印疾病简述诊断参考医嘱ToolStripMenuItem
        '
        Me.打印疾病简述诊断参考医嘱ToolStripMenuItem.Name = "打印疾病简述诊断参考医嘱ToolStripMenuItem"
        Me.打印疾病简述诊断参考医嘱ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印疾病简述诊断参考医嘱ToolStripMenuItem.Text = "打印疾病简述 + 诊断参考 + 医嘱"
        '
        '打印疾病简述诊断参考注意事项ToolStripMenuItem
        '
        Me.打印疾病简述诊断参考注意事项ToolStripMenuItem.Name = "打印疾病简述诊断参考注意事项ToolStripMenuItem"
        Me.打印疾病简述诊断参考注意事项ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印疾病简述诊断参考注意事项ToolStripMenuItem.Text = "打印疾病简述 + 诊断参考 + 注意事项"
        '
        '复制ToolStripMenuItem
        '
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.复制ToolStripMenuItem.Text = "复制"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        '
        '打印疾病简述医嘱ToolStripMenuItem
        '
        Me.打印疾病简述医嘱ToolStripMenuItem.Name = "打印疾病简述医嘱ToolStripMenuItem"
        Me.打印疾病简述医嘱ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印疾病简述医嘱ToolStripMenuItem.Text = "打印疾病简述+医嘱"
        '
        '打印疾病简述注意事项ToolStripMenuItem
        '
        Me.打印疾病简述注意事项ToolStripMenuItem.Name = "打印疾病简述注意事项ToolStripMenuItem"
        Me.打印疾病简述注意事项ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.打印疾病简述注意事项ToolStripMenuItem.Text = "打印疾病简述+注意事项"
        '
        'Cmb西医诊断2
        '
        Me.Cmb西医诊断2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb西医诊断2.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Cmb西医诊断2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb西医诊断2.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb西医诊断2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb西医诊断2.Location = New System.Drawing.Point(404, 273)
        Me.Cmb西医诊断2.Name = "Cmb西医诊断2"
        Me.Cmb西医诊断2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb西医诊断2.Size = New System.Drawing.Size(240, 25)
        Me.Cmb西医诊断2.TabIndex = 151
        '
        'Cmb中医诊断3
        '
        Me.Cmb中医诊断3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb中医诊断3.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Cmb中医诊断3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb中医诊断3.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb中医诊断3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb中医诊断3.Location = New System.Drawing.Point(722, 241)
        Me.Cmb中医诊断3.Name = "Cmb中医诊断3"
        Me.Cmb中医诊断3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb中医诊断3.Size = New System.Drawing.Size(180, 25)
        Me.Cmb中医诊断3.TabIndex = 149
        '
        'Cmb中医诊断2
        '
        Me.Cmb中医诊断2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb中医诊断2.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Cmb中医诊断2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb中医诊断2.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb中医诊断2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb中医诊断2.Location = New System.Drawing.Point(440, 240)
        Me.Cmb中医诊断2.Name = "Cmb中医诊断2"
        Me.Cmb中医诊断2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb中医诊断2.Size = New System.Drawing.Size(180, 25)
        Me.Cmb中医诊断2.TabIndex = 148
        '
        'Cmb方法1
        '
        Me.Cmb方法1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cmb方法1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb方法1.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb方法1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb方法1.IntegralHeight = False
        Me.Cmb方法1.Location = New System.Drawing.Point(247, 304)
        Me.Cmb方法1.Name = "Cmb方法1"
        Me.Cmb方法1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb方法1.Size = New System.Drawing.Size(105, 25)
        Me.Cmb方法1.TabIndex = 154
        '
        'Cmb穴位1
        '
        Me.Cmb穴位1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb穴位1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb穴位1.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb穴位1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb穴位1.Location = New System.Drawing.Point(156, 304)
        Me.Cmb穴位1.Name = "Cmb穴位1"
        Me.Cmb穴位1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb穴位1.Size = New System.Drawing.Size(91, 25)
        Me.Cmb穴位1.TabIndex = 153
        '
        'Cmb西医诊断1
        '
        Me.Cmb西医诊断1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb西医诊断1.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Cmb西医诊断1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb西医诊断1.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb西医诊断1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb西医诊断1.Location = New System.Drawing.Point(156, 272)
        Me.Cmb西医诊断1.Name = "Cmb西医诊断1"
        Me.Cmb西医诊断1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb西医诊断1.Size = New System.Drawing.Size(240, 25)
        Me.Cmb西医诊断1.TabIndex = 150
        '
        'Cmb性别
        '
        Me.Cmb性别.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb性别.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb性别.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb性别.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb性别.Items.AddRange(New Object() {"男", "女"})
        Me.Cmb性别.Location = New System.Drawing.Point(383, 40)
        Me.Cmb性别.Name = "Cmb性别"
        Me.Cmb性别.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb性别.Size = New System.Drawing.Size(45, 25)
        Me.Cmb性别.TabIndex = 137
        '
        'Cmb留针时间
        '
        Me.Cmb留针时间.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb留针时间.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb留针时间.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb留针时间.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb留针时间.Items.AddRange(New Object() {"立即出针", "5分钟", "10分钟", "15分钟", "30分钟", "45分钟", "60分钟", "90分钟", "120分钟"})
        Me.Cmb留针时间.Location = New System.Drawing.Point(196, 365)
        Me.Cmb留针时间.Name = "Cmb留针时间"
        Me.Cmb留针时间.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb留针时间.Size = New System.Drawing.Size(123, 25)
        Me.Cmb留针时间.TabIndex = 169
        '
        'Txt血压2
        '
        Me.Txt血压2.AcceptsReturn = True
        Me.Txt血压2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt血压2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt血压2.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt血压2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt血压2.Location = New System.Drawing.Point(531, 140)
        Me.Txt血压2.MaxLength = 3
        Me.Txt血压2.Name = "Txt血压2"
        Me.Txt血压2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt血压2.Size = New System.Drawing.Size(49, 27)
        Me.Txt血压2.TabIndex = 144
        Me.Txt血压2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt医嘱
        '
        Me.Txt医嘱.AcceptsReturn = True
        Me.Txt医嘱.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt医嘱.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Txt医嘱.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt医嘱.Font = New System.Drawing.Font("宋体", 12.7!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt医嘱.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt医嘱.Location = New System.Drawing.Point(118, 636)
        Me.Txt医嘱.MaxLength = 0
        Me.Txt医嘱.Multiline = True
        Me.Txt医嘱.Name = "Txt医嘱"
        Me.Txt医嘱.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt医嘱.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt医嘱.Size = New System.Drawing.Size(871, 27)
        Me.Txt医嘱.TabIndex = 181
        '
        'Txt时1
        '
        Me.Txt时1.AcceptsReturn = True
        Me.Txt时1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt时1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt时1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt时1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt时1.Location = New System.Drawing.Point(248, 398)
        Me.Txt时1.MaxLength = 0
        Me.Txt时1.Name = "Txt时1"
        Me.Txt时1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt时1.Size = New System.Drawing.Size(46, 21)
        Me.Txt时1.TabIndex = 170
        Me.Txt时1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt天1
        '
        Me.Txt天1.AcceptsReturn = True
        Me.Txt天1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt天1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt天1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt天1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt天1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt天1.Location = New System.Drawing.Point(156, 398)
        Me.Txt天1.MaxLength = 0
        Me.Txt天1.Name = "Txt天1"
        Me.Txt天1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt天1.Size = New System.Drawing.Size(46, 21)
        Me.Txt天1.TabIndex = 187
        Me.Txt天1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb中医诊断1
        '
        Me.Cmb中医诊断1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cmb中医诊断1.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Cmb中医诊断1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmb中医诊断1.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmb中医诊断1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cmb中医诊断1.Location = New System.Drawing.Point(156, 240)
        Me.Cmb中医诊断1.Name = "Cmb中医诊断1"
        Me.Cmb中医诊断1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmb中医诊断1.Size = New System.Drawing.Size(180, 25)
        Me.Cmb中医诊断1.TabIndex = 147
        '
        'Txt既往史
        '
        Me.Txt既往史.AcceptsReturn = True
        Me.Txt既往史.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt既往史.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt既往史.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt既往史.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt既往史.Location = New System.Drawing.Point(136, 107)
        Me.Txt既往史.MaxLength = 0
        Me.Txt既往史.Multiline = True
        Me.Txt既往史.Name = "Txt既往史"
        Me.Txt既往史.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt既往史.Size = New System.Drawing.Size(793, 27)
        Me.Txt既往史.TabIndex = 141
        '
        'Txt体格检查
        '
        Me.Txt体格检查.AcceptsReturn = True
        Me.Txt体格检查.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt体格检查.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt体格检查.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt体格检查.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt体格检查.Location = New System.Drawing.Point(156, 174)
        Me.Txt体格检查.MaxLength = 0
        Me.Txt体格检查.Multiline = True
        Me.Txt体格检查.Name = "Txt体格检查"
        Me.Txt体格检查.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt体格检查.Size = New System.Drawing.Size(808, 27)
        Me.Txt体格检查.TabIndex = 145
        '
        'Txt血压1
        '
        Me.Txt血压1.AcceptsReturn = True
        Me.Txt血压1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt血压1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Txt血压1.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt血压1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt血压1.Location = New System.Drawing.Point(459, 140)
        Me.Txt血压1.MaxLength = 3
        Me.Txt血压1.Name = "Txt血压1"
        Me.Txt血压1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt血压1.Size = New System.Drawing.Size(49, 27)
        Me.Txt血压1.TabIndex = 143
        Me.Txt血压1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt脉搏
        '
        Me.Txt脉搏.AcceptsReturn = True
        Me.Txt脉搏.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt脉搏.Cursor = System.Windows.Forms.Cursors.Default
        Me.Txt脉搏.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt脉搏.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt脉搏.Location = New System.Drawing.Point(245, 140)
        Me.Txt脉搏.MaxLength = 3
        Me.Txt脉搏.Name = "Txt脉搏"
        Me.Txt脉搏.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt脉搏.Size = New System.Drawing.Size(38, 27)
        Me.Txt脉搏.TabIndex = 142
        Me.Txt脉搏.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt辅助检查
        '
        Me.Txt辅助检查.AcceptsReturn = True
        Me.Txt辅助检查.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt辅助检查.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt辅助检查.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt辅助检查.ForeColor = System.Drawing.Color.Black
        Me.Txt辅助检查.HideSelection = False
        Me.Txt辅助检查.Location = New System.Drawing.Point(156, 207)
        Me.Txt辅助检查.MaxLength = 0
        Me.Txt辅助检查.Multiline = True
        Me.Txt辅助检查.Name = "Txt辅助检查"
        Me.Txt辅助检查.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt辅助检查.Size = New System.Drawing.Size(829, 27)
        Me.Txt辅助检查.TabIndex = 146
        '
        'Txt年龄
        '
        Me.Txt年龄.AcceptsReturn = True
        Me.Txt年龄.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt年龄.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt年龄.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt年龄.ForeColor = System.Drawing.Color.Black
        Me.Txt年龄.HideSelection = False
        Me.Txt年龄.Location = New System.Drawing.Point(498, 40)
        Me.Txt年龄.MaxLength = 5
        Me.Txt年龄.Name = "Txt年龄"
        Me.Txt年龄.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt年龄.Size = New System.Drawing.Size(47, 27)
        Me.Txt年龄.TabIndex = 138
        '
        'TimNow开穴
        '
        Me.TimNow开穴.Enabled = True
        Me.TimNow开穴.Interval = 60000
        '
        'timMove
        '
        Me.timMove.Enabled = True
        Me.timMove.Interval = 15
        '
        'Txt主诉
        '
        Me.Txt主诉.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Txt主诉.BackColor = System.Drawing.Color.Silver
        Me.Txt主诉.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt主诉.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt主诉.ForeColor = System.Drawing.Color.Black
        Me.Txt主诉.Location = New System.Drawing.Point(118, 74)
        Me.Txt主诉.MaxLength = 0
        Me.Txt主诉.Multiline = True
        Me.Txt主诉.Name = "Txt主诉"
        Me.Txt主诉.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt主诉.Size = New System.Drawing.Size(777, 27)
        Me.Txt主诉.TabIndex = 140
        '
        'lbl功能锻炼
        '
        Me.lbl功能锻炼.AutoSize = True
        Me.lbl功能锻炼.BackColor = System.Drawing.Color.Transparent
        Me.lbl功能锻炼.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl功能锻炼.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl功能锻炼.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl功能锻炼.Location = New System.Drawing.Point(379, 367)
        Me.lbl功能锻炼.Name = "lbl功能锻炼"
        Me.lbl功能锻炼.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl功能锻炼.Size = New System.Drawing.Size(84, 17)
        Me.lbl功能锻炼.TabIndex = 266
        Me.lbl功能锻炼.Text = "功能锻炼"
        '
        'lbl操作
        '
        Me.lbl操作.AutoSize = True
        Me.lbl操作.BackColor = System.Drawing.Color.Transparent
        Me.lbl操作.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl操作.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl操作.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl操作.Location = New System.Drawing.Point(59, 606)
        Me.lbl操作.Name = "lbl操作"
        Me.lbl操作.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl操作.Size = New System.Drawing.Size(56, 17)
        Me.lbl操作.TabIndex = 264
        Me.lbl操作.Text = "操作:"
        '
        'lbl联系
        '
        Me.lbl联系.AutoSize = True
        Me.lbl联系.BackColor = System.Drawing.Color.Transparent
        Me.lbl联系.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl联系.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl联系.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl联系.Location = New System.Drawing.Point(597, 44)
        Me.lbl联系.Name = "lbl联系"
        Me.lbl联系.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl联系.Size = New System.Drawing.Size(123, 17)
        Me.lbl联系.TabIndex = 263
        Me.lbl联系.Text = "联系(床位)："
        '
        'Lbl开穴显示5
        '
        Me.Lbl开穴显示5.AutoSize = True
        Me.Lbl开穴显示5.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示5.Location = New System.Drawing.Point(355, 501)
        Me.Lbl开穴显示5.Name = "Lbl开穴显示5"
        Me.Lbl开穴显示5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示5.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示5.TabIndex = 261
        '
        'lbl第7
        '
        Me.lbl第7.AutoSize = True
        Me.lbl第7.BackColor = System.Drawing.Color.Transparent
        Me.lbl第7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第7.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第7.Location = New System.Drawing.Point(121, 545)
        Me.lbl第7.Name = "lbl第7"
        Me.lbl第7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第7.Size = New System.Drawing.Size(27, 17)
        Me.lbl第7.TabIndex = 260
        Me.lbl第7.Text = "第"
        '
        'lbl天7
        '
        Me.lbl天7.AutoSize = True
        Me.lbl天7.BackColor = System.Drawing.Color.Transparent
        Me.lbl天7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天7.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天7.Location = New System.Drawing.Point(212, 545)
        Me.lbl天7.Name = "lbl天7"
        Me.lbl天7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天7.Size = New System.Drawing.Size(27, 17)
        Me.lbl天7.TabIndex = 259
        Me.lbl天7.Text = "天"
        '
        'lbl时7
        '
        Me.lbl时7.AutoSize = True
        Me.lbl时7.BackColor = System.Drawing.Color.Transparent
        Me.lbl时7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时7.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时7.Location = New System.Drawing.Point(306, 545)
        Me.lbl时7.Name = "lbl时7"
        Me.lbl时7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时7.Size = New System.Drawing.Size(27, 17)
        Me.lbl时7.TabIndex = 258
        Me.lbl时7.Text = "时"
        '
        'Lbl开穴显示7
        '
        Me.Lbl开穴显示7.AutoSize = True
        Me.Lbl开穴显示7.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示7.Location = New System.Drawing.Point(355, 547)
        Me.Lbl开穴显示7.Name = "Lbl开穴显示7"
        Me.Lbl开穴显示7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示7.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示7.TabIndex = 257
        '
        'lbl第6
        '
        Me.lbl第6.AutoSize = True
        Me.lbl第6.BackColor = System.Drawing.Color.Transparent
        Me.lbl第6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第6.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第6.Location = New System.Drawing.Point(121, 520)
        Me.lbl第6.Name = "lbl第6"
        Me.lbl第6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第6.Size = New System.Drawing.Size(27, 17)
        Me.lbl第6.TabIndex = 256
        Me.lbl第6.Text = "第"
        '
        'lbl天6
        '
        Me.lbl天6.AutoSize = True
        Me.lbl天6.BackColor = System.Drawing.Color.Transparent
        Me.lbl天6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天6.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天6.Location = New System.Drawing.Point(212, 520)
        Me.lbl天6.Name = "lbl天6"
        Me.lbl天6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天6.Size = New System.Drawing.Size(27, 17)
        Me.lbl天6.TabIndex = 255
        Me.lbl天6.Text = "天"
        '
        'lbl时6
        '
        Me.lbl时6.AutoSize = True
        Me.lbl时6.BackColor = System.Drawing.Color.Transparent
        Me.lbl时6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时6.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时6.Location = New System.Drawing.Point(306, 520)
        Me.lbl时6.Name = "lbl时6"
        Me.lbl时6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时6.Size = New System.Drawing.Size(27, 17)
        Me.lbl时6.TabIndex = 254
        Me.lbl时6.Text = "时"
        '
        'Lbl开穴显示6
        '
        Me.Lbl开穴显示6.AutoSize = True
        Me.Lbl开穴显示6.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示6.Location = New System.Drawing.Point(355, 525)
        Me.Lbl开穴显示6.Name = "Lbl开穴显示6"
        Me.Lbl开穴显示6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示6.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示6.TabIndex = 253
        '
        'lbl第5
        '
        Me.lbl第5.AutoSize = True
        Me.lbl第5.BackColor = System.Drawing.Color.Transparent
        Me.lbl第5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第5.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第5.Location = New System.Drawing.Point(121, 495)
        Me.lbl第5.Name = "lbl第5"
        Me.lbl第5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第5.Size = New System.Drawing.Size(27, 17)
        Me.lbl第5.TabIndex = 252
        Me.lbl第5.Text = "第"
        '
        'lbl天5
        '
        Me.lbl天5.AutoSize = True
        Me.lbl天5.BackColor = System.Drawing.Color.Transparent
        Me.lbl天5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天5.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天5.Location = New System.Drawing.Point(212, 495)
        Me.lbl天5.Name = "lbl天5"
        Me.lbl天5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天5.Size = New System.Drawing.Size(27, 17)
        Me.lbl天5.TabIndex = 251
        Me.lbl天5.Text = "天"
        '
        'lbl时5
        '
        Me.lbl时5.AutoSize = True
        Me.lbl时5.BackColor = System.Drawing.Color.Transparent
        Me.lbl时5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时5.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时5.Location = New System.Drawing.Point(306, 495)
        Me.lbl时5.Name = "lbl时5"
        Me.lbl时5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时5.Size = New System.Drawing.Size(27, 17)
        Me.lbl时5.TabIndex = 250
        Me.lbl时5.Text = "时"
        '
        'lbl第4
        '
        Me.lbl第4.AutoSize = True
        Me.lbl第4.BackColor = System.Drawing.Color.Transparent
        Me.lbl第4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第4.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第4.Location = New System.Drawing.Point(121, 471)
        Me.lbl第4.Name = "lbl第4"
        Me.lbl第4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第4.Size = New System.Drawing.Size(27, 17)
        Me.lbl第4.TabIndex = 249
        Me.lbl第4.Text = "第"
        '
        'lbl天4
        '
        Me.lbl天4.AutoSize = True
        Me.lbl天4.BackColor = System.Drawing.Color.Transparent
        Me.lbl天4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天4.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天4.Location = New System.Drawing.Point(212, 471)
        Me.lbl天4.Name = "lbl天4"
        Me.lbl天4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天4.Size = New System.Drawing.Size(27, 17)
        Me.lbl天4.TabIndex = 248
        Me.lbl天4.Text = "天"
        '
        'lbl时4
        '
        Me.lbl时4.AutoSize = True
        Me.lbl时4.BackColor = System.Drawing.Color.Transparent
        Me.lbl时4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时4.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时4.Location = New System.Drawing.Point(306, 471)
        Me.lbl时4.Name = "lbl时4"
        Me.lbl时4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时4.Size = New System.Drawing.Size(27, 17)
        Me.lbl时4.TabIndex = 247
        Me.lbl时4.Text = "时"
        '
        'Lbl开穴显示4
        '
        Me.Lbl开穴显示4.AutoSize = True
        Me.Lbl开穴显示4.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示4.Location = New System.Drawing.Point(355, 477)
        Me.Lbl开穴显示4.Name = "Lbl开穴显示4"
        Me.Lbl开穴显示4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示4.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示4.TabIndex = 246
        '
        'lbl第3
        '
        Me.lbl第3.AutoSize = True
        Me.lbl第3.BackColor = System.Drawing.Color.Transparent
        Me.lbl第3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第3.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第3.Location = New System.Drawing.Point(121, 446)
        Me.lbl第3.Name = "lbl第3"
        Me.lbl第3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第3.Size = New System.Drawing.Size(27, 17)
        Me.lbl第3.TabIndex = 245
        Me.lbl第3.Text = "第"
        '
        'lbl天3
        '
        Me.lbl天3.AutoSize = True
        Me.lbl天3.BackColor = System.Drawing.Color.Transparent
        Me.lbl天3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天3.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天3.Location = New System.Drawing.Point(212, 446)
        Me.lbl天3.Name = "lbl天3"
        Me.lbl天3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天3.Size = New System.Drawing.Size(27, 17)
        Me.lbl天3.TabIndex = 244
        Me.lbl天3.Text = "天"
        '
        'lbl时3
        '
        Me.lbl时3.AutoSize = True
        Me.lbl时3.BackColor = System.Drawing.Color.Transparent
        Me.lbl时3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时3.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时3.Location = New System.Drawing.Point(307, 446)
        Me.lbl时3.Name = "lbl时3"
        Me.lbl时3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时3.Size = New System.Drawing.Size(27, 17)
        Me.lbl时3.TabIndex = 243
        Me.lbl时3.Text = "时"
        '
        'Lbl开穴显示3
        '
        Me.Lbl开穴显示3.AutoSize = True
        Me.Lbl开穴显示3.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示3.Location = New System.Drawing.Point(355, 452)
        Me.Lbl开穴显示3.Name = "Lbl开穴显示3"
        Me.Lbl开穴显示3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示3.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示3.TabIndex = 242
        '
        'lbl第2
        '
        Me.lbl第2.AutoSize = True
        Me.lbl第2.BackColor = System.Drawing.Color.Transparent
        Me.lbl第2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第2.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第2.Location = New System.Drawing.Point(121, 423)
        Me.lbl第2.Name = "lbl第2"
        Me.lbl第2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第2.Size = New System.Drawing.Size(27, 17)
        Me.lbl第2.TabIndex = 241
        Me.lbl第2.Text = "第"
        '
        'lbl天2
        '
        Me.lbl天2.AutoSize = True
        Me.lbl天2.BackColor = System.Drawing.Color.Transparent
        Me.lbl天2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天2.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天2.Location = New System.Drawing.Point(212, 423)
        Me.lbl天2.Name = "lbl天2"
        Me.lbl天2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天2.Size = New System.Drawing.Size(27, 17)
        Me.lbl天2.TabIndex = 240
        Me.lbl天2.Text = "天"
        '
        'lbl时2
        '
        Me.lbl时2.AutoSize = True
        Me.lbl时2.BackColor = System.Drawing.Color.Transparent
        Me.lbl时2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时2.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时2.Location = New System.Drawing.Point(306, 423)
        Me.lbl时2.Name = "lbl时2"
        Me.lbl时2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时2.Size = New System.Drawing.Size(27, 17)
        Me.lbl时2.TabIndex = 239
        Me.lbl时2.Text = "时"
        '
        'Lbl开穴显示1
        '
        Me.Lbl开穴显示1.AutoSize = True
        Me.Lbl开穴显示1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示1.Location = New System.Drawing.Point(355, 400)
        Me.Lbl开穴显示1.Name = "Lbl开穴显示1"
        Me.Lbl开穴显示1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示1.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示1.TabIndex = 238
        '
        'lbl编号
        '
        Me.lbl编号.AutoEllipsis = True
        Me.lbl编号.AutoSize = True
        Me.lbl编号.BackColor = System.Drawing.Color.White
        Me.lbl编号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbl编号.Enabled = False
        Me.lbl编号.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl编号.ForeColor = System.Drawing.Color.Black
        Me.lbl编号.Location = New System.Drawing.Point(964, 35)
        Me.lbl编号.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl编号.Name = "lbl编号"
        Me.lbl编号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl编号.Size = New System.Drawing.Size(0, 12)
        Me.lbl编号.TabIndex = 237
        '
        'lblNow开穴
        '
        Me.lblNow开穴.AutoSize = True
        Me.lblNow开穴.BackColor = System.Drawing.Color.White
        Me.lblNow开穴.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNow开穴.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblNow开穴.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNow开穴.Location = New System.Drawing.Point(1062, -3)
        Me.lblNow开穴.Name = "lblNow开穴"
        Me.lblNow开穴.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNow开穴.Size = New System.Drawing.Size(0, 24)
        Me.lblNow开穴.TabIndex = 236
        Me.lblNow开穴.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNow开穴.UseMnemonic = False
        '
        'lblColorKaiXie
        '
        Me.lblColorKaiXie.BackColor = System.Drawing.Color.White
        Me.lblColorKaiXie.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblColorKaiXie.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblColorKaiXie.Enabled = False
        Me.lblColorKaiXie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorKaiXie.Location = New System.Drawing.Point(0, 0)
        Me.lblColorKaiXie.Name = "lblColorKaiXie"
        Me.lblColorKaiXie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblColorKaiXie.Size = New System.Drawing.Size(1276, 20)
        Me.lblColorKaiXie.TabIndex = 235
        Me.lblColorKaiXie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl西医诊断
        '
        Me.lbl西医诊断.AutoSize = True
        Me.lbl西医诊断.BackColor = System.Drawing.Color.Transparent
        Me.lbl西医诊断.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl西医诊断.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl西医诊断.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl西医诊断.Location = New System.Drawing.Point(59, 273)
        Me.lbl西医诊断.Name = "lbl西医诊断"
        Me.lbl西医诊断.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl西医诊断.Size = New System.Drawing.Size(94, 17)
        Me.lbl西医诊断.TabIndex = 234
        Me.lbl西医诊断.Text = "西医病名:"
        '
        'LblColorKX_8
        '
        Me.LblColorKX_8.BackColor = System.Drawing.SystemColors.HighlightText
        Me.LblColorKX_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_8.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_8.Location = New System.Drawing.Point(119, 16)
        Me.LblColorKX_8.Name = "LblColorKX_8"
        Me.LblColorKX_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_8.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_8.TabIndex = 233
        '
        'LblColorKX_7
        '
        Me.LblColorKX_7.BackColor = System.Drawing.Color.Yellow
        Me.LblColorKX_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_7.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_7.Location = New System.Drawing.Point(102, 16)
        Me.LblColorKX_7.Name = "LblColorKX_7"
        Me.LblColorKX_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_7.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_7.TabIndex = 232
        '
        'LblColorKX_6
        '
        Me.LblColorKX_6.BackColor = System.Drawing.Color.Cyan
        Me.LblColorKX_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_6.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_6.Location = New System.Drawing.Point(85, 16)
        Me.LblColorKX_6.Name = "LblColorKX_6"
        Me.LblColorKX_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_6.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_6.TabIndex = 231
        '
        'LblColorKX_5
        '
        Me.LblColorKX_5.BackColor = System.Drawing.Color.Green
        Me.LblColorKX_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_5.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_5.Location = New System.Drawing.Point(68, 16)
        Me.LblColorKX_5.Name = "LblColorKX_5"
        Me.LblColorKX_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_5.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_5.TabIndex = 230
        '
        'LblColorKX_4
        '
        Me.LblColorKX_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblColorKX_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_4.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_4.Location = New System.Drawing.Point(51, 16)
        Me.LblColorKX_4.Name = "LblColorKX_4"
        Me.LblColorKX_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_4.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_4.TabIndex = 229
        '
        'LblColorKX_3
        '
        Me.LblColorKX_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblColorKX_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_3.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_3.Location = New System.Drawing.Point(34, 16)
        Me.LblColorKX_3.Name = "LblColorKX_3"
        Me.LblColorKX_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_3.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_3.TabIndex = 228
        '
        'LblColorKX_2
        '
        Me.LblColorKX_2.BackColor = System.Drawing.Color.Red
        Me.LblColorKX_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_2.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_2.Location = New System.Drawing.Point(17, 16)
        Me.LblColorKX_2.Name = "LblColorKX_2"
        Me.LblColorKX_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_2.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_2.TabIndex = 227
        '
        'LblColorKX_1
        '
        Me.LblColorKX_1.BackColor = System.Drawing.Color.Blue
        Me.LblColorKX_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblColorKX_1.ForeColor = System.Drawing.SystemColors.Control
        Me.LblColorKX_1.Location = New System.Drawing.Point(0, 16)
        Me.LblColorKX_1.Name = "LblColorKX_1"
        Me.LblColorKX_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblColorKX_1.Size = New System.Drawing.Size(17, 10)
        Me.LblColorKX_1.TabIndex = 226
        '
        'lbl岁
        '
        Me.lbl岁.AutoSize = True
        Me.lbl岁.BackColor = System.Drawing.Color.Transparent
        Me.lbl岁.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl岁.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl岁.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl岁.Location = New System.Drawing.Point(547, 44)
        Me.lbl岁.Name = "lbl岁"
        Me.lbl岁.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl岁.Size = New System.Drawing.Size(27, 17)
        Me.lbl岁.TabIndex = 225
        Me.lbl岁.Text = "岁"
        '
        'lbl毫米汞柱
        '
        Me.lbl毫米汞柱.AutoSize = True
        Me.lbl毫米汞柱.BackColor = System.Drawing.Color.Transparent
        Me.lbl毫米汞柱.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl毫米汞柱.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl毫米汞柱.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl毫米汞柱.Location = New System.Drawing.Point(586, 145)
        Me.lbl毫米汞柱.Name = "lbl毫米汞柱"
        Me.lbl毫米汞柱.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl毫米汞柱.Size = New System.Drawing.Size(84, 17)
        Me.lbl毫米汞柱.TabIndex = 224
        Me.lbl毫米汞柱.Text = "毫米汞柱"
        '
        'lbl斜
        '
        Me.lbl斜.AutoSize = True
        Me.lbl斜.BackColor = System.Drawing.Color.Transparent
        Me.lbl斜.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl斜.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl斜.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl斜.Location = New System.Drawing.Point(512, 145)
        Me.lbl斜.Name = "lbl斜"
        Me.lbl斜.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl斜.Size = New System.Drawing.Size(18, 17)
        Me.lbl斜.TabIndex = 223
        Me.lbl斜.Text = "/"
        '
        'lbl医嘱
        '
        Me.lbl医嘱.AutoSize = True
        Me.lbl医嘱.BackColor = System.Drawing.Color.Transparent
        Me.lbl医嘱.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl医嘱.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl医嘱.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl医嘱.Location = New System.Drawing.Point(59, 639)
        Me.lbl医嘱.Name = "lbl医嘱"
        Me.lbl医嘱.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl医嘱.Size = New System.Drawing.Size(56, 17)
        Me.lbl医嘱.TabIndex = 222
        Me.lbl医嘱.Text = "医嘱:"
        '
        'lbl其他治疗
        '
        Me.lbl其他治疗.AutoSize = True
        Me.lbl其他治疗.BackColor = System.Drawing.Color.Transparent
        Me.lbl其他治疗.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl其他治疗.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl其他治疗.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl其他治疗.Location = New System.Drawing.Point(59, 575)
        Me.lbl其他治疗.Name = "lbl其他治疗"
        Me.lbl其他治疗.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl其他治疗.Size = New System.Drawing.Size(94, 17)
        Me.lbl其他治疗.TabIndex = 221
        Me.lbl其他治疗.Text = "其他治疗:"
        '
        'Lbl开穴显示2
        '
        Me.Lbl开穴显示2.AutoSize = True
        Me.Lbl开穴显示2.BackColor = System.Drawing.Color.Transparent
        Me.Lbl开穴显示2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl开穴显示2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl开穴显示2.Location = New System.Drawing.Point(355, 426)
        Me.Lbl开穴显示2.Name = "Lbl开穴显示2"
        Me.Lbl开穴显示2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl开穴显示2.Size = New System.Drawing.Size(0, 16)
        Me.Lbl开穴显示2.TabIndex = 220
        '
        'lbl时1
        '
        Me.lbl时1.AutoSize = True
        Me.lbl时1.BackColor = System.Drawing.Color.Transparent
        Me.lbl时1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl时1.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl时1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl时1.Location = New System.Drawing.Point(306, 399)
        Me.lbl时1.Name = "lbl时1"
        Me.lbl时1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl时1.Size = New System.Drawing.Size(27, 17)
        Me.lbl时1.TabIndex = 219
        Me.lbl时1.Text = "时"
        '
        'lbl天1
        '
        Me.lbl天1.AutoSize = True
        Me.lbl天1.BackColor = System.Drawing.Color.Transparent
        Me.lbl天1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl天1.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl天1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl天1.Location = New System.Drawing.Point(212, 399)
        Me.lbl天1.Name = "lbl天1"
        Me.lbl天1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl天1.Size = New System.Drawing.Size(27, 17)
        Me.lbl天1.TabIndex = 218
        Me.lbl天1.Text = "天"
        '
        'lbl第1
        '
        Me.lbl第1.AutoSize = True
        Me.lbl第1.BackColor = System.Drawing.Color.Transparent
        Me.lbl第1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl第1.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl第1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl第1.Location = New System.Drawing.Point(121, 399)
        Me.lbl第1.Name = "lbl第1"
        Me.lbl第1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl第1.Size = New System.Drawing.Size(27, 17)
        Me.lbl第1.TabIndex = 217
        Me.lbl第1.Text = "第"
        '
        'lbl开穴
        '
        Me.lbl开穴.AutoSize = True
        Me.lbl开穴.BackColor = System.Drawing.Color.Transparent
        Me.lbl开穴.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl开穴.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl开穴.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl开穴.Location = New System.Drawing.Point(59, 399)
        Me.lbl开穴.Name = "lbl开穴"
        Me.lbl开穴.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl开穴.Size = New System.Drawing.Size(56, 17)
        Me.lbl开穴.TabIndex = 216
        Me.lbl开穴.Text = "开穴:"
        '
        'lbl留针时间
        '
        Me.lbl留针时间.AutoSize = True
        Me.lbl留针时间.BackColor = System.Drawing.Color.Transparent
        Me.lbl留针时间.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl留针时间.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl留针时间.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl留针时间.Location = New System.Drawing.Point(59, 367)
        Me.lbl留针时间.Name = "lbl留针时间"
        Me.lbl留针时间.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl留针时间.Size = New System.Drawing.Size(133, 17)
        Me.lbl留针时间.TabIndex = 215
        Me.lbl留针时间.Text = "留针(置)时间:"
        '
        'lbl针灸处方
        '
        Me.lbl针灸处方.AutoSize = True
        Me.lbl针灸处方.BackColor = System.Drawing.Color.Transparent
        Me.lbl针灸处方.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl针灸处方.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl针灸处方.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl针灸处方.Location = New System.Drawing.Point(59, 306)
        Me.lbl针灸处方.Name = "lbl针灸处方"
        Me.lbl针灸处方.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl针灸处方.Size = New System.Drawing.Size(94, 17)
        Me.lbl针灸处方.TabIndex = 214
        Me.lbl针灸处方.Text = "针灸处方:"
        '
        'lbl中医诊断
        '
        Me.lbl中医诊断.AutoSize = True
        Me.lbl中医诊断.BackColor = System.Drawing.Color.Transparent
        Me.lbl中医诊断.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl中医诊断.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl中医诊断.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl中医诊断.Location = New System.Drawing.Point(59, 242)
        Me.lbl中医诊断.Name = "lbl中医诊断"
        Me.lbl中医诊断.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl中医诊断.Size = New System.Drawing.Size(94, 17)
        Me.lbl中医诊断.TabIndex = 213
        Me.lbl中医诊断.Text = "中医诊断:"
        '
        'lbl辅助检查
        '
        Me.lbl辅助检查.AutoSize = True
        Me.lbl辅助检查.BackColor = System.Drawing.Color.Transparent
        Me.lbl辅助检查.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl辅助检查.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl辅助检查.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl辅助检查.Location = New System.Drawing.Point(59, 210)
        Me.lbl辅助检查.Name = "lbl辅助检查"
        Me.lbl辅助检查.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl辅助检查.Size = New System.Drawing.Size(94, 17)
        Me.lbl辅助检查.TabIndex = 212
        Me.lbl辅助检查.Text = "辅助检查:"
        '
        'lbl血压
        '
        Me.lbl血压.AutoSize = True
        Me.lbl血压.BackColor = System.Drawing.Color.Transparent
        Me.lbl血压.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl血压.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl血压.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl血压.Location = New System.Drawing.Point(408, 145)
        Me.lbl血压.Name = "lbl血压"
        Me.lbl血压.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl血压.Size = New System.Drawing.Size(46, 17)
        Me.lbl血压.TabIndex = 211
        Me.lbl血压.Text = "血压"
        '
        'lbl次
        '
        Me.lbl次.AutoSize = True
        Me.lbl次.BackColor = System.Drawing.Color.Transparent
        Me.lbl次.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl次.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl次.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl次.Location = New System.Drawing.Point(285, 145)
        Me.lbl次.Name = "lbl次"
        Me.lbl次.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl次.Size = New System.Drawing.Size(75, 17)
        Me.lbl次.TabIndex = 210
        Me.lbl次.Text = "次/分钟"
        '
        'lbl脉搏
        '
        Me.lbl脉搏.AutoSize = True
        Me.lbl脉搏.BackColor = System.Drawing.Color.Transparent
        Me.lbl脉搏.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl脉搏.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl脉搏.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl脉搏.Location = New System.Drawing.Point(193, 145)
        Me.lbl脉搏.Name = "lbl脉搏"
        Me.lbl脉搏.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl脉搏.Size = New System.Drawing.Size(46, 17)
        Me.lbl脉搏.TabIndex = 209
        Me.lbl脉搏.Text = "脉搏"
        '
        'lbl体格检查
        '
        Me.lbl体格检查.AutoSize = True
        Me.lbl体格检查.BackColor = System.Drawing.Color.Transparent
        Me.lbl体格检查.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl体格检查.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl体格检查.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl体格检查.Location = New System.Drawing.Point(59, 145)
        Me.lbl体格检查.Name = "lbl体格检查"
        Me.lbl体格检查.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl体格检查.Size = New System.Drawing.Size(94, 17)
        Me.lbl体格检查.TabIndex = 208
        Me.lbl体格检查.Text = "体格检查:"
        '
        'lbl既往史
        '
        Me.lbl既往史.AutoSize = True
        Me.lbl既往史.BackColor = System.Drawing.Color.Transparent
        Me.lbl既往史.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl既往史.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl既往史.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl既往史.Location = New System.Drawing.Point(59, 110)
        Me.lbl既往史.Name = "lbl既往史"
        Me.lbl既往史.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl既往史.Size = New System.Drawing.Size(75, 17)
        Me.lbl既往史.TabIndex = 207
        Me.lbl既往史.Text = "既往史:"
        '
        'lbl主诉
        '
        Me.lbl主诉.AutoSize = True
        Me.lbl主诉.BackColor = System.Drawing.Color.Transparent
        Me.lbl主诉.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl主诉.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl主诉.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl主诉.Location = New System.Drawing.Point(59, 77)
        Me.lbl主诉.Name = "lbl主诉"
        Me.lbl主诉.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl主诉.Size = New System.Drawing.Size(56, 17)
        Me.lbl主诉.TabIndex = 206
        Me.lbl主诉.Text = "主诉:"
        '
        'lbl年龄
        '
        Me.lbl年龄.AutoSize = True
        Me.lbl年龄.BackColor = System.Drawing.Color.Transparent
        Me.lbl年龄.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl年龄.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl年龄.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl年龄.Location = New System.Drawing.Point(451, 44)
        Me.lbl年龄.Name = "lbl年龄"
        Me.lbl年龄.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl年龄.Size = New System.Drawing.Size(46, 17)
        Me.lbl年龄.TabIndex = 205
        Me.lbl年龄.Text = "年龄"
        '
        'lbl性别
        '
        Me.lbl性别.AutoSize = True
        Me.lbl性别.BackColor = System.Drawing.Color.Transparent
        Me.lbl性别.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl性别.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl性别.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl性别.Location = New System.Drawing.Point(332, 44)
        Me.lbl性别.Name = "lbl性别"
        Me.lbl性别.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl性别.Size = New System.Drawing.Size(46, 17)
        Me.lbl性别.TabIndex = 204
        Me.lbl性别.Text = "性别"
        '
        'lbl姓名
        '
        Me.lbl姓名.AutoSize = True
        Me.lbl姓名.BackColor = System.Drawing.Color.Transparent
        Me.lbl姓名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl姓名.Font = New System.Drawing.Font("楷体", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl姓名.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl姓名.Location = New System.Drawing.Point(59, 44)
        Me.lbl姓名.Name = "lbl姓名"
        Me.lbl姓名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl姓名.Size = New System.Drawing.Size(56, 17)
        Me.lbl姓名.TabIndex = 194
        Me.lbl姓名.Text = "姓名:"
        '
        'Txt姓名
        '
        Me.Txt姓名.Font = New System.Drawing.Font("宋体", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt姓名.Location = New System.Drawing.Point(118, 40)
        Me.Txt姓名.Name = "Txt姓名"
        Me.Txt姓名.Size = New System.Drawing.Size(180, 27)
        Me.Txt姓名.TabIndex = 136
        '
        'Pdlg_打印预览
        '
        Me.Pdlg_打印预览.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.Pdlg_打印预览.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.Pdlg_打印预览.ClientSize = New System.Drawing.Size(400, 300)
        Me.Pdlg_打印预览.Document = Me.Prt_打印输出
        Me.Pdlg_打印预览.Enabled = True
        Me.Pdlg_打印预览.Icon = CType(resources.GetObject("Pdlg_打印预览.Icon"), System.Drawing.Icon)
        Me.Pdlg_打印预览.Name = "PrintPreviewDialog1"
        Me.Pdlg_打印预览.Visible = False
        '
        'Cmd添加_锻炼
        '
        Me.Cmd添加_锻炼.AutoSize = True
        Me.Cmd添加_锻炼.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Cmd添加_锻炼.Location = New System.Drawing.Point(650, 369)
        Me.Cmd添加_锻炼.Name = "Cmd添加_锻炼"
        Me.Cmd添加_锻炼.Size = New System.Drawing.Size(88, 25)
        Me.Cmd添加_锻炼.TabIndex = 270
        Me.Cmd添加_锻炼.Text = "锻炼添加(&P)"
        Me.Cmd添加_锻炼.UseVisualStyleBackColor = True
        Me.Cmd添加_锻炼.Visible = False
        '
        'Rich_参考文本
        '
        Me.Rich_参考文本.AcceptsTab = True
        Me.Rich_参考文本.ContextMenuStrip = Me.ContextMenuStrip诊断打印
        Me.Rich_参考文本.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Rich_参考文本.Location = New System.Drawing.Point(347, 397)
        Me.Rich_参考文本.Name = "Rich_参考文本"
        Me.Rich_参考文本.Size = New System.Drawing.Size(617, 167)
        Me.Rich_参考文本.TabIndex = 262
        Me.Rich_参考文本.Text = ""
        Me.Rich_参考文本.Visible = False
        '
        'CheckedListBox功能锻炼
        '
        Me.CheckedListBox功能锻炼.CheckOnClick = True
        Me.CheckedListBox功能锻炼.FormattingEnabled = True
        Me.CheckedListBox功能锻炼.Location = New System.Drawing.Point(466, 392)
        Me.CheckedListBox功能锻炼.Name = "CheckedListBox功能锻炼"
        Me.CheckedListBox功能锻炼.Size = New System.Drawing.Size(169, 235)
        Me.CheckedListBox功能锻炼.TabIndex = 271
        Me.CheckedListBox功能锻炼.Visible = False
        '
        'Button锻炼边框外观
        '
        Me.Button锻炼边框外观.BackColor = System.Drawing.SystemColors.Control
        Me.Button锻炼边框外观.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button锻炼边框外观.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button锻炼边框外观.Location = New System.Drawing.Point(635, 375)
        Me.Button锻炼边框外观.Name = "Button锻炼边框外观"
        Me.Button锻炼边框外观.Size = New System.Drawing.Size(10, 15)
        Me.Button锻炼边框外观.TabIndex = 272
        Me.Button锻炼边框外观.Text = "▽"
        Me.Button锻炼边框外观.UseVisualStyleBackColor = False
        '
        'ComboBox辩证1
        '
        Me.ComboBox辩证1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ComboBox辩证1.FormattingEnabled = True
        Me.ComboBox辩证1.Location = New System.Drawing.Point(335, 241)
        Me.ComboBox辩证1.Name = "ComboBox辩证1"
        Me.ComboBox辩证1.Size = New System.Drawing.Size(99, 24)
        Me.ComboBox辩证1.TabIndex = 276
        '
        'ComboBox辩证2
        '
        Me.ComboBox辩证2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ComboBox辩证2.FormattingEnabled = True
        Me.ComboBox辩证2.Location = New System.Drawing.Point(617, 241)
        Me.ComboBox辩证2.Name = "ComboBox辩证2"
        Me.ComboBox辩证2.Size = New System.Drawing.Size(99, 24)
        Me.ComboBox辩证2.TabIndex = 277
        '
        'ComboBox辩证3
        '
        Me.ComboBox辩证3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ComboBox辩证3.FormattingEnabled = True
        Me.ComboBox辩证3.Location = New System.Drawing.Point(899, 242)
        Me.ComboBox辩证3.Name = "ComboBox辩证3"
        Me.ComboBox辩证3.Size = New System.Drawing.Size(95, 24)
        Me.ComboBox辩证3.TabIndex = 278
        '
        'PrintDialog_
        '
        Me.PrintDialog_.AllowPrintToFile = False
        Me.PrintDialog_.Document = Me.Prt_打印输出
        Me.PrintDialog_.ShowNetwork = False
        Me.PrintDialog_.UseEXDialog = True
        '
        '中医适宜技术数据库DataSet1
        '
        Me.中医适宜技术数据库DataSet1.DataSetName = "中医适宜技术数据库DataSet1"
        Me.中医适宜技术数据库DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '病历处方表TableAdapter
        '
        Me.病历处方表TableAdapter.ClearBeforeFill = True
        '
        'Frm_针灸处方
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1276, 709)
        Me.Controls.Add(Me.ComboBox辩证3)
        Me.Controls.Add(Me.ComboBox辩证2)
        Me.Controls.Add(Me.ComboBox辩证1)
        Me.Controls.Add(Me.Button锻炼边框外观)
        Me.Controls.Add(Me.CheckedListBox功能锻炼)
        Me.Controls.Add(Me.Rich_参考文本)
        Me.Controls.Add(Me.Cmd添加_锻炼)
        Me.Controls.Add(Me.Txt姓名)
        Me.Controls.Add(Me.Cmb功能锻炼)
        Me.Controls.Add(Me.Cmb其他治疗1)
        Me.Controls.Add(Me.Txt操作)
        Me.Controls.Add(Me.Cmd_设置)
        Me.Controls.Add(Me.Cmd_打印预览)
        Me.Controls.Add(Me.Cmd_临时保存)
        Me.Controls.Add(Me.Cmd_新建病历)
        Me.Controls.Add(Me.Cmd添加_开穴)
        Me.Controls.Add(Me.Txt联系)
        Me.Controls.Add(Me.Cmd添加_西医诊断)
        Me.Controls.Add(Me.Cmd添加_中医诊断)
        Me.Controls.Add(Me.Cmd添加_其他治疗)
        Me.Controls.Add(Me.Cmd添加_针灸处方)
        Me.Controls.Add(Me.Cmb其他治疗4)
        Me.Controls.Add(Me.Cmb方法8)
        Me.Controls.Add(Me.Cmb穴位8)
        Me.Controls.Add(Me.Cmd更多_开穴)
        Me.Controls.Add(Me.Cmb其他治疗3)
        Me.Controls.Add(Me.Cmb其他治疗2)
        Me.Controls.Add(Me.Cmd更多_其他治疗)
        Me.Controls.Add(Me.ChuFangJianStatusBar)
        Me.Controls.Add(Me.Txt天7)
        Me.Controls.Add(Me.Txt时7)
        Me.Controls.Add(Me.Txt天6)
        Me.Controls.Add(Me.Txt时6)
        Me.Controls.Add(Me.Txt天5)
        Me.Controls.Add(Me.Txt时5)
        Me.Controls.Add(Me.Txt天4)
        Me.Controls.Add(Me.Txt时4)
        Me.Controls.Add(Me.Txt天3)
        Me.Controls.Add(Me.Txt时3)
        Me.Controls.Add(Me.Txt天2)
        Me.Controls.Add(Me.Txt时2)
        Me.Controls.Add(Me.Cmd更多_西医诊断)
        Me.Controls.Add(Me.Cmd更多_针灸处方)
        Me.Controls.Add(Me.Cmd更多_中医诊断)
        Me.Controls.Add(Me.Cmb穴位5)
        Me.Controls.Add(Me.Cmb方法5)
        Me.Controls.Add(Me.Cmb穴位6)
        Me.Controls.Add(Me.Cmb方法6)
        Me.Controls.Add(Me.Cmb穴位7)
        Me.Controls.Add(Me.Cmb方法7)
        Me.Controls.Add(Me.Cmb穴位4)
        Me.Controls.Add(Me.Cmb方法4)
        Me.Controls.Add(Me.Cmb穴位3)
        Me.Controls.Add(Me.Cmb方法3)
        Me.Controls.Add(Me.Cmb穴位2)
        Me.Controls.Add(Me.Cmb方法2)
        Me.Controls.Add(Me.Cmb西医诊断3)
        Me.Controls.Add(Me.Cmb西医诊断2)
        Me.Controls.Add(Me.Cmb中医诊断3)
        Me.Controls.Add(Me.Cmb中医诊断2)
        Me.Controls.Add(Me.Cmb方法1)
        Me.Controls.Add(Me.Cmb穴位1)
        Me.Controls.Add(Me.Cmb西医诊断1)
        Me.Controls.Add(Me.Cmb性别)
        Me.Controls.Add(Me.Cmb留针时间)
        Me.Controls.Add(Me.Txt血压2)
        Me.Controls.Add(Me.Txt医嘱)
        Me.Controls.Add(Me.Txt时1)
        Me.Controls.Add(Me.Txt天1)
        Me.Controls.Add(Me.Cmb中医诊断1)
        Me.Controls.Add(Me.Txt既往史)
        Me.Controls.Add(Me.Txt体格检查)
        Me.Controls.Add(Me.Txt血压1)
        Me.Controls.Add(Me.Txt脉搏)
        Me.Controls.Add(Me.Txt辅助检查)
        Me.Controls.Add(Me.Txt年龄)
        Me.Controls.Add(Me.Txt主诉)
        Me.Controls.Add(Me.lbl功能锻炼)
        Me.Controls.Add(Me.lbl操作)
        Me.Controls.Add(Me.lbl联系)
        Me.Controls.Add(Me.Lbl开穴显示5)
        Me.Controls.Add(Me.lbl第7)
        Me.Controls.Add(Me.lbl天7)
        Me.Controls.Add(Me.lbl时7)
        Me.Controls.Add(Me.Lbl开穴显示7)
        Me.Controls.Add(Me.lbl第6)
        Me.Controls.Add(Me.lbl天6)
        Me.Controls.Add(Me.lbl时6)
        Me.Controls.Add(Me.Lbl开穴显示6)
        Me.Controls.Add(Me.lbl第5)
        Me.Controls.Add(Me.lbl天5)
        Me.Controls.Add(Me.lbl时5)
        Me.Controls.Add(Me.lbl第4)
        Me.Controls.Add(Me.lbl天4)
        Me.Controls.Add(Me.lbl时4)
        Me.Controls.Add(Me.Lbl开穴显示4)
        Me.Controls.Add(Me.lbl第3)
        Me.Controls.Add(Me.lbl天3)
        Me.Controls.Add(Me.lbl时3)
        Me.Controls.Add(Me.Lbl开穴显示3)
        Me.Controls.Add(Me.lbl第2)
        Me.Controls.Add(Me.lbl天2)
        Me.Controls.Add(Me.lbl时2)
        Me.Controls.Add(Me.Lbl开穴显示1)
        Me.Controls.Add(Me.lbl编号)
        Me.Controls.Add(Me.lblNow开穴)
        Me.Controls.Add(Me.lblColorKaiXie)
        Me.Controls.Add(Me.lbl西医诊断)
        Me.Controls.Add(Me.LblColorKX_8)
        Me.Controls.Add(Me.LblColorKX_7)
        Me.Controls.Add(Me.LblColorKX_6)
        Me.Controls.Add(Me.LblColorKX_5)
        Me.Controls.Add(Me.LblColorKX_4)
        Me.Controls.Add(Me.LblColorKX_3)
        Me.Controls.Add(Me.LblColorKX_2)
        Me.Controls.Add(Me.LblColorKX_1)
        Me.Controls.Add(Me.lbl岁)
        Me.Controls.Add(Me.lbl毫米汞柱)
        Me.Controls.Add(Me.lbl斜)
        Me.Controls.Add(Me.lbl医嘱)
        Me.Controls.Add(Me.lbl其他治疗)
        Me.Controls.Add(Me.Lbl开穴显示2)
        Me.Controls.Add(Me.lbl时1)
        Me.Controls.Add(Me.lbl天1)
        Me.Controls.Add(Me.lbl第1)
        Me.Controls.Add(Me.lbl开穴)
        Me.Controls.Add(Me.lbl留针时间)
        Me.Controls.Add(Me.lbl针灸处方)
        Me.Controls.Add(Me.lbl中医诊断)
        Me.Controls.Add(Me.lbl辅助检查)
        Me.Controls.Add(Me.lbl血压)
        Me.Controls.Add(Me.lbl次)
        Me.Controls.Add(Me.lbl脉搏)
        Me.Controls.Add(Me.lbl体格检查)
        Me.Controls.Add(Me.lbl既往史)
        Me.Controls.Add(Me.lbl主诉)
        Me.Controls.Add(Me.lbl年龄)
        Me.Controls.Add(Me.lbl性别)
        Me.Controls.Add(Me.lbl姓名)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Frm_针灸处方"
        Me.Text = "针灸处方窗体"
        Me.ChuFangJianStatusBar.ResumeLayout(False)
        Me.ChuFangJianStatusBar.PerformLayout()
        Me.ContextMenuStrip诊断打印.ResumeLayout(False)
        CType(Me.中医适宜技术数据库DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
