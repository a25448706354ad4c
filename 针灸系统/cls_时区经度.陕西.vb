' Looks up a three-digit string for a district or county of Shaanxi, keyed by the names of
' province, prefecture-level city and district. The single method tests the province and city pair
' through an ElseIf chain, then picks the district with a Select Case inside the matched branch.
' Nothing is stored between calls, so calls need no particular order and give the same answer for
' the same names. Any name combination not listed yields an empty string rather than an error, and
' callers have to check for it.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The ByRef parameters are only read here, never assigned, so the caller's variables come back
    ''' unchanged and the result travels in the return value alone. Matching is whole-string
    ''' equality on each name, so a name with surrounding spaces, or with a different suffix such as
    ''' 市 where the list has 县, finds no entry.
    ''' </summary>
    Public Function ShanXi_陕(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Empty is the not-found result. It survives when the province or city fails every branch
        ' test, or when the district has no Case in the matched city.
        Dim strZone = ""
        ' Each branch repeats the province test, so a call with any other province skips all ten
        ' branches and returns empty. Example: (陕西, 延安市, 吴起县) enters this branch, matches the last
        ' Case and returns 108.
        If str省 = "陕西" And str地市 = "延安市" Then
            ' A district is looked up only within its own city's Select. A valid district name
            ' paired with the wrong city, such as 吴起县 under 西安市, matches nothing there and returns
            ' empty.
            Select Case strName
                Case "宝塔区"
                    strZone = "109"
                Case "安塞县"
                    strZone = "109"
                Case "洛川县"
                    strZone = "109"
                Case "子长县"
                    strZone = "110"
                Case "黄陵县"
                    strZone = "109"
                Case "延长县"
                    strZone = "110"
                Case "宜川县"
                    strZone = "110"
                Case "延川县"
                    strZone = "110"
                Case "甘泉县"
                    strZone = "109"
                Case "富县"
                    strZone = "109"
                Case "志丹县"
                    strZone = "109"
                Case "黄龙县"
                    strZone = "110"
                Case "吴起县"
                    strZone = "108"
            End Select
        ElseIf str省 = "陕西" And str地市 = "汉中市" Then
            ' 汉中市 entries give 106, 107 or 108. For example, 略阳县 and 宁强县 give 106, and 洋县 gives
            ' 108.
            Select Case strName
                Case "汉台区"
                    strZone = "107"
                Case "南郑县"
                    strZone = "107"
                Case "城固县"
                    strZone = "107"
                Case "洋县"
                    strZone = "108"
                Case "佛坪县"
                    strZone = "108"
                Case "留坝县"
                    strZone = "107"
                Case "镇巴县"
                    strZone = "108"
                Case "西乡县"
                    strZone = "108"
                Case "勉县"
                    strZone = "107"
                Case "略阳县"
                    strZone = "106"
                Case "宁强县"
                    strZone = "106"
                ' Besides counties and districts, this city lists a development-zone name, so
                ' strName is matched as any listed label, not only as a county or district name.
                Case "经济开发区南区"
                    strZone = "107"
            End Select
        ElseIf str省 = "陕西" And str地市 = "榆林市" Then
            ' 榆林市 spans the widest spread of values in the table. 定边县 gives 108, 横山县 and 靖边县 give
            ' 109, 府谷县 and 吴堡县 give 111, and the rest give 110.
            Select Case strName
                Case "清涧县"
                    strZone = "110"
                Case "绥德县"
                    strZone = "110"
                Case "佳县"
                    strZone = "110"
                Case "神木县"
                    strZone = "110"
                Case "府谷县"
                    strZone = "111"
                Case "子洲县"
                    strZone = "110"
                Case "横山县"
                    strZone = "109"
                Case "米脂县"
                    strZone = "110"
                Case "吴堡县"
                    strZone = "111"
                Case "定边县"
                    strZone = "108"
                Case "榆阳区"
                    strZone = "110"
                Case "靖边县"
                    strZone = "109"
            End Select
        ElseIf str省 = "陕西" And str地市 = "商洛市" Then
            ' 商洛市 gives 109 for 镇安县 and 柞水县, 111 for 商南县, and 110 for the others.
            Select Case strName
                Case "商州区"
                    strZone = "110"
                Case "镇安县"
                    strZone = "109"
                Case "山阳县"
                    strZone = "110"
                Case "洛南县"
                    strZone = "110"
                Case "商南县"
                    strZone = "111"
                Case "丹凤县"
                    strZone = "110"
                Case "柞水县"
                    strZone = "109"
            End Select
        ElseIf str省 = "陕西" And str地市 = "安康市" Then
            ' 安康市 entries give 109 except 宁陕县 and 石泉县 (108) and 镇坪县 and 白河县 (110).
            Select Case strName
                Case "汉滨区"
                    strZone = "109"
                Case "紫阳县"
                    strZone = "109"
                Case "岚皋县"
                    strZone = "109"
                Case "旬阳县"
                    strZone = "109"
                Case "镇坪县"
                    strZone = "110"
                Case "平利县"
                    strZone = "109"
                Case "宁陕县"
                    strZone = "108"
                Case "汉阴县"
                    strZone = "109"
                Case "石泉县"
                    strZone = "108"
                Case "白河县"
                    strZone = "110"
            End Select
        ElseIf str省 = "陕西" And str地市 = "西安市" Then
            ' Every 西安市 entry gives 109 except 周至县, which gives 108.
            Select Case strName
                Case "新城区"
                    strZone = "109"
                Case "雁塔区"
                    strZone = "109"
                Case "未央区"
                    strZone = "109"
                Case "长安区"
                    strZone = "109"
                Case "灞桥区"
                    strZone = "109"
                Case "碑林区"
                    strZone = "109"
                Case "莲湖区"
                    strZone = "109"
                Case "临潼区"
                    strZone = "109"
                Case "阎良区"
                    strZone = "109"
                Case "高陵县"
                    strZone = "109"
                Case "蓝田县"
                    strZone = "109"
                Case "户县"
                    strZone = "109"
                Case "周至县"
                    strZone = "108"
                ' A named institution is accepted as a strName key here, and it maps to the same
                ' 109 as the city's districts.
                Case "西安武警工程学院"
                    strZone = "109"
            End Select
        ElseIf str省 = "陕西" And str地市 = "铜川市" Then
            ' All four 铜川市 entries give 109, so any listed district name yields the same result.
            ' Only an unlisted name yields empty.
            Select Case strName
                Case "印台区"
                    strZone = "109"
                Case "宜君县"
                    strZone = "109"
                Case "王益区"
                    strZone = "109"
                Case "耀州区"
                    strZone = "109"
            End Select
        ElseIf str省 = "陕西" And str地市 = "宝鸡市" Then
            ' 宝鸡市 splits between 107 and 108. For example, 岐山县, 麟游县, 扶风县 and 眉县 give 108, and the
            ' rest give 107.
            Select Case strName
                Case "渭滨区"
                    strZone = "107"
                Case "金台区"
                    strZone = "107"
                Case "岐山县"
                    strZone = "108"
                Case "太白县"
                    strZone = "107"
                Case "凤翔县"
                    strZone = "107"
                Case "陇县"
                    strZone = "107"
                Case "麟游县"
                    strZone = "108"
                Case "千阳县"
                    strZone = "107"
                Case "扶风县"
                    strZone = "108"
                Case "凤县"
                    strZone = "107"
                Case "眉县"
                    strZone = "108"
                Case "陈仓区"
                    strZone = "107"
            End Select
        ElseIf str省 = "陕西" And str地市 = "咸阳市" Then
            ' 咸阳市 entries give 108 or 109. 秦都区, 渭城区, 泾阳县, 三原县 and 淳化县 give 109.
            Select Case strName
                Case "秦都区"
                    strZone = "109"
                Case "渭城区"
                    strZone = "109"
                Case "兴平市"
                    strZone = "108"
                Case "礼泉县"
                    strZone = "108"
                Case "泾阳县"
                    strZone = "109"
                Case "永寿县"
                    strZone = "108"
                Case "三原县"
                    strZone = "109"
                Case "彬县"
                    strZone = "108"
                Case "旬邑县"
                    strZone = "108"
                Case "长武县"
                    strZone = "108"
                Case "乾县"
                    strZone = "108"
                Case "武功县"
                    strZone = "108"
                Case "淳化县"
                    strZone = "109"
                Case "杨陵区"
                    strZone = "108"
            End Select
        ElseIf str省 = "陕西" And str地市 = "渭南市" Then
            ' Every 渭南市 entry gives 110 except 富平县 and 临渭区, which give 109.
            Select Case strName
                Case "韩城市"
                    strZone = "110"
                Case "华阴市"
                    strZone = "110"
                Case "蒲城县"
                    strZone = "110"
                Case "华县"
                    strZone = "110"
                Case "潼关县"
                    strZone = "110"
                Case "大荔县"
                    strZone = "110"
                Case "澄城县"
                    strZone = "110"
                Case "合阳县"
                    strZone = "110"
                Case "白水县"
                    strZone = "110"
                Case "富平县"
                    strZone = "109"
                Case "临渭区"
                    strZone = "109"
            End Select
        End If
        ' The result is text, not a number. A caller that needs arithmetic must parse it and first
        ' handle the empty not-found case, since converting empty text to an integer fails.
        Return strZone
    End Function
End Class
