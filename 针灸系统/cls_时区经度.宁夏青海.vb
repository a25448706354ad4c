' Maps a province, a prefecture-level city and a county-level district name to a whole-number
' string held in str经度, with one method per province (NingXia for "宁夏", QingHai for "青海"). Each
' method first picks a city branch from the province and city pair, then a Select Case on the
' county name sets the result. Any combination the tables do not list yields an empty string, so
' callers must treat "" as not found. The ByRef arguments are only read, never reassigned.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' A match needs all three strings to equal the table text exactly, so a trailing space or a
    ''' different suffix such as "灵武" instead of "灵武市" falls through to "".
    ''' </summary>
    Function NingXia(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' The empty default is what gets returned for an unknown province, city or county.
        Dim str经度 As String = ""
        ' The province test is repeated in every branch, so calling NingXia with "青海" returns ""
        ' even if the city name happened to match.
        If str省 = "宁夏" And str地市 = "银川市" Then
            Select Case strName
                Case "灵武市"
                    str经度 = "106"
                Case "永宁县"
                    str经度 = "106"
                Case "贺兰县"
                    str经度 = "106"
                Case "兴庆区"
                    str经度 = "106"
                Case "金凤区"
                    str经度 = "106"
                Case "西夏区"
                    str经度 = "106"
            End Select
        ElseIf str省 = "宁夏" And str地市 = "石嘴山市" Then
            ' Values differ within one city, so a caller cannot use a single per-city value. For
            ' example, "平罗县" gives "107" but "大武口区" gives "106".
            Select Case strName
                Case "平罗县"
                    str经度 = "107"
                Case "惠农区"
                    str经度 = "107"
                Case "大武口区"
                    str经度 = "106"
            End Select
        ElseIf str省 = "宁夏" And str地市 = "吴忠市" Then
            Select Case strName
                Case "青铜峡市"
                    str经度 = "106"
                Case "同心县"
                    str经度 = "106"
                Case "盐池县"
                    str经度 = "107"
                Case "红寺堡开发区"
                    str经度 = "106"
                Case "利通区"
                    str经度 = "106"
            End Select
        ElseIf str省 = "宁夏" And str地市 = "固原市" Then
            Select Case strName
                Case "西吉县"
                    str经度 = "106"
                Case "隆德县"
                    str经度 = "106"
                Case "泾源县"
                    str经度 = "106"
                Case "彭阳县"
                    str经度 = "107"
                Case "原州区"
                    str经度 = "106"
            End Select
        ElseIf str省 = "宁夏" And str地市 = "中卫市" Then
            Select Case strName
                Case "中宁县"
                    str经度 = "106"
                Case "海原县"
                    str经度 = "106"
                Case "沙坡头区"
                    ' Tracing ("宁夏", "中卫市", "沙坡头区") through the code reaches this case and returns
                    ' "105".
                    str经度 = "105"
            End Select
        End If
        ' If a city matched but its Select Case found no county, the value is still "" here.
        Return str经度
    End Function
    ''' <summary>
    ''' Follows the same lookup pattern as NingXia, but every branch requires the province "青海".
    ''' </summary>
    Function QingHai(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        Dim str经度 As String = ""
        ' "西宁市" contains four county names ("城中区", "城东区", "城西区", "城北区") that differ by one
        ' character. All four give "102".
        If str省 = "青海" And str地市 = "西宁市" Then
            Select Case strName
                Case "湟中县"
                    str经度 = "102"
                Case "湟源县"
                    str经度 = "101"
                Case "大通县"
                    str经度 = "102"
                Case "城中区"
                    str经度 = "102"
                Case "城东区"
                    str经度 = "102"
                Case "城西区"
                    str经度 = "102"
                Case "城北区"
                    str经度 = "102"
            End Select
        ElseIf str省 = "青海" And str地市 = "海东地区" Then
            Select Case strName
                Case "平安县"
                    str经度 = "102"
                Case "乐都县"
                    str经度 = "102"
                Case "民和县"
                    str经度 = "103"
                Case "互助县"
                    str经度 = "102"
                Case "化隆县"
                    str经度 = "102"
                Case "循化县"
                    str经度 = "102"
            End Select
        ElseIf str省 = "青海" And str地市 = "海北州" Then
            Select Case strName
                Case "海晏县"
                    str经度 = "101"
                Case "祁连县"
                    str经度 = "100"
                Case "刚察县"
                    str经度 = "100"
                Case "门源县"
                    str经度 = "102"
            End Select
        ElseIf str省 = "青海" And str地市 = "黄南州" Then
            Select Case strName
                Case "尖扎县"
                    str经度 = "102"
                Case "同仁县"
                    str经度 = "102"
                Case "泽库县"
                    str经度 = "101"
                Case "河南县"
                    str经度 = "102"
            End Select
        ElseIf str省 = "青海" And str地市 = "海南州" Then
            Select Case strName
                Case "共和县"
                    str经度 = "101"
                Case "同德县"
                    str经度 = "101"
                Case "贵德县"
                    str经度 = "101"
                Case "兴海县"
                    str经度 = "100"
                Case "贵南县"
                    str经度 = "101"
            End Select
        ElseIf str省 = "青海" And str地市 = "果洛州" Then
            Select Case strName
                Case "玛沁县"
                    str经度 = "100"
                Case "甘德县"
                    str经度 = "100"
                Case "达日县"
                    str经度 = "100"
                Case "班玛县"
                    str经度 = "101"
                Case "久治县"
                    str经度 = "101"
                Case "玛多县"
                    ' Within "果洛州", values range from "98" here up to "101" for "班玛县" and "久治县".
                    str经度 = "98"
            End Select
        ElseIf str省 = "青海" And str地市 = "玉树州" Then
            Select Case strName
                Case "玉树县"
                    str经度 = "97"
                Case "称多县"
                    str经度 = "97"
                Case "囊谦县"
                    str经度 = "96"
                Case "杂多县"
                    str经度 = "95"
                Case "治多县"
                    str经度 = "96"
                Case "曲麻莱县"
                    str经度 = "96"
            End Select
        ElseIf str省 = "青海" And str地市 = "海西州" Then
            Select Case strName
                Case "德令哈市"
                    str经度 = "97"
                Case "乌兰县"
                    str经度 = "98"
                Case "天峻县"
                    str经度 = "99"
                Case "都兰县"
                    str经度 = "98"
                ' The "行委" entries are matched by their full text, such as "大柴旦行委", and all three
                ' give "97".
                Case "大柴旦行委"
                    str经度 = "97"
                Case "冷湖行委"
                    str经度 = "97"
                Case "茫崖行委"
                    str经度 = "97"
                Case "格尔木市"
                    ' "格尔木市" gives "95", the lowest value in the "海西州" table.
                    str经度 = "95"
            End Select
        End If
        ' The result is returned as text, so a caller needing a number must parse it and handle
        ' "".
        Return str经度
    End Function
End Class
