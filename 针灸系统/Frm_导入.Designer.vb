<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_导入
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
        Me.Lbl_说明 = New System.Windows.Forms.Label()
        Me.Btn_单个删除 = New System.Windows.Forms.Button()
        Me.Btn取消 = New System.Windows.Forms.Button()
        Me.Btn导入病历 = New System.Windows.Forms.Button()
        Me.Txt_姓名 = New System.Windows.Forms.TextBox()
        Me.Lbl_姓名 = New System.Windows.Forms.Label()
        Me.Lbl文件夹 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lst_文件 = New System.Windows.Forms.ListBox()
        Me.Btn_批量删除 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_说明
        '
        Me.Lbl_说明.Location = New System.Drawing.Point(74, 23)
        Me.Lbl_说明.Name = "Lbl_说明"
        Me.Lbl_说明.Size = New System.Drawing.Size(220, 27)
        Me.Lbl_说明.TabIndex = 0
        Me.Lbl_说明.Text = "   以姓名为文件名，输入姓名即可筛选文件，默认""空""加载文件夹下全部文件"
        '
        'Btn_单个删除
        '
        Me.Btn_单个删除.Location = New System.Drawing.Point(296, 208)
        Me.Btn_单个删除.Name = "Btn_单个删除"
        Me.Btn_单个删除.Size = New System.Drawing.Size(75, 23)
        Me.Btn_单个删除.TabIndex = 2
        Me.Btn_单个删除.Text = "单个删除"
        Me.Btn_单个删除.UseVisualStyleBackColor = True
        '
        'Btn取消
        '
        Me.Btn取消.Location = New System.Drawing.Point(296, 267)
        Me.Btn取消.Name = "Btn取消"
        Me.Btn取消.Size = New System.Drawing.Size(75, 23)
        Me.Btn取消.TabIndex = 3
        Me.Btn取消.Text = "取消"
        Me.Btn取消.UseVisualStyleBackColor = True
        '
        'Btn导入病历
        '
        Me.Btn导入病历.Location = New System.Drawing.Point(296, 179)
        Me.Btn导入病历.Name = "Btn导入病历"
        Me.Btn导入病历.Size = New System.Drawing.Size(75, 23)
        Me.Btn导入病历.TabIndex = 1
        Me.Btn导入病历.Text = "导入病历"
        Me.Btn导入病历.UseVisualStyleBackColor = True
        '
        'Txt_姓名
        '
        Me.Txt_姓名.Location = New System.Drawing.Point(97, 62)
        Me.Txt_姓名.Name = "Txt_姓名"
        Me.Txt_姓名.Size = New System.Drawing.Size(183, 21)
        Me.Txt_姓名.TabIndex = 4
        '
        'Lbl_姓名
        '
        Me.Lbl_姓名.AutoSize = True
        Me.Lbl_姓名.Location = New System.Drawing.Point(50, 65)
        Me.Lbl_姓名.Name = "Lbl_姓名"
        Me.Lbl_姓名.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_姓名.TabIndex = 6
        Me.Lbl_姓名.Text = "姓名："
        '
        'Lbl文件夹
        '
        Me.Lbl文件夹.Location = New System.Drawing.Point(12, 352)
        Me.Lbl文件夹.Name = "Lbl文件夹"
        Me.Lbl文件夹.Size = New System.Drawing.Size(359, 59)
        Me.Lbl文件夹.TabIndex = 7
        Me.Lbl文件夹.Text = "文件夹"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(50, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 25)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "  先选择文件，然后单击""导入窗体""即可将数据加载到针灸处方窗体"
        '
        'Lst_文件
        '
        Me.Lst_文件.FormattingEnabled = True
        Me.Lst_文件.ItemHeight = 12
        Me.Lst_文件.Location = New System.Drawing.Point(52, 149)
        Me.Lst_文件.Name = "Lst_文件"
        Me.Lst_文件.Size = New System.Drawing.Size(186, 172)
        Me.Lst_文件.TabIndex = 9
        '
        'Btn_批量删除
        '
        Me.Btn_批量删除.Location = New System.Drawing.Point(296, 238)
        Me.Btn_批量删除.Name = "Btn_批量删除"
        Me.Btn_批量删除.Size = New System.Drawing.Size(75, 23)
        Me.Btn_批量删除.TabIndex = 10
        Me.Btn_批量删除.Text = "批量删除"
        Me.Btn_批量删除.UseVisualStyleBackColor = True
        '
        'Frm_导入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 420)
        Me.Controls.Add(Me.Btn_批量删除)
        Me.Controls.Add(Me.Lst_文件)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl文件夹)
        Me.Controls.Add(Me.Lbl_姓名)
        Me.Controls.Add(Me.Txt_姓名)
        Me.Controls.Add(Me.Btn导入病历)
        Me.Controls.Add(Me.Btn取消)
        Me.Controls.Add(Me.Btn_单个删除)
        Me.Controls.Add(Me.Lbl_说明)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_导入"
        Me.Text = "临时病历处方导入"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_说明 As System.Windows.Forms.Label
    Friend WithEvents Btn_单个删除 As System.Windows.Forms.Button
    Friend WithEvents Btn取消 As System.Windows.Forms.Button
    Friend WithEvents Btn导入病历 As System.Windows.Forms.Button
    Friend WithEvents Txt_姓名 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_姓名 As System.Windows.Forms.Label
    Friend WithEvents Lbl文件夹 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lst_文件 As System.Windows.Forms.ListBox
    Friend WithEvents Btn_批量删除 As System.Windows.Forms.Button
End Class
