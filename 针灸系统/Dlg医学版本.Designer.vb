<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg医学版本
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Group_版本 = New System.Windows.Forms.GroupBox()
        Me.Lbl正在使用 = New System.Windows.Forms.Label()
        Me.Lbl说明 = New System.Windows.Forms.Label()
        Me.Lst版本 = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Group_版本.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 320)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "取消"
        '
        'Group_版本
        '
        Me.Group_版本.Controls.Add(Me.Lbl正在使用)
        Me.Group_版本.Controls.Add(Me.Lbl说明)
        Me.Group_版本.Controls.Add(Me.Lst版本)
        Me.Group_版本.Location = New System.Drawing.Point(12, 12)
        Me.Group_版本.Name = "Group_版本"
        Me.Group_版本.Size = New System.Drawing.Size(398, 279)
        Me.Group_版本.TabIndex = 1
        Me.Group_版本.TabStop = False
        Me.Group_版本.Text = "可用医学版本和说明"
        '
        'Lbl正在使用
        '
        Me.Lbl正在使用.AutoSize = True
        Me.Lbl正在使用.Location = New System.Drawing.Point(37, 244)
        Me.Lbl正在使用.Name = "Lbl正在使用"
        Me.Lbl正在使用.Size = New System.Drawing.Size(11, 12)
        Me.Lbl正在使用.TabIndex = 4
        Me.Lbl正在使用.Text = "L"
        '
        'Lbl说明
        '
        Me.Lbl说明.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl说明.Location = New System.Drawing.Point(39, 136)
        Me.Lbl说明.Name = "Lbl说明"
        Me.Lbl说明.Size = New System.Drawing.Size(324, 85)
        Me.Lbl说明.TabIndex = 3
        '
        'Lst版本
        '
        Me.Lst版本.FormattingEnabled = True
        Me.Lst版本.ItemHeight = 12
        Me.Lst版本.Location = New System.Drawing.Point(39, 42)
        Me.Lst版本.Name = "Lst版本"
        Me.Lst版本.Size = New System.Drawing.Size(276, 64)
        Me.Lst版本.TabIndex = 2
        '
        'Dlg医学版本
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 358)
        Me.Controls.Add(Me.Group_版本)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg医学版本"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "医学版本"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Group_版本.ResumeLayout(False)
        Me.Group_版本.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Group_版本 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl说明 As System.Windows.Forms.Label
    Friend WithEvents Lst版本 As System.Windows.Forms.ListBox
    Friend WithEvents Lbl正在使用 As System.Windows.Forms.Label

End Class
