' Maps a province, city and district name to a short numeric string, or to an empty string when
' any of the three is not found. The single method tests the city in a chain of branches, each
' guarded by the same province check. Inside the matching branch, a Select Case picks the
' district, and the first Return ends the call. Nothing is stored between calls, so callers may
' invoke it in any order and on any instance.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' None of the three ByRef parameters is assigned here, so the caller's variables come back
    ''' unchanged. Each argument must match exactly: trailing spaces, or a city written without its
    ''' suffix (南昌 instead of 南昌市), fall through to the empty result.
    ''' </summary>
    Public Function JianXi(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' This default is what the caller gets when no branch or no Case matches, because VB
        ' returns the function-name variable on reaching End Function. Under VB's = operator a
        ' Nothing province or city compares equal to an empty string, so it also ends here with ""
        ' instead of throwing.
        JianXi = ""
        ' And evaluates both comparisons on every test because it does not short-circuit. Neither
        ' comparison has side effects, so the result matches AndAlso. A province other than 江西
        ' fails every branch in turn and returns "".
        If str省 = "江西" And str地市 = "南昌市" Then
            ' A matched city with an unlisted district, such as ("江西","南昌市","东湖新区"), finds no Case
            ' here. Control then leaves the If chain and the "" set at the start is returned.
            Select Case strName


                Case "青云谱区"
                    Return "116"


                Case "西湖区"
                    Return "116"


                Case "东湖区"
                    Return "116"

                Case "昌北区"
                    Return "116"

                Case "南昌县"
                    Return "116"

                Case "进贤县"
                    Return "116"

                Case "安义县"
                    Return "116"

                Case "青山湖区"
                    Return "116"

                Case "红谷滩新区"
                    Return "116"

                Case "新建县"
                    Return "116"

                Case "湾里区"
                    Return "116"

                Case "高新区"
                    Return "116"
            End Select
        ElseIf str省 = "江西" And str地市 = "景德镇市" Then
            ' Every district listed for this city returns "117".
            Select Case strName

                Case "珠山区"
                    Return "117"

                Case "乐平市"
                    Return "117"

                Case "浮梁县"
                    Return "117"

                Case "昌江区"
                    Return "117"
            End Select
        ElseIf str省 = "江西" And str地市 = "萍乡市" Then
            ' Every district listed for this city returns "114".
            Select Case strName

                Case "湘东区"
                    Return "114"

                Case "莲花县"
                    Return "114"

                Case "上栗县"
                    Return "114"

                Case "芦溪县"
                    Return "114"

                Case "安源区"
                    Return "114"
            End Select
        ElseIf str省 = "江西" And str地市 = "新余市" Then
            ' Both districts listed for this city return "115".
            Select Case strName

                Case "分宜县"
                    Return "115"

                Case "渝水区"
                    Return "115"
            End Select
        ElseIf str省 = "江西" And str地市 = "九江市" Then
            ' Values differ within this city: 修水县 and 武宁县 give "115", 彭泽县 gives "117", and all
            ' other listed names give "116". A caller therefore cannot take a district's value
            ' from its city alone.
            Select Case strName

                Case "浔阳区"
                    Return "116"

                Case "八里湖新区"
                    Return "116"

                Case "修水县"
                    Return "115"

                Case "瑞昌市"
                    Return "116"

                Case "彭泽县"
                    Return "117"

                Case "湖口县"
                    Return "116"

                Case "共青城市"
                    Return "116"

                Case "九江县"
                    Return "116"

                Case "濂溪区"
                    Return "116"

                Case "德安县"
                    Return "116"

                Case "都昌县"
                    Return "116"

                Case "永修县"
                    Return "116"

                Case "武宁县"
                    Return "115"

                Case "庐山市"
                    Return "116"

                Case "经济技术开发区"
                    Return "116"

                Case "庐山风景名胜区"
                    Return "116"
            End Select
        ElseIf str省 = "江西" And str地市 = "鹰潭市" Then
            ' Every district listed for this city returns "117".
            Select Case strName

                Case "余江县"
                    Return "117"

                Case "贵溪市"
                    Return "117"

                Case "月湖区"
                    Return "117"

                Case "龙虎山风景旅游区"
                    Return "117"
            End Select
        ElseIf str省 = "江西" And str地市 = "上饶市" Then
            ' This city splits between two values: ("江西","上饶市","鄱阳县") returns "117", while 婺源县
            ' returns "118". 余干县, 弋阳县 and 万年县 also give "117".
            Select Case strName

                Case "德兴市"
                    Return "118"
                Case "广丰县"
                    Return "118"
                Case "鄱阳县"
                    Return "117"
                Case "婺源县"
                    Return "118"
                Case "余干县"
                    Return "117"
                Case "横峰县"
                    Return "118"
                Case "弋阳县"
                    Return "117"
                Case "铅山县"
                    Return "118"
                Case "玉山县"
                    Return "118"
                Case "万年县"
                    Return "117"
                Case "信州区"
                    Return "118"
                Case "上饶县"
                    Return "118"

            End Select
        ElseIf str省 = "江西" And str地市 = "宜春市" Then
            ' This city spans three values: 袁州区, 铜鼓县 and 万载县 give "114". 丰城市 and 樟树市 give "116".
            ' 高安市, 靖安县, 宜丰县, 奉新县 and 上高县 give "115".
            Select Case strName
                Case "丰城市"
                    Return "116"
                Case "樟树市"
                    Return "116"
                Case "袁州区"
                    Return "114"
                Case "高安市"
                    Return "115"
                Case "铜鼓县"
                    Return "114"
                Case "靖安县"
                    Return "115"
                Case "宜丰县"
                    Return "115"
                Case "奉新县"
                    Return "115"
                Case "万载县"
                    Return "114"
                Case "上高县"
                    Return "115"

            End Select
        ElseIf str省 = "江西" And str地市 = "抚州市" Then
            ' 乐安县, 宜黄县, 崇仁县, 广昌县 and 临川区 give "116". Every other listed district here gives "117".
            Select Case strName
                Case "南丰县"
                    Return "117"
                Case "乐安县"
                    Return "116"
                Case "金溪县"
                    Return "117"
                Case "南城县"
                    Return "117"
                Case "东乡县"
                    Return "117"
                Case "资溪县"
                    Return "117"
                Case "宜黄县"
                    Return "116"
                Case "崇仁县"
                    Return "116"
                Case "黎川县"
                    Return "117"
                Case "广昌县"
                    Return "116"
                Case "临川区"
                    Return "116"
            End Select
        ElseIf str省 = "江西" And str地市 = "吉安市" Then
            ' Only 井冈山市 and 永新县 give "114". The remaining listed districts all give "115".
            Select Case strName

                Case "青原区"
                    Return "115"
                Case "吉州区"
                    Return "115"
                Case "井冈山市"
                    Return "114"
                Case "吉安县"
                    Return "115"
                Case "永丰县"
                    Return "115"
                Case "永新县"
                    Return "114"
                Case "新干县"
                    Return "115"
                Case "泰和县"
                    Return "115"
                Case "峡江县"
                    Return "115"
                Case "遂川县"
                    Return "115"
                Case "安福县"
                    Return "115"
                Case "吉水县"
                    Return "115"
                Case "万安县"
                    Return "115"
            End Select
        ElseIf str省 = "江西" And str地市 = "赣州市" Then
            ' This is the last branch, so a city not named in any branch skips them all and
            ' returns "". Values here range from "114" (崇义县, 大余县) to "116" (瑞金市, 石城县, 宁都县, 寻乌县,
            ' 会昌县), with "115" for the rest.
            Select Case strName

                Case "章贡区"
                    Return "115"
                Case "南康市"
                    Return "115"
                Case "瑞金市"
                    Return "116"
                Case "石城县"
                    Return "116"
                Case "安远县"
                    Return "115"
                Case "赣县"
                    Return "115"
                Case "宁都县"
                    Return "116"
                Case "寻乌县"
                    Return "116"
                Case "兴国县"
                    Return "115"
                Case "定南县"
                    Return "115"
                Case "上犹县"
                    Return "115"
                Case "于都县"
                    Return "115"
                Case "龙南县"
                    Return "115"
                Case "崇义县"
                    Return "114"
                Case "大余县"
                    Return "114"
                Case "信丰县"
                    Return "115"
                Case "全南县"
                    Return "115"
                Case "会昌县"
                    Return "116"
            End Select
        End If
    End Function


End Class
