Partial Class Frm中药处方
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt剂量60 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名60 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名60 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量59 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克59 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名59 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名59 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量58 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克58 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名58 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名58 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量57 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克57 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名57 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名57 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量56 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名56 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名56 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量55 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克55 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名55 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名55 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量54 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克54 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名54 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名54 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量53 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克53 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名53 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名53 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量52 As System.Windows.Forms.TextBox
    Friend WithEvents Cbx药名52 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名52 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量51 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克51 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名51 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl药名51 As System.Windows.Forms.Label
    Friend WithEvents Txt剂量50 As System.Windows.Forms.TextBox
    Friend WithEvents lbl克50 As System.Windows.Forms.Label
    Friend WithEvents Cbx药名50 As System.Windows.Forms.ComboBox
End Class
