' Looks up an approximate longitude, in whole degrees east, for a place named by province, city
' and district, and returns it as text such as "116". The single function JingDuVal branches first
' on the province name. Beijing, Tianjin, Shanghai, Chongqing and the Hong Kong/Macau/Taiwan group
' are answered from inline Select Case tables. Each other listed province is handed to its own
' per-province function with the same three arguments, and that function's result is returned
' unchanged. No state is kept between calls, so the order of calls does not matter. A province
' outside the chain, or a district missing from an inline table, yields an empty string.
Option Strict Off
Option Explicit On

Imports System.Math
Imports vbpDalleRix.cls_算八字

Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three arguments are declared ByRef and passed on ByRef to the per-province helpers; this
    ''' function itself only reads them. Matching is plain string equality, so names must be spelled
    ''' exactly as in the tables, including suffixes such as 区 or 县.
    ''' </summary>
    Public Function JingDuVal(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' The empty string is the default and is returned unchanged when no branch or Case
        ' matches, so an empty result means the place was not found here.
        Dim strReturnJingDu As String = ""

        ' For the four municipalities, both the province and the city must match. If the city text
        ' is wrong, for example 北京 with 朝阳区 given as the city, this table is skipped. No later
        ' branch tests 北京, so the function returns "".
        If str省 = "北京" And str地市 = "北京市" Then
            ' Most Beijing districts give 116, while 通州区, 顺义区, 怀柔区, 密云区 and 平谷区 give 117. Example:
            ' (北京, 北京市, 通州区) sets "117" and then leaves the If chain without testing any other
            ' branch.
            Select Case strName
                Case "朝阳区"
                    strReturnJingDu = "116"
                Case "海淀区"
                    strReturnJingDu = "116"
                Case "西城区"
                    strReturnJingDu = "116"
                Case "东城区"
                    strReturnJingDu = "116"
                Case "崇文区"
                    strReturnJingDu = "116"
                Case "宣武区"
                    strReturnJingDu = "116"
                Case "丰台区"
                    strReturnJingDu = "116"
                Case "石景山区"
                    strReturnJingDu = "116"
                Case "门头沟"
                    strReturnJingDu = "116"
                Case "房山区"
                    strReturnJingDu = "116"
                Case "通州区"
                    strReturnJingDu = "117"
                Case "大兴区"
                    strReturnJingDu = "116"
                Case "顺义区"
                    strReturnJingDu = "117"
                Case "怀柔区"
                    strReturnJingDu = "117"
                Case "密云区"
                    strReturnJingDu = "117"
                Case "昌平区"
                    strReturnJingDu = "116"
                Case "平谷区"
                    strReturnJingDu = "117"
                Case "延庆县"
                    strReturnJingDu = "116"
            End Select

        ElseIf str省 = "天津" And str地市 = "天津市" Then
            ' Every Tianjin entry gives 117 except 塘沽区, 汉沽区 and 宁河县, which give 118.
            Select Case strName
                Case "东丽区"
                    strReturnJingDu = "117"
                Case "和平区"
                    strReturnJingDu = "117"
                Case "河北区"
                    strReturnJingDu = "117"
                Case "河东区"
                    strReturnJingDu = "117"
                Case "河西区"
                    strReturnJingDu = "117"
                Case "红桥区"
                    strReturnJingDu = "117"
                Case "蓟县"
                    strReturnJingDu = "117"
                Case "静海县"
                    strReturnJingDu = "117"
                Case "南开区"
                    strReturnJingDu = "117"
                Case "塘沽区"
                    ' Only 塘沽区, 汉沽区 and 宁河县 give 118 here; changing a value means editing that one
                    ' Case, because nothing is shared between entries.
                    strReturnJingDu = "118"
                Case "西青区"
                    strReturnJingDu = "117"
                Case "武清区"
                    strReturnJingDu = "117"
                Case "津南区"
                    strReturnJingDu = "117"
                Case "汉沽区"
                    strReturnJingDu = "118"
                Case "大港区"
                    strReturnJingDu = "117"
                Case "北辰区"
                    strReturnJingDu = "117"
                Case "宝坻区"
                    strReturnJingDu = "117"
                Case "宁河县"
                    strReturnJingDu = "118"
            End Select
        ElseIf str省 = "上海" And str地市 = "上海市" Then
            ' Every Shanghai entry gives 121 except 虹口区, 杨浦区 and 浦东新区, which give 122.
            Select Case strName
                Case "徐汇区"
                    strReturnJingDu = "121"
                Case "长宁区"
                    strReturnJingDu = "121"
                Case "静安区"
                    strReturnJingDu = "121"
                Case "闸北区"
                    strReturnJingDu = "121"
                Case "虹口区"
                    strReturnJingDu = "122"
                Case "杨浦区"
                    strReturnJingDu = "122"
                Case "宝山区"
                    strReturnJingDu = "121"
                Case "闵行区"
                    strReturnJingDu = "121"
                Case "嘉定区"
                    strReturnJingDu = "121"
                Case "浦东新区"
                    strReturnJingDu = "122"
                Case "青浦区"
                    strReturnJingDu = "121"
                Case "松江区"
                    strReturnJingDu = "121"
                Case "金山区"
                    strReturnJingDu = "121"
                Case "奉贤区"
                    strReturnJingDu = "121"
                Case "普陀区"
                    strReturnJingDu = "121"
                Case "崇明县"
                    strReturnJingDu = "121"
                Case "黄浦区"
                    strReturnJingDu = "121"
            End Select
        ElseIf str省 = "重庆" And str地市 = "重庆市" Then
            ' Chongqing values range from 106, for western districts such as 永川区 and 沙坪坝区, to 110,
            ' for 奉节县, 巫溪县 and 巫山县.
            Select Case strName
                Case "万州区"
                    ' Example: (重庆, 重庆市, 万州区) returns "108". A district listed under another
                    ' municipality, such as 渝中区 passed with 北京, returns "" because each table is
                    ' reached only through its own province and city pair.
                    strReturnJingDu = "108"
                Case "涪陵区"
                    strReturnJingDu = "107"
                Case "梁平县"
                    strReturnJingDu = "109"
                Case "南川区"
                    strReturnJingDu = "107"
                Case "潼南县"
                    strReturnJingDu = "106"
                Case "大足区"
                    strReturnJingDu = "106"
                Case "黔江区"
                    strReturnJingDu = "109"
                Case "武隆县"
                    strReturnJingDu = "108"
                Case "丰都县"
                    strReturnJingDu = "108"
                Case "奉节县"
                    strReturnJingDu = "110"
                Case "开县"
                    strReturnJingDu = "108"
                Case "云阳县"
                    strReturnJingDu = "109"
                Case "忠县"
                    strReturnJingDu = "108"
                Case "巫溪县"
                    strReturnJingDu = "110"
                Case "巫山县"
                    strReturnJingDu = "110"
                Case "石柱县"
                    strReturnJingDu = "108"
                Case "彭水县"
                    strReturnJingDu = "108"
                Case "垫江县"
                    strReturnJingDu = "107"
                Case "酉阳县"
                    strReturnJingDu = "109"
                Case "秀山县"
                    strReturnJingDu = "109"
                Case "璧山县"
                    strReturnJingDu = "106"
                Case "荣昌县"
                    strReturnJingDu = "106"
                Case "铜梁县"
                    strReturnJingDu = "106"
                Case "合川区"
                    strReturnJingDu = "106"
                Case "巴南区"
                    strReturnJingDu = "107"
                Case "北碚区"
                    strReturnJingDu = "106"
                Case "江津区"
                    strReturnJingDu = "106"
                Case "渝北区"
                    strReturnJingDu = "107"
                Case "长寿区"
                    strReturnJingDu = "107"
                Case "永川区"
                    strReturnJingDu = "106"
                Case "江北区"
                    strReturnJingDu = "107"
                Case "南岸区"
                    strReturnJingDu = "107"
                Case "九龙坡区"
                    strReturnJingDu = "107"
                Case "沙坪坝区"
                    strReturnJingDu = "106"
                Case "大渡口区"
                    strReturnJingDu = "106"
                Case "綦江区"
                    strReturnJingDu = "107"
                Case "渝中区"
                    strReturnJingDu = "107"
                Case "高新区"
                    strReturnJingDu = "107"
                Case "北部新区"
                    strReturnJingDu = "107"
                Case "城口县"
                    strReturnJingDu = "109"
            End Select
        ElseIf str省 = "湖北" Then
            ' Example: any call whose province is 湖北 goes to FuBei, whatever the city text is, and
            ' FuBei's return value becomes the result.
            strReturnJingDu = FuBei(str省, str地市, strName)
        ElseIf str省 = "湖南" Then
            strReturnJingDu = FuLan(str省, str地市, strName)
        ElseIf str省 = "云南" Then
            strReturnJingDu = YunLan(str省, str地市, strName)
        ElseIf str省 = "贵州" Then
            strReturnJingDu = GeiZhou(str省, str地市, strName)
        ElseIf str省 = "四川" Then
            strReturnJingDu = ShiChuan(str省, str地市, strName)
        ElseIf str省 = "河北" Then
            strReturnJingDu = HeBei(str省, str地市, strName)
        ElseIf str省 = "河南" Then
            strReturnJingDu = HeLan(str省, str地市, strName)
        ElseIf str省 = "山东" Then
            strReturnJingDu = ShanDong(str省, str地市, strName)
        ElseIf str省 = "山西" Then
            ' 山西 and 陕西 share a romanised name, so their helpers are told apart by the suffixes in
            ' ShanXi_山 and ShanXi_陕. Each province branch must stay paired with the helper that
            ' carries its own character.
            strReturnJingDu = ShanXi_山(str省, str地市, strName)
        ElseIf str省 = "内蒙古" Then
            strReturnJingDu = NeiMongGu(str省, str地市, strName)
        ElseIf str省 = "安徽" Then
            strReturnJingDu = AnHui(str省, str地市, strName)
        ElseIf str省 = "福建" Then
            strReturnJingDu = FuJian(str省, str地市, strName)
        ElseIf str省 = "江苏" Then
            strReturnJingDu = JianShu(str省, str地市, strName)
        ElseIf str省 = "江西" Then
            strReturnJingDu = JianXi(str省, str地市, strName)
        ElseIf str省 = "浙江" Then
            strReturnJingDu = ZheJiang(str省, str地市, strName)
        ElseIf str省 = "黑龙江" Then
            strReturnJingDu = HeLongJiang(str省, str地市, strName)
        ElseIf str省 = "吉林" Then
            strReturnJingDu = JiLing(str省, str地市, strName)
        ElseIf str省 = "辽宁" Then
            strReturnJingDu = LiaoNing(str省, str地市, strName)
        ElseIf str省 = "广东" Then
            strReturnJingDu = GuangDong(str省, str地市, strName)
        ElseIf str省 = "广西" Then
            strReturnJingDu = GuangXi(str省, str地市, strName)
        ElseIf str省 = "海南" Then
            strReturnJingDu = HaiNan(str省, str地市, strName)
        ElseIf str省 = "西藏" Then
            strReturnJingDu = XiZhang(str省, str地市, strName)
        ElseIf str省 = "甘肃" Then
            strReturnJingDu = GanShu(str省, str地市, strName)
        ElseIf str省 = "宁夏" Then
            strReturnJingDu = NingXia(str省, str地市, strName)
        ElseIf str省 = "青海" Then
            strReturnJingDu = QingHai(str省, str地市, strName)
        ElseIf str省 = "陕西" Then
            ' This is the 陕西 counterpart of the 山西 branch above; the two names differ only in
            ' their first character.
            strReturnJingDu = ShanXi_陕(str省, str地市, strName)
        ElseIf str省 = "新疆" Then
            strReturnJingDu = XingJiang(str省, str地市, strName)
        ElseIf str省 = "港澳台" And str地市 = "各县市" Then
            ' Values in this table run from 113, for 澳门, to 122, for places such as 台北市, 基隆市, 宜兰县
            ' and 花莲县. Example: (港澳台, 各县市, 香港) returns "114".
            Select Case strName
                Case "香港"
                    strReturnJingDu = "114"
                Case "澳门"
                    strReturnJingDu = "113"
                Case "台北市"
                    strReturnJingDu = "122"
                Case "高雄市"
                    strReturnJingDu = "120"
                Case "基隆市"
                    strReturnJingDu = "122"
                Case "台中市"
                    strReturnJingDu = "121"
                Case "台南市"
                    strReturnJingDu = "120"
                Case "新竹市"
                    strReturnJingDu = "121"
                Case "嘉义市"
                    strReturnJingDu = "120"
                Case "台北县"
                    strReturnJingDu = "121"
                Case "宜兰县"
                    strReturnJingDu = "122"
                Case "桃园县"
                    strReturnJingDu = "121"
                Case "苗栗县"
                    strReturnJingDu = "121"
                Case "台中县"
                    strReturnJingDu = "121"
                Case "彰化县"
                    strReturnJingDu = "121"
                Case "南投县"
                    strReturnJingDu = "121"
                Case "云林县"
                    strReturnJingDu = "120"
                Case "台南县"
                    strReturnJingDu = "120"
                Case "高雄县"
                    strReturnJingDu = "120"
                Case "屏东县"
                    strReturnJingDu = "120"
                Case "台东县"
                    strReturnJingDu = "121"
                Case "花莲县"
                    strReturnJingDu = "122"
                Case "澎湖县"
                    strReturnJingDu = "120"
            End Select
        End If

        ' This is the only exit point. No trimming or numeric conversion is applied, so the caller
        ' receives the table text, the helper's result, or "" as it is.
        Return strReturnJingDu

    End Function

End Class
