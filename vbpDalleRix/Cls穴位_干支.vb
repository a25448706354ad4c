''' <summary>
''' Converts a position in the sixty-term stem-and-branch cycle into its two-character name, and
''' looks up the acupoint text that a given stem and branch open. Split into its stem character and
''' its branch character, the first function's result is exactly the kind of pair the second
''' function accepts. The lookup groups the ten stems into five pairs that sit five places apart,
''' and each pair shares one twelve-branch table. Both functions keep no state and return an empty
''' string for input outside their tables. On a runtime error they log it and return whatever had
''' been assigned so far.
''' </summary>
Friend Class Cls穴位_干支

    ''' <summary>
    ''' Maps 0 through 59 to the cycle name whose stem is the index mod 10 and whose branch is the
    ''' index mod 12. For 25, 25 mod 10 = 5 gives 己 and 25 mod 12 = 1 gives 丑, so the result is 己丑.
    ''' </summary>
    Public Function Gstr开穴干支(ByVal intmodJiaZhi As Short) As String
        On Error GoTo ErrHand

        ' Preset so that any index below 0 or above 59, which matches no Case, yields an empty
        ' string rather than Nothing.
        Gstr开穴干支 = ""
        ' Each Case is a literal and nothing is computed, so edited entries must still follow the
        ' mod 10 and mod 12 rule to stay consistent with the cycle order.
        Select Case intmodJiaZhi
            Case 0
                Gstr开穴干支 = "甲子"
            Case 1
                Gstr开穴干支 = "乙丑"
            Case 2
                Gstr开穴干支 = "丙寅"
            Case 3
                Gstr开穴干支 = "丁卯"
            Case 4
                Gstr开穴干支 = "戊辰"
            Case 5
                Gstr开穴干支 = "己巳"
            Case 6
                Gstr开穴干支 = "庚午"
            Case 7
                Gstr开穴干支 = "辛未"
            Case 8
                Gstr开穴干支 = "壬申"
            Case 9
                Gstr开穴干支 = "癸酉"
            Case 10
                Gstr开穴干支 = "甲戌"
            Case 11
                Gstr开穴干支 = "乙亥"
            Case 12
                Gstr开穴干支 = "丙子"
            Case 13
                Gstr开穴干支 = "丁丑"
            Case 14
                Gstr开穴干支 = "戊寅"
            Case 15
                Gstr开穴干支 = "己卯"
            Case 16
                Gstr开穴干支 = "庚辰"
            Case 17
                Gstr开穴干支 = "辛巳"
            Case 18
                Gstr开穴干支 = "壬午"
            Case 19
                Gstr开穴干支 = "癸未"
            Case 20
                Gstr开穴干支 = "甲申"
            Case 21
                Gstr开穴干支 = "乙酉"
            Case 22
                Gstr开穴干支 = "丙戌"
            Case 23
                Gstr开穴干支 = "丁亥"
            Case 24
                Gstr开穴干支 = "戊子"
            Case 25
                Gstr开穴干支 = "己丑"
            Case 26
                Gstr开穴干支 = "庚寅"
            Case 27
                Gstr开穴干支 = "辛卯"
            Case 28
                Gstr开穴干支 = "壬辰"
            Case 29
                Gstr开穴干支 = "癸巳"
            Case 30
                Gstr开穴干支 = "甲午"
            Case 31
                Gstr开穴干支 = "乙未"
            Case 32
                Gstr开穴干支 = "丙申"
            Case 33
                Gstr开穴干支 = "丁酉"
            Case 34
                Gstr开穴干支 = "戊戌"
            Case 35
                Gstr开穴干支 = "己亥"
            Case 36
                Gstr开穴干支 = "庚子"
            Case 37
                Gstr开穴干支 = "辛丑"
            Case 38
                Gstr开穴干支 = "壬寅"
            Case 39
                Gstr开穴干支 = "癸卯"
            Case 40
                Gstr开穴干支 = "甲辰"
            Case 41
                Gstr开穴干支 = "乙巳"
            Case 42
                Gstr开穴干支 = "丙午"
            Case 43
                Gstr开穴干支 = "丁未"
            Case 44
                Gstr开穴干支 = "戊申"
            Case 45
                Gstr开穴干支 = "己酉"
            Case 46
                Gstr开穴干支 = "庚戌"
            Case 47
                Gstr开穴干支 = "辛亥"
            Case 48
                Gstr开穴干支 = "壬子"
            Case 49
                Gstr开穴干支 = "癸丑"
            Case 50
                Gstr开穴干支 = "甲寅"
            Case 51
                Gstr开穴干支 = "乙卯"
            Case 52
                Gstr开穴干支 = "丙辰"
            Case 53
                Gstr开穴干支 = "丁巳"
            Case 54
                Gstr开穴干支 = "戊午"
            Case 55
                Gstr开穴干支 = "己未"
            Case 56
                Gstr开穴干支 = "庚申"
            Case 57
                Gstr开穴干支 = "辛酉"
            Case 58
                Gstr开穴干支 = "壬戌"
            Case 59
                ' The last entry is 59, where 59 mod 10 = 9 gives 癸 and 59 mod 12 = 11 gives 亥;
                ' the next index would wrap back to 甲子 at 0, but this code does no wrapping.
                Gstr开穴干支 = "癸亥"
        End Select

        ' Normal exit, which skips the handler below.
        Exit Function
ExitHere:
        Exit Function
' Logs the error description with Err.Erl appended, under this function's name, then resumes at
' ExitHere so the caller gets the value set before the failure instead of an exception.
ErrHand:
        错误处理.WriteErr(Err.Description & Err.Erl, "gstr开穴干支")
        Resume ExitHere
    End Function

    ''' <summary>
    ''' Both arguments must be single characters exactly as written in the tables. Anything else,
    ''' such as a whole two-character cycle name passed as the stem, falls through every test and
    ''' leaves the empty result.
    ''' </summary>
    Public Function G开穴穴位(ByVal str天干 As String, ByVal str地支 As String) As String
        On Error GoTo ErrHand
        G开穴穴位 = ""
        ' 甲 and 己 sit at positions 0 and 5 in the stem order, and they share this table. For
        ' example, (己, 丑) returns 行间, the same as (甲, 丑).
        If str天干 = "甲" Or str天干 = "己" Then
            Select Case str地支
                Case "子"
                    G开穴穴位 = "阳辅"
                Case "丑"
                    G开穴穴位 = "行间"
                Case "寅"
                    G开穴穴位 = "小海"
                Case "卯"
                    ' A result may hold several names joined by the full-width comma, or
                    ' alternatives joined by 或, and it comes back as one string, so anything
                    ' splitting it must handle both separators.
                    G开穴穴位 = "神门，太溪，大陵"
                Case "辰"
                    G开穴穴位 = "支沟"
                Case "巳"
                    G开穴穴位 = "商丘或隐白"
                Case "午"
                    G开穴穴位 = "阳溪"
                Case "未"
                    G开穴穴位 = "尺泽或鱼际"
                Case "申"
                    G开穴穴位 = "委中"
                Case "酉"
                    G开穴穴位 = "中冲或太溪，太白"
                Case "戌"
                    G开穴穴位 = "窍阴"
                Case "亥"
                    G开穴穴位 = "中封"
            End Select
        ElseIf str天干 = "乙" Or str天干 = "庚" Then
            Select Case str地支
                Case "子"
                    G开穴穴位 = "前谷"
                Case "丑"
                    G开穴穴位 = "少海"
                Case "寅"
                    G开穴穴位 = "陷谷，丘墟"
                Case "卯"
                    G开穴穴位 = "间使"
                Case "辰"
                    G开穴穴位 = "阳溪或商阳"
                Case "巳"
                    G开穴穴位 = "太渊或经渠"
                Case "午"
                    G开穴穴位 = "委中或通谷"
                Case "未"
                    G开穴穴位 = "太溪或复溜"
                Case "申"
                    G开穴穴位 = "液门或临泣，合谷"
                Case "酉"
                    G开穴穴位 = "大墩"
                Case "戌"
                    G开穴穴位 = "阳谷"
                Case "亥"
                    G开穴穴位 = "少府"
            End Select
        ElseIf str天干 = "丙" Or str天干 = "辛" Then
            Select Case str地支
                Case "子"
                    G开穴穴位 = "足三里"
                Case "丑"
                    G开穴穴位 = "太白，太冲"
                Case "寅"
                    G开穴穴位 = "天井"
                Case "卯"
                    G开穴穴位 = "经渠或少商"
                Case "辰"
                    G开穴穴位 = "昆仑或束骨"
                Case "巳"
                    G开穴穴位 = "阴谷或然谷"
                Case "午"
                    G开穴穴位 = "临泣或阳辅"
                Case "未"
                    G开穴穴位 = "劳宫或太冲，太渊"
                Case "申"
                    G开穴穴位 = "少泽"
                Case "酉"
                    G开穴穴位 = "灵道"
                Case "戌"
                    G开穴穴位 = "内庭"
                Case "亥"
                    G开穴穴位 = "阴陵泉"
            End Select
        ElseIf str天干 = "丁" Or str天干 = "壬" Then
            Select Case str地支
                Case "子"
                    G开穴穴位 = "三间，腕谷"
                Case "丑"
                    G开穴穴位 = "曲泽"
                Case "寅"
                    G开穴穴位 = "昆仑或至阴"
                Case "卯"
                    G开穴穴位 = "然谷"
                Case "辰"
                    G开穴穴位 = "阳陵泉或侠溪"
                Case "巳"
                    G开穴穴位 = "太冲"
                Case "午"
                    G开穴穴位 = "中渚或后溪，京骨，阳池"
                Case "未"
                    G开穴穴位 = "少冲"
                Case "申"
                    G开穴穴位 = "解溪"
                Case "酉"
                    G开穴穴位 = "大都"
                Case "戌"
                    G开穴穴位 = "曲池"
                Case "亥"
                    G开穴穴位 = "太渊，神门"
            End Select
        ElseIf str天干 = "戊" Or str天干 = "癸" Then
            Select Case str地支
                Case "子"
                    G开穴穴位 = "关冲"
                Case "丑"
                    G开穴穴位 = "复溜，中冲"
                Case "寅"
                    G开穴穴位 = "侠溪"
                Case "卯"
                    G开穴穴位 = "曲泉"
                Case "辰"
                    G开穴穴位 = "后溪"
                Case "巳"
                    G开穴穴位 = "大陵"
                Case "午"
                    G开穴穴位 = "厉兑"
                Case "未"
                    G开穴穴位 = "商丘"
                Case "申"
                    G开穴穴位 = "二间"
                Case "酉"
                    G开穴穴位 = "尺泽"
                Case "戌"
                    G开穴穴位 = "束骨，冲阳"
                Case "亥"
                    G开穴穴位 = "涌泉"
            End Select
        End If
        ' Normal exit, which skips the handler below.
        Exit Function
ExitHere:
        Exit Function
ErrHand:
        错误处理.WriteErr(Err.Description & Err.Erl, "G开穴穴位")
        ' Returns whatever was assigned before the error, after logging it under the name G开穴穴位.
        Resume ExitHere
    End Function

End Class
