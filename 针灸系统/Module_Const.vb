''' <summary>
''' Holds the program's shared state in one module: a paragraph descriptor, a case-record structure
''' in a current and an older layout, one global instance of each, and screen scaling ratios. It
''' also holds the database connection string, version objects, and many global collections, strings
''' and flags. Module fields are initialized in declaration order the first time the module is
''' touched, so initializers that call other objects or functions run at that moment. Later
''' initializers may depend on earlier ones.
''' </summary>
Module Module_Const
    ''' <summary>
    ''' Pairs a piece of text with a font size and an alignment. The constructor's optional
    ''' parameter makes alignment StringAlignment.Near when omitted, so New(12, "x") yields Near
    ''' alignment.
    ''' </summary>
    Structure ParagraphInfo
        Dim FontSize As Integer
        Dim Text As String
        Dim String_Alignment As StringAlignment
        Public Sub New(ByVal font_size As Integer, ByVal Txt As String, Optional ByVal myStringAlignment As StringAlignment = StringAlignment.Near)
            FontSize = font_size
            Text = Txt
            String_Alignment = myStringAlignment
        End Sub
    End Structure

    ''' <summary>
    ''' One case-record. Each field carrying both attributes is a Char array with a declared fixed
    ''' length (编号 15, 姓名 12, 性别 2, 年龄 5, and so on) for a fixed-size record layout. Plain String
    ''' and String() fields have no declared length. A New instance leaves every array and string as
    ''' Nothing until assigned.
    ''' </summary>
    Structure Structure_病历处方

        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 编号() As Char    '病历编号
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 姓名() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 性别() As Char

        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 年龄() As Char

        Public 联系 As String
        Public 主诉 As String
        Public 既往史 As String
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 脉搏() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 血压1() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 血压2() As Char

        Public 体格检查 As String
        Public 辅助检查 As String

        ''' <summary>
        ''' The String() fields hold several entries each. Their element count is whatever the
        ''' assigning code gives them, since none is sized here.
        ''' </summary>
        Public 中医诊断() As String

        Public 辩证() As String

        Public 西医诊断() As String

        Public 穴位() As String

        Public 方法() As String

        ''' <summary>
        ''' Fixed length is 10 chars here, 8 for 费用 and 12 for 医生 and 时间. Values longer than these
        ''' sizes do not fit the declared layout.
        ''' </summary>
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 留针时间() As Char

        Public 功能锻炼() As String

        Public 开穴日期 As String

        Public 开穴() As String

        Public 其他治疗() As String

        Public 操作 As String
        Public 医嘱 As String
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 费用() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 医生() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 时间() As Char

        Public 穴位定位帮助 As String

        ''' <summary>
        ''' 辩证 and 治疗类型 are the only fields this layout has that Structure_病历处方_旧 lacks. Reordering
        ''' or retyping fields changes the layout of both structures' records.
        ''' </summary>
        Public 治疗类型 As String

    End Structure

    ''' <summary>
    ''' Same fields, order and fixed sizes as Structure_病历处方, except that 辩证 and 治疗类型 are absent.
    ''' Copying between the two layouts can match every other field one to one.
    ''' </summary>
    Structure Structure_病历处方_旧
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 编号() As Char    '病历编号
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 姓名() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 性别() As Char

        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 年龄() As Char

        Public 联系 As String
        Public 主诉 As String
        Public 既往史 As String
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 脉搏() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 血压1() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 血压2() As Char

        Public 体格检查 As String
        Public 辅助检查 As String

        Public 中医诊断() As String

        Public 西医诊断() As String

        Public 穴位() As String

        Public 方法() As String

        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 留针时间() As Char

        Public 功能锻炼() As String

        Public 开穴日期 As String

        Public 开穴() As String

        Public 其他治疗() As String

        Public 操作 As String
        Public 医嘱 As String
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 费用() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 医生() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 时间() As Char

        Public 穴位定位帮助 As String

    End Structure


    ''' <summary>
    ''' One global instance of each layout. The Boolean beside them starts False, since it has no
    ''' initializer.
    ''' </summary>
    Public g_Structure_病历处方 As New Structure_病历处方
    Public g_Structure_病历处方_旧 As New Structure_病历处方_旧
    Public g_Structure_bln病历处方_新 As Boolean

    ''' <summary>
    ''' Ratio of the primary screen to a 1280×800 base: a 1920×1080 screen gives 1.5 and 1.35, while
    ''' 1280×800 gives 1 and 1. It is computed once at module initialization, so later resolution
    ''' changes are not reflected.
    ''' </summary>
    Public gscreenWidth As Single = Screen.PrimaryScreen.Bounds.Width / 1280
    Public gscreenHeight As Single = Screen.PrimaryScreen.Bounds.Height / 800
    ''' <summary>
    ''' No initializer, so these start at 0 until assigned elsewhere.
    ''' </summary>
    Public gscreen注册Width As Single
    Public gscreen注册Height As Single
    Public glstFont As Font

    Public myclsKaiXie_Color As New vbpDalleRix.ClsJiShuan_KaiXie_Color
    Public gmy_Cls_真太阳时差 As New vbpDalleRix.Cls_真太阳时差

    ''' <summary>
    ''' The value returned by 公用模块.pas数据库解密 is wrapped in double quotes, and Replace doubles any
    ''' embedded quote so it stays one value: a"b becomes "a""b". The OleDb provider substitutes
    ''' |DataDirectory| when connecting. The function runs once, at module initialization.
    ''' </summary>
    Public con_string As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\中医适宜技术数据库.mdb;Jet OLEDB:Database password=""" & Replace(公用模块.pas数据库解密(), """", """""") & """;Persist Security Info=True"
    ''' <summary>
    ''' Same file path as in con_string, kept as a separate string.
    ''' </summary>
    Public g_数据库检测后路径 As String = "|DataDirectory|\中医适宜技术数据库.mdb"

    Public mstr_医学版本 As New vbp医学数据.ClsBanBenYiXue
    Public gstr_医学数据 As New vbp医学数据.Cls医学数据
    ''' <summary>
    ''' Calls mstr_医学版本 during initialization, so it relies on that field being declared above.
    ''' Moving this line before it would make it read Nothing.
    ''' </summary>
    Public mstr_版本号 As String = mstr_医学版本.YiXueShuJiu_YingYong(Module_ZhuChe.ZCIDNameShuJiuKu_getSetting("h", "newBan"))

    Public gmstr单穴位 As String
    Public gstrEnter_诊断 As String
    Public gstrEnter_其他治疗 As String

    ''' <summary>
    ''' The gCln_Cmb and gCln_Txt collections start empty and are shared program-wide. Each has a 更多
    ''' counterpart below, apart from gCln_功能锻炼.
    ''' </summary>
    Public gCln_Cmb中医诊断 As New Collection
    Public gCln_Cmb西医诊断 As New Collection
    Public gCln_Cmb穴位 As New Collection
    Public gCln_Cmb方法 As New Collection
    Public gCln_Txt开穴时 As New Collection
    Public gCln_Txt开穴天 As New Collection
    Public gCln_Cmb其他治疗 As New Collection
    Public gCln_功能锻炼 As New Collection
    Public gCln_lbl开穴显示 As New Collection

    Public gCln_西医诊断_更多 As New Collection
    Public gCln_中医诊断辩证_更多 As New Collection
    Public gCln_穴位_更多 As New Collection
    Public gCln_方法_更多 As New Collection
    Public gCln_开穴时_更多 As New Collection
    Public gCln_开穴天_更多 As New Collection
    Public gCln_其他治疗_更多 As New Collection
    Public gCln_开穴显示_更多 As New Collection

    Public gstrSum_穴位 As String
    Public g_Paragraphs As New Collection

    ''' <summary>
    ''' These Boolean flags start False. Those without an initializer, such as gbln参考文本复制, default
    ''' to False as well.
    ''' </summary>
    Public gbln_打印保存 As Boolean = False
    Public gbln_导入_no计算 As Boolean = False
    Public gblnHeight_医嘱操作_诊断加载 As Boolean = False
    Public gbln参考文本复制 As Boolean

    Public garrCmbList() As String
    Public gstrShiQuName As String
    Public gstr小标题 As String
    Public gshrt字号 As Short
    Public gintJingDu As Short
    Public gstrYiYanName As String
    Public gstrYiShenInputBox As String

    Public gbln功能锻炼 As Boolean = False
    Public gbln功能打印说明 As Boolean = False
    Public gbln数据库保存 As Boolean = False
    Public gstr治疗类型 As String
    Public bln数据库备份 As Boolean = False
    Public gbln辩证 As Boolean = False
    Public gstr保存口令 As String
    Public gbln保存口令 As Boolean = False
    ''' <summary>
    ''' Starts at 0 until changed elsewhere.
    ''' </summary>
    Public gshr登录方式_数据库路径 As Short = 0
    Public g_shtEnabled诊断_注意事项 As Short
    Public g_bln意外关闭 As Boolean = False
    Public g_版本信息说明 As String = ""
    Public g登录时间起 As DateTime
    Public g_cln人体模特穴位_all As New Collection

    ''' <summary>
    ''' Integer color values for two states. Both fore colors are 0, so only the back color differs
    ''' between Enter and Leave.
    ''' </summary>
    Public Const LeaveBackColor As Integer = 12632256
    Public Const EnterBackColor As Integer = 14737632
    Public Const LeaveForeColor As Integer = 0
    Public Const EnterForeColor As Integer = 0

End Module
