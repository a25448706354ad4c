<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form登录口令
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
        Me.Label代码 = New System.Windows.Forms.Label()
        Me.Label口令 = New System.Windows.Forms.Label()
        Me.TextBox代码 = New System.Windows.Forms.TextBox()
        Me.TextBox口令 = New System.Windows.Forms.TextBox()
        Me.Button登录 = New System.Windows.Forms.Button()
        Me.Button取消 = New System.Windows.Forms.Button()
        Me.Label说明 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label代码
        '
        Me.Label代码.AutoSize = True
        Me.Label代码.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label代码.Location = New System.Drawing.Point(24, 46)
        Me.Label代码.Name = "Label代码"
        Me.Label代码.Size = New System.Drawing.Size(93, 16)
        Me.Label代码.TabIndex = 0
        Me.Label代码.Text = "用户代码："
        '
        'Label口令
        '
        Me.Label口令.AutoSize = True
        Me.Label口令.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label口令.Location = New System.Drawing.Point(24, 95)
        Me.Label口令.Name = "Label口令"
        Me.Label口令.Size = New System.Drawing.Size(93, 16)
        Me.Label口令.TabIndex = 1
        Me.Label口令.Text = "用户口令："
        '
        'TextBox代码
        '
        Me.TextBox代码.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox代码.Location = New System.Drawing.Point(113, 47)
        Me.TextBox代码.Name = "TextBox代码"
        Me.TextBox代码.Size = New System.Drawing.Size(121, 26)
        Me.TextBox代码.TabIndex = 2
        '
        'TextBox口令
        '
        Me.TextBox口令.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox口令.Location = New System.Drawing.Point(113, 90)
        Me.TextBox口令.Name = "TextBox口令"
        Me.TextBox口令.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox口令.Size = New System.Drawing.Size(121, 26)
        Me.TextBox口令.TabIndex = 0
        '
        'Button登录
        '
        Me.Button登录.Location = New System.Drawing.Point(173, 182)
        Me.Button登录.Name = "Button登录"
        Me.Button登录.Size = New System.Drawing.Size(75, 23)
        Me.Button登录.TabIndex = 4
        Me.Button登录.Text = "登录（&L)"
        Me.Button登录.UseVisualStyleBackColor = True
        '
        'Button取消
        '
        Me.Button取消.Location = New System.Drawing.Point(265, 182)
        Me.Button取消.Name = "Button取消"
        Me.Button取消.Size = New System.Drawing.Size(75, 23)
        Me.Button取消.TabIndex = 5
        Me.Button取消.Text = "退出（&C)"
        Me.Button取消.UseVisualStyleBackColor = True
        '
        'Label说明
        '
        Me.Label说明.AutoSize = True
        Me.Label说明.ForeColor = System.Drawing.Color.Red
        Me.Label说明.Location = New System.Drawing.Point(36, 150)
        Me.Label说明.Name = "Label说明"
        Me.Label说明.Size = New System.Drawing.Size(0, 12)
        Me.Label说明.TabIndex = 6
        '
        'Form登录口令
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(345, 211)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label说明)
        Me.Controls.Add(Me.Button取消)
        Me.Controls.Add(Me.Button登录)
        Me.Controls.Add(Me.TextBox口令)
        Me.Controls.Add(Me.TextBox代码)
        Me.Controls.Add(Me.Label口令)
        Me.Controls.Add(Me.Label代码)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form登录口令"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "针灸系统登录"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label代码 As System.Windows.Forms.Label
    Friend WithEvents Label口令 As System.Windows.Forms.Label
    Friend WithEvents TextBox代码 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox口令 As System.Windows.Forms.TextBox
    Friend WithEvents Button登录 As System.Windows.Forms.Button
    Friend WithEvents Button取消 As System.Windows.Forms.Button
    Friend WithEvents Label说明 As System.Windows.Forms.Label
End Class
