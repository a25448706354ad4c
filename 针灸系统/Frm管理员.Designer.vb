<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm管理员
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm管理员))
        Me.Label说明 = New System.Windows.Forms.Label()
        Me.管理员表BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.管理员表BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.管理员表DataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.管理员表BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.中医适宜技术数据库DataSet = New 针灸系统.中医适宜技术数据库DataSet()
        Me.管理员表TableAdapter = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.管理员表TableAdapter()
        Me.TableAdapterManager = New 针灸系统.中医适宜技术数据库DataSetTableAdapters.TableAdapterManager()
        CType(Me.管理员表BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.管理员表BindingNavigator.SuspendLayout()
        CType(Me.管理员表DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.管理员表BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label说明
        '
        Me.Label说明.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label说明.Location = New System.Drawing.Point(47, 297)
        Me.Label说明.Name = "Label说明"
        Me.Label说明.Size = New System.Drawing.Size(543, 115)
        Me.Label说明.TabIndex = 2
        '
        '管理员表BindingNavigator
        '
        Me.管理员表BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.管理员表BindingNavigator.BindingSource = Me.管理员表BindingSource
        Me.管理员表BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.管理员表BindingNavigator.DeleteItem = Nothing
        Me.管理员表BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.管理员表BindingNavigatorSaveItem})
        Me.管理员表BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.管理员表BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.管理员表BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.管理员表BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.管理员表BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.管理员表BindingNavigator.Name = "管理员表BindingNavigator"
        Me.管理员表BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.管理员表BindingNavigator.Size = New System.Drawing.Size(627, 25)
        Me.管理员表BindingNavigator.TabIndex = 3
        Me.管理员表BindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(32, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "总项数"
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
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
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
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Text = "新添"
        '
        '管理员表BindingNavigatorSaveItem
        '
        Me.管理员表BindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.管理员表BindingNavigatorSaveItem.Image = CType(resources.GetObject("管理员表BindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.管理员表BindingNavigatorSaveItem.Name = "管理员表BindingNavigatorSaveItem"
        Me.管理员表BindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.管理员表BindingNavigatorSaveItem.Text = "保存数据"
        '
        '管理员表DataGridView
        '
        Me.管理员表DataGridView.AutoGenerateColumns = False
        Me.管理员表DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.管理员表DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.管理员表DataGridView.DataSource = Me.管理员表BindingSource
        Me.管理员表DataGridView.Location = New System.Drawing.Point(40, 53)
        Me.管理员表DataGridView.Name = "管理员表DataGridView"
        Me.管理员表DataGridView.RowTemplate.Height = 23
        Me.管理员表DataGridView.Size = New System.Drawing.Size(550, 220)
        Me.管理员表DataGridView.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "admin"
        Me.DataGridViewTextBoxColumn1.HeaderText = "admin"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "password"
        Me.DataGridViewTextBoxColumn3.HeaderText = "password"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "备注"
        Me.DataGridViewTextBoxColumn4.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        '管理员表BindingSource
        '
        Me.管理员表BindingSource.DataMember = "管理员表"
        Me.管理员表BindingSource.DataSource = Me.中医适宜技术数据库DataSet
        '
        '中医适宜技术数据库DataSet
        '
        Me.中医适宜技术数据库DataSet.DataSetName = "中医适宜技术数据库DataSet"
        Me.中医适宜技术数据库DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '管理员表TableAdapter
        '
        Me.管理员表TableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.管理员表TableAdapter = Me.管理员表TableAdapter
        Me.TableAdapterManager.自定义疾病资料表TableAdapter = Nothing
        '
        'Frm管理员
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 448)
        Me.Controls.Add(Me.管理员表DataGridView)
        Me.Controls.Add(Me.管理员表BindingNavigator)
        Me.Controls.Add(Me.Label说明)
        Me.Name = "Frm管理员"
        Me.Text = "管理员"
        CType(Me.管理员表BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.管理员表BindingNavigator.ResumeLayout(False)
        Me.管理员表BindingNavigator.PerformLayout()
        CType(Me.管理员表DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.管理员表BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.中医适宜技术数据库DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label说明 As Label
    Friend WithEvents 中医适宜技术数据库DataSet As 中医适宜技术数据库DataSet
    Friend WithEvents 管理员表BindingSource As BindingSource
    Friend WithEvents 管理员表TableAdapter As 中医适宜技术数据库DataSetTableAdapters.管理员表TableAdapter
    Friend WithEvents TableAdapterManager As 中医适宜技术数据库DataSetTableAdapters.TableAdapterManager
    Friend WithEvents 管理员表BindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents 管理员表BindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents 管理员表DataGridView As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
End Class
