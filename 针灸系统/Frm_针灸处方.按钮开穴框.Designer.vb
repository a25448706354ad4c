Partial Class Frm_针灸处方
    Inherits System.Windows.Forms.Form

    Public WithEvents Cmb功能锻炼 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb其他治疗1 As System.Windows.Forms.ComboBox
    Public WithEvents Txt操作 As System.Windows.Forms.TextBox
    Public WithEvents Cmd_设置 As System.Windows.Forms.Button
    Public WithEvents Cmd_打印预览 As System.Windows.Forms.Button
    Public WithEvents Cmd_临时保存 As System.Windows.Forms.Button
    Public WithEvents Cmd_新建病历 As System.Windows.Forms.Button
    Public WithEvents Cmd添加_开穴 As System.Windows.Forms.Button
    Public WithEvents Txt联系 As System.Windows.Forms.TextBox
    Public WithEvents Cmd添加_西医诊断 As System.Windows.Forms.Button
    Public WithEvents Cmd添加_中医诊断 As System.Windows.Forms.Button
    Public WithEvents Cmd添加_其他治疗 As System.Windows.Forms.Button
    Public WithEvents Cmd添加_针灸处方 As System.Windows.Forms.Button
    Public WithEvents Cmb其他治疗4 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb方法8 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb穴位8 As System.Windows.Forms.ComboBox
    Public WithEvents Cmd更多_开穴 As System.Windows.Forms.Button
    Public WithEvents Cmb其他治疗3 As System.Windows.Forms.ComboBox
    Public WithEvents Cmb其他治疗2 As System.Windows.Forms.ComboBox
    Public WithEvents Cmd更多_其他治疗 As System.Windows.Forms.Button
    Friend WithEvents ChuFangJianStatusBar As Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As Windows.Forms.ToolStripStatusLabel
    Public WithEvents Txt天7 As TextBox
    Public WithEvents Txt时7 As TextBox
    Public WithEvents Txt天6 As TextBox
    Public WithEvents Txt时6 As TextBox
    Public WithEvents Txt天5 As TextBox
    Public WithEvents Txt时5 As TextBox
    Public WithEvents Txt天4 As TextBox
    Public WithEvents Txt时4 As TextBox
    Public WithEvents Txt天3 As TextBox
    Public WithEvents Txt时3 As TextBox
    Public WithEvents Txt天2 As TextBox
    Public WithEvents Txt时2 As TextBox
End Class
