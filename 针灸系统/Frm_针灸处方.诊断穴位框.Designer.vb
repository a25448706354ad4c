Partial Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    Public WithEvents Cmd更多_西医诊断 As System.Windows.Forms.Button
    Public WithEvents Cmd更多_针灸处方 As System.Windows.Forms.Button
    Public WithEvents Cmd更多_中医诊断 As System.Windows.Forms.Button
    Public WithEvents Cmb穴位5 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法5 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位6 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法6 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位7 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法7 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位4 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法4 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位3 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法3 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位2 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法2 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb西医诊断3 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb西医诊断2 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb中医诊断3 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb中医诊断2 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法1 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位1 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb西医诊断1 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb性别 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb留针时间 As System.Windows.Forms.ComboBox
    Public WithEvents Txt血压2 As System.Windows.Forms.TextBox
    Public WithEvents Txt医嘱 As System.Windows.Forms.TextBox
    Public WithEvents Txt时1 As System.Windows.Forms.TextBox
    Public WithEvents Txt天1 As System.Windows.Forms.TextBox
End Class
