' Maps a Hubei prefecture and a county-level name to a whole number from 109 to 116, returned as
' text. An If/ElseIf chain first picks a branch by the province and prefecture pair, then a Select
' Case inside that branch picks a value by the third name. Any unmatched pair or name falls
' through every branch and yields an empty string, so callers must treat "" as not found. The
' function reads no shared state, and its ByRef parameters are only read, so the caller's
' variables come back unchanged.
Imports System.Data.OleDb
Imports vb = Microsoft.VisualBasic

Partial Public Class cls_时区经度

    ''' <summary>
    ''' Every branch below repeats the test for 湖北, so a call with any other province text returns
    ''' "" whatever the other two arguments are.
    ''' </summary>
    Function FuBei(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' This empty value is the not-found result. The numeric assignments below reach the caller
        ' as text, so a hit on 114 comes back as "114", not the number 114.
        Dim myreturn = ""
        ' Branches match only on exact text, so passing 湖北省 instead of 湖北, or a name with a
        ' trailing space, selects no branch and gives "".
        If str省 = "湖北" And str地市 = "孝感市" Then
            ' Example: (湖北, 孝感市, 云梦县) lands in this Select Case and returns "114". A county from
            ' another prefecture leaves the result empty even though it is a valid Hubei name.
            Select Case strName
                Case "孝南区"
                    myreturn = 114
                Case "应城市"
                    myreturn = 114
                Case "安陆市"
                    myreturn = 114
                Case "汉川市"
                    myreturn = 114
                Case "孝昌县"
                    myreturn = 114
                Case "大悟县"
                    myreturn = 114
                Case "云梦县"
                    myreturn = 114
            End Select
        ElseIf str省 = "湖北" And str地市 = "黄冈市" Then
            ' Values in this prefecture are mixed: most counties give 115, but 黄梅县, 武穴市 and 英山县
            ' give 116, so the county name decides the result, not the prefecture alone.
            Select Case strName
                Case "黄州区"
                    myreturn = 115
                Case "团风县"
                    myreturn = 115
                Case "红安县"
                    myreturn = 115
                Case "罗田县"
                    myreturn = 115
                Case "浠水县"
                    myreturn = 115
                Case "黄梅县"
                    myreturn = 116
                Case "麻城市"
                    myreturn = 115
                Case "武穴市"
                    myreturn = 116
                Case "蕲春县"
                    myreturn = 115
                Case "英山县"
                    myreturn = 116
            End Select
        ElseIf str省 = "湖北" And str地市 = "咸宁市" Then
            Select Case strName
                Case "咸安区"
                    myreturn = 114
                Case "赤壁市"
                    myreturn = 114
                Case "嘉鱼县"
                    myreturn = 114
                Case "通山县"
                    myreturn = 114
                Case "崇阳县"
                    myreturn = 114
                Case "通城县"
                    myreturn = 114
            End Select
        ElseIf str省 = "湖北" And str地市 = "恩施州" Then
            ' This branch holds the lowest values in the table, 109 and 110. Its key is 恩施州, not a
            ' form ending in 市, so a caller must pass exactly that text.
            Select Case strName
                Case "恩施市"
                    myreturn = 109
                Case "利川市"
                    myreturn = 109
                Case "建始县"
                    myreturn = 110
                Case "巴东县"
                    myreturn = 110
                Case "宣恩县"
                    myreturn = 109
                Case "鹤峰县"
                    myreturn = 110
                Case "来凤县"
                    myreturn = 109
                Case "咸丰县"
                    myreturn = 109
            End Select
        ElseIf str省 = "湖北" And str地市 = "鄂州市" Then
            Select Case strName
                Case "华容区"
                    myreturn = 115
                Case "鄂城区"
                    myreturn = 115
                Case "梁子湖区"
                    myreturn = 115
            End Select
        ElseIf str省 = "湖北" And str地市 = "荆门市" Then
            ' The two districts give 112, while 钟祥市, 京山县 and 沙洋县 give 113.
            Select Case strName
                Case "东宝区"
                    myreturn = 112
                Case "掇刀区"
                    myreturn = 112
                Case "钟祥市"
                    myreturn = 113
                Case "京山县"
                    myreturn = 113
                Case "沙洋县"
                    myreturn = 113
            End Select
        ElseIf str省 = "湖北" And str地市 = "随州市" Then
            Select Case strName
                Case "曾都区"
                    myreturn = 113
                Case "广水市"
                    myreturn = 114
                Case "随县"
                    myreturn = 113
            End Select
        ElseIf str省 = "湖北" And str地市 = "神农架林区" Then
            ' Here and for 潜江市, 天门市 and 仙桃市, the third argument must repeat the prefecture name
            ' itself. An empty or different third name returns "".
            Select Case strName
                Case "神农架林区"
                    myreturn = 111
            End Select
        ElseIf str省 = "湖北" And str地市 = "武汉市" Then
            Select Case strName
                Case "江岸区"
                    myreturn = 114
                Case "江汉区"
                    myreturn = 114
                Case "硚口区"
                    myreturn = 114
                Case "汉阳区"
                    myreturn = 114
                Case "武昌区"
                    myreturn = 114
                Case "青山区"
                    myreturn = 114
                Case "洪山区"
                    myreturn = 114
                Case "东西湖区"
                    myreturn = 114
                Case "汉南区"
                    myreturn = 114
                Case "蔡甸区"
                    myreturn = 114
                Case "江夏区"
                    myreturn = 114
                Case "黄陂区"
                    myreturn = 114
                Case "新洲区"
                    myreturn = 115
                ' This full development-zone name is a separate key, and 新洲区 is the only 武汉市 entry
                ' that gives 115 rather than 114.
                Case "武汉经济技术开发区"
                    myreturn = 114
            End Select
        ElseIf str省 = "湖北" And str地市 = "黄石市" Then
            Select Case strName
                Case "黄石港区"
                    myreturn = 115
                Case "西塞山区"
                    myreturn = 115
                Case "下陆区"
                    myreturn = 115
                Case "铁山区"
                    myreturn = 115
                Case "阳新县"
                    myreturn = 115
                Case "大冶市"
                    myreturn = 115
                ' This key is the bare zone name without a city in front, so it matches only under
                ' 黄石市. The same text passed with 武汉市 misses, because that branch lists only the
                ' longer form.
                Case "经济技术开发区"
                    myreturn = 115
            End Select
        ElseIf str省 = "湖北" And str地市 = "襄阳市" Then
            ' 保康县 is the single 111 and 枣阳市 the single 113 here; all other listed names give 112.
            Select Case strName
                Case "襄城区"
                    myreturn = 112
                Case "樊城区"
                    myreturn = 112
                Case "襄州区"
                    myreturn = 112
                Case "南漳县"
                    myreturn = 112
                Case "谷城县"
                    myreturn = 112
                Case "保康县"
                    myreturn = 111
                Case "老河口市"
                    myreturn = 112
                Case "枣阳市"
                    myreturn = 113
                Case "宜城市"
                    myreturn = 112
            End Select
        ElseIf str省 = "湖北" And str地市 = "十堰市" Then
            ' This branch spans three values: 110 for 郧西县, 竹山县 and 竹溪县, 112 for 丹江口市, and 111 for
            ' the rest.
            Select Case strName
                Case "张湾区"
                    myreturn = 111
                Case "茅箭区"
                    myreturn = 111
                Case "丹江口市"
                    myreturn = 112
                Case "郧县"
                    myreturn = 111
                Case "郧西县"
                    myreturn = 110
                Case "竹山县"
                    myreturn = 110
                Case "竹溪县"
                    myreturn = 110
                Case "房县"
                    myreturn = 111
            End Select
        ElseIf str省 = "湖北" And str地市 = "荆州市" Then
            ' 洪湖市 and 监利县 give 113; every other listed name gives 112.
            Select Case strName
                Case "沙市区"
                    myreturn = 112
                Case "荆州区"
                    myreturn = 112
                Case "公安县"
                    myreturn = 112
                Case "江陵县"
                    myreturn = 112
                Case "石首市"
                    myreturn = 112
                Case "洪湖市"
                    myreturn = 113
                Case "松滋市"
                    myreturn = 112
                Case "监利县"
                    myreturn = 113
            End Select
        ElseIf str省 = "湖北" And str地市 = "宜昌市" Then
            ' 枝江市, 当阳市 and 远安县 give 112; the other ten names give 111.
            Select Case strName
                Case "西陵区"
                    myreturn = 111
                Case "伍家岗区"
                    myreturn = 111
                Case "点军区"
                    myreturn = 111
                Case "猇亭区"
                    myreturn = 111
                Case "夷陵区"
                    myreturn = 111
                Case "宜都市"
                    myreturn = 111
                Case "枝江市"
                    myreturn = 112
                Case "当阳市"
                    myreturn = 112
                Case "远安县"
                    myreturn = 112
                Case "兴山县"
                    myreturn = 111
                Case "秭归县"
                    myreturn = 111
                Case "长阳县"
                    myreturn = 111
                Case "五峰县"
                    myreturn = 111
            End Select
        ElseIf str省 = "湖北" And str地市 = "潜江市" Then
            ' As with the other single-entry branches, (湖北, 潜江市, 潜江市) is the only input that
            ' returns "113" here.
            Select Case strName
                Case "潜江市"
                    myreturn = 113
            End Select
        ElseIf str省 = "湖北" And str地市 = "天门市" Then
            Select Case strName
                Case "天门市"
                    myreturn = 113
            End Select
        ElseIf str省 = "湖北" And str地市 = "仙桃市" Then
            Select Case strName
                Case "仙桃市"
                    myreturn = 113
            End Select
        End If
        ' Unmatched input returns "". That includes Nothing arguments, because Visual Basic
        ' compares a Nothing string as equal to "" and no branch key is empty.
        Return myreturn
    End Function

End Class
