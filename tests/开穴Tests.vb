' vbpDalleRix's open-point timing through its public calls.
Public Class 开穴Tests

    Private Shared Function 新开穴(ByVal sht经度 As Short, ByVal dtm真太阳 As Date) As vbpDalleRix.ClsJiShuan_KaiXie_Color
        Dim cls As New vbpDalleRix.ClsJiShuan_KaiXie_Color
        cls.RegJinDu = sht经度
        cls.Dat长时间_真太阳 = dtm真太阳
        Return cls
    End Function

    <Fact>
    Public Sub 时区_经度与真太阳时差移动时刻()
        ' 经度 110: (120 - 110) * 4 = 40 minutes, less the +16 of 2025-11-03: 24 minutes, one year on.
        Assert.Equal(#1/1/0002 11:24:00 PM#, 新开穴(110, #11/3/2025#).Mdtm时区(#11:00:00 PM#))
        ' 经度 130 on 2025-02-12: -40 - (-14) = -26 minutes.
        Assert.Equal(#6/1/2021 7:34:00 AM#, 新开穴(130, #2/12/2025#).Mdtm时区(#6/1/2020 8:00:00 AM#))
    End Sub

    <Fact>
    Public Sub 通用开穴_日干支与时辰()
        Dim cls = 新开穴(120, #6/13/2025#)
        ' 2004-12-11 is 甲子; 2025-01-01 is 7326 days on, 7326 Mod 60 = 6: 庚午.
        Assert.Equal("2025年1月1日(庚午日)09:00-11:00(巳时)开穴: 太渊或经渠", cls.G通用开穴(#1/1/2025#, #10:00:00 AM#))
        ' 2027-08-12 is 癸亥, the last of the cycle; a 子 period that starts at 23:00 takes its point from the
        ' next day's 甲 (甲子, the first) and "时+".
        Assert.Equal("2027年8月12日(癸亥日)23:00-01:00(子时+)开穴: 阳辅", cls.G通用开穴(#8/12/2027#, #11:30:00 PM#))
        Assert.Equal("2025年3月15日(癸未日)01:00-03:00(丑时)开穴: 复溜，中冲", cls.G通用开穴(#3/15/2025#, #1:30:00 AM#))
    End Sub

    <Fact>
    Public Sub 地支时辰_按经度移动_超出范围为空()
        Dim cls = 新开穴(90, #6/13/2025#)
        ' 经度 90 is two hours behind: 子 runs 01:00-03:00, so it no longer starts the day before.
        Assert.Equal("2025年3月15日(癸未日)01:00-03:00(子时)开穴: 关冲", cls.G通用开穴(#3/15/2025#, #2:30:00 AM#))
        Assert.Equal("11:00-13:00", cls.G地支_时区Time_时辰StartTime(#11:00:00 AM#))
        Assert.Equal("巳", cls.gstr时辰)
        cls.RegJinDu = 200
        Assert.Equal("", cls.G地支_时区Time_时辰StartTime(#11:00:00 AM#))
    End Sub
End Class
