Partial Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl药名50 As Label
    Friend WithEvents Txt剂量49 As TextBox
    Friend WithEvents lbl克49 As Label
    Friend WithEvents Cbx药名49 As ComboBox
    Friend WithEvents lbl药名49 As Label
    Friend WithEvents Txt剂量48 As TextBox
    Friend WithEvents Cbx药名48 As ComboBox
    Friend WithEvents lbl药名48 As Label
    Friend WithEvents Txt剂量47 As TextBox
    Friend WithEvents lbl克47 As Label
    Friend WithEvents Cbx药名47 As ComboBox
    Friend WithEvents lbl药名47 As Label
    Friend WithEvents Txt剂量46 As TextBox
    Friend WithEvents lbl克46 As Label
    Friend WithEvents Cbx药名46 As ComboBox
    Friend WithEvents lbl药名46 As Label
    Friend WithEvents Txt剂量45 As TextBox
    Friend WithEvents lbl克45 As Label
    Friend WithEvents Cbx药名45 As ComboBox
    Friend WithEvents lbl药名45 As Label
    Friend WithEvents Txt剂量44 As TextBox
    Friend WithEvents Cbx药名44 As ComboBox
    Friend WithEvents lbl药名44 As Label
    Friend WithEvents Txt剂量43 As TextBox
    Friend WithEvents lbl克43 As Label
    Friend WithEvents Cbx药名43 As ComboBox
    Friend WithEvents lbl药名43 As Label
    Friend WithEvents Txt剂量42 As TextBox
    Friend WithEvents lbl克42 As Label
    Friend WithEvents Cbx药名42 As ComboBox
    Friend WithEvents lbl药名42 As Label
    Friend WithEvents Txt剂量41 As TextBox
    Friend WithEvents lbl克41 As Label
    Friend WithEvents Cbx药名41 As ComboBox
    Friend WithEvents lbl药名41 As Label
    Friend WithEvents Txt剂量40 As TextBox
    Friend WithEvents Cbx药名40 As ComboBox
    Friend WithEvents lbl药名40 As Label
    Friend WithEvents Txt剂量39 As TextBox
    Friend WithEvents lbl克39 As Label
End Class
