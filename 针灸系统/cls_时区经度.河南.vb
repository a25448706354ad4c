Partial Public Class cls_时区经度
    ''' <summary>
    ''' Looks up a district's longitude in whole degrees, returned as text such as "114", so callers
    ''' must parse it. All values here fall between 111 and 116. The arguments are ByRef but never
    ''' assigned, so the caller's variables are left unchanged.
    ''' </summary>
    Public Function HeLan(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Stays empty whenever the province, city or district does not match, so callers must test
        ' for "" before parsing.
        Dim strResult As String = ""

        ' The province must be exactly "河南" with no "省" suffix, while city names must carry their
        ' "市" suffix. Comparison is an exact text match, so extra spaces or other spellings fall
        ' through to the empty result. A Nothing argument compares equal to "" under Visual Basic
        ' string rules, so it gives "" rather than an exception.
        If str省 = "河南" And str地市 = "郑州市" Then
            ' There is no Case Else in any block, so an unknown district in a known city also
            ' returns "".
            Select Case strName
                ' The first matching Case sets strResult and the block ends. Each district name
                ' occurs only once in its block, so Case order does not affect the result. For
                ' example, 二七区 gives "114", which is 6 degrees west of 120°E, so 6 × 4 = 24
                ' minutes of solar time.
                Case "二七区"
                    strResult = "114"
                Case "中原区"
                    strResult = "114"
                Case "郑东新区"
                    strResult = "114"
                Case "管城区"
                    strResult = "114"
                Case "金水区"
                    strResult = "114"
                Case "经济开发区"
                    strResult = "114"
                Case "新郑市"
                    strResult = "114"
                ' 巩义市, 荥阳市, 新密市, 登封市 and 上街区 give 113, while the other 郑州市 names give 114. One
                ' city therefore spans a degree, which is 4 minutes of solar time.
                Case "巩义市"
                    strResult = "113"
                Case "荥阳市"
                    strResult = "113"
                Case "中牟县"
                    strResult = "114"
                Case "新密市"
                    strResult = "113"
                Case "登封市"
                    strResult = "113"
                Case "惠济区"
                    strResult = "114"
                Case "上街区"
                    strResult = "113"
                Case "高新技术开发区"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "开封市" Then
            ' 开封市 gives 114 except for 杞县 and 兰考县, which give 115.
            Select Case strName
                Case "金明区"
                    strResult = "114"
                Case "龙亭区"
                    strResult = "114"
                Case "顺河区"
                    strResult = "114"
                Case "鼓楼区"
                    strResult = "114"
                Case "禹王台区"
                    strResult = "114"
                Case "通许县"
                    strResult = "114"
                Case "开封县"
                    strResult = "114"
                Case "杞县"
                    strResult = "115"
                Case "兰考县"
                    strResult = "115"
                Case "尉氏县"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "洛阳市" Then
            ' 洛阳市 gives 112 for most names, and only 偃师市 and 吉利区 give 113. With 112 the result is
            ' 8 × 4 = 32 minutes from the 120°E meridian.
            Select Case strName
                Case "涧西区"
                    strResult = "112"
                Case "西工区"
                    strResult = "112"
                Case "洛龙区"
                    strResult = "112"
                Case "嵩县"
                    strResult = "112"
                Case "偃师市"
                    strResult = "113"
                Case "孟津县"
                    strResult = "112"
                Case "汝阳县"
                    strResult = "112"
                Case "伊川县"
                    strResult = "112"
                Case "洛宁县"
                    strResult = "112"
                Case "宜阳县"
                    strResult = "112"
                Case "栾川县"
                    strResult = "112"
                Case "新安县"
                    strResult = "112"
                Case "伊滨区"
                    strResult = "112"
                Case "吉利区"
                    strResult = "113"
                Case "瀍河区"
                    strResult = "112"
                Case "老城区"
                    strResult = "112"
            End Select
        ElseIf str省 = "河南" And str地市 = "平顶山市" Then
            ' Every listed 平顶山市 name gives 113, so within this city the result only tells whether
            ' the name is known.
            Select Case strName
                Case "湛河区"
                    strResult = "113"
                Case "卫东区"
                    strResult = "113"
                Case "新华区"
                    strResult = "113"
                Case "汝州市"
                    strResult = "113"
                Case "舞钢市"
                    strResult = "113"
                Case "郏县"
                    strResult = "113"
                Case "叶县"
                    strResult = "113"
                Case "鲁山县"
                    strResult = "113"
                Case "宝丰县"
                    strResult = "113"
                Case "石龙区"
                    strResult = "113"
            End Select
        ElseIf str省 = "河南" And str地市 = "焦作市" Then
            ' 焦作市 likewise gives 113 for every listed name, and an unlisted name still gives "".
            Select Case strName
                Case "山阳区"
                    strResult = "113"
                Case "解放区"
                    strResult = "113"
                Case "马村区"
                    strResult = "113"
                Case "中站区"
                    strResult = "113"
                Case "沁阳市"
                    strResult = "113"
                Case "孟州市"
                    strResult = "113"
                Case "修武县"
                    strResult = "113"
                Case "温县"
                    strResult = "113"
                Case "武陟县"
                    strResult = "113"
                Case "博爱县"
                    strResult = "113"
            End Select
        ElseIf str省 = "河南" And str地市 = "鹤壁市" Then
            ' 浚县 is the only 鹤壁市 name at 115, and the rest give 114.
            Select Case strName
                Case "淇滨区"
                    strResult = "114"
                Case "浚县"
                    strResult = "115"
                Case "淇县"
                    strResult = "114"
                Case "鹤山区"
                    strResult = "114"
                Case "山城区"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "新乡市" Then
            ' All twelve 新乡市 names give 114.
            Select Case strName
                Case "牧野区"
                    strResult = "114"
                Case "红旗区"
                    strResult = "114"
                Case "卫滨区"
                    strResult = "114"
                Case "卫辉市"
                    strResult = "114"
                Case "辉县市"
                    strResult = "114"
                Case "新乡县"
                    strResult = "114"
                Case "获嘉县"
                    strResult = "114"
                Case "原阳县"
                    strResult = "114"
                Case "长垣县"
                    strResult = "114"
                Case "延津县"
                    strResult = "114"
                Case "封丘县"
                    strResult = "114"
                Case "凤泉区"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "安阳市" Then
            ' 安阳市 gives 114 except for 滑县 and 内黄县, which give 115. The name 开发区 here is distinct
            ' from 经济开发区 and 高新技术开发区 because the whole string must match.
            Select Case strName
                Case "龙安区"
                    strResult = "114"
                Case "殷都区"
                    strResult = "114"
                Case "文峰区"
                    strResult = "114"
                Case "开发区"
                    strResult = "114"
                Case "北关区"
                    strResult = "114"
                Case "林州市"
                    strResult = "114"
                Case "安阳县"
                    strResult = "114"
                Case "滑县"
                    strResult = "115"
                Case "汤阴县"
                    strResult = "114"
                Case "内黄县"
                    strResult = "115"
            End Select
        ElseIf str省 = "河南" And str地市 = "濮阳市" Then
            ' 台前县 gives 116, the largest value in this function, shared with 固始县 and five 商丘市
            ' names. A value of 116 is 4 × 4 = 16 minutes from the 120°E meridian.
            Select Case strName
                Case "濮阳县"
                    strResult = "115"
                Case "南乐县"
                    strResult = "115"
                Case "台前县"
                    strResult = "116"
                Case "清丰县"
                    strResult = "115"
                Case "范县"
                    strResult = "115"
                Case "华龙区"
                    strResult = "115"
            End Select
        ElseIf str省 = "河南" And str地市 = "许昌市" Then
            ' In 许昌市, 禹州市 and 襄城县 give 113, and the other four names give 114.
            Select Case strName
                Case "魏都区"
                    strResult = "114"
                Case "禹州市"
                    strResult = "113"
                Case "长葛市"
                    strResult = "114"
                Case "许昌县"
                    strResult = "114"
                Case "鄢陵县"
                    strResult = "114"
                Case "襄城县"
                    strResult = "113"
            End Select
        ElseIf str省 = "河南" And str地市 = "漯河市" Then
            ' All five 漯河市 names give 114.
            Select Case strName
                Case "郾城区"
                    strResult = "114"
                Case "临颍县"
                    strResult = "114"
                Case "召陵区"
                    strResult = "114"
                Case "舞阳县"
                    strResult = "114"
                Case "源汇区"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "三门峡市" Then
            ' 三门峡市 holds the smallest values here. 湖滨区, 灵宝市, 陕县 and 卢氏县 give 111, which is 9 × 4 =
            ' 36 minutes from 120°E, while 渑池县 and 义马市 give 112.
            Select Case strName
                Case "渑池县"
                    strResult = "112"
                Case "湖滨区"
                    strResult = "111"
                Case "义马市"
                    strResult = "112"
                Case "灵宝市"
                    strResult = "111"
                Case "陕县"
                    strResult = "111"
                Case "卢氏县"
                    strResult = "111"
            End Select
        ElseIf str省 = "河南" And str地市 = "南阳市" Then
            ' 南阳市 spans three values within one city. 西峡县 and 淅川县 give 111; 邓州市, 镇平县, 南召县, 内乡县 and
            ' 新野县 give 112; the rest give 113. That is an 8-minute spread.
            Select Case strName
                Case "社旗县"
                    strResult = "113"
                Case "西峡县"
                    strResult = "111"
                Case "卧龙区"
                    strResult = "113"
                Case "宛城区"
                    strResult = "113"
                Case "邓州市"
                    strResult = "112"
                Case "桐柏县"
                    strResult = "113"
                Case "方城县"
                    strResult = "113"
                Case "淅川县"
                    strResult = "111"
                Case "镇平县"
                    strResult = "112"
                Case "唐河县"
                    strResult = "113"
                Case "南召县"
                    strResult = "112"
                Case "内乡县"
                    strResult = "112"
                Case "新野县"
                    strResult = "112"
            End Select
        ElseIf str省 = "河南" And str地市 = "商丘市" Then
            ' 商丘市 gives 115 for 宁陵县, 民权县, 柘城县 and 睢县, and 116 for the other five names.
            Select Case strName
                Case "宁陵县"
                    strResult = "115"
                Case "虞城县"
                    strResult = "116"
                Case "民权县"
                    strResult = "115"
                Case "夏邑县"
                    strResult = "116"
                Case "柘城县"
                    strResult = "115"
                Case "睢县"
                    strResult = "115"
                Case "睢阳区"
                    strResult = "116"
                Case "梁园区"
                    strResult = "116"
                Case "永城市"
                    strResult = "116"
            End Select
        ElseIf str省 = "河南" And str地市 = "周口市" Then
            ' 周口市 gives 115 for every name except 扶沟县, which gives 114.
            Select Case strName
                Case "东新区"
                    strResult = "115"
                Case "鹿邑县"
                    strResult = "115"
                Case "淮阳县"
                    strResult = "115"
                Case "扶沟县"
                    strResult = "114"
                Case "西华县"
                    strResult = "115"
                Case "商水县"
                    strResult = "115"
                Case "项城市"
                    strResult = "115"
                Case "沈丘县"
                    strResult = "115"
                Case "川汇区"
                    strResult = "115"
                ' The name "经济开发区" also appears under 郑州市, where it gives "114". Only the city
                ' check keeps the two apart, so the city must always be passed along with the
                ' district.
                Case "经济开发区"
                    strResult = "115"
                Case "太康县"
                    strResult = "115"
                Case "郸城县"
                    strResult = "115"
            End Select
        ElseIf str省 = "河南" And str地市 = "驻马店市" Then
            ' 驻马店市 runs from 113 for 泌阳县, through 114 for most names, to 115 for 新蔡县 and 平舆县.
            Select Case strName
                Case "确山县"
                    strResult = "114"
                Case "新蔡县"
                    strResult = "115"
                Case "上蔡县"
                    strResult = "114"
                Case "泌阳县"
                    strResult = "113"
                Case "西平县"
                    strResult = "114"
                Case "遂平县"
                    strResult = "114"
                Case "汝南县"
                    strResult = "114"
                Case "平舆县"
                    strResult = "115"
                Case "正阳县"
                    strResult = "114"
                Case "驿城区"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "信阳市" Then
            ' In 信阳市, 固始县 gives 116, 平桥区 and 浉河区 give 114, and the remaining names give 115.
            Select Case strName
                Case "商城县"
                    strResult = "115"
                Case "潢川县"
                    strResult = "115"
                Case "淮滨县"
                    strResult = "115"
                Case "息县"
                    strResult = "115"
                Case "新县"
                    strResult = "115"
                Case "固始县"
                    strResult = "116"
                Case "罗山县"
                    strResult = "115"
                Case "光山县"
                    strResult = "115"
                Case "平桥区"
                    strResult = "114"
                Case "浉河区"
                    strResult = "114"
            End Select
        ElseIf str省 = "河南" And str地市 = "济源市" Then
            ' This city accepts only the single district name "城区五"; any other name returns "".
            Select Case strName
                Case "城区五"
                    strResult = "113"
            End Select
        End If


        ' There is a single exit point, so every unmatched path ends here with the initial empty
        ' string.
        Return strResult
    End Function

End Class
