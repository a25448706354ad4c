' Maps a Guangxi province, city and district name triple to a three-digit string, using an
' If/ElseIf chain on province and city around a Select Case on the district name. The class is
' partial, and this piece adds one self-contained lookup with no fields or shared state, so calls
' may come in any order. A mismatch at any level yields an empty string rather than an error. The
' values it can return run from "105" to "112".
Partial Public Class cls_时区经度

    ''' <summary>
    ''' All three parameters are ByRef but are only read, never assigned, so a caller's variables
    ''' come back unchanged. Matching uses plain string equality, so a name with stray spaces or
    ''' another spelling finds nothing.
    ''' </summary>
    Public Function GuangXi(ByRef str省 As String, ByRef str地市 As String, ByRef strName As String) As String
        ' An empty string is the no-match result. It remains when the province is not 广西, when the
        ' city has no branch below, or when the district has no Case in its city's block. Callers
        ' must test for it before any numeric conversion.
        Dim strRst As String = ""
        ' And evaluates both comparisons on every branch. A Nothing argument compares like an
        ' empty string in Visual Basic, so it matches no branch and raises no exception. Only the
        ' first branch whose city matches is tried: a known city with an unknown district ends
        ' with the empty result instead of reaching later branches.
        If str省 = "广西" And str地市 = "崇左市" Then
            ' No block has a Case Else, which is what leaves strRst empty for an unlisted
            ' district. Each label appears once per block, so case order does not affect the
            ' result.
            Select Case strName
                Case "江州区"
                    strRst = "107"
                Case "凭祥市"
                    strRst = "108"
                Case "扶绥县"
                    strRst = "108"
                Case "大新县"
                    strRst = "107"
                Case "天等县"
                    strRst = "107"
                Case "宁明县"
                    strRst = "107"
                Case "龙州县"
                    strRst = "107"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "南宁市" Then
            ' Example: ("广西", "南宁市", "横县") skips the 崇左市 branch, enters this one and hits Case
            ' "横县", returning "109". "青秀区" in the same city gives "108".
            Select Case strName
                Case "良庆区"
                    strRst = "108"
                Case "江南区"
                    strRst = "108"
                Case "兴宁区"
                    strRst = "108"
                Case "青秀区"
                    strRst = "108"
                Case "西乡塘区"
                    strRst = "108"
                Case "横县"
                    strRst = "109"
                Case "上林县"
                    strRst = "109"
                Case "隆安县"
                    strRst = "108"
                Case "马山县"
                    strRst = "108"
                Case "武鸣区"
                    strRst = "108"
                Case "邕宁区"
                    strRst = "108"
                Case "宾阳县"
                    strRst = "109"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "柳州市" Then
            ' Values differ within a city, so the district is always needed. Here 三江县 and 鹿寨县 give
            ' "110" and the other eight give "109".
            Select Case strName
                Case "融安县"
                    strRst = "109"
                Case "三江县"
                    strRst = "110"
                Case "融水县"
                    strRst = "109"
                Case "鱼峰区"
                    strRst = "109"
                Case "城中区"
                    strRst = "109"
                Case "柳南区"
                    strRst = "109"
                Case "柳北区"
                    strRst = "109"
                Case "柳江县"
                    strRst = "109"
                Case "柳城县"
                    strRst = "109"
                Case "鹿寨县"
                    strRst = "110"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "桂林市" Then
            Select Case strName
                Case "象山区"
                    strRst = "110"
                Case "恭城县"
                    strRst = "111"
                Case "秀峰区"
                    strRst = "110"
                Case "叠彩区"
                    strRst = "110"
                Case "七星区"
                    strRst = "110"
                Case "雁山区"
                    strRst = "110"
                Case "阳朔县"
                    strRst = "110"
                Case "临桂县"
                    strRst = "110"
                Case "灵川县"
                    strRst = "110"
                Case "全州县"
                    strRst = "111"
                Case "平乐县"
                    strRst = "111"
                Case "兴安县"
                    strRst = "111"
                Case "灌阳县"
                    strRst = "111"
                Case "荔浦县"
                    strRst = "110"
                Case "资源县"
                    strRst = "111"
                Case "永福县"
                    strRst = "110"
                Case "龙胜县"
                    strRst = "110"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "梧州市" Then
            ' Every district listed for 梧州市 returns "111", yet an unlisted one still returns empty
            ' rather than that shared value.
            Select Case strName
                Case "龙圩区"
                    strRst = "111"
                Case "岑溪市"
                    strRst = "111"
                Case "苍梧县"
                    strRst = "111"
                Case "藤县"
                    strRst = "111"
                Case "蒙山县"
                    strRst = "111"
                Case "万秀区"
                    strRst = "111"
                Case "蝶山区"
                    strRst = "111"
                Case "长洲区"
                    strRst = "111"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "北海市" Then
            ' All four 北海市 districts return "109".
            Select Case strName
                Case "海城区"
                    strRst = "109"
                Case "银海区"
                    strRst = "109"
                Case "合浦县"
                    strRst = "109"
                Case "铁山港区"
                    strRst = "109"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "防城港市" Then
            ' All four 防城港市 districts return "108".
            Select Case strName
                Case "防城区"
                    strRst = "108"
                Case "港口区"
                    strRst = "108"
                Case "东兴市"
                    strRst = "108"
                Case "上思县"
                    strRst = "108"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "钦州市" Then
            ' These four districts span three values, "108" to "110".
            Select Case strName
                Case "钦南区"
                    strRst = "108"
                Case "钦北区"
                    strRst = "109"
                Case "浦北县"
                    strRst = "110"
                Case "灵山县"
                    strRst = "109"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "贵港市" Then
            Select Case strName
                Case "港南区"
                    strRst = "110"
                Case "港北区"
                    strRst = "110"
                Case "桂平市"
                    strRst = "110"
                Case "平南县"
                    strRst = "110"
                Case "覃塘区"
                    strRst = "109"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "玉林市" Then
            Select Case strName
                Case "玉州区"
                    strRst = "110"
                Case "北流市"
                    strRst = "110"
                Case "容县"
                    strRst = "111"
                Case "博白县"
                    strRst = "110"
                Case "陆川县"
                    strRst = "110"
                Case "兴业县"
                    strRst = "110"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "贺州市" Then
            ' The only "112" results in the function come from this block, for 八步区 and 平桂管理区.
            Select Case strName
                Case "八步区"
                    strRst = "112"
                Case "钟山县"
                    strRst = "111"
                Case "昭平县"
                    strRst = "111"
                Case "富川县"
                    strRst = "111"
                Case "平桂管理区"
                    strRst = "112"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "百色市" Then
            ' This block holds the lowest value, "105", for 西林县 and 隆林县. It has four distinct
            ' values in all, "105" through "108".
            Select Case strName
                Case "右江区"
                    strRst = "107"
                Case "平果县"
                    strRst = "108"
                Case "乐业县"
                    strRst = "107"
                Case "田阳县"
                    strRst = "107"
                Case "西林县"
                    strRst = "105"
                Case "田林县"
                    strRst = "106"
                Case "德保县"
                    strRst = "107"
                Case "靖西县"
                    strRst = "106"
                Case "田东县"
                    strRst = "107"
                Case "那坡县"
                    strRst = "106"
                Case "隆林县"
                    strRst = "105"
                Case "凌云县"
                    strRst = "107"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "河池市" Then
            Select Case strName
                Case "宜州市"
                    strRst = "109"
                Case "天峨县"
                    strRst = "107"
                Case "凤山县"
                    strRst = "107"
                Case "南丹县"
                    strRst = "108"
                Case "东兰县"
                    strRst = "107"
                Case "巴马县"
                    strRst = "107"
                Case "环江县"
                    strRst = "108"
                Case "大化县"
                    strRst = "108"
                Case "都安县"
                    strRst = "108"
                Case "金城江区"
                    strRst = "108"
                Case "罗城县"
                    strRst = "109"
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++
            End Select
        ElseIf str省 = "广西" And str地市 = "来宾市" Then
            ' This is the last branch of the chain. A 来宾市 lookup with a district not among these
            ' six falls out of the Select and then out of the If, with strRst still empty.
            Select Case strName
                Case "兴宾区"
                    strRst = "109"
                Case "合山市"
                    strRst = "109"
                Case "忻城县"
                    strRst = "109"
                Case "武宣县"
                    strRst = "110"
                Case "象州县"
                    strRst = "110"
                Case "金秀县"
                    strRst = "110"
            End Select
        End If
        ' Assigning to the function name sets the return value. This is the sole exit, so every
        ' path, matched or not, returns through here.
        GuangXi = strRst
    End Function

End Class
