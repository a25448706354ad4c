Partial Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl药名14 As Label
    Friend WithEvents Txt剂量13 As TextBox
    Friend WithEvents lbl克13 As Label
    Friend WithEvents Cbx药名13 As ComboBox
    Friend WithEvents lbl药名13 As Label
    Friend WithEvents Txt剂量12 As TextBox
    Friend WithEvents Cbx药名12 As ComboBox
    Friend WithEvents lbl药名12 As Label
    Friend WithEvents Txt剂量11 As TextBox
    Friend WithEvents lbl克11 As Label
    Friend WithEvents Cbx药名11 As ComboBox
    Friend WithEvents lbl药名11 As Label
    Friend WithEvents Txt剂量10 As TextBox
    Friend WithEvents lbl克10 As Label
    Friend WithEvents Cbx药名10 As ComboBox
    Friend WithEvents lbl药名10 As Label
    Friend WithEvents Txt剂量9 As TextBox
    Friend WithEvents lbl克9 As Label
    Friend WithEvents Cbx药名9 As ComboBox
    Friend WithEvents lbl药名9 As Label
    Friend WithEvents Txt剂量32 As TextBox
    Friend WithEvents Cbx药名32 As ComboBox
    Friend WithEvents lbl药名32 As Label
    Friend WithEvents Txt剂量31 As TextBox
    Friend WithEvents lbl克31 As Label
    Friend WithEvents Cbx药名31 As ComboBox
    Friend WithEvents lbl药名31 As Label
    Friend WithEvents Txt剂量30 As TextBox
    Friend WithEvents lbl克30 As Label
    Friend WithEvents Cbx药名30 As ComboBox
    Friend WithEvents lbl药名30 As Label
    Friend WithEvents Txt剂量29 As TextBox
    Friend WithEvents lbl克29 As Label
    Friend WithEvents Cbx药名29 As ComboBox
    Friend WithEvents lbl药名29 As Label
    Friend WithEvents Txt剂量28 As TextBox
    Friend WithEvents Cbx药名28 As ComboBox
    Friend WithEvents lbl药名28 As Label
    Friend WithEvents Txt剂量27 As TextBox
    Friend WithEvents lbl克27 As Label
End Class
