' Maps a Xinjiang county or city to a fixed two-digit numeric string, keyed by province,
' prefecture and place name. One method handles it: an If/ElseIf chain picks the prefecture block,
' and a Select Case inside that block picks the place. Nothing is read from a database or shared
' between calls, so results come only from the literals below. Any combination not listed falls
' through to an empty string.
Imports System.Data.OleDb
Imports vbp医学数据
Partial Public Class cls_时区经度

    ''' <summary>
    ''' All three arguments are passed ByRef but are never reassigned, so callers' variables come
    ''' back unchanged. Matching is whole-string equality, so a partial or differently written name
    ''' finds nothing.
    ''' </summary>
    Public Function XingJiang(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starting with an empty string is what callers receive for any unknown province,
        ' prefecture or place. Because VB string equality treats Nothing like an empty string,
        ' Nothing arguments also end with an empty result rather than an error.
        Dim str As String = ""
        ' Each branch tests the province again rather than once at the top. Any province other
        ' than 新疆 therefore skips every branch.
        If str省 = "新疆" And str地市 = "乌鲁木齐市" Then
            Select Case strName
                Case "天山区"
                    str = "88"
                Case "头屯河区"
                    str = "87"
                Case "达坂城区"
                    str = "88"
                Case "米东区"
                    str = "88"
                Case "新市区"
                    str = "88"
                Case "沙依巴克区"
                    str = "88"
                Case "水磨沟区"
                    str = "88"
                Case "乌鲁木齐县"
                    str = "88"
            End Select
        ElseIf str省 = "新疆" And str地市 = "吐鲁番地区" Then
            Select Case strName
                Case "吐鲁番市"
                    str = "89"
                Case "托克逊县"
                    str = "89"
                Case "鄯善县"
                    str = "90"
            End Select
        ElseIf str省 = "新疆" And str地市 = "哈密地区" Then
            ' Worked case: ("新疆", "哈密地区", "伊吾县") enters this branch, matches the third Case and
            ' returns "95". Passing "哈密" instead of "哈密市" matches no Case and returns an empty
            ' string.
            Select Case strName
                Case "哈密市"
                    str = "94"
                Case "巴里坤县"
                    str = "93"
                Case "伊吾县"
                    str = "95"
            End Select
        ElseIf str省 = "新疆" And str地市 = "和田地区" Then
            Select Case strName
                Case "和田县"
                    str = "80"
                Case "和田市"
                    str = "80"
                Case "墨玉县"
                    str = "80"
                Case "洛浦县"
                    str = "80"
                Case "策勒县"
                    str = "81"
                Case "于田县"
                    str = "82"
                Case "民丰县"
                    str = "83"
                Case "皮山县"
                    str = "78"
            End Select
        ElseIf str省 = "新疆" And str地市 = "阿克苏地区" Then
            Select Case strName
                Case "阿克苏市"
                    str = "80"
                Case "温宿县"
                    str = "80"
                Case "沙雅县"
                    str = "83"
                Case "拜城县"
                    str = "82"
                Case "阿瓦提县"
                    str = "80"
                Case "库车县"
                    str = "83"
                Case "柯坪县"
                    str = "79"
                Case "新和县"
                    str = "83"
                Case "乌什县"
                    str = "79"
            End Select
        ElseIf str省 = "新疆" And str地市 = "喀什地区" Then
            Select Case strName
                Case "喀什市"
                    str = "76"
                Case "巴楚县"
                    str = "79"
                Case "泽普县"
                    str = "77"
                Case "伽师县"
                    str = "77"
                Case "叶城县"
                    str = "77"
                Case "岳普湖县"
                    str = "77"
                Case "疏附县"
                    str = "76"
                Case "疏勒县"
                    str = "76"
                ' This is the only entry that also accepts a leading-space spelling. Every other
                ' name must match exactly, with no surrounding whitespace, so callers should trim
                ' input before the call.
                Case " 英吉沙县", "英吉沙县"
                    str = "76"
                Case "麦盖提县"
                    str = "78"
                Case "莎车县"
                    str = "77"
                Case "塔什库尔干县"
                    str = "75"
            End Select
        ElseIf str省 = "新疆" And str地市 = "克孜勒苏州" Then
            Select Case strName
                Case "阿图什市"
                    str = "76"
                Case "阿合奇县"
                    str = "78"
                Case "乌恰县"
                    str = "75"
                Case "阿克陶县"
                    str = "76"
            End Select
        ElseIf str省 = "新疆" And str地市 = "巴音郭楞州" Then
            Select Case strName
                Case "库尔勒市"
                    str = "86"
                Case "尉犁县"
                    str = "86"
                Case "和静县"
                    str = "86"
                Case "博湖县"
                    str = "87"
                Case "和硕县"
                    str = "87"
                Case "轮台县"
                    str = "84"
                Case "若羌县"
                    str = "88"
                Case "且末县"
                    str = "86"
                Case "焉耆县"
                    str = "87"
            End Select

        ElseIf str省 = "新疆" And str地市 = "昌吉州" Then
            Select Case strName
                Case "昌吉市"
                    str = "87"
                Case "阜康市"
                    str = "88"
                Case "奇台县"
                    str = "90"
                Case "玛纳斯县"
                    str = "86"
                Case "吉木萨尔县"
                    str = "89"
                Case "呼图壁县"
                    str = "87"
                Case "木垒县"
                    str = "90"
            End Select
        ElseIf str省 = "新疆" And str地市 = "博尔塔拉州" Then
            Select Case strName
                Case "阿拉山口市"
                    str = "83"
                Case "博乐市"
                    str = "82"
                Case "精河县"
                    str = "83"
                Case "温泉县"
                    str = "81"
            End Select

        ElseIf str省 = "新疆" And str地市 = "伊犁州" Then
            Select Case strName
                Case "伊宁县"
                    str = "82"
                Case "伊宁市"
                    str = "81"
                Case "特克斯县"
                    str = "82"
                Case "尼勒克县"
                    str = "83"
                Case "昭苏县"
                    str = "81"
                Case "新源县"
                    str = "83"
                Case "霍城县"
                    str = "81"
                Case "察布查尔县"
                    str = "81"
                Case "巩留县"
                    str = "82"
                ' 奎屯市 is keyed under 伊犁州 here, so a caller looking it up must pass that prefecture
                ' string and not 塔城地区.
                Case "奎屯市"
                    str = "85"
            End Select
        ElseIf str省 = "新疆" And str地市 = "塔城地区" Then
            Select Case strName
                Case "塔城市"
                    str = "83"
                Case "乌苏市"
                    str = "85"
                Case "额敏县"
                    str = "84"
                Case "裕民县"
                    str = "83"
                Case "沙湾县"
                    str = "86"
                Case "托里县"
                    str = "84"
                Case "和布克赛尔县"
                    str = "86"
            End Select
        ElseIf str省 = "新疆" And str地市 = "阿勒泰地区" Then
            Select Case strName
                Case "北屯市"
                    str = "88"
                Case "阿勒泰市"
                    str = "88"
                Case "富蕴县"
                    str = "90"
                Case "青河县"
                    str = "90"
                Case "吉木乃县"
                    str = "86"
                Case "布尔津县"
                    str = "87"
                Case "福海县"
                    str = "88"
                Case "哈巴河县"
                    str = "86"
            End Select
        ElseIf str省 = "新疆" And str地市 = "其他市" Then
            Select Case strName
                Case "五家渠市"
                    str = "87"
                Case "阿拉尔市"
                    str = "81"
                Case "图木舒克市"
                    str = "79"
                Case "克拉玛依市"
                    str = "85"
                Case "石河子市"
                    str = "86"
            End Select

        End If
        ' The result is text, not a number. Callers that need arithmetic must convert it and
        ' handle the empty-string case for unmatched input first.
        Return str
    End Function


End Class
