' Maps a county-level name in Zhejiang to a fixed three-digit text value by first matching the
' province and city together, then picking the county from that city's table. One function does
' the whole lookup with no shared state, so calls can come in any order. Any combination not
' listed, including another province, yields the empty string rather than an error.
Option Strict Off
Option Explicit On
#Region "   时区经度"
Imports System.Data.SqlClient
Partial Public Class cls_时区经度
    ''' <summary>
    ''' At most one If/ElseIf branch is entered, the first whose province and city both match, and
    ''' its Select Case picks at most one county, so each listed triple yields exactly one value.
    ''' The ByRef arguments are only read, never reassigned, so callers' variables stay unchanged.
    ''' </summary>
    Function ZheJiang(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Starting empty means an unmatched province, city or county falls straight through to the
        ' Return, so callers must test for empty text rather than expect an exception.
        Dim s As String = ""
        ' Tests use exact string equality, so the city needs its trailing 市 and the province must
        ' be written 浙江; for example 宁波 or 浙江省 matches no branch. And evaluates both sides, which
        ' is harmless here because neither has side effects. A Nothing argument compares like an
        ' empty string and so matches nothing.
        If str省 = "浙江" And str地市 = "宁波市" Then '宁波市
            ' Ningbo's values split between 122 and 121, and the keys include a development zone
            ' alongside districts, counties and county-level cities.
            Select Case strName
                Case "海曙区"
                    s = "122"
                Case "江东区"
                    s = "122"
                Case "慈溪市"
                    s = "121"
                Case "北仑区"
                    s = "122"
                Case "镇海区"
                    s = "122"
                Case "鄞州区"
                    s = "122"
                Case "江北区"
                    s = "122"
                Case "余姚市"
                    s = "121"
                Case "奉化市"
                    s = "121"
                Case "宁海县"
                    s = "121"
                Case "象山县"
                    s = "122"
                Case "高新科技开发区"
                    s = "122"
            End Select
        ElseIf str省 = "浙江" And str地市 = "衢州市" Then '衢州市
            Select Case strName
                Case "柯城区"
                    s = "119"
                Case "衢江区"
                    s = "119"
                Case "江山市"
                    s = "119"
                Case "常山县"
                    s = "119"
                Case "开化县"
                    ' 开化县 is the only entry given 118, so values in this function run from 118 to
                    ' 122. Tracing (浙江, 衢州市, 开化县): the 衢州市 branch is taken and this case sets s to
                    ' 118.
                    s = "118"
                Case "龙游县"
                    s = "119"
            End Select
        ElseIf str省 = "浙江" And str地市 = "丽水市" Then '丽水市
            Select Case strName
                Case "龙泉市"
                    s = "119"
                Case "缙云县"
                    s = "120"
                Case "遂昌县"
                    s = "119"
                Case "松阳县"
                    s = "119"
                Case "景宁县"
                    s = "120"
                Case "云和县"
                    s = "120"
                Case "青田县"
                    s = "120"
                Case "莲都区"
                    s = "120"
                Case "庆元县"
                    s = "119"
            End Select
        ElseIf str省 = "浙江" And str地市 = "台州市" Then '台州市
            Select Case strName
                Case "临海市"
                    s = "121"
                Case "三门县"
                    s = "121"
                Case "天台县"
                    s = "121"
                Case "仙居县"
                    s = "121"
                Case "黄岩区"
                    s = "121"
                Case "椒江区"
                    s = "121"
                Case "路桥区"
                    s = "121"
                Case "温岭市"
                    s = "121"
                Case "玉环县"
                    s = "121"
            End Select
        ElseIf str省 = "浙江" And str地市 = "舟山市" Then '舟山市
            Select Case strName
                Case "岱山县"
                    s = "122"
                Case "嵊泗县"
                    s = "122"
                Case "普陀区"
                    s = "122"
                Case "定海区"
                    s = "122"
            End Select
        ElseIf str省 = "浙江" And str地市 = "杭州市" Then '杭州市
            Select Case strName
                Case "上城区"
                    s = "120"
                Case "下城区"
                    s = "120"
                Case "拱墅区"
                    s = "120"
                Case "西湖区"
                    s = "120"
                Case "江干区"
                    s = "120"
                Case "下沙区"
                    s = "120"
                Case "余杭区"
                    s = "120"
                Case "萧山区"
                    s = "120"
                Case "滨江区"
                    s = "120"
                Case "临安市"
                    s = "120"
                Case "富阳区"
                    s = "120"
                Case "桐庐县"
                    s = "120"
                Case "建德市"
                    ' Most of Hangzhou returns 120, but 建德市 and 淳安县 return 119, so entries within
                    ' one city do not all share a value.
                    s = "119"
                Case "淳安县"
                    s = "119"
            End Select
        ElseIf str省 = "浙江" And str地市 = "温州市" Then '温州市
            ' Wenzhou mixes 121 with 120 (文成县, 泰顺县, 苍南县); a county missing from this list returns
            ' the empty string even though its city is known.
            Select Case strName
                Case "龙湾区"
                    s = "121"
                Case "茶山高教园区"
                    s = "121"
                Case "瑞安市"
                    s = "121"
                Case "乐清市"
                    s = "121"
                Case "鹿城区"
                    s = "121"
                Case "瓯海区"
                    s = "121"
                Case "永嘉县"
                    s = "121"
                Case "文成县"
                    s = "120"
                Case "平阳县"
                    s = "121"
                Case "泰顺县"
                    s = "120"
                Case "洞头区"
                    s = "121"
                Case "苍南县"
                    s = "120"
            End Select
        ElseIf str省 = "浙江" And str地市 = "嘉兴市" Then '嘉兴市
            Select Case strName
                Case "桐乡市"
                    s = "121"
                Case "平湖市"
                    s = "121"
                Case "嘉善县"
                    s = "121"
                Case "南湖区"
                    s = "121"
                Case "秀洲区"
                    s = "121"
                Case "海宁市"
                    s = "121"
                Case "海盐县"
                    s = "121"
            End Select
        ElseIf str省 = "浙江" And str地市 = "湖州市" Then '湖州市
            Select Case strName
                Case "南浔区"
                    s = "120"
                Case "吴兴区"
                    s = "120"
                Case "长兴县"
                    s = "120"
                Case "德清县"
                    s = "120"
                Case "安吉县"
                    s = "120"
            End Select
        ElseIf str省 = "浙江" And str地市 = "绍兴市" Then '绍兴市
            Select Case strName
                Case "柯桥区"
                    s = "121"
                Case "越城区"
                    s = "121"
                Case "诸暨市"
                    ' 诸暨市 is the only Shaoxing entry at 120; the others return 121.
                    s = "120"
                Case "上虞区"
                    s = "121"
                Case "嵊州市"
                    s = "121"
                Case "新昌县"
                    s = "121"
            End Select
        ElseIf str省 = "浙江" And str地市 = "金华市" Then '金华市
            Select Case strName
                Case "金东区"
                    s = "120"
                Case "婺城区"
                    s = "120"
                Case "兰溪市"
                    s = "120"
                Case "武义县"
                    s = "120"
                Case "浦江县"
                    s = "120"
                Case "磐安县"
                    s = "120"
                Case "义乌市"
                    s = "120"
                Case "永康市"
                    s = "120"
                Case "东阳市"
                    s = "120"
            End Select
        End If
        ' The value stays text; nothing here converts it to a number, so a caller needing one must
        ' parse it and handle the empty case.
        Return s
    End Function
End Class
#End Region
