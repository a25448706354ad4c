' Maps a Jiangsu city and district name pair to a short numeric string, from "117" to "122", with
' nested lookups: the city selects a branch and the district is matched inside it. Any combination
' not listed yields an empty string, so callers must test for "" rather than expect a failure.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class cls_时区经度
    ''' <summary>
    ''' The arguments are passed ByRef but never assigned, so the caller's variables stay unchanged.
    ''' Matching is exact string equality, so a name with extra spaces or a different suffix will
    ''' not match.
    ''' </summary>
    Function JianShu(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' Stays empty when the province, the city or the district is not listed, and that empty
        ' value is what gets returned.
        Dim str时区 As String = ""
        ' Each branch tests the province again, so any province other than 江苏 skips every branch.
        ' At most one city branch runs.
        If str省 = "江苏" And str地市 = "南京市" Then
            Select Case strName
                Case "玄武区", "秦淮区", "建邺区", "鼓楼区", "栖霞区", "江宁区", "六合区", "雨花台区", "高淳区", "溧水区", "浦口区"
                    str时区 = "119"
            End Select
        ElseIf str省 = "江苏" And str地市 = "徐州市" Then
            Select Case strName
                ' The same district name can occur under two cities. For example, 鼓楼区 gives "117"
                ' here but "119" under 南京市, so the city must be correct for the district to
                ' resolve.
                Case "贾汪区", "金山桥开发区", "八段工业园区", "鼓楼区", "泉山区", "云龙区", "铜山区", "沛县", "丰县", "铜山经济技术开发区"
                    str时区 = "117"
                ' Eastern districts of this city get "118". For example, ("江苏","徐州市","邳州市")
                ' returns "118".
                Case "邳州市", "新沂市", "睢宁县"
                    str时区 = "118"
            End Select
        ElseIf str省 = "江苏" And str地市 = "连云港市" Then
            Select Case strName
                Case "海州区", "赣榆区", "连云区", "灌云县", "灌南县", "东海县"
                    str时区 = "119"
            End Select

        ElseIf str省 = "江苏" And str地市 = "淮安市" Then
            Select Case strName
                Case "经济开发区", "楚州区", "洪泽县", "金湖县", "清河区", "淮阴区", "清浦区", "涟水县"
                    str时区 = "119"
                Case "盱眙县"
                    str时区 = "118"
            End Select


        ElseIf str省 = "江苏" And str地市 = "宿迁市" Then
            Select Case strName
                Case "沭阳县", "泗阳县"
                    str时区 = "119"
                Case "宿城区", "宿豫区", "泗洪县", "宿迁经济开发区"
                    str时区 = "118"
            End Select

        ElseIf str省 = "江苏" And str地市 = "盐城市" Then
            Select Case strName
                Case "射阳县", "亭湖区", "盐都区", "东台市", "大丰区", "建湖县", "响水县", "阜宁县", "滨海县"
                    str时区 = "120"
            End Select

        ElseIf str省 = "江苏" And str地市 = "扬州市" Then
            Select Case strName
                Case "广陵区", "邗江区", "宝应县", "仪征市", "高邮市"
                    str时区 = "119"
                Case "江都区"
                    str时区 = "120"
            End Select
        ElseIf str省 = "江苏" And str地市 = "泰州市" Then
            Select Case strName
                Case "海陵区", "高港区", "泰兴市", "靖江市", "兴化市"
                    str时区 = "120"
                Case "姜堰区"
                    str时区 = "120"
            End Select
        ElseIf str省 = "江苏" And str地市 = "南通市" Then
            ' This city has the widest spread. 海安县 gives "120", most districts give "121", and 启东市
            ' gives "122".
            Select Case strName
                Case "港闸区", "崇川区", "通州区", "如东县", "如皋市"
                    str时区 = "121"
                Case "海安县"
                    str时区 = "120"
                Case "海门市"
                    str时区 = "121"
                Case "启东市"
                    str时区 = "122"
                Case "南通经济技术开发区"
                    str时区 = "121"
            End Select
        ElseIf str省 = "江苏" And str地市 = "镇江市" Then
            Select Case strName
                Case "润州区", "京口区", "丹徒区", "镇江新区", "句容市", "丹徒新区"
                    str时区 = "119"
                Case "丹阳市", "扬中市"
                    str时区 = "120"
            End Select
        ElseIf str省 = "江苏" And str地市 = "常州市" Then
            Select Case strName
                Case "钟楼区", "天宁区", "武进区", "新北区", "金坛区"
                    str时区 = "120"
                Case "溧阳市"
                    str时区 = "119"
            End Select
        ElseIf str省 = "江苏" And str地市 = "无锡市" Then
            Select Case strName
                Case "崇安区", "南长区", "北塘区", "锡山区", "惠山区", "新区", "江阴市", "宜兴市"
                    str时区 = "120"
                Case "滨湖区"
                    str时区 = "120"
            End Select

        ElseIf str省 = "江苏" And str地市 = "苏州市" Then
            Select Case strName
                Case "常熟市", "张家港市", "太仓市", "相城区", "金阊区", "虎丘区", "平江区", "沧浪区", "工业园区", "高新区"
                    str时区 = "121"
                Case "吴中区"
                    str时区 = "121"
                Case "昆山市", "吴江区"
                    str时区 = "121"
            End Select
        End If

        ' A district missing from its city's list falls through the Select Case and returns "".
        Return str时区
    End Function

End Class
