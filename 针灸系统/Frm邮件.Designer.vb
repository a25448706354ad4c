<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm邮件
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
        Me.lbl说明 = New System.Windows.Forms.Label()
        Me.Lbl建议 = New System.Windows.Forms.Label()
        Me.tbx建议 = New System.Windows.Forms.TextBox()
        Me.Btn发送 = New System.Windows.Forms.Button()
        Me.Btn不发送 = New System.Windows.Forms.Button()
        Me.Rdb满意 = New System.Windows.Forms.RadioButton()
        Me.rdb一般 = New System.Windows.Forms.RadioButton()
        Me.Rdb不满意 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'lbl说明
        '
        Me.lbl说明.AutoSize = True
        Me.lbl说明.Location = New System.Drawing.Point(70, 21)
        Me.lbl说明.Name = "lbl说明"
        Me.lbl说明.Size = New System.Drawing.Size(473, 12)
        Me.lbl说明.TabIndex = 0
        Me.lbl说明.Text = "希望你对软件做个评价，我们将发出一份电子邮件，仅对调查和使用（错误）作出评估。"
        '
        'Lbl建议
        '
        Me.Lbl建议.AutoSize = True
        Me.Lbl建议.Location = New System.Drawing.Point(70, 161)
        Me.Lbl建议.Name = "Lbl建议"
        Me.Lbl建议.Size = New System.Drawing.Size(29, 12)
        Me.Lbl建议.TabIndex = 4
        Me.Lbl建议.Text = "建议"
        '
        'tbx建议
        '
        Me.tbx建议.Location = New System.Drawing.Point(107, 178)
        Me.tbx建议.Multiline = True
        Me.tbx建议.Name = "tbx建议"
        Me.tbx建议.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.tbx建议.Size = New System.Drawing.Size(427, 77)
        Me.tbx建议.TabIndex = 5
        '
        'Btn发送
        '
        Me.Btn发送.Location = New System.Drawing.Point(326, 286)
        Me.Btn发送.Name = "Btn发送"
        Me.Btn发送.Size = New System.Drawing.Size(75, 23)
        Me.Btn发送.TabIndex = 6
        Me.Btn发送.Text = "发送"
        Me.Btn发送.UseVisualStyleBackColor = True
        '
        'Btn不发送
        '
        Me.Btn不发送.Location = New System.Drawing.Point(434, 286)
        Me.Btn不发送.Name = "Btn不发送"
        Me.Btn不发送.Size = New System.Drawing.Size(75, 23)
        Me.Btn不发送.TabIndex = 7
        Me.Btn不发送.Text = "不发送"
        Me.Btn不发送.UseVisualStyleBackColor = True
        '
        'Rdb满意
        '
        Me.Rdb满意.AutoSize = True
        Me.Rdb满意.Location = New System.Drawing.Point(107, 52)
        Me.Rdb满意.Name = "Rdb满意"
        Me.Rdb满意.Size = New System.Drawing.Size(47, 16)
        Me.Rdb满意.TabIndex = 8
        Me.Rdb满意.TabStop = True
        Me.Rdb满意.Text = "满意"
        Me.Rdb满意.UseVisualStyleBackColor = True
        '
        'rdb一般
        '
        Me.rdb一般.AutoSize = True
        Me.rdb一般.Location = New System.Drawing.Point(107, 83)
        Me.rdb一般.Name = "rdb一般"
        Me.rdb一般.Size = New System.Drawing.Size(47, 16)
        Me.rdb一般.TabIndex = 9
        Me.rdb一般.TabStop = True
        Me.rdb一般.Text = "一般"
        Me.rdb一般.UseVisualStyleBackColor = True
        '
        'Rdb不满意
        '
        Me.Rdb不满意.AutoSize = True
        Me.Rdb不满意.Location = New System.Drawing.Point(107, 115)
        Me.Rdb不满意.Name = "Rdb不满意"
        Me.Rdb不满意.Size = New System.Drawing.Size(59, 16)
        Me.Rdb不满意.TabIndex = 10
        Me.Rdb不满意.TabStop = True
        Me.Rdb不满意.Text = "不满意"
        Me.Rdb不满意.UseVisualStyleBackColor = True
        '
        'Frm邮件
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 332)
        Me.Controls.Add(Me.Rdb不满意)
        Me.Controls.Add(Me.rdb一般)
        Me.Controls.Add(Me.Rdb满意)
        Me.Controls.Add(Me.Btn不发送)
        Me.Controls.Add(Me.Btn发送)
        Me.Controls.Add(Me.tbx建议)
        Me.Controls.Add(Me.Lbl建议)
        Me.Controls.Add(Me.lbl说明)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm邮件"
        Me.Text = "发送邮件"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl说明 As System.Windows.Forms.Label
    Friend WithEvents Lbl建议 As System.Windows.Forms.Label
    Friend WithEvents tbx建议 As System.Windows.Forms.TextBox
    Friend WithEvents Btn发送 As System.Windows.Forms.Button
    Friend WithEvents Btn不发送 As System.Windows.Forms.Button
    Friend WithEvents Rdb满意 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb一般 As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb不满意 As System.Windows.Forms.RadioButton
End Class
