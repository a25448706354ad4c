<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm解剖图片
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm解剖图片))
        Me.But上一幅 = New System.Windows.Forms.Button()
        Me.Lst文件名 = New System.Windows.Forms.ListBox()
        Me.But下一幅 = New System.Windows.Forms.Button()
        Me.PictureBoxt_图片 = New System.Windows.Forms.PictureBox()
        Me.But图片模式 = New System.Windows.Forms.Button()
        Me.Lbl文件名 = New System.Windows.Forms.Label()
        Me.Lbl图片模式 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.PictureBoxt_图片, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'But上一幅
        '
        Me.But上一幅.AutoSize = True
        Me.But上一幅.BackColor = System.Drawing.SystemColors.Control
        Me.But上一幅.BackgroundImage = CType(resources.GetObject("But上一幅.BackgroundImage"), System.Drawing.Image)
        Me.But上一幅.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But上一幅.Location = New System.Drawing.Point(1149, 548)
        Me.But上一幅.Name = "But上一幅"
        Me.But上一幅.Size = New System.Drawing.Size(93, 23)
        Me.But上一幅.TabIndex = 0
        Me.But上一幅.Text = "上一幅（&S）"
        Me.But上一幅.UseVisualStyleBackColor = False
        '
        'Lst文件名
        '
        Me.Lst文件名.Font = New System.Drawing.Font("宋体", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lst文件名.FormattingEnabled = True
        Me.Lst文件名.ItemHeight = 15
        Me.Lst文件名.Location = New System.Drawing.Point(1121, 1)
        Me.Lst文件名.Name = "Lst文件名"
        Me.Lst文件名.Size = New System.Drawing.Size(151, 514)
        Me.Lst文件名.TabIndex = 1
        '
        'But下一幅
        '
        Me.But下一幅.AutoSize = True
        Me.But下一幅.BackColor = System.Drawing.SystemColors.Control
        Me.But下一幅.BackgroundImage = CType(resources.GetObject("But下一幅.BackgroundImage"), System.Drawing.Image)
        Me.But下一幅.Location = New System.Drawing.Point(1149, 595)
        Me.But下一幅.Name = "But下一幅"
        Me.But下一幅.Size = New System.Drawing.Size(93, 23)
        Me.But下一幅.TabIndex = 2
        Me.But下一幅.Text = "下一幅（&X）"
        Me.But下一幅.UseVisualStyleBackColor = False
        '
        'PictureBoxt_图片
        '
        Me.PictureBoxt_图片.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxt_图片.Name = "PictureBoxt_图片"
        Me.PictureBoxt_图片.Size = New System.Drawing.Size(1113, 674)
        Me.PictureBoxt_图片.TabIndex = 4
        Me.PictureBoxt_图片.TabStop = False
        '
        'But图片模式
        '
        Me.But图片模式.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.But图片模式.AutoSize = True
        Me.But图片模式.BackColor = System.Drawing.SystemColors.Control
        Me.But图片模式.BackgroundImage = CType(resources.GetObject("But图片模式.BackgroundImage"), System.Drawing.Image)
        Me.But图片模式.Location = New System.Drawing.Point(1149, 640)
        Me.But图片模式.Name = "But图片模式"
        Me.But图片模式.Size = New System.Drawing.Size(93, 23)
        Me.But图片模式.TabIndex = 5
        Me.But图片模式.Text = "图片模式（&M）"
        Me.But图片模式.UseVisualStyleBackColor = False
        '
        'Lbl文件名
        '
        Me.Lbl文件名.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lbl文件名.AutoSize = True
        Me.Lbl文件名.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl文件名.Location = New System.Drawing.Point(46, 678)
        Me.Lbl文件名.Name = "Lbl文件名"
        Me.Lbl文件名.Size = New System.Drawing.Size(0, 12)
        Me.Lbl文件名.TabIndex = 6
        '
        'Lbl图片模式
        '
        Me.Lbl图片模式.AutoSize = True
        Me.Lbl图片模式.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl图片模式.ForeColor = System.Drawing.Color.Red
        Me.Lbl图片模式.Location = New System.Drawing.Point(1167, 676)
        Me.Lbl图片模式.Name = "Lbl图片模式"
        Me.Lbl图片模式.Size = New System.Drawing.Size(63, 14)
        Me.Lbl图片模式.TabIndex = 7
        Me.Lbl图片模式.Text = "原始图片"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.AutoUpgradeEnabled = False
        Me.OpenFileDialog1.RestoreDirectory = True
        Me.OpenFileDialog1.ShowHelp = True
        Me.OpenFileDialog1.Title = "aaaaa"
        '
        'Frm解剖图片
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(1276, 709)
        Me.Controls.Add(Me.Lbl图片模式)
        Me.Controls.Add(Me.Lbl文件名)
        Me.Controls.Add(Me.But图片模式)
        Me.Controls.Add(Me.PictureBoxt_图片)
        Me.Controls.Add(Me.But下一幅)
        Me.Controls.Add(Me.Lst文件名)
        Me.Controls.Add(Me.But上一幅)
        Me.Name = "Frm解剖图片"
        Me.Text = "解剖图片"
        CType(Me.PictureBoxt_图片, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents But上一幅 As Button
    Friend WithEvents Lst文件名 As ListBox
    Friend WithEvents But下一幅 As Button
    Friend WithEvents PictureBoxt_图片 As PictureBox
    Friend WithEvents But图片模式 As Button
    Friend WithEvents Lbl文件名 As Label
    Friend WithEvents Lbl图片模式 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
