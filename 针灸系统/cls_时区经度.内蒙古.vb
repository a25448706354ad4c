' Looks up a fixed whole-number string for an Inner Mongolia county-level unit by exact matches on
' province, prefecture and district names. The single function walks an If/ElseIf chain of twelve
' prefecture branches, each holding one Select Case on the district name, and returns whatever
' string the matching case assigned. No state is kept between calls and no call order is required.
' Any unmatched province, prefecture or district falls through every branch and yields an empty
' string, so callers must test for that before parsing the result as a number.
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The three arguments are declared ByRef but only read, so the caller's variables come back
    ''' unchanged. The result is either empty or a three-digit integer from 101 to 125, never a
    ''' decimal.
    ''' </summary>
    Public Function NeiMongGu(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starting empty is what makes every miss return an empty string: if no branch or case
        ' assigns, this value reaches the return line untouched.
        Dim strJingDu As String = ""

        ' Province and prefecture use plain equality, which under the default binary comparison is
        ' exact and sensitive to every character, so "内蒙古自治区", or "呼和浩特" without "市", matches no
        ' branch. And evaluates both sides, which is harmless here because both are simple
        ' comparisons.
        If (str省 = "内蒙古") And (str地市 = "呼和浩特市") Then
            ' Only the first matching Case runs, and there is no Case Else, so an unlisted
            ' district leaves the result empty. Several districts share a value: 玉泉区 and 赛罕区 both
            ' give "112", so the result alone cannot tell districts apart.
            Select Case strName
                Case Is = "玉泉区"
                    strJingDu = "112"
                Case Is = "赛罕区"
                    strJingDu = "112"
                Case Is = "土默特左旗"
                    strJingDu = "111"
                Case Is = "和林格尔县"
                    strJingDu = "112"
                Case Is = "武川县"
                    strJingDu = "111"
                Case Is = "托克托县"
                    strJingDu = "111"
                Case Is = "清水河县"
                    strJingDu = "112"
                Case Is = "回民区"
                    strJingDu = "112"
                Case Is = "新城区"
                    strJingDu = "112"

            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "包头市") Then
            ' Within this prefecture only 土默特右旗 gets "111". The other eight listed districts all
            ' get "110".
            Select Case strName
                Case Is = "固阳县"
                    strJingDu = "110"
                Case Is = "土默特右旗"
                    strJingDu = "111"
                Case Is = "达茂联合旗"
                    strJingDu = "110"
                Case Is = "东河区"
                    strJingDu = "110"
                Case Is = "九原区"
                    strJingDu = "110"
                Case Is = "青山区"
                    strJingDu = "110"
                Case Is = "昆都仑区"
                    strJingDu = "110"
                Case Is = "石拐区"
                    strJingDu = "110"
                Case Is = "白云矿区"
                    strJingDu = "110"
            End Select

        ElseIf (str省 = "内蒙古") And (str地市 = "乌海市") Then
            ' All three listed districts of this prefecture give "107". Any other district paired
            ' with this prefecture still returns empty.
            Select Case strName
                Case Is = "海勃湾区"
                    strJingDu = "107"
                Case Is = "海南区"
                    strJingDu = "107"
                Case Is = "乌达区"
                    strJingDu = "107"

            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "赤峰市") Then
            ' Values here run from "118" for 林西县 and 克什克腾旗 to "120" for 敖汉旗 and 阿鲁科尔沁旗. Every
            ' other listed district gets "119".
            Select Case strName
                Case Is = "宁城县"
                    strJingDu = "119"
                Case Is = "敖汉旗"
                    strJingDu = "120"
                Case Is = "喀喇沁旗"
                    strJingDu = "119"
                Case Is = "翁牛特旗"
                    strJingDu = "119"
                Case Is = "巴林右旗"
                    strJingDu = "119"
                Case Is = "林西县"
                    strJingDu = "118"
                Case Is = "克什克腾旗"
                    strJingDu = "118"
                Case Is = "巴林左旗"
                    strJingDu = "119"
                Case Is = "阿鲁科尔沁旗"
                    strJingDu = "120"
                Case Is = "元宝山区"
                    strJingDu = "119"
                Case Is = "红山区"
                    strJingDu = "119"
                Case Is = "松山区"
                    strJingDu = "119"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "乌兰察布市") Then
            ' The district must be written exactly as listed, for example "察哈尔右翼中旗". A shortened
            ' form such as "察右中旗" misses every case and yields an empty string.
            Select Case strName
                Case Is = "集宁区"
                    strJingDu = "113"
                Case Is = "丰镇市"
                    strJingDu = "113"
                Case Is = "兴和县"
                    strJingDu = "114"
                Case Is = "卓资县"
                    strJingDu = "113"
                Case Is = "商都县"
                    strJingDu = "114"
                Case Is = "凉城县"
                    strJingDu = "112"
                Case Is = "化德县"
                    strJingDu = "114"
                Case Is = "察哈尔右翼中旗"
                    strJingDu = "113"
                Case Is = "四子王旗"
                    strJingDu = "112"
                Case Is = "察哈尔右翼后旗"
                    strJingDu = "113"
                Case Is = "察哈尔右翼前旗"
                    strJingDu = "113"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "锡林郭勒盟") Then
            ' Entries here span "112" for 二连浩特市 to "118" for 西乌珠穆沁旗, so one prefecture can produce
            ' several different results.
            Select Case strName
                Case Is = "锡林浩特市"
                    strJingDu = "116"
                Case Is = "二连浩特市"
                    strJingDu = "112"
                Case Is = "多伦县"
                    strJingDu = "116"
                Case Is = "阿巴嘎旗"
                    strJingDu = "115"
                Case Is = "西乌珠穆沁旗"
                    strJingDu = "118"
                Case Is = "东乌珠穆沁旗"
                    strJingDu = "117"
                Case Is = "苏尼特右旗"
                    strJingDu = "113"
                Case Is = "苏尼特左旗"
                    strJingDu = "114"
                Case Is = "太仆寺旗"
                    strJingDu = "115"
                Case Is = "正镶白旗"
                    strJingDu = "115"
                Case Is = "正蓝旗"
                    strJingDu = "116"
                Case Is = "镶黄旗"
                    strJingDu = "114"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "呼伦贝尔市") Then
            ' This branch holds the highest value in the function: ("内蒙古", "呼伦贝尔市", "莫力达瓦旗")
            ' traces through it to "125".
            Select Case strName
                Case Is = "海拉尔区"
                    strJingDu = "120"
                Case Is = "满洲里市"
                    strJingDu = "117"
                Case Is = "牙克石市"
                    strJingDu = "121"
                Case Is = "扎兰屯市"
                    strJingDu = "123"
                Case Is = "根河市"
                    strJingDu = "122"
                Case Is = "额尔古纳市"
                    strJingDu = "120"
                Case Is = "陈巴尔虎旗"
                    strJingDu = "119"
                Case Is = "阿荣旗"
                    strJingDu = "123"
                Case Is = "新巴尔虎左旗"
                    strJingDu = "118"
                Case Is = "新巴尔虎右旗"
                    strJingDu = "117"
                Case Is = "鄂伦春旗"
                    strJingDu = "124"
                Case Is = "莫力达瓦旗"
                    strJingDu = "125"
                Case Is = "鄂温克族旗"
                    strJingDu = "120"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "鄂尔多斯市") Then
            ' "康巴什新区" is matched as a district of this prefecture and gives "110", the same value
            ' as 东胜区.
            Select Case strName
                Case Is = "东胜区"
                    strJingDu = "110"
                Case Is = "准格尔旗"
                    strJingDu = "111"
                Case Is = "伊金霍洛旗"
                    strJingDu = "110"
                Case Is = "乌审旗"
                    strJingDu = "109"
                Case Is = "杭锦旗"
                    strJingDu = "109"
                Case Is = "鄂托克旗"
                    strJingDu = "108"
                Case Is = "鄂托克前旗"
                    strJingDu = "107"
                Case Is = "达拉特旗"
                    strJingDu = "110"
                Case Is = "康巴什新区"
                    strJingDu = "110"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "巴彦淖尔市") Then
            Select Case strName
                Case Is = "临河区"
                    strJingDu = "107"
                Case Is = "五原县"
                    strJingDu = "108"
                Case Is = "磴口县"
                    strJingDu = "107"
                Case Is = "杭锦后旗"
                    strJingDu = "107"
                Case Is = "乌拉特中旗"
                    strJingDu = "109"
                Case Is = "乌拉特后旗"
                    strJingDu = "107"
                Case Is = "乌拉特前旗"
                    strJingDu = "109"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "阿拉善盟") Then
            ' ("内蒙古", "阿拉善盟", "额济纳旗") traces to "101", the lowest value the function can return.
            Select Case strName
                Case Is = "阿拉善右旗"
                    strJingDu = "102"
                Case Is = "阿拉善左旗"
                    strJingDu = "106"
                Case Is = "额济纳旗"
                    strJingDu = "101"

            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "兴安盟") Then
            Select Case strName
                Case Is = "乌兰浩特市"
                    strJingDu = "122"
                Case Is = "阿尔山市"
                    strJingDu = "120"
                Case Is = "突泉县"
                    strJingDu = "122"
                Case Is = "扎赉特旗"
                    strJingDu = "123"
                Case Is = "科尔沁右翼中旗"
                    strJingDu = "121"
                Case Is = "科尔沁右翼前旗"
                    strJingDu = "122"
            End Select
        ElseIf (str省 = "内蒙古") And (str地市 = "通辽市") Then
            ' A district is only checked inside the branch its prefecture selected. So "科尔沁区"
            ' paired with "兴安盟" instead of "通辽市" never reaches this case and returns empty.
            Select Case strName
                Case Is = "科尔沁区"
                    strJingDu = "122"
                Case Is = "霍林郭勒市"
                    strJingDu = "120"

                Case Is = "开鲁县"
                    strJingDu = "121"
                Case Is = "库伦旗"
                    strJingDu = "122"
                Case Is = "奈曼旗"
                    strJingDu = "121"
                Case Is = "扎鲁特旗"
                    strJingDu = "121"
                Case Is = "科尔沁左翼后旗"
                    strJingDu = "122"
                Case Is = "科尔沁左翼中旗"
                    strJingDu = "123"
            End Select
        End If

        ' Assigning to the function name sets the return value. When nothing matched, this returns
        ' the empty string set at the start.
        NeiMongGu = strJingDu
    End Function
End Class
