<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg_打印页面内容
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl打印说明 = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Button_默认 = New System.Windows.Forms.Button()
        Me.GroupBox_病历处方资料 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_含诊断处方 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_含姓名精简 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_病历处方完整 = New System.Windows.Forms.RadioButton()
        Me.Lbl处方说明 = New System.Windows.Forms.Label()
        Me.CheckBox开穴 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_宣传文本 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_穴位定位参考 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_功能锻炼 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_疾病知识介绍 = New System.Windows.Forms.CheckBox()
        Me.GroupBox_打印 = New System.Windows.Forms.GroupBox()
        Me.CheckBox人体模特穴位 = New System.Windows.Forms.CheckBox()
        Me.Cbx弹出治疗类型 = New System.Windows.Forms.CheckBox()
        Me.CheckBox耳穴 = New System.Windows.Forms.CheckBox()
        Me.CheckBox操作 = New System.Windows.Forms.CheckBox()
        Me.CheckBox医嘱 = New System.Windows.Forms.CheckBox()
        Me.注意事项CheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox_诊断与鉴别诊断 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_子午流注 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CheckBox_穴位操作 = New System.Windows.Forms.CheckBox()
        Me.GroupBox_病历处方资料.SuspendLayout()
        Me.GroupBox_打印.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(208, 388)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(66, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(281, 388)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(66, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "取消"
        '
        'Lbl打印说明
        '
        Me.Lbl打印说明.ForeColor = System.Drawing.Color.Red
        Me.Lbl打印说明.Location = New System.Drawing.Point(26, -69)
        Me.Lbl打印说明.Name = "Lbl打印说明"
        Me.Lbl打印说明.Size = New System.Drawing.Size(167, 33)
        Me.Lbl打印说明.TabIndex = 23
        Me.Lbl打印说明.Text = "    在打印时将内容自动加载到页面上"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 427)
        Me.Splitter1.TabIndex = 26
        Me.Splitter1.TabStop = False
        '
        'Button_默认
        '
        Me.Button_默认.Location = New System.Drawing.Point(236, 157)
        Me.Button_默认.Name = "Button_默认"
        Me.Button_默认.Size = New System.Drawing.Size(75, 23)
        Me.Button_默认.TabIndex = 25
        Me.Button_默认.Text = "恢复默认"
        Me.Button_默认.UseVisualStyleBackColor = True
        '
        'GroupBox_病历处方资料
        '
        Me.GroupBox_病历处方资料.Controls.Add(Me.RadioButton_含诊断处方)
        Me.GroupBox_病历处方资料.Controls.Add(Me.RadioButton_含姓名精简)
        Me.GroupBox_病历处方资料.Controls.Add(Me.RadioButton_病历处方完整)
        Me.GroupBox_病历处方资料.Location = New System.Drawing.Point(213, 40)
        Me.GroupBox_病历处方资料.Name = "GroupBox_病历处方资料"
        Me.GroupBox_病历处方资料.Size = New System.Drawing.Size(134, 99)
        Me.GroupBox_病历处方资料.TabIndex = 29
        Me.GroupBox_病历处方资料.TabStop = False
        Me.GroupBox_病历处方资料.Text = "病历处方资料"
        '
        'RadioButton_含诊断处方
        '
        Me.RadioButton_含诊断处方.AutoSize = True
        Me.RadioButton_含诊断处方.Location = New System.Drawing.Point(15, 42)
        Me.RadioButton_含诊断处方.Name = "RadioButton_含诊断处方"
        Me.RadioButton_含诊断处方.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton_含诊断处方.TabIndex = 20
        Me.RadioButton_含诊断处方.TabStop = True
        Me.RadioButton_含诊断处方.Text = "含诊断处方"
        Me.RadioButton_含诊断处方.UseVisualStyleBackColor = True
        '
        'RadioButton_含姓名精简
        '
        Me.RadioButton_含姓名精简.AutoSize = True
        Me.RadioButton_含姓名精简.Location = New System.Drawing.Point(15, 20)
        Me.RadioButton_含姓名精简.Name = "RadioButton_含姓名精简"
        Me.RadioButton_含姓名精简.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton_含姓名精简.TabIndex = 21
        Me.RadioButton_含姓名精简.TabStop = True
        Me.RadioButton_含姓名精简.Text = "含姓名精简"
        Me.RadioButton_含姓名精简.UseVisualStyleBackColor = True
        '
        'RadioButton_病历处方完整
        '
        Me.RadioButton_病历处方完整.AutoSize = True
        Me.RadioButton_病历处方完整.Location = New System.Drawing.Point(15, 64)
        Me.RadioButton_病历处方完整.Name = "RadioButton_病历处方完整"
        Me.RadioButton_病历处方完整.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton_病历处方完整.TabIndex = 20
        Me.RadioButton_病历处方完整.TabStop = True
        Me.RadioButton_病历处方完整.Text = "病历处方完整"
        Me.RadioButton_病历处方完整.UseVisualStyleBackColor = True
        '
        'Lbl处方说明
        '
        Me.Lbl处方说明.ForeColor = System.Drawing.Color.Red
        Me.Lbl处方说明.Location = New System.Drawing.Point(237, -69)
        Me.Lbl处方说明.Name = "Lbl处方说明"
        Me.Lbl处方说明.Size = New System.Drawing.Size(172, 33)
        Me.Lbl处方说明.TabIndex = 24
        Me.Lbl处方说明.Text = "    在病历处方录入过程中自动加载的相关内容"
        '
        'CheckBox开穴
        '
        Me.CheckBox开穴.AutoSize = True
        Me.CheckBox开穴.Location = New System.Drawing.Point(38, 293)
        Me.CheckBox开穴.Name = "CheckBox开穴"
        Me.CheckBox开穴.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox开穴.TabIndex = 15
        Me.CheckBox开穴.Text = "子午流注开穴"
        Me.CheckBox开穴.UseVisualStyleBackColor = True
        '
        'CheckBox_宣传文本
        '
        Me.CheckBox_宣传文本.AutoSize = True
        Me.CheckBox_宣传文本.Location = New System.Drawing.Point(38, 271)
        Me.CheckBox_宣传文本.Name = "CheckBox_宣传文本"
        Me.CheckBox_宣传文本.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_宣传文本.TabIndex = 4
        Me.CheckBox_宣传文本.Text = "宣传文本"
        Me.CheckBox_宣传文本.UseVisualStyleBackColor = True
        '
        'CheckBox_穴位定位参考
        '
        Me.CheckBox_穴位定位参考.AutoSize = True
        Me.CheckBox_穴位定位参考.Location = New System.Drawing.Point(38, 180)
        Me.CheckBox_穴位定位参考.Name = "CheckBox_穴位定位参考"
        Me.CheckBox_穴位定位参考.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_穴位定位参考.TabIndex = 3
        Me.CheckBox_穴位定位参考.Text = "穴位定位参考"
        Me.CheckBox_穴位定位参考.UseVisualStyleBackColor = True
        '
        'CheckBox_功能锻炼
        '
        Me.CheckBox_功能锻炼.AutoSize = True
        Me.CheckBox_功能锻炼.Location = New System.Drawing.Point(38, 136)
        Me.CheckBox_功能锻炼.Name = "CheckBox_功能锻炼"
        Me.CheckBox_功能锻炼.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox_功能锻炼.TabIndex = 1
        Me.CheckBox_功能锻炼.Text = "指导性功能锻炼"
        Me.CheckBox_功能锻炼.UseVisualStyleBackColor = True
        '
        'CheckBox_疾病知识介绍
        '
        Me.CheckBox_疾病知识介绍.AutoSize = True
        Me.CheckBox_疾病知识介绍.Location = New System.Drawing.Point(38, 28)
        Me.CheckBox_疾病知识介绍.Name = "CheckBox_疾病知识介绍"
        Me.CheckBox_疾病知识介绍.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_疾病知识介绍.TabIndex = 0
        Me.CheckBox_疾病知识介绍.Text = "疾病知识介绍"
        Me.CheckBox_疾病知识介绍.UseVisualStyleBackColor = True
        '
        'GroupBox_打印
        '
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_穴位操作)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox人体模特穴位)
        Me.GroupBox_打印.Controls.Add(Me.Cbx弹出治疗类型)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox耳穴)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox操作)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox医嘱)
        Me.GroupBox_打印.Controls.Add(Me.注意事项CheckBox)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_诊断与鉴别诊断)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox开穴)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_宣传文本)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_穴位定位参考)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_子午流注)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_功能锻炼)
        Me.GroupBox_打印.Controls.Add(Me.CheckBox_疾病知识介绍)
        Me.GroupBox_打印.Location = New System.Drawing.Point(28, 12)
        Me.GroupBox_打印.Name = "GroupBox_打印"
        Me.GroupBox_打印.Size = New System.Drawing.Size(164, 346)
        Me.GroupBox_打印.TabIndex = 22
        Me.GroupBox_打印.TabStop = False
        Me.GroupBox_打印.Text = "可选打印内容"
        '
        'CheckBox人体模特穴位
        '
        Me.CheckBox人体模特穴位.AutoSize = True
        Me.CheckBox人体模特穴位.Location = New System.Drawing.Point(38, 246)
        Me.CheckBox人体模特穴位.Name = "CheckBox人体模特穴位"
        Me.CheckBox人体模特穴位.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox人体模特穴位.TabIndex = 30
        Me.CheckBox人体模特穴位.Text = "人体模特穴位"
        Me.CheckBox人体模特穴位.UseVisualStyleBackColor = True
        '
        'Cbx弹出治疗类型
        '
        Me.Cbx弹出治疗类型.AutoSize = True
        Me.Cbx弹出治疗类型.Location = New System.Drawing.Point(38, 315)
        Me.Cbx弹出治疗类型.Name = "Cbx弹出治疗类型"
        Me.Cbx弹出治疗类型.Size = New System.Drawing.Size(120, 16)
        Me.Cbx弹出治疗类型.TabIndex = 33
        Me.Cbx弹出治疗类型.Text = "打印弹出治疗类型"
        Me.Cbx弹出治疗类型.UseVisualStyleBackColor = True
        '
        'CheckBox耳穴
        '
        Me.CheckBox耳穴.AutoSize = True
        Me.CheckBox耳穴.Location = New System.Drawing.Point(38, 224)
        Me.CheckBox耳穴.Name = "CheckBox耳穴"
        Me.CheckBox耳穴.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox耳穴.TabIndex = 32
        Me.CheckBox耳穴.Text = "耳穴图片"
        Me.CheckBox耳穴.UseVisualStyleBackColor = True
        '
        'CheckBox操作
        '
        Me.CheckBox操作.AutoSize = True
        Me.CheckBox操作.Location = New System.Drawing.Point(38, 72)
        Me.CheckBox操作.Name = "CheckBox操作"
        Me.CheckBox操作.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox操作.TabIndex = 30
        Me.CheckBox操作.Text = "操作（流程）"
        Me.CheckBox操作.UseVisualStyleBackColor = True
        '
        'CheckBox医嘱
        '
        Me.CheckBox医嘱.AutoSize = True
        Me.CheckBox医嘱.Location = New System.Drawing.Point(38, 94)
        Me.CheckBox医嘱.Name = "CheckBox医嘱"
        Me.CheckBox医嘱.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox医嘱.TabIndex = 30
        Me.CheckBox医嘱.Text = "医嘱"
        Me.CheckBox医嘱.UseVisualStyleBackColor = True
        '
        '注意事项CheckBox
        '
        Me.注意事项CheckBox.AutoSize = True
        Me.注意事项CheckBox.Location = New System.Drawing.Point(38, 114)
        Me.注意事项CheckBox.Name = "注意事项CheckBox"
        Me.注意事项CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.注意事项CheckBox.TabIndex = 31
        Me.注意事项CheckBox.Text = "注意事项"
        Me.注意事项CheckBox.UseVisualStyleBackColor = True
        '
        'CheckBox_诊断与鉴别诊断
        '
        Me.CheckBox_诊断与鉴别诊断.AutoSize = True
        Me.CheckBox_诊断与鉴别诊断.Location = New System.Drawing.Point(38, 50)
        Me.CheckBox_诊断与鉴别诊断.Name = "CheckBox_诊断与鉴别诊断"
        Me.CheckBox_诊断与鉴别诊断.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox_诊断与鉴别诊断.TabIndex = 30
        Me.CheckBox_诊断与鉴别诊断.Text = "诊断与鉴别诊断"
        Me.CheckBox_诊断与鉴别诊断.UseVisualStyleBackColor = True
        '
        'CheckBox_子午流注
        '
        Me.CheckBox_子午流注.AutoSize = True
        Me.CheckBox_子午流注.Location = New System.Drawing.Point(38, 158)
        Me.CheckBox_子午流注.Name = "CheckBox_子午流注"
        Me.CheckBox_子午流注.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_子午流注.TabIndex = 2
        Me.CheckBox_子午流注.Text = "子午流注简介"
        Me.CheckBox_子午流注.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(76, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 21)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "取消"
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(3, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 21)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "确定"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(246, 488)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'CheckBox_穴位操作
        '
        Me.CheckBox_穴位操作.AutoSize = True
        Me.CheckBox_穴位操作.Location = New System.Drawing.Point(38, 202)
        Me.CheckBox_穴位操作.Name = "CheckBox_穴位操作"
        Me.CheckBox_穴位操作.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_穴位操作.TabIndex = 30
        Me.CheckBox_穴位操作.Text = "穴位操作"
        Me.CheckBox_穴位操作.UseVisualStyleBackColor = True
        '
        'Dlg_打印页面内容
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(380, 427)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Lbl打印说明)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Button_默认)
        Me.Controls.Add(Me.GroupBox_病历处方资料)
        Me.Controls.Add(Me.Lbl处方说明)
        Me.Controls.Add(Me.GroupBox_打印)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg_打印页面内容"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "打印页面内容"
        Me.GroupBox_病历处方资料.ResumeLayout(False)
        Me.GroupBox_病历处方资料.PerformLayout()
        Me.GroupBox_打印.ResumeLayout(False)
        Me.GroupBox_打印.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl打印说明 As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Button_默认 As System.Windows.Forms.Button
    Friend WithEvents GroupBox_病历处方资料 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_含诊断处方 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_含姓名精简 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_病历处方完整 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl处方说明 As System.Windows.Forms.Label
    Friend WithEvents CheckBox开穴 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_宣传文本 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_穴位定位参考 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_功能锻炼 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_疾病知识介绍 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_打印 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_子午流注 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox_诊断与鉴别诊断 As System.Windows.Forms.CheckBox
    Friend WithEvents 注意事项CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox医嘱 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox操作 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox耳穴 As System.Windows.Forms.CheckBox
    Friend WithEvents Cbx弹出治疗类型 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox人体模特穴位 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_穴位操作 As System.Windows.Forms.CheckBox
End Class
