<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form更改密码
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
        Me.components = New System.ComponentModel.Container()
        Dim Label旧口令 As System.Windows.Forms.Label
        Me.Label新 = New System.Windows.Forms.Label()
        Me.Label确认 = New System.Windows.Forms.Label()
        Me.Button更改 = New System.Windows.Forms.Button()
        Me.Button放弃 = New System.Windows.Forms.Button()
        Me.TextBox确认 = New System.Windows.Forms.TextBox()
        Me.TextBox旧 = New System.Windows.Forms.TextBox()
        Me.TextBox新 = New System.Windows.Forms.TextBox()
        Me.Label用户代码 = New System.Windows.Forms.Label()
        Me.TextBox用户代码 = New System.Windows.Forms.TextBox()
        Me.Label说明 = New System.Windows.Forms.Label()
        Me.BindingSource授权 = New System.Windows.Forms.BindingSource(Me.components)
        Me.中医适宜技术数据库DataSet = New 针灸系统.中医适宜技术数据库DataSet()
        Me.医生授权表TableAdapter = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.医生授权表TableAdapter()
        Label旧口令 = New System.Windows.Forms.Label()
        CType(Me.BindingSource授权, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label旧口令
        '
        Label旧口令.AutoSize = True
        Label旧口令.Location = New System.Drawing.Point(14, 56)
        Label旧口令.Name = "Label旧口令"
        Label旧口令.Size = New System.Drawing.Size(77, 12)
        Label旧口令.TabIndex = 0
        Label旧口令.Text = "旧口令密码："
        '
        'Label新
        '
        Me.Label新.AutoSize = True
        Me.Label新.Location = New System.Drawing.Point(14, 91)
        Me.Label新.Name = "Label新"
        Me.Label新.Size = New System.Drawing.Size(77, 12)
        Me.Label新.TabIndex = 1
        Me.Label新.Text = "新口令密码："
        '
        'Label确认
        '
        Me.Label确认.AutoSize = True
        Me.Label确认.Location = New System.Drawing.Point(14, 126)
        Me.Label确认.Name = "Label确认"
        Me.Label确认.Size = New System.Drawing.Size(77, 12)
        Me.Label确认.TabIndex = 2
        Me.Label确认.Text = "重复新口令："
        '
        'Button更改
        '
        Me.Button更改.Location = New System.Drawing.Point(88, 214)
        Me.Button更改.Name = "Button更改"
        Me.Button更改.Size = New System.Drawing.Size(75, 23)
        Me.Button更改.TabIndex = 6
        Me.Button更改.Text = "更改（&G）"
        Me.Button更改.UseVisualStyleBackColor = True
        '
        'Button放弃
        '
        Me.Button放弃.Location = New System.Drawing.Point(169, 214)
        Me.Button放弃.Name = "Button放弃"
        Me.Button放弃.Size = New System.Drawing.Size(75, 23)
        Me.Button放弃.TabIndex = 4
        Me.Button放弃.Text = "放弃（&C）"
        Me.Button放弃.UseVisualStyleBackColor = True
        '
        'TextBox确认
        '
        Me.TextBox确认.Location = New System.Drawing.Point(88, 123)
        Me.TextBox确认.Name = "TextBox确认"
        Me.TextBox确认.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox确认.Size = New System.Drawing.Size(100, 21)
        Me.TextBox确认.TabIndex = 4
        '
        'TextBox旧
        '
        Me.TextBox旧.Location = New System.Drawing.Point(88, 53)
        Me.TextBox旧.Name = "TextBox旧"
        Me.TextBox旧.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox旧.Size = New System.Drawing.Size(100, 21)
        Me.TextBox旧.TabIndex = 2
        '
        'TextBox新
        '
        Me.TextBox新.Location = New System.Drawing.Point(88, 88)
        Me.TextBox新.Name = "TextBox新"
        Me.TextBox新.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox新.Size = New System.Drawing.Size(100, 21)
        Me.TextBox新.TabIndex = 3
        '
        'Label用户代码
        '
        Me.Label用户代码.AutoSize = True
        Me.Label用户代码.Location = New System.Drawing.Point(14, 19)
        Me.Label用户代码.Name = "Label用户代码"
        Me.Label用户代码.Size = New System.Drawing.Size(65, 12)
        Me.Label用户代码.TabIndex = 8
        Me.Label用户代码.Text = "用户代码："
        '
        'TextBox用户代码
        '
        Me.TextBox用户代码.Location = New System.Drawing.Point(88, 19)
        Me.TextBox用户代码.Name = "TextBox用户代码"
        Me.TextBox用户代码.ReadOnly = True
        Me.TextBox用户代码.Size = New System.Drawing.Size(100, 21)
        Me.TextBox用户代码.TabIndex = 6
        '
        'Label说明
        '
        Me.Label说明.ForeColor = System.Drawing.Color.Red
        Me.Label说明.Location = New System.Drawing.Point(14, 162)
        Me.Label说明.Name = "Label说明"
        Me.Label说明.Size = New System.Drawing.Size(230, 38)
        Me.Label说明.TabIndex = 10
        Me.Label说明.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BindingSource授权
        '
        Me.BindingSource授权.DataMember = "医生授权表"
        Me.BindingSource授权.DataSource = Me.中医适宜技术数据库DataSet
        '
        '中医适宜技术数据库DataSet
        '
        Me.中医适宜技术数据库DataSet.DataSetName = "中医适宜技术数据库DataSet"
        Me.中医适宜技术数据库DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '医生授权表TableAdapter
        '
        Me.医生授权表TableAdapter.ClearBeforeFill = True
        '
        'Form更改密码
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(256, 249)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label说明)
        Me.Controls.Add(Me.TextBox用户代码)
        Me.Controls.Add(Me.Label用户代码)
        Me.Controls.Add(Me.TextBox新)
        Me.Controls.Add(Me.TextBox旧)
        Me.Controls.Add(Me.TextBox确认)
        Me.Controls.Add(Me.Button放弃)
        Me.Controls.Add(Me.Button更改)
        Me.Controls.Add(Me.Label确认)
        Me.Controls.Add(Me.Label新)
        Me.Controls.Add(Label旧口令)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form更改密码"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "更改登录密码"
        CType(Me.BindingSource授权, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label新 As System.Windows.Forms.Label
    Friend WithEvents Label确认 As System.Windows.Forms.Label
    Friend WithEvents Button更改 As System.Windows.Forms.Button
    Friend WithEvents Button放弃 As System.Windows.Forms.Button
    Friend WithEvents TextBox确认 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox旧 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox新 As System.Windows.Forms.TextBox
    Friend WithEvents Label用户代码 As System.Windows.Forms.Label
    Friend WithEvents TextBox用户代码 As System.Windows.Forms.TextBox
    Friend WithEvents Label说明 As System.Windows.Forms.Label
    Friend WithEvents BindingSource授权 As System.Windows.Forms.BindingSource
    Friend WithEvents 中医适宜技术数据库DataSet As 针灸系统.中医适宜技术数据库DataSet
    Friend WithEvents 医生授权表TableAdapter As 针灸系统.中医适宜技术数据库DataSetTableAdapters.医生授权表TableAdapter
End Class
