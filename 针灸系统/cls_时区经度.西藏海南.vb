' Maps a province, a prefecture and a county or city name to a short numeric string through nested
' exact-match lookups, with one function per region. Each function first picks a block by the
' province and prefecture pair. A Select Case on the county name then picks the value. Any
' combination not listed falls through, and the function returns an empty string. The functions
' share no state and can be called in any order. None of the ByRef arguments is assigned, so the
' callers' variables are left unchanged.
Partial Public Class cls_时区经度

    '西藏、阿里
    Public Function XiZhang(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' This default result is kept whenever the province/prefecture pair or the county name has
        ' no entry, so callers must treat an empty string as "not found" rather than as a value.
        XiZhang = ""
        ' With And, both comparisons are always evaluated. Names must match exactly, including
        ' suffixes such as 地区 or 市, so passing "阿里" alone falls through every branch and returns
        ' "".
        If str省 = "西藏" And str地市 = "阿里地区" Then
            ' Example: ("西藏","阿里地区","改则县") lands in this block and returns "84". A county from
            ' another prefecture, such as "林芝县", matches no case here and leaves "".
            Select Case strName
                Case "噶尔县"
                    XiZhang = "80"
                Case "普兰县"
                    XiZhang = "81"
                Case "札达县"
                    XiZhang = "80"
                Case "日土县"
                    XiZhang = "80"
                Case "革吉县"
                    XiZhang = "81"
                Case "改则县"
                    XiZhang = "84"
                Case "措勤县"
                    XiZhang = "85"
            End Select
            '西藏、林芝
        ElseIf str省 = "西藏" And str地市 = "林芝地区" Then
            Select Case strName
                Case "林芝县"
                    XiZhang = "94"
                Case "工布江达县"
                    XiZhang = "93"
                Case "米林县"
                    XiZhang = "94"
                Case "墨脱县"
                    XiZhang = "95"
                Case "波密县"
                    XiZhang = "96"
                Case "察隅县"
                    XiZhang = "97"
                Case "朗县"
                    XiZhang = "93"
            End Select
            '西藏、拉萨市
        ElseIf str省 = "西藏" And str地市 = "拉萨市" Then
            ' Most districts in this block share "91", so the result alone cannot tell which
            ' county was asked for.
            Select Case strName
                Case "城关区"
                    XiZhang = "91"
                Case "林周县"
                    XiZhang = "91"
                Case "当雄县"
                    XiZhang = "91"
                Case "尼木县"
                    XiZhang = "90"
                Case "曲水县"
                    XiZhang = "91"
                Case "堆龙德庆县"
                    XiZhang = "91"
                Case "达孜县"
                    XiZhang = "91"
                Case "墨竹工卡县"
                    XiZhang = "92"
            End Select

            '西藏、那曲地区
        ElseIf str省 = "西藏" And str地市 = "那曲地区" Then

            ' Within each block a county name appears only once, so the Select Case yields a
            ' single value. Adding a county means adding one Case line with its string to the
            ' right prefecture block.
            Select Case strName
                Case "双湖县"
                    XiZhang = "89"
                Case "索县"
                    XiZhang = "94"
                Case "那曲县"
                    XiZhang = "92"
                Case "嘉黎县"
                    XiZhang = "94"
                Case "比如县"
                    XiZhang = "94"
                Case "聂荣县"
                    XiZhang = "92"
                Case "安多县"
                    XiZhang = "92"
                Case "申扎县"
                    XiZhang = "89"
                Case "班戈县"
                    XiZhang = "90"
                Case "巴青县"
                    XiZhang = "94"
                Case "尼玛县"
                    XiZhang = "87"
            End Select
            '西藏、山南地区
        ElseIf str省 = "西藏" And str地市 = "山南地区" Then

            Select Case strName
                Case "贡嘎县"
                    XiZhang = "91"
                Case "扎囊县"
                    XiZhang = "91"
                Case "乃东县"
                    XiZhang = "92"
                Case "桑日县"
                    XiZhang = "92"
                Case "琼结县"
                    XiZhang = "92"
                Case "曲松县"
                    XiZhang = "92"
                Case "措美县"
                    XiZhang = "91"
                Case "洛扎县"
                    XiZhang = "91"
                Case "加查县"
                    XiZhang = "93"
                Case "隆子县"
                    XiZhang = "92"
                Case "错那县"
                    XiZhang = "92"
                Case "浪卡子县"
                    XiZhang = "90"
            End Select
            '西藏、昌都地区
        ElseIf str省 = "西藏" And str地市 = "昌都地区" Then

            ' Example: ("西藏","昌都地区","芒康县") skips the five earlier prefecture tests and returns
            ' "99", the highest value XiZhang produces.
            Select Case strName
                Case "昌都县"
                    XiZhang = "97"
                Case "江达县"
                    XiZhang = "98"
                Case "贡觉县"
                    XiZhang = "98"
                Case "类乌齐县"
                    XiZhang = "97"
                Case "丁青县"
                    XiZhang = "96"
                Case "察雅县"
                    XiZhang = "98"
                Case "八宿县"
                    XiZhang = "97"
                Case "左贡县"
                    XiZhang = "98"
                Case "芒康县"
                    XiZhang = "99"
                Case "洛隆县"
                    XiZhang = "96"
                Case "边坝县"
                    XiZhang = "95"
            End Select
            '西藏、日喀则地区
        ElseIf str省 = "西藏" And str地市 = "日喀则地区" Then

            ' This is the largest block, with values from "84" (仲巴县) to "90". For example,
            ' ("西藏","日喀则地区","江孜县") returns "90".
            Select Case strName
                Case "聂拉木县"
                    XiZhang = "86"
                Case "昂仁县"
                    XiZhang = "87"
                Case "日喀则市"
                    XiZhang = "89"
                Case "南木林县"
                    XiZhang = "89"
                Case "江孜县"
                    XiZhang = "90"
                Case "定日县"
                    XiZhang = "87"
                Case "萨迦县"
                    XiZhang = "88"
                Case "拉孜县"
                    XiZhang = "88"
                Case "谢通门县"
                    XiZhang = "88"
                Case "白朗县"
                    XiZhang = "89"
                Case "仁布县"
                    XiZhang = "90"
                Case "康马县"
                    XiZhang = "90"
                Case "定结县"
                    XiZhang = "88"
                Case "仲巴县"
                    XiZhang = "84"
                Case "亚东县"
                    XiZhang = "89"
                Case "吉隆县"
                    XiZhang = "85"
                Case "萨嘎县"
                    XiZhang = "85"
                Case "岗巴县"
                    XiZhang = "89"
            End Select
        End If

    End Function

    '海南省、各县市
    Public Function HaiNan(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' HaiNan follows the same rule as XiZhang: it returns an empty string unless both the
        ' region pair and the name match.
        HaiNan = ""
        ' Hainan has a single block keyed by the literal prefecture label 各县市, so callers must
        ' pass that label rather than a city name. For example, ("海南","海口市","海口市") returns "".
        If str省 = "海南" And str地市 = "各县市" Then
            Select Case strName
                Case "三亚市"
                    HaiNan = "110"
                Case "文昌市"
                    HaiNan = "111"
                Case "五指山市"
                    HaiNan = "110"
                Case "临高县"
                    HaiNan = "110"
                Case "澄迈县"
                    HaiNan = "110"
                Case "定安县"
                    HaiNan = "110"
                Case "屯昌县"
                    HaiNan = "110"
                Case "昌江县"
                    HaiNan = "109"
                Case "白沙县"
                    HaiNan = "109"
                Case "琼中县"
                    HaiNan = "110"
                Case "陵水县"
                    HaiNan = "110"
                Case "保亭县"
                    HaiNan = "110"
                Case "乐东县"
                    HaiNan = "109"
                Case "三沙市"
                    ' Values here are three-digit strings, unlike the two-digit strings from
                    ' XiZhang, so any caller that parses, compares or pads the result must handle
                    ' both widths.
                    HaiNan = "112"
                Case "海口市"
                    HaiNan = "110"
                Case "琼海市"
                    HaiNan = "110"
                Case "万宁市"
                    HaiNan = "110"
                Case "东方市"
                    HaiNan = "109"
                Case "儋州市"
                    HaiNan = "110"
            End Select
        End If
    End Function

End Class
