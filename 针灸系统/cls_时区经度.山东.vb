' Maps a Shandong city and county name to a short numeric string using two levels of lookup: an
' If/ElseIf chain picks the city branch, then a Select Case inside that branch picks the county.
' Each branch tests again that the province is "山东", so any other province fails every test. A
' name that occurs under several cities, such as "市中区" or "高新区", gets its value from whichever
' city branch the second argument selects. Any pair not listed yields the empty string, so callers
' must treat "" as not found. The method keeps no state between calls.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three arguments are only read and never assigned, so the caller's variables come back
    ''' unchanged even though they are passed ByRef. Matching is exact string equality with no
    ''' trimming, so "济宁" without "市", or a name with a trailing space, finds nothing.
    ''' </summary>
    Public Function ShanDong(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starts empty and is overwritten only by a matching Case. No Select has a Case Else, so
        ' an unknown province, city or county leaves it as "" at the Return.
        Dim str时区 As String = ""
        ' Every ElseIf tests a different city name, so at most one branch can match, and
        ' reordering the branches would not change any result. And evaluates both comparisons
        ' without short-circuiting, which is harmless because both are plain string tests.
        If str省 = "山东" And str地市 = "济宁市" Then
            ' Select Case takes the first label that matches, and no label repeats within this
            ' branch, so each county here has exactly one value. For example, "金乡县" gives "116"
            ' and "邹城市" gives "117".
            Select Case strName
                Case "梁山县"
                    str时区 = "116"
                Case "兖州市"
                    str时区 = "117"
                Case "微山县"
                    str时区 = "117"
                Case "汶上县"
                    str时区 = "116"
                Case "泗水县"
                    str时区 = "117"
                Case "嘉祥县"
                    str时区 = "116"
                Case "鱼台县"
                    str时区 = "117"
                Case "金乡县"
                    str时区 = "116"
                Case "邹城市"
                    str时区 = "117"
                ' "市中区" also appears under 济南市 and 枣庄市, and the city argument alone decides which
                ' of those entries is consulted. All three happen to give "117".
                Case "市中区"
                    str时区 = "117"
                Case "曲阜市"
                    str时区 = "117"
                Case "高新区"
                    str时区 = "117"
                Case "任城区"
                    str时区 = "117"
            End Select
        ElseIf str省 = "山东" And str地市 = "济南市" Then
            ' In the 济南市 branch most counties give "117". Only 章丘市 ("118") and 平阴县 ("116") differ.
            Select Case strName
                Case "长清区"
                    str时区 = "117"
                Case "历城区"
                    str时区 = "117"
                Case "天桥区"
                    str时区 = "117"
                Case "槐荫区"
                    str时区 = "117"
                Case "历下区"
                    str时区 = "117"
                Case "市中区"
                    str时区 = "117"
                Case "章丘市"
                    str时区 = "118"
                Case "平阴县"
                    str时区 = "116"
                Case "济阳县"
                    str时区 = "117"
                Case "商河县"
                    str时区 = "117"
                Case "高新区"
                    str时区 = "117"
            End Select
        ElseIf str省 = "山东" And str地市 = "青岛市" Then
            ' Every county listed under 青岛市 gives "120" except 莱西市, which gives "121".
            Select Case strName
                Case "莱西市"
                    str时区 = "121"
                Case "四方区"
                    str时区 = "120"
                Case "市北区"
                    str时区 = "120"
                Case "市南区"
                    str时区 = "120"
                Case "黄岛区"
                    str时区 = "120"
                Case "李沧区"
                    str时区 = "120"
                Case "即墨市"
                    str时区 = "120"
                Case "城阳区"
                    str时区 = "120"
                Case "崂山区"
                    str时区 = "120"
                Case "胶州市"
                    str时区 = "120"
                Case "平度市"
                    str时区 = "120"

            End Select
        ElseIf str省 = "山东" And str地市 = "淄博市" Then
            ' Every county in the 淄博市 branch returns "118", so here the county name only decides
            ' between "118" and "" for an unlisted name.
            Select Case strName
                Case "临淄区"
                    str时区 = "118"
                Case "张店区"
                    str时区 = "118"
                Case "周村区"
                    str时区 = "118"
                Case "淄川区"
                    str时区 = "118"
                Case "博山区"
                    str时区 = "118"
                Case "高青县"
                    str时区 = "118"
                Case "沂源县"
                    str时区 = "118"
                Case "桓台县"
                    str时区 = "118"

            End Select
        ElseIf str省 = "山东" And str地市 = "枣庄市" Then
            ' 枣庄市 splits two ways: 台儿庄区 and 峄城区 give "118", and the other four listed give "117".
            Select Case strName
                Case "滕州市"
                    str时区 = "117"
                Case "山亭区"
                    str时区 = "117"
                Case "台儿庄区"
                    str时区 = "118"
                Case "峄城区"
                    str时区 = "118"
                Case "薛城区"
                    str时区 = "117"
                Case "市中区"
                    str时区 = "117"
            End Select
        ElseIf str省 = "山东" And str地市 = "东营市" Then
            ' The blank lines between Case blocks have no effect, because Select Case still
            ' compares strName against each label in order. For example, "利津县" matches the third
            ' label and returns "118".
            Select Case strName
                Case "河口区"
                    str时区 = "119"

                Case "广饶县"
                    str时区 = "118"

                Case "利津县"
                    str时区 = "118"

                Case "垦利区"
                    str时区 = "119"

                Case "东营区"
                    str时区 = "119"


            End Select
        ElseIf str省 = "山东" And str地市 = "潍坊市" Then
            ' 潍坊市 mostly gives "119". The only exceptions are 青州市 ("118") and 高密市 ("120"). An
            ' unlisted or misspelt district still returns "".
            Select Case strName
                Case "潍城区"
                    str时区 = "119"
                Case "奎文区"
                    str时区 = "119"
                Case "高新区"
                    str时区 = "119"
                Case "寒亭区"
                    str时区 = "119"
                Case "寿光市"
                    str时区 = "119"
                Case "青州市"
                    str时区 = "118"
                Case "诸城市"
                    str时区 = "119"
                Case "安丘市"
                    str时区 = "119"
                Case "高密市"
                    str时区 = "120"
                Case "昌邑市"
                    str时区 = "119"
                Case "昌乐县"
                    str时区 = "119"
                Case "临朐县"
                    str时区 = "119"
                Case "坊子区"
                    str时区 = "119"

            End Select
        ElseIf str省 = "山东" And str地市 = "烟台市" Then
            ' 烟台市 spans three values: 龙口市, 莱阳市 and 招远市 give "120", 牟平区 gives "122", and the rest
            ' give "121".
            Select Case strName
                Case "芝罘区"
                    str时区 = "121"

                Case "开发区"
                    str时区 = "121"

                Case "福山区"
                    str时区 = "121"

                Case "牟平区"
                    str时区 = "122"

                Case "龙口市"
                    str时区 = "120"

                Case "莱州市"
                    str时区 = "121"

                Case "莱阳市"
                    str时区 = "120"

                Case "招远市"
                    str时区 = "120"

                Case "蓬莱市"
                    str时区 = "121"

                Case "栖霞市"
                    str时区 = "121"

                Case "海阳市"
                    str时区 = "121"

                Case "长岛县"
                    str时区 = "121"

                Case "莱山区"
                    str时区 = "121"


            End Select
        ElseIf str省 = "山东" And str地市 = "威海市" Then
            ' All four counties listed under 威海市 return "122", which is the largest value this
            ' method produces.
            Select Case strName
                Case "荣成市"
                    str时区 = "122"
                Case "文登市"
                    str时区 = "122"
                Case "乳山市"
                    str时区 = "122"
                Case "环翠区"
                    str时区 = "122"

            End Select
        ElseIf str省 = "山东" And str地市 = "莱芜市" Then
            Select Case strName
                Case "莱城区"
                    str时区 = "118"
                Case "钢城区"
                    str时区 = "118"

                Case "德城区"
                    str时区 = "118"
                Case "临邑县"
                    str时区 = "117"
                Case "齐河县"
                    str时区 = "117"

                Case "乐陵市"
                    str时区 = "117"
                Case "禹城市"
                    str时区 = "117"

                Case "陵县"
                    str时区 = "117"
                Case "宁津县"
                    str时区 = "117"
                Case "武城县"
                    str时区 = "116"
                Case "庆云县"
                    str时区 = "117"
                Case "平原县"
                    str时区 = "116"

                Case "夏津县"
                    str时区 = "116"

            End Select
        ElseIf str省 = "山东" And str地市 = "德州市" Then
            ' This branch is reached only when the city argument is exactly "德州市". A county with
            ' the same name under another city is a separate entry and is not consulted here.
            Select Case strName
                Case "德城区"
                    str时区 = "116"

                Case "临邑县"
                    str时区 = "117"
                Case "齐河县"
                    str时区 = "117"

                Case "乐陵市"
                    str时区 = "117"
                Case "禹城市"
                    str时区 = "117"

                Case "陵县"
                    str时区 = "117"
                Case "宁津县"
                    str时区 = "117"
                Case "武城县"
                    str时区 = "116"
                Case "庆云县"
                    str时区 = "117"
                Case "平原县"
                    str时区 = "116"

                Case "夏津县"
                    str时区 = "116"

            End Select
        ElseIf str省 = "山东" And str地市 = "临沂市" Then
            ' 临沂市 gives "119" for 沂水县, 临沭县 and 莒南县, and "118" for the other nine counties listed.
            Select Case strName
                Case "兰陵县"
                    str时区 = "118"

                Case "兰山区"
                    str时区 = "118"

                Case "河东区"
                    str时区 = "118"

                Case "沂南县"
                    str时区 = "118"

                Case "沂水县"
                    str时区 = "119"

                Case "费县"
                    str时区 = "118"

                Case "平邑县"
                    str时区 = "118"

                Case "蒙阴县"
                    str时区 = "118"

                Case "临沭县"
                    str时区 = "119"
                Case "莒南县"
                    str时区 = "119"

                Case "郯城县"
                    str时区 = "118"

                Case "罗庄区"
                    str时区 = "118"

            End Select
        ElseIf str省 = "山东" And str地市 = "聊城市" Then
            ' Every county in the 聊城市 branch returns "116".
            Select Case strName
                Case "东昌府区"
                    str时区 = "116"

                Case "临清市"
                    str时区 = "116"

                Case "阳谷县"
                    str时区 = "116"

                Case "茌平县"
                    str时区 = "116"
                Case "莘县"
                    str时区 = "116"
                Case "东阿县"
                    str时区 = "116"

                Case "冠县"
                    str时区 = "116"
                Case "高唐县"
                    str时区 = "116"

            End Select
        ElseIf str省 = "山东" And str地市 = "滨州市" Then
            ' Every county in the 滨州市 branch returns "118".
            Select Case strName
                Case "北海新区"
                    str时区 = "118"

                Case "滨城区"
                    str时区 = "118"

                Case "邹平县"
                    str时区 = "118"

                Case "沾化县"
                    str时区 = "118"
                Case "惠民县"
                    str时区 = "118"

                Case "博兴县"
                    str时区 = "118"
                Case "阳信县"
                    str时区 = "118"
                Case "无棣县"
                    str时区 = "118"

            End Select
        ElseIf str省 = "山东" And str地市 = "菏泽市" Then
            ' 菏泽市 holds the smallest value the method returns: 牡丹区 and 东明县 give "115", and the
            ' other seven give "116".
            Select Case strName
                Case "牡丹区"
                    str时区 = "115"

                Case "单县"
                    str时区 = "116"

                Case "曹县"
                    str时区 = "116"
                Case "定陶县"
                    str时区 = "116"
                Case "巨野县"
                    str时区 = "116"
                Case "成武县"
                    str时区 = "116"
                Case "东明县"
                    str时区 = "115"
                Case "郓城县"
                    str时区 = "116"
                Case "鄄城县"
                    str时区 = "116"

            End Select
        ElseIf str省 = "山东" And str地市 = "日照市" Then
            ' All five entries under 日照市 return "119".
            Select Case strName
                Case "岚山区"
                    str时区 = "119"

                Case "新市区"
                    str时区 = "119"

                Case "五莲县"
                    str时区 = "119"

                Case "东港区"
                    str时区 = "119"
                Case "莒县"
                    str时区 = "119"

            End Select
        ElseIf str省 = "山东" And str地市 = "泰安市" Then
            ' 泰安市 spans three values: 东平县 gives "116", 新泰市 gives "118", and the other four give
            ' "117".
            Select Case strName
                Case "东平县"
                    str时区 = "116"

                Case "岱岳区"
                    str时区 = "117"

                Case "泰山区"
                    str时区 = "117"
                Case "肥城市"
                    str时区 = "117"
                Case "新泰市"
                    str时区 = "118"
                Case "宁阳县"
                    str时区 = "117"

            End Select
        End If
        ' This is the only exit point, reached whether one branch ran or none did. The value comes
        ' back as a string, so a caller that needs a number must handle the "" case before
        ' converting.
        Return str时区
    End Function

End Class
