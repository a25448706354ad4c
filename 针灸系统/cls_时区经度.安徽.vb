' Maps a place in Anhui, given by its prefecture-level city and its district or county name, to a
' fixed numeric string between "115" and "119". An If/ElseIf chain picks the city, then a Select
' Case on the name makes at most one assignment. Nothing is cached or shared between calls; each
' result depends only on the three arguments. Input outside the table returns an empty string,
' which callers must treat as not found.
Imports vbPDallerix.VbpDallerix

Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three parameters are ByRef but never assigned here, so callers' variables come back
    ''' unchanged. Matching is on whole strings, so a name must carry its suffix (区, 县 or 市) exactly
    ''' as listed; "黄山" does not match "黄山区".
    ''' </summary>
    Public Function AnHui(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' The empty string is the not-found result and survives unless one Case below matches.
        Dim str时区 As String = ""
        ' Every branch repeats the province test, so any province other than 安徽 falls through all
        ' branches and returns empty. In VB, comparing a Nothing string with = treats it as empty,
        ' so Nothing arguments also give empty rather than an exception.
        If str省 = "安徽" And str地市 = "黄山市" Then
            ' Within a matched city, a name missing from its list still leaves the result empty.
            Select Case strName
                Case "徽州区"
                    str时区 = "118"

                Case "屯溪区"

                    str时区 = "118"
                Case "休宁县"

                    str时区 = "118"
                Case "歙县"

                    str时区 = "118"
                Case "黟县"

                    str时区 = "118"
                Case "祁门县"

                    str时区 = "118"
                Case "黄山区"

                    str时区 = "118"
            End Select
        ElseIf str省 = "安徽" And str地市 = "滁州市" Then
            Select Case strName
                Case "琅琊区"
                    str时区 = "118"

                Case "天长市"
                    ' 天长市 is the only 滁州市 entry that differs: AnHui("安徽", "滁州市", "天长市") returns
                    ' "119", while the other seven listed names return "118".
                    str时区 = "119"
                Case "明光市"

                    str时区 = "118"
                Case "全椒县"

                    str时区 = "118"
                Case "来安县"

                    str时区 = "118"
                Case "南谯区"

                    str时区 = "118"
                Case "定远县"

                    str时区 = "118"
                Case "凤阳县"

                    str时区 = "118"
            End Select
        ElseIf str省 = "安徽" And str地市 = "阜阳市" Then
            Select Case strName
                ' 经济开发区 also appears under 宿州市 with "117". The city branch decides which entry
                ' applies, so the same name gives "116" here and "117" there.
                Case "经济开发区"
                    str时区 = "116"

                Case "界首市"
                    ' 界首市 and 临泉县 are the only 阜阳市 entries returning "115"; the other seven return
                    ' "116".
                    str时区 = "115"
                Case "太和县"

                    str时区 = "116"
                Case "阜南县"

                    str时区 = "116"
                Case "颍上县"

                    str时区 = "116"
                Case "临泉县"

                    str时区 = "115"
                Case "颍泉区"

                    str时区 = "116"
                Case "颍州区"

                    str时区 = "116"
                Case "颍东区"

                    str时区 = "116"
            End Select
        ElseIf str省 = "安徽" And str地市 = "亳州市" Then
            ' In 亳州市 only 蒙城县 returns "117"; the other three return "116".
            Select Case strName
                Case "利辛县"

                    str时区 = "116"
                Case "蒙城县"

                    str时区 = "117"
                Case "涡阳县"

                    str时区 = "116"
                Case "谯城区"

                    str时区 = "116"
            End Select
        ElseIf str省 = "安徽" And str地市 = "宿州市" Then
            ' This city spans three values: 砀山县 gives "116", 埇桥区, 萧县 and the development zone give
            ' "117", and 灵璧县 and 泗县 give "118".
            Select Case strName
                Case "经济开发区"
                    str时区 = "117"

                Case "埇桥区"
                    str时区 = "117"
                Case "灵璧县"

                    str时区 = "118"
                Case "泗县"

                    str时区 = "118"
                Case "萧县"

                    str时区 = "117"
                Case "砀山县"

                    str时区 = "116"
            End Select
        ElseIf str省 = "安徽" And str地市 = "池州市" Then
            Select Case strName
                Case "贵池区"

                    str时区 = "117"
                Case "东至县"

                    str时区 = "117"
                Case "石台县"

                    str时区 = "117"
                Case "青阳县"

                    str时区 = "118"
            End Select
        ElseIf str省 = "安徽" And str地市 = "六安市" Then
            Select Case strName
                Case "霍山县"

                    str时区 = "116"
                Case "金寨县"

                    str时区 = "116"
                Case "霍邱县"

                    str时区 = "116"
                Case "舒城县"

                    str时区 = "117"
                Case "金安区"

                    str时区 = "117"
                Case "裕安区"

                    str时区 = "116"
            End Select
        ElseIf str省 = "安徽" And str地市 = "宣城市" Then
            ' All 宣城市 entries return "119" except 泾县, which returns "118".
            Select Case strName
                Case "旌德县"

                    str时区 = "119"
                Case "宁国市"

                    str时区 = "119"
                Case "郎溪县"

                    str时区 = "119"
                Case "广德县"

                    str时区 = "119"
                Case "绩溪县"

                    str时区 = "119"
                Case "泾县"

                    str时区 = "118"
                Case "宣州区"

                    str时区 = "119"
            End Select
        ElseIf str省 = "安徽" And str地市 = "铜陵市" Then
            Select Case strName
                Case "铜官区"

                    str时区 = "118"
                Case "枞阳县"

                    str时区 = "117"
                ' 郊区 is a generic name, but it is only reachable through the 铜陵市 branch, so the
                ' same text under any other city returns empty.
                Case "郊区"

                    str时区 = "118"
                Case "义安区"

                    str时区 = "118"
            End Select
        ElseIf str省 = "安徽" And str地市 = "合肥市" Then
            ' The 合肥市 list includes development zones and new districts alongside counties, so
            ' those zone names are accepted as the third argument. All 15 return "117" except 巢湖市,
            ' which returns "118".
            Select Case strName
                Case "包河区"
                    str时区 = "117"

                Case "蜀山区"
                    str时区 = "117"
                Case "瑶海区"

                    str时区 = "117"
                Case "庐阳区"

                    str时区 = "117"
                Case "滨湖新区"

                    str时区 = "117"
                Case "高新技术开发区"

                    str时区 = "117"
                Case "肥西县"

                    str时区 = "117"
                Case "政务文化新区"

                    str时区 = "117"
                Case "巢湖市"

                    str时区 = "118"
                Case "长丰县"

                    str时区 = "117"
                Case "肥东县"

                    str时区 = "117"
                Case "庐江县"

                    str时区 = "117"
                Case "北城新区"

                    str时区 = "117"
                Case "新站综合开发试验区"

                    str时区 = "117"
                Case "经济技术开发区"

                    str时区 = "117"
            End Select
        ElseIf str省 = "安徽" And str地市 = "淮南市" Then
            ' Every 淮南市 entry, like every 淮北市 entry below, returns "117". For these two cities the
            ' name only decides between "117" and empty.
            Select Case strName
                Case "田家庵区"

                    str时区 = "117"
                Case "大通区"

                    str时区 = "117"
                Case "谢家集区"

                    str时区 = "117"
                Case "八公山区"

                    str时区 = "117"
                Case "寿县"

                    str时区 = "117"
                Case "凤台县"

                    str时区 = "117"
                Case "潘集区"

                    str时区 = "117"
                Case "淮南高新技术开发区"

                    str时区 = "117"
            End Select
        ElseIf str省 = "安徽" And str地市 = "淮北市" Then
            Select Case strName
                Case "杜集区"

                    str时区 = "117"
                Case "烈山区"

                    str时区 = "117"
                Case "濉溪县"

                    str时区 = "117"
                Case "相山区"

                    str时区 = "117"
            End Select
        ElseIf str省 = "安徽" And str地市 = "芜湖市" Then
            Select Case strName
                Case "镜湖区"

                    str时区 = "118"
                Case "弋江区"

                    str时区 = "118"
                Case "无为县"

                    str时区 = "118"
                Case "芜湖县"

                    ' 芜湖县 is the only 芜湖市 entry returning "119"; the other seven return "118".
                    str时区 = "119"
                Case "繁昌县"

                    str时区 = "118"
                Case "南陵县"

                    str时区 = "118"
                Case "鸠江区"

                    str时区 = "118"
                Case "三山区"

                    str时区 = "118"
            End Select
        ElseIf str省 = "安徽" And str地市 = "蚌埠市" Then
            Select Case strName
                Case "蚌山区"

                    str时区 = "117"
                Case "怀远县"

                    str时区 = "117"
                Case "固镇县"

                    str时区 = "117"
                Case "五河县"

                    str时区 = "118"
                Case "淮上区"

                    str时区 = "117"
                Case "龙子湖区"

                    str时区 = "117"
                Case "禹会区"

                    str时区 = "117"
            End Select
        ElseIf str省 = "安徽" And str地市 = "马鞍山市" Then
            ' 博望区 and 花山区 return "119"; the other four 马鞍山市 entries return "118".
            Select Case strName
                Case "博望区"

                    str时区 = "119"
                Case "花山区"

                    str时区 = "119"
                Case "雨山区"

                    str时区 = "118"
                Case "当涂县"

                    str时区 = "118"
                Case "含山县"

                    str时区 = "118"
                Case "和县"

                    str时区 = "118"
            End Select
        ElseIf str省 = "安徽" And str地市 = "安庆市" Then
            ' 宿松县, 太湖县 and 岳西县 return "116"; the other seven 安庆市 entries return "117".
            Select Case strName
                Case "桐城市"

                    str时区 = "117"
                Case "宿松县"

                    str时区 = "116"
                Case "太湖县"

                    str时区 = "116"
                Case "怀宁县"

                    str时区 = "117"
                Case "岳西县"

                    str时区 = "116"
                Case "望江县"

                    str时区 = "117"
                Case "潜山县"

                    str时区 = "117"
                Case "大观区"

                    str时区 = "117"
                Case "宜秀区"

                    str时区 = "117"
                Case "迎江区"

                    str时区 = "117"
            End Select
        End If
        ' An empty result looks the same whether the province, the city or the name failed to
        ' match, so callers cannot tell which argument was wrong.
        Return str时区
    End Function
End Class
