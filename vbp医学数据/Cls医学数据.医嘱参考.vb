' Maps a diagnosis name and a table-version code to a block of preformatted advice text for that
' diagnosis, returned as one string. The one function first looks in a table chosen by the version
' ("100" or "300"). Only if that yields nothing does it fall through to a shared table of further
' diagnoses that any version reaches. No state is kept between calls; each call builds its text
' from string literals. An empty string means no entry matched, and runtime errors go to
' cls错误处理.WriteErr.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Cls医学数据

    ''' <summary>
    ''' Returns the advice text for str_诊断病名 under table version str_版本. The text has one or more
    ''' lines joined by vbNewLine, with no trailing newline. Each line starts with its own run of
    ''' spaces, which is part of the returned content. The result is "" when neither the version
    ''' table nor the shared table has the name.
    ''' </summary>
    Public Function Gstr_医嘱参考(ByVal str_诊断病名 As String, ByVal str_版本 As String) As String
        ' Any runtime error jumps to Err_Renamed. That path never assigns the function name, so
        ' the caller gets the String default (Nothing) rather than "".
        On Error GoTo Err_Renamed

        ' mstr works as both the result being built and the found flag. It stays "" until some
        ' Case assigns it, and the checks after each Select test exactly that.
        Dim mstr As String
        mstr = ""
        ' The version must equal "100" exactly; "300" is tested next. Any other value, such as
        ' "200", "" or " 100", skips both version tables and goes straight to the shared table. A
        ' Nothing argument compares like "" under Visual Basic string comparison, so it also lands
        ' there.
        If str_版本 = "100" Then
            ' Matching is an exact comparison on the whole name, and this table has no alias
            ' lists. For example, ("失眠", "100") matches nothing here and nothing in the shared
            ' table, so the call returns "". Under "300" the same name is listed with "不寐" and
            ' returns that text.
            Select Case str_诊断病名
                Case "中风"
                    ' Entries are built the same way throughout: each numbered item is prefixed
                    ' with Space(n) and the items are concatenated with vbNewLine. This entry
                    ' therefore returns three lines, each indented four spaces.
                    mstr = Space(4) & "1，凡年高形盛气虚，或肝阳亢逆，自觉头晕、指麻等先兆者，须注意饮食起居，并针灸风市、足三里等穴，作为预防措施。" & vbNewLine & Space(4) & "2，指导病者进行瘫痪肢体的功能锻炼，并可配合推拿、理疗。" & vbNewLine & Space(4) & "3.中风急性期可采取综合治疗措施。"
                Case "眩晕"
                    mstr = Space(4) & "1.内耳性眩晕发作期间应少饮水，进淡食。如属眩晕综合征应首先治疗原发病。" & vbNewLine & Space(2) & "2，眩晕患者平时宜保持安静，避免噪音，痰湿重者，应少食或忌食肥腻生痰之品。"
                Case "头痛"
                    mstr = Space(4) & "针灸治疗头痛，近期或远期均具有一定效果。如治疗多次无效，或头痛持续而又逐步加重者，须查明原因，治疗其原发病。"
                Case "三叉神经痛"
                    mstr = Space(4) & "针刺治疗三叉神经痛具有止痛效果。对继发性三叉神经痛、三叉神经麻痹须查明原因，采取适当措施。"
                Case "面瘫"
                    mstr = Space(4) & "1.面神经麻痹有周围性和中枢性二种，应注意鉴别。" & vbNewLine & Space(4) & "2.本病初起时针刺不宜过强。" & vbNewLine & Space(4) & "3，治疗期间避免风攻受寒，面部可作按摩和热敷。" & vbNewLine & Space(4) & "4，防止眼部感染，可用眼罩和眼药水点眼每日2～3次。"
                Case "痹证"
                    mstr = Space(4) & "针灸治疗痹证有较好效果，但类风湿性关节炎病情缠绵反复，非一时能获效。还须与骨结核、骨肿瘤鉴别，以免延误病机。" & vbNewLine & Space(4) & "3.平时注意保暖，避免风冷侵袭。"
                Case "漏肩风"
                    mstr = Space(4) & "1.本病治疗时，应排除肩关节结核、肿瘤等肩部疾病。" & vbNewLine & Space(4) & "2.肩关节疼痛轻缓，肿胀消失，应坚持关节功能锻炼，由医者指导锻炼方法。"
                Case "坐骨神经痛"
                    ' The first line here starts with eight spaces and later lines with four.
                    ' Indent widths differ from entry to entry (2, 4, 6 or 8) and are returned
                    ' unchanged, so any display that aligns on them receives them as written.
                    mstr = Space(8) & "1.坐骨神经痛如由肿瘤、结核等原因引起的，应治疗其原发病，腰椎间盘突出引起的可配合牵引或推拿治疗。" & vbNewLine & Space(4) & "2.急性期应卧床休息，椎间盘突出者须卧硬板床。" & vbNewLine & Space(4) & "3.平时注意保暖。劳动时须采取正确姿势。平时腰部宜束阔腰带。"
                Case "腰痛"
                    mstr = Space(4) & "1.针灸治疗腰痛，有较好的效果。但因脊椎结核、肿瘤等引起的腰痛，不属针灸治疗范围。" & vbNewLine & Space(4) & "2.平时常用两手掌根揉擦腰部，早晚一次，可减轻腰痛和防止腰痛发作。"
                Case "胁痛"
                    ' This entry is a single unnumbered line indented six spaces. One-paragraph
                    ' entries carry no number prefix.
                    mstr = Space(6) & "针刺治疗胁痛效果较好，治疗同时须进行有关检查，必要时可采取病因治疗。"
                Case "痿证"
                    mstr = Space(4) & "1.本证疗程较长，需耐心施治，针灸对痿证中的某些病患可有不同程度的效果。" & vbNewLine & Space(4) & "2.为明确其病灶所在和发病原因等，应进行必要的检查。" & vbNewLine & Space(4) & "3，治疗措施方面，还可考虑药物和推拿、理疗等方法，以提高疗效。" & vbNewLine & Space(4) & "4.在医生指导下，进行适量的针对性的功能锻炼，具有重要的意义。"
                Case "痫证"
                    mstr = Space(4) & "1.针灸治疗癫痫能改善症状，可作为辅助治疗。" & vbNewLine & Space(4) & "2.届继发性癫痫须详细询问病史，专科检查，明确诊断，治疗其原发病。"
                Case "癫狂"
                    mstr = Space(4) & "1.本病治疗过程中，对病员应加强护理，家属须极积配合。" & vbNewLine & Space(2) & "2，针灸对本病具有一定疗效，如配合思想工作，则效果更好。"
                Case "不寐"
                    mstr = Space(4) & "1，针灸对失眠症效果良好，治疗时间以下午为宜。" & vbNewLine & Space(4) & "2，由其他疾病引起失眠者，应同时治疗原发病。" & vbNewLine & Space(4) & "3，帮助病员解除烦恼，合理安排生活，坚持体育锻炼，开展正常文娱活动。"
                Case "脏躁"
                    mstr = Space(4) & "1.本病临床症状复杂多变，每与某些实质性病变混淆，因此须注意鉴别。" & vbNewLine & Space(4) & "2.针灸治疗同时，重视思想开导，帮助树立战胜疾病的坚强信心。"
                Case "疟疾"
                    mstr = Space(4) & "1.针灸治疗疟疾以间日疟效果较好。恶性疟宜配合药物治疗。" & vbNewLine & Space(4) & "2.一般认为治疗时间在发作前2～3小时为宜，据临床观察，在疟疾发作时针刺同样有效。"
                Case "感冒"
                    ' Both numbered points sit on one line, because no vbNewLine separates them in
                    ' this literal.
                    mstr = Space(4) & "1.感冒与某些传染病早期症状相似，应加以鉴别。2，本病流行期，针刺足三里(双)，每日一次，连续2天，有预防作用。"
                Case "咳嗽"
                    mstr = Space(4) & "1.咳嗽可见于多种呼吸系统疾病，因此，必须明确诊断，以便对其中户某些病，配合药物治疗。" & vbNewLine & Space(4) & "2.平时注意保暖，慎避风冷。嗜烟、酒者须戒绝。"
                Case "哮喘"
                    mstr = Space(4) & "1.哮喘可见于多种疾病，发作缓解后，应积极治疗其原发病。" & vbNewLine & Space(4) & "2.发作严重或哮喘持续状态，应配合药物治疗。3.气候转变应注意保暖。属过敏体质，须避免接触致敏原和进食过敏食物。"
                Case "肺痨"
                    mstr = Space(4) & "1.本病应给予合理营养，忌食辛辣和烟酒等刺激物。" & vbNewLine & Space(4) & "2.病人的痰液、餐具等应进行消毒，以防止传染。" & vbNewLine & Space(4) & "3，针灸治疗同时，结合中草药和抗痨药物同用，可加强疗效。"
                Case "呕吐"
                    mstr = Space(4) & "1.针灸治疗呕吐效果良好，因妊娠或药物反应引起的呕吐，亦可参照上述治法。" & vbNewLine & Space(4) & "2，平时饮食适度，忌暴饮暴食，厚味生冷以及酸辣等物，以免戕害胃气。"
                Case "胃痛"
                    mstr = Space(4) & "1.胃痛证候有时可与肝胆疾患及胰腺炎相似，须注意鉴别。" & vbNewLine & Space(4) & "2.溃疡病出血、穿孔等重症，应及时采取措施或外科治疗。" & vbNewLine & Space(4) & "3.饮食宜规律，忌食刺激性食物。"
                Case "腹痛"
                    mstr = Space(4) & "针灸治疗腹痛效果较好。如属急腹症在针灸治疗同时，应严密观察。凡适应手术的急腹症，须立即转科作出相应措施。"
                Case "黄疸"
                    mstr = Space(4) & "针灸治疗急性黄疸型肝炎效果较好，在急性期应严格执行消毒隔离制度。其他原因引起之黄疸，应采用中药或中西医综合措施，针灸可配合应用。"
                Case "泄泻"
                    mstr = Space(4) & "1.急性泄泻治疗期间须控制饮食。" & vbNewLine & Space(2) & "2.泄泻频繁有失水现象者，可给予输液。" & vbNewLine & Space(4) & "3.平时注意饮食卫生。"
                Case "痢疾"
                    mstr = Space(4) & "1.针灸治疗痢疾效果较好。但中毒型菌痢，病情急暴险恶，应采取综合治疗和抢救措施。" & vbNewLine & Space(4) & "2.发病期间须控制饮食或禁食，并实行床边隔离。" & vbNewLine & Space(4) & "3，注意饮食卫生，不吃不洁或变质的食物。"
                Case "脚气"
                    mstr = Space(4) & "1.针灸治疗本病，还可配合药物和推拿疗法，以提高其疗效。" & vbNewLine & Space(4) & "2.脚气冲心症发病急速，必须采取中西医综合治疗措施。" & vbNewLine & Space(4) & "3.平时宜进食赤豆、米仁、花生、红枣之类食物，以调理脾胃。"
                Case "便秘"
                    mstr = Space(4) & "1.针灸治疗本病效果较好，如经治疗多次而无效者，须探明原因。" & vbNewLine & Space(4) & "2.平时应坚持体育锻炼和多食蔬菜，逐步养成定时排便习惯。"
                Case "脱肛"
                    mstr = Space(4) & "针灸治疗脱肛效果较好，体质虚弱者须配合内服药。"
                Case "癃闭"
                    mstr = Space(8) & "1.膀胱过度充盈时，下腹部穴位宜浅刺、斜刺或横刺；忌深刺、直刺。" & vbNewLine & Space(4) & "2.如属机械性梗阻或神经损伤引起者，须明确发病原因，采取相应措施。"
                Case "水肿"
                    mstr = Space(4) & "1.针灸对退肿有一定的作用。治疗同时须诊查发病原因，以明确诊断。必要时并可采取药物作针对性治疗。" & vbNewLine & Space(4) & "2.水肿期应卧床休息，保暖，防止受凉引起感冒。饮食宜忌盐，少喝水。水肿消退后，可进低盐饮食。"
                Case "遗精"
                    mstr = Space(4) & "1.遗精多属功能性，因此在治疗同时认真对病员进行解释和鼓励，消除病员的疑虑，使其正确对待疾病。" & vbNewLine & Space(4) & "2.由于某些器质性疾病引起者，须同时治疗原发病。"
                Case "阳萎"
                    mstr = Space(4) & "1.本病多数属功能性，因此在治疗同时，须做好患者的思想工作。" & vbNewLine & Space(4) & "2.治疗期间应停止房事。"
                Case "疝气"
                    mstr = Space(4) & "针灸治疗疝气可改善其症状，若发作较频，回纳困难者，可考虑手术。"
                Case "月经不调"
                    mstr = Space(4) & "1.注意经期卫生，忌食生冷或刺激性物品，避免精神刺激，减轻体力劳动。" & vbNewLine & Space(4) & "2.本病—般多在经前3～5天开始针治，连续3～5次，至下次月经来潮前再针。"
                Case "痛经"
                    mstr = Space(4) & "1.注意经期卫生，避免精神刺激，防止受凉和过食生冷。" & vbNewLine & Space(4) & "2.痛经原因很多，必要时作妇科检查，以明确诊断。"
                Case "经闭"
                    mstr = Space(4) & "1.经闭首先应与早期妊娠鉴别。" & vbNewLine & Space(4) & "2.针灸同时必须进行有关检查，以明确发病原因，采取相应的治疗措施。"
                Case "崩漏"
                    mstr = Space(4) & "1.绝经期妇女，如反复多次出血，需作妇科检查以明确诊断。" & vbNewLine & Space(4) & "2.大量出血时，出现虚脱应及时采取抢救措施。"
                Case "带下"
                    mstr = Space(4) & "1.针灸治疗白带有一定疗效，如发现黄、赤带须作妇科检查。" & vbNewLine & Space(4) & "2.注意卫生，保持外阴部清洁。"
                Case "胎位不正"
                    mstr = Space(4) & "导致胎位不正的原因甚多，如骨盆狭窄，子宫畸形等，不属针灸纠正范围，应由产科处理。"
                Case "滞产"
                    mstr = Space(4) & "针灸对子宫收缩无力的滞产，具催产作用。如因子宫畸形，骨盆狭窄等引起的滞产，应作其他处理。"
                Case "乳少"
                    mstr = Space(4) & "乳少在治疗同时宜补充营养，多饮汤类，并纠正哺乳方法。"
                Case "阴挺"
                    mstr = Space(4) & "1.针灸治疗不同程度的子宫脱垂均有效果。" & vbNewLine & Space(4) & "2.体质虚弱或有继发感染者可配合药物治疗。" & vbNewLine & Space(4) & "3.治疗期间不宜参加重体力劳动，并嘱患者作提肛肌运动锻炼。"
                Case "急惊风"
                    mstr = Space(4) & "针刺对惊厥的缓解具有较好的效果，但须查明惊厥的原因，采取针对病因的治疗措施。"
                Case "遗尿"
                    mstr = Space(4) & "1.针刺治疗遗尿效果较好，但对某些器质性病变引起的遗尿，应治疗其原发病。" & vbNewLine & Space(4) & "2.治疗期间家属应密切配合，如晚上控制患儿饮水，定时叫醒患儿小便，使其逐渐养成自觉起床排尿的习惯，并积极鼓励患儿消除自卑、怕羞心理，树立战胜疾病的信心。"
                Case "疳疾"
                    mstr = Space(4) & "1.疳疾患儿饮食须定时定量，不宜过饥过饱或过食香甜油腻。" & vbNewLine & Space(4) & "2.婴儿断乳时，应给予适量营养物。" & vbNewLine & Space(4) & "3.凡因肠寄生虫病或结核病引起的，须治疗原发病。"
                Case "小儿麻痹后遗症"
                    mstr = Space(4) & "本病近年来采用口服脊髓灰质炎减毒活疫苗进行预防，发病已明显减少。后遗症应及时治疗，并配合功能锻炼，关：口严重畸形者，可考虑矫形手术。"
                Case "风疹"
                    mstr = Space(4) & "1.针灸治疗风疹效果良好，慢性者尽可能查明其原因，针对病因治疗。" & vbNewLine & Space(4) & "2.凡属过敏体质，忌食鱼腥等发物?便秘者宜保持大便通畅."
                Case "疔疮"
                    mstr = Space(4) & "1.疔疮初起，切忌挤压、针挑。患部不宜针刺和拔罐。红肿发硬时忌手术切开，以免引起感染扩散。" & vbNewLine & Space(4) & "2.疔疮走黄，症情凶险，须及时抢救。疔疮如已成脓，应转外科处理。" & vbNewLine & Space(4) & "3.治疗时忌食鱼腥、虾、蟹等发物。"
                Case "痄腮"
                    mstr = Space(4) & "1.针灸治疗腮腺炎效果良好。如有严重合并症，应配合其他疗法。" & vbNewLine & Space(4) & "2.患者自起病至腮肿完全消退时止须进行隔离。" & vbNewLine & Space(4) & "3.流行季节针刺颊车、合谷，每日二次，可作为预防。"
                Case "乳痈"
                    mstr = Space(4) & "1.哺乳前后须洗涤乳头，保持清洁。" & vbNewLine & Space(4) & "2.针刺对乳腺炎早期出现肿块而未化脓者有效。" & vbNewLine & Space(4) & "3.初起可作热敷和配合推拿以加强疗效。若已化脓者须作外科治疗。"
                Case "肠痈"
                    mstr = Space(4) & "1.针灸治疗单纯性阑尾炎效果较好。若症状卢重，有阑尾穿孔或坏死倾向者，须及时进行外科处理。" & vbNewLine & Space(4) & "2.慢性阑尾炎可参照以上用穴，每天或隔天一次。局部并可采用艾条灸或隔姜灸。"
                Case "痔疮"
                    mstr = Space(4) & "针灸对本病可改善症状，根本治疗须由专科处理。平时少食辛辣等刺激性食物。保持大便通畅。"
                Case "扭伤"
                    mstr = Space(4) & "1.针灸治疗各部伤痛，可改善症状。但必须排除骨折、脱位、韧带断裂以及骨病等疾患。2.必要时可配合应用推拿、药物治疗。"
                Case "落枕"
                    mstr = Space(4) & "1.针灸治疗落枕效果较好，针后也可配合推拿及热敷。" & vbNewLine & Space(4) & "2.睡眠时枕头高低须适度，避免受冷。" & vbNewLine & Space(4) & "3.中老年患者如反复发作者，应考虑颈椎。"
                Case "肘劳"
                    mstr = Space(4) & "1.治疗期间，尽量减少肘部活动，勿提重物。" & vbNewLine & Space(4) & "2.可配合敷贴，以加强疗效。"
                Case "丹毒"
                    mstr = Space(4) & "1.针具应严格消毒，防止交叉感染。如因混合感染而形成溃疡，或出现败血症时，必须考虑中西医综合治疗。" & vbNewLine & Space(4) & "2.平时注意保护皮肤，避免皮肤破损。"
                Case "蛇丹"
                    mstr = Space(4) & "针刺治疗带状疱疹镇痛效果明显。少数病例合并化脓感染者须外科处理。"
                Case "目赤肿痛"
                    mstr = Space(4) & "针刺治疗目赤肿痛取眼眶内穴位时，针具应严格消毒，进出针须缓慢，轻捻转不宜提插，以防止感染和出血。"
                Case "麦粒肿"
                    mstr = Space(4) & "1.本病初起至化脓切忌挤压，以免细菌挤入血流，造成严重后果。" & vbNewLine & Space(4) & "2.上述方法适用于红肿硬结，可促其消退，如已成脓应由眼科处理。"
                Case "聤耳"
                    mstr = Space(4) & "1.针刺施术前，先用消毒棉签拭清耳道脓液，滴人双氧水清洗、拭净。" & vbNewLine & Space(4) & "2.避免水液灌耳，擤鼻时，两鼻翼交替压紧。"
                Case "耳鸣"
                    ' 耳鸣 and 耳聋 have separate Case arms holding the same literal, so editing one
                    ' leaves the other as it was. The "300" table joins both names in one arm
                    ' instead.
                    mstr = Space(4) & "适用于神经性耳鸣、听力耳鸣与耳聋的发生，其原因很多，针灸对神经性耳鸣、耳聋效果较好。"
                Case "耳聋"
                    mstr = Space(4) & "适用于神经性耳鸣、听力耳鸣与耳聋的发生，其原因很多，针灸对神经性耳鸣、耳聋效果较好。"
                Case "鼻渊"
                    mstr = Space(4) & "针刺治疗慢性鼻炎有一定疗效。对副鼻窦炎效果较差，可作为辅助治疗。"
                Case "牙痛"
                    mstr = Space(4) & "1.针刺除龋齿暂时止痛外，对一般牙痛效果良好。" & vbNewLine & Space(4) & "2.治疗时应与三叉神经痛相鉴别。" & vbNewLine & Space(4) & "3.平时注意口腔卫生。"
                Case "咽喉肿痛"
                    mstr = Space(4) & "1.针刺治疗咽喉肿痛效果良好。如扁桃体周围脓肿，不能进食者应予补液，如已成脓则转科处理。" & vbNewLine & Space(4) & "2.患者不宜吸烟、饮酒以及进食酸辣等刺激性食物。"
                Case "近视"
                    mstr = Space(4) & "1.针刺治疗假性近视效果良好。" & vbNewLine & Space(4) & "2.注意用眼卫生。"
            End Select
            ' A hit returns immediately, so the shared table is never consulted for this call. If
            ' a name were added both here and in the shared table, this exit makes the version-100
            ' text win.
            If mstr <> "" Then Gstr_医嘱参考 = mstr : Exit Function
        ElseIf str_版本 = "300" Then
            ' Many names also appear in the "100" table but with different text. The version
            ' argument alone decides which text a caller gets for the same diagnosis.
            Select Case str_诊断病名
                Case "头痛"
                    ' Worked example: ("头痛", "100") returns the single paragraph from the first
                    ' table. ("头痛", "300") returns these four numbered lines.
                    mstr = Space(4) & "1.外感头痛一般病程短，治疗较易，预后较用好。内伤头头痛一般病程较长，反复发作，缠绵不愈，治疗较难。" & vbNewLine & Space(4) & "2.头痛急性发作期，适应当休息，不宜食用剪烤辛辣的厚味食物，以防生热助火，有碍治疗，同时限制烟酒。" & vbNewLine & Space(4) & "3.若患者精神紧张，情绪波动，可疏导劝慰以稳定情绪，在头痛缓解后应当注意情志、饮食及寒湿等方面的调护，以防复发。" & vbNewLine & Space(4) & "4.针灸治疗头痛，近期或远期均具有一定效果。"
                Case "落枕"
                    mstr = Space(4) & "1.针灸治疗落枕效果较好，针后也可配合推拿及热敷。" & vbNewLine & Space(4) & "2.推拿治疗本病过程中，手法宜轻柔，忌用强刺激手法，旋转颈椎时注意力度和幅度，不可强求关节弹响，防止发生意外。" & vbNewLine & Space(4) & "3.经常发生落枕的患者，睡卧时垫枕高低要适当，并注意颈项部的保暖。" & vbNewLine & Space(4) & "4.加强体育锻炼，尤其做颈保健操。" & vbNewLine & Space(4) & "5.必要时采用综合疗法，可用痛点封闭治疗，或冰块按摩患部。" & vbNewLine & Space(4) & "6.中老年患者如反复发作者，应考虑颈椎病变。"
                ' A comma list in one Case arm maps several alternative names to one text. For
                ' example, "冻结肩" and "五十肩" return exactly what "漏肩风" returns under this version.
                Case "漏肩风", "五十肩", "肩凝证", "冻结肩"
                    mstr = Space(4) & "肩关节疼痛轻缓，肿胀消失，应坚持关节功能锻炼，由医者指导锻炼方法。"
                Case "肘劳"
                    mstr = Space(4) & "1.治疗期间，尽量减少肘部活动，勿提重物。" & vbNewLine & Space(4) & "2.可配合敷贴，以加强疗效。"
                Case "腰痛", "腰脊痛"
                    mstr = Space(4) & "平时常用两手掌根揉擦腰部，早晚一次，可减轻腰痛和防止腰痛发作。"
                Case "坐骨神经痛"
                    mstr = Space(4) & "1.腰椎间盘突出引起的可配合牵引或推拿治疗。" & vbNewLine & Space(4) & "2.急性期应卧床休息，椎间盘突出者须卧硬板床。" & vbNewLine & Space(4) & "3.平时注意保暖。劳动时须采取正确姿势。平时腰部宜束阔腰带。"
                Case "痹证"
                    mstr = Space(4) & "平时注意保暖，避免风冷侵袭。"
                Case "中风"
                    mstr = Space(4) & "1.凡年高形盛气虚，或肝阳亢逆，自觉头晕、指麻等先兆者，须注意饮食起居，并针灸风市、足三里等穴，作为预防措施。" & vbNewLine & Space(4) & "2，嘱患者在病情稳定后，积极进行功能锻炼，以促进肢体功能的早日恢复。" & vbNewLine & Space(4) & "3.中风急性期可采取综合治疗措施。手法治疗本病，应在病情稳定后进行，急性期慎用手法单独治疗。" & vbNewLine & Space(4) & "4.在饮食方面应注意忌食肥甘厚味、高脂肪食物，应忌烟忌酒，在生活方面应注意生活要有规律。"
                Case "眩晕"
                    mstr = Space(4) & "1.内耳性眩晕发作期间应少饮水，进淡食。如属眩晕综合征应首先治疗原发病。" & vbNewLine & Space(4) & "2.患者应注意劳逸结合，且要保证足够的睡眠时间。" & vbNewLine & Space(4) & "3.保持心情舒畅、乐观，避免噪音，防止七情内伤。" & vbNewLine & Space(4) & "4.对肾精不足者，要节制房事，切忌纵欲过度；对痰浊中阻者，忌食肥甘厚味之物；素体阳盛者，忌食辛辣之品。"
                ' 高血压 exists only in this table. ("高血压", "100") misses the first table and the
                ' shared table and returns "".
                Case "高血压"
                    mstr = Space(4) & "1.嘱患者合理安排生活，注意劳逸结合，积极参加体力劳动和文体活动。" & vbNewLine & Space(4) & "2.定期检查，系统治疗。" & vbNewLine & Space(4) & "3.生活中应保持乐观态度，忌烟忌酒。"
                Case "面瘫"
                    mstr = Space(4) & "1.治疗期间避免风攻受寒，面部可作按摩和热敷。" & vbNewLine & Space(4) & "2.本病初起时针刺不宜过强。" & vbNewLine & Space(4) & "3.因眼睑闭合不全外出时应戴口罩、眼罩防护，灰尘容易侵入，睡时戴眼罩，每日点眼药水2～3次，以防感染。" & vbNewLine & Space(4) & "4.注意少言笑。"
                Case "痿证"
                    mstr = Space(4) & "1.本证疗程较长，需耐心施治，针灸对痿证中的某些病患可有不同程度的效果。" & vbNewLine & Space(4) & "2.治疗措施方面，还可考虑药物和推拿、理疗等方法，以提高疗效。" & vbNewLine & Space(4) & "3.在医生指导下，进行适量的针对性的功能锻炼，具有重要的意义。"
                ' Only this table knows these two names; the "100" table uses "痫证" instead. ("痫病",
                ' "100") therefore returns "".
                Case "痫病", "羊痫风"
                    mstr = Space(4) & "针灸治疗癫痫能改善症状，可作为辅助治疗。"
                Case "癫狂"
                    mstr = Space(4) & "1.本病治疗过程中，对病员应加强护理，家属须极积配合。" & vbNewLine & Space(2) & "2.针灸对本病具有一定疗效，如配合思想工作，则效果更好。"
                ' Three alternative names share one four-line text here.
                Case "不寐", "失眠", "不得卧"
                    mstr = Space(4) & "1.针灸对失眠症效果良好，治疗时间以下午为宜。" & vbNewLine & Space(4) & "2.因本病为心神病变，应注意精神调摄，做到喜怒有节，解除忧思焦虑，保持精神舒畅。" & vbNewLine & Space(4) & "3.睡眠环境宜安静，睡前避免饮用浓茶、咖啡及过度兴奋。" & vbNewLine & Space(4) & "3.注意作息有序，合理安排生活，坚持体育锻炼，开展正常文娱活动。"
                Case "脏躁"
                    mstr = Space(4) & "针灸治疗同时，重视思想开导，帮助树立战胜疾病的坚强信心。"
                Case "心悸", "怔忡"
                    mstr = Space(4) & "注意情志方面的调养。"
                Case "疟疾"
                    mstr = Space(4) & "1.针灸治疗疟疾以间日疟效果较好。恶性疟宜配合药物治疗。" & vbNewLine & Space(4) & "2.一般认为治疗时间在发作前2～3小时为宜，据临床观察，在疟疾发作时针刺同样有效。"
                Case "感冒", "伤风", "时行感冒"
                    mstr = Space(4) & "1.患病期间应注意休息，多饮开水，对疾病的恢复有益。" & vbNewLine & Space(4) & "2.要避风寒，注意保暖。" & vbNewLine & Space(4) & "3.平时要加强体育锻炼，增强体质。" & vbNewLine & Space(4) & "4.本病流行期，针刺足三里(双)，每日一次，连续2天，有预防作用。"
                Case "咳嗽"
                    mstr = Space(4) & "1.患者应注意休息，加强锻炼，增强耐寒能力以预防上呼吸道感染。" & vbNewLine & Space(4) & "2.平时注意保暖，慎避风冷。注意改善环境卫生，减少空气污染，嗜烟、酒者须戒绝。"
                Case "哮喘"
                    mstr = Space(4) & "1.哮喘可见于多种疾病，发作缓解后，应积极治疗其原发病。" & vbNewLine & Space(4) & "2.发作严重或哮喘持续状态，应配合药物治疗。" & vbNewLine & Space(4) & "3.气候转变应注意保暖。属过敏体质，须避免接触致敏原和进食过敏食物。"
                Case "肺痨"
                    ' This literal is the same as the version-100 肺痨 entry. The two copies are
                    ' independent strings, so changes must be made in both places if they are to
                    ' stay alike.
                    mstr = Space(4) & "1.本病应给予合理营养，忌食辛辣和烟酒等刺激物。" & vbNewLine & Space(4) & "2.病人的痰液、餐具等应进行消毒，以防止传染。" & vbNewLine & Space(4) & "3，针灸治疗同时，结合中草药和抗痨药物同用，可加强疗效。"
                Case "呕吐"
                    mstr = Space(4) & "1.针灸治疗呕吐效果良好，因妊娠或药物反应引起的呕吐，亦可参照上述治法。" & vbNewLine & Space(4) & "2.平时饮食适度，忌暴饮暴食，厚味生冷以及酸辣等物，以免戕害胃气。"
                Case "胃痛"
                    mstr = Space(4) & "1.应嘱患者饮食宜规律。注意饮食调养，慎食辛辣、少食寒凉之物，戒烟戒酒。" & vbNewLine & Space(4) & "2.注意情志的调养。" & vbNewLine & Space(4) & "3.注意适当参加体育锻炼，增强体质。"
                Case "腹痛"
                    mstr = Space(4) & "1.注意饮食卫生，定时、定质、定量勿暴饮暴食，勿过食生冷寒凉食品。" & vbNewLine & Space(4) & "2.注意腹部保暖，勿受寒凉。"
                Case "黄疸"
                    mstr = Space(4) & "针灸治疗急性黄疸型肝炎效果较好，在急性期应严格执行消毒隔离制度。其他原因引起之黄疸，应采用中药或中西医综合措施，针灸可配合应用。"
                Case "泄泻"
                    mstr = Space(4) & "1.急性泄泻治疗期间须控制饮食。平时要养成良好的饮食习惯，不饮生水，不食生冷瓜果。" & vbNewLine & Space(4) & "2.居处冷暖适宜，并可结合食疗健脾益胃。" & vbNewLine & Space(4) & "3.对急性泄泻患者嘱其每次大便后用软纸轻轻擦拭肛门并用温水清洗，以免肛门发生感染，黏膜溃破。" & vbNewLine & Space(4) & "4.对重度泄泻者，为防止津液亏损，应及时补充液体。" & vbNewLine & Space(4) & "5.泄泻痊愈后还应注意饮食调养、精神调养、体育锻炼，防止复发。"
                Case "痢疾"
                    mstr = Space(4) & "1.针灸治疗痢疾效果较好。但中毒型菌痢，病情急暴险恶，应采取综合治疗和抢救措施。" & vbNewLine & Space(4) & "2.发病期间须控制饮食或禁食，并实行床边隔离。" & vbNewLine & Space(4) & "3，注意饮食卫生，不吃不洁或变质的食物。"
                Case "脚气"
                    mstr = Space(4) & "1.针灸治疗本病，还可配合药物和推拿疗法，以提高其疗效。" & vbNewLine & Space(4) & "2.脚气冲心症发病急速，必须采取中西医综合治疗措施。" & vbNewLine & Space(4) & "3.平时宜进食赤豆、米仁、花生、红枣之类食物，以调理脾胃。"
                Case "便秘"
                    mstr = Space(4) & "1.饮食不可过于细腻，应多进食粗粮，如玉米、糙米、红薯等；多食蔬菜、水果，以促进胃肠蠕动。" & vbNewLine & Space(4) & "2.平时应坚持体育锻炼和多食蔬菜，逐步养成定时排便习惯。2.保持精神愉快，心情舒畅。" & vbNewLine & Space(4) & "3.保证适度的运动，如慢跑、散步、跳绳等健身运动，以促进胃肠运动。同时要加强腹肌的锻炼，以助排便。" & vbNewLine & Space(4) & "4.养成定时排便的习惯。" & vbNewLine & Space(4) & "5.不要长期服用泻药。" & vbNewLine & Space(4) & "6.对于便意急迫且努挣不下的患者，应以甘油注入肛门内，以免局部损伤；对十数天未排便，且年老体弱者，应予灌肠，以助排便。"
                Case "脱肛"
                    mstr = Space(4) & "针灸治疗脱肛效果较好，体质虚弱者须配合内服药。"
                Case "阳萎"
                    mstr = Space(4) & "1.本病多数属功能性，因此在治疗同时，须做好患者的思想工作。" & vbNewLine & Space(4) & "2.治疗期间应停止房事。"
                Case "癃闭"
                    ' This entry's first line is indented two spaces and the rest four.
                    mstr = Space(2) & "1.患者宜保持镇静，配合医生手法治疗。" & vbNewLine & Space(4) & "2.应戒烟酒，少食辛辣刺激之品。" & vbNewLine & Space(4) & "3.节制房事。"
                Case "水肿"
                    mstr = Space(4) & "水肿期应卧床休息，保暖，防止受凉引起感冒。饮食宜忌盐，少喝水。水肿消退后，可进低盐饮食。"
                Case "遗精"
                    mstr = Space(4) & "遗精多属功能性，因此在治疗同时认真对病员进行解释和鼓励，消除病员的疑虑，使其正确对待疾病。"
                Case "疝气"
                    mstr = Space(4) & "针灸治疗疝气可改善其症状，若发作较频，回纳困难者，可考虑手术。"
                Case "月经不调"
                    mstr = Space(4) & "1.注意调节饮食，避免暴饮暴食，或过食肥甘厚味、生冷寒凉、辛辣等刺激性物品。" & vbNewLine & Space(4) & "2.注意气候环境变化，不要着凉或过热。注意经期卫生。" & vbNewLine & Space(4) & "3.保持心情舒畅，避免情志过极、扰及冲任而发本病。" & vbNewLine & Space(4) & "4.注意休息，不宜过度疲劳或剧烈运动。" & vbNewLine & Space(4) & "5.避免房劳过度，注意避孕，以免流产损伤冲任及肾气。" & vbNewLine & Space(4) & "6.本病—般多在经前3～5天开始针治，连续3～5次，至下次月经来潮前再针。"
                Case "痛经"
                    mstr = Space(4) & "1.平素保持心情愉快，消除经前恐惧心理。" & vbNewLine & Space(4) & "2.经期、产后注意保持外阴清洁，忌劳累、生冷，勿涉水冒雨等，以防外邪侵袭。" & vbNewLine & Space(4) & "3.节制房事，搞好计划生育，防止房劳多产，损伤肝肾。" & vbNewLine & Space(4) & "4.积极治疗原发疾病。"
                Case "经闭"
                    mstr = Space(4) & "1.经闭首先应与早期妊娠鉴别。" & vbNewLine & Space(4) & "2.针灸同时必须进行有关检查，以明确发病原因，采取相应的治疗措施。"
                Case "崩漏"
                    mstr = Space(4) & "大量出血时，出现虚脱应及时采取抢救措施。"
                Case "带下"
                    mstr = Space(4) & "注意卫生，保持外阴部清洁。"
                ' "缺乳" is accepted only under this version; the "100" table lists "乳少" alone.
                Case "缺乳", "乳少"
                    mstr = Space(4) & "乳少在治疗同时宜补充营养，多饮汤类，并纠正哺乳方法。"
                Case "阴挺"
                    mstr = Space(4) & "1.针灸治疗不同程度的子宫脱垂均有效果。" & vbNewLine & Space(4) & "2.体质虚弱或有继发感染者可配合药物治疗。" & vbNewLine & Space(4) & "3.治疗期间不宜参加重体力劳动，并嘱患者作提肛肌运动锻炼。"
                Case "遗尿"
                    mstr = Space(4) & "治疗期间家属应密切配合，如晚上控制患儿饮水，定时叫醒患儿小便，使其逐渐养成自觉起床排尿的习惯，并积极鼓励患儿消除自卑、怕羞心理，树立战胜疾病的信心。"
                Case "疳疾"
                    mstr = Space(4) & "1.注意调养，在喂养方面应定时、定质、定量，在增加辅食时应注意遵循先稀后干、先素后荤、先少后多、先软后硬的原则。不宜过饥过饱或过食香甜油腻。" & vbNewLine & Space(4) & "2.应尽量采用母乳喂养，不要过早断乳，断乳后给予易消化、有营养的食物。注意营养搭配。" & vbNewLine & Space(4) & "3.经常带儿童到户外呼吸新鲜空气，多晒太阳，增强体质。"
                Case "小儿麻痹后遗症"
                    mstr = Space(4) & "本病近年来采用口服脊髓灰质炎减毒活疫苗进行预防，发病已明显减少。后遗症应及时治疗，并配合功能锻炼，关：口严重畸形者，可考虑矫形手术。"
                Case "瘾疹", "风疹"
                    mstr = Space(4) & "1.针灸治疗风疹效果良好，慢性者尽可能查明其原因，针对病因治疗。" & vbNewLine & Space(4) & "2.凡属过敏体质，忌食鱼腥等发物?便秘者宜保持大便通畅."
                Case "疔疮"
                    mstr = Space(4) & "治疗时忌食鱼腥、虾、蟹等发物。"
                Case "痄腮", "蛤蟆瘟"
                    mstr = Space(4) & "1，针灸治疗腮腺炎效果良好。如有严重合并症，应配合其他疗法。" & vbNewLine & Space(4) & "2.患者自起病至腮肿完全消退时止须进行隔离。" & vbNewLine & Space(4) & "3.流行季节针刺颊车、合谷，每日二次，可作为预防。"
                Case "乳痈"
                    mstr = Space(4) & "1.做好妊娠期的乳头保健工作，如经常用温水、肥皂水清洁乳头，保持乳头清洁。" & vbNewLine & Space(4) & "2.养成良好哺乳习惯，定时哺乳，防止乳汁潴留，不让婴儿口含乳头睡眠。" & vbNewLine & Space(4) & "3.及时医治乳头破损，待伤口愈合后再行哺乳。" & vbNewLine & Space(4) & "4.针刺对乳腺炎早期出现肿块而未化脓者有效。" & vbNewLine & Space(4) & "5.初起可作热敷和配合推拿以加强疗效。若已化脓者须作外科治疗。"
                Case "肠痈"
                    mstr = Space(4) & "慢性阑尾炎可参照以上用穴，每天或隔天一次。局部并可采用艾条灸或隔姜灸。"
                Case "痔疮"
                    mstr = Space(4) & "平时少食辛辣等刺激性食物。保持大便通畅。"
                Case "丹毒"
                    mstr = Space(4) & "平时注意保护皮肤，避免皮肤破损。"
                ' Four names share one text; only "目赤肿痛" is also recognised by the "100" table.
                Case "目赤肿痛", "风热眼", "暴风客热", "天行赤眼"
                    mstr = Space(4) & "针刺治疗目赤肿痛取眼眶内穴位时，针具应严格消毒，进出针须缓慢，轻捻转不宜提插，以防止感染和出血。"
                Case "麦粒肿", "针眼", "眼丹"
                    mstr = Space(4) & "本病初起至化脓切忌挤压，以免细菌挤入血流，造成严重后果。"
                Case "聤耳"
                    mstr = Space(4) & "1.针刺施术前，先用消毒棉签拭清耳道脓液，滴人双氧水清洗、拭净。" & vbNewLine & Space(4) & "2.避免水液灌耳，擤鼻时，两鼻翼交替压紧。"
                ' Both ear conditions share a single arm here, which returns the same text as the
                ' two separate arms in the "100" table.
                Case "耳鸣", "耳聋"
                    mstr = Space(4) & "适用于神经性耳鸣、听力耳鸣与耳聋的发生，其原因很多，针灸对神经性耳鸣、耳聋效果较好。"
                Case "牙痛"
                    mstr = Space(4) & "平时注意口腔卫生。"
                Case "咽喉肿痛"
                    mstr = Space(4) & "1.患者不宜吸烟、饮酒以及进食酸辣等刺激性食物。" & vbNewLine & Space(4) & "2.减少或避免过度的发音、讲话等。" & vbNewLine & Space(4) & "3.注意休息，坚持锻炼，增强体质。" & vbNewLine & Space(4) & "4.保持室内空气流通，冷暖适中，预防感冒。" & vbNewLine & Space(4) & "5.注意口腔卫生，养成经常漱口的好习惯。" & vbNewLine & Space(4) & "6.针刺治疗咽喉肿痛效果良好。"
                Case "近视"
                    mstr = Space(4) & "1.嘱患者坚持做眼保健操，并保持良好的用眼卫生习惯，尽可能不看电视、小说。" & vbNewLine & Space(4) & "2.切不可在暗淡的光线下或连续较长时间看书学习，以免眼肌过度疲劳影响疗效。"
                ' 发热 and 心绞痛 below exist only in this table. Under version "100" or any other
                ' version they return "".
                Case "发热"
                    mstr = Space(4) & "1.嘱患者多做室外运动，加强体育锻炼，增强体质。" & vbNewLine & Space(4) & "2.室内温度要适宜，随气温变化而增减衣服。" & vbNewLine & Space(4) & "3.因外感而致发热时要注意休息，出汗多时要多喝水，应暂时减少蛋白质的摄人量。" & vbNewLine & Space(4) & "4.体温较高时应配合物理降温，必要时中西医结合治疗。"
                Case "心绞痛"
                    mstr = Space(4) & "1.注意情志方面的调养。" & vbNewLine & Space(4) & "2.注意生活规律和饮食习惯，避免剧烈运动。" & vbNewLine & Space(4) & "3.定期检查心脏，注意心脏的养护。"
            End Select
            ' Same early return as for the "100" table: a version-specific hit ends the call
            ' before the shared table is searched.
            If mstr <> "" Then Gstr_医嘱参考 = mstr : Exit Function
        End If
        ' Reached when the version is neither "100" nor "300", or when the chosen version table
        ' had no match. None of these names appear in either version table, so today the search
        ' order changes no result. For example, ("颈椎病", "100") misses the first table and matches
        ' here.
        Select Case str_诊断病名
            Case "颈椎病"
                mstr = Space(4) & "1.在使用被动运动手法治疗时，动作应缓慢，切忌暴力、蛮力和动作过大，以免发生意外。" & vbNewLine & Space(4) & "2.低头位工作不宜太久，需坚持做颈保健操。" & vbNewLine & Space(4) & "3.注意颈肩部保暖，预防感冒。" & vbNewLine & Space(4) & "4.睡眠时枕头高低和软硬要适宜。" & vbNewLine & Space(4) & "5.神经根型颈椎病炎性反应重者，可配合静脉滴注消炎脱水药物治疗。" & vbNewLine & Space(4) & "6.对脊髓型颈椎病，推拿治疗效果不佳，或有进行性加重趋势，应考虑外科手术治疗。"
            Case "脊柱后关节紊乱"
                mstr = Space(4) & "1.在采用活动关节类手法治疗时，要使患者身心放松，医生手下做到稳、准、巧。" & vbNewLine & Space(4) & "2.应适当休息，避免劳累，以巩固疗效。" & vbNewLine & Space(4) & "3.局部注意保暖，防止风寒湿邪侵犯而加重病情。" & vbNewLine & Space(4) & "4.适当进行功能锻炼，以加强腰背肌的力量，增强保护机制。"
            Case "颈椎间盘突出症"
                mstr = Space(4) & "1.卧硬板床，低枕。" & vbNewLine & Space(4) & "2.避免长时间连续低头位工作或看书，提倡间断性颈椎活动。" & vbNewLine & Space(4) & "3.注意颈部保暖，适当休息，避免劳累。" & vbNewLine & Space(4) & "4.乘机动车应戴颈托保护，避免乘坐高速汽车，以防紧急制动时引起颈椎挥鞭性损伤而导致高位截瘫。" & vbNewLine & Space(4) & "5.功能锻炼：主要采用‘与项争力’的功法以提高颈伸肌力和颈椎平衡代偿能力。"
            Case "腰椎间盘突出症"
                mstr = Space(4) & "1.如患者神经炎性反应严重，疼痛不能忍受者，可酌情静滴消炎脱水药和进行卧位腰椎牵引。" & vbNewLine & Space(4) & "2，推拿治疗后可能出现疼痛加重现象，应平卧硬板床休息1～2周。" & vbNewLine & Space(4) & "3.用宽腰围保护腰部，尽量避免弯腰动作，并注意保暖。" & vbNewLine & Space(4) & "4.病情好转后，适当进行腰背肌肉功能锻炼，促进康复。" & vbNewLine & Space(4) & "5.病程长，经多次推拿治疗无效，影口向工作和休息者，可考虑综合治疗。"
            Case "第三腰椎横突综合征"
                mstr = Space(4) & "1.腰部束宽皮带护腰，对防止过度损伤有一定作用。" & vbNewLine & Space(4) & "2.治疗期间，避免腰部过多的屈伸和旋转活动。" & vbNewLine & Space(4) & "3.注意局部保暖，防止过度劳累。" & vbNewLine & Space(4) & "4.长期不愈，可尝试小针刀松解术治疗。"
            Case "强直性脊柱炎"
                mstr = Space(4) & "1.注意正确姿势，应睡硬板床，并采取仰卧低枕以助脊柱伸直。" & vbNewLine & Space(4) & "2.本病属慢性疾病，患者需积极配合锻炼；同时应鼓励患者增强战胜疾病的信心。"
            Case "外伤性截瘫"
                mstr = Space(4) & "1.对瘫痪患者，要加强护理，防止褥疮、泌尿系感染、坠积性肺炎和便秘，如有发生，应及时处理。" & vbNewLine & Space(4) & "2.鼓励患者树立战胜疾病的信心，重视全身功能锻炼。根据不同的瘫痪肌群，嘱患者采用不同体位进行锻炼，促进肢体功能的恢复。"
            Case "退行性脊柱炎"
                mstr = Space(4) & "1.避风寒，卧硬板床，适当进行腰部功能锻炼。" & vbNewLine & Space(4) & "2.劳动时腰部宜用腰围固定，以增加腰椎的稳定性。"
            Case "颈部扭挫伤"
                mstr = Space(4) & "1.颈部挫伤，早期不宜在伤处做手法治疗，以免加重损伤，宜休息2～3天后方可做手法治疗。" & vbNewLine & Space(4) & "2.注意局部保暖，勿过度疲劳，平时保持头颈部的正确姿势。" & vbNewLine & Space(4) & "3.手法治疗时，应尽量轻柔，采用扳法时，力求轻巧灵活，切忌粗暴蛮力。"
            Case "项背肌筋膜炎"
                mstr = Space(4) & "1.加强项背部功能锻炼，积极参加体育活动，如体操、太极拳等，增强项背部的肌力和身体素质。" & vbNewLine & Space(4) & "2.避免过度疲劳，适当劳逸结合，注意局部保暖，防止受凉、感冒。" & vbNewLine & Space(4) & "3.加强腰背肌肉锻炼，适当参加户外活动或体育锻炼。"
            Case "急性腰扭伤"
                mstr = Space(4) & "1.损伤早期要减少腰部活动，卧硬板床休息，以利损伤组织的修复。" & vbNewLine & Space(4) & "2.治疗时应根据患者的具体情况，选择适宜的手法，以免加重损伤。" & vbNewLine & Space(4) & "3.疼痛严重者，可予局部痛点封闭，以缓解肌肉痉挛。" & vbNewLine & Space(4) & "4.注意局部保暖，病情缓解后，逐步加强腰背肌肉锻炼。"
            Case "胃脘痛"
                ' "胃脘痛" is a different key from "胃痛" in the version tables. ("胃痛", "500") finds
                ' nothing anywhere and returns "".
                mstr = Space(4) & "1.应嘱患者注意饮食调养，慎食辛辣、少食寒凉之物，戒烟戒酒。" & vbNewLine & Space(4) & "2.注意情志的调养。" & vbNewLine & Space(4) & "3.注意适当参加体育锻炼，增强体质。"
            Case "慢性胆囊炎"
                mstr = Space(4) & "1.指导患者保持心情舒畅，避免抑郁恼怒等不良情绪的刺激。" & vbNewLine & Space(4) & "2.适当进行体育锻炼，以增强体质；饮食要有节制，避免暴饮暴食，控制高脂肪、高胆固醇的食物。" & vbNewLine & Space(4) & "3.养成良好的排便习惯，保持胃肠道的正常生理功能。" & vbNewLine & Space(4) & "4.注意卫生，预防和治疗蛔虫病。" & vbNewLine & Space(4) & "本病的预后一般比较好，但也有部分患者迁延不愈，若治疗不得当，演变为癥瘕痞块、肝痛等症，预后欠佳。"
            Case "呃逆"
                mstr = Space(4) & "1.呃逆一证，轻重差别极为明显，轻者不治自愈，或以推拿辨证而治，一般均可见效。若见危重疾病出现频频呃逆，推拿效果不佳，预后亦较差。" & vbNewLine & Space(4) & "2.注意饮食卫生。" & vbNewLine & Space(4) & "3.注意情志的调养。"
            Case "肌性斜颈"
                mstr = Space(4) & "本病宜早发现早治疗。平时要注意纠正患儿头的姿势，使其头向健侧侧屈，面向患侧旋转。如治疗及时，可在出生后半年内恢复。"
            Case "风湿热"
                ' Section headings are indented eight spaces and their body lines four, which is
                ' how this entry separates its sections within one string.
                mstr = Space(8) & "一般治疗" & vbNewLine & Space(4) & "适当休息，避免劳累和受刺激。" & vbNewLine & Space(8) & "预防" & vbNewLine & Space(4) & "初发预防（一级预防）有发热、咽喉痛拟诊上呼吸道链球菌感染者，为避免其诱发风湿热，给予青霉素或其他有效抗生素治疗。" & vbNewLine & Space(4) & "再发预防（二级预防））复发多于前次发病后5年内发生。无论有无遗留瓣膜病变，防止心脏损害加重。" & vbNewLine & Space(8) & "预后" & vbNewLine & Space(4) & "约70%的急性风湿热病人可在2～3个月内恢复。急性期心脏受累者如不及时合理治疗，也可发生心脏瓣膜病。"
            ' Two spellings of the same disease name share one arm, so either form returns this
            ' text under every version.
            Case "成人Still病", "成人斯蒂尔病"
                mstr = Space(4) & "1.多数病人如果在发病第一年内接受诊治，可有效缓解不再复发；" & vbNewLine & Space(4) & "2.少数病人可在缓解后复发，但大多数复发症状较初发症状轻。" & vbNewLine & Space(4) & "3.少数病人呈慢性疾病持续活动状态，可逐渐出现关节畸形。" & vbNewLine & Space(4) & "4.发病时即伴随重要脏器损害的病人可出现脏器功能不全，甚至死亡。"
            Case "系统性红斑狼疮"
                ' Numbered headings sit at four spaces and their sub-items at six, giving a
                ' two-level layout inside one returned string.
                mstr = Space(4) & "⒈ 一般治疗" & vbNewLine & Space(6) & "①进行心理治疗，使病人对疾病树立乐观情绪；" & vbNewLine & Space(6) & "②急性期活动期要卧床休息，病情稳定的慢性病人可适当工作，但注意勿过劳；" & vbNewLine & Space(6) & "③及早发现和治疗感染；" & vbNewLine & Space(6) & "④避免使用可能诱发狼疮的药物，如避孕药等；" & vbNewLine & Space(6) & "⑤避免强阳光暴晒和紫外线照射；" & vbNewLine & Space(6) & "⑥缓解期才可作防疫注射，但尽可能不用活疫苗。" & vbNewLine & Space(4) & "⒉  15年生存率80%，10生存率90%。" & vbNewLine & Space(4) & "⒊  急性期病人的死亡原因主要是多脏器严重损害和感染，尤其是伴有严重神经精神性狼疮、肺动脉高压和急性狼疮肾炎者；慢性肾功能不全和药物（尤其是长期使用大剂量激素）的不良反应，冠状动脉粥样硬化性心脏病等，是远期死亡的主要原因。" & vbNewLine & Space(4) & "⒋  妊娠  病情处于缓解期达半年以上者、没有中枢神经系统、肾脏或其他脏器严重损害、口服泼尼松剂量低于15mg/d的病人，一般能安全妊娠，并分娩正常婴儿。非缓解期病人容易出现流产、早产和死胎，故应避孕。免疫抑制剂必须停用半年以上方能妊娠。妊娠可诱发系统性红斑狼疮活动，特别是妊娠早期和产后6个月内。"
            Case "脊柱关节炎"
                mstr = Space(4) & " 病人教育（鼓励患者增强战胜疾病的信心）是争取良好预后的关键，近年来强调要戒烟。"
            Case "大动脉炎"
                mstr = Space(4) & "1. 本病为进展性疾病，极少数为自限性，多数病人预后良好。" & vbNewLine & Space(4) & "2. 5年生存率为93.8%，10年生存率为90.9%，死亡原因有心力衰竭、心脑血管意外、肾衰竭及手术并发症。"
            Case "干燥综合征"
                mstr = Space(4) & "1.病变仅限于唾液腺、泪腺、皮肤黏膜等外分泌腺者预后良好。" & vbNewLine & Space(4) & "2.出现肺纤维化、中枢神经病变、肾功能不全、恶性淋巴瘤者预后较差。"
            Case "结节性多动脉炎"
                mstr = Space(4) & "1.系统性结节性多动脉炎的预后取决于是否有内脏和中枢神经系统受累及病变严重程度。" & vbNewLine & Space(4) & "2.未经治疗者预后差，5年生存率<15%，多数病人死亡发生于疾病的第一年，若能积极合理治疗，5年生存率可达83%。" & vbNewLine & Space(4) & "3.特发性系统性结节性多动脉炎易复发；乙型肝炎相关的结节性多动脉炎，如果经过抗肝炎病毒治疗后病毒得到清除者或出现HBeAg转为HBeAb者，预后良好，几乎不再复发。"
            Case "嗜酸性肉芽肿性多血管炎"
                mstr = Space(4) & "5年生存率50%以上。哮喘频发作及全身血管炎进展迅速者预后不佳。"
            Case "贝赫切特病"
                mstr = Space(4) & "1.大部分病人预后良好。" & vbNewLine & Space(4) & "2.有眼病者会出现视力严重下降，甚至失明。" & vbNewLine & Space(4) & "3.胃肠道溃疡出血、穿孔、肠瘘、吸收不良、感染等严重并发症是导致死亡率高的重要原因。" & vbNewLine & Space(4) & "4.有中枢神经病变者死亡率亦高，存活者往往有严重的后遗症。"
            Case "系统性硬化症"
                mstr = Space(4) & "1.本病通常缓慢发展。" & vbNewLine & Space(4) & "2.局限型预后一般较好；弥漫型（尤其是年长者）由于肺、肾、心脏的损害容易导致死亡，故预后较差。"
            Case "骨关节炎"
                mstr = Space(4) & "该病有一定的致残率。"
            Case "痛风"
                ' All ten points are on one line, separated only by the circled numerals, so this
                ' entry returns a single line.
                mstr = Space(4) & "①限酒；②减少高嘌呤食物摄入；③防止剧烈运动或突然受凉；④减少富含果糖饮料摄入；⑤大量饮水（每日2000ml以上）；⑥控制体重；⑦增加新鲜蔬菜摄入；⑧规律饮食或作息；⑨规律运动；⑩禁烟。"
            Case "纤维肌痛综合征"
                mstr = Space(4) & "1.认知行为治疗、热水浴疗法、需氧运动、柔性训练等也可以提高疗效。" & vbNewLine & Space(4) & "2.大多数存在持续的慢性疼痛和疲劳，经历复发和缓解的过程，但不造成脏器的损伤，预后良好。" & vbNewLine & Space(4) & "（需氧运动 是指人体在氧气充分供应的情况下进行的体育锻炼，是一种恒常运动，是持续5分钟以上还有余力的运动，如游泳、慢跑、骑自行车等。柔性训练 是指人体关节活动幅度以及关节韧带、肌腱、肌肉、皮肤和其他组织的弹性和伸展能力的训练，如舞蹈，跆拳道，柔道，体操等。<网>）"
            Case "高尿酸血症"
                ' Item 4 repeats the full 痛风 list as a separate literal. Editing either copy does
                ' not change the other.
                mstr = Space(4) & "1.防治目的：①控制高尿酸血症，预防尿酸盐沉积；②迅速终止急性关节炎的发作；③防止尿酸结石形成和肾功能损害。" & vbNewLine & Space(4) & "2.预后：高尿酸血症与痛风是一种终身性疾病，急性关节炎和关节畸形会严重影响人生活质量，若有肾功能损害则预后不良。" & vbNewLine & Space(4) & "3.行降压、降脂、减重及改善胰岛素抵抗等综合治疗。" & vbNewLine & Space(4) & "4. ①限酒；②减少高嘌呤食物摄入；③防止剧烈运动或突然受凉；④减少富含果糖饮料摄入；⑤大量饮水（每日2000ml以上）；⑥控制体重；⑦增加新鲜蔬菜摄入；⑧规律饮食或作息；⑨规律运动；⑩禁烟。"
            Case "骨质疏松症"
                mstr = Space(4) & "1.加强卫生宣传，早期发现骨质疏松症易感人群，以提高PBM值{低骨量（低于同性别PBM的1个标准差<SD>以上但小于20.5个SD）,骨折疏松症（低于PBM的2.5个SD以上）。此为骨密度BMD测定。}，降低骨折疏松症风险。" & vbNewLine & Space(4) & "2.提倡运动和充足的钙摄入。" & vbNewLine & Space(4) & "3.成年后预防主要包括降低骨丢失速率与预防骨折的发生。" & vbNewLine & Space(4) & "4.妇女围绝经期(从45岁左右开始至停经后12个月内的时期)和绝经后5年内是治疗绝经后骨质疏松症的关键。"
            Case "类风湿关节炎"
                mstr = Space(4) & "1.一般治疗   包括病人教育、休息、关节制动（急性期）、关节功能锻炼（恢复期）、物理疗法等。卧床休息只适用于急性期、发热以及内脏受累的病人。" & vbNewLine & Space(4) & "2.预后与病程长短，病情程度及治疗有关。经早期诊断，规范化治疗，80%以上的类风湿病人能实现病情缓解，只有少数最终致残。"
            Case "甲亢性肌病"
                mstr = Space(4) & "（1）避免进高糖饮食。" & vbNewLine & Space(4) & "（2）避免饱食。" & vbNewLine & Space(4) & "（3）睡前不宜进食。" & vbNewLine & Space(4) & "（4）避免寒冷、剧烈运动、情绪激动及感染。" & vbNewLine & Space(4) & "（5）血清钾经常低于3.5mmol/L以下者，应用抗甲状腺药物治疗甲亢的同时，要酌情适量服用钾盐预防。<网>"
            Case "甲状腺功能减退肌病"
                mstr = Space(4) & "本病预后良好。<网>"
            Case "糖原贮积病", "糖原贮积症肌病"
                ' Type headings are indented four spaces and their bodies six. Either of the two
                ' names listed returns the same text.
                mstr = Space(4) & "肌肉的损害导致肌球蛋白释放入血，肌球蛋白对肾脏有害，限制运动可降低肌球蛋白水平。大量饮水，尤其在运动后，可稀释肌球蛋白。" & vbNewLine & Space(4) & "▽Ⅲ型" & vbNewLine & Space(6) & "进食宜少量多餐，高蛋白饮食限制脂肪和总热量防治低血糖。" & vbNewLine & Space(4) & "▽Ⅴ型" & vbNewLine & Space(6) & "①避免疲劳和剧烈运动；②运动前预备葡萄糖或果糖或给予异丙肾上腺素。<网>"
            Case "脂质沉积性肌病"
                mstr = Space(4) & "多数患者可存活多年。一般女性患者症状较轻。<网>"
            Case "淀粉样变性周围神经病"
                mstr = Space(4) & "淀粉样变性周围神经病预后较差，有临床症状者存活仅3～5年，出现肾病综合征者的存活时间仅一年左右，大多死于心、肾衰竭和肺炎等继发感染，需要定期复诊，以监测病情。本病目前治愈可能较小。《网》"
            Case "扭转痉挛"
                ' Headings here are indented four spaces and their paragraphs eight.
                mstr = Space(4) & "▽并发症" & vbNewLine & Space(8) & "部分患者可能有智能减退，因不自主运动而不能从事正常的活动，晚期病例可因骨骼畸形，肌肉挛缩而发生严重残废。" & vbNewLine & Space(4) & "▽预后" & vbNewLine & Space(8) & "原发性扭转痉挛的转归差异较大，起病年龄和部位是影响预后的两个主要因素。起病年龄早（15岁以前）以及自下肢起病者，大多不断进展，最后几乎都发展为全身型，预后不良，多在起病若干年后死亡，自行缓解甚少。成年期起病且症状自上肢开始者预后较好，不自主运动趋向于长期局限于起病部位。常染色体显性遗传型或分散型的预后较隐性遗传型好，因为前者起病年龄晚且多自上肢起病。" & vbNewLine & Space(4) & "▽预防" & vbNewLine & Space(8) & "有遗传背景的患者，预防显得更为重要，预防措施包括避免近亲结婚。《网》"
            Case "眼睑痉挛-口下颏部肌张力障碍", "特发性口面运动障碍"
                mstr = Space(4) & "尽管发病5年内有自发缓解可能，但是由于肌张力障碍部位致残虽然眼睑痉挛-口下颏部肌张力障碍综合征的治疗方法较多，但目前尚缺乏根治性措施。《网》"
            Case "面肌痉挛"
                mstr = Space(4) & "该病预后良好，大部分患者都有良好的治疗效果。面肌痉挛为进展型疾病，随着时间推移，病情只会不断加重，而不是减轻，更不会自愈。" & vbNewLine & Space(4) & "注意保暖，做好面部防寒，清淡饮食，注意锻炼，禁烟禁酒，避免身体过度劳累，保持精神愉快，不过度紧张。《网》"
            Case "股外侧皮神经炎"
                mstr = Space(4) & "该病多为单侧发病，一般不会造成肌肉萎缩和运动障碍，及时治疗，预后较好。但若病程较长,即便经过治疗,也可能遗留皮肤麻木、感觉缺失等后遗症。《网》"
            Case "颞下颌关节炎"
                mstr = Space(4) & "1.消除一切不利的精神心理因素，如改善神经衰弱症状，指出预后良好，增强信心。" & vbNewLine & Space(4) & "2.避免开口过大造成关节扭伤，如打哈欠、大笑；受寒冷刺激后，防止突然进行咀嚼运动，以免引起肌痉挛；关节韧带的损伤；纠正不良咀嚼习惯，如单侧咀嚼，夜间咬牙。" & vbNewLine & Space(4) & "3.消除有害刺激，如治疗牙周炎，拔除阻生智齿，修复缺牙，矫正错合等；改变单侧咀嚼习惯，忌食硬物，治疗夜间磨牙等。" & vbNewLine & Space(4) & "4.应每日进行张口练习，训练前热敷20分钟，每次张口闭口，连续5分钟，每天重复3到5次。《网》"
            ' Four alternative names of the same syndrome map to one text.
            Case "跖管综合征", "胫后神经卡压综合征", "踝管综合征", "跗管综合征"
                mstr = Space(4) & "去除慢性损伤的因素；矫正原有的畸形如扁平足、足外翻等，可应用矫正鞋垫的方法；解剖复位外伤骨折；休息，减少踝关节活动可有效预防跗管综合征。《网》"
            Case "耳大神经痛"
                mstr = Space(4) & "良好的生活习惯，避免压力、疲劳熬夜，积极防治高血压。"
            ' Two names share this four-item text.
            Case "腓骨肌萎缩症", "遗传性运动感觉性周围神经病"
                mstr = Space(4) & "1.病程进展缓慢，不能自愈，预后尚好。" & vbNewLine & Space(4) & "2.腓骨肌萎缩症的治疗周期一般为2 - 4个月。" & vbNewLine & Space(4) & "3.纠正垂足可穿高跟鞋、长筒靴或矫正鞋。" & vbNewLine & Space(4) & "4.尽量避免使用可能加重腓骨肌萎缩症的药物 如长春新碱、胺碘酮、甲硝唑等。"
            Case "先天性无痛无汗症"
                mstr = Space(4) & "先天性无痛无汗症者尚无根治方法，只能采取保护性措施，防止自残及外伤。"
            Case "有机磷中毒迟发性神经病"
                mstr = Space(4) & "少数患者发病2-3个月逐渐恢复。"
            Case "放射性多神经病"
                mstr = Space(4) & "1. 放射性周围神经病变为不可逆性损伤，治疗效果差。" & vbNewLine & Space(4) & "2.控制糖尿病、高血压；避免使用促纤维化药物及他汀类药物；避免放射范围内局部创伤；尽量避免不必要的照射，优化放射治疗方式。"
            Case "肝豆状核变性"
                mstr = Space(4) & "本病若早发现早诊断早治疗，一般较少影响生活质量和生存期。晚期治疗基本无效，预后不佳，少数病情进展迅速或未经治疗出现严重肝脏和神经系统损害者预后不良，会致残甚至死亡。"
        End Select
        ' This runs whether or not the shared table matched. mstr carries the shared-table text
        ' when there was a match and the initial "" when nothing matched anywhere.
        Gstr_医嘱参考 = mstr
        ' This ends the normal path before execution can reach the handler code below.
        Exit Function
' Reached only through Resume from the error handler; it returns without setting a value.
Exit_Renamed:
        Exit Function

Err_Renamed:
        ' Logs the error description with a fixed location label. The label is the same whichever
        ' version was requested, so the log does not show which table was in use.
        Call cls错误处理.WriteErr(Err.Description, "医学数据100：Gstr_医嘱参考")
        ' Resume clears the error state and continues at Exit_Renamed. No result has been assigned
        ' on this path, so the caller receives Nothing.
        Resume Exit_Renamed
    End Function
End Class
