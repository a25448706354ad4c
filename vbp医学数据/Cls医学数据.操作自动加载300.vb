' Looks up a diagnosis name and returns a fixed block of needling-technique instructions for it,
' using one Select Case over exact names. A name that matches no case leaves the result at its
' default of Nothing. Runtime errors jump to a handler that passes the error description to
' cls错误处理.WriteErr.
Option Strict Off
Option Explicit On
Partial Public Class Cls医学数据
	
	
	''' <summary>
	''' The argument is only read, never reassigned, even though it is passed ByRef.
	''' </summary>
	Public Function Gstr_操作自动加载(ByRef str_诊断病名 As String) As String
		On Error GoTo Gstr_操作自动加载_Err
		Select Case str_诊断病名
			' Four alternative names share one instruction text, so any of them gives the same
			' result.
			Case "面痛", "面头痛", "面颊痛", "三叉神经痛"
				Gstr_操作自动加载 = "针刺时宜先取远端穴，局部穴位在急性发作期宜轻刺。"
			Case "落枕"
                Gstr_操作自动加载 = "先刺远端落枕穴、后溪、悬钟，持续捻转，嘱患者慢慢活动颈项部，一般疼痛可立即缓解。再针局部的腧穴，可加艾灸或点刺放血。"
			Case "漏肩风"
                Gstr_操作自动加载 = "先刺远端穴位，做较长时间的手法，行针后令患者活动肩关节，肩部穴位要求有强烈的针感。"
			Case "肘劳"
                Gstr_操作自动加载 = "在局部压痛点采用多向透刺，或作多针齐刺，得气后留针。"
			Case "坐骨神经痛"
                Gstr_操作自动加载 = "以沿腰腿部足太阳、足少阳经产生向下放射感为度，不宜多次重复。"
			Case "中风"
                Gstr_操作自动加载 = "水沟以眼球湿润为佳；刺三阴交时，沿胫骨内侧缘与皮肤成45度角，使针尖刺到三阴交穴，用提插补法；刺极泉时，在原穴位置下2寸心经上取穴，避开腋毛，直刺进针，用提插泻法，以患者上肢有麻胀和抽动感为度；尺泽、委中均直刺，提插泻法使肢体有抽动感。"
			Case "面瘫"
                Gstr_操作自动加载 = "在急性期，面部穴位手法不宜过重，针刺不宜过深，肢体远端的腧穴手法宜重。"
			Case "痫病"
                Gstr_操作自动加载 = "水沟以眼球充泪为度。"
			Case "癫狂"
                Gstr_操作自动加载 = "水沟穴以眼球湿润或流泪为佳。"
			Case "郁证"
                Gstr_操作自动加载 = "水沟以眼球湿润为佳。"
			Case "呕吐"
                Gstr_操作自动加载 = "呕吐发作时，可在内关穴行强刺激并持续运针1～3分钟。"
			Case "胃痛"
                Gstr_操作自动加载 = "足三里用泻法或平补平泻，持续运针1～3分钟，直到痛止或缓解。"
			Case "腹痛"
                Gstr_操作自动加载 = "足三里持续运针1～3分钟，直到痛止或缓解。"
			Case "痢疾"
				Gstr_操作自动加载 = "急性者每日治疗1～2次，每次留针30分中."
			Case "阳痿"
                Gstr_操作自动加载 = "关元等腹部穴针尖略向下斜刺，使针感向前阴放散。"
			Case "癃闭"
                Gstr_操作自动加载 = "秩边用芒针直刺2.5～3寸，以针感向会阴部放射为度。针刺中极等下腹部穴位之前，应先叩诊，检查膀胱的膨胀程度，以便决定针刺的方向、角度和深浅，不能直刺者，则向下斜刺或透刺，使针感能到达会阴并引起小腹收缩、抽动为好，每日1～3次"
			Case "消渴"
                Gstr_操作自动加载 = "注意严格消毒，防止感染。"
			Case "胎位不正"
                Gstr_操作自动加载 = "操作时须解松腰带，坐在靠背椅上或仰卧床上，也有采用针刺或电针者，但多数用灸法。"
			Case "蛇串疮"
                Gstr_操作自动加载 = "疱疹局部阿是穴用围针法，是在疱疹带的头、尾各刺一针，两旁则根据疱疹带的大小选取1～3点，向疱疹带中央沿皮平刺。或用三棱针点刺疱疹及周围，拔火罐，令每罐出血3～5ml。"
			Case "乳痈"
                Gstr_操作自动加载 = "期门、肩井不得针刺过深，以免伤及肝、肺等脏器。"
			' The full string, including the parenthesised suffix, must be passed for this case to
			' match.
			Case "腱鞘囊肿(中)"
                Gstr_操作自动加载 = "囊肿局部常规消毒，用较粗的毫针在囊肿的正中和四周各刺人1针，以刺破对侧的囊壁为度，留针20～30分钟。，出针时尽量摇大针孔，每日1次。"
		End Select

		
		
		' This exit keeps the normal path from falling into the error handler below.
		Exit Function
Gstr_操作自动加载_Err: 
        ' After logging, the function returns whatever value was assigned before the error, if
        ' any.
        cls错误处理.WriteErr(Err.Description, "医学数据300：gstr_操作自动加载")
	End Function
	
End Class
