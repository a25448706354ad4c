' Looks up a county or district of Heilongjiang by province, prefecture-level city and its own
' name, and returns a fixed three-digit number as a string from hard-coded tables. The province
' and city choose one branch, and the district name chooses a value inside that branch. Any
' combination not listed yields an empty string, so callers must read "" as "not found".
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three arguments are declared ByRef but are only read, never assigned, so the caller's
    ''' variables stay unchanged. Matching is exact string equality under the project's compare
    ''' option, so names must have the same characters and suffix (区, 县, 市) as the table; "鹤岗"
    ''' without 市 matches nothing.
    ''' </summary>
    Function HeLongJiang(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starting from "" makes the empty string the result for every miss: a wrong province, an
        ' unknown city, or a district that is not in the chosen city's list.
        Dim str As String = ""

        ' Each branch repeats the province test instead of nesting it, so any province other than
        ' "黑龙江" fails every ElseIf and returns "". VB's And evaluates both operands, which does no
        ' harm with two plain comparisons, and a Nothing argument compares like "" instead of
        ' throwing.
        If str省 = "黑龙江" And str地市 = "鹤岗市" Then
            ' Within a branch, the first Case that matches sets the value and ends the Select; a
            ' name that matches no Case leaves str as "".
            Select Case strName
                Case "兴山区" : str = "130"
                Case "向阳区" : str = "130"
                Case "工农区" : str = "130"
                Case "南山区" : str = "130"
                Case "兴安区" : str = "130"
                Case "东山区" : str = "130"
                Case "萝北县" : str = "131"
                Case "绥滨县" : str = "132"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "双鸭山市" Then
            Select Case strName
                Case "尖山区" : str = "131"
                Case "岭东区" : str = "131"
                Case "四方台区" : str = "131"
                Case "宝山区" : str = "131"
                Case "集贤县" : str = "131"
                Case "宝清县" : str = "132"
                Case "友谊县" : str = "132"
                ' Worked example: ("黑龙江", "双鸭山市", "饶河县") fails the 鹤岗市 test, enters this branch
                ' and returns "134".
                Case "饶河县" : str = "134"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "鸡西市" Then
            Select Case strName
                Case "恒山区" : str = "131"
                Case "滴道区" : str = "131"
                Case "梨树区" : str = "131"
                Case "城子河区" : str = "131"
                Case "麻山区" : str = "131"
                Case "鸡冠区" : str = "131"
                Case "密山市" : str = "132"
                Case "虎林市" : str = "134"
                Case "鸡东县" : str = "131"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "大庆市" Then
            Select Case strName
                Case "萨尔图区" : str = "125"
                Case "龙凤区" : str = "125"
                Case "让胡路区" : str = "125"
                Case "红岗区" : str = "125"
                Case "大同区" : str = "125"
                Case "林甸县" : str = "125"
                Case "肇州县" : str = "125"
                Case "肇源县" : str = "125"
                Case "杜尔伯特县" : str = "124"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "伊春市" Then
            Select Case strName
                Case "伊春区" : str = "129"
                Case "南岔区" : str = "129"
                Case "友好区" : str = "129"
                Case "西林区" : str = "129"
                Case "翠峦区" : str = "129"
                Case "新青区" : str = "130"
                Case "美溪区" : str = "129"
                Case "金山屯区" : str = "129"
                Case "五营区" : str = "129"
                Case "乌马河区" : str = "129"
                Case "汤旺河区" : str = "130"
                Case "带岭区" : str = "129"
                Case "乌伊岭区" : str = "129"
                Case "红星区" : str = "129"
                Case "上甘岭区" : str = "129"
                Case "铁力市" : str = "128"
                Case "嘉荫县" : str = "130"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "牡丹江市" Then
            Select Case strName
                Case "爱民区" : str = "130"
                Case "东安区" : str = "130"
                Case "阳明区" : str = "130"
                Case "西安区" : str = "130"
                Case "绥芬河市" : str = "131"
                Case "海林市" : str = "129"
                Case "宁安市" : str = "129"
                Case "穆棱市" : str = "131"
                Case "林口县" : str = "130"
                Case "东宁县" : str = "131"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "佳木斯市" Then
            Select Case strName
                Case "桦川县" : str = "131"
                Case "抚远县" : str = "134"
                Case "桦南县" : str = "131"
                Case "汤原县" : str = "130"
                Case "前进区" : str = "130"
                ' 向阳区 also appears under 鹤岗市, so the same name can sit in several cities and only
                ' the city argument decides which table is searched.
                Case "向阳区" : str = "130"
                Case "东风区" : str = "130"
                Case "郊区" : str = "130"
                Case "同江市" : str = "132"
                Case "富锦市" : str = "132"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "七台河市" Then
            Select Case strName
                Case "勃利县" : str = "131"
                Case "桃山区" : str = "131"
                Case "新兴区" : str = "131"
                Case "茄子河区" : str = "131"
                ' Every entry listed for 七台河市 gives "131", but a district missing from this list
                ' still returns "".
                Case "金沙新区" : str = "131"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "黑河市" Then
            Select Case strName
                Case "北安市" : str = "127"
                Case "五大连池市" : str = "126"
                Case "逊克县" : str = "128"
                Case "孙吴县" : str = "127"
                Case "嫩江县" : str = "125"
                Case "爱辉区" : str = "128"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "绥化市" Then
            Select Case strName
                Case "北林区" : str = "127"
                Case "安达市" : str = "125"
                Case "肇东市" : str = "126"
                Case "海伦市" : str = "127"
                Case "绥棱县" : str = "127"
                Case "兰西县" : str = "126"
                Case "明水县" : str = "126"
                Case "青冈县" : str = "126"
                Case "庆安县" : str = "128"
                Case "望奎县" : str = "126"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "大兴安岭地区" Then
            Select Case strName
                Case "加格达奇区" : str = "124"
                Case "松岭区" : str = "124"
                Case "呼中区" : str = "124"
                Case "呼玛县" : str = "127"
                Case "塔河县" : str = "125"
                ' 漠河县 gives "122", the smallest value in these tables; the largest is "134" (饶河县,
                ' 虎林市, 抚远县), and every other value lies between them.
                Case "漠河县" : str = "122"
                Case "新林区" : str = "124"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "哈尔滨市" Then
            Select Case strName
                Case "阿城区" : str = "127"
                Case "尚志市" : str = "128"
                Case "双城市" : str = "126"
                Case "五常市" : str = "127"
                Case "方正县" : str = "129"
                Case "宾县" : str = "127"
                Case "依兰县" : str = "130"
                Case "巴彦县" : str = "127"
                Case "通河县" : str = "129"
                Case "木兰县" : str = "128"
                Case "延寿县" : str = "128"
                Case "呼兰区" : str = "127"
                Case "松北区" : str = "127"
                Case "道里区" : str = "127"
                Case "南岗区" : str = "127"
                Case "道外区" : str = "127"
                Case "香坊区" : str = "127"
                Case "平房区" : str = "127"
            End Select
        ElseIf str省 = "黑龙江" And str地市 = "齐齐哈尔市" Then
            Select Case strName
                Case "建华区" : str = "124"
                Case "龙沙区" : str = "124"
                Case "铁锋区" : str = "124"
                Case "梅里斯区" : str = "124"
                Case "昂昂溪区" : str = "124"
                Case "富拉尔基区" : str = "124"
                Case "碾子山区" : str = "123"
                Case "讷河市" : str = "125"
                Case "富裕县" : str = "124"
                Case "拜泉县" : str = "126"
                Case "甘南县" : str = "124"
                Case "依安县" : str = "125"
                Case "克山县" : str = "126"
                Case "龙江县" : str = "123"
                Case "克东县" : str = "126"
                ' Names are unique within each branch, so the order of the Case labels does not
                ' change any result.
                Case "泰来县" : str = "123"
            End Select
        End If

        ' The value is returned as text, not as a number; a caller that converts it with
        ' Integer.Parse must check for "" first, because parsing an empty string throws.
        Return str
    End Function
End Class
