Partial Class Frm中药处方
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm中药处方))
        Me.lbl药名1 = New System.Windows.Forms.Label()
        Me.Cbx药名1 = New System.Windows.Forms.ComboBox()
        Me.lbl克1 = New System.Windows.Forms.Label()
        Me.Txt剂量1 = New System.Windows.Forms.TextBox()
        Me.Txt剂量2 = New System.Windows.Forms.TextBox()
        Me.lbl克2 = New System.Windows.Forms.Label()
        Me.Cbx药名2 = New System.Windows.Forms.ComboBox()
        Me.Txt剂量3 = New System.Windows.Forms.TextBox()
        Me.lbl克3 = New System.Windows.Forms.Label()
        Me.Cbx药名3 = New System.Windows.Forms.ComboBox()
        Me.lbl药名3 = New System.Windows.Forms.Label()
        Me.Txt剂量4 = New System.Windows.Forms.TextBox()
        Me.Cbx药名4 = New System.Windows.Forms.ComboBox()
        Me.lbl药名4 = New System.Windows.Forms.Label()
        Me.lbl药名2 = New System.Windows.Forms.Label()
        Me.Txt剂量8 = New System.Windows.Forms.TextBox()
        Me.Cbx药名8 = New System.Windows.Forms.ComboBox()
        Me.lbl药名8 = New System.Windows.Forms.Label()
        Me.Txt剂量7 = New System.Windows.Forms.TextBox()
        Me.lbl克7 = New System.Windows.Forms.Label()
        Me.Cbx药名7 = New System.Windows.Forms.ComboBox()
        Me.lbl药名7 = New System.Windows.Forms.Label()
        Me.Txt剂量6 = New System.Windows.Forms.TextBox()
        Me.lbl克6 = New System.Windows.Forms.Label()
        Me.Cbx药名6 = New System.Windows.Forms.ComboBox()
        Me.lbl药名6 = New System.Windows.Forms.Label()
        Me.Txt剂量5 = New System.Windows.Forms.TextBox()
        Me.lbl克5 = New System.Windows.Forms.Label()
        Me.Cbx药名5 = New System.Windows.Forms.ComboBox()
        Me.lbl药名5 = New System.Windows.Forms.Label()
        Me.Txt剂量16 = New System.Windows.Forms.TextBox()
        Me.Cbx药名16 = New System.Windows.Forms.ComboBox()
        Me.lbl药名16 = New System.Windows.Forms.Label()
        Me.Txt剂量15 = New System.Windows.Forms.TextBox()
        Me.lbl克15 = New System.Windows.Forms.Label()
        Me.Cbx药名15 = New System.Windows.Forms.ComboBox()
        Me.lbl药名15 = New System.Windows.Forms.Label()
        Me.Txt剂量14 = New System.Windows.Forms.TextBox()
        Me.lbl克14 = New System.Windows.Forms.Label()
        Me.Cbx药名14 = New System.Windows.Forms.ComboBox()
        Me.lbl药名14 = New System.Windows.Forms.Label()
        Me.Txt剂量13 = New System.Windows.Forms.TextBox()
        Me.lbl克13 = New System.Windows.Forms.Label()
        Me.Cbx药名13 = New System.Windows.Forms.ComboBox()
        Me.lbl药名13 = New System.Windows.Forms.Label()
        Me.Txt剂量12 = New System.Windows.Forms.TextBox()
        Me.Cbx药名12 = New System.Windows.Forms.ComboBox()
        Me.lbl药名12 = New System.Windows.Forms.Label()
        Me.Txt剂量11 = New System.Windows.Forms.TextBox()
        Me.lbl克11 = New System.Windows.Forms.Label()
        Me.Cbx药名11 = New System.Windows.Forms.ComboBox()
        Me.lbl药名11 = New System.Windows.Forms.Label()
        Me.Txt剂量10 = New System.Windows.Forms.TextBox()
        Me.lbl克10 = New System.Windows.Forms.Label()
        Me.Cbx药名10 = New System.Windows.Forms.ComboBox()
        Me.lbl药名10 = New System.Windows.Forms.Label()
        Me.Txt剂量9 = New System.Windows.Forms.TextBox()
        Me.lbl克9 = New System.Windows.Forms.Label()
        Me.Cbx药名9 = New System.Windows.Forms.ComboBox()
        Me.lbl药名9 = New System.Windows.Forms.Label()
        Me.Txt剂量32 = New System.Windows.Forms.TextBox()
        Me.Cbx药名32 = New System.Windows.Forms.ComboBox()
        Me.lbl药名32 = New System.Windows.Forms.Label()
        Me.Txt剂量31 = New System.Windows.Forms.TextBox()
        Me.lbl克31 = New System.Windows.Forms.Label()
        Me.Cbx药名31 = New System.Windows.Forms.ComboBox()
        Me.lbl药名31 = New System.Windows.Forms.Label()
        Me.Txt剂量30 = New System.Windows.Forms.TextBox()
        Me.lbl克30 = New System.Windows.Forms.Label()
        Me.Cbx药名30 = New System.Windows.Forms.ComboBox()
        Me.lbl药名30 = New System.Windows.Forms.Label()
        Me.Txt剂量29 = New System.Windows.Forms.TextBox()
        Me.lbl克29 = New System.Windows.Forms.Label()
        Me.Cbx药名29 = New System.Windows.Forms.ComboBox()
        Me.lbl药名29 = New System.Windows.Forms.Label()
        Me.Txt剂量28 = New System.Windows.Forms.TextBox()
        Me.Cbx药名28 = New System.Windows.Forms.ComboBox()
        Me.lbl药名28 = New System.Windows.Forms.Label()
        Me.Txt剂量27 = New System.Windows.Forms.TextBox()
        Me.lbl克27 = New System.Windows.Forms.Label()
        Me.Cbx药名27 = New System.Windows.Forms.ComboBox()
        Me.lbl药名27 = New System.Windows.Forms.Label()
        Me.Txt剂量26 = New System.Windows.Forms.TextBox()
        Me.lbl克26 = New System.Windows.Forms.Label()
        Me.Cbx药名26 = New System.Windows.Forms.ComboBox()
        Me.lbl药名26 = New System.Windows.Forms.Label()
        Me.Txt剂量25 = New System.Windows.Forms.TextBox()
        Me.lbl克25 = New System.Windows.Forms.Label()
        Me.Cbx药名25 = New System.Windows.Forms.ComboBox()
        Me.lbl药名25 = New System.Windows.Forms.Label()
        Me.Txt剂量24 = New System.Windows.Forms.TextBox()
        Me.Cbx药名24 = New System.Windows.Forms.ComboBox()
        Me.lbl药名24 = New System.Windows.Forms.Label()
        Me.Txt剂量23 = New System.Windows.Forms.TextBox()
        Me.lbl克23 = New System.Windows.Forms.Label()
        Me.Cbx药名23 = New System.Windows.Forms.ComboBox()
        Me.lbl药名23 = New System.Windows.Forms.Label()
        Me.Txt剂量22 = New System.Windows.Forms.TextBox()
        Me.lbl克22 = New System.Windows.Forms.Label()
        Me.Cbx药名22 = New System.Windows.Forms.ComboBox()
        Me.lbl药名22 = New System.Windows.Forms.Label()
        Me.Txt剂量21 = New System.Windows.Forms.TextBox()
        Me.lbl克21 = New System.Windows.Forms.Label()
        Me.Cbx药名21 = New System.Windows.Forms.ComboBox()
        Me.lbl药名21 = New System.Windows.Forms.Label()
        Me.Txt剂量20 = New System.Windows.Forms.TextBox()
        Me.Cbx药名20 = New System.Windows.Forms.ComboBox()
        Me.lbl药名20 = New System.Windows.Forms.Label()
        Me.Txt剂量19 = New System.Windows.Forms.TextBox()
        Me.lbl克19 = New System.Windows.Forms.Label()
        Me.Cbx药名19 = New System.Windows.Forms.ComboBox()
        Me.lbl药名19 = New System.Windows.Forms.Label()
        Me.Txt剂量18 = New System.Windows.Forms.TextBox()
        Me.lbl克18 = New System.Windows.Forms.Label()
        Me.Cbx药名18 = New System.Windows.Forms.ComboBox()
        Me.lbl药名18 = New System.Windows.Forms.Label()
        Me.Txt剂量17 = New System.Windows.Forms.TextBox()
        Me.lbl克17 = New System.Windows.Forms.Label()
        Me.Cbx药名17 = New System.Windows.Forms.ComboBox()
        Me.lbl药名17 = New System.Windows.Forms.Label()
        Me.Txt剂量60 = New System.Windows.Forms.TextBox()
        Me.Cbx药名60 = New System.Windows.Forms.ComboBox()
        Me.lbl药名60 = New System.Windows.Forms.Label()
        Me.Txt剂量59 = New System.Windows.Forms.TextBox()
        Me.lbl克59 = New System.Windows.Forms.Label()
        Me.Cbx药名59 = New System.Windows.Forms.ComboBox()
        Me.lbl药名59 = New System.Windows.Forms.Label()
        Me.Txt剂量58 = New System.Windows.Forms.TextBox()
        Me.lbl克58 = New System.Windows.Forms.Label()
        Me.Cbx药名58 = New System.Windows.Forms.ComboBox()
        Me.lbl药名58 = New System.Windows.Forms.Label()
        Me.Txt剂量57 = New System.Windows.Forms.TextBox()
        Me.lbl克57 = New System.Windows.Forms.Label()
        Me.Cbx药名57 = New System.Windows.Forms.ComboBox()
        Me.lbl药名57 = New System.Windows.Forms.Label()
        Me.Txt剂量56 = New System.Windows.Forms.TextBox()
        Me.Cbx药名56 = New System.Windows.Forms.ComboBox()
        Me.lbl药名56 = New System.Windows.Forms.Label()
        Me.Txt剂量55 = New System.Windows.Forms.TextBox()
        Me.lbl克55 = New System.Windows.Forms.Label()
        Me.Cbx药名55 = New System.Windows.Forms.ComboBox()
        Me.lbl药名55 = New System.Windows.Forms.Label()
        Me.Txt剂量54 = New System.Windows.Forms.TextBox()
        Me.lbl克54 = New System.Windows.Forms.Label()
        Me.Cbx药名54 = New System.Windows.Forms.ComboBox()
        Me.lbl药名54 = New System.Windows.Forms.Label()
        Me.Txt剂量53 = New System.Windows.Forms.TextBox()
        Me.lbl克53 = New System.Windows.Forms.Label()
        Me.Cbx药名53 = New System.Windows.Forms.ComboBox()
        Me.lbl药名53 = New System.Windows.Forms.Label()
        Me.Txt剂量52 = New System.Windows.Forms.TextBox()
        Me.Cbx药名52 = New System.Windows.Forms.ComboBox()
        Me.lbl药名52 = New System.Windows.Forms.Label()
        Me.Txt剂量51 = New System.Windows.Forms.TextBox()
        Me.lbl克51 = New System.Windows.Forms.Label()
        Me.Cbx药名51 = New System.Windows.Forms.ComboBox()
        Me.lbl药名51 = New System.Windows.Forms.Label()
        Me.Txt剂量50 = New System.Windows.Forms.TextBox()
        Me.lbl克50 = New System.Windows.Forms.Label()
        Me.Cbx药名50 = New System.Windows.Forms.ComboBox()
        Me.lbl药名50 = New System.Windows.Forms.Label()
        Me.Txt剂量49 = New System.Windows.Forms.TextBox()
        Me.lbl克49 = New System.Windows.Forms.Label()
        Me.Cbx药名49 = New System.Windows.Forms.ComboBox()
        Me.lbl药名49 = New System.Windows.Forms.Label()
        Me.Txt剂量48 = New System.Windows.Forms.TextBox()
        Me.Cbx药名48 = New System.Windows.Forms.ComboBox()
        Me.lbl药名48 = New System.Windows.Forms.Label()
        Me.Txt剂量47 = New System.Windows.Forms.TextBox()
        Me.lbl克47 = New System.Windows.Forms.Label()
        Me.Cbx药名47 = New System.Windows.Forms.ComboBox()
        Me.lbl药名47 = New System.Windows.Forms.Label()
        Me.Txt剂量46 = New System.Windows.Forms.TextBox()
        Me.lbl克46 = New System.Windows.Forms.Label()
        Me.Cbx药名46 = New System.Windows.Forms.ComboBox()
        Me.lbl药名46 = New System.Windows.Forms.Label()
        Me.Txt剂量45 = New System.Windows.Forms.TextBox()
        Me.lbl克45 = New System.Windows.Forms.Label()
        Me.Cbx药名45 = New System.Windows.Forms.ComboBox()
        Me.lbl药名45 = New System.Windows.Forms.Label()
        Me.Txt剂量44 = New System.Windows.Forms.TextBox()
        Me.Cbx药名44 = New System.Windows.Forms.ComboBox()
        Me.lbl药名44 = New System.Windows.Forms.Label()
        Me.Txt剂量43 = New System.Windows.Forms.TextBox()
        Me.lbl克43 = New System.Windows.Forms.Label()
        Me.Cbx药名43 = New System.Windows.Forms.ComboBox()
        Me.lbl药名43 = New System.Windows.Forms.Label()
        Me.Txt剂量42 = New System.Windows.Forms.TextBox()
        Me.lbl克42 = New System.Windows.Forms.Label()
        Me.Cbx药名42 = New System.Windows.Forms.ComboBox()
        Me.lbl药名42 = New System.Windows.Forms.Label()
        Me.Txt剂量41 = New System.Windows.Forms.TextBox()
        Me.lbl克41 = New System.Windows.Forms.Label()
        Me.Cbx药名41 = New System.Windows.Forms.ComboBox()
        Me.lbl药名41 = New System.Windows.Forms.Label()
        Me.Txt剂量40 = New System.Windows.Forms.TextBox()
        Me.Cbx药名40 = New System.Windows.Forms.ComboBox()
        Me.lbl药名40 = New System.Windows.Forms.Label()
        Me.Txt剂量39 = New System.Windows.Forms.TextBox()
        Me.lbl克39 = New System.Windows.Forms.Label()
        Me.Cbx药名39 = New System.Windows.Forms.ComboBox()
        Me.lbl药名39 = New System.Windows.Forms.Label()
        Me.Txt剂量38 = New System.Windows.Forms.TextBox()
        Me.lbl克38 = New System.Windows.Forms.Label()
        Me.Cbx药名38 = New System.Windows.Forms.ComboBox()
        Me.lbl药名38 = New System.Windows.Forms.Label()
        Me.Txt剂量37 = New System.Windows.Forms.TextBox()
        Me.lbl克37 = New System.Windows.Forms.Label()
        Me.Cbx药名37 = New System.Windows.Forms.ComboBox()
        Me.lbl药名37 = New System.Windows.Forms.Label()
        Me.Txt剂量36 = New System.Windows.Forms.TextBox()
        Me.Cbx药名36 = New System.Windows.Forms.ComboBox()
        Me.lbl药名36 = New System.Windows.Forms.Label()
        Me.Txt剂量35 = New System.Windows.Forms.TextBox()
        Me.lbl克35 = New System.Windows.Forms.Label()
        Me.Cbx药名35 = New System.Windows.Forms.ComboBox()
        Me.lbl药名35 = New System.Windows.Forms.Label()
        Me.Txt剂量34 = New System.Windows.Forms.TextBox()
        Me.lbl克34 = New System.Windows.Forms.Label()
        Me.Cbx药名34 = New System.Windows.Forms.ComboBox()
        Me.lbl药名34 = New System.Windows.Forms.Label()
        Me.Txt剂量33 = New System.Windows.Forms.TextBox()
        Me.lbl克33 = New System.Windows.Forms.Label()
        Me.Cbx药名33 = New System.Windows.Forms.ComboBox()
        Me.lbl药名33 = New System.Windows.Forms.Label()
        Me.lbl药味数量 = New System.Windows.Forms.Label()
        Me.lbl姓名 = New System.Windows.Forms.Label()
        Me.Txt姓名 = New System.Windows.Forms.TextBox()
        Me.Txt年龄 = New System.Windows.Forms.TextBox()
        Me.lbl性别 = New System.Windows.Forms.Label()
        Me.Cmb性别 = New System.Windows.Forms.ComboBox()
        Me.lbl年龄 = New System.Windows.Forms.Label()
        Me.lbl岁 = New System.Windows.Forms.Label()
        Me.Btn新建 = New System.Windows.Forms.Button()
        Me.Btn打印预览 = New System.Windows.Forms.Button()
        Me.Prt_中药打印输出 = New System.Drawing.Printing.PrintDocument()
        Me.Pdlg_中药打印预览 = New System.Windows.Forms.PrintPreviewDialog()
        Me.psd打印纸类 = New System.Windows.Forms.PageSetupDialog()
        Me.Cmb共剂 = New System.Windows.Forms.ComboBox()
        Me.Lbl共 = New System.Windows.Forms.Label()
        Me.Lbl剂 = New System.Windows.Forms.Label()
        Me.lbl备注 = New System.Windows.Forms.Label()
        Me.rtb主治 = New System.Windows.Forms.RichTextBox()
        Me.Txt备注 = New System.Windows.Forms.TextBox()
        Me.lbl主治 = New System.Windows.Forms.Label()
        Me.lbl剂量注意 = New System.Windows.Forms.Label()
        Me.rbt剂量 = New System.Windows.Forms.RichTextBox()
        Me.Txt克4 = New System.Windows.Forms.TextBox()
        Me.Txt克8 = New System.Windows.Forms.TextBox()
        Me.Txt克12 = New System.Windows.Forms.TextBox()
        Me.Txt克16 = New System.Windows.Forms.TextBox()
        Me.Txt克20 = New System.Windows.Forms.TextBox()
        Me.Txt克36 = New System.Windows.Forms.TextBox()
        Me.Txt克32 = New System.Windows.Forms.TextBox()
        Me.Txt克40 = New System.Windows.Forms.TextBox()
        Me.Txt克44 = New System.Windows.Forms.TextBox()
        Me.Txt克24 = New System.Windows.Forms.TextBox()
        Me.Txt克28 = New System.Windows.Forms.TextBox()
        Me.Txt克60 = New System.Windows.Forms.TextBox()
        Me.Txt克56 = New System.Windows.Forms.TextBox()
        Me.Txt克52 = New System.Windows.Forms.TextBox()
        Me.Txt克48 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout
        '
        'lbl药名1
        '
        Me.lbl药名1.AutoSize = true
        Me.lbl药名1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名1.Location = New System.Drawing.Point(10, 86)
        Me.lbl药名1.Name = "lbl药名1"
        Me.lbl药名1.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名1.TabIndex = 0
        Me.lbl药名1.Text = "药名"
        '
        'Cbx药名1
        '
        Me.Cbx药名1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名1.FormattingEnabled = true
        Me.Cbx药名1.Location = New System.Drawing.Point(58, 80)
        Me.Cbx药名1.Name = "Cbx药名1"
        Me.Cbx药名1.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名1.TabIndex = 3
        '
        'lbl克1
        '
        Me.lbl克1.AutoSize = true
        Me.lbl克1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克1.Location = New System.Drawing.Point(216, 85)
        Me.lbl克1.Name = "lbl克1"
        Me.lbl克1.Size = New System.Drawing.Size(25, 16)
        Me.lbl克1.TabIndex = 4
        Me.lbl克1.Text = "克"
        '
        'Txt剂量1
        '
        Me.Txt剂量1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量1.Location = New System.Drawing.Point(166, 81)
        Me.Txt剂量1.Name = "Txt剂量1"
        Me.Txt剂量1.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量1.TabIndex = 5
        '
        'Txt剂量2
        '
        Me.Txt剂量2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量2.Location = New System.Drawing.Point(436, 82)
        Me.Txt剂量2.Name = "Txt剂量2"
        Me.Txt剂量2.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量2.TabIndex = 7
        '
        'lbl克2
        '
        Me.lbl克2.AutoSize = true
        Me.lbl克2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克2.Location = New System.Drawing.Point(484, 87)
        Me.lbl克2.Name = "lbl克2"
        Me.lbl克2.Size = New System.Drawing.Size(25, 16)
        Me.lbl克2.TabIndex = 9
        Me.lbl克2.Text = "克"
        '
        'Cbx药名2
        '
        Me.Cbx药名2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名2.FormattingEnabled = true
        Me.Cbx药名2.Location = New System.Drawing.Point(327, 81)
        Me.Cbx药名2.Name = "Cbx药名2"
        Me.Cbx药名2.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名2.TabIndex = 6
        '
        'Txt剂量3
        '
        Me.Txt剂量3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量3.Location = New System.Drawing.Point(703, 82)
        Me.Txt剂量3.Name = "Txt剂量3"
        Me.Txt剂量3.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量3.TabIndex = 9
        '
        'lbl克3
        '
        Me.lbl克3.AutoSize = true
        Me.lbl克3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克3.Location = New System.Drawing.Point(756, 88)
        Me.lbl克3.Name = "lbl克3"
        Me.lbl克3.Size = New System.Drawing.Size(25, 16)
        Me.lbl克3.TabIndex = 14
        Me.lbl克3.Text = "克"
        '
        'Cbx药名3
        '
        Me.Cbx药名3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名3.FormattingEnabled = true
        Me.Cbx药名3.Location = New System.Drawing.Point(601, 82)
        Me.Cbx药名3.Name = "Cbx药名3"
        Me.Cbx药名3.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名3.TabIndex = 8
        '
        'lbl药名3
        '
        Me.lbl药名3.AutoSize = true
        Me.lbl药名3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名3.Location = New System.Drawing.Point(553, 87)
        Me.lbl药名3.Name = "lbl药名3"
        Me.lbl药名3.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名3.TabIndex = 11
        Me.lbl药名3.Text = "药名"
        '
        'Txt剂量4
        '
        Me.Txt剂量4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量4.Location = New System.Drawing.Point(959, 82)
        Me.Txt剂量4.Name = "Txt剂量4"
        Me.Txt剂量4.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量4.TabIndex = 11
        '
        'Cbx药名4
        '
        Me.Cbx药名4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名4.FormattingEnabled = true
        Me.Cbx药名4.Location = New System.Drawing.Point(860, 82)
        Me.Cbx药名4.Name = "Cbx药名4"
        Me.Cbx药名4.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名4.TabIndex = 10
        '
        'lbl药名4
        '
        Me.lbl药名4.AutoSize = true
        Me.lbl药名4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名4.Location = New System.Drawing.Point(812, 88)
        Me.lbl药名4.Name = "lbl药名4"
        Me.lbl药名4.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名4.TabIndex = 16
        Me.lbl药名4.Text = "药名"
        '
        'lbl药名2
        '
        Me.lbl药名2.AutoSize = true
        Me.lbl药名2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名2.Location = New System.Drawing.Point(279, 86)
        Me.lbl药名2.Name = "lbl药名2"
        Me.lbl药名2.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名2.TabIndex = 6
        Me.lbl药名2.Text = "药名"
        '
        'Txt剂量8
        '
        Me.Txt剂量8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量8.Location = New System.Drawing.Point(959, 112)
        Me.Txt剂量8.Name = "Txt剂量8"
        Me.Txt剂量8.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量8.TabIndex = 36
        '
        'Cbx药名8
        '
        Me.Cbx药名8.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名8.FormattingEnabled = true
        Me.Cbx药名8.Location = New System.Drawing.Point(860, 112)
        Me.Cbx药名8.Name = "Cbx药名8"
        Me.Cbx药名8.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名8.TabIndex = 34
        '
        'lbl药名8
        '
        Me.lbl药名8.AutoSize = true
        Me.lbl药名8.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名8.Location = New System.Drawing.Point(812, 118)
        Me.lbl药名8.Name = "lbl药名8"
        Me.lbl药名8.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名8.TabIndex = 33
        Me.lbl药名8.Text = "药名"
        '
        'Txt剂量7
        '
        Me.Txt剂量7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量7.Location = New System.Drawing.Point(703, 112)
        Me.Txt剂量7.Name = "Txt剂量7"
        Me.Txt剂量7.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量7.TabIndex = 32
        '
        'lbl克7
        '
        Me.lbl克7.AutoSize = true
        Me.lbl克7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克7.Location = New System.Drawing.Point(756, 118)
        Me.lbl克7.Name = "lbl克7"
        Me.lbl克7.Size = New System.Drawing.Size(25, 16)
        Me.lbl克7.TabIndex = 31
        Me.lbl克7.Text = "克"
        '
        'Cbx药名7
        '
        Me.Cbx药名7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名7.FormattingEnabled = true
        Me.Cbx药名7.Location = New System.Drawing.Point(601, 112)
        Me.Cbx药名7.Name = "Cbx药名7"
        Me.Cbx药名7.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名7.TabIndex = 30
        '
        'lbl药名7
        '
        Me.lbl药名7.AutoSize = true
        Me.lbl药名7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名7.Location = New System.Drawing.Point(553, 117)
        Me.lbl药名7.Name = "lbl药名7"
        Me.lbl药名7.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名7.TabIndex = 29
        Me.lbl药名7.Text = "药名"
        '
        'Txt剂量6
        '
        Me.Txt剂量6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量6.Location = New System.Drawing.Point(436, 112)
        Me.Txt剂量6.Name = "Txt剂量6"
        Me.Txt剂量6.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量6.TabIndex = 28
        '
        'lbl克6
        '
        Me.lbl克6.AutoSize = true
        Me.lbl克6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克6.Location = New System.Drawing.Point(484, 117)
        Me.lbl克6.Name = "lbl克6"
        Me.lbl克6.Size = New System.Drawing.Size(25, 16)
        Me.lbl克6.TabIndex = 27
        Me.lbl克6.Text = "克"
        '
        'Cbx药名6
        '
        Me.Cbx药名6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名6.FormattingEnabled = true
        Me.Cbx药名6.Location = New System.Drawing.Point(327, 111)
        Me.Cbx药名6.Name = "Cbx药名6"
        Me.Cbx药名6.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名6.TabIndex = 26
        '
        'lbl药名6
        '
        Me.lbl药名6.AutoSize = true
        Me.lbl药名6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名6.Location = New System.Drawing.Point(279, 116)
        Me.lbl药名6.Name = "lbl药名6"
        Me.lbl药名6.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名6.TabIndex = 25
        Me.lbl药名6.Text = "药名"
        '
        'Txt剂量5
        '
        Me.Txt剂量5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量5.Location = New System.Drawing.Point(166, 111)
        Me.Txt剂量5.Name = "Txt剂量5"
        Me.Txt剂量5.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量5.TabIndex = 13
        '
        'lbl克5
        '
        Me.lbl克5.AutoSize = true
        Me.lbl克5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克5.Location = New System.Drawing.Point(216, 115)
        Me.lbl克5.Name = "lbl克5"
        Me.lbl克5.Size = New System.Drawing.Size(25, 16)
        Me.lbl克5.TabIndex = 23
        Me.lbl克5.Text = "克"
        '
        'Cbx药名5
        '
        Me.Cbx药名5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名5.FormattingEnabled = true
        Me.Cbx药名5.Location = New System.Drawing.Point(58, 110)
        Me.Cbx药名5.Name = "Cbx药名5"
        Me.Cbx药名5.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名5.TabIndex = 12
        '
        'lbl药名5
        '
        Me.lbl药名5.AutoSize = true
        Me.lbl药名5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名5.Location = New System.Drawing.Point(10, 116)
        Me.lbl药名5.Name = "lbl药名5"
        Me.lbl药名5.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名5.TabIndex = 21
        Me.lbl药名5.Text = "药名"
        '
        'Txt剂量16
        '
        Me.Txt剂量16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量16.Location = New System.Drawing.Point(959, 171)
        Me.Txt剂量16.Name = "Txt剂量16"
        Me.Txt剂量16.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量16.TabIndex = 68
        Me.Txt剂量16.Visible = false
        '
        'Cbx药名16
        '
        Me.Cbx药名16.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名16.FormattingEnabled = true
        Me.Cbx药名16.Location = New System.Drawing.Point(860, 171)
        Me.Cbx药名16.Name = "Cbx药名16"
        Me.Cbx药名16.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名16.TabIndex = 66
        Me.Cbx药名16.Visible = false
        '
        'lbl药名16
        '
        Me.lbl药名16.AutoSize = true
        Me.lbl药名16.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名16.Location = New System.Drawing.Point(812, 177)
        Me.lbl药名16.Name = "lbl药名16"
        Me.lbl药名16.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名16.TabIndex = 65
        Me.lbl药名16.Text = "药名"
        Me.lbl药名16.Visible = false
        '
        'Txt剂量15
        '
        Me.Txt剂量15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量15.Location = New System.Drawing.Point(703, 171)
        Me.Txt剂量15.Name = "Txt剂量15"
        Me.Txt剂量15.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量15.TabIndex = 64
        Me.Txt剂量15.Visible = false
        '
        'lbl克15
        '
        Me.lbl克15.AutoSize = true
        Me.lbl克15.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克15.Location = New System.Drawing.Point(756, 177)
        Me.lbl克15.Name = "lbl克15"
        Me.lbl克15.Size = New System.Drawing.Size(25, 16)
        Me.lbl克15.TabIndex = 63
        Me.lbl克15.Text = "克"
        Me.lbl克15.Visible = false
        '
        'Cbx药名15
        '
        Me.Cbx药名15.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名15.FormattingEnabled = true
        Me.Cbx药名15.Location = New System.Drawing.Point(601, 171)
        Me.Cbx药名15.Name = "Cbx药名15"
        Me.Cbx药名15.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名15.TabIndex = 62
        Me.Cbx药名15.Visible = false
        '
        'lbl药名15
        '
        Me.lbl药名15.AutoSize = true
        Me.lbl药名15.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名15.Location = New System.Drawing.Point(553, 176)
        Me.lbl药名15.Name = "lbl药名15"
        Me.lbl药名15.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名15.TabIndex = 61
        Me.lbl药名15.Text = "药名"
        Me.lbl药名15.Visible = false
        '
        'Txt剂量14
        '
        Me.Txt剂量14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量14.Location = New System.Drawing.Point(436, 171)
        Me.Txt剂量14.Name = "Txt剂量14"
        Me.Txt剂量14.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量14.TabIndex = 60
        Me.Txt剂量14.Visible = false
        '
        'lbl克14
        '
        Me.lbl克14.AutoSize = true
        Me.lbl克14.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克14.Location = New System.Drawing.Point(484, 176)
        Me.lbl克14.Name = "lbl克14"
        Me.lbl克14.Size = New System.Drawing.Size(25, 16)
        Me.lbl克14.TabIndex = 59
        Me.lbl克14.Text = "克"
        Me.lbl克14.Visible = false
        '
        'Cbx药名14
        '
        Me.Cbx药名14.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名14.FormattingEnabled = true
        Me.Cbx药名14.Location = New System.Drawing.Point(327, 170)
        Me.Cbx药名14.Name = "Cbx药名14"
        Me.Cbx药名14.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名14.TabIndex = 58
        Me.Cbx药名14.Visible = false
        '
        'lbl药名14
        '
        Me.lbl药名14.AutoSize = true
        Me.lbl药名14.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名14.Location = New System.Drawing.Point(279, 175)
        Me.lbl药名14.Name = "lbl药名14"
        Me.lbl药名14.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名14.TabIndex = 57
        Me.lbl药名14.Text = "药名"
        Me.lbl药名14.Visible = false
        '
        'Txt剂量13
        '
        Me.Txt剂量13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量13.Location = New System.Drawing.Point(166, 170)
        Me.Txt剂量13.Name = "Txt剂量13"
        Me.Txt剂量13.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量13.TabIndex = 56
        Me.Txt剂量13.Visible = false
        '
        'lbl克13
        '
        Me.lbl克13.AutoSize = true
        Me.lbl克13.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克13.Location = New System.Drawing.Point(216, 174)
        Me.lbl克13.Name = "lbl克13"
        Me.lbl克13.Size = New System.Drawing.Size(25, 16)
        Me.lbl克13.TabIndex = 55
        Me.lbl克13.Text = "克"
        Me.lbl克13.Visible = false
        '
        'Cbx药名13
        '
        Me.Cbx药名13.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名13.FormattingEnabled = true
        Me.Cbx药名13.Location = New System.Drawing.Point(58, 169)
        Me.Cbx药名13.Name = "Cbx药名13"
        Me.Cbx药名13.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名13.TabIndex = 54
        Me.Cbx药名13.Visible = false
        '
        'lbl药名13
        '
        Me.lbl药名13.AutoSize = true
        Me.lbl药名13.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名13.Location = New System.Drawing.Point(10, 175)
        Me.lbl药名13.Name = "lbl药名13"
        Me.lbl药名13.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名13.TabIndex = 53
        Me.lbl药名13.Text = "药名"
        Me.lbl药名13.Visible = false
        '
        'Txt剂量12
        '
        Me.Txt剂量12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量12.Location = New System.Drawing.Point(959, 142)
        Me.Txt剂量12.Name = "Txt剂量12"
        Me.Txt剂量12.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量12.TabIndex = 52
        '
        'Cbx药名12
        '
        Me.Cbx药名12.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名12.FormattingEnabled = true
        Me.Cbx药名12.Location = New System.Drawing.Point(860, 142)
        Me.Cbx药名12.Name = "Cbx药名12"
        Me.Cbx药名12.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名12.TabIndex = 50
        '
        'lbl药名12
        '
        Me.lbl药名12.AutoSize = true
        Me.lbl药名12.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名12.Location = New System.Drawing.Point(812, 148)
        Me.lbl药名12.Name = "lbl药名12"
        Me.lbl药名12.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名12.TabIndex = 49
        Me.lbl药名12.Text = "药名"
        '
        'Txt剂量11
        '
        Me.Txt剂量11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量11.Location = New System.Drawing.Point(703, 142)
        Me.Txt剂量11.Name = "Txt剂量11"
        Me.Txt剂量11.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量11.TabIndex = 48
        '
        'lbl克11
        '
        Me.lbl克11.AutoSize = true
        Me.lbl克11.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克11.Location = New System.Drawing.Point(756, 148)
        Me.lbl克11.Name = "lbl克11"
        Me.lbl克11.Size = New System.Drawing.Size(25, 16)
        Me.lbl克11.TabIndex = 47
        Me.lbl克11.Text = "克"
        '
        'Cbx药名11
        '
        Me.Cbx药名11.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名11.FormattingEnabled = true
        Me.Cbx药名11.Location = New System.Drawing.Point(601, 142)
        Me.Cbx药名11.Name = "Cbx药名11"
        Me.Cbx药名11.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名11.TabIndex = 46
        '
        'lbl药名11
        '
        Me.lbl药名11.AutoSize = true
        Me.lbl药名11.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名11.Location = New System.Drawing.Point(553, 147)
        Me.lbl药名11.Name = "lbl药名11"
        Me.lbl药名11.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名11.TabIndex = 45
        Me.lbl药名11.Text = "药名"
        '
        'Txt剂量10
        '
        Me.Txt剂量10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量10.Location = New System.Drawing.Point(436, 142)
        Me.Txt剂量10.Name = "Txt剂量10"
        Me.Txt剂量10.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量10.TabIndex = 44
        '
        'lbl克10
        '
        Me.lbl克10.AutoSize = true
        Me.lbl克10.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克10.Location = New System.Drawing.Point(484, 147)
        Me.lbl克10.Name = "lbl克10"
        Me.lbl克10.Size = New System.Drawing.Size(25, 16)
        Me.lbl克10.TabIndex = 43
        Me.lbl克10.Text = "克"
        '
        'Cbx药名10
        '
        Me.Cbx药名10.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名10.FormattingEnabled = true
        Me.Cbx药名10.Location = New System.Drawing.Point(327, 141)
        Me.Cbx药名10.Name = "Cbx药名10"
        Me.Cbx药名10.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名10.TabIndex = 42
        '
        'lbl药名10
        '
        Me.lbl药名10.AutoSize = true
        Me.lbl药名10.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名10.Location = New System.Drawing.Point(279, 146)
        Me.lbl药名10.Name = "lbl药名10"
        Me.lbl药名10.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名10.TabIndex = 41
        Me.lbl药名10.Text = "药名"
        '
        'Txt剂量9
        '
        Me.Txt剂量9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量9.Location = New System.Drawing.Point(166, 141)
        Me.Txt剂量9.Name = "Txt剂量9"
        Me.Txt剂量9.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量9.TabIndex = 40
        '
        'lbl克9
        '
        Me.lbl克9.AutoSize = true
        Me.lbl克9.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克9.Location = New System.Drawing.Point(216, 145)
        Me.lbl克9.Name = "lbl克9"
        Me.lbl克9.Size = New System.Drawing.Size(25, 16)
        Me.lbl克9.TabIndex = 39
        Me.lbl克9.Text = "克"
        '
        'Cbx药名9
        '
        Me.Cbx药名9.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名9.FormattingEnabled = true
        Me.Cbx药名9.Location = New System.Drawing.Point(58, 140)
        Me.Cbx药名9.Name = "Cbx药名9"
        Me.Cbx药名9.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名9.TabIndex = 38
        '
        'lbl药名9
        '
        Me.lbl药名9.AutoSize = true
        Me.lbl药名9.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名9.Location = New System.Drawing.Point(10, 146)
        Me.lbl药名9.Name = "lbl药名9"
        Me.lbl药名9.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名9.TabIndex = 37
        Me.lbl药名9.Text = "药名"
        '
        'Txt剂量32
        '
        Me.Txt剂量32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量32.Location = New System.Drawing.Point(959, 290)
        Me.Txt剂量32.Name = "Txt剂量32"
        Me.Txt剂量32.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量32.TabIndex = 132
        Me.Txt剂量32.Visible = false
        '
        'Cbx药名32
        '
        Me.Cbx药名32.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名32.FormattingEnabled = true
        Me.Cbx药名32.Location = New System.Drawing.Point(860, 290)
        Me.Cbx药名32.Name = "Cbx药名32"
        Me.Cbx药名32.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名32.TabIndex = 130
        Me.Cbx药名32.Visible = false
        '
        'lbl药名32
        '
        Me.lbl药名32.AutoSize = true
        Me.lbl药名32.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名32.Location = New System.Drawing.Point(812, 296)
        Me.lbl药名32.Name = "lbl药名32"
        Me.lbl药名32.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名32.TabIndex = 129
        Me.lbl药名32.Text = "药名"
        Me.lbl药名32.Visible = false
        '
        'Txt剂量31
        '
        Me.Txt剂量31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量31.Location = New System.Drawing.Point(703, 290)
        Me.Txt剂量31.Name = "Txt剂量31"
        Me.Txt剂量31.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量31.TabIndex = 128
        Me.Txt剂量31.Visible = false
        '
        'lbl克31
        '
        Me.lbl克31.AutoSize = true
        Me.lbl克31.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克31.Location = New System.Drawing.Point(756, 296)
        Me.lbl克31.Name = "lbl克31"
        Me.lbl克31.Size = New System.Drawing.Size(25, 16)
        Me.lbl克31.TabIndex = 127
        Me.lbl克31.Text = "克"
        Me.lbl克31.Visible = false
        '
        'Cbx药名31
        '
        Me.Cbx药名31.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名31.FormattingEnabled = true
        Me.Cbx药名31.Location = New System.Drawing.Point(601, 290)
        Me.Cbx药名31.Name = "Cbx药名31"
        Me.Cbx药名31.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名31.TabIndex = 126
        Me.Cbx药名31.Visible = false
        '
        'lbl药名31
        '
        Me.lbl药名31.AutoSize = true
        Me.lbl药名31.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名31.Location = New System.Drawing.Point(553, 295)
        Me.lbl药名31.Name = "lbl药名31"
        Me.lbl药名31.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名31.TabIndex = 125
        Me.lbl药名31.Text = "药名"
        Me.lbl药名31.Visible = false
        '
        'Txt剂量30
        '
        Me.Txt剂量30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量30.Location = New System.Drawing.Point(436, 290)
        Me.Txt剂量30.Name = "Txt剂量30"
        Me.Txt剂量30.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量30.TabIndex = 124
        Me.Txt剂量30.Visible = false
        '
        'lbl克30
        '
        Me.lbl克30.AutoSize = true
        Me.lbl克30.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克30.Location = New System.Drawing.Point(484, 295)
        Me.lbl克30.Name = "lbl克30"
        Me.lbl克30.Size = New System.Drawing.Size(25, 16)
        Me.lbl克30.TabIndex = 123
        Me.lbl克30.Text = "克"
        Me.lbl克30.Visible = false
        '
        'Cbx药名30
        '
        Me.Cbx药名30.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名30.FormattingEnabled = true
        Me.Cbx药名30.Location = New System.Drawing.Point(327, 289)
        Me.Cbx药名30.Name = "Cbx药名30"
        Me.Cbx药名30.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名30.TabIndex = 122
        Me.Cbx药名30.Visible = false
        '
        'lbl药名30
        '
        Me.lbl药名30.AutoSize = true
        Me.lbl药名30.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名30.Location = New System.Drawing.Point(279, 294)
        Me.lbl药名30.Name = "lbl药名30"
        Me.lbl药名30.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名30.TabIndex = 121
        Me.lbl药名30.Text = "药名"
        Me.lbl药名30.Visible = false
        '
        'Txt剂量29
        '
        Me.Txt剂量29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量29.Location = New System.Drawing.Point(166, 289)
        Me.Txt剂量29.Name = "Txt剂量29"
        Me.Txt剂量29.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量29.TabIndex = 120
        Me.Txt剂量29.Visible = false
        '
        'lbl克29
        '
        Me.lbl克29.AutoSize = true
        Me.lbl克29.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克29.Location = New System.Drawing.Point(216, 293)
        Me.lbl克29.Name = "lbl克29"
        Me.lbl克29.Size = New System.Drawing.Size(25, 16)
        Me.lbl克29.TabIndex = 119
        Me.lbl克29.Text = "克"
        Me.lbl克29.Visible = false
        '
        'Cbx药名29
        '
        Me.Cbx药名29.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名29.FormattingEnabled = true
        Me.Cbx药名29.Location = New System.Drawing.Point(58, 288)
        Me.Cbx药名29.Name = "Cbx药名29"
        Me.Cbx药名29.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名29.TabIndex = 118
        Me.Cbx药名29.Visible = false
        '
        'lbl药名29
        '
        Me.lbl药名29.AutoSize = true
        Me.lbl药名29.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名29.Location = New System.Drawing.Point(10, 294)
        Me.lbl药名29.Name = "lbl药名29"
        Me.lbl药名29.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名29.TabIndex = 117
        Me.lbl药名29.Text = "药名"
        Me.lbl药名29.Visible = false
        '
        'Txt剂量28
        '
        Me.Txt剂量28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量28.Location = New System.Drawing.Point(959, 261)
        Me.Txt剂量28.Name = "Txt剂量28"
        Me.Txt剂量28.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量28.TabIndex = 116
        Me.Txt剂量28.Visible = false
        '
        'Cbx药名28
        '
        Me.Cbx药名28.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名28.FormattingEnabled = true
        Me.Cbx药名28.Location = New System.Drawing.Point(860, 261)
        Me.Cbx药名28.Name = "Cbx药名28"
        Me.Cbx药名28.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名28.TabIndex = 114
        Me.Cbx药名28.Visible = false
        '
        'lbl药名28
        '
        Me.lbl药名28.AutoSize = true
        Me.lbl药名28.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名28.Location = New System.Drawing.Point(812, 267)
        Me.lbl药名28.Name = "lbl药名28"
        Me.lbl药名28.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名28.TabIndex = 113
        Me.lbl药名28.Text = "药名"
        Me.lbl药名28.Visible = false
        '
        'Txt剂量27
        '
        Me.Txt剂量27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量27.Location = New System.Drawing.Point(703, 261)
        Me.Txt剂量27.Name = "Txt剂量27"
        Me.Txt剂量27.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量27.TabIndex = 112
        Me.Txt剂量27.Visible = false
        '
        'lbl克27
        '
        Me.lbl克27.AutoSize = true
        Me.lbl克27.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克27.Location = New System.Drawing.Point(756, 267)
        Me.lbl克27.Name = "lbl克27"
        Me.lbl克27.Size = New System.Drawing.Size(25, 16)
        Me.lbl克27.TabIndex = 111
        Me.lbl克27.Text = "克"
        Me.lbl克27.Visible = false
        '
        'Cbx药名27
        '
        Me.Cbx药名27.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名27.FormattingEnabled = true
        Me.Cbx药名27.Location = New System.Drawing.Point(601, 261)
        Me.Cbx药名27.Name = "Cbx药名27"
        Me.Cbx药名27.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名27.TabIndex = 110
        Me.Cbx药名27.Visible = false
        '
        'lbl药名27
        '
        Me.lbl药名27.AutoSize = true
        Me.lbl药名27.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名27.Location = New System.Drawing.Point(553, 266)
        Me.lbl药名27.Name = "lbl药名27"
        Me.lbl药名27.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名27.TabIndex = 109
        Me.lbl药名27.Text = "药名"
        Me.lbl药名27.Visible = false
        '
        'Txt剂量26
        '
        Me.Txt剂量26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量26.Location = New System.Drawing.Point(436, 261)
        Me.Txt剂量26.Name = "Txt剂量26"
        Me.Txt剂量26.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量26.TabIndex = 108
        Me.Txt剂量26.Visible = false
        '
        'lbl克26
        '
        Me.lbl克26.AutoSize = true
        Me.lbl克26.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克26.Location = New System.Drawing.Point(484, 266)
        Me.lbl克26.Name = "lbl克26"
        Me.lbl克26.Size = New System.Drawing.Size(25, 16)
        Me.lbl克26.TabIndex = 107
        Me.lbl克26.Text = "克"
        Me.lbl克26.Visible = false
        '
        'Cbx药名26
        '
        Me.Cbx药名26.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名26.FormattingEnabled = true
        Me.Cbx药名26.Location = New System.Drawing.Point(327, 260)
        Me.Cbx药名26.Name = "Cbx药名26"
        Me.Cbx药名26.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名26.TabIndex = 106
        Me.Cbx药名26.Visible = false
        '
        'lbl药名26
        '
        Me.lbl药名26.AutoSize = true
        Me.lbl药名26.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名26.Location = New System.Drawing.Point(279, 265)
        Me.lbl药名26.Name = "lbl药名26"
        Me.lbl药名26.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名26.TabIndex = 105
        Me.lbl药名26.Text = "药名"
        Me.lbl药名26.Visible = false
        '
        'Txt剂量25
        '
        Me.Txt剂量25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量25.Location = New System.Drawing.Point(166, 260)
        Me.Txt剂量25.Name = "Txt剂量25"
        Me.Txt剂量25.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量25.TabIndex = 104
        Me.Txt剂量25.Visible = false
        '
        'lbl克25
        '
        Me.lbl克25.AutoSize = true
        Me.lbl克25.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克25.Location = New System.Drawing.Point(216, 264)
        Me.lbl克25.Name = "lbl克25"
        Me.lbl克25.Size = New System.Drawing.Size(25, 16)
        Me.lbl克25.TabIndex = 103
        Me.lbl克25.Text = "克"
        Me.lbl克25.Visible = false
        '
        'Cbx药名25
        '
        Me.Cbx药名25.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名25.FormattingEnabled = true
        Me.Cbx药名25.Location = New System.Drawing.Point(58, 259)
        Me.Cbx药名25.Name = "Cbx药名25"
        Me.Cbx药名25.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名25.TabIndex = 102
        Me.Cbx药名25.Visible = false
        '
        'lbl药名25
        '
        Me.lbl药名25.AutoSize = true
        Me.lbl药名25.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名25.Location = New System.Drawing.Point(10, 265)
        Me.lbl药名25.Name = "lbl药名25"
        Me.lbl药名25.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名25.TabIndex = 101
        Me.lbl药名25.Text = "药名"
        Me.lbl药名25.Visible = false
        '
        'Txt剂量24
        '
        Me.Txt剂量24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量24.Location = New System.Drawing.Point(959, 231)
        Me.Txt剂量24.Name = "Txt剂量24"
        Me.Txt剂量24.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量24.TabIndex = 100
        Me.Txt剂量24.Visible = false
        '
        'Cbx药名24
        '
        Me.Cbx药名24.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名24.FormattingEnabled = true
        Me.Cbx药名24.Location = New System.Drawing.Point(860, 231)
        Me.Cbx药名24.Name = "Cbx药名24"
        Me.Cbx药名24.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名24.TabIndex = 98
        Me.Cbx药名24.Visible = false
        '
        'lbl药名24
        '
        Me.lbl药名24.AutoSize = true
        Me.lbl药名24.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名24.Location = New System.Drawing.Point(812, 237)
        Me.lbl药名24.Name = "lbl药名24"
        Me.lbl药名24.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名24.TabIndex = 97
        Me.lbl药名24.Text = "药名"
        Me.lbl药名24.Visible = false
        '
        'Txt剂量23
        '
        Me.Txt剂量23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量23.Location = New System.Drawing.Point(703, 231)
        Me.Txt剂量23.Name = "Txt剂量23"
        Me.Txt剂量23.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量23.TabIndex = 96
        Me.Txt剂量23.Visible = false
        '
        'lbl克23
        '
        Me.lbl克23.AutoSize = true
        Me.lbl克23.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克23.Location = New System.Drawing.Point(756, 237)
        Me.lbl克23.Name = "lbl克23"
        Me.lbl克23.Size = New System.Drawing.Size(25, 16)
        Me.lbl克23.TabIndex = 95
        Me.lbl克23.Text = "克"
        Me.lbl克23.Visible = false
        '
        'Cbx药名23
        '
        Me.Cbx药名23.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名23.FormattingEnabled = true
        Me.Cbx药名23.Location = New System.Drawing.Point(601, 231)
        Me.Cbx药名23.Name = "Cbx药名23"
        Me.Cbx药名23.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名23.TabIndex = 94
        Me.Cbx药名23.Visible = false
        '
        'lbl药名23
        '
        Me.lbl药名23.AutoSize = true
        Me.lbl药名23.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名23.Location = New System.Drawing.Point(553, 236)
        Me.lbl药名23.Name = "lbl药名23"
        Me.lbl药名23.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名23.TabIndex = 93
        Me.lbl药名23.Text = "药名"
        Me.lbl药名23.Visible = false
        '
        'Txt剂量22
        '
        Me.Txt剂量22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量22.Location = New System.Drawing.Point(436, 231)
        Me.Txt剂量22.Name = "Txt剂量22"
        Me.Txt剂量22.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量22.TabIndex = 92
        Me.Txt剂量22.Visible = false
        '
        'lbl克22
        '
        Me.lbl克22.AutoSize = true
        Me.lbl克22.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克22.Location = New System.Drawing.Point(484, 236)
        Me.lbl克22.Name = "lbl克22"
        Me.lbl克22.Size = New System.Drawing.Size(25, 16)
        Me.lbl克22.TabIndex = 91
        Me.lbl克22.Text = "克"
        Me.lbl克22.Visible = false
        '
        'Cbx药名22
        '
        Me.Cbx药名22.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名22.FormattingEnabled = true
        Me.Cbx药名22.Location = New System.Drawing.Point(327, 230)
        Me.Cbx药名22.Name = "Cbx药名22"
        Me.Cbx药名22.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名22.TabIndex = 90
        Me.Cbx药名22.Visible = false
        '
        'lbl药名22
        '
        Me.lbl药名22.AutoSize = true
        Me.lbl药名22.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名22.Location = New System.Drawing.Point(279, 235)
        Me.lbl药名22.Name = "lbl药名22"
        Me.lbl药名22.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名22.TabIndex = 89
        Me.lbl药名22.Text = "药名"
        Me.lbl药名22.Visible = false
        '
        'Txt剂量21
        '
        Me.Txt剂量21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量21.Location = New System.Drawing.Point(166, 230)
        Me.Txt剂量21.Name = "Txt剂量21"
        Me.Txt剂量21.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量21.TabIndex = 88
        Me.Txt剂量21.Visible = false
        '
        'lbl克21
        '
        Me.lbl克21.AutoSize = true
        Me.lbl克21.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克21.Location = New System.Drawing.Point(216, 234)
        Me.lbl克21.Name = "lbl克21"
        Me.lbl克21.Size = New System.Drawing.Size(25, 16)
        Me.lbl克21.TabIndex = 87
        Me.lbl克21.Text = "克"
        Me.lbl克21.Visible = false
        '
        'Cbx药名21
        '
        Me.Cbx药名21.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名21.FormattingEnabled = true
        Me.Cbx药名21.Location = New System.Drawing.Point(58, 229)
        Me.Cbx药名21.Name = "Cbx药名21"
        Me.Cbx药名21.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名21.TabIndex = 86
        Me.Cbx药名21.Visible = false
        '
        'lbl药名21
        '
        Me.lbl药名21.AutoSize = true
        Me.lbl药名21.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名21.Location = New System.Drawing.Point(10, 235)
        Me.lbl药名21.Name = "lbl药名21"
        Me.lbl药名21.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名21.TabIndex = 85
        Me.lbl药名21.Text = "药名"
        Me.lbl药名21.Visible = false
        '
        'Txt剂量20
        '
        Me.Txt剂量20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量20.Location = New System.Drawing.Point(959, 201)
        Me.Txt剂量20.Name = "Txt剂量20"
        Me.Txt剂量20.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量20.TabIndex = 84
        Me.Txt剂量20.Visible = false
        '
        'Cbx药名20
        '
        Me.Cbx药名20.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名20.FormattingEnabled = true
        Me.Cbx药名20.Location = New System.Drawing.Point(860, 201)
        Me.Cbx药名20.Name = "Cbx药名20"
        Me.Cbx药名20.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名20.TabIndex = 82
        Me.Cbx药名20.Visible = false
        '
        'lbl药名20
        '
        Me.lbl药名20.AutoSize = true
        Me.lbl药名20.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名20.Location = New System.Drawing.Point(812, 207)
        Me.lbl药名20.Name = "lbl药名20"
        Me.lbl药名20.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名20.TabIndex = 81
        Me.lbl药名20.Text = "药名"
        Me.lbl药名20.Visible = false
        '
        'Txt剂量19
        '
        Me.Txt剂量19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量19.Location = New System.Drawing.Point(703, 201)
        Me.Txt剂量19.Name = "Txt剂量19"
        Me.Txt剂量19.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量19.TabIndex = 80
        Me.Txt剂量19.Visible = false
        '
        'lbl克19
        '
        Me.lbl克19.AutoSize = true
        Me.lbl克19.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克19.Location = New System.Drawing.Point(756, 207)
        Me.lbl克19.Name = "lbl克19"
        Me.lbl克19.Size = New System.Drawing.Size(25, 16)
        Me.lbl克19.TabIndex = 79
        Me.lbl克19.Text = "克"
        Me.lbl克19.Visible = false
        '
        'Cbx药名19
        '
        Me.Cbx药名19.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名19.FormattingEnabled = true
        Me.Cbx药名19.Location = New System.Drawing.Point(601, 201)
        Me.Cbx药名19.Name = "Cbx药名19"
        Me.Cbx药名19.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名19.TabIndex = 78
        Me.Cbx药名19.Visible = false
        '
        'lbl药名19
        '
        Me.lbl药名19.AutoSize = true
        Me.lbl药名19.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名19.Location = New System.Drawing.Point(553, 206)
        Me.lbl药名19.Name = "lbl药名19"
        Me.lbl药名19.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名19.TabIndex = 77
        Me.lbl药名19.Text = "药名"
        Me.lbl药名19.Visible = false
        '
        'Txt剂量18
        '
        Me.Txt剂量18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量18.Location = New System.Drawing.Point(436, 201)
        Me.Txt剂量18.Name = "Txt剂量18"
        Me.Txt剂量18.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量18.TabIndex = 76
        Me.Txt剂量18.Visible = false
        '
        'lbl克18
        '
        Me.lbl克18.AutoSize = true
        Me.lbl克18.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克18.Location = New System.Drawing.Point(484, 206)
        Me.lbl克18.Name = "lbl克18"
        Me.lbl克18.Size = New System.Drawing.Size(25, 16)
        Me.lbl克18.TabIndex = 75
        Me.lbl克18.Text = "克"
        Me.lbl克18.Visible = false
        '
        'Cbx药名18
        '
        Me.Cbx药名18.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名18.FormattingEnabled = true
        Me.Cbx药名18.Location = New System.Drawing.Point(327, 200)
        Me.Cbx药名18.Name = "Cbx药名18"
        Me.Cbx药名18.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名18.TabIndex = 74
        Me.Cbx药名18.Visible = false
        '
        'lbl药名18
        '
        Me.lbl药名18.AutoSize = true
        Me.lbl药名18.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名18.Location = New System.Drawing.Point(279, 205)
        Me.lbl药名18.Name = "lbl药名18"
        Me.lbl药名18.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名18.TabIndex = 73
        Me.lbl药名18.Text = "药名"
        Me.lbl药名18.Visible = false
        '
        'Txt剂量17
        '
        Me.Txt剂量17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量17.Location = New System.Drawing.Point(166, 200)
        Me.Txt剂量17.Name = "Txt剂量17"
        Me.Txt剂量17.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量17.TabIndex = 72
        Me.Txt剂量17.Visible = false
        '
        'lbl克17
        '
        Me.lbl克17.AutoSize = true
        Me.lbl克17.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克17.Location = New System.Drawing.Point(216, 204)
        Me.lbl克17.Name = "lbl克17"
        Me.lbl克17.Size = New System.Drawing.Size(25, 16)
        Me.lbl克17.TabIndex = 71
        Me.lbl克17.Text = "克"
        Me.lbl克17.Visible = false
        '
        'Cbx药名17
        '
        Me.Cbx药名17.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名17.FormattingEnabled = true
        Me.Cbx药名17.Location = New System.Drawing.Point(58, 199)
        Me.Cbx药名17.Name = "Cbx药名17"
        Me.Cbx药名17.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名17.TabIndex = 70
        Me.Cbx药名17.Visible = false
        '
        'lbl药名17
        '
        Me.lbl药名17.AutoSize = true
        Me.lbl药名17.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名17.Location = New System.Drawing.Point(10, 205)
        Me.lbl药名17.Name = "lbl药名17"
        Me.lbl药名17.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名17.TabIndex = 69
        Me.lbl药名17.Text = "药名"
        Me.lbl药名17.Visible = false
        '
        'Txt剂量60
        '
        Me.Txt剂量60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量60.Location = New System.Drawing.Point(959, 498)
        Me.Txt剂量60.Name = "Txt剂量60"
        Me.Txt剂量60.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量60.TabIndex = 244
        Me.Txt剂量60.Visible = false
        '
        'Cbx药名60
        '
        Me.Cbx药名60.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名60.FormattingEnabled = true
        Me.Cbx药名60.Location = New System.Drawing.Point(860, 498)
        Me.Cbx药名60.Name = "Cbx药名60"
        Me.Cbx药名60.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名60.TabIndex = 242
        Me.Cbx药名60.Visible = false
        '
        'lbl药名60
        '
        Me.lbl药名60.AutoSize = true
        Me.lbl药名60.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名60.Location = New System.Drawing.Point(812, 504)
        Me.lbl药名60.Name = "lbl药名60"
        Me.lbl药名60.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名60.TabIndex = 60
        Me.lbl药名60.Text = "药名"
        Me.lbl药名60.Visible = false
        '
        'Txt剂量59
        '
        Me.Txt剂量59.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量59.Location = New System.Drawing.Point(703, 498)
        Me.Txt剂量59.Name = "Txt剂量59"
        Me.Txt剂量59.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量59.TabIndex = 240
        Me.Txt剂量59.Visible = false
        '
        'lbl克59
        '
        Me.lbl克59.AutoSize = true
        Me.lbl克59.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克59.Location = New System.Drawing.Point(756, 504)
        Me.lbl克59.Name = "lbl克59"
        Me.lbl克59.Size = New System.Drawing.Size(25, 16)
        Me.lbl克59.TabIndex = 239
        Me.lbl克59.Text = "克"
        Me.lbl克59.Visible = false
        '
        'Cbx药名59
        '
        Me.Cbx药名59.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名59.FormattingEnabled = true
        Me.Cbx药名59.Location = New System.Drawing.Point(601, 498)
        Me.Cbx药名59.Name = "Cbx药名59"
        Me.Cbx药名59.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名59.TabIndex = 238
        Me.Cbx药名59.Visible = false
        '
        'lbl药名59
        '
        Me.lbl药名59.AutoSize = true
        Me.lbl药名59.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名59.Location = New System.Drawing.Point(553, 503)
        Me.lbl药名59.Name = "lbl药名59"
        Me.lbl药名59.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名59.TabIndex = 59
        Me.lbl药名59.Text = "药名"
        Me.lbl药名59.Visible = false
        '
        'Txt剂量58
        '
        Me.Txt剂量58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量58.Location = New System.Drawing.Point(436, 498)
        Me.Txt剂量58.Name = "Txt剂量58"
        Me.Txt剂量58.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量58.TabIndex = 236
        Me.Txt剂量58.Visible = false
        '
        'lbl克58
        '
        Me.lbl克58.AutoSize = true
        Me.lbl克58.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克58.Location = New System.Drawing.Point(484, 503)
        Me.lbl克58.Name = "lbl克58"
        Me.lbl克58.Size = New System.Drawing.Size(25, 16)
        Me.lbl克58.TabIndex = 235
        Me.lbl克58.Text = "克"
        Me.lbl克58.Visible = false
        '
        'Cbx药名58
        '
        Me.Cbx药名58.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名58.FormattingEnabled = true
        Me.Cbx药名58.Location = New System.Drawing.Point(327, 497)
        Me.Cbx药名58.Name = "Cbx药名58"
        Me.Cbx药名58.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名58.TabIndex = 234
        Me.Cbx药名58.Visible = false
        '
        'lbl药名58
        '
        Me.lbl药名58.AutoSize = true
        Me.lbl药名58.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名58.Location = New System.Drawing.Point(279, 502)
        Me.lbl药名58.Name = "lbl药名58"
        Me.lbl药名58.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名58.TabIndex = 58
        Me.lbl药名58.Text = "药名"
        Me.lbl药名58.Visible = false
        '
        'Txt剂量57
        '
        Me.Txt剂量57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量57.Location = New System.Drawing.Point(166, 497)
        Me.Txt剂量57.Name = "Txt剂量57"
        Me.Txt剂量57.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量57.TabIndex = 232
        Me.Txt剂量57.Visible = false
        '
        'lbl克57
        '
        Me.lbl克57.AutoSize = true
        Me.lbl克57.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克57.Location = New System.Drawing.Point(216, 501)
        Me.lbl克57.Name = "lbl克57"
        Me.lbl克57.Size = New System.Drawing.Size(25, 16)
        Me.lbl克57.TabIndex = 231
        Me.lbl克57.Text = "克"
        Me.lbl克57.Visible = false
        '
        'Cbx药名57
        '
        Me.Cbx药名57.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名57.FormattingEnabled = true
        Me.Cbx药名57.Location = New System.Drawing.Point(58, 496)
        Me.Cbx药名57.Name = "Cbx药名57"
        Me.Cbx药名57.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名57.TabIndex = 230
        Me.Cbx药名57.Visible = false
        '
        'lbl药名57
        '
        Me.lbl药名57.AutoSize = true
        Me.lbl药名57.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名57.Location = New System.Drawing.Point(10, 502)
        Me.lbl药名57.Name = "lbl药名57"
        Me.lbl药名57.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名57.TabIndex = 57
        Me.lbl药名57.Text = "药名"
        Me.lbl药名57.Visible = false
        '
        'Txt剂量56
        '
        Me.Txt剂量56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量56.Location = New System.Drawing.Point(959, 468)
        Me.Txt剂量56.Name = "Txt剂量56"
        Me.Txt剂量56.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量56.TabIndex = 228
        Me.Txt剂量56.Visible = false
        '
        'Cbx药名56
        '
        Me.Cbx药名56.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名56.FormattingEnabled = true
        Me.Cbx药名56.Location = New System.Drawing.Point(860, 468)
        Me.Cbx药名56.Name = "Cbx药名56"
        Me.Cbx药名56.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名56.TabIndex = 226
        Me.Cbx药名56.Visible = false
        '
        'lbl药名56
        '
        Me.lbl药名56.AutoSize = true
        Me.lbl药名56.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名56.Location = New System.Drawing.Point(812, 474)
        Me.lbl药名56.Name = "lbl药名56"
        Me.lbl药名56.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名56.TabIndex = 56
        Me.lbl药名56.Text = "药名"
        Me.lbl药名56.Visible = false
        '
        'Txt剂量55
        '
        Me.Txt剂量55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量55.Location = New System.Drawing.Point(703, 468)
        Me.Txt剂量55.Name = "Txt剂量55"
        Me.Txt剂量55.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量55.TabIndex = 224
        Me.Txt剂量55.Visible = false
        '
        'lbl克55
        '
        Me.lbl克55.AutoSize = true
        Me.lbl克55.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克55.Location = New System.Drawing.Point(756, 474)
        Me.lbl克55.Name = "lbl克55"
        Me.lbl克55.Size = New System.Drawing.Size(25, 16)
        Me.lbl克55.TabIndex = 223
        Me.lbl克55.Text = "克"
        Me.lbl克55.Visible = false
        '
        'Cbx药名55
        '
        Me.Cbx药名55.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名55.FormattingEnabled = true
        Me.Cbx药名55.Location = New System.Drawing.Point(601, 468)
        Me.Cbx药名55.Name = "Cbx药名55"
        Me.Cbx药名55.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名55.TabIndex = 222
        Me.Cbx药名55.Visible = false
        '
        'lbl药名55
        '
        Me.lbl药名55.AutoSize = true
        Me.lbl药名55.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名55.Location = New System.Drawing.Point(553, 473)
        Me.lbl药名55.Name = "lbl药名55"
        Me.lbl药名55.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名55.TabIndex = 55
        Me.lbl药名55.Text = "药名"
        Me.lbl药名55.Visible = false
        '
        'Txt剂量54
        '
        Me.Txt剂量54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量54.Location = New System.Drawing.Point(436, 468)
        Me.Txt剂量54.Name = "Txt剂量54"
        Me.Txt剂量54.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量54.TabIndex = 220
        Me.Txt剂量54.Visible = false
        '
        'lbl克54
        '
        Me.lbl克54.AutoSize = true
        Me.lbl克54.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克54.Location = New System.Drawing.Point(484, 473)
        Me.lbl克54.Name = "lbl克54"
        Me.lbl克54.Size = New System.Drawing.Size(25, 16)
        Me.lbl克54.TabIndex = 219
        Me.lbl克54.Text = "克"
        Me.lbl克54.Visible = false
        '
        'Cbx药名54
        '
        Me.Cbx药名54.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名54.FormattingEnabled = true
        Me.Cbx药名54.Location = New System.Drawing.Point(327, 467)
        Me.Cbx药名54.Name = "Cbx药名54"
        Me.Cbx药名54.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名54.TabIndex = 218
        Me.Cbx药名54.Visible = false
        '
        'lbl药名54
        '
        Me.lbl药名54.AutoSize = true
        Me.lbl药名54.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名54.Location = New System.Drawing.Point(279, 472)
        Me.lbl药名54.Name = "lbl药名54"
        Me.lbl药名54.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名54.TabIndex = 54
        Me.lbl药名54.Text = "药名"
        Me.lbl药名54.Visible = false
        '
        'Txt剂量53
        '
        Me.Txt剂量53.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量53.Location = New System.Drawing.Point(166, 467)
        Me.Txt剂量53.Name = "Txt剂量53"
        Me.Txt剂量53.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量53.TabIndex = 216
        Me.Txt剂量53.Visible = false
        '
        'lbl克53
        '
        Me.lbl克53.AutoSize = true
        Me.lbl克53.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克53.Location = New System.Drawing.Point(216, 471)
        Me.lbl克53.Name = "lbl克53"
        Me.lbl克53.Size = New System.Drawing.Size(25, 16)
        Me.lbl克53.TabIndex = 215
        Me.lbl克53.Text = "克"
        Me.lbl克53.Visible = false
        '
        'Cbx药名53
        '
        Me.Cbx药名53.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名53.FormattingEnabled = true
        Me.Cbx药名53.Location = New System.Drawing.Point(58, 466)
        Me.Cbx药名53.Name = "Cbx药名53"
        Me.Cbx药名53.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名53.TabIndex = 214
        Me.Cbx药名53.Visible = false
        '
        'lbl药名53
        '
        Me.lbl药名53.AutoSize = true
        Me.lbl药名53.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名53.Location = New System.Drawing.Point(10, 472)
        Me.lbl药名53.Name = "lbl药名53"
        Me.lbl药名53.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名53.TabIndex = 53
        Me.lbl药名53.Text = "药名"
        Me.lbl药名53.Visible = false
        '
        'Txt剂量52
        '
        Me.Txt剂量52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量52.Location = New System.Drawing.Point(959, 438)
        Me.Txt剂量52.Name = "Txt剂量52"
        Me.Txt剂量52.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量52.TabIndex = 212
        Me.Txt剂量52.Visible = false
        '
        'Cbx药名52
        '
        Me.Cbx药名52.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名52.FormattingEnabled = true
        Me.Cbx药名52.Location = New System.Drawing.Point(860, 438)
        Me.Cbx药名52.Name = "Cbx药名52"
        Me.Cbx药名52.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名52.TabIndex = 210
        Me.Cbx药名52.Visible = false
        '
        'lbl药名52
        '
        Me.lbl药名52.AutoSize = true
        Me.lbl药名52.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名52.Location = New System.Drawing.Point(812, 444)
        Me.lbl药名52.Name = "lbl药名52"
        Me.lbl药名52.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名52.TabIndex = 52
        Me.lbl药名52.Text = "药名"
        Me.lbl药名52.Visible = false
        '
        'Txt剂量51
        '
        Me.Txt剂量51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量51.Location = New System.Drawing.Point(703, 438)
        Me.Txt剂量51.Name = "Txt剂量51"
        Me.Txt剂量51.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量51.TabIndex = 208
        Me.Txt剂量51.Visible = false
        '
        'lbl克51
        '
        Me.lbl克51.AutoSize = true
        Me.lbl克51.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克51.Location = New System.Drawing.Point(756, 444)
        Me.lbl克51.Name = "lbl克51"
        Me.lbl克51.Size = New System.Drawing.Size(25, 16)
        Me.lbl克51.TabIndex = 207
        Me.lbl克51.Text = "克"
        Me.lbl克51.Visible = false
        '
        'Cbx药名51
        '
        Me.Cbx药名51.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名51.FormattingEnabled = true
        Me.Cbx药名51.Location = New System.Drawing.Point(601, 438)
        Me.Cbx药名51.Name = "Cbx药名51"
        Me.Cbx药名51.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名51.TabIndex = 206
        Me.Cbx药名51.Visible = false
        '
        'lbl药名51
        '
        Me.lbl药名51.AutoSize = true
        Me.lbl药名51.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名51.Location = New System.Drawing.Point(553, 443)
        Me.lbl药名51.Name = "lbl药名51"
        Me.lbl药名51.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名51.TabIndex = 51
        Me.lbl药名51.Text = "药名"
        Me.lbl药名51.Visible = false
        '
        'Txt剂量50
        '
        Me.Txt剂量50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量50.Location = New System.Drawing.Point(436, 438)
        Me.Txt剂量50.Name = "Txt剂量50"
        Me.Txt剂量50.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量50.TabIndex = 204
        Me.Txt剂量50.Visible = false
        '
        'lbl克50
        '
        Me.lbl克50.AutoSize = true
        Me.lbl克50.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克50.Location = New System.Drawing.Point(484, 443)
        Me.lbl克50.Name = "lbl克50"
        Me.lbl克50.Size = New System.Drawing.Size(25, 16)
        Me.lbl克50.TabIndex = 203
        Me.lbl克50.Text = "克"
        Me.lbl克50.Visible = false
        '
        'Cbx药名50
        '
        Me.Cbx药名50.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名50.FormattingEnabled = true
        Me.Cbx药名50.Location = New System.Drawing.Point(327, 437)
        Me.Cbx药名50.Name = "Cbx药名50"
        Me.Cbx药名50.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名50.TabIndex = 202
        Me.Cbx药名50.Visible = false
        '
        'lbl药名50
        '
        Me.lbl药名50.AutoSize = true
        Me.lbl药名50.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名50.Location = New System.Drawing.Point(279, 442)
        Me.lbl药名50.Name = "lbl药名50"
        Me.lbl药名50.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名50.TabIndex = 50
        Me.lbl药名50.Text = "药名"
        Me.lbl药名50.Visible = false
        '
        'Txt剂量49
        '
        Me.Txt剂量49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量49.Location = New System.Drawing.Point(166, 437)
        Me.Txt剂量49.Name = "Txt剂量49"
        Me.Txt剂量49.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量49.TabIndex = 200
        Me.Txt剂量49.Visible = false
        '
        'lbl克49
        '
        Me.lbl克49.AutoSize = true
        Me.lbl克49.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克49.Location = New System.Drawing.Point(216, 441)
        Me.lbl克49.Name = "lbl克49"
        Me.lbl克49.Size = New System.Drawing.Size(25, 16)
        Me.lbl克49.TabIndex = 199
        Me.lbl克49.Text = "克"
        Me.lbl克49.Visible = false
        '
        'Cbx药名49
        '
        Me.Cbx药名49.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名49.FormattingEnabled = true
        Me.Cbx药名49.Location = New System.Drawing.Point(58, 436)
        Me.Cbx药名49.Name = "Cbx药名49"
        Me.Cbx药名49.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名49.TabIndex = 198
        Me.Cbx药名49.Visible = false
        '
        'lbl药名49
        '
        Me.lbl药名49.AutoSize = true
        Me.lbl药名49.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名49.Location = New System.Drawing.Point(10, 442)
        Me.lbl药名49.Name = "lbl药名49"
        Me.lbl药名49.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名49.TabIndex = 49
        Me.lbl药名49.Text = "药名"
        Me.lbl药名49.Visible = false
        '
        'Txt剂量48
        '
        Me.Txt剂量48.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量48.Location = New System.Drawing.Point(959, 408)
        Me.Txt剂量48.Name = "Txt剂量48"
        Me.Txt剂量48.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量48.TabIndex = 196
        Me.Txt剂量48.Visible = false
        '
        'Cbx药名48
        '
        Me.Cbx药名48.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名48.FormattingEnabled = true
        Me.Cbx药名48.Location = New System.Drawing.Point(860, 408)
        Me.Cbx药名48.Name = "Cbx药名48"
        Me.Cbx药名48.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名48.TabIndex = 194
        Me.Cbx药名48.Visible = false
        '
        'lbl药名48
        '
        Me.lbl药名48.AutoSize = true
        Me.lbl药名48.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名48.Location = New System.Drawing.Point(812, 414)
        Me.lbl药名48.Name = "lbl药名48"
        Me.lbl药名48.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名48.TabIndex = 48
        Me.lbl药名48.Text = "药名"
        Me.lbl药名48.Visible = false
        '
        'Txt剂量47
        '
        Me.Txt剂量47.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量47.Location = New System.Drawing.Point(703, 408)
        Me.Txt剂量47.Name = "Txt剂量47"
        Me.Txt剂量47.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量47.TabIndex = 192
        Me.Txt剂量47.Visible = false
        '
        'lbl克47
        '
        Me.lbl克47.AutoSize = true
        Me.lbl克47.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克47.Location = New System.Drawing.Point(756, 414)
        Me.lbl克47.Name = "lbl克47"
        Me.lbl克47.Size = New System.Drawing.Size(25, 16)
        Me.lbl克47.TabIndex = 191
        Me.lbl克47.Text = "克"
        Me.lbl克47.Visible = false
        '
        'Cbx药名47
        '
        Me.Cbx药名47.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名47.FormattingEnabled = true
        Me.Cbx药名47.Location = New System.Drawing.Point(601, 408)
        Me.Cbx药名47.Name = "Cbx药名47"
        Me.Cbx药名47.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名47.TabIndex = 190
        Me.Cbx药名47.Visible = false
        '
        'lbl药名47
        '
        Me.lbl药名47.AutoSize = true
        Me.lbl药名47.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名47.Location = New System.Drawing.Point(553, 413)
        Me.lbl药名47.Name = "lbl药名47"
        Me.lbl药名47.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名47.TabIndex = 47
        Me.lbl药名47.Text = "药名"
        Me.lbl药名47.Visible = false
        '
        'Txt剂量46
        '
        Me.Txt剂量46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量46.Location = New System.Drawing.Point(436, 408)
        Me.Txt剂量46.Name = "Txt剂量46"
        Me.Txt剂量46.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量46.TabIndex = 188
        Me.Txt剂量46.Visible = false
        '
        'lbl克46
        '
        Me.lbl克46.AutoSize = true
        Me.lbl克46.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克46.Location = New System.Drawing.Point(484, 413)
        Me.lbl克46.Name = "lbl克46"
        Me.lbl克46.Size = New System.Drawing.Size(25, 16)
        Me.lbl克46.TabIndex = 187
        Me.lbl克46.Text = "克"
        Me.lbl克46.Visible = false
        '
        'Cbx药名46
        '
        Me.Cbx药名46.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名46.FormattingEnabled = true
        Me.Cbx药名46.Location = New System.Drawing.Point(327, 407)
        Me.Cbx药名46.Name = "Cbx药名46"
        Me.Cbx药名46.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名46.TabIndex = 186
        Me.Cbx药名46.Visible = false
        '
        'lbl药名46
        '
        Me.lbl药名46.AutoSize = true
        Me.lbl药名46.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名46.Location = New System.Drawing.Point(279, 412)
        Me.lbl药名46.Name = "lbl药名46"
        Me.lbl药名46.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名46.TabIndex = 56
        Me.lbl药名46.Text = "药名"
        Me.lbl药名46.Visible = false
        '
        'Txt剂量45
        '
        Me.Txt剂量45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量45.Location = New System.Drawing.Point(166, 407)
        Me.Txt剂量45.Name = "Txt剂量45"
        Me.Txt剂量45.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量45.TabIndex = 184
        Me.Txt剂量45.Visible = false
        '
        'lbl克45
        '
        Me.lbl克45.AutoSize = true
        Me.lbl克45.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克45.Location = New System.Drawing.Point(216, 411)
        Me.lbl克45.Name = "lbl克45"
        Me.lbl克45.Size = New System.Drawing.Size(25, 16)
        Me.lbl克45.TabIndex = 183
        Me.lbl克45.Text = "克"
        Me.lbl克45.Visible = false
        '
        'Cbx药名45
        '
        Me.Cbx药名45.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名45.FormattingEnabled = true
        Me.Cbx药名45.Location = New System.Drawing.Point(58, 406)
        Me.Cbx药名45.Name = "Cbx药名45"
        Me.Cbx药名45.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名45.TabIndex = 182
        Me.Cbx药名45.Visible = false
        '
        'lbl药名45
        '
        Me.lbl药名45.AutoSize = true
        Me.lbl药名45.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名45.Location = New System.Drawing.Point(10, 412)
        Me.lbl药名45.Name = "lbl药名45"
        Me.lbl药名45.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名45.TabIndex = 45
        Me.lbl药名45.Text = "药名"
        Me.lbl药名45.Visible = false
        '
        'Txt剂量44
        '
        Me.Txt剂量44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量44.Location = New System.Drawing.Point(959, 379)
        Me.Txt剂量44.Name = "Txt剂量44"
        Me.Txt剂量44.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量44.TabIndex = 180
        Me.Txt剂量44.Visible = false
        '
        'Cbx药名44
        '
        Me.Cbx药名44.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名44.FormattingEnabled = true
        Me.Cbx药名44.Location = New System.Drawing.Point(860, 379)
        Me.Cbx药名44.Name = "Cbx药名44"
        Me.Cbx药名44.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名44.TabIndex = 178
        Me.Cbx药名44.Visible = false
        '
        'lbl药名44
        '
        Me.lbl药名44.AutoSize = true
        Me.lbl药名44.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名44.Location = New System.Drawing.Point(812, 385)
        Me.lbl药名44.Name = "lbl药名44"
        Me.lbl药名44.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名44.TabIndex = 44
        Me.lbl药名44.Text = "药名"
        Me.lbl药名44.Visible = false
        '
        'Txt剂量43
        '
        Me.Txt剂量43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量43.Location = New System.Drawing.Point(703, 379)
        Me.Txt剂量43.Name = "Txt剂量43"
        Me.Txt剂量43.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量43.TabIndex = 176
        Me.Txt剂量43.Visible = false
        '
        'lbl克43
        '
        Me.lbl克43.AutoSize = true
        Me.lbl克43.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克43.Location = New System.Drawing.Point(756, 385)
        Me.lbl克43.Name = "lbl克43"
        Me.lbl克43.Size = New System.Drawing.Size(25, 16)
        Me.lbl克43.TabIndex = 175
        Me.lbl克43.Text = "克"
        Me.lbl克43.Visible = false
        '
        'Cbx药名43
        '
        Me.Cbx药名43.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名43.FormattingEnabled = true
        Me.Cbx药名43.Location = New System.Drawing.Point(601, 379)
        Me.Cbx药名43.Name = "Cbx药名43"
        Me.Cbx药名43.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名43.TabIndex = 174
        Me.Cbx药名43.Visible = false
        '
        'lbl药名43
        '
        Me.lbl药名43.AutoSize = true
        Me.lbl药名43.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名43.Location = New System.Drawing.Point(553, 384)
        Me.lbl药名43.Name = "lbl药名43"
        Me.lbl药名43.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名43.TabIndex = 43
        Me.lbl药名43.Text = "药名"
        Me.lbl药名43.Visible = false
        '
        'Txt剂量42
        '
        Me.Txt剂量42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量42.Location = New System.Drawing.Point(436, 379)
        Me.Txt剂量42.Name = "Txt剂量42"
        Me.Txt剂量42.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量42.TabIndex = 172
        Me.Txt剂量42.Visible = false
        '
        'lbl克42
        '
        Me.lbl克42.AutoSize = true
        Me.lbl克42.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克42.Location = New System.Drawing.Point(484, 384)
        Me.lbl克42.Name = "lbl克42"
        Me.lbl克42.Size = New System.Drawing.Size(25, 16)
        Me.lbl克42.TabIndex = 171
        Me.lbl克42.Text = "克"
        Me.lbl克42.Visible = false
        '
        'Cbx药名42
        '
        Me.Cbx药名42.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名42.FormattingEnabled = true
        Me.Cbx药名42.Location = New System.Drawing.Point(327, 378)
        Me.Cbx药名42.Name = "Cbx药名42"
        Me.Cbx药名42.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名42.TabIndex = 170
        Me.Cbx药名42.Visible = false
        '
        'lbl药名42
        '
        Me.lbl药名42.AutoSize = true
        Me.lbl药名42.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名42.Location = New System.Drawing.Point(279, 383)
        Me.lbl药名42.Name = "lbl药名42"
        Me.lbl药名42.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名42.TabIndex = 42
        Me.lbl药名42.Text = "药名"
        Me.lbl药名42.Visible = false
        '
        'Txt剂量41
        '
        Me.Txt剂量41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量41.Location = New System.Drawing.Point(166, 378)
        Me.Txt剂量41.Name = "Txt剂量41"
        Me.Txt剂量41.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量41.TabIndex = 168
        Me.Txt剂量41.Visible = false
        '
        'lbl克41
        '
        Me.lbl克41.AutoSize = true
        Me.lbl克41.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克41.Location = New System.Drawing.Point(216, 382)
        Me.lbl克41.Name = "lbl克41"
        Me.lbl克41.Size = New System.Drawing.Size(25, 16)
        Me.lbl克41.TabIndex = 167
        Me.lbl克41.Text = "克"
        Me.lbl克41.Visible = false
        '
        'Cbx药名41
        '
        Me.Cbx药名41.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名41.FormattingEnabled = true
        Me.Cbx药名41.Location = New System.Drawing.Point(58, 377)
        Me.Cbx药名41.Name = "Cbx药名41"
        Me.Cbx药名41.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名41.TabIndex = 166
        Me.Cbx药名41.Visible = false
        '
        'lbl药名41
        '
        Me.lbl药名41.AutoSize = true
        Me.lbl药名41.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名41.Location = New System.Drawing.Point(10, 383)
        Me.lbl药名41.Name = "lbl药名41"
        Me.lbl药名41.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名41.TabIndex = 41
        Me.lbl药名41.Text = "药名"
        Me.lbl药名41.Visible = false
        '
        'Txt剂量40
        '
        Me.Txt剂量40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量40.Location = New System.Drawing.Point(959, 349)
        Me.Txt剂量40.Name = "Txt剂量40"
        Me.Txt剂量40.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量40.TabIndex = 164
        Me.Txt剂量40.Visible = false
        '
        'Cbx药名40
        '
        Me.Cbx药名40.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名40.FormattingEnabled = true
        Me.Cbx药名40.Location = New System.Drawing.Point(860, 349)
        Me.Cbx药名40.Name = "Cbx药名40"
        Me.Cbx药名40.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名40.TabIndex = 162
        Me.Cbx药名40.Visible = false
        '
        'lbl药名40
        '
        Me.lbl药名40.AutoSize = true
        Me.lbl药名40.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名40.Location = New System.Drawing.Point(812, 355)
        Me.lbl药名40.Name = "lbl药名40"
        Me.lbl药名40.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名40.TabIndex = 40
        Me.lbl药名40.Text = "药名"
        Me.lbl药名40.Visible = false
        '
        'Txt剂量39
        '
        Me.Txt剂量39.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量39.Location = New System.Drawing.Point(703, 349)
        Me.Txt剂量39.Name = "Txt剂量39"
        Me.Txt剂量39.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量39.TabIndex = 160
        Me.Txt剂量39.Visible = false
        '
        'lbl克39
        '
        Me.lbl克39.AutoSize = true
        Me.lbl克39.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克39.Location = New System.Drawing.Point(756, 355)
        Me.lbl克39.Name = "lbl克39"
        Me.lbl克39.Size = New System.Drawing.Size(25, 16)
        Me.lbl克39.TabIndex = 159
        Me.lbl克39.Text = "克"
        Me.lbl克39.Visible = false
        '
        'Cbx药名39
        '
        Me.Cbx药名39.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名39.FormattingEnabled = true
        Me.Cbx药名39.Location = New System.Drawing.Point(601, 349)
        Me.Cbx药名39.Name = "Cbx药名39"
        Me.Cbx药名39.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名39.TabIndex = 158
        Me.Cbx药名39.Visible = false
        '
        'lbl药名39
        '
        Me.lbl药名39.AutoSize = true
        Me.lbl药名39.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名39.Location = New System.Drawing.Point(553, 354)
        Me.lbl药名39.Name = "lbl药名39"
        Me.lbl药名39.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名39.TabIndex = 39
        Me.lbl药名39.Text = "药名"
        Me.lbl药名39.Visible = false
        '
        'Txt剂量38
        '
        Me.Txt剂量38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量38.Location = New System.Drawing.Point(436, 349)
        Me.Txt剂量38.Name = "Txt剂量38"
        Me.Txt剂量38.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量38.TabIndex = 156
        Me.Txt剂量38.Visible = false
        '
        'lbl克38
        '
        Me.lbl克38.AutoSize = true
        Me.lbl克38.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克38.Location = New System.Drawing.Point(484, 354)
        Me.lbl克38.Name = "lbl克38"
        Me.lbl克38.Size = New System.Drawing.Size(25, 16)
        Me.lbl克38.TabIndex = 155
        Me.lbl克38.Text = "克"
        Me.lbl克38.Visible = false
        '
        'Cbx药名38
        '
        Me.Cbx药名38.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名38.FormattingEnabled = true
        Me.Cbx药名38.Location = New System.Drawing.Point(327, 348)
        Me.Cbx药名38.Name = "Cbx药名38"
        Me.Cbx药名38.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名38.TabIndex = 154
        Me.Cbx药名38.Visible = false
        '
        'lbl药名38
        '
        Me.lbl药名38.AutoSize = true
        Me.lbl药名38.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名38.Location = New System.Drawing.Point(279, 353)
        Me.lbl药名38.Name = "lbl药名38"
        Me.lbl药名38.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名38.TabIndex = 38
        Me.lbl药名38.Text = "药名"
        Me.lbl药名38.Visible = false
        '
        'Txt剂量37
        '
        Me.Txt剂量37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量37.Location = New System.Drawing.Point(166, 348)
        Me.Txt剂量37.Name = "Txt剂量37"
        Me.Txt剂量37.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量37.TabIndex = 152
        Me.Txt剂量37.Visible = false
        '
        'lbl克37
        '
        Me.lbl克37.AutoSize = true
        Me.lbl克37.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克37.Location = New System.Drawing.Point(216, 352)
        Me.lbl克37.Name = "lbl克37"
        Me.lbl克37.Size = New System.Drawing.Size(25, 16)
        Me.lbl克37.TabIndex = 151
        Me.lbl克37.Text = "克"
        Me.lbl克37.Visible = false
        '
        'Cbx药名37
        '
        Me.Cbx药名37.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名37.FormattingEnabled = true
        Me.Cbx药名37.Location = New System.Drawing.Point(58, 347)
        Me.Cbx药名37.Name = "Cbx药名37"
        Me.Cbx药名37.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名37.TabIndex = 150
        Me.Cbx药名37.Visible = false
        '
        'lbl药名37
        '
        Me.lbl药名37.AutoSize = true
        Me.lbl药名37.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名37.Location = New System.Drawing.Point(10, 353)
        Me.lbl药名37.Name = "lbl药名37"
        Me.lbl药名37.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名37.TabIndex = 37
        Me.lbl药名37.Text = "药名"
        Me.lbl药名37.Visible = false
        '
        'Txt剂量36
        '
        Me.Txt剂量36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量36.Location = New System.Drawing.Point(959, 319)
        Me.Txt剂量36.Name = "Txt剂量36"
        Me.Txt剂量36.Size = New System.Drawing.Size(45, 23)
        Me.Txt剂量36.TabIndex = 148
        Me.Txt剂量36.Visible = false
        '
        'Cbx药名36
        '
        Me.Cbx药名36.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名36.FormattingEnabled = true
        Me.Cbx药名36.Location = New System.Drawing.Point(860, 319)
        Me.Cbx药名36.Name = "Cbx药名36"
        Me.Cbx药名36.Size = New System.Drawing.Size(93, 24)
        Me.Cbx药名36.TabIndex = 146
        Me.Cbx药名36.Visible = false
        '
        'lbl药名36
        '
        Me.lbl药名36.AutoSize = true
        Me.lbl药名36.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名36.Location = New System.Drawing.Point(812, 325)
        Me.lbl药名36.Name = "lbl药名36"
        Me.lbl药名36.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名36.TabIndex = 36
        Me.lbl药名36.Text = "药名"
        Me.lbl药名36.Visible = false
        '
        'Txt剂量35
        '
        Me.Txt剂量35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量35.Location = New System.Drawing.Point(703, 319)
        Me.Txt剂量35.Name = "Txt剂量35"
        Me.Txt剂量35.Size = New System.Drawing.Size(47, 23)
        Me.Txt剂量35.TabIndex = 144
        Me.Txt剂量35.Visible = false
        '
        'lbl克35
        '
        Me.lbl克35.AutoSize = true
        Me.lbl克35.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克35.Location = New System.Drawing.Point(756, 325)
        Me.lbl克35.Name = "lbl克35"
        Me.lbl克35.Size = New System.Drawing.Size(25, 16)
        Me.lbl克35.TabIndex = 143
        Me.lbl克35.Text = "克"
        Me.lbl克35.Visible = false
        '
        'Cbx药名35
        '
        Me.Cbx药名35.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名35.FormattingEnabled = true
        Me.Cbx药名35.Location = New System.Drawing.Point(601, 319)
        Me.Cbx药名35.Name = "Cbx药名35"
        Me.Cbx药名35.Size = New System.Drawing.Size(96, 24)
        Me.Cbx药名35.TabIndex = 142
        Me.Cbx药名35.Visible = false
        '
        'lbl药名35
        '
        Me.lbl药名35.AutoSize = true
        Me.lbl药名35.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名35.Location = New System.Drawing.Point(553, 324)
        Me.lbl药名35.Name = "lbl药名35"
        Me.lbl药名35.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名35.TabIndex = 35
        Me.lbl药名35.Text = "药名"
        Me.lbl药名35.Visible = false
        '
        'Txt剂量34
        '
        Me.Txt剂量34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量34.Location = New System.Drawing.Point(436, 319)
        Me.Txt剂量34.Name = "Txt剂量34"
        Me.Txt剂量34.Size = New System.Drawing.Size(42, 23)
        Me.Txt剂量34.TabIndex = 140
        Me.Txt剂量34.Visible = false
        '
        'lbl克34
        '
        Me.lbl克34.AutoSize = true
        Me.lbl克34.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克34.Location = New System.Drawing.Point(484, 324)
        Me.lbl克34.Name = "lbl克34"
        Me.lbl克34.Size = New System.Drawing.Size(25, 16)
        Me.lbl克34.TabIndex = 139
        Me.lbl克34.Text = "克"
        Me.lbl克34.Visible = false
        '
        'Cbx药名34
        '
        Me.Cbx药名34.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名34.FormattingEnabled = true
        Me.Cbx药名34.Location = New System.Drawing.Point(327, 318)
        Me.Cbx药名34.Name = "Cbx药名34"
        Me.Cbx药名34.Size = New System.Drawing.Size(103, 24)
        Me.Cbx药名34.TabIndex = 138
        Me.Cbx药名34.Visible = false
        '
        'lbl药名34
        '
        Me.lbl药名34.AutoSize = true
        Me.lbl药名34.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名34.Location = New System.Drawing.Point(279, 323)
        Me.lbl药名34.Name = "lbl药名34"
        Me.lbl药名34.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名34.TabIndex = 34
        Me.lbl药名34.Text = "药名"
        Me.lbl药名34.Visible = false
        '
        'Txt剂量33
        '
        Me.Txt剂量33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt剂量33.Location = New System.Drawing.Point(166, 318)
        Me.Txt剂量33.Name = "Txt剂量33"
        Me.Txt剂量33.Size = New System.Drawing.Size(44, 23)
        Me.Txt剂量33.TabIndex = 136
        Me.Txt剂量33.Visible = false
        '
        'lbl克33
        '
        Me.lbl克33.AutoSize = true
        Me.lbl克33.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl克33.Location = New System.Drawing.Point(216, 322)
        Me.lbl克33.Name = "lbl克33"
        Me.lbl克33.Size = New System.Drawing.Size(25, 16)
        Me.lbl克33.TabIndex = 135
        Me.lbl克33.Text = "克"
        Me.lbl克33.Visible = false
        '
        'Cbx药名33
        '
        Me.Cbx药名33.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cbx药名33.FormattingEnabled = true
        Me.Cbx药名33.Location = New System.Drawing.Point(58, 317)
        Me.Cbx药名33.Name = "Cbx药名33"
        Me.Cbx药名33.Size = New System.Drawing.Size(102, 24)
        Me.Cbx药名33.TabIndex = 134
        Me.Cbx药名33.Visible = false
        '
        'lbl药名33
        '
        Me.lbl药名33.AutoSize = true
        Me.lbl药名33.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药名33.Location = New System.Drawing.Point(10, 323)
        Me.lbl药名33.Name = "lbl药名33"
        Me.lbl药名33.Size = New System.Drawing.Size(42, 16)
        Me.lbl药名33.TabIndex = 33
        Me.lbl药名33.Text = "药名"
        Me.lbl药名33.Visible = false
        '
        'lbl药味数量
        '
        Me.lbl药味数量.AutoSize = true
        Me.lbl药味数量.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl药味数量.ForeColor = System.Drawing.Color.Red
        Me.lbl药味数量.Location = New System.Drawing.Point(57, 63)
        Me.lbl药味数量.Name = "lbl药味数量"
        Me.lbl药味数量.Size = New System.Drawing.Size(67, 14)
        Me.lbl药味数量.TabIndex = 245
        Me.lbl药味数量.Text = "药味数量"
        '
        'lbl姓名
        '
        Me.lbl姓名.AutoSize = true
        Me.lbl姓名.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl姓名.Location = New System.Drawing.Point(47, 21)
        Me.lbl姓名.Name = "lbl姓名"
        Me.lbl姓名.Size = New System.Drawing.Size(42, 16)
        Me.lbl姓名.TabIndex = 247
        Me.lbl姓名.Text = "姓名"
        '
        'Txt姓名
        '
        Me.Txt姓名.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt姓名.Location = New System.Drawing.Point(95, 18)
        Me.Txt姓名.Name = "Txt姓名"
        Me.Txt姓名.Size = New System.Drawing.Size(115, 23)
        Me.Txt姓名.TabIndex = 0
        '
        'Txt年龄
        '
        Me.Txt年龄.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt年龄.Location = New System.Drawing.Point(376, 20)
        Me.Txt年龄.Name = "Txt年龄"
        Me.Txt年龄.Size = New System.Drawing.Size(54, 23)
        Me.Txt年龄.TabIndex = 2
        '
        'lbl性别
        '
        Me.lbl性别.AutoSize = true
        Me.lbl性别.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl性别.Location = New System.Drawing.Point(217, 21)
        Me.lbl性别.Name = "lbl性别"
        Me.lbl性别.Size = New System.Drawing.Size(42, 16)
        Me.lbl性别.TabIndex = 250
        Me.lbl性别.Text = "性别"
        '
        'Cmb性别
        '
        Me.Cmb性别.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cmb性别.FormattingEnabled = true
        Me.Cmb性别.Items.AddRange(New Object() {"男", "女"})
        Me.Cmb性别.Location = New System.Drawing.Point(256, 18)
        Me.Cmb性别.Name = "Cmb性别"
        Me.Cmb性别.Size = New System.Drawing.Size(65, 24)
        Me.Cmb性别.TabIndex = 1
        '
        'lbl年龄
        '
        Me.lbl年龄.AutoSize = true
        Me.lbl年龄.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl年龄.Location = New System.Drawing.Point(330, 21)
        Me.lbl年龄.Name = "lbl年龄"
        Me.lbl年龄.Size = New System.Drawing.Size(42, 16)
        Me.lbl年龄.TabIndex = 252
        Me.lbl年龄.Text = "年龄"
        '
        'lbl岁
        '
        Me.lbl岁.AutoSize = true
        Me.lbl岁.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl岁.Location = New System.Drawing.Point(438, 21)
        Me.lbl岁.Name = "lbl岁"
        Me.lbl岁.Size = New System.Drawing.Size(25, 16)
        Me.lbl岁.TabIndex = 253
        Me.lbl岁.Text = "岁"
        '
        'Btn新建
        '
        Me.Btn新建.Location = New System.Drawing.Point(815, 40)
        Me.Btn新建.Name = "Btn新建"
        Me.Btn新建.Size = New System.Drawing.Size(75, 23)
        Me.Btn新建.TabIndex = 254
        Me.Btn新建.Text = "新建（&X)"
        Me.Btn新建.UseVisualStyleBackColor = true
        '
        'Btn打印预览
        '
        Me.Btn打印预览.Location = New System.Drawing.Point(916, 40)
        Me.Btn打印预览.Name = "Btn打印预览"
        Me.Btn打印预览.Size = New System.Drawing.Size(88, 23)
        Me.Btn打印预览.TabIndex = 255
        Me.Btn打印预览.Text = "打印预览（&Y)"
        Me.Btn打印预览.UseVisualStyleBackColor = true
        '
        'Prt_中药打印输出
        '
        '
        'Pdlg_中药打印预览
        '
        Me.Pdlg_中药打印预览.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.Pdlg_中药打印预览.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.Pdlg_中药打印预览.ClientSize = New System.Drawing.Size(400, 300)
        Me.Pdlg_中药打印预览.Document = Me.Prt_中药打印输出
        Me.Pdlg_中药打印预览.Enabled = true
        Me.Pdlg_中药打印预览.Icon = CType(resources.GetObject("Pdlg_中药打印预览.Icon"),System.Drawing.Icon)
        Me.Pdlg_中药打印预览.Name = "Pdlg_中药打印预览"
        Me.Pdlg_中药打印预览.Visible = false
        '
        'psd打印纸类
        '
        Me.psd打印纸类.Document = Me.Prt_中药打印输出
        Me.psd打印纸类.ShowHelp = true
        '
        'Cmb共剂
        '
        Me.Cmb共剂.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Cmb共剂.FormattingEnabled = true
        Me.Cmb共剂.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.Cmb共剂.Location = New System.Drawing.Point(87, 528)
        Me.Cmb共剂.Name = "Cmb共剂"
        Me.Cmb共剂.Size = New System.Drawing.Size(73, 27)
        Me.Cmb共剂.TabIndex = 256
        '
        'Lbl共
        '
        Me.Lbl共.AutoSize = true
        Me.Lbl共.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Lbl共.Location = New System.Drawing.Point(59, 529)
        Me.Lbl共.Name = "Lbl共"
        Me.Lbl共.Size = New System.Drawing.Size(29, 19)
        Me.Lbl共.TabIndex = 257
        Me.Lbl共.Text = "共"
        '
        'Lbl剂
        '
        Me.Lbl剂.AutoSize = true
        Me.Lbl剂.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Lbl剂.Location = New System.Drawing.Point(166, 530)
        Me.Lbl剂.Name = "Lbl剂"
        Me.Lbl剂.Size = New System.Drawing.Size(29, 19)
        Me.Lbl剂.TabIndex = 258
        Me.Lbl剂.Text = "剂"
        '
        'lbl备注
        '
        Me.lbl备注.AutoSize = true
        Me.lbl备注.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.lbl备注.Location = New System.Drawing.Point(272, 531)
        Me.lbl备注.Name = "lbl备注"
        Me.lbl备注.Size = New System.Drawing.Size(49, 19)
        Me.lbl备注.TabIndex = 259
        Me.lbl备注.Text = "备注"
        '
        'rtb主治
        '
        Me.rtb主治.Location = New System.Drawing.Point(58, 563)
        Me.rtb主治.Name = "rtb主治"
        Me.rtb主治.Size = New System.Drawing.Size(513, 96)
        Me.rtb主治.TabIndex = 261
        Me.rtb主治.Text = ""
        '
        'Txt备注
        '
        Me.Txt备注.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt备注.Location = New System.Drawing.Point(327, 528)
        Me.Txt备注.Name = "Txt备注"
        Me.Txt备注.Size = New System.Drawing.Size(696, 29)
        Me.Txt备注.TabIndex = 262
        '
        'lbl主治
        '
        Me.lbl主治.Location = New System.Drawing.Point(26, 575)
        Me.lbl主治.Name = "lbl主治"
        Me.lbl主治.Size = New System.Drawing.Size(31, 36)
        Me.lbl主治.TabIndex = 263
        Me.lbl主治.Text = "主治      用途"
        '
        'lbl剂量注意
        '
        Me.lbl剂量注意.Location = New System.Drawing.Point(620, 575)
        Me.lbl剂量注意.Name = "lbl剂量注意"
        Me.lbl剂量注意.Size = New System.Drawing.Size(33, 46)
        Me.lbl剂量注意.TabIndex = 264
        Me.lbl剂量注意.Text = "剂量     注意"
        '
        'rbt剂量
        '
        Me.rbt剂量.Location = New System.Drawing.Point(650, 563)
        Me.rbt剂量.Name = "rbt剂量"
        Me.rbt剂量.Size = New System.Drawing.Size(364, 96)
        Me.rbt剂量.TabIndex = 265
        Me.rbt剂量.Text = ""
        '
        'Txt克4
        '
        Me.Txt克4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克4.Location = New System.Drawing.Point(1010, 82)
        Me.Txt克4.Name = "Txt克4"
        Me.Txt克4.Size = New System.Drawing.Size(27, 26)
        Me.Txt克4.TabIndex = 266
        Me.Txt克4.Text = "克"
        '
        'Txt克8
        '
        Me.Txt克8.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克8.Location = New System.Drawing.Point(1010, 113)
        Me.Txt克8.Name = "Txt克8"
        Me.Txt克8.Size = New System.Drawing.Size(27, 26)
        Me.Txt克8.TabIndex = 268
        Me.Txt克8.Text = "克"
        '
        'Txt克12
        '
        Me.Txt克12.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克12.Location = New System.Drawing.Point(1010, 143)
        Me.Txt克12.Name = "Txt克12"
        Me.Txt克12.Size = New System.Drawing.Size(27, 26)
        Me.Txt克12.TabIndex = 269
        Me.Txt克12.Text = "克"
        '
        'Txt克16
        '
        Me.Txt克16.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克16.Location = New System.Drawing.Point(1010, 172)
        Me.Txt克16.Name = "Txt克16"
        Me.Txt克16.Size = New System.Drawing.Size(27, 26)
        Me.Txt克16.TabIndex = 270
        Me.Txt克16.Text = "克"
        Me.Txt克16.Visible = false
        '
        'Txt克20
        '
        Me.Txt克20.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克20.Location = New System.Drawing.Point(1010, 203)
        Me.Txt克20.Name = "Txt克20"
        Me.Txt克20.Size = New System.Drawing.Size(27, 26)
        Me.Txt克20.TabIndex = 271
        Me.Txt克20.Text = "克"
        Me.Txt克20.Visible = false
        '
        'Txt克36
        '
        Me.Txt克36.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克36.Location = New System.Drawing.Point(1010, 322)
        Me.Txt克36.Name = "Txt克36"
        Me.Txt克36.Size = New System.Drawing.Size(27, 26)
        Me.Txt克36.TabIndex = 272
        Me.Txt克36.Text = "克"
        Me.Txt克36.Visible = false
        '
        'Txt克32
        '
        Me.Txt克32.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克32.Location = New System.Drawing.Point(1010, 292)
        Me.Txt克32.Name = "Txt克32"
        Me.Txt克32.Size = New System.Drawing.Size(27, 26)
        Me.Txt克32.TabIndex = 273
        Me.Txt克32.Text = "克"
        Me.Txt克32.Visible = false
        '
        'Txt克40
        '
        Me.Txt克40.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克40.Location = New System.Drawing.Point(1010, 351)
        Me.Txt克40.Name = "Txt克40"
        Me.Txt克40.Size = New System.Drawing.Size(27, 26)
        Me.Txt克40.TabIndex = 274
        Me.Txt克40.Text = "克"
        Me.Txt克40.Visible = false
        '
        'Txt克44
        '
        Me.Txt克44.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克44.Location = New System.Drawing.Point(1010, 381)
        Me.Txt克44.Name = "Txt克44"
        Me.Txt克44.Size = New System.Drawing.Size(27, 26)
        Me.Txt克44.TabIndex = 275
        Me.Txt克44.Text = "克"
        Me.Txt克44.Visible = false
        '
        'Txt克24
        '
        Me.Txt克24.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克24.Location = New System.Drawing.Point(1010, 232)
        Me.Txt克24.Name = "Txt克24"
        Me.Txt克24.Size = New System.Drawing.Size(27, 26)
        Me.Txt克24.TabIndex = 276
        Me.Txt克24.Text = "克"
        Me.Txt克24.Visible = false
        '
        'Txt克28
        '
        Me.Txt克28.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克28.Location = New System.Drawing.Point(1010, 262)
        Me.Txt克28.Name = "Txt克28"
        Me.Txt克28.Size = New System.Drawing.Size(27, 26)
        Me.Txt克28.TabIndex = 277
        Me.Txt克28.Text = "克"
        Me.Txt克28.Visible = false
        '
        'Txt克60
        '
        Me.Txt克60.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克60.Location = New System.Drawing.Point(1010, 498)
        Me.Txt克60.Name = "Txt克60"
        Me.Txt克60.Size = New System.Drawing.Size(27, 26)
        Me.Txt克60.TabIndex = 278
        Me.Txt克60.Text = "克"
        Me.Txt克60.Visible = false
        '
        'Txt克56
        '
        Me.Txt克56.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克56.Location = New System.Drawing.Point(1010, 468)
        Me.Txt克56.Name = "Txt克56"
        Me.Txt克56.Size = New System.Drawing.Size(27, 26)
        Me.Txt克56.TabIndex = 279
        Me.Txt克56.Text = "克"
        Me.Txt克56.Visible = false
        '
        'Txt克52
        '
        Me.Txt克52.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克52.Location = New System.Drawing.Point(1010, 440)
        Me.Txt克52.Name = "Txt克52"
        Me.Txt克52.Size = New System.Drawing.Size(27, 26)
        Me.Txt克52.TabIndex = 280
        Me.Txt克52.Text = "克"
        Me.Txt克52.Visible = false
        '
        'Txt克48
        '
        Me.Txt克48.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Txt克48.Location = New System.Drawing.Point(1010, 411)
        Me.Txt克48.Name = "Txt克48"
        Me.Txt克48.Size = New System.Drawing.Size(27, 26)
        Me.Txt克48.TabIndex = 281
        Me.Txt克48.Text = "克"
        Me.Txt克48.Visible = false
        '
        'Frm中药处方
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = true
        Me.ClientSize = New System.Drawing.Size(1045, 707)
        Me.Controls.Add(Me.Txt克48)
        Me.Controls.Add(Me.Txt克52)
        Me.Controls.Add(Me.Txt克56)
        Me.Controls.Add(Me.Txt克60)
        Me.Controls.Add(Me.Txt克28)
        Me.Controls.Add(Me.Txt克24)
        Me.Controls.Add(Me.Txt克44)
        Me.Controls.Add(Me.Txt克40)
        Me.Controls.Add(Me.Txt克32)
        Me.Controls.Add(Me.Txt克36)
        Me.Controls.Add(Me.Txt克20)
        Me.Controls.Add(Me.Txt克16)
        Me.Controls.Add(Me.Txt克12)
        Me.Controls.Add(Me.Txt克8)
        Me.Controls.Add(Me.Txt克4)
        Me.Controls.Add(Me.rbt剂量)
        Me.Controls.Add(Me.lbl剂量注意)
        Me.Controls.Add(Me.lbl主治)
        Me.Controls.Add(Me.Txt备注)
        Me.Controls.Add(Me.rtb主治)
        Me.Controls.Add(Me.lbl备注)
        Me.Controls.Add(Me.Lbl剂)
        Me.Controls.Add(Me.Lbl共)
        Me.Controls.Add(Me.Cmb共剂)
        Me.Controls.Add(Me.Btn打印预览)
        Me.Controls.Add(Me.Btn新建)
        Me.Controls.Add(Me.lbl岁)
        Me.Controls.Add(Me.lbl年龄)
        Me.Controls.Add(Me.Cmb性别)
        Me.Controls.Add(Me.lbl性别)
        Me.Controls.Add(Me.Txt年龄)
        Me.Controls.Add(Me.Txt姓名)
        Me.Controls.Add(Me.lbl姓名)
        Me.Controls.Add(Me.lbl药味数量)
        Me.Controls.Add(Me.Txt剂量60)
        Me.Controls.Add(Me.Cbx药名60)
        Me.Controls.Add(Me.lbl药名60)
        Me.Controls.Add(Me.Txt剂量59)
        Me.Controls.Add(Me.lbl克59)
        Me.Controls.Add(Me.Cbx药名59)
        Me.Controls.Add(Me.lbl药名59)
        Me.Controls.Add(Me.Txt剂量58)
        Me.Controls.Add(Me.lbl克58)
        Me.Controls.Add(Me.Cbx药名58)
        Me.Controls.Add(Me.lbl药名58)
        Me.Controls.Add(Me.Txt剂量57)
        Me.Controls.Add(Me.lbl克57)
        Me.Controls.Add(Me.Cbx药名57)
        Me.Controls.Add(Me.lbl药名57)
        Me.Controls.Add(Me.Txt剂量56)
        Me.Controls.Add(Me.Cbx药名56)
        Me.Controls.Add(Me.lbl药名56)
        Me.Controls.Add(Me.Txt剂量55)
        Me.Controls.Add(Me.lbl克55)
        Me.Controls.Add(Me.Cbx药名55)
        Me.Controls.Add(Me.lbl药名55)
        Me.Controls.Add(Me.Txt剂量54)
        Me.Controls.Add(Me.lbl克54)
        Me.Controls.Add(Me.Cbx药名54)
        Me.Controls.Add(Me.lbl药名54)
        Me.Controls.Add(Me.Txt剂量53)
        Me.Controls.Add(Me.lbl克53)
        Me.Controls.Add(Me.Cbx药名53)
        Me.Controls.Add(Me.lbl药名53)
        Me.Controls.Add(Me.Txt剂量52)
        Me.Controls.Add(Me.Cbx药名52)
        Me.Controls.Add(Me.lbl药名52)
        Me.Controls.Add(Me.Txt剂量51)
        Me.Controls.Add(Me.lbl克51)
        Me.Controls.Add(Me.Cbx药名51)
        Me.Controls.Add(Me.lbl药名51)
        Me.Controls.Add(Me.Txt剂量50)
        Me.Controls.Add(Me.lbl克50)
        Me.Controls.Add(Me.Cbx药名50)
        Me.Controls.Add(Me.lbl药名50)
        Me.Controls.Add(Me.Txt剂量49)
        Me.Controls.Add(Me.lbl克49)
        Me.Controls.Add(Me.Cbx药名49)
        Me.Controls.Add(Me.lbl药名49)
        Me.Controls.Add(Me.Txt剂量48)
        Me.Controls.Add(Me.Cbx药名48)
        Me.Controls.Add(Me.lbl药名48)
        Me.Controls.Add(Me.Txt剂量47)
        Me.Controls.Add(Me.lbl克47)
        Me.Controls.Add(Me.Cbx药名47)
        Me.Controls.Add(Me.lbl药名47)
        Me.Controls.Add(Me.Txt剂量46)
        Me.Controls.Add(Me.lbl克46)
        Me.Controls.Add(Me.Cbx药名46)
        Me.Controls.Add(Me.lbl药名46)
        Me.Controls.Add(Me.Txt剂量45)
        Me.Controls.Add(Me.lbl克45)
        Me.Controls.Add(Me.Cbx药名45)
        Me.Controls.Add(Me.lbl药名45)
        Me.Controls.Add(Me.Txt剂量44)
        Me.Controls.Add(Me.Cbx药名44)
        Me.Controls.Add(Me.lbl药名44)
        Me.Controls.Add(Me.Txt剂量43)
        Me.Controls.Add(Me.lbl克43)
        Me.Controls.Add(Me.Cbx药名43)
        Me.Controls.Add(Me.lbl药名43)
        Me.Controls.Add(Me.Txt剂量42)
        Me.Controls.Add(Me.lbl克42)
        Me.Controls.Add(Me.Cbx药名42)
        Me.Controls.Add(Me.lbl药名42)
        Me.Controls.Add(Me.Txt剂量41)
        Me.Controls.Add(Me.lbl克41)
        Me.Controls.Add(Me.Cbx药名41)
        Me.Controls.Add(Me.lbl药名41)
        Me.Controls.Add(Me.Txt剂量40)
        Me.Controls.Add(Me.Cbx药名40)
        Me.Controls.Add(Me.lbl药名40)
        Me.Controls.Add(Me.Txt剂量39)
        Me.Controls.Add(Me.lbl克39)
        Me.Controls.Add(Me.Cbx药名39)
        Me.Controls.Add(Me.lbl药名39)
        Me.Controls.Add(Me.Txt剂量38)
        Me.Controls.Add(Me.lbl克38)
        Me.Controls.Add(Me.Cbx药名38)
        Me.Controls.Add(Me.lbl药名38)
        Me.Controls.Add(Me.Txt剂量37)
        Me.Controls.Add(Me.lbl克37)
        Me.Controls.Add(Me.Cbx药名37)
        Me.Controls.Add(Me.lbl药名37)
        Me.Controls.Add(Me.Txt剂量36)
        Me.Controls.Add(Me.Cbx药名36)
        Me.Controls.Add(Me.lbl药名36)
        Me.Controls.Add(Me.Txt剂量35)
        Me.Controls.Add(Me.lbl克35)
        Me.Controls.Add(Me.Cbx药名35)
        Me.Controls.Add(Me.lbl药名35)
        Me.Controls.Add(Me.Txt剂量34)
        Me.Controls.Add(Me.lbl克34)
        Me.Controls.Add(Me.Cbx药名34)
        Me.Controls.Add(Me.lbl药名34)
        Me.Controls.Add(Me.Txt剂量33)
        Me.Controls.Add(Me.lbl克33)
        Me.Controls.Add(Me.Cbx药名33)
        Me.Controls.Add(Me.lbl药名33)
        Me.Controls.Add(Me.Txt剂量32)
        Me.Controls.Add(Me.Cbx药名32)
        Me.Controls.Add(Me.lbl药名32)
        Me.Controls.Add(Me.Txt剂量31)
        Me.Controls.Add(Me.lbl克31)
        Me.Controls.Add(Me.Cbx药名31)
        Me.Controls.Add(Me.lbl药名31)
        Me.Controls.Add(Me.Txt剂量30)
        Me.Controls.Add(Me.lbl克30)
        Me.Controls.Add(Me.Cbx药名30)
        Me.Controls.Add(Me.lbl药名30)
        Me.Controls.Add(Me.Txt剂量29)
        Me.Controls.Add(Me.lbl克29)
        Me.Controls.Add(Me.Cbx药名29)
        Me.Controls.Add(Me.lbl药名29)
        Me.Controls.Add(Me.Txt剂量28)
        Me.Controls.Add(Me.Cbx药名28)
        Me.Controls.Add(Me.lbl药名28)
        Me.Controls.Add(Me.Txt剂量27)
        Me.Controls.Add(Me.lbl克27)
        Me.Controls.Add(Me.Cbx药名27)
        Me.Controls.Add(Me.lbl药名27)
        Me.Controls.Add(Me.Txt剂量26)
        Me.Controls.Add(Me.lbl克26)
        Me.Controls.Add(Me.Cbx药名26)
        Me.Controls.Add(Me.lbl药名26)
        Me.Controls.Add(Me.Txt剂量25)
        Me.Controls.Add(Me.lbl克25)
        Me.Controls.Add(Me.Cbx药名25)
        Me.Controls.Add(Me.lbl药名25)
        Me.Controls.Add(Me.Txt剂量24)
        Me.Controls.Add(Me.Cbx药名24)
        Me.Controls.Add(Me.lbl药名24)
        Me.Controls.Add(Me.Txt剂量23)
        Me.Controls.Add(Me.lbl克23)
        Me.Controls.Add(Me.Cbx药名23)
        Me.Controls.Add(Me.lbl药名23)
        Me.Controls.Add(Me.Txt剂量22)
        Me.Controls.Add(Me.lbl克22)
        Me.Controls.Add(Me.Cbx药名22)
        Me.Controls.Add(Me.lbl药名22)
        Me.Controls.Add(Me.Txt剂量21)
        Me.Controls.Add(Me.lbl克21)
        Me.Controls.Add(Me.Cbx药名21)
        Me.Controls.Add(Me.lbl药名21)
        Me.Controls.Add(Me.Txt剂量20)
        Me.Controls.Add(Me.Cbx药名20)
        Me.Controls.Add(Me.lbl药名20)
        Me.Controls.Add(Me.Txt剂量19)
        Me.Controls.Add(Me.lbl克19)
        Me.Controls.Add(Me.Cbx药名19)
        Me.Controls.Add(Me.lbl药名19)
        Me.Controls.Add(Me.Txt剂量18)
        Me.Controls.Add(Me.lbl克18)
        Me.Controls.Add(Me.Cbx药名18)
        Me.Controls.Add(Me.lbl药名18)
        Me.Controls.Add(Me.Txt剂量17)
        Me.Controls.Add(Me.lbl克17)
        Me.Controls.Add(Me.Cbx药名17)
        Me.Controls.Add(Me.lbl药名17)
        Me.Controls.Add(Me.Txt剂量16)
        Me.Controls.Add(Me.Cbx药名16)
        Me.Controls.Add(Me.lbl药名16)
        Me.Controls.Add(Me.Txt剂量15)
        Me.Controls.Add(Me.lbl克15)
        Me.Controls.Add(Me.Cbx药名15)
        Me.Controls.Add(Me.lbl药名15)
        Me.Controls.Add(Me.Txt剂量14)
        Me.Controls.Add(Me.lbl克14)
        Me.Controls.Add(Me.Cbx药名14)
        Me.Controls.Add(Me.lbl药名14)
        Me.Controls.Add(Me.Txt剂量13)
        Me.Controls.Add(Me.lbl克13)
        Me.Controls.Add(Me.Cbx药名13)
        Me.Controls.Add(Me.lbl药名13)
        Me.Controls.Add(Me.Txt剂量12)
        Me.Controls.Add(Me.Cbx药名12)
        Me.Controls.Add(Me.lbl药名12)
        Me.Controls.Add(Me.Txt剂量11)
        Me.Controls.Add(Me.lbl克11)
        Me.Controls.Add(Me.Cbx药名11)
        Me.Controls.Add(Me.lbl药名11)
        Me.Controls.Add(Me.Txt剂量10)
        Me.Controls.Add(Me.lbl克10)
        Me.Controls.Add(Me.Cbx药名10)
        Me.Controls.Add(Me.lbl药名10)
        Me.Controls.Add(Me.Txt剂量9)
        Me.Controls.Add(Me.lbl克9)
        Me.Controls.Add(Me.Cbx药名9)
        Me.Controls.Add(Me.lbl药名9)
        Me.Controls.Add(Me.Txt剂量8)
        Me.Controls.Add(Me.Cbx药名8)
        Me.Controls.Add(Me.lbl药名8)
        Me.Controls.Add(Me.Txt剂量7)
        Me.Controls.Add(Me.lbl克7)
        Me.Controls.Add(Me.Cbx药名7)
        Me.Controls.Add(Me.lbl药名7)
        Me.Controls.Add(Me.Txt剂量6)
        Me.Controls.Add(Me.lbl克6)
        Me.Controls.Add(Me.Cbx药名6)
        Me.Controls.Add(Me.lbl药名6)
        Me.Controls.Add(Me.Txt剂量5)
        Me.Controls.Add(Me.lbl克5)
        Me.Controls.Add(Me.Cbx药名5)
        Me.Controls.Add(Me.lbl药名5)
        Me.Controls.Add(Me.Txt剂量4)
        Me.Controls.Add(Me.Cbx药名4)
        Me.Controls.Add(Me.lbl药名4)
        Me.Controls.Add(Me.Txt剂量3)
        Me.Controls.Add(Me.lbl克3)
        Me.Controls.Add(Me.Cbx药名3)
        Me.Controls.Add(Me.lbl药名3)
        Me.Controls.Add(Me.Txt剂量2)
        Me.Controls.Add(Me.lbl克2)
        Me.Controls.Add(Me.Cbx药名2)
        Me.Controls.Add(Me.lbl药名2)
        Me.Controls.Add(Me.Txt剂量1)
        Me.Controls.Add(Me.lbl克1)
        Me.Controls.Add(Me.Cbx药名1)
        Me.Controls.Add(Me.lbl药名1)
        Me.Name = "Frm中药处方"
        Me.Text = "中药处方"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
