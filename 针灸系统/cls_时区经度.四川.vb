Partial Public Class cls_时区经度

    ''' <summary>
    ''' Returns the longitude of a Sichuan county or district in whole degrees east, as text, for
    ''' working out how early or late local solar midnight falls. Each degree is 4 minutes of solar
    ''' time (24 hours over 360 degrees), so rounding to whole degrees can shift that time by up to
    ''' about 2 minutes. For example, measured against the 120°E meridian of Beijing time, "104"
    ''' gives 16 × 4 = 64 minutes of difference. None of the three ByRef arguments is changed here.
    ''' </summary>
    Public Function ShiChuan(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String '实战初始设置，用于计算0点的慢快
        ' Any combination not listed below leaves this empty string as the result. That covers
        ' another province, an unknown prefecture, or a county that is not under the given
        ' prefecture. Callers must test for "" before converting the text to a number.
        ShiChuan = ""
        ' Lookup is keyed on province and prefecture together, never on the county name alone,
        ' because one county name can sit under two prefectures with different longitudes. Names
        ' match only when spelled exactly as written here, in the short forms used, such as 凉山州
        ' and 成都市.
        If str省 = "四川" And str地市 = "凉山州" Then
            ' Select Case compares the whole string. A name with extra spaces or a different
            ' suffix matches no Case and returns "".
            Select Case strName
                ' Select Case checks these names from top to bottom and stops at the first one
                ' that is equal. Each name occurs only once in its block, so reordering the Cases
                ' inside a block changes no result. For example, 美姑县 gives "103", which is 120 −
                ' 103 = 17 degrees west of the Beijing-time meridian, or 17 × 4 = 68 minutes of
                ' solar time.
                Case "美姑县"
                    ' Assigning to the function name sets the return value but does not leave the
                    ' function, so control runs on to End Function. Only one branch and one Case
                    ' can run, so at most one value is assigned after the initial empty string.
                    ShiChuan = "103"
                Case "昭觉县"
                    ShiChuan = "103"
                Case "会理县"
                    ShiChuan = "102"
                Case "会东县"
                    ShiChuan = "103"
                Case "普格县"
                    ShiChuan = "103"
                Case "宁南县"
                    ShiChuan = "103"
                Case "德昌县"
                    ShiChuan = "102"
                Case "冕宁县"
                    ShiChuan = "102"
                Case "盐源县"
                    ShiChuan = "102"
                Case "金阳县"
                    ShiChuan = "103"
                Case "布拖县"
                    ShiChuan = "103"
                Case "雷波县"
                    ' 雷波县 is the only 凉山州 entry at 104, and 木里县 below is the only one at 101. The
                    ' prefecture therefore spans 3 degrees, which is 3 × 4 = 12 minutes of solar
                    ' time between its extremes.
                    ShiChuan = "104"
                Case "越西县"
                    ShiChuan = "103"
                Case "喜德县"
                    ShiChuan = "102"
                Case "甘洛县"
                    ShiChuan = "103"
                Case "木里县"
                    ' At 101 the result lies 19 degrees west of 120°E, which is 19 × 4 = 76
                    ' minutes of solar time.
                    ShiChuan = "101"
                Case "西昌市"
                    ShiChuan = "102"
                ' An empty Case Else leaves the result as "". The blocks below that have no Case
                ' Else behave the same way.
                Case Else
            End Select
        ElseIf str省 = "四川" And str地市 = "成都市" Then
            ' Every 成都市 entry returns "104" except 邛崃市, which returns "103", so a caller cannot
            ' assume one value for the whole prefecture. 高新区 and 高新西区 are separate names, and each
            ' must be passed exactly.
            Select Case strName
                Case "武侯区"
                    ShiChuan = "104"
                Case "金牛区"
                    ShiChuan = "104"
                Case "青羊区"
                    ShiChuan = "104"
                Case "成华区"
                    ShiChuan = "104"
                Case "高新区"
                    ShiChuan = "104"
                Case "锦江区"
                    ShiChuan = "104"
                Case "郫县"
                    ShiChuan = "104"
                Case "双流县"
                    ShiChuan = "104"
                Case "高新西区"
                    ShiChuan = "104"
                Case "龙泉驿区"
                    ShiChuan = "104"
                Case "新都区"
                    ShiChuan = "104"
                Case "温江区"
                    ShiChuan = "104"
                Case "都江堰市"
                    ShiChuan = "104"
                Case "彭州市"
                    ShiChuan = "104"
                Case "青白江区"
                    ShiChuan = "104"
                Case "崇州市"
                    ShiChuan = "104"
                Case "金堂县"
                    ShiChuan = "104"
                Case "新津县"
                    ShiChuan = "104"
                ' 邛崃市 is the single exception in 成都市. Folding this block into one shared value of
                ' 104 would move its result one degree east, which is 4 minutes of solar time.
                Case "邛崃市"
                    ShiChuan = "103"
                Case "大邑县"
                    ShiChuan = "104"
                Case "蒲江县"
                    ShiChuan = "104"
                Case Else
            End Select
        ElseIf str省 = "四川" And str地市 = "自贡市" Then
            ' 自贡市 gives 105 for all its listed names except 荣县, which gives 104. With 105 the
            ' result is 15 degrees west of 120°E, so 15 × 4 = 60 minutes.
            Select Case strName
                Case "自流井区"
                    ShiChuan = "105"
                Case "沿滩区"
                    ShiChuan = "105"
                Case "荣县"
                    ShiChuan = "104"
                Case "富顺县"
                    ShiChuan = "105"
                Case "大安区"
                    ShiChuan = "105"
                Case "贡井区"
                    ShiChuan = "105"
            End Select
        ElseIf str省 = "四川" And str地市 = "攀枝花市" Then
            ' Every listed 攀枝花市 district returns the same "102". Here the result only tells
            ' whether the name is known: a listed name gives "102" and any other name gives the
            ' empty string.
            Select Case strName
                Case "仁和区"
                    ShiChuan = "102"
                Case "西区"
                    ShiChuan = "102"
                Case "东区"
                    ShiChuan = "102"
                Case "米易县"
                    ShiChuan = "102"
                Case "盐边县"
                    ShiChuan = "102"
            End Select
        ElseIf str省 = "四川" And str地市 = "泸州市" Then
            ' All 泸州市 entries give 105 except 古蔺县, which gives 106, one degree or 4 minutes
            ' further east.
            Select Case strName
                Case "纳溪区"
                    ShiChuan = "105"
                Case "江阳区"
                    ShiChuan = "105"
                Case "龙马潭区"
                    ShiChuan = "105"
                Case "泸县"
                    ShiChuan = "105"
                Case "合江县"
                    ShiChuan = "105"
                Case "叙永县"
                    ShiChuan = "105"
                Case "古蔺县"
                    ShiChuan = "106"
            End Select
        ElseIf str省 = "四川" And str地市 = "绵阳市" Then
            ' 北川县 and 安县 give 104, and the other 绵阳市 names give 105.
            Select Case strName
                Case "江油市"
                    ShiChuan = "105"
                Case "涪城区"
                    ShiChuan = "105"
                Case "游仙区"
                    ShiChuan = "105"
                ' Same name as the 成都市 entry, but 105 rather than 104. Only the prefecture check
                ' above keeps the two apart, so this entry cannot be moved into a table keyed by
                ' county name alone.
                Case "高新区"
                    ShiChuan = "105"
                Case "经开区"
                    ShiChuan = "105"
                Case "盐亭县"
                    ShiChuan = "105"
                Case "三台县"
                    ShiChuan = "105"
                Case "平武县"
                    ShiChuan = "105"
                Case "北川县"
                    ShiChuan = "104"
                Case "安县"
                    ShiChuan = "104"
                Case "梓潼县"
                    ShiChuan = "105"
            End Select
        ElseIf str省 = "四川" And str地市 = "德阳市" Then
            ' 德阳市 splits in two: 广汉市, 什邡市, 旌阳区 and 绵竹市 give 104, while 罗江县 and 中江县 give 105.
            Select Case strName
                Case "广汉市"
                    ShiChuan = "104"
                Case "什邡市"
                    ShiChuan = "104"
                Case "旌阳区"
                    ShiChuan = "104"
                Case "绵竹市"
                    ShiChuan = "104"
                Case "罗江县"
                    ShiChuan = "105"
                Case "中江县"
                    ShiChuan = "105"
            End Select
        ElseIf str省 = "四川" And str地市 = "广元市" Then
            ' 广元市 mixes two values: 青川县 and 剑阁县 give 105, and the other five names give 106.
            Select Case strName
                Case "昭化区"
                    ShiChuan = "106"
                Case "朝天区"
                    ShiChuan = "106"
                Case "利州区"
                    ShiChuan = "106"
                Case "青川县"
                    ShiChuan = "105"
                Case "旺苍县"
                    ShiChuan = "106"
                Case "剑阁县"
                    ShiChuan = "105"
                Case "苍溪县"
                    ShiChuan = "106"
            End Select
        ElseIf str省 = "四川" And str地市 = "遂宁市" Then
            ' In 遂宁市, 射洪县 and 大英县 give 105, and the other three names give 106.
            Select Case strName
                Case "船山区"
                    ShiChuan = "106"
                Case "射洪县"
                    ShiChuan = "105"
                Case "蓬溪县"
                    ShiChuan = "106"
                Case "大英县"
                    ShiChuan = "105"
                Case "安居区"
                    ShiChuan = "106"
            End Select
        ElseIf str省 = "四川" And str地市 = "内江市" Then
            Select Case strName
                Case "东兴区"
                    ShiChuan = "105"
                Case "资中县"
                    ShiChuan = "105"
                Case "隆昌县"
                    ShiChuan = "105"
                Case "威远县"
                    ShiChuan = "105"
                ' 市中区 also appears under 乐山市, where it gives 104. They are separate entries, so
                ' each one can be changed without affecting the other.
                Case "市中区"
                    ShiChuan = "105"
            End Select
        ElseIf str省 = "四川" And str地市 = "乐山市" Then
            ' 乐山市 gives 104 for most names and 103 for 峨眉山市, 金口河区 and 峨边县. A result of 103 is 17 ×
            ' 4 = 68 minutes from the 120°E meridian, against 64 minutes for 104.
            Select Case strName
                Case "市中区"
                    ShiChuan = "104"
                Case "峨眉山市"
                    ShiChuan = "103"
                Case "五通桥区"
                    ShiChuan = "104"
                Case "沙湾区"
                    ShiChuan = "104"
                Case "金口河区"
                    ShiChuan = "103"
                Case "夹江县"
                    ShiChuan = "104"
                Case "井研县"
                    ShiChuan = "104"
                Case "犍为县"
                    ShiChuan = "104"
                Case "沐川县"
                    ShiChuan = "104"
                Case "峨边县"
                    ShiChuan = "103"
                Case "马边县"
                    ShiChuan = "104"
            End Select
        ElseIf str省 = "四川" And str地市 = "宜宾市" Then
            Select Case strName
                Case "宜宾县"
                    ShiChuan = "105"
                Case "南溪区"
                    ShiChuan = "105"
                Case "江安县"
                    ShiChuan = "105"
                Case "长宁县"
                    ShiChuan = "105"
                Case "兴文县"
                    ShiChuan = "105"
                Case "珙县"
                    ShiChuan = "105"
                Case "翠屏区"
                    ShiChuan = "105"
                Case "高县"
                    ShiChuan = "105"
                Case "屏山县"
                    ShiChuan = "104"
                Case "筠连县"
                    ShiChuan = "105"
            End Select
        ElseIf str省 = "四川" And str地市 = "广安市" Then
            ' 广安市 gives 106 for 岳池县 and 武胜县 and 107 for the other four names.
            Select Case strName
                Case "前锋区"
                    ShiChuan = "107"
                Case "岳池县"
                    ShiChuan = "106"
                Case "武胜县"
                    ShiChuan = "106"
                Case "邻水县"
                    ShiChuan = "107"
                Case "广安区"
                    ShiChuan = "107"
                Case "华蓥市"
                    ShiChuan = "107"
            End Select
        ElseIf str省 = "四川" And str地市 = "南充市" Then
            Select Case strName
                Case "顺庆区"
                    ShiChuan = "106"
                Case "高坪区"
                    ShiChuan = "106"
                Case "嘉陵区"
                    ShiChuan = "106"
                Case "西充县"
                    ShiChuan = "106"
                Case "阆中市"
                    ShiChuan = "106"
                Case "南部县"
                    ShiChuan = "106"
                Case "仪陇县"
                    ShiChuan = "106"
                Case "蓬安县"
                    ShiChuan = "106"
                Case "营山县"
                    ShiChuan = "107"
            End Select
        ElseIf str省 = "四川" And str地市 = "达州市" Then
            ' 万源市, 宣汉县 and 开江县 give 108, which is 12 degrees west of 120°E. That is 12 × 4 = 48
            ' minutes, the smallest difference this function can return.
            Select Case strName
                Case "通川区"
                    ShiChuan = "107"
                Case "达川区"
                    ShiChuan = "107"
                Case "大竹县"
                    ShiChuan = "107"
                Case "渠县"
                    ShiChuan = "107"
                Case "万源市"
                    ShiChuan = "108"
                Case "宣汉县"
                    ShiChuan = "108"
                Case "开江县"
                    ShiChuan = "108"
            End Select
        ElseIf str省 = "四川" And str地市 = "巴中市" Then
            Select Case strName
                Case "巴州区"
                    ShiChuan = "107"
                Case "恩阳区"
                    ShiChuan = "107"
                Case "南江县"
                    ShiChuan = "107"
                Case "平昌县"
                    ShiChuan = "107"
                Case "通江县"
                    ShiChuan = "107"
            End Select
        ElseIf str省 = "四川" And str地市 = "雅安市" Then
            ' 雅安市 gives 103 for every name except 石棉县, which gives 102.
            Select Case strName
                Case "芦山县"
                    ShiChuan = "103"
                Case "石棉县"
                    ShiChuan = "102"
                Case "名山区"
                    ShiChuan = "103"
                Case "天全县"
                    ShiChuan = "103"
                Case "荥经县"
                    ShiChuan = "103"
                Case "汉源县"
                    ShiChuan = "103"
                Case "宝兴县"
                    ShiChuan = "103"
                Case "雨城区"
                    ShiChuan = "103"
            End Select
        ElseIf str省 = "四川" And str地市 = "眉山市" Then
            Select Case strName
                Case "仁寿县"
                    ShiChuan = "104"
                Case "彭山区"
                    ShiChuan = "104"
                Case "洪雅县"
                    ShiChuan = "103"
                Case "丹棱县"
                    ShiChuan = "104"
                Case "青神县"
                    ShiChuan = "104"
                Case "东坡区"
                    ShiChuan = "104"
            End Select
        ElseIf str省 = "四川" And str地市 = "资阳市" Then
            Select Case strName
                Case "雁江区"
                    ShiChuan = "105"
                Case "安岳县"
                    ShiChuan = "105"
                Case "乐至县"
                    ShiChuan = "105"
                Case "简阳市"
                    ShiChuan = "105"
            End Select
        ElseIf str省 = "四川" And str地市 = "阿坝州" Then
            ' 阿坝州 runs from 101 for 壤塘县 to 104 for 九寨沟县, 松潘县, 茂县 and 汶川县. That is a spread of 3
            ' degrees, or 12 minutes, inside one prefecture.
            Select Case strName
                ' County names are matched as stored, for example 马尔康县 with the 县 suffix. Any
                ' other form of the name returns "".
                Case "马尔康县"
                    ShiChuan = "102"
                Case "九寨沟县"
                    ShiChuan = "104"
                Case "红原县"
                    ShiChuan = "103"
                Case "阿坝县"
                    ShiChuan = "102"
                Case "理县"
                    ShiChuan = "103"
                Case "若尔盖县"
                    ShiChuan = "103"
                Case "金川县"
                    ShiChuan = "102"
                Case "小金县"
                    ShiChuan = "102"
                Case "黑水县"
                    ShiChuan = "103"
                Case "松潘县"
                    ShiChuan = "104"
                Case "壤塘县"
                    ShiChuan = "101"
                Case "茂县"
                    ShiChuan = "104"
                Case "汶川县"
                    ShiChuan = "104"
            End Select
        ElseIf str省 = "四川" And str地市 = "甘孜州" Then
            ' 甘孜州 holds the westernmost values, from 98 to 102. 石渠县 at 98 is 22 degrees from
            ' 120°E, so 22 × 4 = 88 minutes, the largest difference in the table.
            Select Case strName
                Case "康定县"
                    ShiChuan = "102"
                Case "泸定县"
                    ShiChuan = "102"
                Case "九龙县"
                    ShiChuan = "102"
                Case "丹巴县"
                    ShiChuan = "102"
                Case "道孚县"
                    ShiChuan = "101"
                Case "炉霍县"
                    ShiChuan = "101"
                Case "色达县"
                    ShiChuan = "100"
                Case "甘孜县"
                    ShiChuan = "100"
                Case "新龙县"
                    ShiChuan = "100"
                Case "白玉县"
                    ' Lower values lie further west. 甘孜州 holds the lowest in the table, down to 98
                    ' for 石渠县, while 达州市 reaches 108.
                    ShiChuan = "99"
                Case "德格县"
                    ShiChuan = "99"
                Case "石渠县"
                    ShiChuan = "98"
                Case "雅江县"
                    ShiChuan = "101"
                Case "理塘县"
                    ShiChuan = "100"
                Case "巴塘县"
                    ShiChuan = "99"
                Case "稻城县"
                    ShiChuan = "100"
                Case "乡城县"
                    ShiChuan = "100"
                Case "得荣县"
                    ShiChuan = "99"
                Case Else
            End Select
        End If
    End Function '实战初始设置，用于计算0点的慢快
End Class
