' Looks up a fixed patient-advice text from a diagnosis name and a version code and returns it as
' a string indented with leading spaces. Version "100" and version "300" each have their own
' table, and a match in either returns at once. Any call that finds nothing there falls through to
' a small table shared by every version, and a diagnosis absent from all tables yields an empty
' string. Runtime errors are passed to WriteErr and never reach the caller.
Option Strict Off
Option Explicit On

Partial Public Class Cls医学数据

    ''' <summary>
    ''' The whole diagnosis string is compared with each Case, so a name with extra characters, such
    ''' as a trailing space or a longer phrase, matches nothing and falls through to the shared
    ''' table.
    ''' </summary>
    Function Gstr_医嘱自动加载(ByVal str_病名诊断 As String, ByVal str_版本 As String) As String
        ' Any runtime error jumps to the handler at the end, which logs it and leaves through the
        ' exit label instead of raising it to the caller.
        On Error GoTo gstr_医嘱自动加载_Error

        ' Holds the chosen text; the later "<> """ checks use its value to tell whether a version
        ' table matched.
        Dim gstr_医嘱 As String

        '根据病名分类 产生相应的护理 治疗 指导等
        gstr_医嘱 = ""

        ' Only the exact codes "100" and "300" choose a table; any other code, for example "200"
        ' or an empty string, skips both and reaches only the shared table.
        If str_版本 = "100" Then

            ' Every text in this table starts with Space(4), so "牙痛" under version "100" returns
            ' four spaces followed by its single sentence.
            Select Case str_病名诊断

                Case "中风"
                    gstr_医嘱 = Space(4) & "注意饮食起居，并推拿风市、足三里等穴，作为预防措施。进行瘫痪肢体的功能锻炼，并可配合推拿。"
                Case "眩晕"
                    gstr_医嘱 = Space(4) & "平时宜保持安静，避免噪音，痰湿重者，应少食或忌食肥腻生痰之品。"
                Case "面瘫"
                    gstr_医嘱 = Space(4) & "治疗期间避免风攻受寒，面部可作按摩和热敷。防止眼部感染，可用眼罩和眼药水点眼每日2～3 次。"
                Case "痹证"
                    gstr_医嘱 = Space(4) & "平时注意保暖，避免风冷侵袭。"
                Case "漏肩风"
                    gstr_医嘱 = Space(4) & "肩关节疼痛轻缓，肿胀消失，应坚持关节功能锻炼。"
                Case "坐骨神经痛"
                    gstr_医嘱 = Space(4) & "急性期应卧床休息，椎间盘突出者须卧硬板床。平时注意保暖。劳动时须采取正确姿势。腰部宜束阔腰带。"
                Case "腰痛"
                    gstr_医嘱 = Space(4) & "平时常用两手掌根揉擦腰部，早晚一次，可减轻腰痛和防止腰痛发作。"
                Case "癫狂"
                    gstr_医嘱 = Space(4) & "对病员应加强护理，家属须极积配合。"
                Case "不寐"
                    gstr_医嘱 = Space(4) & "治疗时间以下午为宜。解除烦恼，合理安排生活，坚持体育锻炼，开展正常文娱活动。"
                Case "脏躁"
                    gstr_医嘱 = Space(4) & "重视思想开导，树立战胜疾病的坚强信心。"
                Case "疟疾"
                    gstr_医嘱 = Space(4) & "，据临床观察，在疟疾发作时针刺同样有效治疗时间在发作前2～3小时为宜。"
                Case "咳嗽"
                    gstr_医嘱 = Space(4) & "平时注意保暖，慎避风冷。嗜烟、酒者须戒绝。"
                Case "哮喘"
                    gstr_医嘱 = Space(4) & "气候转变应注意保暖。属过敏体质，须避免接触致敏原和进食过敏食物。"
                Case "肺痨"
                    gstr_医嘱 = Space(4) & "合理营养，忌食辛辣和烟酒等刺激物。病人的痰液、餐具等应进行消毒，以防止传染。"
                Case "呕吐"
                    gstr_医嘱 = Space(4) & "平时饮食适度，忌暴饮暴食，厚味生冷以及酸辣等物，以免戕害胃气。"
                Case "胃痛"
                    gstr_医嘱 = Space(4) & "饮食宜规律，忌食刺激性食物。"
                Case "泄泻"
                    gstr_医嘱 = Space(4) & "急性泄泻治疗期间须控制饮食。平时注意饮食卫生。"
                Case "痢疾"
                    gstr_医嘱 = Space(4) & "发病期间须控制饮食或禁食，并实行床边隔离。注意饮食卫生，不吃不洁或变质的食物。"
                Case "脚气"
                    gstr_医嘱 = Space(4) & "平时宜进食赤豆、米仁、花生、红枣之类食物，以调理脾胃。"
                Case "便秘"
                    gstr_医嘱 = Space(4) & "平时应坚持体育锻炼和多食蔬菜，逐步养成定时排便习惯。"
                Case "水肿"
                    gstr_医嘱 = Space(4) & "水肿期应卧床休息，保暖，防止受凉引起感冒。饮食宜忌盐，少喝水。水肿消退后，可进低盐饮食。"
                Case "阳萎"
                    gstr_医嘱 = Space(4) & "治疗期间应停止房事。"
                Case "月经不调"
                    gstr_医嘱 = Space(4) & "注意经期卫生，忌食生冷或刺激性物品，避免精神刺激，减轻体力劳动。本病—般多在经前3～5天开始针治，连续3～5次，至下次月经来潮前再针。"
                Case "痛经"
                    gstr_医嘱 = Space(4) & "注意经期卫生，避免精神刺激，防止受凉和过食生冷。"
                Case "带下"
                    gstr_医嘱 = Space(4) & "注意卫生，保持外阴部清洁。"
                Case "乳少"
                    gstr_医嘱 = Space(4) & "同时宜补充营养，多饮汤类，并纠正哺乳方法。"
                Case "阴挺"
                    gstr_医嘱 = Space(4) & "治疗期间不宜参加重体力劳动，并嘱患者作提肛肌运动锻炼。"
                Case "遗尿"
                    gstr_医嘱 = Space(4) & "治疗期间家属应密切配合，如晚上控制患儿饮水，定时叫醒患儿小便，使其逐渐养成自觉起床排尿的习惯，并积极鼓励患儿消除自卑、怕羞心理，树立战胜疾病的信心。"
                Case "疳疾"
                    gstr_医嘱 = Space(4) & "饮食须定时定量，不宜过饥过饱或过食香甜油腻。"
                Case "风疹"
                    gstr_医嘱 = Space(4) & "凡属过敏体质，忌食鱼腥等发物。便秘者宜保持大便通畅。"
                Case "疔疮"
                    gstr_医嘱 = Space(4) & "治疗时忌食鱼腥、虾、蟹等发物。"
                Case "痄腮"
                    gstr_医嘱 = Space(4) & "患者自起病至腮肿完全消退时止须进行隔离。"
                Case "乳痈"
                    gstr_医嘱 = Space(4) & "哺乳前后须洗涤乳头，保持清洁。初起可作热敷和配合推拿以加强疗效。"
                Case "痔疮"
                    gstr_医嘱 = Space(4) & "平时少食辛辣等刺激性食物。保持大便通畅。"
                Case "落枕"
                    gstr_医嘱 = Space(4) & "睡眠时枕头高低须适度，避免受冷。"
                Case "肘劳"
                    gstr_医嘱 = Space(4) & "治疗期间，尽量减少肘部活动，勿提重物。"
                Case "丹毒"
                    gstr_医嘱 = Space(4) & "平时注意保护皮肤，避免皮肤破损。"
                Case "麦粒肿"
                    gstr_医嘱 = Space(4) & "本病初起至化脓切忌挤压，以免细菌挤入血流，造成严重后果。"
                Case "聤耳"
                    gstr_医嘱 = Space(4) & "避免水液灌耳，擤鼻时，两鼻翼交替压紧。"
                Case "牙痛"
                    gstr_医嘱 = Space(4) & "平时注意口腔卫生。"
                Case "咽喉肿痛"
                    gstr_医嘱 = Space(4) & "不宜吸烟、饮酒以及进食酸辣等刺激性食物。"
                Case "近视"
                    gstr_医嘱 = Space(4) & "注意用眼卫生。"
            End Select

            ' A match returns immediately so the shared table cannot overwrite it; with no match,
            ' for example "痛风" under "100", control drops to the shared table.
            If gstr_医嘱 <> "" Then
                Gstr_医嘱自动加载 = gstr_医嘱
                Exit Function
            End If
        ElseIf str_版本 = "300" Then

            ' Several Case lines list synonyms that share one text, so "五十肩", "肩凝证" and "冻结肩"
            ' return the same advice as "漏肩风". This table also holds names missing from the "100"
            ' table, so "头痛" gives advice under "300" but an empty string under "100".
            Select Case str_病名诊断

                Case "头痛"
                    gstr_医嘱 = Space(4) & "头痛急性发作期，适应当休息，不宜食用煎烤辛辣的厚味食物，以防生热助火，有碍治疗，同时限制烟酒。若患者精神紧张，情绪波动，可疏导劝慰以稳定情绪，在头痛缓解后应当注意情志、饮食及寒湿等方面的调护，以防复发。"
                Case "落枕"
                    gstr_医嘱 = Space(4) & "配合热敷。经常发生落枕的患者，睡卧时垫枕高低要适当，并注意颈项部的保暖。加强体育锻炼，尤其做颈保健操。"
                Case "漏肩风", "五十肩", "肩凝证", "冻结肩"
                    gstr_医嘱 = Space(4) & "肩关节疼痛轻缓，肿胀消失，应坚持关节功能锻炼。"
                Case "肘劳"
                    gstr_医嘱 = Space(4) & "治疗期间，尽量减少肘部活动，勿提重物。"
                Case "腰痛", "腰脊痛"
                    gstr_医嘱 = Space(4) & "平时常用两手掌根揉擦腰部，早晚一次，可减轻腰痛和防止腰痛发作。"
                Case "坐骨神经痛"
                    gstr_医嘱 = Space(4) & "急性期应卧床休息，椎间盘突出者须卧硬板床。平时注意保暖。劳动时须采取正确姿势。腰部宜束阔腰带。"
                Case "痹证"
                    gstr_医嘱 = Space(4) & "平时注意保暖，避免风冷侵袭。"
                Case "中风"
                    ' The line continuation joins two literals into one string, so the caller
                    ' receives both parts as a single paragraph with one four-space indent.
                    gstr_医嘱 = Space(4) & "凡年高形盛气虚，或肝阳亢逆，自觉头晕、指麻等先兆者，须注意饮食起居，并针灸风市、足三里等穴，作为预防措施。在病情稳定后，积极进行功能锻炼，以促进肢体功能的早日恢复。" & _
                        "在饮食方面应注意忌食肥甘厚味、高脂肪食物，应忌烟忌酒，在生活方面应注意生活要有规律。"
                Case "眩晕"
                    gstr_医嘱 = Space(4) & "患者应注意劳逸结合，且要保证足够的睡眠时间。保持心情舒畅、乐观，避免噪音，防止七情内伤。"
                Case "高血压"
                    gstr_医嘱 = Space(4) & "合理安排生活，注意劳逸结合，积极参加体力劳动和文体活动。定期检查，系统治疗。生活中应保持乐观态度，忌烟忌酒。"
                Case "面瘫"
                    gstr_医嘱 = Space(4) & "治疗期间避免风攻受寒，面部可作按摩和热敷。因眼睑闭合不全外出时应戴口罩、眼罩防护，灰尘容易侵入，睡时戴眼罩，每日点眼药水2～3次，以防感染。注意少言笑。"
                Case "癫狂"
                    gstr_医嘱 = Space(4) & "对病员应加强护理，家属须极积配合。"
                Case "不寐", "失眠", "不得卧"
                    gstr_医嘱 = Space(4) & "治疗时间以下午为宜。注意精神调摄，做到喜怒有节，解除忧思焦虑，保持精神舒畅。睡眠环境宜安静，睡前避免饮用浓茶、咖啡及过度兴奋。注意作息有序，合理安排生活，坚持体育锻炼，开展正常文娱活动。"
                Case "脏躁"
                    gstr_医嘱 = Space(4) & "重视思想开导，树立战胜疾病的坚强信心。"
                Case "心悸", "怔忡"
                    gstr_医嘱 = Space(4) & "注意情志方面的调养。"
                Case "疟疾"
                    gstr_医嘱 = Space(4) & "在疟疾发作时针刺同样有效，但治疗时间在发作前2～3小时为宜。"
                Case "感冒", "伤风", "时行感冒"
                    gstr_医嘱 = Space(4) & "注意休息，多饮开水，对疾病的恢复有益。要避风寒，注意保暖。平时要加强体育锻炼，增强体质。"
                Case "咳嗽"
                    gstr_医嘱 = Space(4) & "应注意休息，加强锻炼，增强耐寒能力以预防上呼吸道感染。平时注意保暖，慎避风冷。注意改善环境卫生，减少空气污染，嗜烟、酒者须戒绝。"
                Case "哮喘"
                    gstr_医嘱 = Space(4) & "气候转变应注意保暖。属过敏体质，须避免接触致敏原和进食过敏食物。"
                Case "肺痨"
                    gstr_医嘱 = Space(4) & "合理营养，忌食辛辣和烟酒等刺激物。病人的痰液、餐具等应进行消毒，以防止传染。"
                Case "呕吐"
                    gstr_医嘱 = Space(4) & "平时饮食适度，忌暴饮暴食，厚味生冷以及酸辣等物，以免戕害胃气。"
                Case "胃痛"
                    gstr_医嘱 = Space(4) & "饮食宜规律。注意饮食调养，慎食辛辣、少食寒凉之物，戒烟戒酒。注意情志的调养。注意适当参加体育锻炼，增强体质。"
                Case "腹痛"
                    gstr_医嘱 = Space(4) & "注意饮食卫生，定时、定质、定量勿暴饮暴食，勿过食生冷寒凉食品。注意腹部保暖，勿受寒凉。"
                Case "泄泻"
                    gstr_医嘱 = Space(4) & "急性泄泻治疗期间须控制饮食。平时要养成良好的饮食习惯，不饮生水，不食生冷瓜果。居处冷暖适宜，并可结合食疗健脾益胃。对急性泄泻患者嘱其每次大便后用软纸轻轻擦拭肛门并用温水清洗，以免肛门发生感染，黏膜溃破。泄泻痊愈后还应注意饮食调养、精神调养、体育锻炼，防止复发。"
                Case "痢疾"
                    gstr_医嘱 = Space(4) & "发病期间须控制饮食或禁食，并实行床边隔离。注意饮食卫生，不吃不洁或变质的食物。"
                Case "脚气"
                    gstr_医嘱 = Space(4) & "平时宜进食赤豆、米仁、花生、红枣之类食物，以调理脾胃。"
                Case "便秘"
                    gstr_医嘱 = Space(4) & "饮食不可过于细腻，应多进食粗粮，如玉米、糙米、红薯等；多食蔬菜、水果，以促进胃肠蠕动。保持精神愉快，心情舒畅。保证适度的运动，如慢跑、散步跳绳等健身运动；同时要加强腹肌的锻炼，以助排便。养成定时排便的习惯，不要长期服用泻药。对于便意急迫且努挣不下的患者，应以甘油注入肛门内，以免局部损伤；对十数天未排便，且年老体弱者，应予灌肠，以助排便。"
                Case "癃闭"
                    ' This entry is built with Space(8), so its text starts with eight spaces
                    ' rather than the four used by the other entries.
                    gstr_医嘱 = Space(8) & "宜保持镇静，配合医生手法治疗。应戒烟酒，少食辛辣刺激之品。节制房事。"
                Case "阳萎"
                    gstr_医嘱 = Space(4) & "治疗期间应停止房事。"
                Case "水肿"
                    gstr_医嘱 = Space(4) & "水肿期应卧床休息，保暖，防止受凉引起感冒。饮食宜忌盐，少喝水。水肿消退后，可进低盐饮食。"
                Case "月经不调"
                    gstr_医嘱 = Space(4) & "注意调节饮食，避免暴饮暴食，或过食肥甘厚味、生冷寒凉、辛辣等刺激性物品。注意气候环境变化，不要着凉或过热。注意经期卫生。保持心情舒畅，避免情志过极、扰及冲任而发本病。注意休息，不宜过度疲劳或剧烈运动。避免房劳过度，注意避孕，以免流产损伤冲任及肾气。本病—般多在经前3～5天开始针治，连续3～5次，至下次月经来潮前再针。"
                Case "痛经"
                    gstr_医嘱 = Space(4) & "平素保持心情愉快，消除经前恐惧心理。经期、产后注意保持外阴清洁，忌劳累、生冷，勿涉水冒雨等，以防外邪侵袭。节制房事，搞好计划生育，防止房劳多产，损伤肝肾。"
                Case "带下"
                    gstr_医嘱 = Space(4) & "注意卫生，保持外阴部清洁。"
                Case "缺乳", "乳少"
                    gstr_医嘱 = Space(4) & "同时宜补充营养，多饮汤类，并纠正哺乳方法。"
                Case "阴挺"
                    gstr_医嘱 = Space(4) & "治疗期间不宜参加重体力劳动，并嘱患者作提肛肌运动锻炼。"
                Case "遗尿"
                    gstr_医嘱 = Space(4) & "治疗期间家属应密切配合，如晚上控制患儿饮水，定时叫醒患儿小便，使其逐渐养成自觉起床排尿的习惯，并积极鼓励患儿消除自卑、怕羞心理，树立战胜疾病的信心。"
                Case "疳疾"
                    gstr_医嘱 = Space(4) & "注意调养，在喂养方面应定时、定质、定量，在增加辅食时应注意遵循先稀后干、先素后荤、先少后多、先软后硬的原则。不宜过饥过饱或过食香甜油腻。应尽量采用母乳喂养，不要过早断乳，断乳后给予易消化、有营养的食物。注意营养搭配。经常带儿童到户外呼吸新鲜空气，多晒太阳，增强体质。"
                Case "瘾疹", "风疹"
                    gstr_医嘱 = Space(4) & "凡属过敏体质，忌食鱼腥等发物。便秘者宜保持大便通畅。"
                Case "疔疮"
                    gstr_医嘱 = Space(4) & "治疗时忌食鱼腥、虾、蟹等发物。"
                Case "痄腮", "蛤蟆瘟"
                    gstr_医嘱 = Space(4) & "患者自起病至腮肿完全消退时止须进行隔离。"
                Case "乳痈"
                    gstr_医嘱 = Space(4) & "做好妊娠期的乳头保健工作，如经常用温水、肥皂水清洁乳头，保持乳头清洁。养成良好哺乳习惯，定时哺乳，防止乳汁潴留，不让婴儿口含乳头睡眠。及时医治乳头破损，待伤口愈合后再行哺乳。初起可作热敷和配合推拿以加强疗效。若已化脓者须作外科治疗。"
                Case "痔疮"
                    gstr_医嘱 = Space(4) & "平时少食辛辣等刺激性食物。保持大便通畅。"
                Case "丹毒"
                    gstr_医嘱 = Space(4) & "平时注意保护皮肤，避免皮肤破损。"
                Case "麦粒肿", "针眼", "眼丹"
                    gstr_医嘱 = Space(4) & "本病初起至化脓切忌挤压，以免细菌挤入血流，造成严重后果。"
                Case "聤耳"
                    gstr_医嘱 = Space(4) & "避免水液灌耳，擤鼻时，两鼻翼交替压紧。"
                Case "牙痛"
                    gstr_医嘱 = Space(4) & "平时注意口腔卫生。"
                Case "咽喉肿痛"
                    gstr_医嘱 = Space(4) & "不宜吸烟、饮酒以及进食酸辣等刺激性食物。减少或避免过度的发音、讲话等。注意休息，坚持锻炼，增强体质。保持室内空气流通，冷暖适中，预防感冒。注意口腔卫生，养成经常漱口的好习惯。"
                Case "近视"
                    gstr_医嘱 = Space(4) & "嘱患者坚持做眼保健操，并保持良好的用眼卫生习惯，尽可能不看电视、小说。切不可在暗淡的光线下或连续较长时间看书学习，以免眼肌过度疲劳影响疗效。"
                Case "肌性斜颈"
                    gstr_医嘱 = Space(4) & "本病宜早发现早治疗。平时要注意纠正患儿头的姿势，使其头向健侧侧屈，面向患侧旋转。如治疗及时，可在出生后半年内恢复。"
                Case "心绞痛"
                    gstr_医嘱 = Space(4) & "注意情志方面的调养。注意生活规律和饮食习惯，避免剧烈运动。定期检查心脏，注意心脏的养护。"
                Case "发热"
                    gstr_医嘱 = Space(4) & "多做室外运动，加强体育锻炼，增强体质。室内温度要适宜，随气温变化而增减衣服。因外感而致发热时要注意休息，出汗多时要多喝水，应暂时减少蛋白质的摄人量。体温较高时应配合物理降温。"
            End Select

            ' Same early return as for version "100": a match here is final, and a miss falls
            ' through to the shared table.
            If gstr_医嘱 <> "" Then
                Gstr_医嘱自动加载 = gstr_医嘱
                Exit Function
            End If
        End If

        ' Reached for any version code whenever the chosen table gave nothing. Neither version
        ' table contains "痛风", so that diagnosis gets this text under "100", "300" or any other
        ' code.
        Select Case str_病名诊断

            Case "痛风"
                ' The ten numbered items are part of one literal, so the caller receives them as a
                ' single line with no line breaks between them.
                gstr_医嘱 = Space(4) & "①限酒；②减少高嘌呤食物摄入；③防止剧烈运动或突然受凉；④减少富含果糖饮料摄入；⑤大量饮水（每日2000ml以上）；⑥控制体重；⑦增加新鲜蔬菜摄入；⑧规律饮食或作息；⑨规律运动；⑩禁烟。"
        End Select

        ' Returns the shared-table text, or the empty string when the diagnosis appears in no
        ' table; callers can test for "" to detect an unknown diagnosis.
        Gstr_医嘱自动加载 = gstr_医嘱

' This label keeps the normal path from running into the error handler, and the handler's Resume
' returns here.
gstr_医嘱自动加载_Exit:
        Exit Function

gstr_医嘱自动加载_Error:

        ' The location label passed to WriteErr is the same fixed text for every version code, so
        ' the log entry does not show which table was being searched.
        Call WriteErr(Err.Description, "医学数据100：gstr_医嘱自动加载")
        ' Resume clears the error and leaves through the exit label, so no exception reaches the
        ' caller. The caller then gets whatever had already been assigned to the function name, or
        ' the function's default value if no assignment was reached.
        Resume gstr_医嘱自动加载_Exit

    End Function

End Class
