' Looks up a fixed whole-number string for a district or county in one province, using the
' province, city and district names passed in. The single method uses an If/ElseIf chain to pick
' the city, then a Select Case to pick the district, and returns the matched text or an empty
' string. No state is kept between calls, so calls can come in any order.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' All three arguments are ByRef but are only read, so the caller's variables come back
    ''' unchanged. For example, ("吉林", "延边州", "延吉市") returns "130", while ("吉林", "长春市", "延吉市")
    ''' returns an empty string because each district is searched only under its own city.
    ''' </summary>
    Public Function JiLing(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Stays empty when any of the three names finds no match, so callers must treat an empty
        ' result as "not found".
        Dim str As String = ""
        ' Every branch repeats the province test, so any province other than 吉林 skips all
        ' branches. And evaluates both comparisons even when the first one fails.
        If str省 = "吉林" And str地市 = "长春市" Then
            ' Names must match exactly. A district missing from the list leaves the result empty
            ' rather than falling back to a city-wide value.
            Select Case strName
                Case "德惠市"
                    str = "127"
                Case "榆树市"
                    str = "127"
                Case "九台市"
                    str = "126"
                Case "农安县"
                    str = "125"
                Case "朝阳区"
                    str = "125"
                Case "南关区"
                    str = "125"
                Case "宽城区"
                    str = "125"
                Case "二道区"
                    str = "125"
                Case "双阳区"
                    str = "126"
                Case "绿园区"
                    str = "125"
                Case "净月区"
                    str = "125"
                Case "高新技术开发区"
                    str = "125"
                Case "汽车产业开发区"
                    str = "125"
                Case "经济技术开发区"
                    str = "125"
            End Select
        ElseIf str省 = "吉林" And str地市 = "吉林市" Then
            Select Case strName
                Case "昌邑区"
                    str = "127"
                Case "龙潭区"
                    str = "127"
                Case "船营区"
                    str = "127"
                Case "丰满区"
                    str = "127"
                Case "舒兰市"
                    str = "127"
                Case "桦甸市"
                    str = "127"
                Case "蛟河市"
                    str = "127"
                Case "磐石市"
                    str = "126"
                Case "永吉县"
                    str = "127"
            End Select
        ElseIf str省 = "吉林" And str地市 = "四平市" Then
            Select Case strName
                Case "铁东区"
                    str = "124"
                Case "铁西区"
                    str = "124"
                Case "公主岭市"
                    str = "125"
                Case "双辽市"
                    str = "124"
                Case "梨树县"
                    str = "124"
                Case "伊通县"
                    str = "125"
            End Select
        ElseIf str省 = "吉林" And str地市 = "辽源市" Then
            Select Case strName
                Case "龙山区"
                    str = "125"
                Case "西安区"
                    str = "125"
                Case "东丰县"
                    str = "126"
                Case "东辽县"
                    str = "125"
            End Select
        ElseIf str省 = "吉林" And str地市 = "通化市" Then
            Select Case strName
                Case "东昌区"
                    str = "126"
                Case "梅河口市"
                    str = "126"
                Case "集安市"
                    str = "126"
                Case "通化县"
                    str = "126"
                Case "辉南县"
                    str = "126"
                Case "柳河县"
                    str = "126"
                Case "二道江区"
                    str = "126"
            End Select
        ElseIf str省 = "吉林" And str地市 = "白山市" Then
            Select Case strName
                Case "浑江区"
                    str = "126"
                Case "临江市"
                    str = "127"
                Case "江源区"
                    str = "126"
                Case "靖宇县"
                    str = "127"
                Case "抚松县"
                    str = "127"
                Case "长白县"
                    str = "128"
            End Select
        ElseIf str省 = "吉林" And str地市 = "松原市" Then
            Select Case strName
                Case "宁江区"
                    str = "125"
                Case "前郭县"
                    str = "125"
                Case "乾安县"
                    str = "124"
                Case "长岭县"
                    str = "124"
                Case "扶余县"
                    str = "125"
            End Select
        ElseIf str省 = "吉林" And str地市 = "白城市" Then
            Select Case strName
                Case "大安市"
                    str = "124"
                Case "洮南市"
                    str = "123"
                Case "通榆县"
                    str = "123"
                Case "镇赉县"
                    str = "123"
                Case "洮北区"
                    str = "123"
            End Select
        ElseIf str省 = "吉林" And str地市 = "延边州" Then
            ' Across all cities the returned numbers run from 123 to 130, and this branch holds
            ' the highest ones, 128 to 130.
            Select Case strName
                Case "延吉市"
                    str = "130"
                Case "图们市"
                    str = "130"
                Case "敦化市"
                    str = "128"
                Case "珲春市"
                    str = "130"
                Case "龙井市"
                    str = "129"
                Case "和龙市"
                    str = "129"
                Case "汪清县"
                    str = "130"
                Case "安图县"
                    str = "129"
            End Select
        End If
        ' The result is returned as text, not a number, so a caller doing arithmetic has to
        ' convert it and handle the empty case first.
        Return str
    End Function
End Class
