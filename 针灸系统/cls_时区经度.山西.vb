' Looks up the longitude of a county or district in Shanxi, in whole degrees, returned as a
' string. Each lookup needs three names: province, prefecture-level city and district. An
' If/ElseIf chain picks the city, then a Select Case inside that branch picks the district. No
' state is kept between calls, and any combination not listed here returns an empty string instead
' of raising an error. The values in this table range from "110" to "114".
Partial Public Class cls_时区经度

    ''' <summary>
    ''' The three arguments are passed ByRef but never assigned, so the caller's variables come back
    ''' unchanged. The result is a whole-degree string; for example, ("山西", "太原市", "小店区") returns
    ''' "113".
    ''' </summary>
    Public Function ShanXi_山(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' The empty string is the result for every miss: a different province, a city with no
        ' branch, or a district with no Case. There is no Case Else anywhere. Callers must test
        ' for "" before converting the result to a number.
        Dim str经度 As String = ""
        ' Each branch checks the province and the city together with a non-short-circuit And, so
        ' both comparisons always run. A province other than "山西" falls through every branch. The
        ' names must match the literals exactly, so a trailing space or a shortened name such as
        ' "太原" finds nothing.
        If str省 = "山西" And str地市 = "太原市" Then
            ' Within one city the district names are unique, so at most one Case can match.
            ' Different districts of the same city can still get different values; here 112 and
            ' 113 are mixed.
            Select Case strName
                Case "小店区"
                    str经度 = "113"
                Case "迎泽区"
                    str经度 = "113"
                Case "晋源区"
                    str经度 = "112"
                Case "万柏林区"
                    str经度 = "113"
                Case "尖草坪区"
                    str经度 = "112"
                Case "杏花岭区"
                    str经度 = "113"
                Case "古交市"
                    str经度 = "112"
                Case "阳曲县"
                    str经度 = "113"
                Case "娄烦县"
                    str经度 = "112"
                Case "清徐县"
                    str经度 = "112"
            End Select
        ElseIf str省 = "山西" And str地市 = "大同市" Then
            Select Case strName
                Case "大同县"
                    str经度 = "114"
                Case "天镇县"
                    str经度 = "114"
                Case "灵丘县"
                    str经度 = "114"
                Case "阳高县"
                    str经度 = "114"
                Case "左云县"
                    str经度 = "113"
                Case "浑源县"
                    str经度 = "114"
                Case "广灵县"
                    str经度 = "114"
                ' "城区" also appears under 阳泉市, 晋城市 and 长治市. Here it gives "113", but under 阳泉市 the
                ' same name gives "114". The city branch alone decides which value is returned.
                Case "城区"
                    str经度 = "113"
                Case "新荣区"
                    str经度 = "113"
                Case "南郊区"
                    str经度 = "113"
                Case "矿区"
                    str经度 = "113"
            End Select
        ElseIf str省 = "山西" And str地市 = "阳泉市" Then
            Select Case strName
                Case "盂县"
                    str经度 = "113"
                Case "平定县"
                    str经度 = "114"
                ' "郊区" also appears under 长治市, where it gives "113". The result depends on the
                ' city argument, not on this name alone.
                Case "郊区"
                    str经度 = "114"
                Case "城区"
                    str经度 = "114"
                ' "矿区" also appears under 大同市, where it gives "113" instead of "114".
                Case "矿区"
                    str经度 = "114"
            End Select
        ElseIf str省 = "山西" And str地市 = "晋城市" Then
            Select Case strName
                Case "城区"
                    str经度 = "113"
                Case "高平市"
                    str经度 = "113"
                Case "阳城县"
                    str经度 = "112"
                Case "沁水县"
                    str经度 = "112"
                Case "陵川县"
                    str经度 = "113"
                Case "泽州县"
                    str经度 = "113"
            End Select
        ElseIf str省 = "山西" And str地市 = "朔州市" Then
            Select Case strName
                Case "平鲁区"
                    str经度 = "112"
                Case "山阴县"
                    str经度 = "113"
                Case "右玉县"
                    str经度 = "112"
                Case "应县"
                    str经度 = "113"
                Case "怀仁县"
                    str经度 = "113"
                Case "朔城区"
                    str经度 = "112"
            End Select
        ElseIf str省 = "山西" And str地市 = "晋中市" Then
            Select Case strName
                Case "榆次区"
                    str经度 = "113"
                Case "介休市"
                    str经度 = "112"
                Case "昔阳县"
                    str经度 = "114"
                Case "祁县"
                    str经度 = "112"
                Case "左权县"
                    str经度 = "113"
                Case "寿阳县"
                    str经度 = "113"
                Case "太谷县"
                    str经度 = "113"
                Case "和顺县"
                    str经度 = "114"
                Case "灵石县"
                    str经度 = "112"
                Case "平遥县"
                    str经度 = "112"
                Case "榆社县"
                    str经度 = "113"
            End Select
        ElseIf str省 = "山西" And str地市 = "忻州市" Then
            Select Case strName
                Case "原平市"
                    str经度 = "113"
                Case "代县"
                    str经度 = "113"
                Case "神池县"
                    str经度 = "112"
                Case "五寨县"
                    str经度 = "112"
                Case "五台县"
                    str经度 = "113"
                Case "偏关县"
                    str经度 = "111"
                Case "宁武县"
                    str经度 = "112"
                Case "静乐县"
                    str经度 = "112"
                Case "繁峙县"
                    str经度 = "113"
                Case "河曲县"
                    str经度 = "111"
                Case "保德县"
                    str经度 = "111"
                Case "定襄县"
                    str经度 = "113"
                Case "忻府区"
                    str经度 = "112"
                Case "岢岚县"
                    str经度 = "112"
            End Select
        ElseIf str省 = "山西" And str地市 = "吕梁市" Then
            Select Case strName
                Case "离石区"
                    str经度 = "111"
                Case "孝义市"
                    str经度 = "112"
                Case "汾阳市"
                    str经度 = "112"
                Case "文水县"
                    str经度 = "112"
                Case "中阳县"
                    str经度 = "111"
                Case "兴县"
                    str经度 = "111"
                Case "临县"
                    str经度 = "111"
                Case "方山县"
                    str经度 = "111"
                Case "柳林县"
                    str经度 = "111"
                Case "岚县"
                    str经度 = "112"
                Case "交口县"
                    str经度 = "111"
                Case "交城县"
                    str经度 = "112"
                Case "石楼县"
                    str经度 = "111"
            End Select
        ElseIf str省 = "山西" And str地市 = "临汾市" Then
            Select Case strName
                Case "曲沃县"
                    str经度 = "111"
                Case "侯马市"
                    str经度 = "111"
                Case "霍州市"
                    str经度 = "112"
                Case "汾西县"
                    str经度 = "112"
                Case "吉县"
                    str经度 = "111"
                Case "安泽县"
                    str经度 = "112"
                Case "浮山县"
                    str经度 = "112"
                Case "大宁县"
                    str经度 = "111"
                Case "古县"
                    str经度 = "112"
                Case "隰县"
                    str经度 = "111"
                Case "襄汾县"
                    str经度 = "111"
                Case "翼城县"
                    str经度 = "112"
                Case "永和县"
                    str经度 = "111"
                Case "乡宁县"
                    str经度 = "111"
                Case "洪洞县"
                    str经度 = "112"
                Case "蒲县"
                    str经度 = "111"
                Case "尧都区"
                    str经度 = "112"
            End Select
        ElseIf str省 = "山西" And str地市 = "运城市" Then
            Select Case strName
                Case "盐湖区"
                    str经度 = "111"
                Case "河津市"
                    str经度 = "111"
                Case "永济市"
                    str经度 = "110"
                Case "新绛县"
                    str经度 = "111"
                Case "平陆县"
                    str经度 = "111"
                Case "垣曲县"
                    str经度 = "112"
                Case "绛县"
                    str经度 = "112"
                Case "稷山县"
                    str经度 = "111"
                Case "芮城县"
                    str经度 = "111"
                Case "夏县"
                    str经度 = "111"
                Case "临猗县"
                    str经度 = "111"
                Case "万荣县"
                    str经度 = "111"
                Case "闻喜县"
                    str经度 = "111"
            End Select
        ElseIf str省 = "山西" And str地市 = "长治市" Then
            Select Case strName
                Case "长治县"
                    str经度 = "113"
                Case "潞城市"
                    str经度 = "113"
                Case "郊区"
                    str经度 = "113"
                Case "襄垣县"
                    str经度 = "113"
                Case "屯留县"
                    str经度 = "113"
                Case "平顺县"
                    str经度 = "113"
                Case "黎城县"
                    str经度 = "113"
                Case "壶关县"
                    str经度 = "113"
                Case "长子县"
                    str经度 = "113"
                Case "武乡县"
                    str经度 = "113"
                Case "沁县"
                    str经度 = "113"
                Case "沁源县"
                    str经度 = "112"
                Case "城区"
                    str经度 = "113"
            End Select
        End If
        ' The returned string is either one of the whole-degree literals above or "". It is never
        ' Nothing.
        Return str经度
    End Function
End Class
