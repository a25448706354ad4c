' Looks up a fixed whole-number string for a county-level place in Yunnan, given its province,
' prefecture and county names. The method first picks the prefecture branch in an If/ElseIf chain
' keyed on the province and prefecture pair. It then picks the county inside that branch's Select
' Case. No state is kept between calls, so calls can come in any order. A miss at either level
' gives an empty string.
Partial Public Class cls_时区经度

    ''' <summary>
    ''' All three arguments are read but never assigned, so passing them ByRef leaves the caller's
    ''' variables unchanged. Each name must match a listed spelling exactly, including its 县, 市 or 区
    ''' suffix; for example "香格里拉市" gets no match where "香格里拉县" does.
    ''' </summary>
    Public Function YunLan(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' The empty default is what callers get when the province is not "云南", the prefecture is
        ' not one of the sixteen branches, or the county is absent from its prefecture's list. A
        ' Nothing argument also ends here, because it compares equal only to an empty string.
        YunLan = ""
        ' Every branch repeats the "云南" test, so a listed prefecture name paired with another
        ' province still falls through to the empty result.
        If str省 = "云南" And str地市 = "迪庆州" Then
            ' Only the first matching Case runs, and the county names within each prefecture are
            ' distinct, so the order of the Case lines does not change any result.
            Select Case strName
                Case "香格里拉县"
                    YunLan = "100"
                Case "德钦县"
                    YunLan = "99"
                Case "维西县"
                    YunLan = "99"
            End Select
        ElseIf str省 = "云南" And str地市 = "昆明市" Then
            Select Case strName
                ' Worked example: str省 "云南", str地市 "昆明市" and strName "呈贡区" match this branch and
                ' return "103". "安宁市" in the same prefecture returns "102" instead.
                Case "盘龙区", "五华区", "西山区", "官渡区", "呈贡区", "东川区"
                    YunLan = "103"
                Case "安宁市", "富民县"
                    YunLan = "102"
                ' This Case returns the same value as the six districts above, but it is kept as
                ' its own group, so a county moved between these groups keeps its result.
                Case "嵩明县", "晋宁县", "宜良县"
                    YunLan = "103"
                Case "禄劝县"
                    YunLan = "102"
                Case "石林县", "寻甸县"
                    YunLan = "103"
            End Select
        ElseIf str省 = "云南" And str地市 = "曲靖市" Then
            Select Case strName
                ' Most of 曲靖市 gives "104"; only 会泽县 gives "103".
                Case "麒麟区", "马龙县", "宣威市", "富源县"
                    YunLan = "104"
                Case "会泽县"
                    YunLan = "103"
                Case "陆良县", "师宗县", "罗平县", "沾益县"
                    YunLan = "104"
            End Select
        ElseIf str省 = "云南" And str地市 = "玉溪市" Then
            Select Case strName
                Case "红塔区", "华宁县", "澄江县", "易门县", "通海县", "江川县"
                    YunLan = "103"
                Case "元江县", "新平县", "峨山县"
                    YunLan = "102"
            End Select
        ElseIf str省 = "云南" And str地市 = "昭通市" Then
            Select Case strName
                Case "鲁甸县", "绥江县", "昭阳区"
                    YunLan = "104"
                Case "镇雄县"
                    ' 镇雄县 and 威信县 are the only 昭通市 entries that give "105". The others give "104",
                    ' except 巧家县, which gives "103".
                    YunLan = "105"
                Case "永善县", "大关县", "盐津县", "彝良县", "水富县"
                    YunLan = "104"
                Case "巧家县"
                    YunLan = "103"
                Case "威信县"
                    YunLan = "105"
            End Select
        ElseIf str省 = "云南" And str地市 = "普洱市" Then
            Select Case strName
                ' 普洱市 spans "99" to "102". For example, 西盟县 gives "99" and 墨江县 gives "102".
                Case "孟连县"
                    YunLan = "100"
                Case "思茅区"
                    YunLan = "101"
                Case "宁洱县", "景东县", "镇沅县", "景谷县"
                    YunLan = "101"
                Case "墨江县"
                    YunLan = "102"
                Case "澜沧县"
                    YunLan = "100"
                Case "西盟县"
                    YunLan = "99"
                Case "江城县"
                    YunLan = "102"
            End Select
        ElseIf str省 = "云南" And str地市 = "临沧市" Then
            Select Case strName
                ' 临沧市 uses one Case per county even where values repeat, so only "99" or "100"
                ' come out of this branch.
                Case "双江县"
                    YunLan = "100"
                Case "沧源县"
                    YunLan = "99"
                Case "临翔区"
                    YunLan = "100"
                Case "镇康县"
                    YunLan = "99"
                Case "凤庆县"
                    YunLan = "100"
                Case "云县"
                    YunLan = "100"
                Case "永德县"
                    YunLan = "99"
                Case "耿马县"
                    YunLan = "99"
            End Select
        ElseIf str省 = "云南" And str地市 = "保山市" Then
            Select Case strName
                ' Only 昌宁县 gives "100" here; the other four 保山市 entries give "99".
                Case "隆阳区"
                    YunLan = "99"
                Case "施甸县"
                    YunLan = "99"
                Case "昌宁县"
                    YunLan = "100"
                Case "龙陵县"
                    YunLan = "99"
                Case "腾冲县"
                    YunLan = "99"
            End Select
        ElseIf str省 = "云南" And str地市 = "丽江市" Then
            Select Case strName
                Case "玉龙县"
                    YunLan = "100"
                Case "华坪县"
                    YunLan = "101"
                Case "永胜县"
                    YunLan = "101"
                Case "宁蒗县"
                    YunLan = "101"
                Case "古城区"
                    YunLan = "100"
            End Select
        ElseIf str省 = "云南" And str地市 = "文山州" Then
            Select Case strName
                ' 文山州 holds the highest value in the whole table: 富宁县 below returns "106".
                Case "文山市"
                    YunLan = "104"
                Case "麻栗坡县"
                    YunLan = "105"
                Case "砚山县"
                    YunLan = "104"
                Case "广南县"
                    YunLan = "105"
                Case "马关县"
                    YunLan = "104"
                Case "富宁县"
                    YunLan = "106"
                Case "西畴县"
                    YunLan = "105"
                Case "丘北县"
                    YunLan = "104"
            End Select
        ElseIf str省 = "云南" And str地市 = "红河州" Then
            Select Case strName
                ' 泸西县, 屏边县 and 河口县 give "104"; 红河县 and 绿春县 give "102"; every other listed 红河州
                ' county gives "103".
                Case "个旧市", "开远市", "弥勒县"
                    YunLan = "103"
                Case "红河县", "绿春县"
                    YunLan = "102"
                Case "蒙自市"
                    YunLan = "103"
                Case "泸西县"
                    YunLan = "104"
                Case "建水县"
                    YunLan = "103"
                Case "元阳县"
                    YunLan = "103"
                Case "石屏县"
                    YunLan = "103"
                Case "金平县"
                    YunLan = "103"
                Case "屏边县", "河口县"
                    YunLan = "104"
            End Select
        ElseIf str省 = "云南" And str地市 = "西双版纳州" Then
            Select Case strName
                ' Each of the three 西双版纳州 entries gives a different value, from "100" to "102".
                Case "景洪市"
                    YunLan = "101"
                Case "勐海县"
                    YunLan = "100"
                Case "勐腊县"
                    YunLan = "102"
            End Select
        ElseIf str省 = "云南" And str地市 = "楚雄州" Then
            Select Case strName
                ' 楚雄州 gives only "101" or "102". 南华县, 大姚县 and 姚安县 are the "101" cases.
                Case "元谋县"
                    YunLan = "102"
                Case "南华县"
                    YunLan = "101"
                Case "牟定县"
                    YunLan = "102"
                Case "武定县"
                    YunLan = "102"
                Case "大姚县"
                    YunLan = "101"
                Case "双柏县"
                    YunLan = "102"
                Case "禄丰县"
                    YunLan = "102"
                Case "永仁县"
                    YunLan = "102"
                Case "姚安县"
                    YunLan = "101"
                Case "楚雄市"
                    YunLan = "102"
            End Select
        ElseIf str省 = "云南" And str地市 = "大理州" Then
            Select Case strName
                ' Across 大理州, 云龙县 alone gives "99"; the rest split between "100" and "101".
                Case "剑川县"
                    YunLan = "100"
                Case "弥渡县"
                    YunLan = "101"
                Case "云龙县"
                    YunLan = "99"
                Case "洱源县"
                    YunLan = "100"
                Case "鹤庆县"
                    YunLan = "100"
                Case "宾川县"
                    YunLan = "101"
                Case "祥云县"
                    YunLan = "101"
                Case "永平县"
                    YunLan = "100"
                Case "巍山县"
                    YunLan = "100"
                Case "漾濞县"
                    YunLan = "100"
                Case "南涧县"
                    YunLan = "101"
                Case "大理市"
                    YunLan = "100"
            End Select
        ElseIf str省 = "云南" And str地市 = "德宏州" Then
            Select Case strName
                ' 德宏州 holds the lowest value in the table: every listed county except 芒市 returns
                ' "98".
                Case "芒市"
                    YunLan = "99"
                Case "瑞丽市"
                    YunLan = "98"
                Case "盈江县"
                    YunLan = "98"
                Case "梁河县"
                    YunLan = "98"
                Case "陇川县"
                    YunLan = "98"
            End Select
        ElseIf str省 = "云南" And str地市 = "怒江州" Then
            Select Case strName
                ' Every 怒江州 entry returns "99". A county spelled differently from these four still
                ' gets the empty default.
                Case "泸水县"
                    YunLan = "99"
                Case "福贡县"
                    YunLan = "99"
                Case "兰坪县"
                    YunLan = "99"
                Case "贡山县"
                    YunLan = "99"
            End Select
        End If
    End Function

End Class
