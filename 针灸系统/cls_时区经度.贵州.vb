' Maps a Guizhou county-level place, given as province, prefecture and county name, to a short
' numeric string by exact text lookup. The single function first tests the province and prefecture
' pair to choose one nested Select Case, then matches the county name inside it. No state is kept
' between calls and no call order is needed; any pair or name not listed yields an empty string.
Option Strict Off
Option Explicit On

Imports vbpDalleRix.pDalleRix
Imports vbpDalleRix.mdlgeneral
Imports vbp医学数据.mdlGeneral

Partial Public Class cls_时区经度
    ''' <summary>
    ''' All three arguments are passed ByRef but only read, so the caller's variables come back
    ''' unchanged. Results are strings such as "107", not numbers, so a caller doing arithmetic must
    ''' convert them.
    ''' </summary>
    Function GeiZhou(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starting from the empty string is what makes every miss return "": an unknown prefecture
        ' skips all branches, and a listed prefecture with an unlisted county falls through its
        ' Select Case with no assignment, e.g. 贵阳市 with 南明 (no 区 suffix) returns "".
        GeiZhou = ""

        ' Each branch repeats the province test, so a listed prefecture paired with any other
        ' province, such as 四川 with 贵阳市, matches nothing. Matching is whole-string equality, so
        ' extra spaces or shortened names do not match.
        If str省 = "贵州" And str地市 = "贵阳市" Then
            ' Most Guiyang districts give "107"; 清镇市 is the one exception at "106".
            Select Case strName
                Case "南明区"
                    GeiZhou = "107"
                Case "云岩区"
                    GeiZhou = "107"
                Case "花溪区"
                    GeiZhou = "107"
                Case "小河区"
                    GeiZhou = "107"
                Case "白云区"
                    GeiZhou = "107"
                Case "清镇市"
                    GeiZhou = "106"
                Case "开阳县"
                    GeiZhou = "107"
                Case "修文县"
                    GeiZhou = "107"
                Case "息烽县"
                    GeiZhou = "107"
                Case "乌当区"
                    GeiZhou = "107"
                Case "观山湖区"
                    GeiZhou = "107"
            End Select
        ElseIf str省 = "贵州" And str地市 = "六盘水市" Then
            ' All four 六盘水市 names give the same "105", so here the county name only decides
            ' between "105" and "".
            Select Case strName
                Case "盘县"
                    GeiZhou = "105"
                Case "六枝特区"
                    GeiZhou = "105"
                Case "水城县"
                    GeiZhou = "105"
                Case "钟山区"
                    GeiZhou = "105"
            End Select
        ElseIf str省 = "贵州" And str地市 = "遵义市" Then
            ' Worked example: (贵州, 遵义市, 赤水市) passes this ElseIf, reaches Case 赤水市 and returns
            ' "106"; within 遵义市 the results range over "106", "107" and "108".
            Select Case strName
                Case "红花岗区"
                    GeiZhou = "107"
                Case "汇川区"
                    GeiZhou = "107"
                Case "赤水市"
                    GeiZhou = "106"
                Case "仁怀市"
                    GeiZhou = "106"
                Case "遵义县"
                    GeiZhou = "107"
                Case "桐梓县"
                    GeiZhou = "107"
                Case "绥阳县"
                    GeiZhou = "107"
                Case "习水县"
                    GeiZhou = "106"
                Case "凤冈县"
                    GeiZhou = "108"
                Case "正安县"
                    GeiZhou = "107"
                Case "湄潭县"
                    GeiZhou = "107"
                Case "余庆县"
                    GeiZhou = "108"
                Case "道真县"
                    GeiZhou = "108"
                Case "务川县"
                    GeiZhou = "108"
            End Select
        ElseIf str省 = "贵州" And str地市 = "铜仁市" Then
            ' 铜仁市 entries use "108" or "109"; "109" appears only in this branch and in 黔东南州.
            Select Case strName
                Case "碧江区"
                    GeiZhou = "109"
                Case "德江县"
                    GeiZhou = "108"
                Case "江口县"
                    GeiZhou = "109"
                Case "思南县"
                    GeiZhou = "108"
                Case "万山区"
                    GeiZhou = "109"
                Case "石阡县"
                    GeiZhou = "108"
                Case "松桃县"
                    GeiZhou = "109"
                Case "沿河县"
                    GeiZhou = "109"
                Case "印江县"
                    GeiZhou = "108"
                Case "玉屏县"
                    GeiZhou = "109"
            End Select
        ElseIf str省 = "贵州" And str地市 = "毕节市" Then
            ' 毕节市 holds the smallest value in the function, "104" for 威宁县; the other entries here
            ' are "105" or "106".
            Select Case strName
                Case "七星关区"
                    GeiZhou = "105"
                Case "黔西县"
                    GeiZhou = "106"
                Case "大方县"
                    GeiZhou = "106"
                Case "织金县"
                    GeiZhou = "106"
                Case "金沙县"
                    GeiZhou = "106"
                Case "赫章县"
                    GeiZhou = "105"
                Case "纳雍县"
                    GeiZhou = "105"
                Case "威宁县"
                    GeiZhou = "104"
            End Select
        ElseIf str省 = "贵州" And str地市 = "安顺市" Then
            ' Every 安顺市 entry gives "106".
            Select Case strName
                Case "西秀区"
                    GeiZhou = "106"
                Case "普定县"
                    GeiZhou = "106"
                Case "平坝县"
                    GeiZhou = "106"
                Case "关岭县"
                    GeiZhou = "106"
                Case "镇宁县"
                    GeiZhou = "106"
                Case "紫云县"
                    GeiZhou = "106"
            End Select
        ElseIf str省 = "贵州" And str地市 = "黔西南州" Then
            ' 黔西南州 alternates between "105" and "106" by county.
            Select Case strName
                Case "兴义市"
                    GeiZhou = "105"
                Case "望谟县"
                    GeiZhou = "106"
                Case "兴仁县"
                    GeiZhou = "105"
                Case "普安县"
                    GeiZhou = "105"
                Case "册亨县"
                    GeiZhou = "106"
                Case "晴隆县"
                    GeiZhou = "105"
                Case "贞丰县"
                    GeiZhou = "106"
                Case "安龙县"
                    GeiZhou = "105"
            End Select
        ElseIf str省 = "贵州" And str地市 = "黔东南州" Then
            ' 黔东南州 entries split between "108" and "109", so the county name must match exactly to
            ' get the right one of the two.
            Select Case strName
                Case "凯里市"
                    GeiZhou = "108"
                Case "施秉市"
                    GeiZhou = "108"
                Case "从江县"
                    GeiZhou = "109"
                Case "锦屏县"
                    GeiZhou = "109"
                Case "镇远县"
                    GeiZhou = "108"
                Case "麻江县"
                    GeiZhou = "108"
                Case "台江县"
                    GeiZhou = "108"
                Case "天柱县"
                    GeiZhou = "109"
                Case "黄平县"
                    GeiZhou = "108"
                Case "榕江县"
                    GeiZhou = "109"
                Case "剑河县"
                    GeiZhou = "109"
                Case "三穗县"
                    GeiZhou = "109"
                Case "雷山县"
                    GeiZhou = "108"
                Case "黎平县"
                    GeiZhou = "109"
                Case "岑巩县"
                    GeiZhou = "109"
                Case "丹寨县"
                    GeiZhou = "108"
            End Select
        ElseIf str省 = "贵州" And str地市 = "黔南州" Then
            ' 黔南州 is the last ElseIf; when it fails too, control leaves the If with the empty
            ' string still set. Its entries give "106" to "108".
            Select Case strName
                Case "都匀市"
                    GeiZhou = "108"
                Case "福泉市"
                    GeiZhou = "108"
                Case "贵定县"
                    GeiZhou = "107"
                Case "惠水县"
                    GeiZhou = "107"
                Case "罗甸县"
                    GeiZhou = "107"
                Case "瓮安县"
                    GeiZhou = "107"
                Case "荔波县"
                    GeiZhou = "108"
                Case "龙里县"
                    GeiZhou = "107"
                Case "平塘县"
                    GeiZhou = "107"
                Case "长顺县"
                    GeiZhou = "106"
                Case "独山县"
                    GeiZhou = "108"
                Case "三都县"
                    GeiZhou = "108"
            End Select
        End If
    End Function

End Class
