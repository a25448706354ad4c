<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_其他治疗费用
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_其他治疗费用))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.其他治疗_费用_表BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.其他治疗_费用_表BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.其他治疗_费用_表DataGridView = New System.Windows.Forms.DataGridView()
        Me.Lbl_说明 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.其他治疗_费用_表BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.中医适宜技术数据库DataSet = New 针灸系统.中医适宜技术数据库DataSet()
        Me.其他治疗_费用_表TableAdapter = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.其他治疗_费用_表TableAdapter()
        Me.TableAdapterManager = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.TableAdapterManager()
        CType(Me.其他治疗_费用_表BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.其他治疗_费用_表BindingNavigator.SuspendLayout()
        CType(Me.其他治疗_费用_表DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.其他治疗_费用_表BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '其他治疗_费用_表BindingNavigator
        '
        Me.其他治疗_费用_表BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.其他治疗_费用_表BindingNavigator.BindingSource = Me.其他治疗_费用_表BindingSource
        Me.其他治疗_费用_表BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.其他治疗_费用_表BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.其他治疗_费用_表BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.其他治疗_费用_表BindingNavigatorSaveItem})
        Me.其他治疗_费用_表BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.其他治疗_费用_表BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.其他治疗_费用_表BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.其他治疗_费用_表BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.其他治疗_费用_表BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.其他治疗_费用_表BindingNavigator.Name = "其他治疗_费用_表BindingNavigator"
        Me.其他治疗_费用_表BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.其他治疗_费用_表BindingNavigator.Size = New System.Drawing.Size(395, 25)
        Me.其他治疗_费用_表BindingNavigator.TabIndex = 0
        Me.其他治疗_费用_表BindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新添"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(32, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "总项数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "删除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "移到第一条记录"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "移到上一条记录"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Microsoft YaHei UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "当前位置"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "移到下一条记录"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "移到最后一条记录"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '其他治疗_费用_表BindingNavigatorSaveItem
        '
        Me.其他治疗_费用_表BindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.其他治疗_费用_表BindingNavigatorSaveItem.Image = CType(resources.GetObject("其他治疗_费用_表BindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.其他治疗_费用_表BindingNavigatorSaveItem.Name = "其他治疗_费用_表BindingNavigatorSaveItem"
        Me.其他治疗_费用_表BindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.其他治疗_费用_表BindingNavigatorSaveItem.Text = "保存数据"
        '
        '其他治疗_费用_表DataGridView
        '
        Me.其他治疗_费用_表DataGridView.AutoGenerateColumns = False
        Me.其他治疗_费用_表DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.其他治疗_费用_表DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.其他治疗_费用_表DataGridView.DataSource = Me.其他治疗_费用_表BindingSource
        Me.其他治疗_费用_表DataGridView.Location = New System.Drawing.Point(23, 41)
        Me.其他治疗_费用_表DataGridView.Name = "其他治疗_费用_表DataGridView"
        Me.其他治疗_费用_表DataGridView.RowTemplate.Height = 23
        Me.其他治疗_费用_表DataGridView.Size = New System.Drawing.Size(342, 184)
        Me.其他治疗_费用_表DataGridView.TabIndex = 1
        '
        'Lbl_说明
        '
        Me.Lbl_说明.Location = New System.Drawing.Point(21, 242)
        Me.Lbl_说明.Name = "Lbl_说明"
        Me.Lbl_说明.Size = New System.Drawing.Size(344, 63)
        Me.Lbl_说明.TabIndex = 2
        Me.Lbl_说明.Text = "Label1"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "名称"
        Me.DataGridViewTextBoxColumn1.HeaderText = "名称"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "费用"
        DataGridViewCellStyle3.Format = "0.00"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "费用"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        '其他治疗_费用_表BindingSource
        '
        Me.其他治疗_费用_表BindingSource.DataMember = "其他治疗（费用）表"
        Me.其他治疗_费用_表BindingSource.DataSource = Me.中医适宜技术数据库DataSet
        '
        '中医适宜技术数据库DataSet
        '
        Me.中医适宜技术数据库DataSet.DataSetName = "中医适宜技术数据库DataSet"
        Me.中医适宜技术数据库DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '其他治疗_费用_表TableAdapter
        '
        Me.其他治疗_费用_表TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = 针灸系统.中医适宜技术数据库DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.其他治疗_费用_表TableAdapter = Me.其他治疗_费用_表TableAdapter
        Me.TableAdapterManager.功能锻炼TableAdapter = Nothing
        Me.TableAdapterManager.医生授权表TableAdapter = Nothing
        Me.TableAdapterManager.治疗类型TableAdapter = Nothing
        Me.TableAdapterManager.病历处方表TableAdapter = Nothing
        Me.TableAdapterManager.登录记录表TableAdapter = Nothing
        Me.TableAdapterManager.穴位定位TableAdapter = Nothing
        Me.TableAdapterManager.管理员表TableAdapter = Nothing
        Me.TableAdapterManager.自定义疾病资料表TableAdapter = Nothing
        '
        'Frm_其他治疗费用
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 322)
        Me.Controls.Add(Me.Lbl_说明)
        Me.Controls.Add(Me.其他治疗_费用_表DataGridView)
        Me.Controls.Add(Me.其他治疗_费用_表BindingNavigator)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_其他治疗费用"
        Me.Text = "其他治疗（费用）"
        CType(Me.其他治疗_费用_表BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.其他治疗_费用_表BindingNavigator.ResumeLayout(False)
        Me.其他治疗_费用_表BindingNavigator.PerformLayout()
        CType(Me.其他治疗_费用_表DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.其他治疗_费用_表BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 中医适宜技术数据库DataSet As 中医适宜技术数据库DataSet
    Friend WithEvents 其他治疗_费用_表BindingSource As BindingSource
    Friend WithEvents 其他治疗_费用_表TableAdapter As 中医适宜技术数据库DataSetTableAdapters.其他治疗_费用_表TableAdapter
    Friend WithEvents TableAdapterManager As 中医适宜技术数据库DataSetTableAdapters.TableAdapterManager
    Friend WithEvents 其他治疗_费用_表BindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents 其他治疗_费用_表BindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents 其他治疗_费用_表DataGridView As DataGridView
    Friend WithEvents Lbl_说明 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
End Class
