' Works out which point opens at a given moment, or now, from a 60-day cycle count and a two-hour
' period. The periods are shifted by a stored longitude value. G地支_时区Time_时辰StartTime finds the
' period: it shifts the twelve windows through Mdtm时区 and stores the matched index, name and start
' time in fields. G通用开穴 and GNow开穴 call it first, then read those fields and use the next or
' previous day's stem for periods that cross midnight. GNow开穴背景_Color reads the stored start time,
' so it is meaningful only after one of those calls.
Imports System.Runtime.InteropServices
''' <summary>
''' The ProgId attribute is the name COM clients use to create this class.
''' </summary>
<ProgId("clsJiShuan_KaiXie_Color_NET.clsJiShuan_KaiXie_Color")> _
Public Class ClsJiShuan_KaiXie_Color

    ''' <summary>
    ''' Gstr开穴干支 turns a 0-59 cycle index into a day name, and G开穴穴位 takes that name's first
    ''' character with a period name to give the point text.
    ''' </summary>
    Private myclsi穴位_干支 As New Cls穴位_干支

    Private mintreg经度 As Short
    Private mstrPrint_dtm时区 As String
    Public gstr时辰 As String
    ''' <summary>
    ''' Set from a short-time string, so it holds only hours and minutes on the default date.
    ''' </summary>
    Private mdtm_StartTime As DateTime
    ''' <summary>
    ''' Eight colours, one per quarter hour of a two-hour period, indexed 0 to 7.
    ''' </summary>
    Private marrColor(7) As Object
    ''' <summary>
    ''' A 1-based Collection, so Item(1) is 子 and Item(12) is 亥, matching the window index that
    ''' starts at 23:00 and steps two hours.
    ''' </summary>
    Private garr时辰 As New Collection
    ''' <summary>
    ''' Index 1 to 12 of the last matched period, or 0 when the search found none.
    ''' </summary>
    Private garr时辰_int日期 As Short

    Private m_dat长时间_真太阳 As Date = Today
    ''' <summary>
    ''' Late-bound, so Sht真太阳时差 is resolved at run time.
    ''' </summary>
    Private my_cls_真太阳时差 As Object = New Cls_真太阳时差

    Public Function G通用开穴(ByVal dtmKXDate As Date, ByVal dtm时区 As Date) As String
        On Error GoTo Err_Renamed

        Dim intSubtra As Short
        Dim int60 As Short
        ' Days since 12/11/2004 give the cycle position; a span beyond 32767 days overflows the
        ' Short, and the handler logs it and the result stays Nothing.
        intSubtra = Val(CStr(DateDiff(DateInterval.Day, #12/11/2004#, dtmKXDate)))
        int60 = intSubtra Mod 60
        ' VB Mod keeps the dividend's sign, so a date three days before the base gives -3, which
        ' wraps to 57.
        If int60 < 0 Then
            int60 = 60 - Math.Abs(int60)
        End If
        '各时辰开穴
        G地支_时区Time_时辰StartTime(dtm时区)

        ' The call just above must come first because it sets garr时辰_int日期, mdtm_StartTime and
        ' gstr时辰; each string calls it again for the range text.
        If garr时辰_int日期 = 1 Or garr时辰_int日期 = 2 Or garr时辰_int日期 = 3 Then
            ' #1/2/0001# is the midnight after the default date, so this tests for a start at or
            ' after 18:44. Such a 子, 丑 or 寅 period takes its point from the next day's stem and is labelled "时+".
            If #6:44:00 PM# <= mdtm_StartTime And mdtm_StartTime <= #1/2/0001# Then
                G通用开穴 = Format(dtmKXDate, "yyyy年M月d日") & "(" & myclsi穴位_干支.Gstr开穴干支(int60) & "日)" & G地支_时区Time_时辰StartTime(dtm时区) & "(" & gstr时辰 & "时+)开穴: " & myclsi穴位_干支.G开穴穴位(Left(myclsi穴位_干支.Gstr开穴干支((int60 + 1) Mod 60), 1), gstr时辰)
            Else
                G通用开穴 = Format(dtmKXDate, "yyyy年M月d日") & "(" & myclsi穴位_干支.Gstr开穴干支(int60) & "日)" & G地支_时区Time_时辰StartTime(dtm时区) & "(" & gstr时辰 & "时)开穴: " & myclsi穴位_干支.G开穴穴位(Left(myclsi穴位_干支.Gstr开穴干支(int60), 1), gstr时辰)
            End If
        ElseIf garr时辰_int日期 = 12 Or garr时辰_int日期 = 11 Or garr时辰_int日期 = 10 Then
            ' A 酉, 戌 or 亥 period starting between midnight and 05:14 uses the previous day's stem
            ' and is labelled "时-".
            If #12:00:00 AM# <= mdtm_StartTime And mdtm_StartTime <= #5:14:00 AM# Then
                Dim int59 As Short
                ' Steps back one in the cycle, wrapping index 0 to 59.
                If int60 > 0 Then
                    int59 = int60 - 1
                Else
                    int59 = 59
                End If
                G通用开穴 = Format(dtmKXDate, "yyyy年M月d日") & "(" & myclsi穴位_干支.Gstr开穴干支(int60) & "日)" & G地支_时区Time_时辰StartTime(dtm时区) & "(" & gstr时辰 & "时-)开穴: " & myclsi穴位_干支.G开穴穴位(Left(myclsi穴位_干支.Gstr开穴干支(int59), 1), gstr时辰)
            Else
                G通用开穴 = Format(dtmKXDate, "yyyy年M月d日") & "(" & myclsi穴位_干支.Gstr开穴干支(int60) & "日)" & G地支_时区Time_时辰StartTime(dtm时区) & "(" & gstr时辰 & "时)开穴: " & myclsi穴位_干支.G开穴穴位(Left(myclsi穴位_干支.Gstr开穴干支(int60), 1), gstr时辰)
            End If
        Else
            ' Every branch labels the date with the int60 day name; only the stem passed to G开穴穴位
            ' changes.
            G通用开穴 = Format(dtmKXDate, "yyyy年M月d日") & "(" & myclsi穴位_干支.Gstr开穴干支(int60) & "日)" & G地支_时区Time_时辰StartTime(dtm时区) & "(" & gstr时辰 & "时)开穴: " & myclsi穴位_干支.G开穴穴位(Left(myclsi穴位_干支.Gstr开穴干支(int60), 1), gstr时辰)
        End If
Exit_Here:
        Exit Function
Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "g通用开穴")
        Resume Exit_Here
    End Function

    Public Function GNow开穴() As String
        On Error GoTo Err_Renamed

        Dim intSubtra As Short
        Dim int60 As Short
        Dim strNow开穴 As String
        Dim str当天开穴 As String
        Dim strY开穴 As String
        strNow开穴 = ""
        str当天开穴 = ""
        strY开穴 = ""
        intSubtra = Val(CStr(DateDiff(DateInterval.Day, #12/11/2004#, Today)))
        int60 = intSubtra Mod 60
        If int60 < 0 Then
            int60 = 60 - Math.Abs(int60)
        End If
        ' Sets the period fields for the current time of day before they are read below.
        Call G地支_时区Time_时辰StartTime(TimeValue(Now))
        strNow开穴 = Left(myclsi穴位_干支.Gstr开穴干支(int60), 1)
        If garr时辰_int日期 = 1 Or garr时辰_int日期 = 2 Or garr时辰_int日期 = 3 Then
            ' 1124 minutes is 18:44: before it the current day's stem is used, after it the next
            ' day's, with index 59 wrapping to 0.
            If Today <= Now And Now < DateAdd(DateInterval.Minute, 1124, Today) Then
                GNow开穴 = myclsi穴位_干支.G开穴穴位(strNow开穴, gstr时辰) & "(" & strNow开穴 & "日" & gstr时辰 & "时)*"
            Else
                str当天开穴 = Left(myclsi穴位_干支.Gstr开穴干支((int60 + 1) Mod 60), 1)
                GNow开穴 = myclsi穴位_干支.G开穴穴位(str当天开穴, gstr时辰) & "(当前:" & strNow开穴 & "日 → 开穴:" & str当天开穴 & "日" & gstr时辰 & "时)*"
            End If
        ElseIf garr时辰_int日期 = 12 Or garr时辰_int日期 = 11 Or garr时辰_int日期 = 10 Then
            ' 314 minutes is 05:14; from just after midnight until then a 酉, 戌 or 亥 period takes
            ' the previous day's stem and shows both days.
            If Today < Now And Now < DateAdd(DateInterval.Minute, 314, Today) Then
                Dim int除旧开穴 As Short
                If int60 > 0 Then
                    int除旧开穴 = int60 - 1
                Else
                    int除旧开穴 = 59
                End If
                strY开穴 = Left(myclsi穴位_干支.Gstr开穴干支(int除旧开穴), 1)
                GNow开穴 = myclsi穴位_干支.G开穴穴位(strY开穴, gstr时辰) & "(当前:" & strNow开穴 & "日 → 开穴:" & strY开穴 & "日" & gstr时辰 & "时)*"
            Else
                GNow开穴 = myclsi穴位_干支.G开穴穴位(strNow开穴, gstr时辰) & "(" & strNow开穴 & "日" & gstr时辰 & "时)*"
            End If
        Else
            GNow开穴 = myclsi穴位_干支.G开穴穴位(strNow开穴, gstr时辰) & "(" & strNow开穴 & "日" & gstr时辰 & "时)*"
        End If
Exit_Here:
        Exit Function
Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "gNow开穴")
        Resume Exit_Here
    End Function

    Public Function GNow开穴背景_Color()
        Dim intColor As Integer
        On Error GoTo Err_Renamed
        Dim dblHour As Double
        ' Both times carry no date, so their OADate values are day fractions and the gap is in
        ' days; rounding to 15 digits removes float noise at slice edges.
        dblHour = System.Math.Round(TimeValue(Now).ToOADate() - mdtm_StartTime.ToOADate(), 15)
        ' A negative gap means the period began before midnight: start 23:30 (0.979167) and now
        ' 00:15 (0.010417) give -0.96875, then 0.03125, 45 minutes.
        If dblHour < 0 Then
            dblHour = 1 + dblHour
        End If
        ' 1/12 day is two hours and 1/96 day is 15 minutes, so 0.03125 (3/96) selects colour 3; a
        ' gap of zero or of two hours or more gives colour 0.
        If dblHour < 1 / 12 And dblHour > 0 Then
            For i As Short = 0 To 7
                If dblHour >= System.Math.Round(1 / 96 * i, 15) And dblHour < System.Math.Round(1 / 96 * (i + 1), 15) Then
                    intColor = marrColor(i)
                    Exit For
                End If
            Next
        Else
            intColor = marrColor(0)
        End If
        GNow开穴背景_Color = intColor
Exit_Here:
        Exit Function
Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "gNow开穴背景_Color")
        Resume Exit_Here
    End Function
    Public Function Mdtm时区(ByVal dtmDate As Date) As Date
        On Error GoTo Err_Renamed
        ' DateInterval value 8 is Minute, so the shift below is in minutes.
        Dim int设定时间 As Integer = 8
        ' Four minutes per unit below 120: RegJinDu 116 gives 16 and 125 gives -20, before the
        ' solar difference is subtracted.
        Dim intShtTime As Object = (120 - RegJinDu) * 4

        ' The added year keeps a backward shift from the 1/1/0001 base above the earliest Date;
        ' the caller adds the same year to its input so both share one base.
        Mdtm时区 = DateAdd(CType(int设定时间, DateInterval), (intShtTime - my_cls_真太阳时差.Sht真太阳时差(Dat长时间_真太阳)), DateAdd(DateInterval.Year, 1, dtmDate))
Exit_Here:
        Exit Function

Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "mdtm时区")
        Resume Exit_Here
    End Function
    Public Function G地支_时区Time_时辰StartTime(ByVal dtmTime As DateTime) As String
        On Error GoTo Err_Renamed

        Dim inti As Short
        Dim dtm_地区_时辰_Time_start, dtm_地区_时辰_Time_end, dtmStart As Date
        Dim dtmSht_时区Time As Date

        ' Reset first so a failed search returns index 0 and an empty range, while gstr时辰 and
        ' mdtm_StartTime keep their last values.
        garr时辰_int日期 = 0
        mstrPrint_dtm时区 = ""

        ' Adding a year matches Mdtm时区's base; the next two days let a time be tested against
        ' windows that the shift has pushed past midnight.
        dtmStart = DateAdd(DateInterval.Year, 1, dtmTime)
        Dim dtm明天 As Date = DateAdd(DateInterval.Day, 1, dtmStart)
        Dim dtm后天 As Date = DateAdd(DateInterval.Day, 1, dtm明天)

        ' Windows start at 1/1/0002 23:00 for 子 and step to 1/2/0002 21:00 for 亥 before the
        ' offset. Here tomorrow or the day after is tried in all twelve, then today against 子 to
        ' 寅: at offset 0, 23:30 lies past 亥's end but inside 子. Values outside 0 to 180 match
        ' nothing.
        If 101 < RegJinDu And RegJinDu <= 180 Then '后一天
            For inti = 1 To 12
                dtmSht_时区Time = DateAdd(DateInterval.Hour, (inti - 1) * 2, #11:00:00 PM#)
                dtm_地区_时辰_Time_start = Mdtm时区(dtmSht_时区Time)

                dtm_地区_时辰_Time_end = DateAdd(DateInterval.Hour, 2, dtm_地区_时辰_Time_start)

                If dtm明天 >= dtm_地区_时辰_Time_start And dtm明天 < dtm_地区_时辰_Time_end Or dtm后天 >= dtm_地区_时辰_Time_start And dtm后天 < dtm_地区_时辰_Time_end Then
                    mstrPrint_dtm时区 = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime) & "-" & FormatDateTime(dtm_地区_时辰_Time_end, DateFormat.ShortTime)
                    gstr时辰 = garr时辰.Item(inti)

                    ' The short-time text drops the date and seconds before conversion back to a
                    ' Date.
                    mdtm_StartTime = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime)
                    garr时辰_int日期 = inti
                    GoTo Return_Here
                End If
            Next
            For inti = 1 To 3
                dtmSht_时区Time = DateAdd(DateInterval.Hour, (inti - 1) * 2, #11:00:00 PM#)
                dtm_地区_时辰_Time_start = Mdtm时区(dtmSht_时区Time)

                dtm_地区_时辰_Time_end = DateAdd(DateInterval.Hour, 2, dtm_地区_时辰_Time_start)

                If dtmStart >= dtm_地区_时辰_Time_start And dtmStart < dtm_地区_时辰_Time_end Then
                    mstrPrint_dtm时区 = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime) & "-" & FormatDateTime(dtm_地区_时辰_Time_end, DateFormat.ShortTime)
                    gstr时辰 = garr时辰.Item(inti)
                    mdtm_StartTime = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime)
                    garr时辰_int日期 = inti
                    Exit For
                End If
            Next
        ElseIf 101 >= RegJinDu And RegJinDu >= 0 Then '当天跨两天
            For inti = 1 To 12
                dtmSht_时区Time = DateAdd(DateInterval.Hour, (inti - 1) * 2, #11:00:00 PM#)
                dtm_地区_时辰_Time_start = Mdtm时区(dtmSht_时区Time)

                dtm_地区_时辰_Time_end = DateAdd(DateInterval.Hour, 2, dtm_地区_时辰_Time_start)

                If dtm明天 >= dtm_地区_时辰_Time_start And dtm明天 < dtm_地区_时辰_Time_end Then
                    mstrPrint_dtm时区 = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime) & "-" & FormatDateTime(dtm_地区_时辰_Time_end, DateFormat.ShortTime)
                    gstr时辰 = garr时辰.Item(inti)

                    mdtm_StartTime = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime)
                    garr时辰_int日期 = inti
                    GoTo Return_Here
                End If
            Next
            For inti = 9 To 12
                dtmSht_时区Time = DateAdd(DateInterval.Hour, (inti - 1) * 2, #11:00:00 PM#)
                dtm_地区_时辰_Time_start = Mdtm时区(dtmSht_时区Time)

                dtm_地区_时辰_Time_end = DateAdd(DateInterval.Hour, 2, dtm_地区_时辰_Time_start)

                If dtm后天 >= dtm_地区_时辰_Time_start And dtm后天 < dtm_地区_时辰_Time_end Then
                    mstrPrint_dtm时区 = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime) & "-" & FormatDateTime(dtm_地区_时辰_Time_end, DateFormat.ShortTime)
                    gstr时辰 = garr时辰.Item(inti)

                    mdtm_StartTime = FormatDateTime(dtm_地区_时辰_Time_start, DateFormat.ShortTime)
                    garr时辰_int日期 = inti
                    Exit For
                End If
            Next
        End If

Return_Here:
        ' Returns the start-end range text, or an empty string when nothing matched.
        G地支_时区Time_时辰StartTime = mstrPrint_dtm时区

Exit_Here:
        Exit Function

Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "g地支_时区Time_时辰StartTime")
        Resume Exit_Here
    End Function
    ''' <summary>
    ''' Fills the twelve names in window order and the eight colours; without it Item fails inside
    ''' the period search.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()
        On Error GoTo Err_Renamed

        garr时辰.Add("子")
        garr时辰.Add("丑")
        garr时辰.Add("寅")
        garr时辰.Add("卯")
        garr时辰.Add("辰")
        garr时辰.Add("巳")
        garr时辰.Add("午")
        garr时辰.Add("未")
        garr时辰.Add("申")
        garr时辰.Add("酉")
        garr时辰.Add("戌")
        garr时辰.Add("亥")

        ' Index 0 is also the colour shown outside the first two hours of a period.
        marrColor(0) = QBColor(15)
        marrColor(1) = QBColor(14)
        marrColor(2) = QBColor(11)
        marrColor(3) = QBColor(10)
        marrColor(4) = QBColor(13)
        marrColor(5) = QBColor(12)
        marrColor(6) = QBColor(8)
        marrColor(7) = QBColor(9)
