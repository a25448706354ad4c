''' <summary>
''' Keeps per-user settings in the Visual Basic SaveSetting/GetSetting registry store under the
''' application name vbpZhenJiuChuFang. StratZhuChePrint seeds the flags in the
''' ZhiDingYi\ShowPrintControl section with defaults, and ShowPrintControl__getsetting reads a flag
''' back as an Integer, using "1" when the key is absent. A second pair stores and fetches strings
''' in the ZCIDNameShuJiuKu section. Every routine catches its own errors, logs them through
''' WriteErr and returns normally instead of raising.
''' </summary>
Module Module_ZhuChe
#Region "使用窗体  显示使用频率高的"
    ''' <summary>
    ''' This overwrites existing values, so calling it resets each listed key to its default. The
    ''' Boolean arguments reach the String parameter as the text "True" or "False".
    ''' </summary>
    Public Sub StratZhuChePrint()
        On Error GoTo ErrInfo
        PrintShowControl_Savesetting(True, "BiaoZhun")
        PrintShowControl_Savesetting(False, "ZhiDong")

        PrintShowControl_Savesetting(True, "left")
        PrintShowControl_Savesetting(False, "Center")

        PrintShowControl_Savesetting(0, "TuPian")

        PrintShowControl_Savesetting(1, "JiBinJianShu")
        PrintShowControl_Savesetting(1, "GongNenDuanLian")
        PrintShowControl_Savesetting(1, "ZhiWhuLiuZhu")
        PrintShowControl_Savesetting(1, "XieWeiDinWei")
        PrintShowControl_Savesetting(0, "XanChuan")

        PrintShowControl_Savesetting(1, "ChuFang")
        PrintShowControl_Savesetting(1, "ZhenDuanHelp")
        PrintShowControl_Savesetting(1, "QiTaZhiLiao")
        PrintShowControl_Savesetting(1, "ChaoZhou")

        PrintShowControl_Savesetting(1, "YiZhu")

ExitSub:
        Exit Sub
ErrInfo:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "注册：StratZhuChePrint")
        Resume ExitSub
    End Sub

    Public Sub PrintShowControl_Savesetting(ByVal strVal As String, ByVal strName As String)
        On Error GoTo ErrInfo
        ' The value is stored under HKEY_CURRENT_USER\Software\VB and VBA Program Settings, so
        ' each Windows user keeps separate settings.
        SaveSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", strName, strVal)
        '先写入注册表，参数：应用程序项，子项，键，键值
ExitSub:
        Exit Sub
ErrInfo:
        WriteErr(Err.Description, "注册：PrintShowControl_Savesetting")
        Resume ExitSub
    End Sub
    Public Function ShowPrintControl__getsetting(ByVal strName As String, Optional ByVal str默认 As String = "1") As Integer
        On Error GoTo ErrInfo
        ' If the stored text cannot be converted, the error path leaves the result at 0, so
        ' callers get 0 rather than str默认.
        ShowPrintControl__getsetting = CInt(GetSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", strName, str默认))
ExitFunction:
        Exit Function
ErrInfo:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "注册：ShowPrintControl__getsetting")
        Resume ExitFunction
    End Function
#End Region
#Region "自定义"
    Private Const REG_SZ As Short = 1
    Public Sub ZCIDNameShuJiuKu_SaveSetting(TxtName As String, strVal As String)
        On Error GoTo ErrExit
        SaveSetting("vbpZhenJiuChuFang", "ZCIDNameShuJiuKu", TxtName, strVal)
ExitSub:
        Exit Sub
ErrExit:
        Call WriteErr(Err.Description, "注册：ZCIDNameShuJiuKu_SaveSetting")
        Resume ExitSub
    End Sub
    Public Function ZCIDNameShuJiuKu_getSetting(ByVal TxtName As String, Optional ByRef strStart As String = "") As String
        On Error GoTo ErrExit
        ' If an error occurs, the function returns Nothing, not strStart.
        ZCIDNameShuJiuKu_getSetting = GetSetting("vbpZhenJiuChuFang", "ZCIDNameShuJiuKu", TxtName, strStart)
ExitFunction:
        Exit Function
ErrExit:
        Call WriteErr(Err.Description, "注册：ZCIDNameShuJiuKu_getSetting")
        Resume ExitFunction
    End Function
#End Region

End Module
