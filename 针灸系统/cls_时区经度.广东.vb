' Looks up a Guangdong district or county by its province, city and district names and returns a
' whole-number string from 110 to 117, or an empty string when there is no match. The lookup has
' two levels: an ElseIf chain tests province and city together to pick one city block, then a
' Select Case on the district name picks the value. Every test is an exact string comparison, so a
' name spelled differently or padded with spaces falls through. The three arguments are declared
' ByRef but are only read, never assigned.
Imports vbpDalleRix
Partial Public Class cls_时区经度
    ''' <summary>
    ''' Every branch repeats the test for "广东" beside its city, so any other province returns "".
    ''' For example, ("广西", "广州市", "天河区") matches no branch. A Nothing argument compares like an
    ''' empty string under VB's = operator, so it also matches nothing and raises no error.
    ''' </summary>
    Public Function GuangDong(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starting at "" means an unknown city, or a district missing from its city's Case lists,
        ' returns an empty string rather than Nothing.
        Dim s时区 As String = ""
        If str省 = "广东" And str地市 = "广州市" Then '白云区|天河区|海珠区|越秀区|黄埔区|南沙区|花都区|增城区|从化区|番禺区|荔湾区|广州大学城 
            Select Case strName
                Case "白云区", "天河区", "海珠区", "越秀区", "黄埔区", "南沙区", "花都区", "番禺区", "荔湾区", "广州大学城"
                    s时区 = "113" '时区 东八
                ' 增城区 and 从化区 are the only Guangzhou entries given 114. The other ten listed names
                ' get 113.
                Case "增城区", "从化区"
                    s时区 = "114" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "深圳市" Then '深圳市 |罗湖区|福田区|南山区|宝安区|龙岗区|盐田区|大鹏新区|龙华新区|坪山新区|光明新区
            Select Case strName
                Case "罗湖区", "福田区", "南山区", "宝安区", "龙岗区", "盐田区", "大鹏新区", "龙华新区", "坪山新区", "光明新区"
                    s时区 = "114" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "珠海市" Then '斗门区 金湾区 香洲区
            Select Case strName
                Case "斗门区", "金湾区"
                    s时区 = "113" '时区 东八
                Case "香洲区"
                    s时区 = "114" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "汕头市" Then '龙湖区|金平区|濠江区|潮阳区|潮南区|澄海区|南澳县
            Select Case strName
                Case "龙湖区", "金平区", "濠江区", "潮阳区", "澄海区"
                    s时区 = "117" '时区 东八
                Case "潮南区"
                    s时区 = "116" '时区  东八
                Case "南澳县"
                    s时区 = "117" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "韶关市" Then '武江区，浈江区，曲江区，乐昌市，南雄市，仁化县，始兴县，翁源县，新丰县，乳源县
            Select Case strName
                Case "武江区", "浈江区", "南雄市"
                    s时区 = "114" '时区 东八
                Case "乐昌市"
                    s时区 = "113" '时区 东八
                Case "仁化县", "始兴县", "翁源县", "新丰县", "曲江区"
                    s时区 = "114" '时区 东八
                Case "乳源县"
                    s时区 = "113" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "河源市" Then '龙川县，紫金县，源城区，连平县，和平县，东源县
            Select Case strName
                Case "和平县", "龙川县", "紫金县", "连平县", "源城区", "东源县"
                    s时区 = "115" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "梅州市" Then '梅江区，兴宁市，梅县，蕉岭县，五华县，丰顺县，大埔县，平远县
            Select Case strName
                Case "梅江区", "兴宁市", "梅县", "蕉岭县", "丰顺县", "五华县", "平远县"
                    s时区 = "116" '时区 东八
                Case "大埔县"
                    s时区 = "117" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "揭阳市" Then '东山区、榕城区、普宁市、揭东县、揭西县、惠来县
            Select Case strName
                Case "东山区", "普宁市", "榕城区", "揭东县", "揭西县", "惠来县"
                    s时区 = "116" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "惠州市" Then '惠城区、惠阳区、大亚湾区、龙门县、博罗县、惠东县
            Select Case strName
                Case "惠阳区", "大亚湾区", "惠城区", "龙门县", "博罗县"
                    s时区 = "114" '时区 东八
                Case "惠东县"
                    s时区 = "115" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "汕尾市" Then '城区，陆河县，陆丰市，海丰县
            ' The same district name can sit under two cities. For example, ("广东", "汕尾市", "城区")
            ' stops here and gives "115", while ("广东", "中山市", "城区") reaches the 中山市 block and
            ' gives "113".
            Select Case strName
                Case "城区"
                    s时区 = "115" '时区 东八
                Case "陆丰市"
                    s时区 = "116" '时区 东八
                Case "陆河县"
                    s时区 = "116" '时区 东八
                Case "海丰县"
                    s时区 = "115" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "东莞市" Then '莞城区，南城区，万江区，东城区
            ' All four listed 东莞市 districts return the same "114". Any other district name under
            ' this city returns "".
            Select Case strName
                Case "莞城区"
                    s时区 = "114" '时区 东八
                Case "南城区"
                    s时区 = "114" '时区 东八
                Case "万江区"
                    s时区 = "114" '时区 东八
                Case "东城区"
                    s时区 = "114" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "中山市" Then '城区|火炬开发区
            Select Case strName
                Case "城区"
                    s时区 = "113" '时区 东八
                Case "火炬开发区"
                    s时区 = "113" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "江门市" Then '蓬江区|江海区|新会区|台山市|鹤山市|恩平市|开平市
            Select Case strName
                Case "蓬江区", "江海区", "新会区", "台山市", "鹤山市", "开平市"
                    s时区 = "113" '时区 东八
                Case "恩平市"
                    s时区 = "112" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "佛山市" Then '禅城区|南海区|顺德区|三水区|高明区
            Select Case strName
                Case "禅城区", "高明区", "三水区", "南海区", "顺德区"
                    s时区 = "113" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "阳江市" Then '江城区，阳西县，阳东县，阳春市
            Select Case strName
                Case "江城区", "阳西县", "阳东县", "阳春市"
                    s时区 = "112" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "湛江市" Then '麻章区，坡头区，赤坎区，霞山区，吴川市，雷州市，廉江市，徐闻县，遂溪县，经济技术开发区
            Select Case strName
                Case "麻章区", "坡头区", "赤坎区", "霞山区", "遂溪县", "雷州市", "廉江市", "徐闻县", "经济技术开发区"
                    s时区 = "110" '时区  东八
                Case "吴川市"
                    s时区 = "111" '时区  东八
            End Select
        ElseIf str省 = "广东" And str地市 = "茂名市" Then '茂南区、电白县、化州市、信宜市、高州市，茂港区
            Select Case strName
                Case "茂南区", "茂港区", "电白县", "化州市", "信宜市", "高州市"
                    s时区 = "111" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "肇庆市" Then '端州区，鼎湖区，高要市，广宁县，德庆县，怀集县，封开县，四会市
            ' 肇庆市 splits by district. 鼎湖区 and 四会市 get "113", and the other six listed names get
            ' "112".
            Select Case strName
                Case "端州区", "高要市", "广宁县", "德庆县", "怀集县", "封开县"
                    s时区 = "112" '时区 东八
                Case "鼎湖区", "四会市"
                    s时区 = "113" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "云浮市" Then '云城区，罗定市，云安县，新兴县，郁南县
            Select Case strName
                Case "云城区", "罗定市", "云安县", "新兴县", "郁南县"
                    s时区 = "112" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "清远市" Then '清城区，英德市，连州市，连山县，连南县，佛冈县，阳山县，清新县
            ' 清远市 is the only city here spread over three values. 佛冈县 gets "114", the 连 entries
            ' get "112", and 清城区, 英德市, 阳山县 and 清新县 get "113".
            Select Case strName
                Case "清城区", "英德市"
                    s时区 = "113" '时区 东八
                Case "佛冈县"
                    s时区 = "114" '时区 东八
                Case "阳山县", "清新县"
                    s时区 = "113" '时区 东八
                Case "连州市", "连山县", "连南县"
                    s时区 = "112" '时区 东八
            End Select
        ElseIf str省 = "广东" And str地市 = "潮州市" Then '湘桥区、潮安区，饶平县，枫溪区
            Select Case strName
                Case "湘桥区", "潮安区", "饶平县", "枫溪区"
                    s时区 = "117" '时区 东八
            End Select
        End If
        ' Callers must treat "" as "no match". Neither an unknown city nor an unknown district
        ' raises an error; both just leave the starting value unchanged.
        Return s时区
    End Function
End Class
