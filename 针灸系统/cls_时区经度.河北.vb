' Maps a Hebei county-level name, qualified by its province and prefecture-level city, to a fixed
' three-digit numeric string held in hand-written tables. The single function checks the province
' and city pair in an If/ElseIf chain, then a Select Case on the county or district name picks the
' value from that city's table. No state is kept between calls and no call order is needed. Every
' unmatched input falls through to an empty string. Option Strict Off permits implicit conversions
' in this file, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On
Partial Public Class cls_时区经度
    ''' <summary>
    ''' Takes the province, the city and the county or district name, and returns the table value as
    ''' a String; for example, ("河北", "邯郸市", "涉县") gives "114". The parameters are ByRef but are
    ''' only read, so the caller's variables are left as they were. Matching is exact string
    ''' equality, so "河北省" instead of "河北", or a city name without its 市 suffix, finds nothing.
    ''' </summary>
    Function HeBei(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starts empty and is overwritten only by a matching Case. An empty string is therefore
        ' the result for an unknown province, an unlisted city, or a name absent from that city's
        ' list. Converting that empty result with CInt would throw, so callers have to tell it
        ' apart before any numeric use.
        Dim StrZoneDict As String = ""
        ' Each branch tests the province again together with the city, using And rather than
        ' AndAlso, so both comparisons are always evaluated; with plain string operands this has
        ' no side effects. A Nothing argument compares equal to an empty string in VB, so it
        ' simply matches no branch.
        If str省 = "河北" And str地市 = "石家庄市" Then

            ' The city is needed to choose among these tables because the same district name
            ' occurs in several cities. 桥西区 appears here, under 邢台市 and under 张家口市, and 新华区 gives
            ' "114" here but "117" under 沧州市.
            Select Case strName

                ' Values in the 石家庄市 table are only "114" or "115".
                Case "藁城市"
                    StrZoneDict = "115"
                Case "鹿泉市"
                    StrZoneDict = "114"
                Case "正定县"
                    StrZoneDict = "115"
                Case "新华区"
                    StrZoneDict = "114"
                Case "桥西区"
                    StrZoneDict = "115"
                Case "桥东区"
                    StrZoneDict = "115"
                Case "裕华区"
                    StrZoneDict = "115"
                Case "长安区"
                    StrZoneDict = "115"
                Case "辛集市"
                    StrZoneDict = "115"
                Case "晋州市"
                    StrZoneDict = "115"
                Case "新乐市"
                    StrZoneDict = "115"
                Case "平山县"
                    StrZoneDict = "114"
                Case "井陉矿区"
                    StrZoneDict = "114"
                Case "井陉县"
                    StrZoneDict = "114"
                Case "栾城县"
                    StrZoneDict = "115"
                Case "行唐县"
                    StrZoneDict = "115"
                Case "灵寿县"
                    StrZoneDict = "114"
                Case "高邑县"
                    StrZoneDict = "115"
                Case "赵县"
                    StrZoneDict = "115"
                Case "赞皇县"
                    StrZoneDict = "114"
                Case "深泽县"
                    StrZoneDict = "115"
                Case "无极县"
                    StrZoneDict = "115"
                Case "元氏县"
                    StrZoneDict = "115"
            End Select

        ElseIf str省 = "河北" And str地市 = "邯郸市" Then
            ' 邯郸市 also uses only "114" and "115"; for instance, 武安市 yields "114" while 大名县 yields
            ' "115".
            Select Case strName

                Case "丛台区"
                    StrZoneDict = "114"
                Case "邯山区"
                    StrZoneDict = "114"
                Case "复兴区"
                    StrZoneDict = "114"
                Case "武安市"
                    StrZoneDict = "114"
                Case "临漳县"
                    StrZoneDict = "115"
                Case "永年县"
                    StrZoneDict = "114"
                Case "邯郸县"
                    StrZoneDict = "115"
                Case "峰峰矿区"
                    StrZoneDict = "114"
                Case "曲周县"
                    StrZoneDict = "115"
                Case "馆陶县"
                    StrZoneDict = "115"
                Case "魏县"
                    StrZoneDict = "115"
                Case "成安县"
                    StrZoneDict = "115"
                Case "大名县"
                    StrZoneDict = "115"
                Case "涉县"
                    StrZoneDict = "114"
                Case "鸡泽县"
                    StrZoneDict = "115"
                Case "邱县"
                    StrZoneDict = "115"
                Case "广平县"
                    StrZoneDict = "115"
                Case "肥乡县"
                    StrZoneDict = "115"
                Case "磁县"
                    StrZoneDict = "114"
            End Select

        ElseIf str省 = "河北" And str地市 = "邢台市" Then
            ' 邢台市 is mostly "115", with 沙河市 at "114" and 清河县 at "116" as the only exceptions.
            Select Case strName

                Case "宁晋县"
                    StrZoneDict = "115"
                Case "威县"
                    StrZoneDict = "115"
                Case "桥西区"
                    StrZoneDict = "115"
                Case "桥东区"
                    StrZoneDict = "115"
                Case "邢台县"
                    StrZoneDict = "115"
                Case "南宫市"
                    StrZoneDict = "115"
                Case "沙河市"
                    StrZoneDict = "114"
                Case "柏乡县"
                    StrZoneDict = "115"
                Case "任县"
                    StrZoneDict = "115"
                Case "清河县"
                    StrZoneDict = "116"
                Case "隆尧县"
                    StrZoneDict = "115"
                Case "临城县"
                    StrZoneDict = "115"
                Case "广宗县"
                    StrZoneDict = "115"
                Case "临西县"
                    StrZoneDict = "115"
                Case "内丘县"
                    StrZoneDict = "115"
                Case "平乡县"
                    StrZoneDict = "115"
                ' Two spellings are accepted here, one with a leading space and one without, and
                ' both yield "115". No other Case in the function lists a spaced variant, so input
                ' with stray spaces anywhere else returns empty.
                Case " 巨鹿县", "巨鹿县"
                    StrZoneDict = "115"
                Case "新河县"
                    StrZoneDict = "115"
                Case "南和县"
                    StrZoneDict = "115"
            End Select

        ElseIf str省 = "河北" And str地市 = "保定市" Then

            ' 保定市 spans "114" to "116": 阜平县 is the only "114", and names such as 涿州市 or 雄县 give
            ' "116".
            Select Case strName

                Case "涿州市"
                    StrZoneDict = "116"
                Case "定州市"
                    StrZoneDict = "115"
                Case "徐水县"
                    StrZoneDict = "116"
                Case "高碑店市"
                    StrZoneDict = "116"
                Case "新市区"
                    StrZoneDict = "115"
                Case "北市区"
                    StrZoneDict = "115"
                Case "南市区"
                    StrZoneDict = "116"
                Case "安国市"
                    StrZoneDict = "115"
                Case "安新县"
                    StrZoneDict = "116"
                Case "满城县"
                    StrZoneDict = "115"
                Case "清苑县"
                    StrZoneDict = "115"
                Case "涞水县"
                    StrZoneDict = "116"
                Case "阜平县"
                    StrZoneDict = "114"
                Case "定兴县"
                    StrZoneDict = "116"
                Case "唐县"
                    StrZoneDict = "115"
                Case "高阳县"
                    StrZoneDict = "116"
                Case "容城县"
                    StrZoneDict = "116"
                Case "涞源县"
                    StrZoneDict = "115"
                Case "望都县"
                    StrZoneDict = "115"
                Case "易县"
                    StrZoneDict = "116"
                Case "曲阳县"
                    StrZoneDict = "115"
                Case "蠡县"
                    StrZoneDict = "116"
                Case "顺平县"
                    StrZoneDict = "115"
                Case "博野县"
                    StrZoneDict = "115"
                Case "雄县"
                    StrZoneDict = "116"
            End Select

        ElseIf str省 = "河北" And str地市 = "张家口市" Then

            ' 张家口市 also spans "114" to "116", so ("河北", "张家口市", "怀来县") returns "116" and the same
            ' call with 尚义县 returns "114".
            Select Case strName

                Case "怀安县"
                    StrZoneDict = "114"
                Case "沽源县"
                    StrZoneDict = "116"
                Case "宣化区"
                    StrZoneDict = "115"
                Case "宣化县"
                    StrZoneDict = "115"
                Case "康保县"
                    StrZoneDict = "115"
                Case "张北县"
                    StrZoneDict = "115"
                Case "阳原县"
                    StrZoneDict = "114"
                Case "赤城县"
                    StrZoneDict = "116"
                Case "崇礼县"
                    StrZoneDict = "115"
                Case "尚义县"
                    StrZoneDict = "114"
                Case "蔚县"
                    StrZoneDict = "115"
                Case "涿鹿县"
                    StrZoneDict = "115"
                Case "万全县"
                    StrZoneDict = "115"
                Case "下花园区"
                    StrZoneDict = "115"
                Case "桥西区"
                    StrZoneDict = "115"
                Case "桥东区"
                    StrZoneDict = "115"
                Case "怀来县"
                    StrZoneDict = "116"
            End Select

        ElseIf str省 = "河北" And str地市 = "承德市" Then
            ' 承德市 values run from "117" to "119", all higher than any table above this branch.
            Select Case strName

                Case "双滦区"
                    StrZoneDict = "118"
                Case "鹰手营子矿区"
                    StrZoneDict = "118"
                Case "隆化县"
                    StrZoneDict = "117"
                Case "兴隆县"
                    StrZoneDict = "117"
                Case "平泉县"
                    StrZoneDict = "119"
                Case "滦平县"
                    StrZoneDict = "117"
                Case "丰宁县"
                    StrZoneDict = "117"
                Case "围场县"
                    StrZoneDict = "118"
                Case "宽城县"
                    StrZoneDict = "118"
                Case "双桥区"
                    StrZoneDict = "118"
                Case "承德县"
                    StrZoneDict = "118"
            End Select

        ElseIf str省 = "河北" And str地市 = "秦皇岛市" Then
            ' 秦皇岛市 holds the only "120" values in the function, for 海港区 and 山海关区; the rest of this
            ' city is "119".
            Select Case strName

                Case "卢龙县"
                    StrZoneDict = "119"
                Case "青龙县"
                    StrZoneDict = "119"
                Case "昌黎县"
                    StrZoneDict = "119"
                Case "北戴河区"
                    StrZoneDict = "119"
                Case "海港区"
                    StrZoneDict = "120"
                Case "山海关区"
                    StrZoneDict = "120"
                Case "抚宁县"
                    StrZoneDict = "119"
            End Select

        ElseIf str省 = "河北" And str地市 = "唐山市" Then
            ' 唐山市 uses "118" and "119"; for example, 迁安市 returns "119" and 路北区 returns "118".
            Select Case strName

                Case "路北区"
                    StrZoneDict = "118"
                Case "路南区"
                    StrZoneDict = "118"
                Case "迁安市"
                    StrZoneDict = "119"
                Case "丰润区"
                    StrZoneDict = "118"
                Case "古冶区"
                    StrZoneDict = "118"
                Case "开平区"
                    StrZoneDict = "118"
                Case "遵化市"
                    StrZoneDict = "118"
                Case "丰南区"
                    StrZoneDict = "118"
                Case "迁西县"
                    StrZoneDict = "118"
                Case "滦南县"
                    StrZoneDict = "119"
                Case "玉田县"
                    StrZoneDict = "118"
                Case "曹妃甸区"
                    StrZoneDict = "118"
                Case "乐亭县"
                    StrZoneDict = "119"
                Case "滦县"
                    StrZoneDict = "119"
            End Select

        ElseIf str省 = "河北" And str地市 = "沧州市" Then

            ' 沧州市 ranges from "116" to "118", with 海兴县 the only "118".
            Select Case strName

                Case "沧县"
                    StrZoneDict = "117"
                Case "泊头市"
                    StrZoneDict = "117"
                Case "河间市"
                    StrZoneDict = "116"
                Case "献县"
                    StrZoneDict = "116"
                Case "肃宁县"
                    StrZoneDict = "116"
                Case "青县"
                    StrZoneDict = "117"
                Case "东光县"
                    StrZoneDict = "117"
                Case "吴桥县"
                    StrZoneDict = "116"
                Case "南皮县"
                    StrZoneDict = "117"
                Case "盐山县"
                    StrZoneDict = "117"
                Case "海兴县"
                    StrZoneDict = "118"
                Case "孟村县"
                    StrZoneDict = "117"
                Case "运河区"
                    StrZoneDict = "117"
                ' This 新华区 is the 沧州市 one. A call that names 石家庄市 never reaches this Case, because
                ' the city branch is chosen before the name is examined.
                Case "新华区"
                    StrZoneDict = "117"
                Case "任丘市"
                    StrZoneDict = "116"
                Case "黄骅市"
                    StrZoneDict = "117"
            End Select

        ElseIf str省 = "河北" And str地市 = "廊坊市" Then

            ' 廊坊市 uses "116" and "117".
            Select Case strName

                Case "三河市"
                    StrZoneDict = "117"
                Case "广阳区"
                    StrZoneDict = "117"
                ' 开发区 is matched literally, so it yields "117" only when the city argument is 廊坊市;
                ' under any other city it returns empty.
                Case "开发区"
                    StrZoneDict = "117"
                Case "固安县"
                    StrZoneDict = "116"
                Case "安次区"
                    StrZoneDict = "117"
                Case "永清县"
                    StrZoneDict = "116"
                Case "香河县"
                    StrZoneDict = "117"
                Case "大城县"
                    StrZoneDict = "117"
                Case "文安县"
                    StrZoneDict = "116"
                Case "大厂县"
                    StrZoneDict = "117"
                Case "霸州市"
                    StrZoneDict = "116"
            End Select

        ElseIf str省 = "河北" And str地市 = "衡水市" Then

            ' Every entry for 衡水市 is "116", so any listed name here gives the same result, while
            ' an unlisted one still returns empty.
            Select Case strName

                Case "冀州市"
                    StrZoneDict = "116"
                Case "深州市"
                    StrZoneDict = "116"
                Case "饶阳县"
                    StrZoneDict = "116"
                Case "枣强县"
                    StrZoneDict = "116"
                Case "桃城区"
                    StrZoneDict = "116"
                Case "故城县"
                    StrZoneDict = "116"
                Case "阜城县"
                    StrZoneDict = "116"
                Case "安平县"
                    StrZoneDict = "116"
                Case "武邑县"
                    StrZoneDict = "116"
                Case "景县"
                    StrZoneDict = "116"
                Case "武强县"
                    StrZoneDict = "116"
            End Select

        End If


        ' Returns whatever the matched Case assigned, or the initial empty string when no branch
        ' or Case matched. The string is never trimmed or converted here.
        Return StrZoneDict
    End Function
End Class
