<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm数据库位置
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
        Me.rbt默认 = New System.Windows.Forms.RadioButton()
        Me.rbt自定义位置 = New System.Windows.Forms.RadioButton()
        Me.Txt自定义位置 = New System.Windows.Forms.TextBox()
        Me.btn测试 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn取消 = New System.Windows.Forms.Button()
        Me.Lbl自定义说明2 = New System.Windows.Forms.Label()
        Me.数据库备份FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button数据库备份 = New System.Windows.Forms.Button()
        Me.TextBox备份数据库 = New System.Windows.Forms.TextBox()
        Me.Label备份数据库 = New System.Windows.Forms.Label()
        Me.Button测试 = New System.Windows.Forms.Button()
        Me.Label数据库密码 = New System.Windows.Forms.Label()
        Me.TextBox数据库密码 = New System.Windows.Forms.TextBox()
        Me.Label当前 = New System.Windows.Forms.Label()
        Me.Button字符 = New System.Windows.Forms.Button()
        Me.TextBox设置连接语句 = New System.Windows.Forms.TextBox()
        Me.rbt修改连接 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button修改连接测试 = New System.Windows.Forms.Button()
        Me.Lbl自定义说明1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label当前使用数据库 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbt默认
        '
        Me.rbt默认.AutoSize = True
        Me.rbt默认.Location = New System.Drawing.Point(15, 24)
        Me.rbt默认.Name = "rbt默认"
        Me.rbt默认.Size = New System.Drawing.Size(143, 16)
        Me.rbt默认.TabIndex = 0
        Me.rbt默认.TabStop = True
        Me.rbt默认.Text = "默认Access数据库位置"
        Me.rbt默认.UseVisualStyleBackColor = True
        '
        'rbt自定义位置
        '
        Me.rbt自定义位置.AutoSize = True
        Me.rbt自定义位置.Location = New System.Drawing.Point(15, 46)
        Me.rbt自定义位置.Name = "rbt自定义位置"
        Me.rbt自定义位置.Size = New System.Drawing.Size(155, 16)
        Me.rbt自定义位置.TabIndex = 1
        Me.rbt自定义位置.TabStop = True
        Me.rbt自定义位置.Text = "自定义Access数据库位置"
        Me.rbt自定义位置.UseVisualStyleBackColor = True
        '
        'Txt自定义位置
        '
        Me.Txt自定义位置.Location = New System.Drawing.Point(21, 143)
        Me.Txt自定义位置.Name = "Txt自定义位置"
        Me.Txt自定义位置.Size = New System.Drawing.Size(435, 21)
        Me.Txt自定义位置.TabIndex = 2
        '
        'btn测试
        '
        Me.btn测试.Location = New System.Drawing.Point(315, 186)
        Me.btn测试.Name = "btn测试"
        Me.btn测试.Size = New System.Drawing.Size(142, 23)
        Me.btn测试.TabIndex = 3
        Me.btn测试.Text = "自定义Access位置测试"
        Me.btn测试.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(282, 594)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(77, 23)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Text = "保存(&B)"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn取消
        '
        Me.btn取消.Location = New System.Drawing.Point(392, 594)
        Me.btn取消.Name = "btn取消"
        Me.btn取消.Size = New System.Drawing.Size(77, 23)
        Me.btn取消.TabIndex = 5
        Me.btn取消.Text = "取消（&C）"
        Me.btn取消.UseVisualStyleBackColor = True
        '
        'Lbl自定义说明2
        '
        Me.Lbl自定义说明2.AutoSize = True
        Me.Lbl自定义说明2.Location = New System.Drawing.Point(34, 128)
        Me.Lbl自定义说明2.Name = "Lbl自定义说明2"
        Me.Lbl自定义说明2.Size = New System.Drawing.Size(359, 12)
        Me.Lbl自定义说明2.TabIndex = 7
        Me.Lbl自定义说明2.Text = "\\192.168.7.186\针灸数据库、 C:\Users\Administrator\Desktop"
        '
        'Button数据库备份
        '
        Me.Button数据库备份.Location = New System.Drawing.Point(304, 43)
        Me.Button数据库备份.Name = "Button数据库备份"
        Me.Button数据库备份.Size = New System.Drawing.Size(167, 23)
        Me.Button数据库备份.TabIndex = 9
        Me.Button数据库备份.Text = "选择备份数据库存储文件夹"
        Me.Button数据库备份.UseVisualStyleBackColor = True
        '
        'TextBox备份数据库
        '
        Me.TextBox备份数据库.Location = New System.Drawing.Point(12, 43)
        Me.TextBox备份数据库.Name = "TextBox备份数据库"
        Me.TextBox备份数据库.Size = New System.Drawing.Size(286, 21)
        Me.TextBox备份数据库.TabIndex = 10
        '
        'Label备份数据库
        '
        Me.Label备份数据库.AutoSize = True
        Me.Label备份数据库.Location = New System.Drawing.Point(13, 28)
        Me.Label备份数据库.Name = "Label备份数据库"
        Me.Label备份数据库.Size = New System.Drawing.Size(179, 12)
        Me.Label备份数据库.TabIndex = 11
        Me.Label备份数据库.Text = "备份数据库路径(为空不作备份）"
        '
        'Button测试
        '
        Me.Button测试.Location = New System.Drawing.Point(304, 81)
        Me.Button测试.Name = "Button测试"
        Me.Button测试.Size = New System.Drawing.Size(132, 23)
        Me.Button测试.TabIndex = 12
        Me.Button测试.Text = "备份数据库路径测试"
        Me.Button测试.UseVisualStyleBackColor = True
        '
        'Label数据库密码
        '
        Me.Label数据库密码.AutoSize = True
        Me.Label数据库密码.Location = New System.Drawing.Point(19, 173)
        Me.Label数据库密码.Name = "Label数据库密码"
        Me.Label数据库密码.Size = New System.Drawing.Size(233, 12)
        Me.Label数据库密码.TabIndex = 13
        Me.Label数据库密码.Text = "Access数据库密码（数据库默认：无密码）"
        '
        'TextBox数据库密码
        '
        Me.TextBox数据库密码.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox数据库密码.AllowDrop = True
        Me.TextBox数据库密码.Location = New System.Drawing.Point(21, 188)
        Me.TextBox数据库密码.Name = "TextBox数据库密码"
        Me.TextBox数据库密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox数据库密码.Size = New System.Drawing.Size(242, 21)
        Me.TextBox数据库密码.TabIndex = 14
        '
        'Label当前
        '
        Me.Label当前.AutoSize = True
        Me.Label当前.Enabled = False
        Me.Label当前.Location = New System.Drawing.Point(19, 234)
        Me.Label当前.Name = "Label当前"
        Me.Label当前.Size = New System.Drawing.Size(347, 12)
        Me.Label当前.TabIndex = 15
        Me.Label当前.Text = "设置数据库连接语句（System.Data.OleDb.OleDbConnection）："
        '
        'Button字符
        '
        Me.Button字符.Font = New System.Drawing.Font("宋体", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button字符.Location = New System.Drawing.Point(270, 188)
        Me.Button字符.Name = "Button字符"
        Me.Button字符.Size = New System.Drawing.Size(14, 21)
        Me.Button字符.TabIndex = 17
        Me.Button字符.Text = "▼"
        Me.Button字符.UseVisualStyleBackColor = True
        '
        'TextBox设置连接语句
        '
        Me.TextBox设置连接语句.Enabled = False
        Me.TextBox设置连接语句.Location = New System.Drawing.Point(22, 249)
        Me.TextBox设置连接语句.Multiline = True
        Me.TextBox设置连接语句.Name = "TextBox设置连接语句"
        Me.TextBox设置连接语句.Size = New System.Drawing.Size(441, 57)
        Me.TextBox设置连接语句.TabIndex = 19
        '
        'rbt修改连接
        '
        Me.rbt修改连接.AutoSize = True
        Me.rbt修改连接.Location = New System.Drawing.Point(15, 68)
        Me.rbt修改连接.Name = "rbt修改连接"
        Me.rbt修改连接.Size = New System.Drawing.Size(215, 16)
        Me.rbt修改连接.TabIndex = 20
        Me.rbt修改连接.TabStop = True
        Me.rbt修改连接.Text = "数据库连接语句（其他数据库接口）"
        Me.rbt修改连接.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button修改连接测试)
        Me.GroupBox1.Controls.Add(Me.TextBox数据库密码)
        Me.GroupBox1.Controls.Add(Me.rbt修改连接)
        Me.GroupBox1.Controls.Add(Me.rbt默认)
        Me.GroupBox1.Controls.Add(Me.TextBox设置连接语句)
        Me.GroupBox1.Controls.Add(Me.rbt自定义位置)
        Me.GroupBox1.Controls.Add(Me.Button字符)
        Me.GroupBox1.Controls.Add(Me.Txt自定义位置)
        Me.GroupBox1.Controls.Add(Me.Label当前)
        Me.GroupBox1.Controls.Add(Me.btn测试)
        Me.GroupBox1.Controls.Add(Me.Lbl自定义说明1)
        Me.GroupBox1.Controls.Add(Me.Label数据库密码)
        Me.GroupBox1.Controls.Add(Me.Lbl自定义说明2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 341)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据库"
        '
        'Button修改连接测试
        '
        Me.Button修改连接测试.Enabled = False
        Me.Button修改连接测试.Location = New System.Drawing.Point(354, 312)
        Me.Button修改连接测试.Name = "Button修改连接测试"
        Me.Button修改连接测试.Size = New System.Drawing.Size(102, 23)
        Me.Button修改连接测试.TabIndex = 21
        Me.Button修改连接测试.Text = "连接语句测试"
        Me.Button修改连接测试.UseVisualStyleBackColor = True
        '
        'Lbl自定义说明1
        '
        Me.Lbl自定义说明1.AutoSize = True
        Me.Lbl自定义说明1.Location = New System.Drawing.Point(20, 110)
        Me.Lbl自定义说明1.Name = "Lbl自定义说明1"
        Me.Lbl自定义说明1.Size = New System.Drawing.Size(293, 12)
        Me.Lbl自定义说明1.TabIndex = 6
        Me.Lbl自定义说明1.Text = "设置自定义Access数据库位置，请输入完整路径  如："
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.TextBox备份数据库)
        Me.GroupBox2.Controls.Add(Me.Button数据库备份)
        Me.GroupBox2.Controls.Add(Me.Button测试)
        Me.GroupBox2.Controls.Add(Me.Label备份数据库)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 373)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 119)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "备份"
        '
        'Label当前使用数据库
        '
        Me.Label当前使用数据库.Location = New System.Drawing.Point(22, 510)
        Me.Label当前使用数据库.Name = "Label当前使用数据库"
        Me.Label当前使用数据库.Size = New System.Drawing.Size(478, 62)
        Me.Label当前使用数据库.TabIndex = 23
        '
        'Frm数据库位置
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 644)
        Me.Controls.Add(Me.Label当前使用数据库)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn取消)
        Me.Controls.Add(Me.btn保存)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm数据库位置"
        Me.Text = "数据库位置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbt默认 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt自定义位置 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt自定义位置 As System.Windows.Forms.TextBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn取消 As System.Windows.Forms.Button
    Friend WithEvents Lbl自定义说明2 As System.Windows.Forms.Label
    Friend WithEvents btn测试 As System.Windows.Forms.Button
    Friend WithEvents Button数据库备份 As System.Windows.Forms.Button
    Public WithEvents 数据库备份FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TextBox备份数据库 As System.Windows.Forms.TextBox
    Friend WithEvents Label备份数据库 As System.Windows.Forms.Label
    Friend WithEvents Button测试 As System.Windows.Forms.Button
    Friend WithEvents Label数据库密码 As System.Windows.Forms.Label
    Friend WithEvents TextBox数据库密码 As System.Windows.Forms.TextBox
    Friend WithEvents Label当前 As System.Windows.Forms.Label
    Friend WithEvents Button字符 As System.Windows.Forms.Button
    Friend WithEvents TextBox设置连接语句 As System.Windows.Forms.TextBox
    Friend WithEvents rbt修改连接 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button修改连接测试 As System.Windows.Forms.Button
    Friend WithEvents Label当前使用数据库 As System.Windows.Forms.Label
    Friend WithEvents Lbl自定义说明1 As System.Windows.Forms.Label
End Class
