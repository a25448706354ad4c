<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_自定义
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
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox_打印 = New System.Windows.Forms.GroupBox()
        Me.CheckBox人体模特穴位 = New System.Windows.Forms.CheckBox()
        Me.Cbx弹出治疗类型 = New System.Windows.Forms.CheckBox()
        Me.CheckBox耳穴 = New System.Windows.Forms.CheckBox()
        Me.CheckBox操作 = New System.Windows.Forms.CheckBox()
        Me.CheckBox医嘱 = New System.Windows.Forms.CheckBox()
        Me.注意事项CheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox_诊断与鉴别诊断 = New System.Windows.Forms.CheckBox()
        Me.CheckBox开穴 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_宣传文本 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_穴位定位参考 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_子午流注 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_功能锻炼 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_疾病知识介绍 = New System.Windows.Forms.CheckBox()
        Me.GroupBox_处方 = New System.Windows.Forms.GroupBox()
        Me.CheckBox医嘱参考 = New System.Windows.Forms.CheckBox()
        Me.CheckBox操作参考 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_医嘱生成 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_操作生成 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_处方穴位参考 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_诊断参考 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_其他治疗参考 = New System.Windows.Forms.CheckBox()
        Me.Lbl打印说明 = New System.Windows.Forms.Label()
        Me.Lbl处方说明 = New System.Windows.Forms.Label()
        Me.Button_默认 = New System.Windows.Forms.Button()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Cmb高度比例 = New System.Windows.Forms.ComboBox()
        Me.Lbl比例说明 = New System.Windows.Forms.Label()
        Me.Cmb宽度比例 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl高度比例 = New System.Windows.Forms.Label()
        Me.lbl宽度比例 = New System.Windows.Forms.Label()
        Me.GroupBox_病历处方资料 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_含诊断处方 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_含姓名精简 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_病历处方完整 = New System.Windows.Forms.RadioButton()
        Me.CheckBox个人资料 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox选择打印机 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_穴位操作 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox_打印.SuspendLayout()
        Me.GroupBox_处方.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_病历处方资料.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(313, 626)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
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
        Me.GroupBox_打印.Location = New System.Drawing.Point(40, 55)
        Me.GroupBox_打印.Name = "GroupBox_打印"
        Me.GroupBox_打印.Size = New System.Drawing.Size(164, 347)
        Me.GroupBox_打印.TabIndex = 1
        Me.GroupBox_打印.TabStop = False
        Me.GroupBox_打印.Text = "自动打印设置"
        '
        'CheckBox人体模特穴位
        '
        Me.CheckBox人体模特穴位.AutoSize = True
        Me.CheckBox人体模特穴位.Location = New System.Drawing.Point(37, 255)
        Me.CheckBox人体模特穴位.Name = "CheckBox人体模特穴位"
        Me.CheckBox人体模特穴位.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox人体模特穴位.TabIndex = 37
        Me.CheckBox人体模特穴位.Text = "人体模特穴位"
        Me.CheckBox人体模特穴位.UseVisualStyleBackColor = True
        '
        'Cbx弹出治疗类型
        '
        Me.Cbx弹出治疗类型.AutoSize = True
        Me.Cbx弹出治疗类型.Location = New System.Drawing.Point(37, 321)
        Me.Cbx弹出治疗类型.Name = "Cbx弹出治疗类型"
        Me.Cbx弹出治疗类型.Size = New System.Drawing.Size(120, 16)
        Me.Cbx弹出治疗类型.TabIndex = 23
        Me.Cbx弹出治疗类型.Text = "打印弹出治疗类型"
        Me.Cbx弹出治疗类型.UseVisualStyleBackColor = True
        '
        'CheckBox耳穴
        '
        Me.CheckBox耳穴.AutoSize = True
        Me.CheckBox耳穴.Location = New System.Drawing.Point(37, 233)
        Me.CheckBox耳穴.Name = "CheckBox耳穴"
        Me.CheckBox耳穴.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox耳穴.TabIndex = 36
        Me.CheckBox耳穴.Text = "耳穴图片"
        Me.CheckBox耳穴.UseVisualStyleBackColor = True
        '
        'CheckBox操作
        '
        Me.CheckBox操作.AutoSize = True
        Me.CheckBox操作.Location = New System.Drawing.Point(38, 72)
        Me.CheckBox操作.Name = "CheckBox操作"
        Me.CheckBox操作.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox操作.TabIndex = 35
        Me.CheckBox操作.Text = "操作（流程）"
        Me.CheckBox操作.UseVisualStyleBackColor = True
        '
        'CheckBox医嘱
        '
        Me.CheckBox医嘱.AutoSize = True
        Me.CheckBox医嘱.Location = New System.Drawing.Point(38, 95)
        Me.CheckBox医嘱.Name = "CheckBox医嘱"
        Me.CheckBox医嘱.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox医嘱.TabIndex = 20
        Me.CheckBox医嘱.Text = "医嘱"
        Me.CheckBox医嘱.UseVisualStyleBackColor = True
        '
        '注意事项CheckBox
        '
        Me.注意事项CheckBox.AutoSize = True
        Me.注意事项CheckBox.Location = New System.Drawing.Point(38, 118)
        Me.注意事项CheckBox.Name = "注意事项CheckBox"
        Me.注意事项CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.注意事项CheckBox.TabIndex = 34
        Me.注意事项CheckBox.Text = "注意事项"
        Me.注意事项CheckBox.UseVisualStyleBackColor = True
        '
        'CheckBox_诊断与鉴别诊断
        '
        Me.CheckBox_诊断与鉴别诊断.AutoSize = True
        Me.CheckBox_诊断与鉴别诊断.Location = New System.Drawing.Point(38, 50)
        Me.CheckBox_诊断与鉴别诊断.Name = "CheckBox_诊断与鉴别诊断"
        Me.CheckBox_诊断与鉴别诊断.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox_诊断与鉴别诊断.TabIndex = 33
        Me.CheckBox_诊断与鉴别诊断.Text = "诊断与鉴别诊断"
        Me.CheckBox_诊断与鉴别诊断.UseVisualStyleBackColor = True
        '
        'CheckBox开穴
        '
        Me.CheckBox开穴.AutoSize = True
        Me.CheckBox开穴.Location = New System.Drawing.Point(37, 299)
        Me.CheckBox开穴.Name = "CheckBox开穴"
        Me.CheckBox开穴.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox开穴.TabIndex = 15
        Me.CheckBox开穴.Text = "子午流注开穴"
        Me.CheckBox开穴.UseVisualStyleBackColor = True
        '
        'CheckBox_宣传文本
        '
        Me.CheckBox_宣传文本.AutoSize = True
        Me.CheckBox_宣传文本.Location = New System.Drawing.Point(37, 277)
        Me.CheckBox_宣传文本.Name = "CheckBox_宣传文本"
        Me.CheckBox_宣传文本.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_宣传文本.TabIndex = 4
        Me.CheckBox_宣传文本.Text = "宣传文本"
        Me.CheckBox_宣传文本.UseVisualStyleBackColor = True
        '
        'CheckBox_穴位定位参考
        '
        Me.CheckBox_穴位定位参考.AutoSize = True
        Me.CheckBox_穴位定位参考.Location = New System.Drawing.Point(38, 185)
        Me.CheckBox_穴位定位参考.Name = "CheckBox_穴位定位参考"
        Me.CheckBox_穴位定位参考.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_穴位定位参考.TabIndex = 3
        Me.CheckBox_穴位定位参考.Text = "穴位定位参考"
        Me.CheckBox_穴位定位参考.UseVisualStyleBackColor = True
        '
        'CheckBox_子午流注
        '
        Me.CheckBox_子午流注.AutoSize = True
        Me.CheckBox_子午流注.Location = New System.Drawing.Point(38, 162)
        Me.CheckBox_子午流注.Name = "CheckBox_子午流注"
        Me.CheckBox_子午流注.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_子午流注.TabIndex = 2
        Me.CheckBox_子午流注.Text = "子午流注简介"
        Me.CheckBox_子午流注.UseVisualStyleBackColor = True
        '
        'CheckBox_功能锻炼
        '
        Me.CheckBox_功能锻炼.AutoSize = True
        Me.CheckBox_功能锻炼.Location = New System.Drawing.Point(38, 140)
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
        'GroupBox_处方
        '
        Me.GroupBox_处方.Controls.Add(Me.CheckBox医嘱参考)
        Me.GroupBox_处方.Controls.Add(Me.CheckBox操作参考)
        Me.GroupBox_处方.Controls.Add(Me.CheckBox_医嘱生成)
        Me.GroupBox_处方.Controls.Add(Me.CheckBox_操作生成)
        Me.GroupBox_处方.Controls.Add(Me.CheckBox_处方穴位参考)
        Me.GroupBox_处方.Controls.Add(Me.CheckBox_诊断参考)
        Me.GroupBox_处方.Controls.Add(Me.CheckBox_其他治疗参考)
        Me.GroupBox_处方.Location = New System.Drawing.Point(251, 55)
        Me.GroupBox_处方.Name = "GroupBox_处方"
        Me.GroupBox_处方.Size = New System.Drawing.Size(170, 197)
        Me.GroupBox_处方.TabIndex = 0
        Me.GroupBox_处方.TabStop = False
        Me.GroupBox_处方.Text = "自动处方参考"
        '
        'CheckBox医嘱参考
        '
        Me.CheckBox医嘱参考.AutoSize = True
        Me.CheckBox医嘱参考.Location = New System.Drawing.Point(26, 117)
        Me.CheckBox医嘱参考.Name = "CheckBox医嘱参考"
        Me.CheckBox医嘱参考.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox医嘱参考.TabIndex = 11
        Me.CheckBox医嘱参考.Text = "医嘱参考"
        Me.CheckBox医嘱参考.UseVisualStyleBackColor = True
        '
        'CheckBox操作参考
        '
        Me.CheckBox操作参考.AutoSize = True
        Me.CheckBox操作参考.Location = New System.Drawing.Point(26, 95)
        Me.CheckBox操作参考.Name = "CheckBox操作参考"
        Me.CheckBox操作参考.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox操作参考.TabIndex = 10
        Me.CheckBox操作参考.Text = "操作参考"
        Me.CheckBox操作参考.UseVisualStyleBackColor = True
        '
        'CheckBox_医嘱生成
        '
        Me.CheckBox_医嘱生成.AutoSize = True
        Me.CheckBox_医嘱生成.Location = New System.Drawing.Point(26, 161)
        Me.CheckBox_医嘱生成.Name = "CheckBox_医嘱生成"
        Me.CheckBox_医嘱生成.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_医嘱生成.TabIndex = 9
        Me.CheckBox_医嘱生成.Text = "医嘱自动生成"
        Me.CheckBox_医嘱生成.UseVisualStyleBackColor = True
        '
        'CheckBox_操作生成
        '
        Me.CheckBox_操作生成.AutoSize = True
        Me.CheckBox_操作生成.Location = New System.Drawing.Point(26, 139)
        Me.CheckBox_操作生成.Name = "CheckBox_操作生成"
        Me.CheckBox_操作生成.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_操作生成.TabIndex = 8
        Me.CheckBox_操作生成.Text = "操作自动生成"
        Me.CheckBox_操作生成.UseVisualStyleBackColor = True
        '
        'CheckBox_处方穴位参考
        '
        Me.CheckBox_处方穴位参考.AutoSize = True
        Me.CheckBox_处方穴位参考.Location = New System.Drawing.Point(26, 28)
        Me.CheckBox_处方穴位参考.Name = "CheckBox_处方穴位参考"
        Me.CheckBox_处方穴位参考.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_处方穴位参考.TabIndex = 5
        Me.CheckBox_处方穴位参考.Text = "处方穴位参考"
        Me.CheckBox_处方穴位参考.UseVisualStyleBackColor = True
        '
        'CheckBox_诊断参考
        '
        Me.CheckBox_诊断参考.AutoSize = True
        Me.CheckBox_诊断参考.Location = New System.Drawing.Point(26, 50)
        Me.CheckBox_诊断参考.Name = "CheckBox_诊断参考"
        Me.CheckBox_诊断参考.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox_诊断参考.TabIndex = 6
        Me.CheckBox_诊断参考.Text = "诊断和鉴别诊断参考"
        Me.CheckBox_诊断参考.UseVisualStyleBackColor = True
        '
        'CheckBox_其他治疗参考
        '
        Me.CheckBox_其他治疗参考.AutoSize = True
        Me.CheckBox_其他治疗参考.Location = New System.Drawing.Point(26, 72)
        Me.CheckBox_其他治疗参考.Name = "CheckBox_其他治疗参考"
        Me.CheckBox_其他治疗参考.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox_其他治疗参考.TabIndex = 7
        Me.CheckBox_其他治疗参考.Text = "其他治疗参考"
        Me.CheckBox_其他治疗参考.UseVisualStyleBackColor = True
        '
        'Lbl打印说明
        '
        Me.Lbl打印说明.ForeColor = System.Drawing.Color.Red
        Me.Lbl打印说明.Location = New System.Drawing.Point(38, 19)
        Me.Lbl打印说明.Name = "Lbl打印说明"
        Me.Lbl打印说明.Size = New System.Drawing.Size(167, 33)
        Me.Lbl打印说明.TabIndex = 10
        Me.Lbl打印说明.Text = "    在打印时将内容自动加载到页面上"
        '
        'Lbl处方说明
        '
        Me.Lbl处方说明.ForeColor = System.Drawing.Color.Red
        Me.Lbl处方说明.Location = New System.Drawing.Point(249, 19)
        Me.Lbl处方说明.Name = "Lbl处方说明"
        Me.Lbl处方说明.Size = New System.Drawing.Size(172, 33)
        Me.Lbl处方说明.TabIndex = 11
        Me.Lbl处方说明.Text = "    在病历处方录入过程中自动加载的相关内容"
        '
        'Button_默认
        '
        Me.Button_默认.Location = New System.Drawing.Point(360, 574)
        Me.Button_默认.Name = "Button_默认"
        Me.Button_默认.Size = New System.Drawing.Size(75, 23)
        Me.Button_默认.TabIndex = 12
        Me.Button_默认.Text = "恢复默认"
        Me.Button_默认.UseVisualStyleBackColor = True
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 664)
        Me.Splitter1.TabIndex = 13
        Me.Splitter1.TabStop = False
        '
        'Cmb高度比例
        '
        Me.Cmb高度比例.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb高度比例.FormattingEnabled = True
        Me.Cmb高度比例.Location = New System.Drawing.Point(74, 20)
        Me.Cmb高度比例.Name = "Cmb高度比例"
        Me.Cmb高度比例.Size = New System.Drawing.Size(151, 20)
        Me.Cmb高度比例.TabIndex = 14
        '
        'Lbl比例说明
        '
        Me.Lbl比例说明.AutoSize = True
        Me.Lbl比例说明.Location = New System.Drawing.Point(192, 428)
        Me.Lbl比例说明.Name = "Lbl比例说明"
        Me.Lbl比例说明.Size = New System.Drawing.Size(23, 12)
        Me.Lbl比例说明.TabIndex = 15
        Me.Lbl比例说明.Text = "lbl"
        '
        'Cmb宽度比例
        '
        Me.Cmb宽度比例.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb宽度比例.FormattingEnabled = True
        Me.Cmb宽度比例.Location = New System.Drawing.Point(74, 46)
        Me.Cmb宽度比例.Name = "Cmb宽度比例"
        Me.Cmb宽度比例.Size = New System.Drawing.Size(151, 20)
        Me.Cmb宽度比例.TabIndex = 16
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl高度比例)
        Me.GroupBox1.Controls.Add(Me.lbl宽度比例)
        Me.GroupBox1.Controls.Add(Me.Cmb高度比例)
        Me.GroupBox1.Controls.Add(Me.Cmb宽度比例)
        Me.GroupBox1.Location = New System.Drawing.Point(194, 469)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 84)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "比例"
        '
        'Lbl高度比例
        '
        Me.Lbl高度比例.AutoSize = True
        Me.Lbl高度比例.Location = New System.Drawing.Point(15, 28)
        Me.Lbl高度比例.Name = "Lbl高度比例"
        Me.Lbl高度比例.Size = New System.Drawing.Size(53, 12)
        Me.Lbl高度比例.TabIndex = 18
        Me.Lbl高度比例.Text = "高度比例"
        '
        'lbl宽度比例
        '
        Me.lbl宽度比例.AutoSize = True
        Me.lbl宽度比例.Location = New System.Drawing.Point(15, 54)
        Me.lbl宽度比例.Name = "lbl宽度比例"
        Me.lbl宽度比例.Size = New System.Drawing.Size(53, 12)
        Me.lbl宽度比例.TabIndex = 19
        Me.lbl宽度比例.Text = "宽度比例"
        '
        'GroupBox_病历处方资料
        '
        Me.GroupBox_病历处方资料.Controls.Add(Me.RadioButton_含诊断处方)
        Me.GroupBox_病历处方资料.Controls.Add(Me.RadioButton_含姓名精简)
        Me.GroupBox_病历处方资料.Controls.Add(Me.RadioButton_病历处方完整)
        Me.GroupBox_病历处方资料.Location = New System.Drawing.Point(39, 439)
        Me.GroupBox_病历处方资料.Name = "GroupBox_病历处方资料"
        Me.GroupBox_病历处方资料.Size = New System.Drawing.Size(134, 99)
        Me.GroupBox_病历处方资料.TabIndex = 19
        Me.GroupBox_病历处方资料.TabStop = False
        Me.GroupBox_病历处方资料.Text = "病历处方资料(打印)"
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
        'CheckBox个人资料
        '
        Me.CheckBox个人资料.AutoSize = True
        Me.CheckBox个人资料.Location = New System.Drawing.Point(24, 12)
        Me.CheckBox个人资料.Name = "CheckBox个人资料"
        Me.CheckBox个人资料.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox个人资料.TabIndex = 20
        Me.CheckBox个人资料.Text = "个人资料放在我的文档"
        Me.CheckBox个人资料.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 24)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "注：防止随意打开程序路径，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ""随手笔记""均放在我的文档。"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CheckBox个人资料)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(251, 274)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(208, 83)
        Me.Panel1.TabIndex = 22
        '
        'CheckBox选择打印机
        '
        Me.CheckBox选择打印机.AutoSize = True
        Me.CheckBox选择打印机.Location = New System.Drawing.Point(54, 559)
        Me.CheckBox选择打印机.Name = "CheckBox选择打印机"
        Me.CheckBox选择打印机.Size = New System.Drawing.Size(222, 16)
        Me.CheckBox选择打印机.TabIndex = 23
        Me.CheckBox选择打印机.Text = "选择打印机(未勾选使用默认打印机）"
        Me.CheckBox选择打印机.UseVisualStyleBackColor = True
        '
        'CheckBox_穴位操作
        '
        Me.CheckBox_穴位操作.AutoSize = True
        Me.CheckBox_穴位操作.Location = New System.Drawing.Point(37, 207)
        Me.CheckBox_穴位操作.Name = "CheckBox_穴位操作"
        Me.CheckBox_穴位操作.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_穴位操作.TabIndex = 24
        Me.CheckBox_穴位操作.Text = "穴位操作"
        Me.CheckBox_穴位操作.UseVisualStyleBackColor = True
        '
        'Dialog_自定义
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(471, 664)
        Me.Controls.Add(Me.CheckBox选择打印机)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox_病历处方资料)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lbl比例说明)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Button_默认)
        Me.Controls.Add(Me.Lbl处方说明)
        Me.Controls.Add(Me.Lbl打印说明)
        Me.Controls.Add(Me.GroupBox_处方)
        Me.Controls.Add(Me.GroupBox_打印)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_自定义"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自定义设置"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox_打印.ResumeLayout(False)
        Me.GroupBox_打印.PerformLayout()
        Me.GroupBox_处方.ResumeLayout(False)
        Me.GroupBox_处方.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox_病历处方资料.ResumeLayout(False)
        Me.GroupBox_病历处方资料.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox_打印 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_医嘱生成 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_诊断参考 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_处方穴位参考 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_宣传文本 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_穴位定位参考 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_子午流注 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_功能锻炼 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_疾病知识介绍 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_处方 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_操作生成 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_其他治疗参考 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl打印说明 As System.Windows.Forms.Label
    Friend WithEvents Lbl处方说明 As System.Windows.Forms.Label
    Friend WithEvents Button_默认 As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents CheckBox开穴 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox医嘱参考 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox操作参考 As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb高度比例 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl比例说明 As System.Windows.Forms.Label
    Friend WithEvents Cmb宽度比例 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl高度比例 As System.Windows.Forms.Label
    Friend WithEvents lbl宽度比例 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_病历处方资料 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_含姓名精简 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_病历处方完整 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_含诊断处方 As System.Windows.Forms.RadioButton
    Friend WithEvents 注意事项CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_诊断与鉴别诊断 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox医嘱 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox个人资料 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox操作 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox耳穴 As System.Windows.Forms.CheckBox
    Friend WithEvents Cbx弹出治疗类型 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox人体模特穴位 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox选择打印机 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_穴位操作 As System.Windows.Forms.CheckBox

End Class
