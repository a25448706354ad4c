<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm数据库查询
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
        Me.病历处方表BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.Btn导入 = New System.Windows.Forms.Button()
        Me.病历处方表DataGridView = New System.Windows.Forms.DataGridView()
        Me.编号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.姓名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.性别DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.年龄DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.联系DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.主诉DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.既往史DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.脉搏DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.血压DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.体格检查DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.辅助检查DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.中医诊断DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.西医诊断DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.穴位方法DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.留针时间DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.功能锻炼DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.开穴DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.其他治疗DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.操作DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.医嘱DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.医生DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.日期DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.穴位定位帮助DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.治疗类型DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.费用DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.病历处方表BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.中医适宜技术数据库DataSet = New 针灸系统.中医适宜技术数据库DataSet()
        Me.病历处方表TableAdapter = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.病历处方表TableAdapter()
        CType(Me.病历处方表BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.病历处方表BindingNavigator.SuspendLayout()
        CType(Me.病历处方表DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.病历处方表BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '病历处方表BindingNavigator
        '
        Me.病历处方表BindingNavigator.AddNewItem = Nothing
        Me.病历处方表BindingNavigator.BindingSource = Me.病历处方表BindingSource
        Me.病历处方表BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.病历处方表BindingNavigator.CountItemFormat = "/ {0}"
        Me.病历处方表BindingNavigator.DeleteItem = Nothing
        Me.病历处方表BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.病历处方表BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.病历处方表BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.病历处方表BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.病历处方表BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.病历处方表BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.病历处方表BindingNavigator.Name = "病历处方表BindingNavigator"
        Me.病历处方表BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.病历处方表BindingNavigator.TabIndex = 0
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.Text = "|<"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.Text = "<"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.ToolTipText = "当前位置"
        Me.BindingNavigatorPositionItem.Text = "0"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.Text = ">"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.Text = ">|"
        '
        'Btn导入
        '
        Me.Btn导入.Dock = System.Windows.Forms.DockStyle.Top
        Me.Btn导入.Name = "Btn导入"
        Me.Btn导入.Size = New System.Drawing.Size(100, 23)
        Me.Btn导入.TabIndex = 3
        Me.Btn导入.Text = "导入处方窗体"
        '
        '病历处方表DataGridView
        '
        Me.病历处方表DataGridView.AutoGenerateColumns = False
        Me.病历处方表DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.病历处方表DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.病历处方表DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.编号DataGridViewTextBoxColumn, Me.姓名DataGridViewTextBoxColumn, Me.性别DataGridViewTextBoxColumn, Me.年龄DataGridViewTextBoxColumn, Me.联系DataGridViewTextBoxColumn, Me.主诉DataGridViewTextBoxColumn, Me.既往史DataGridViewTextBoxColumn, Me.脉搏DataGridViewTextBoxColumn, Me.血压DataGridViewTextBoxColumn, Me.体格检查DataGridViewTextBoxColumn, Me.辅助检查DataGridViewTextBoxColumn, Me.中医诊断DataGridViewTextBoxColumn, Me.西医诊断DataGridViewTextBoxColumn, Me.穴位方法DataGridViewTextBoxColumn, Me.留针时间DataGridViewTextBoxColumn, Me.功能锻炼DataGridViewTextBoxColumn, Me.开穴DataGridViewTextBoxColumn, Me.其他治疗DataGridViewTextBoxColumn, Me.操作DataGridViewTextBoxColumn, Me.医嘱DataGridViewTextBoxColumn, Me.医生DataGridViewTextBoxColumn, Me.日期DataGridViewTextBoxColumn, Me.穴位定位帮助DataGridViewTextBoxColumn, Me.治疗类型DataGridViewTextBoxColumn, Me.费用DataGridViewTextBoxColumn})
        Me.病历处方表DataGridView.DataSource = Me.病历处方表BindingSource
        Me.病历处方表DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.病历处方表DataGridView.AllowUserToAddRows = False
        Me.病历处方表DataGridView.AllowUserToDeleteRows = False
        Me.病历处方表DataGridView.ReadOnly = True
        Me.病历处方表DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.病历处方表DataGridView.Location = New System.Drawing.Point(0, 25)
        Me.病历处方表DataGridView.Name = "病历处方表DataGridView"
        Me.病历处方表DataGridView.RowTemplate.Height = 23
        Me.病历处方表DataGridView.TabIndex = 1
        '
        '编号DataGridViewTextBoxColumn
        '
        Me.编号DataGridViewTextBoxColumn.DataPropertyName = "编号"
        Me.编号DataGridViewTextBoxColumn.HeaderText = "编号"
        Me.编号DataGridViewTextBoxColumn.Name = "编号DataGridViewTextBoxColumn"
        '
        '姓名DataGridViewTextBoxColumn
        '
        Me.姓名DataGridViewTextBoxColumn.DataPropertyName = "姓名"
        Me.姓名DataGridViewTextBoxColumn.HeaderText = "姓名"
        Me.姓名DataGridViewTextBoxColumn.Name = "姓名DataGridViewTextBoxColumn"
        '
        '性别DataGridViewTextBoxColumn
        '
        Me.性别DataGridViewTextBoxColumn.DataPropertyName = "性别"
        Me.性别DataGridViewTextBoxColumn.HeaderText = "性别"
        Me.性别DataGridViewTextBoxColumn.Name = "性别DataGridViewTextBoxColumn"
        '
        '年龄DataGridViewTextBoxColumn
        '
        Me.年龄DataGridViewTextBoxColumn.DataPropertyName = "年龄"
        Me.年龄DataGridViewTextBoxColumn.HeaderText = "年龄"
        Me.年龄DataGridViewTextBoxColumn.Name = "年龄DataGridViewTextBoxColumn"
        '
        '联系DataGridViewTextBoxColumn
        '
        Me.联系DataGridViewTextBoxColumn.DataPropertyName = "联系"
        Me.联系DataGridViewTextBoxColumn.HeaderText = "联系"
        Me.联系DataGridViewTextBoxColumn.Name = "联系DataGridViewTextBoxColumn"
        '
        '主诉DataGridViewTextBoxColumn
        '
        Me.主诉DataGridViewTextBoxColumn.DataPropertyName = "主诉"
        Me.主诉DataGridViewTextBoxColumn.HeaderText = "主诉"
        Me.主诉DataGridViewTextBoxColumn.Name = "主诉DataGridViewTextBoxColumn"
        '
        '既往史DataGridViewTextBoxColumn
        '
        Me.既往史DataGridViewTextBoxColumn.DataPropertyName = "既往史"
        Me.既往史DataGridViewTextBoxColumn.HeaderText = "既往史"
        Me.既往史DataGridViewTextBoxColumn.Name = "既往史DataGridViewTextBoxColumn"
        '
        '脉搏DataGridViewTextBoxColumn
        '
        Me.脉搏DataGridViewTextBoxColumn.DataPropertyName = "脉搏"
        Me.脉搏DataGridViewTextBoxColumn.HeaderText = "脉搏"
        Me.脉搏DataGridViewTextBoxColumn.Name = "脉搏DataGridViewTextBoxColumn"
        '
        '血压DataGridViewTextBoxColumn
        '
        Me.血压DataGridViewTextBoxColumn.DataPropertyName = "血压"
        Me.血压DataGridViewTextBoxColumn.HeaderText = "血压"
        Me.血压DataGridViewTextBoxColumn.Name = "血压DataGridViewTextBoxColumn"
        '
        '体格检查DataGridViewTextBoxColumn
        '
        Me.体格检查DataGridViewTextBoxColumn.DataPropertyName = "体格检查"
        Me.体格检查DataGridViewTextBoxColumn.HeaderText = "体格检查"
        Me.体格检查DataGridViewTextBoxColumn.Name = "体格检查DataGridViewTextBoxColumn"
        '
        '辅助检查DataGridViewTextBoxColumn
        '
        Me.辅助检查DataGridViewTextBoxColumn.DataPropertyName = "辅助检查"
        Me.辅助检查DataGridViewTextBoxColumn.HeaderText = "辅助检查"
        Me.辅助检查DataGridViewTextBoxColumn.Name = "辅助检查DataGridViewTextBoxColumn"
        '
        '中医诊断DataGridViewTextBoxColumn
        '
        Me.中医诊断DataGridViewTextBoxColumn.DataPropertyName = "中医诊断"
        Me.中医诊断DataGridViewTextBoxColumn.HeaderText = "中医诊断"
        Me.中医诊断DataGridViewTextBoxColumn.Name = "中医诊断DataGridViewTextBoxColumn"
        '
        '西医诊断DataGridViewTextBoxColumn
        '
        Me.西医诊断DataGridViewTextBoxColumn.DataPropertyName = "西医诊断"
        Me.西医诊断DataGridViewTextBoxColumn.HeaderText = "西医诊断"
        Me.西医诊断DataGridViewTextBoxColumn.Name = "西医诊断DataGridViewTextBoxColumn"
        '
        '穴位方法DataGridViewTextBoxColumn
        '
        Me.穴位方法DataGridViewTextBoxColumn.DataPropertyName = "穴位方法"
        Me.穴位方法DataGridViewTextBoxColumn.HeaderText = "穴位方法"
        Me.穴位方法DataGridViewTextBoxColumn.Name = "穴位方法DataGridViewTextBoxColumn"
        '
        '留针时间DataGridViewTextBoxColumn
        '
        Me.留针时间DataGridViewTextBoxColumn.DataPropertyName = "留针时间"
        Me.留针时间DataGridViewTextBoxColumn.HeaderText = "留针时间"
        Me.留针时间DataGridViewTextBoxColumn.Name = "留针时间DataGridViewTextBoxColumn"
        '
        '功能锻炼DataGridViewTextBoxColumn
        '
        Me.功能锻炼DataGridViewTextBoxColumn.DataPropertyName = "功能锻炼"
        Me.功能锻炼DataGridViewTextBoxColumn.HeaderText = "功能锻炼"
        Me.功能锻炼DataGridViewTextBoxColumn.Name = "功能锻炼DataGridViewTextBoxColumn"
        '
        '开穴DataGridViewTextBoxColumn
        '
        Me.开穴DataGridViewTextBoxColumn.DataPropertyName = "开穴"
        Me.开穴DataGridViewTextBoxColumn.HeaderText = "开穴"
        Me.开穴DataGridViewTextBoxColumn.Name = "开穴DataGridViewTextBoxColumn"
        '
        '其他治疗DataGridViewTextBoxColumn
        '
        Me.其他治疗DataGridViewTextBoxColumn.DataPropertyName = "其他治疗"
        Me.其他治疗DataGridViewTextBoxColumn.HeaderText = "其他治疗"
        Me.其他治疗DataGridViewTextBoxColumn.Name = "其他治疗DataGridViewTextBoxColumn"
        '
        '操作DataGridViewTextBoxColumn
        '
        Me.操作DataGridViewTextBoxColumn.DataPropertyName = "操作"
        Me.操作DataGridViewTextBoxColumn.HeaderText = "操作"
        Me.操作DataGridViewTextBoxColumn.Name = "操作DataGridViewTextBoxColumn"
        '
        '医嘱DataGridViewTextBoxColumn
        '
        Me.医嘱DataGridViewTextBoxColumn.DataPropertyName = "医嘱"
        Me.医嘱DataGridViewTextBoxColumn.HeaderText = "医嘱"
        Me.医嘱DataGridViewTextBoxColumn.Name = "医嘱DataGridViewTextBoxColumn"
        '
        '医生DataGridViewTextBoxColumn
        '
        Me.医生DataGridViewTextBoxColumn.DataPropertyName = "医生"
        Me.医生DataGridViewTextBoxColumn.HeaderText = "医生"
        Me.医生DataGridViewTextBoxColumn.Name = "医生DataGridViewTextBoxColumn"
        '
        '日期DataGridViewTextBoxColumn
        '
        Me.日期DataGridViewTextBoxColumn.DataPropertyName = "日期"
        Me.日期DataGridViewTextBoxColumn.HeaderText = "日期"
        Me.日期DataGridViewTextBoxColumn.Name = "日期DataGridViewTextBoxColumn"
        '
        '穴位定位帮助DataGridViewTextBoxColumn
        '
        Me.穴位定位帮助DataGridViewTextBoxColumn.DataPropertyName = "穴位定位帮助"
        Me.穴位定位帮助DataGridViewTextBoxColumn.HeaderText = "穴位定位帮助"
        Me.穴位定位帮助DataGridViewTextBoxColumn.Name = "穴位定位帮助DataGridViewTextBoxColumn"
        '
        '治疗类型DataGridViewTextBoxColumn
        '
        Me.治疗类型DataGridViewTextBoxColumn.DataPropertyName = "治疗类型"
        Me.治疗类型DataGridViewTextBoxColumn.HeaderText = "治疗类型"
        Me.治疗类型DataGridViewTextBoxColumn.Name = "治疗类型DataGridViewTextBoxColumn"
        '
        '费用DataGridViewTextBoxColumn
        '
        Me.费用DataGridViewTextBoxColumn.DataPropertyName = "费用"
        Me.费用DataGridViewTextBoxColumn.HeaderText = "费用"
        Me.费用DataGridViewTextBoxColumn.Name = "费用DataGridViewTextBoxColumn"
        '
        '病历处方表BindingSource
        '
        Me.病历处方表BindingSource.DataMember = "病历处方表"
        Me.病历处方表BindingSource.DataSource = Me.中医适宜技术数据库DataSet
        '
        '中医适宜技术数据库DataSet
        '
        Me.中医适宜技术数据库DataSet.DataSetName = "中医适宜技术数据库DataSet"
        Me.中医适宜技术数据库DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '病历处方表TableAdapter
        '
        Me.病历处方表TableAdapter.ClearBeforeFill = True
        '
        'Frm数据库查询
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.病历处方表DataGridView)
        Me.Controls.Add(Me.Btn导入)
        Me.Controls.Add(Me.病历处方表BindingNavigator)
        Me.Name = "Frm数据库查询"
        Me.Text = "数据库查询"
        CType(Me.病历处方表BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.病历处方表BindingNavigator.ResumeLayout(False)
        Me.病历处方表BindingNavigator.PerformLayout()
        CType(Me.病历处方表DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.病历处方表BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 中医适宜技术数据库DataSet As 中医适宜技术数据库DataSet
    Friend WithEvents 病历处方表BindingSource As BindingSource
    Friend WithEvents 病历处方表TableAdapter As 中医适宜技术数据库DataSetTableAdapters.病历处方表TableAdapter
    Friend WithEvents 病历处方表BindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents Btn导入 As Button
    Friend WithEvents 病历处方表DataGridView As DataGridView
    Friend WithEvents 编号DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 姓名DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 性别DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 年龄DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 联系DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 主诉DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 既往史DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 脉搏DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 血压DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 体格检查DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 辅助检查DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 中医诊断DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 西医诊断DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 穴位方法DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 留针时间DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 功能锻炼DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 开穴DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 其他治疗DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 操作DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 医嘱DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 医生DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 日期DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 穴位定位帮助DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 治疗类型DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 费用DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
