' Partial form class holding flag fields, three collections and six event-bound list boxes; it
' builds its designer controls in the constructor and releases the designer container on disposal.
Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Private bn_StatusBar As Boolean = False

    Private mtrue_锁定定时器_Interval As Boolean = False

    Private m_clnbmp锻炼图片_Print As New Collection
    Private m_clnbmp诊断图片_Print As New Collection
    Private m_cln人体模特穴位_Print As New Collection '新增资源。

    ' ‘日记病历’参数
    Private mpage_病历处方_Boolean As Boolean = False
    Private m_ParagraphsToPrint医生 As New Collection

    Private i_BackgroundImageLayout As Short = 0

    Private m_sht诊断_医嘱 As Short = 0

    Private mbmpPage_bln As Boolean = False
    Private mbln耳穴图片 As Boolean = False
    Private bln模特图片打印 As Boolean = False

    ''' <summary>
    ''' Field initializers run before the constructor body, so these list boxes exist before
    ''' InitializeComponent; WithEvents lets Handles clauses bind to them.
    ''' </summary>
    Public WithEvents Listbox_中医诊断 As New System.Windows.Forms.ListBox
    Public WithEvents Listbox_西医诊断 As New System.Windows.Forms.ListBox
    Public WithEvents Listbox_穴位方法 As New System.Windows.Forms.ListBox
    Public WithEvents Listbox_锻炼 As New System.Windows.Forms.ListBox
    Public WithEvents Listbox_开穴 As New System.Windows.Forms.ListBox
    Public WithEvents Listbox_其他治疗 As New System.Windows.Forms.ListBox

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization,
            ' and is skipped when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
