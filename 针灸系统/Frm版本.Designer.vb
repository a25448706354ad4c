<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm版本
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
        Me.Lbl版本 = New System.Windows.Forms.Label()
        Me.Btn著作权 = New System.Windows.Forms.Button()
        Me.Btn数据库路径 = New System.Windows.Forms.Button()
        Me.Btn口令登录 = New System.Windows.Forms.Button()
        Me.Btn管理员 = New System.Windows.Forms.Button()
        Me.Btn关闭 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl版本
        '
        Me.Lbl版本.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl版本.Location = New System.Drawing.Point(12, 12)
        Me.Lbl版本.Name = "Lbl版本"
        Me.Lbl版本.Size = New System.Drawing.Size(410, 190)
        Me.Lbl版本.TabIndex = 0
        '
        'Btn著作权
        '
        Me.Btn著作权.Location = New System.Drawing.Point(12, 215)
        Me.Btn著作权.Name = "Btn著作权"
        Me.Btn著作权.Size = New System.Drawing.Size(95, 23)
        Me.Btn著作权.TabIndex = 1
        Me.Btn著作权.Text = "著作权证书"
        '
        'Btn数据库路径
        '
        Me.Btn数据库路径.Location = New System.Drawing.Point(117, 215)
        Me.Btn数据库路径.Name = "Btn数据库路径"
        Me.Btn数据库路径.Size = New System.Drawing.Size(95, 23)
        Me.Btn数据库路径.TabIndex = 2
        Me.Btn数据库路径.Tag = "0"
        Me.Btn数据库路径.Text = "数据库路径设置"
        '
        'Btn口令登录
        '
        Me.Btn口令登录.Location = New System.Drawing.Point(222, 215)
        Me.Btn口令登录.Name = "Btn口令登录"
        Me.Btn口令登录.Size = New System.Drawing.Size(95, 23)
        Me.Btn口令登录.TabIndex = 3
        Me.Btn口令登录.Tag = "1"
        Me.Btn口令登录.Text = "改为口令登录"
        '
        'Btn管理员
        '
        Me.Btn管理员.Location = New System.Drawing.Point(327, 215)
        Me.Btn管理员.Name = "Btn管理员"
        Me.Btn管理员.Size = New System.Drawing.Size(95, 23)
        Me.Btn管理员.TabIndex = 4
        Me.Btn管理员.Tag = "2"
        Me.Btn管理员.Text = "管理员密码"
        '
        'Btn关闭
        '
        Me.Btn关闭.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn关闭.Location = New System.Drawing.Point(347, 250)
        Me.Btn关闭.Name = "Btn关闭"
        Me.Btn关闭.Size = New System.Drawing.Size(75, 23)
        Me.Btn关闭.TabIndex = 5
        Me.Btn关闭.Text = "关闭"
        '
        'Frm版本
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn关闭
        Me.ClientSize = New System.Drawing.Size(434, 285)
        Me.Controls.Add(Me.Btn关闭)
        Me.Controls.Add(Me.Btn管理员)
        Me.Controls.Add(Me.Btn口令登录)
        Me.Controls.Add(Me.Btn数据库路径)
        Me.Controls.Add(Me.Btn著作权)
        Me.Controls.Add(Me.Lbl版本)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm版本"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "关于软件"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl版本 As System.Windows.Forms.Label
    Friend WithEvents Btn著作权 As System.Windows.Forms.Button
    Friend WithEvents Btn数据库路径 As System.Windows.Forms.Button
    Friend WithEvents Btn口令登录 As System.Windows.Forms.Button
    Friend WithEvents Btn管理员 As System.Windows.Forms.Button
    Friend WithEvents Btn关闭 As System.Windows.Forms.Button
End Class
