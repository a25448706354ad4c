<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm路径密码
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label说明1 = New System.Windows.Forms.Label()
        Me.TextBox密码 = New System.Windows.Forms.TextBox()
        Me.Label说明2 = New System.Windows.Forms.Label()
        Me.Btn确定 = New System.Windows.Forms.Button()
        Me.Btn取消 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label说明1
        '
        Me.Label说明1.BackColor = System.Drawing.Color.Transparent
        Me.Label说明1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label说明1.Location = New System.Drawing.Point(36, 19)
        Me.Label说明1.Name = "Label说明1"
        Me.Label说明1.Size = New System.Drawing.Size(322, 50)
        Me.Label说明1.TabIndex = 0
        Me.Label说明1.Text = "因为数据库路径设置不正确，可能使程序频繁报错；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "为限制随意修改，打开设置窗体需要输入密码。"
        Me.Label说明1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox密码
        '
        Me.TextBox密码.Location = New System.Drawing.Point(63, 115)
        Me.TextBox密码.Name = "TextBox密码"
        Me.TextBox密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox密码.Size = New System.Drawing.Size(146, 21)
        Me.TextBox密码.TabIndex = 1
        '
        'Label说明2
        '
        Me.Label说明2.AutoSize = True
        Me.Label说明2.BackColor = System.Drawing.Color.Transparent
        Me.Label说明2.Location = New System.Drawing.Point(36, 87)
        Me.Label说明2.Name = "Label说明2"
        Me.Label说明2.Size = New System.Drawing.Size(215, 12)
        Me.Label说明2.TabIndex = 2
        Me.Label说明2.Text = "请输入管理员（Administrator）密码："
        '
        'Btn确定
        '
        Me.Btn确定.BackColor = System.Drawing.Color.Transparent
        Me.Btn确定.Location = New System.Drawing.Point(134, 174)
        Me.Btn确定.Name = "Btn确定"
        Me.Btn确定.Size = New System.Drawing.Size(75, 23)
        Me.Btn确定.TabIndex = 3
        Me.Btn确定.Text = "确定"
        Me.Btn确定.UseVisualStyleBackColor = False
        '
        'Btn取消
        '
        Me.Btn取消.BackColor = System.Drawing.Color.Transparent
        Me.Btn取消.Location = New System.Drawing.Point(231, 174)
        Me.Btn取消.Name = "Btn取消"
        Me.Btn取消.Size = New System.Drawing.Size(75, 23)
        Me.Btn取消.TabIndex = 4
        Me.Btn取消.Text = "取消"
        Me.Btn取消.UseVisualStyleBackColor = False
        '
        'Frm路径密码
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(378, 209)
        Me.Controls.Add(Me.Btn取消)
        Me.Controls.Add(Me.Btn确定)
        Me.Controls.Add(Me.Label说明2)
        Me.Controls.Add(Me.TextBox密码)
        Me.Controls.Add(Me.Label说明1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm路径密码"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "打开数据库路径设置！"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label说明1 As System.Windows.Forms.Label
    Friend WithEvents TextBox密码 As System.Windows.Forms.TextBox
    Friend WithEvents Label说明2 As System.Windows.Forms.Label
    Friend WithEvents Btn确定 As System.Windows.Forms.Button
    Friend WithEvents Btn取消 As System.Windows.Forms.Button
End Class
