' Declares the form's state as fields: a designer component container, thirteen text boxes that
' can raise handled events, two 1-based collections, an Int16 position into the first collection,
' and a Boolean flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these boxes; their suffixes run in steps of four
    ''' from 12 to 60 but are declared out of order.
    ''' </summary>
    Friend WithEvents Txt克12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克20 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克36 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克32 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克40 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克44 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克24 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克28 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克60 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克56 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克52 As System.Windows.Forms.TextBox
    Friend WithEvents Txt克48 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Cln_Cbx药名 and Cln_Txt剂量 are Microsoft.VisualBasic.Collection objects, which index from 1
    ''' rather than 0. Both are created with the form.
    ''' </summary>
    Private Cln_Cbx药名 As New Collection
    Private Cln_Txt剂量 As New Collection
    ''' <summary>
    ''' Int16 tops out at 32767, so any 1-based position kept here must stay within that.
    ''' </summary>
    Private shr_Cln_Cbx药名 As Int16 '用来保存Cln_Cbx药名集合正在操作的次序号
    ''' <summary>
    ''' Starts False until assigned.
    ''' </summary>
    Private ShowDialog_true As Boolean
End Class
