' Maps a county-level name within a named city of 福建 to a three-digit value returned as text,
' through one nested lookup: the province and city arguments choose a branch, and the name picks a
' case inside that branch's Select Case. FuJian keeps no state, so calls can come in any order.
' Any combination that is not listed yields an empty string rather than an error.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three ByRef arguments are only read and never assigned, so callers' variables come back
    ''' unchanged. No trimming or normalising is done, so a name with a trailing space or a
    ''' different suffix falls through to the empty result.
    ''' </summary>
    Public Function FuJian(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Empty string is the miss value. It survives to the Return whenever the province is not
        ' 福建, the city has no branch, or the name has no Case in that city's list.
        Dim rTmp As String = ""
        ' Each branch repeats the province test, so a city match alone is not enough. For example,
        ' (福建, 福州市, 长乐市) gives "120" and (福建, 福州市, 台江区) gives "119", while (广东, 福州市, 台江区) gives
        ' the empty string.
        If str省 = "福建" And str地市 = "福州市" Then
            Select Case strName
                Case "台江区"
                    rTmp = "119"
                Case "鼓楼区"
                    rTmp = "119"
                Case "晋安区"
                    rTmp = "119"
                Case "仓山区"
                    rTmp = "119"
                Case "马尾区"
                    rTmp = "119"
                Case "福清市"
                    rTmp = "119"
                Case "闽侯县"
                    rTmp = "119"
                Case "长乐市"
                    rTmp = "120"
                Case "平潭县"
                    rTmp = "120"
                Case "连江县"
                    rTmp = "120"
                Case "罗源县"
                    rTmp = "120"
                Case "永泰县"
                    rTmp = "119"
                Case "闽清县"
                    rTmp = "119"
            End Select
        ElseIf str省 = "福建" And str地市 = "厦门市" Then
            Select Case strName
                Case "思明区"
                    rTmp = "118"
                Case "湖里区"
                    rTmp = "118"
                Case "翔安区"
                    rTmp = "118"
                Case "海沧区"
                    rTmp = "118"
                Case "集美区"
                    rTmp = "118"
                Case "同安区"
                    rTmp = "118"
            End Select
        ElseIf str省 = "福建" And str地市 = "三明市" Then
            Select Case strName
                Case "永安市"
                    rTmp = "117"
                Case "明溪县"
                    rTmp = "117"
                Case "将乐县"
                    rTmp = "117"
                Case "大田县"
                    rTmp = "118"
                Case "宁化县"
                    rTmp = "117"
                Case "建宁县"
                    rTmp = "117"
                Case "沙县"
                    rTmp = "118"
                Case "尤溪县"
                    rTmp = "118"
                Case "清流县"
                    rTmp = "117"
                Case "泰宁县"
                    rTmp = "117"
                Case "梅列区"
                    rTmp = "118"
                Case "三元区"
                    rTmp = "118"
            End Select
        ElseIf str省 = "福建" And str地市 = "莆田市" Then
            Select Case strName
                Case "仙游县"
                    rTmp = "119"
                Case "城厢区"
                    rTmp = "119"
                Case "荔城区"
                    rTmp = "119"
                Case "秀屿区"
                    rTmp = "119"
                Case "涵江区"
                    rTmp = "119"
            End Select
        ElseIf str省 = "福建" And str地市 = "泉州市" Then
            Select Case strName
                Case "泉港区"
                    rTmp = "119"
                Case "石狮市"
                    rTmp = "119"
                Case "南安市"
                    rTmp = "118"
                Case "惠安县"
                    rTmp = "119"
                Case "安溪县"
                    rTmp = "118"
                Case "德化县"
                    rTmp = "118"
                Case "永春县"
                    rTmp = "118"
                Case "金门县"
                    rTmp = "118"
                Case "洛江区"
                    rTmp = "119"
                Case "鲤城区"
                    rTmp = "119"
                Case "丰泽区"
                    rTmp = "119"
                Case "晋江市"
                    rTmp = "119"
            End Select
        ElseIf str省 = "福建" And str地市 = "漳州市" Then
            Select Case strName
                Case "芗城区"
                    rTmp = "118"
                Case "龙文区"
                    rTmp = "118"
                Case "龙海市"
                    rTmp = "118"
                Case "平和县"
                    rTmp = "117"
                Case "南靖县"
                    rTmp = "117"
                Case "诏安县"
                    rTmp = "117"
                Case "漳浦县"
                    rTmp = "118"
                Case "华安县"
                    rTmp = "118"
                Case "云霄县"
                    rTmp = "117"
                Case "东山县"
                    rTmp = "117"
                Case "长泰县"
                    rTmp = "118"
            End Select
        ElseIf str省 = "福建" And str地市 = "南平市" Then
            Select Case strName
                Case "建瓯市"
                    rTmp = "118"
                Case "邵武市"
                    rTmp = "117"
                Case "武夷山市"
                    rTmp = "118"
                Case "建阳市"
                    rTmp = "118"
                Case "松溪县"
                    rTmp = "119"
                Case "顺昌县"
                    rTmp = "118"
                Case "浦城县"
                    rTmp = "119"
                Case "政和县"
                    rTmp = "119"
                Case "光泽县"
                    rTmp = "117"
                Case "延平区"
                    rTmp = "118"
            End Select
        ElseIf str省 = "福建" And str地市 = "龙岩市" Then
            Select Case strName
                Case "新罗区"
                    rTmp = "117"
                Case "漳平市"
                    rTmp = "117"
                Case "长汀县"
                    rTmp = "116"
                Case "武平县"
                    rTmp = "116"
                Case "永定县"
                    rTmp = "117"
                Case "上杭县"
                    rTmp = "116"
                Case "连城县"
                    rTmp = "117"
            End Select
        ElseIf str省 = "福建" And str地市 = "宁德市" Then
            Select Case strName
                Case "蕉城区"
                    rTmp = "120"
                Case "东侨开发区"
                    rTmp = "120"
                Case "福安市"
                    rTmp = "120"
                Case "福鼎市"
                    rTmp = "120"
                Case "寿宁县"
                    rTmp = "120"
                Case "霞浦县"
                    rTmp = "120"
                Case "柘荣县"
                    rTmp = "120"
                Case "屏南县"
                    rTmp = "119"
                Case "古田县"
                    rTmp = "119"
                Case "周宁县"
                    rTmp = "119"
            End Select
        End If
        ' The result is text, not a number. A caller that converts it with CInt or a similar
        ' conversion must handle the empty miss value first, because converting an empty string
        ' raises an error.
        Return rTmp
    End Function

End Class
