Partial Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Friend WithEvents Cbx药名27 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名27 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量26 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克26 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名26 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名26 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量25 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克25 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名25 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名25 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量24 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名24 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名24 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量23 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克23 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名23 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名23 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量22 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克22 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名22 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名22 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量21 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克21 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名21 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名21 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量20 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名20 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名20 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量19 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克19 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名19 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名19 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量18 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克18 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名18 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名18 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量17 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克17 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名17 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名17 As System.Windows.Forms.Label
End Class
