' Returns one fixed list of functional-exercise names as a single comma-separated string, logging
' any runtime error instead of raising it.
Partial Public Class Cls医学数据

    Public Function GstrName_功能锻炼() As String


        On Error GoTo Err_Handle

        ' Each comma-separated entry is "region*exercise", for example "颈*与项争力", with region 颈.
        ' There is no trailing comma.
        GstrName_功能锻炼 = "颈*与项争力,颈*往后观瞧,颈*回头望月,颈*前伸探海,颈*颈项侧弯,颈*颈椎环转," & _
                            "肩臂*上提下按,肩臂*按胸摇肩,肩臂*左右开弓,肩臂*双臂旋转,肩臂*大鹏展翅," & _
                            "肩臂*耸肩环绕,肩臂*双手托天,肩臂*双手举鼎,肩臂*弯肱拔刀,肩臂*单臂摘果," & _
                            "肩臂*蝎子爬墙,肩臂*手拉滑车,肩臂*背手抬拉,肩臂*内收搭肩,肩臂*轮转辘轳," & _
                            "肩臂*环绕练习,肩臂*前后摆动,肩臂*弯腰划圈,肩臂*左右甩手,肩臂*屈肘挎篮," & _
                            "肩臂*旋肘拗腕,腕*抓空增力,腕*拧拳反掌,腕*上翘下钩,腕*青龙摆尾,腰背*按摩腰眼," & _
                            "腰背*风摆荷叶,腰背*转腰推碑,腰背*弓步插掌,腰背*双手攀足,腰背*前俯分掌," & _
                            "腰背*拧腰后举,腰背*云手转体,腰背*仰卧架桥,腰背*俯卧背伸,腰背*摇椅活动," & _
                            "腿*左右下伏,腿*半蹲转膝,腿*屈膝下蹲,腿*四面摆踢,腿*虚实换步,腿*仰卧举腿," & _
                            "腿*侧卧外摆,腿*蹬空增力,腿*蹬车活动,腿*搓滚舒筋"

' Keeps the normal path from falling into the handler.
Exit Function
Err_Handle:
    ' After logging, the function returns Nothing, the String default.
    cls错误处理.WriteErr(Err.Description, "医学数据300：gstrName_功能锻炼")

End Function
End Class