Exit_Here:
        Exit Sub
Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "Class_Initialize")
        Resume Exit_Here
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    ''' <summary>
    ''' 0 to 101 and above 101 up to 180 select different window searches.
    ''' </summary>
    Public Property RegJinDu() As Short
        Get
            On Error GoTo Err_Renamed
            RegJinDu = mintreg经度

Exit_Here:
            Exit Property
Err_Renamed:
            Call 错误处理.WriteErr(Err.Description & Err.Erl, "RegJinDu")
            Resume Exit_Here
        End Get
        Set(ByVal Value As Short)
            On Error GoTo Err_Renamed
            mintreg经度 = Value

Exit_Here:
            Exit Property
Err_Renamed:
            Call 错误处理.WriteErr(Err.Description & Err.Erl, "RegJinDu")
            Resume Exit_Here
        End Set
    End Property
    ''' <summary>
    ''' Passed to the solar difference lookup for every window Mdtm时区 computes.
    ''' </summary>
    Public Property Dat长时间_真太阳() As Date
        Get
            On Error GoTo Err_Renamed
            Dat长时间_真太阳 = m_dat长时间_真太阳

Exit_Here:
            Exit Property
Err_Renamed:
            Call 错误处理.WriteErr(Err.Description & Err.Erl, "dat长时间_真太阳")
            Resume Exit_Here
        End Get
        Set(ByVal Value As Date)
            On Error GoTo Err_Renamed
            m_dat长时间_真太阳 = Value

Exit_Here:
            Exit Property
Err_Renamed:
            Call 错误处理.WriteErr(Err.Description & Err.Erl, "dat长时间_真太阳")
            Resume Exit_Here
        End Set
    End Property

End Class
