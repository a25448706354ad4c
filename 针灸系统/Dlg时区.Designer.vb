<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg时区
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
        Me.Group_时区 = New System.Windows.Forms.GroupBox()
        Me.Lbl当前 = New System.Windows.Forms.Label()
        Me.Cmb省 = New System.Windows.Forms.ComboBox()
        Me.Cmb地市 = New System.Windows.Forms.ComboBox()
        Me.Cmb县镇 = New System.Windows.Forms.ComboBox()
        Me.Lbl医院名称 = New System.Windows.Forms.Label()
        Me.Txt医院名称 = New System.Windows.Forms.TextBox()
        Me.Lbl小标题 = New System.Windows.Forms.Label()
        Me.Txt小标题 = New System.Windows.Forms.TextBox()
        Me.Lbl字号 = New System.Windows.Forms.Label()
        Me.Nud字号 = New System.Windows.Forms.NumericUpDown()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Group_时区.SuspendLayout()
        CType(Me.Nud字号, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Group_时区
        '
        Me.Group_时区.Controls.Add(Me.Lbl当前)
        Me.Group_时区.Controls.Add(Me.Cmb省)
        Me.Group_时区.Controls.Add(Me.Cmb地市)
        Me.Group_时区.Controls.Add(Me.Cmb县镇)
        Me.Group_时区.Location = New System.Drawing.Point(12, 12)
        Me.Group_时区.Name = "Group_时区"
        Me.Group_时区.Size = New System.Drawing.Size(398, 90)
        Me.Group_时区.TabIndex = 0
        Me.Group_时区.TabStop = False
        Me.Group_时区.Text = "时区（省、地市、县市区）"
        '
        'Lbl当前
        '
        Me.Lbl当前.AutoSize = True
        Me.Lbl当前.Location = New System.Drawing.Point(15, 60)
        Me.Lbl当前.Name = "Lbl当前"
        Me.Lbl当前.TabIndex = 3
        '
        'Cmb省
        '
        Me.Cmb省.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb省.Location = New System.Drawing.Point(15, 25)
        Me.Cmb省.Name = "Cmb省"
        Me.Cmb省.Size = New System.Drawing.Size(110, 20)
        Me.Cmb省.TabIndex = 0
        '
        'Cmb地市
        '
        Me.Cmb地市.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb地市.Location = New System.Drawing.Point(140, 25)
        Me.Cmb地市.Name = "Cmb地市"
        Me.Cmb地市.Size = New System.Drawing.Size(110, 20)
        Me.Cmb地市.TabIndex = 1
        '
        'Cmb县镇
        '
        Me.Cmb县镇.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb县镇.Location = New System.Drawing.Point(265, 25)
        Me.Cmb县镇.Name = "Cmb县镇"
        Me.Cmb县镇.Size = New System.Drawing.Size(110, 20)
        Me.Cmb县镇.TabIndex = 2
        '
        'Lbl医院名称
        '
        Me.Lbl医院名称.AutoSize = True
        Me.Lbl医院名称.Location = New System.Drawing.Point(27, 120)
        Me.Lbl医院名称.Name = "Lbl医院名称"
        Me.Lbl医院名称.TabIndex = 1
        Me.Lbl医院名称.Text = "医院名称："
        '
        'Txt医院名称
        '
        Me.Txt医院名称.Location = New System.Drawing.Point(100, 117)
        Me.Txt医院名称.Name = "Txt医院名称"
        Me.Txt医院名称.Size = New System.Drawing.Size(287, 21)
        Me.Txt医院名称.TabIndex = 2
        '
        'Lbl小标题
        '
        Me.Lbl小标题.AutoSize = True
        Me.Lbl小标题.Location = New System.Drawing.Point(27, 153)
        Me.Lbl小标题.Name = "Lbl小标题"
        Me.Lbl小标题.TabIndex = 3
        Me.Lbl小标题.Text = "小标题："
        '
        'Txt小标题
        '
        Me.Txt小标题.Location = New System.Drawing.Point(100, 150)
        Me.Txt小标题.Name = "Txt小标题"
        Me.Txt小标题.Size = New System.Drawing.Size(287, 21)
        Me.Txt小标题.TabIndex = 4
        '
        'Lbl字号
        '
        Me.Lbl字号.AutoSize = True
        Me.Lbl字号.Location = New System.Drawing.Point(27, 186)
        Me.Lbl字号.Name = "Lbl字号"
        Me.Lbl字号.TabIndex = 5
        Me.Lbl字号.Text = "字号："
        '
        'Nud字号
        '
        Me.Nud字号.Location = New System.Drawing.Point(100, 183)
        Me.Nud字号.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.Nud字号.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.Nud字号.Name = "Nud字号"
        Me.Nud字号.Size = New System.Drawing.Size(60, 21)
        Me.Nud字号.TabIndex = 6
        Me.Nud字号.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(262, 225)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(340, 225)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "取消"
        '
        'Dlg时区
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(422, 262)
        Me.Controls.Add(Me.Group_时区)
        Me.Controls.Add(Me.Lbl医院名称)
        Me.Controls.Add(Me.Txt医院名称)
        Me.Controls.Add(Me.Lbl小标题)
        Me.Controls.Add(Me.Txt小标题)
        Me.Controls.Add(Me.Lbl字号)
        Me.Controls.Add(Me.Nud字号)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg时区"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "医院名称 时区"
        Me.Group_时区.ResumeLayout(False)
        Me.Group_时区.PerformLayout()
        CType(Me.Nud字号, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Group_时区 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl当前 As System.Windows.Forms.Label
    Friend WithEvents Cmb省 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb地市 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb县镇 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl医院名称 As System.Windows.Forms.Label
    Friend WithEvents Txt医院名称 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl小标题 As System.Windows.Forms.Label
    Friend WithEvents Txt小标题 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl字号 As System.Windows.Forms.Label
    Friend WithEvents Nud字号 As System.Windows.Forms.NumericUpDown
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
