' Declares fields for one part of a partial Windows Forms class, so every other part of the same
' class shares them as instance state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private CurrentX As Single, Currenty As Single

    Public gintBook As Short
    ''' <summary>
    ''' The trailing ! is the Single type character, so both fields are Single.
    ''' </summary>
    Private gscreenWidth_1284!, gscreenHeight_736!
    Private mlngYiDongWidth As Integer, mIndex As Short
    Private m_PagesPrinted As Integer

    ''' <summary>
    ''' These are Visual Basic Collection objects, whose items are indexed from 1, not 0.
    ''' </summary>
    Private m_ParagraphsToPrint As Collection
    Private m_诊断参考ParagraphsToPrint As Collection
    Private mStr_页眉脚1 As String, mStr_眉脚虚线 As String, mste_标题 As String, mStr_页眉2 As String, mStr_页眉3 As String, mStr_页眉4 As String, mstrPrint_编号 As String, mstrPrint_姓名 As String, mstrPrint_性别 As String, mstrPrint_年龄 As String
    Private msig_yop开穴打印 As Single

End Class
