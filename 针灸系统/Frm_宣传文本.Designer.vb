<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_宣传文本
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
        Me.But保存 = New System.Windows.Forms.Button()
        Me.But取消 = New System.Windows.Forms.Button()
        Me.Lbl宣传 = New System.Windows.Forms.Label()
        Me.Txt宣传 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'But保存
        '
        Me.But保存.Location = New System.Drawing.Point(243, 238)
        Me.But保存.Name = "But保存"
        Me.But保存.Size = New System.Drawing.Size(75, 23)
        Me.But保存.TabIndex = 0
        Me.But保存.Text = "保存（&B）"
        Me.But保存.UseVisualStyleBackColor = True
        '
        'But取消
        '
        Me.But取消.Location = New System.Drawing.Point(345, 238)
        Me.But取消.Name = "But取消"
        Me.But取消.Size = New System.Drawing.Size(75, 23)
        Me.But取消.TabIndex = 1
        Me.But取消.Text = "取消（&Q)"
        Me.But取消.UseVisualStyleBackColor = True
        '
        'Lbl宣传
        '
        Me.Lbl宣传.AutoSize = True
        Me.Lbl宣传.Location = New System.Drawing.Point(33, 23)
        Me.Lbl宣传.Name = "Lbl宣传"
        Me.Lbl宣传.Size = New System.Drawing.Size(407, 12)
        Me.Lbl宣传.TabIndex = 2
        Me.Lbl宣传.Text = " 该录入文本（简明扼要）、在打印时可能会显示作为宣传科室或其它需要。"
        '
        'Txt宣传
        '
        Me.Txt宣传.AllowDrop = True
        Me.Txt宣传.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt宣传.Location = New System.Drawing.Point(35, 48)
        Me.Txt宣传.Multiline = True
        Me.Txt宣传.Name = "Txt宣传"
        Me.Txt宣传.Size = New System.Drawing.Size(411, 160)
        Me.Txt宣传.TabIndex = 3
        '
        'Frm_宣传文本
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 273)
        Me.Controls.Add(Me.Txt宣传)
        Me.Controls.Add(Me.Lbl宣传)
        Me.Controls.Add(Me.But取消)
        Me.Controls.Add(Me.But保存)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_宣传文本"
        Me.Text = "宣传文本录入"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents But保存 As System.Windows.Forms.Button
    Friend WithEvents But取消 As System.Windows.Forms.Button
    Friend WithEvents Lbl宣传 As System.Windows.Forms.Label
    Friend WithEvents Txt宣传 As System.Windows.Forms.TextBox
End Class
