<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm病名资料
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
        Me.自定义疾病资料表BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.自定义疾病资料表BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.自定义疾病资料表DataGridView = New System.Windows.Forms.DataGridView()
        Me.病名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.处方参考DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.其他治疗DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.操作DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.医嘱DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.知识介绍DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.诊断标准DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自定义疾病资料表BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.中医适宜技术数据库DataSet = New 针灸系统.中医适宜技术数据库DataSet()
        Me.自定义疾病资料表TableAdapter = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.自定义疾病资料表TableAdapter()
        Me.TableAdapterManager = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.TableAdapterManager()
        CType(Me.自定义疾病资料表BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.自定义疾病资料表BindingNavigator.SuspendLayout()
        CType(Me.自定义疾病资料表DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.自定义疾病资料表BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '自定义疾病资料表BindingNavigator
        '
        Me.自定义疾病资料表BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.自定义疾病资料表BindingNavigator.BindingSource = Me.自定义疾病资料表BindingSource
        Me.自定义疾病资料表BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.自定义疾病资料表BindingNavigator.CountItemFormat = "/ {0}"
        Me.自定义疾病资料表BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.自定义疾病资料表BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.自定义疾病资料表BindingNavigatorSaveItem})
        Me.自定义疾病资料表BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.自定义疾病资料表BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.自定义疾病资料表BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.自定义疾病资料表BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.自定义疾病资料表BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.自定义疾病资料表BindingNavigator.Name = "自定义疾病资料表BindingNavigator"
        Me.自定义疾病资料表BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.自定义疾病资料表BindingNavigator.TabIndex = 0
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
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Text = "新添"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Text = "删除"
        '
        '自定义疾病资料表BindingNavigatorSaveItem
        '
        Me.自定义疾病资料表BindingNavigatorSaveItem.Name = "自定义疾病资料表BindingNavigatorSaveItem"
        Me.自定义疾病资料表BindingNavigatorSaveItem.Text = "保存数据"
        '
        '自定义疾病资料表DataGridView
        '
        Me.自定义疾病资料表DataGridView.AutoGenerateColumns = False
        Me.自定义疾病资料表DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.自定义疾病资料表DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.自定义疾病资料表DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.病名DataGridViewTextBoxColumn, Me.处方参考DataGridViewTextBoxColumn, Me.其他治疗DataGridViewTextBoxColumn, Me.操作DataGridViewTextBoxColumn, Me.医嘱DataGridViewTextBoxColumn, Me.知识介绍DataGridViewTextBoxColumn, Me.诊断标准DataGridViewTextBoxColumn})
        Me.自定义疾病资料表DataGridView.DataSource = Me.自定义疾病资料表BindingSource
        Me.自定义疾病资料表DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.自定义疾病资料表DataGridView.AllowUserToAddRows = False
        Me.自定义疾病资料表DataGridView.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.自定义疾病资料表DataGridView.Location = New System.Drawing.Point(0, 25)
        Me.自定义疾病资料表DataGridView.Name = "自定义疾病资料表DataGridView"
        Me.自定义疾病资料表DataGridView.RowTemplate.Height = 23
        Me.自定义疾病资料表DataGridView.TabIndex = 1
        '
        '病名DataGridViewTextBoxColumn
        '
        Me.病名DataGridViewTextBoxColumn.DataPropertyName = "病名"
        Me.病名DataGridViewTextBoxColumn.HeaderText = "病名"
        Me.病名DataGridViewTextBoxColumn.Name = "病名DataGridViewTextBoxColumn"
        '
        '处方参考DataGridViewTextBoxColumn
        '
        Me.处方参考DataGridViewTextBoxColumn.DataPropertyName = "处方参考"
        Me.处方参考DataGridViewTextBoxColumn.HeaderText = "处方参考"
        Me.处方参考DataGridViewTextBoxColumn.Name = "处方参考DataGridViewTextBoxColumn"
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
        '知识介绍DataGridViewTextBoxColumn
        '
        Me.知识介绍DataGridViewTextBoxColumn.DataPropertyName = "知识介绍"
        Me.知识介绍DataGridViewTextBoxColumn.HeaderText = "知识介绍"
        Me.知识介绍DataGridViewTextBoxColumn.Name = "知识介绍DataGridViewTextBoxColumn"
        '
        '诊断标准DataGridViewTextBoxColumn
        '
        Me.诊断标准DataGridViewTextBoxColumn.DataPropertyName = "诊断标准"
        Me.诊断标准DataGridViewTextBoxColumn.HeaderText = "诊断标准"
        Me.诊断标准DataGridViewTextBoxColumn.Name = "诊断标准DataGridViewTextBoxColumn"
        '
        '自定义疾病资料表BindingSource
        '
        Me.自定义疾病资料表BindingSource.DataMember = "自定义疾病资料表"
        Me.自定义疾病资料表BindingSource.DataSource = Me.中医适宜技术数据库DataSet
        '
        '中医适宜技术数据库DataSet
        '
        Me.中医适宜技术数据库DataSet.DataSetName = "中医适宜技术数据库DataSet"
        Me.中医适宜技术数据库DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '自定义疾病资料表TableAdapter
        '
        Me.自定义疾病资料表TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = 针灸系统.中医适宜技术数据库DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.其他治疗_费用_表TableAdapter = Nothing
        Me.TableAdapterManager.功能锻炼TableAdapter = Nothing
        Me.TableAdapterManager.医生授权表TableAdapter = Nothing
        Me.TableAdapterManager.治疗类型TableAdapter = Nothing
        Me.TableAdapterManager.病历处方表TableAdapter = Nothing
        Me.TableAdapterManager.登录记录表TableAdapter = Nothing
        Me.TableAdapterManager.穴位定位TableAdapter = Nothing
        Me.TableAdapterManager.管理员表TableAdapter = Nothing
        Me.TableAdapterManager.自定义疾病资料表TableAdapter = Me.自定义疾病资料表TableAdapter
        '
        'Frm病名资料
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.自定义疾病资料表DataGridView)
        Me.Controls.Add(Me.自定义疾病资料表BindingNavigator)
        Me.Name = "Frm病名资料"
        Me.Text = "增改删病名资料"
        CType(Me.自定义疾病资料表BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.自定义疾病资料表BindingNavigator.ResumeLayout(False)
        Me.自定义疾病资料表BindingNavigator.PerformLayout()
        CType(Me.自定义疾病资料表DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.自定义疾病资料表BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 中医适宜技术数据库DataSet As 中医适宜技术数据库DataSet
    Friend WithEvents 自定义疾病资料表BindingSource As BindingSource
    Friend WithEvents 自定义疾病资料表TableAdapter As 中医适宜技术数据库DataSetTableAdapters.自定义疾病资料表TableAdapter
    Friend WithEvents TableAdapterManager As 中医适宜技术数据库DataSetTableAdapters.TableAdapterManager
    Friend WithEvents 自定义疾病资料表BindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents 自定义疾病资料表BindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents 自定义疾病资料表DataGridView As DataGridView
    Friend WithEvents 病名DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 处方参考DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 其他治疗DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 操作DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 医嘱DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 知识介绍DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 诊断标准DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
