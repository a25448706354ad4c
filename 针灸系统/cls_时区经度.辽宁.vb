' Maps a Liaoning city and district name to a whole-number value stored as a short digit string,
' using one nested branch table. The outer If/ElseIf chain picks the city and the inner Select
' Case picks the district, so a district is found only together with its city. The class is
' Partial, so LiaoNing is one member among the other declarations of cls_时区经度. No state is shared
' between calls, and calls may come in any order.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' Reads its three arguments and never assigns them, so passing them ByRef leaves the caller's
    ''' variables unchanged. Each argument must equal a listed name exactly. A different spelling or
    ''' extra spaces falls through to the empty result. For example, ("辽宁", "大连市", "旅顺口区") gives
    ''' "121".
    ''' </summary>
    Public Function LiaoNing(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starts empty and stays empty on every path that finds no match. This covers a province
        ' other than 辽宁, an unlisted city, or a district not listed under the chosen city. Callers
        ' get "" instead of an exception, so they must test for it.
        Dim str经度 As String = ""
        ' Every branch checks the province again together with the city. Because VB's And does not
        ' short-circuit, both comparisons run each time, which does not change the result here.
        ' Only one branch can match, since the city names are all different.
        If str省 = "辽宁" And str地市 = "沈阳市" Then
            ' A district name is compared only with the cases under its own city. A district
            ' listed under a different city, or a city with no case for it, leaves the value
            ' empty.
            Select Case strName
                Case "苏家屯区"
                    str经度 = "123"
                Case "新民市"
                    str经度 = "123"
                Case "法库县"
                    str经度 = "123"
                Case "辽中县"
                    str经度 = "123"
                Case "康平县"
                    str经度 = "123"
                Case "皇姑区"
                    str经度 = "123"
                Case "铁西区"
                    str经度 = "123"
                Case "大东区"
                    str经度 = "123"
                Case "沈河区"
                    str经度 = "123"
                Case "东陵区"
                    ' Among the Shenyang districts this is the only entry set to "124"; all the
                    ' others are "123".
                    str经度 = "124"
                Case "于洪区"
                    str经度 = "123"
                Case "和平区"
                    str经度 = "123"
                Case "浑南新区"
                    str经度 = "123"
                Case "沈北新区"
                    str经度 = "123"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "大连市" Then
            Select Case strName
                Case "中山区"
                    str经度 = "122"
                Case "沙河口区"
                    str经度 = "122"
                Case "西岗区"
                    str经度 = "122"
                Case "甘井子区"
                    str经度 = "122"
                Case "高新园区"
                    str经度 = "122"
                Case "大连开发区"
                    str经度 = "122"
                Case "金州区"
                    str经度 = "122"
                Case "旅顺口区"
                    str经度 = "121"
                Case "普兰店市"
                    str经度 = "122"
                Case "瓦房店市"
                    str经度 = "122"
                Case "庄河市"
                    str经度 = "123"
                Case "长海县"
                    str经度 = "123"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "鞍山市" Then
            Select Case strName
                Case "铁东区"
                    str经度 = "123"
                Case "立山区"
                    str经度 = "123"
                Case "台安县"
                    str经度 = "122"
                Case "海城市"
                    str经度 = "123"
                Case "岫岩县"
                    str经度 = "123"
                ' 铁西区 also appears under 沈阳市. Each is found only under its own city's branch, and
                ' here both give "123".
                Case "铁西区"
                    str经度 = "123"
                Case "千山区"
                    str经度 = "123"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "抚顺市" Then
            Select Case strName
                Case "望花区"
                    str经度 = "124"
                Case "东洲区"
                    str经度 = "124"
                Case "新抚区"
                    str经度 = "124"
                Case "顺城区"
                    str经度 = "124"
                Case "抚顺县"
                    str经度 = "124"
                Case "新宾县"
                    str经度 = "125"
                Case "清原县"
                    str经度 = "125"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "本溪市" Then
            Select Case strName
                Case "桓仁县"
                    str经度 = "125"
                Case "本溪县"
                    str经度 = "124"
                Case "平山区"
                    str经度 = "124"
                Case "溪湖区"
                    str经度 = "124"
                Case "明山区"
                    str经度 = "124"
                Case "南芬区"
                    str经度 = "124"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "丹东市" Then
            Select Case strName
                Case "元宝区"
                    str经度 = "124"
                Case "振兴区"
                    str经度 = "124"
                Case "振安区"
                    str经度 = "124"
                Case "东港市"
                    str经度 = "124"
                Case "凤城市"
                    str经度 = "124"
                Case "宽甸县"
                    str经度 = "125"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "锦州市" Then
            Select Case strName
                Case "凌河区"
                    str经度 = "121"
                Case "古塔区"
                    str经度 = "121"
                Case "太和区"
                    str经度 = "121"
                Case "义县"
                    str经度 = "121"
                Case "凌海市"
                    str经度 = "121"
                Case "北镇市"
                    str经度 = "122"
                Case "黑山县"
                    str经度 = "122"
                Case "经济技术开发区"
                    str经度 = "121"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "葫芦岛市" Then
            Select Case strName
                Case "龙港区"
                    str经度 = "121"
                Case "连山区"
                    str经度 = "121"
                Case "兴城市"
                    str经度 = "121"
                Case "绥中县"
                    ' 绥中县 and 建昌县 are the two Huludao entries at "120", one less than the city's
                    ' other districts.
                    str经度 = "120"
                Case "建昌县"
                    str经度 = "120"
                Case "南票区"
                    str经度 = "121"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "营口市" Then
            Select Case strName
                Case "西市区"
                    str经度 = "122"
                Case "站前区"
                    str经度 = "122"
                Case "大石桥市"
                    str经度 = "123"
                Case "盖州市"
                    str经度 = "122"
                Case "老边区"
                    str经度 = "122"
                Case "鲅鱼圈区"
                    str经度 = "122"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "盘锦市" Then
            Select Case strName
                Case "盘山县"
                    str经度 = "122"
                Case "大洼县"
                    str经度 = "122"
                Case "兴隆台区"
                    str经度 = "122"
                Case "双台子区"
                    str经度 = "122"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "阜新市" Then
            Select Case strName
                Case "阜新县"
                    str经度 = "122"
                Case "彰武县"
                    str经度 = "123"
                Case "海州区"
                    str经度 = "122"
                Case "太平区"
                    str经度 = "122"
                Case "细河区"
                    str经度 = "122"
                Case "清河门区"
                    str经度 = "121"
                Case "新邱区"
                    str经度 = "122"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "辽阳市" Then
            Select Case strName
                Case "辽阳县"
                    str经度 = "123"
                Case "白塔区"
                    str经度 = "123"
                Case "文圣区"
                    str经度 = "123"
                Case "灯塔市"
                    str经度 = "123"
                Case "太子河区"
                    str经度 = "123"
                Case "弓长岭区"
                    str经度 = "123"
                Case "宏伟区"
                    str经度 = "123"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "朝阳市" Then
            Select Case strName
                Case "凌源市"
                    ' "119" for 凌源市 is the smallest value anywhere in the table. The largest is
                    ' "125", used in 抚顺市, 本溪市, 丹东市 and 铁岭市, so every non-empty result lies between
                    ' 119 and 125.
                    str经度 = "119"
                Case "北票市"
                    str经度 = "121"
                Case "喀喇沁左翼县"
                    str经度 = "120"
                Case "朝阳县"
                    str经度 = "120"
                Case "双塔区"
                    str经度 = "120"
                Case "建平县"
                    str经度 = "120"
                Case "龙城区"
                    str经度 = "120"
            End Select
        ElseIf str省 = "辽宁" And str地市 = "铁岭市" Then
            Select Case strName
                Case "银州区"
                    str经度 = "124"
                ' This 清河区 differs from 清河门区 under 阜新市. Matching is on the whole string, so
                ' neither name can select the other's case.
                Case "清河区"
                    str经度 = "124"
                Case "开原市"
                    str经度 = "124"
                Case "铁岭县"
                    str经度 = "124"
                Case "西丰县"
                    str经度 = "125"
                Case "昌图县"
                    str经度 = "124"
                Case "调兵山市"
                    str经度 = "124"
            End Select
        End If

        ' Returns either one digit string from the table or the initial empty string. Callers that
        ' need a number must convert it and handle "" separately.
        Return str经度
    End Function

End Class
