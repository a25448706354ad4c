' Maps a county-level place in Gansu, given as province, city and county names, to a numeric
' string from a hard-coded table. The province and city together choose one Select Case block, and
' the county name then chooses the value inside that block. Input that matches no entry falls
' through to an empty string, so callers must treat "" as "not found" and not as a value.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three names are passed ByRef but only read, so the caller's variables come back
    ''' unchanged. Every branch tests str省 = "甘肃" again, so a call for any other province skips all
    ''' branches and returns "". Names are compared as whole strings with =, so a short form such as
    ''' "西峰" instead of "西峰区" is not found. A Nothing argument compares equal to an empty string in
    ''' Visual Basic, so it also yields "".
    ''' </summary>
    Public Function GanShu(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starts empty and is overwritten only by a matching Case, so this empty value is the
        ' result whenever the city or county is unknown.
        Dim str时差 As String = ""
        '///////////////////////////甘肃
        If str省 = "甘肃" And str地市 = "庆阳市" Then
            ' Example: ("甘肃", "庆阳市", "镇原县") enters this block and returns "107". ("甘肃", "庆阳市",
            ' "庆阳县") matches no Case here and returns "".
            Select Case strName
                Case "庆城县"
                    str时差 = "108"
                Case "西峰区"
                    str时差 = "108"
                Case "镇原县"
                    str时差 = "107"
                Case "合水县"
                    str时差 = "108"
                Case "华池县"
                    str时差 = "108"
                Case "环县"
                    str时差 = "107"
                Case "宁县"
                    str时差 = "108"
                Case "正宁县"
                    str时差 = "108"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "陇南市" Then
            ' This city lists nine counties, with values from "104" for 宕昌县 to "106". A county
            ' missing from this list gets "" even though the city matched.
            Select Case strName
                Case "成县"
                    str时差 = "106"
                Case "礼县"
                    str时差 = "105"
                Case "康县"
                    str时差 = "106"
                Case "武都区"
                    str时差 = "105"
                Case "文县"
                    str时差 = "105"
                Case "两当县"
                    str时差 = "106"
                Case "徽县"
                    str时差 = "106"
                Case "宕昌县"
                    str时差 = "104"
                Case "西和县"
                    str时差 = "105"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "武威市" Then
            ' Every listed county in 武威市 maps to "103", but each one still needs its own Case. An
            ' unlisted county does not inherit the shared value.
            Select Case strName
                Case "凉州区"
                    str时差 = "103"
                Case "古浪县"
                    str时差 = "103"
                Case "天祝县"
                    str时差 = "103"
                Case "民勤县"
                    str时差 = "103"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "张掖市" Then
            Select Case strName
                Case "甘州区"
                    str时差 = "100"
                Case "山丹县"
                    str时差 = "101"
                Case "临泽县"
                    str时差 = "100"
                Case "高台县"
                    str时差 = "100"
                Case "肃南县"
                    str时差 = "100"
                Case "民乐县"
                    str时差 = "101"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "酒泉市" Then
            ' Values within one city can differ widely: "阿克塞县" gives "94" while "金塔县" gives "99".
            ' A county's value therefore cannot be replaced by a single per-city value.
            Select Case strName
                Case "金塔县"
                    str时差 = "99"
                Case "阿克塞县"
                    str时差 = "94"
                Case "肃北县"
                    str时差 = "95"
                Case "瓜州县"
                    str时差 = "96"
                Case "肃州区"
                    str时差 = "95"
                Case "玉门市"
                    str时差 = "98"
                Case "敦煌市"
                    str时差 = "95"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "甘南州" Then
            Select Case strName
                Case "合作市"
                    str时差 = "103"
                Case "夏河县"
                    str时差 = "102"
                Case "碌曲县"
                    str时差 = "102"
                Case "舟曲县"
                    str时差 = "104"
                Case "玛曲县"
                    str时差 = "102"
                Case "迭部县"
                    str时差 = "103"
                Case "临潭县"
                    str时差 = "103"
                Case "卓尼县"
                    str时差 = "104"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "临夏州" Then
            ' "临夏县" and "临夏市" are separate keys here, and both give "103". The suffix must be
            ' passed exactly as written.
            Select Case strName
                Case "临夏县"
                    str时差 = "103"
                Case "康乐县"
                    str时差 = "104"
                Case "永靖县"
                    str时差 = "103"
                Case "和政县"
                    str时差 = "103"
                Case "东乡族县"
                    str时差 = "103"
                Case "积石山县"
                    str时差 = "103"
                Case "临夏市"
                    str时差 = "103"
                Case "广河县"
                    str时差 = "104"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "定西市" Then
            Select Case strName
                Case "岷县"
                    str时差 = "104"
                Case "安定区"
                    str时差 = "105"
                Case "通渭县"
                    str时差 = "105"
                Case "临洮县"
                    str时差 = "104"
                Case "漳县"
                    str时差 = "104"
                Case "渭源县"
                    str时差 = "104"
                Case "陇西县"
                    str时差 = "105"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "兰州市" Then
            ' Example: ("甘肃", "兰州市", "城关区") returns "104", while "红古区" and "永登县" in the same city
            ' return "103".
            Select Case strName
                Case "七里河区"
                    str时差 = "104"
                Case "安宁区"
                    str时差 = "104"
                Case "城关区"
                    str时差 = "104"
                Case "西固区"
                    str时差 = "104"
                Case "红古区"
                    str时差 = "103"
                Case "永登县"
                    str时差 = "103"
                Case "榆中县"
                    str时差 = "104"
                Case "皋兰县"
                    str时差 = "104"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "金昌市" Then
            ' Only two counties are listed for 金昌市, so any other name under this city returns "".
            Select Case strName
                Case "永昌县"
                    str时差 = "102"
                Case "金川区"
                    str时差 = "102"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "白银市" Then
            Select Case strName
                Case "白银区"
                    str时差 = "104"
                Case "平川区"
                    str时差 = "105"
                Case "靖远县"
                    str时差 = "105"
                Case "景泰县"
                    str时差 = "104"
                Case "会宁县"
                    str时差 = "105"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "天水市" Then
            Select Case strName
                Case "麦积区"
                    str时差 = "106"
                Case "秦州区"
                    str时差 = "106"
                Case "甘谷县"
                    str时差 = "105"
                Case "武山县"
                    str时差 = "105"
                Case "清水县"
                    str时差 = "106"
                Case "秦安县"
                    str时差 = "106"
                Case "张家川县"
                    str时差 = "106"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "嘉峪关市" Then
            ' All three districts return "98", yet the city name alone is not enough. The county
            ' must still be one of these three names, or the result is "".
            Select Case strName
                Case "长城区"
                    str时差 = "98"
                Case "镜铁区"
                    str时差 = "98"
                Case "雄关区"
                    str时差 = "98"
            End Select
        ElseIf str省 = "甘肃" And str地市 = "平凉市" Then
            Select Case strName
                Case "静宁县"
                    str时差 = "106"
                Case "崆峒区"
                    str时差 = "107"
                Case "华亭县"
                    str时差 = "107"
                Case "崇信县"
                    str时差 = "107"
                Case "泾川县"
                    str时差 = "107"
                Case "灵台县"
                    str时差 = "108"
                Case "庄浪县"
                    str时差 = "106"
            End Select
        End If
        ' The value is returned as text, not a number. A caller that needs arithmetic must first
        ' check for "" and then parse the string.
        Return str时差
    End Function

End Class
