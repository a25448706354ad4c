' Looks up a county or district in Hunan province by province, city and county name and returns a
' short numeric string, from "109" to "114" in the shown tables, for the class named for time-zone
' longitude. An If/ElseIf chain first picks the city by matching both the province and the city
' name, then a Select Case inside that branch picks the county. Names must match exactly. Any
' unmatched combination falls through to an empty string, so callers must treat "" as "not found".
Option Strict Off
Option Explicit On

Partial Public Class cls_时区经度

    ''' <summary>
    ''' All three parameters are ByRef but only read, so the caller's variables are never changed.
    ''' The result is a String, not a number, so callers that need arithmetic must convert it, and
    ''' must handle the empty case first.
    ''' </summary>
    Function FuLan(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' The empty string is the default result. It stays in place when the province is not "湖南",
        ' when the city is not one of the listed keys, or when the county is not listed under its
        ' city.
        FuLan = ""
        ' And evaluates both comparisons, not short-circuiting; that is harmless here because both
        ' are plain string tests. Every branch repeats the province test, so only Hunan is
        ' covered. City keys carry the "市" suffix: ("湖南", "长沙", "浏阳市") returns "" while ("湖南",
        ' "长沙市", "浏阳市") returns "114".
        If str省 = "湖南" And str地市 = "长沙市" Then
            ' No Case Else exists in any city block, so a county missing from the list leaves the
            ' "" default rather than falling back to a city-wide value.
            Select Case strName
                Case "芙蓉区"
                    FuLan = "113"
                Case "岳麓区"
                    FuLan = "113"
                Case "雨花区"
                    FuLan = "113"
                Case "开福区"
                    FuLan = "113"
                Case "天心区"
                    FuLan = "113"
                Case "浏阳市"
                    FuLan = "114"
                Case "长沙县"
                    FuLan = "113"
                Case "宁乡县"
                    FuLan = "113"
                Case "望城区"
                    FuLan = "113"
            End Select
        ElseIf str省 = "湖南" And str地市 = "株洲市" Then
            ' Values differ inside one city: most of Zhuzhou gives "113", but 茶陵县 and 炎陵县 give
            ' "114".
            Select Case strName
                Case "天元区"
                    FuLan = "113"
                Case "石峰区"
                    FuLan = "113"
                Case "芦淞区"
                    FuLan = "113"
                Case "荷塘区"
                    FuLan = "113"
                Case "醴陵市"
                    FuLan = "113"
                Case "株洲县"
                    FuLan = "113"
                Case "攸县"
                    FuLan = "113"
                Case "茶陵县"
                    FuLan = "114"
                Case "炎陵县"
                    FuLan = "114"
            End Select
        ElseIf str省 = "湖南" And str地市 = "湘潭市" Then
            Select Case strName
                Case "雨湖区"
                    FuLan = "113"
                Case "岳塘区"
                    FuLan = "113"
                Case "湘乡市"
                    FuLan = "113"
                Case "湘潭县"
                    FuLan = "113"
                Case "韶山市"
                    FuLan = "113"
            End Select
        ElseIf str省 = "湖南" And str地市 = "衡阳市" Then
            ' Tracing ("湖南", "衡阳市", "祁东县") reaches this block and returns "112", while the urban
            ' districts here return "113". A caller cannot assume one value per city.
            Select Case strName
                Case "蒸湘区"
                    FuLan = "113"
                Case "石鼓区"
                    FuLan = "113"
                Case "珠晖区"
                    FuLan = "113"
                Case "雁峰区"
                    FuLan = "113"
                Case "常宁市"
                    FuLan = "112"
                Case "衡阳县"
                    FuLan = "112"
                Case "耒阳市"
                    FuLan = "113"
                Case "衡东县"
                    FuLan = "113"
                Case "衡南县"
                    FuLan = "113"
                Case "衡山县"
                    FuLan = "113"
                Case "祁东县"
                    FuLan = "112"
                Case "南岳区"
                    FuLan = "113"
            End Select
        ElseIf str省 = "湖南" And str地市 = "邵阳市" Then
            ' This city spans three values, "110" for 绥宁县 and 城步县, "111" or "112" elsewhere. That
            ' is why the lookup goes down to county level.
            Select Case strName
                Case "大祥区"
                    FuLan = "112"
                Case "双清区"
                    FuLan = "112"
                Case "北塔区"
                    FuLan = "112"
                Case "武冈市"
                    FuLan = "111"
                Case "邵东县"
                    FuLan = "112"
                Case "洞口县"
                    FuLan = "111"
                Case "新邵县"
                    FuLan = "111"
                Case "绥宁县"
                    FuLan = "110"
                Case "新宁县"
                    FuLan = "111"
                Case "邵阳县"
                    FuLan = "111"
                Case "隆回县"
                    FuLan = "111"
                Case "城步县"
                    FuLan = "110"
            End Select
        ElseIf str省 = "湖南" And str地市 = "岳阳市" Then
            Select Case strName
                Case "岳阳楼区"
                    FuLan = "113"
                Case "君山区"
                    FuLan = "113"
                Case "云溪区"
                    FuLan = "113"
                Case "临湘市"
                    FuLan = "113"
                Case "汨罗市"
                    FuLan = "113"
                Case "岳阳县"
                    FuLan = "113"
                Case "湘阴县"
                    FuLan = "113"
                Case "华容县"
                    FuLan = "113"
                Case "平江县"
                    FuLan = "114"
            End Select
        ElseIf str省 = "湖南" And str地市 = "常德市" Then
            ' The county key must be the exact string, including "津市市" with its doubled character.
            ' A shortened form would fall through to "".
            Select Case strName
                Case "汉寿县"
                    FuLan = "112"
                Case "石门县"
                    FuLan = "111"
                Case "安乡县"
                    FuLan = "112"
                Case "鼎城区"
                    FuLan = "112"
                Case "武陵区"
                    FuLan = "112"
                Case "津市市"
                    FuLan = "112"
                Case "澧县"
                    FuLan = "112"
                Case "临澧县"
                    FuLan = "112"
                Case "桃源县"
                    FuLan = "111"
            End Select
        ElseIf str省 = "湖南" And str地市 = "张家界市" Then
            ' Only four counties are listed for this city; anything else under "张家界市" yields "".
            Select Case strName
                Case "慈利县"
                    FuLan = "111"
                Case "桑植县"
                    FuLan = "110"
                Case "武陵源区"
                    FuLan = "111"
                Case "永定区"
                    FuLan = "111"
            End Select
        ElseIf str省 = "湖南" And str地市 = "郴州市" Then
            ' Values run from "112" (嘉禾县, 桂阳县) to "114" (汝城县, 桂东县) within this single city.
            Select Case strName
                Case "资兴市"
                    FuLan = "113"
                Case "宜章县"
                    FuLan = "113"
                Case "安仁县"
                    FuLan = "113"
                Case "汝城县"
                    FuLan = "114"
                Case "嘉禾县"
                    FuLan = "112"
                Case "临武县"
                    FuLan = "113"
                Case "桂东县"
                    FuLan = "114"
                Case "永兴县"
                    FuLan = "113"
                Case "桂阳县"
                    FuLan = "112"
                Case "北湖区"
                    FuLan = "113"
                Case "苏仙区"
                    FuLan = "113"
            End Select
        ElseIf str省 = "湖南" And str地市 = "益阳市" Then
            Select Case strName
                Case "南县"
                    FuLan = "112"
                Case "桃江县"
                    FuLan = "112"
                Case "安化县"
                    FuLan = "111"
                Case "赫山区"
                    FuLan = "112"
                Case "资阳区"
                    FuLan = "112"
                Case "沅江市"
                    FuLan = "112"
            End Select
        ElseIf str省 = "湖南" And str地市 = "永州市" Then
            ' Most of this city returns "112"; 江永县 and 东安县 are the exceptions at "111".
            Select Case strName
                Case "冷水滩区"
                    FuLan = "112"
                Case "祁阳县"
                    FuLan = "112"
                Case "双牌县"
                    FuLan = "112"
                Case "道县"
                    FuLan = "112"
                Case "江永县"
                    FuLan = "111"
                Case "江华县"
                    FuLan = "112"
                Case "宁远县"
                    FuLan = "112"
                Case "新田县"
                    FuLan = "112"
                Case "蓝山县"
                    FuLan = "112"
                Case "东安县"
                    FuLan = "111"
                Case "零陵区"
                    FuLan = "112"
            End Select
        ElseIf str省 = "湖南" And str地市 = "怀化市" Then
            ' 新晃县 returns "109", the lowest value in this block; most other counties here return
            ' "110".
            Select Case strName
                Case "鹤城区"
                    FuLan = "111"
                Case "洪江市"
                    FuLan = "110"
                Case "会同县"
                    FuLan = "110"
                Case "溆浦县"
                    FuLan = "111"
                Case "中方县"
                    FuLan = "110"
                Case "辰溪县"
                    FuLan = "110"
                Case "靖州县"
                    FuLan = "110"
                Case "通道县"
                    FuLan = "110"
                Case "芷江县"
                    FuLan = "110"
                Case "新晃县"
                    FuLan = "109"
                Case "麻阳县"
                    FuLan = "110"
                Case "沅陵县"
                    FuLan = "110"
            End Select
        ElseIf str省 = "湖南" And str地市 = "娄底市" Then
            ' Two counties give "111" and the rest "112". Adding a county means adding a Case line
            ' here, since nothing is computed.
            Select Case strName
                Case "娄星区"
                    FuLan = "112"
                Case "冷水江市"
                    FuLan = "111"
                Case "涟源市"
                    FuLan = "112"
                Case "新化县"
                    FuLan = "111"
                Case "双峰县"
                    FuLan = "112"
            End Select
        ElseIf str省 = "湖南" And str地市 = "湘西州" Then
            ' This city key is "湘西州", ending in "州" rather than "市", so callers passing a name
            ' with the "市" pattern get "". Values here are only "109" or "110".
            Select Case strName
                Case "吉首市"
                    FuLan = "110"
                Case "古丈县"
                    FuLan = "110"
                Case "龙山县"
                    FuLan = "109"
                Case "永顺县"
                    FuLan = "110"
                Case "泸溪县"
                    FuLan = "110"
                Case "凤凰县"
                    FuLan = "110"
                Case "花垣县"
                    FuLan = "109"
                Case "保靖县"
                    FuLan = "110"
            End Select
        End If
    End Function

End Class
