Partial Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl药名1 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl克1 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt剂量2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克2 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名2 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt剂量3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克3 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名3 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名3 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量4 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名4 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名4 As System.Windows.Forms.Label
    Friend WithEvents lbl药名2 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量8 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名8 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名8 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克7 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名7 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名7 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克6 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名6 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名6 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克5 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名5 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名5 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量16 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名16 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名16 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量15 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克15 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名15 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名15 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量14 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克14 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名14 As System.Windows.Forms.ComboBox
End Class
