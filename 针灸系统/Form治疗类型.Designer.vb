<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form治疗类型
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
        Me.ComboBox名称 = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Button取消 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboBox名称
        '
        Me.ComboBox名称.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox名称.FormattingEnabled = True
        Me.ComboBox名称.Location = New System.Drawing.Point(26, 33)
        Me.ComboBox名称.Name = "ComboBox名称"
        Me.ComboBox名称.Size = New System.Drawing.Size(196, 24)
        Me.ComboBox名称.TabIndex = 0
        '
        'ButtonOK
        '
        Me.ButtonOK.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonOK.Location = New System.Drawing.Point(254, 35)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "确定（&O）"
        Me.ButtonOK.UseVisualStyleBackColor = False
        '
        'Button取消
        '
        Me.Button取消.BackColor = System.Drawing.SystemColors.Control
        Me.Button取消.Location = New System.Drawing.Point(254, 64)
        Me.Button取消.Name = "Button取消"
        Me.Button取消.Size = New System.Drawing.Size(75, 23)
        Me.Button取消.TabIndex = 2
        Me.Button取消.Text = "取消（C）"
        Me.Button取消.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "输入或者选择内容添加到打印标题中"
        '
        'Form治疗类型
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ClientSize = New System.Drawing.Size(357, 195)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button取消)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBox名称)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form治疗类型"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "治疗类型"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox名称 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Button取消 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
