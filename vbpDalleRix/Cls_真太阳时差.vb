Public Class Cls_真太阳时差

    ''' <summary>
    ''' 真太阳时差 (equation of time: apparent minus mean solar time) for the date, in whole minutes.
    ''' About +16 in early November and about -14 in mid-February.
    ''' </summary>
    Public Function Sht真太阳时差(ByVal dtmDate As Date) As Short
        On Error GoTo Err_Renamed
        Dim dblG As Double
        ' Day angle of the year; the Fourier series of the equation of time in minutes.
        dblG = 2 * Math.PI * (dtmDate.DayOfYear - 1) / 365
        Sht真太阳时差 = CShort(Math.Round(229.18 * (0.000075 + 0.001868 * Math.Cos(dblG) - 0.032077 * Math.Sin(dblG) - 0.014615 * Math.Cos(2 * dblG) - 0.040849 * Math.Sin(2 * dblG))))
Exit_Here:
        Exit Function
Err_Renamed:
        Call 错误处理.WriteErr(Err.Description & Err.Erl, "Sht真太阳时差")
        Resume Exit_Here
    End Function

End Class
