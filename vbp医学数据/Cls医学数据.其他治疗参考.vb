' Returns reference text for other treatment techniques, such as electro-acupuncture, cupping, ear
' acupuncture, moxibustion and pricking, chosen by a diagnosis name and a data-set version code.
' All the text sits inline as string literals in one function. An outer If picks the version
' ("100" or "300"), a Select Case picks the diagnosis, and an inner branch either joins every
' entry for that diagnosis or returns the single entry the caller names. The function reads no
' class fields, so calls do not depend on each other and can come in any order. Runtime errors are
' passed to cls错误处理.WriteErr and are not raised to the caller.
Partial Public Class Cls医学数据

    ''' <summary>
    ''' str_诊断病名 must equal one of the Case labels exactly, and str_版本 must be exactly "100" or
    ''' "300"; any other version returns an empty string. When strall is "all", the result is every
    ''' entry for the diagnosis. Otherwise str_其他治疗 names the one entry wanted. Both optional
    ''' parameters are ByRef, but the body only reads them, so the caller's variables come back
    ''' unchanged.
    ''' </summary>
    Public Function Gstr_其他治疗_操作参考(ByVal str_诊断病名 As String, ByVal str_版本 As String, Optional ByRef str_其他治疗 As String = "", Optional ByRef strall As String = "") As String
        '----下面是其他治疗的代码，由字符串str_其他治疗携带
        On Error GoTo Err_Handle
        Dim strTmp As String
        ' In VB.NET this declares all four variables as String. Each diagnosis loads its entries
        ' into them in a fixed order, and that order sets both the sequence of the combined output
        ' and which inner Case returns which text.
        Dim str1, str2, str3, str4 As String
        ' Set before any branch, so every path that falls through without a match returns "" and
        ' not Nothing. Those paths are: an unknown version, an unknown diagnosis, or an unknown
        ' treatment name.
        strTmp = ""



        ' The two versions are separate tables, and a diagnosis found in one is never looked up in
        ' the other. For example, "头痛" exists only under "300", so asking for it with version
        ' "100" returns "". Some names also differ between versions: "痫证" here, "痫病" under 300.
        If str_版本 = "100" Then
            ' Select Case compares the whole string with no trimming, so a diagnosis name with
            ' extra spaces matches no Case and the result stays "".
            Select Case str_诊断病名
                ' Each diagnosis follows the same two steps. First it loads its entry texts into
                ' str1, str2 and so on. Then it builds the result either in combined mode or in
                ' single-selection mode.
                Case "中风"
                    str1 = "电针  选取上述四肢穴位2～3对，进针后作提插行针，使针感向远端扩散，然后用电针机通电，采用疏波或断续波，电流刺激量逐渐加强。通电时间约半分钟，稍停后再通电半分钟，可重复3～4次，使病员产生痠麻感，并使有关肌群出现节律性收缩。本法适用于半身不遂证。"
                    str2 = "拔罐法  采用小口径火罐，选取肩髑、臂脯、曲池、阳池、秩边、环跳、风市、伏兔、阳陵泉、丘墟等穴，分组轮换应用。本法适用于半身不遂证。"
                    ' Only the literal "all" turns on combined mode. The default "" and any other
                    ' value fall through to selection by treatment name.
                    If strall = "all" Then
                        ' Combined mode puts four spaces before each entry and joins the entries
                        ' with CR LF, with no trailing line break. For 中风 the result is "    电针
                        ' …" + vbCrLf + "    拔罐法  …".
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        ' Selection mode returns the entry without the four-space indent. A name
                        ' that is not listed leaves strTmp as "". The key must match the Case text
                        ' exactly: "电针" here, but "电针法" in the version 300 中风 case.
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                            Case "拔罐法"
                                strTmp = str2
                        End Select
                    End If
                ' In combined mode the output is the 电针 entry followed by the 穴位敷贴 entry. The same
                ' two names select them one at a time.
                Case "面瘫"
                    str1 = "电针  选取面部穴针刺后，通电10～15分钟，采用断续波或疏密波以瘫痪肌肉出现收缩现象为好，每日或隔日一次。"
                    str2 = "穴位敷贴  将马钱子锉成粉，约一、二分，撒于膏药或胶布上，贴在患侧的下关穴，隔2～3日更换一次，一般须更换4～5次。"
                    str3 = "皮肤针法  用皮肤针叩刺太阳、印堂及痛处，出血少量，适用于外感头痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                            Case "穴位敷贴"
                                strTmp = str2
                        End Select
                    End If
                ' Here 刺络拔罐 is loaded first and 电针 second, so combined output lists them in that
                ' order. Each key returns the matching variable.
                Case "痹证"
                    str1 = "刺络拔罐  用皮肤针重叩背脊两侧或关节局部，使叩处出血少许，并加拔火罐。本法适用于热痹关节肿痛。"
                    str2 = "电针  选用上述处方4～6穴，进针得气后，予以通电，先用密波5分钟后改疏密波，通电时间为10～20分钟。隔日一次，10次为一疗程，疗程结束，间歇一周，根据病情决定继续电针，或采用其他针法。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "刺络拔罐"
                                strTmp = str1
                            Case "电针"
                                strTmp = str2
                        End Select
                    End If
                ' In version 100, diagnoses with a single entry keep the two-level structure.
                ' Combined mode returns the entry indented, selecting "刺络拔罐" returns it bare, and
                ' any other name returns "".
                Case "漏肩风"
                    str1 = "刺络拔罐  皮肤针叩刺压痛点和病变部位，使少量出血，加拔火罐。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "刺络拔罐"
                                strTmp = str1
                        End Select
                    End If
                ' The key tested is "剌络拔罐", spelled with 剌 exactly as in the entry text. A caller
                ' must pass that same character, because a string that looks similar but uses
                ' another character will not match.
                Case "坐骨神经痛"
                    str1 = "电针  根性：腰4～5夹脊、阳陵泉或委中；干性：秩边或环跳、阳陵泉或委中。进针后通电，采用密波或疏密波，刺激量逐渐由中度到强度。每天一次，每次10～15分钟，10大为一疗程。"
                    str2 = "剌络拔罐  用皮肤针叩刺腰骶部及压痛点出血，加拔火罐。"
                    str3 = "皮肤针法  用皮肤针叩刺太阳、印堂及痛处，出血少量，适用于外感头痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                            Case "剌络拔罐"
                                strTmp = str2
                        End Select
                    End If
                ' The diagnosis label in this version is "痫证". A caller using the version 300
                ' label "痫病" with version "100" gets "".
                Case "痫证"
                    str1 = "电针  (1)神庭  内关；(2)太阳  足三里；(3)风池  仆参   上述三组穴位，可交替选用，采用脉冲电密波，通电10～20分钟。本法适用于间歇期。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                        End Select
                    End If
                Case "咳嗽"
                    str1 = "灸法  大椎  肺俞(或风门)  膏肓   采用麦粒灸，3～5天治疗一次，五次为一疗程。或予艾条灸。每天治疗一次，每次约5～10分钟，以皮肤潮红为度，可和针刺配合应用。本法适用于慢性支气管炎。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "灸法"
                                strTmp = str1
                        End Select
                    End If
                ' Both entries are loaded so that combined mode lists 灸法 before 敷贴法. Each name
                ' selects its own text.
                Case "哮喘"
                    str1 = "灸法  大椎  风门  肺俞  膻中  用麦粒灸，每穴每次灸3～5壮，10天灸1次，3次为一疗程。适用于支气管哮喘缓解期，一般都在伏天用此法治疗。"
                    str2 = "敷贴法  用白芥子、甘遂、细辛、延胡索各15克共研细末，使用时以生姜汁调制成药饼六只，上放少许丁桂散，敷于百劳、肺俞、膏肓上，持续敷2小时后擦掉药物。敷药时有热麻痛等感觉，局部皮肤发红，有时会起泡。本法在夏季初伏、中伏、末伏各进行一次。可连续敷贴3年。适用于儿童。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "灸法"
                                strTmp = str1
                            Case "敷贴法"
                                strTmp = str2
                        End Select
                    End If
                Case "胃痛"
                    str1 = "拔罐法   选用上腹部和背部穴位拔火罐，在针灸后进行。本法适用于虚寒性胃痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "拔罐法"
                                strTmp = str1
                        End Select
                    End If
                Case "腹痛"
                    str1 = "拔罐法  采用大口径火罐，选取上述处方中腹部穴和背俞穴拔罐，每次3～4穴，每日1～ 2次。本法适用于寒邪内积和饮食停滞引起的腹痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "拔罐法"
                                strTmp = str1
                        End Select
                    End If
                ' In this version the key is "拔火罐", the same as the entry's leading name. The
                ' version 300 case for 泄泻 selects the same kind of text with the key "拔罐法".
                Case "泄泻"
                    str1 = "拔火罐   天枢  关元  足三里  上巨虚  下巨虚  大肠俞  小肠俞按腧穴部位，选择不同口径火罐施拔罐法。本法适用于慢性虚寒性泄泻。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "拔火罐"
                                strTmp = str1
                        End Select
                    End If
                Case "脚气"
                    str1 = "电针  风市  足三里  伏兔  悬钟   通电10一15分钟，采用疏波或疏密波刺激量和频率以病员耐受情况而定。每次选二对穴，每日或隔日一次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                        End Select
                    End If
                Case "便秘"
                    str1 = "电针  ①大横  下巨虚；②石门  支沟    通电10～20分钟，采用疏密波。隔日一次。二组穴位可交替选用。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                        End Select
                    End If
                ' The key is "挑治". Any other treatment name with strall not "all" returns "".
                Case "脱肛"
                    str1 = "挑治  在第三腰椎至第二骶椎之间，脊柱中线旁开1.5寸外的纵线上，任选一点进行挑治。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "挑治"
                                strTmp = str1
                        End Select
                    End If
                Case "癃闭"
                    str1 = "电针  刺双侧维道，针尖向曲骨，约2～3寸，采用断续波，刺激量逐渐加强，通电15～30分钟。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                        End Select
                    End If
                Case "阳萎"
                    str1 = "电针  ①八谬  然谷  ②关元  三阴交二组穴可交替使用，用低频脉冲电，通电3～5分钟。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                        End Select
                    End If
                Case "带下"
                    str1 = "艾条灸  命门  神阙  中极  隐白  三阴交艾条熏灸，每穴5分钟，隔日一次，10～15次为一疗程。本法适用乎虚寒带下。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "艾条灸"
                                strTmp = str1
                        End Select
                    End If
                Case "乳少"
                    str1 = "艾条灸  膻中  乳根  艾条熏灸10～20分钟，每日二次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "艾条灸"
                                strTmp = str1
                        End Select
                    End If
                ' In this version the key is "桃治", matching the entry's leading name. The version
                ' 300 case for 疔疮 uses "挑治", so the key a caller passes depends on str_版本.
                Case "疔疮"
                    str1 = "桃治  在背部脊柱两旁，寻取丘疹样突起处，用粗针挑治，每日一次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "桃治"
                                strTmp = str1
                        End Select
                    End If
                ' Combined mode returns the 灸法 entry and then the 拔罐法 entry, joined by CR LF.
                Case "乳痈"
                    str1 = "灸法  初起时用葱白或大蒜捣烂，铺患处，用艾条熏灸10～20分钟，每天1一2次。本方适用于乳痈尚未成脓。"
                    str2 = "拔罐法   选用适当大小玻璃火罐在溃破处吸拔脓液。本法适用痈脓形成阶段。"
                    str3 = "皮肤针法  用皮肤针叩刺太阳、印堂及痛处，出血少量，适用于外感头痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "灸法"
                                strTmp = str1
                            Case "拔罐法"
                                strTmp = str2
                        End Select
                    End If

                Case "痔疮"
                    str1 = "挑治  痔点在第七胸椎两侧和腰骶部范围内寻找。每次选一痔点挑治，七天左右一次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "挑治"
                                strTmp = str1
                        End Select
                    End If
                ' The single 刺络拔罐 entry is returned indented in combined mode and bare when
                ' selected by that name.
                Case "扭伤"
                    str1 = "刺络拔罐  皮肤针重叩压痛部至微出血，加拔火罐。适用于新伤局部血肿明显，陈伤瘀血久留，寒邪袭络等病证。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "刺络拔罐"
                                strTmp = str1
                        End Select
                    End If
                ' The key here is "剌络拔罐", spelled as in the entry text.
                Case "肘劳"
                    str1 = "剌络拔罐  先用皮肤针叩刺局部出血，加拔火罐，每2～3日一次。适宜于局部肿胀者。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "剌络拔罐"
                                strTmp = str1
                        End Select
                    End If
                Case "丹毒"
                    str1 = "剌络拔罐  在红肿部用三棱针散刺或皮肤针叩刺出血，加拔火罐。每口1～2次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "剌络拔罐"
                                strTmp = str1
                        End Select
                    End If
                ' This is the last diagnosis in the version 100 table. A name that matches none of
                ' the Cases leaves strTmp as "".
                Case "目赤肿痛"
                    str1 = "挑治  可在肩胛间按压过敏点，或大椎两旁0.5寸处选点挑治，本法适用于急性结膜炎。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "挑治"
                                strTmp = str1
                        End Select
                    End If
            End Select

        ElseIf str_版本 = "300" Then
            ' The version 300 table lets one Case list several comma-separated labels, so synonyms
            ' give the same result. Single-entry diagnoses use a compact one-condition form in
            ' place of the nested Select.
            Select Case str_诊断病名
                ' With strall "all", the result is three indented lines in the order 耳针法, 点刺出血,
                ' 皮肤针法. With strall "" and str_其他治疗 "点刺出血", the result is the bare str2 text.
                Case "头痛"
                    str1 = "耳针法  选枕、额、脑、神门，毫针刺，或埋针，或王不留行籽贴压。"
                    str2 = "点刺出血  对于顽固性头痛可在耳背静脉点刺出血。"
                    str3 = "皮肤针法  用皮肤针叩刺太阳、印堂及痛处，出血少量，适用于外感头痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "耳针法"
                                strTmp = str1
                            Case "点刺出血"
                                strTmp = str2
                            Case "皮肤针法"
                                strTmp = str3
                        End Select
                    End If
                ' Any of the three labels reaches this branch and returns the same two entries.
                Case "落枕", "失枕", "失颈"
                    str1 = "拔罐法  在患侧项背部行闪罐法，应顺着肌肉走行拔罐。"
                    str2 = "耳针法  选枕、颈椎、神门。毫针中等刺激，持续运针时嘱患者慢慢活动颈项部。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "拔罐法"
                                strTmp = str1
                            Case "耳针法"
                                strTmp = str2
                        End Select
                    End If
                Case "漏肩风", "五十肩", "肩凝证", "冻结肩"
                    ' The compact form covers both modes with one condition. Unlike the nested
                    ' form, the result keeps the four-space indent even when the entry is picked
                    ' by name. Any other name, with strall not "all", leaves "".
                    If strall = "all" Or str_其他治疗 = "刺络拔罐" Then
                        strTmp = Space(4) + "刺络拔罐  皮肤针叩刺压痛点和病变部位，使少量出血，加拔火罐。"
                    End If
                Case "肘劳"
                    ' The key tested is spelled "剌络拔罐", while the returned text begins with 刺络拔罐.
                    ' A caller selects it with the key as written in the condition, not with the
                    ' displayed name.
                    If strall = "all" Or str_其他治疗 = "剌络拔罐" Then
                        strTmp = Space(4) + "刺络拔罐  先用皮肤针叩刺局部出血，加拔火罐，每2～3日一次。适宜于局部肿胀者。"
                    End If
                ' Both labels share three entries, which combined mode returns in the order 耳针法,
                ' 皮肤针法, 穴位注射法.
                Case "腰痛", "腰脊痛"
                    str1 = "耳针法  取患侧耳穴腰骶椎、肾、神门，毫针刺后嘱患者活动腰部；或用揿针埋藏或用王不留行籽贴压。"
                    str2 = "皮肤针法  选择腰部疼痛部位，用皮肤针叩刺出血，加拔火罐。适用于寒湿腰痛和瘀血腰痛。"
                    str3 = "穴位注射法  用地塞米松注射液5ml和普鲁卡因注射液2ml混合液，严格消毒后刺入痛点，无回血后推药液，每穴注射0.5～1ml，每日或隔日1次。"

                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "耳针法"
                                strTmp = str1
                            Case "皮肤针法"
                                strTmp = str2
                            Case "穴位注射法"
                                strTmp = str3
                        End Select
                    End If
                ' This has the same two keys as the version 100 坐骨神经痛 case, so "电针" and "剌络拔罐"
                ' work with either version.
                Case "坐骨神经痛"
                    str1 = "电针  选穴  根性：腰4～5夹脊、阳陵泉或委中；干性：秩边或环跳、阳陵泉或委中。进针后通电，采用密波或疏密波，刺激量逐渐由中度到强度。每天一次，每次10～15分钟，10大为一疗程。"
                    str2 = "剌络拔罐  用皮肤针叩刺腰骶部及压痛点出血，加拔火罐。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                            Case "剌络拔罐"
                                strTmp = str2
                        End Select
                    End If
                Case "痹证"
                    str1 = "刺络拔罐    用皮肤针重叩背脊两侧或关节局部，使叩处出血少许，并加拔火罐。本法适用于热痹关节肿痛。"
                    str2 = "电针   选用上述处方4～6穴，进针得气后，予以通电，先用密波5分钟后改疏密波，通电时间为10～20分钟。隔日一次，10次为一疗程，疗程结束，间歇一周，根据病情决定继续电针，或采用其他针法。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "刺络拔罐"
                                strTmp = str1
                            Case "电针"
                                strTmp = str2
                        End Select
                    End If
                Case "胁痛"
                    ' The key is "皮肤针" with no trailing 法, unlike "皮肤针法" in 头痛. Each Case has its
                    ' own spelling of the key.
                    If strall = "all" Or str_其他治疗 = "皮肤针" Then
                        strTmp = Space(4) + "皮肤针  用皮肤针叩胸胁痛部，加拔火罐。本法适用于劳伤胁痛，有止痛化瘀作用。"
                    End If
                ' The keys here are "头针法", "电针法" and "拔罐法". A caller who passes "电针" (the version
                ' 100 key) with version "300" gets "".
                Case "中风"
                    str1 = "头针法  选顶颞前斜线、顶旁1线及顶旁2线，毫针平刺人头皮下，快速捻转2～3分钟，每次留针30分钟，留针期间反复捻转2～3次。行针后鼓励患者活动肢体。"
                    str2 = "电针法  在患侧上、下肢体各选两个穴位，进针后作提插行针，使针感向远端扩散，然后接通电针仪，采用疏波或断续波，电流刺激量逐渐加强，以患者肌肉微颤为度，每次通电20分钟。"
                    str3 = "拔罐法  采用小口径火罐，选取肩髃、臂臑、曲池、阳池、秩边、环跳、风市、伏兔、阳陵泉、丘墟等穴，分组轮换应用。本法适用于半身不遂证。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "头针法"
                                strTmp = str1
                            Case "电针法"
                                strTmp = str2
                            Case "拔罐法"
                                strTmp = str3
                        End Select
                    End If
                Case "眩晕"
                    str1 = "头针法  顶中线，沿头皮刺人，快速捻转，每日1次，每次留针30分钟。"
                    str2 = "耳针法  选肾上腺、皮质下、额。肝阳上亢者，加肝、胆；痰湿中阻者，加脾；气血两虚者，加脾、胃；肾精亏虚者，加肾、脑。毫针刺或用王不留行籽贴压。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "头针法"
                                strTmp = str1
                            Case "耳针法"
                                strTmp = str2
                        End Select
                    End If
                ' This is the only case that fills str4. Combined mode joins all four entries with
                ' CR LF, in the order 电针法, 刺络拔罐法, 皮肤针法, 穴位敷贴.
                Case "面瘫"
                    str1 = "电针法  选太阳、阳白、地仓、颊车，接通电针仪，采用断续波或疏密波，通电10～20分钟，强度以患者面部肌肉微见跳动而能耐受为度。适用于面瘫的中、后期。每日或隔日一次。"
                    str2 = "刺络拔罐法  用三棱针点刺阳白、颧髎、地仓、颊车，拔罐，每周2次，适用于恢复期。"
                    str3 = "皮肤针法  用梅花针叩刺阳白、颧修、地仓、颊车，以局部潮红为度，每日或隔日1次，适用于恢复期。"
                    str4 = "穴位敷贴  将马钱子锉成粉，约一、二分，撒于膏药或胶布上，贴在患侧的下关穴，隔2～3日更换一次，一般须更换4～5次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3 + vbCrLf + Space(4) + str4
                    Else
                        Select Case str_其他治疗
                            Case "电针法"
                                strTmp = str1
                            Case "刺络拔罐法"
                                strTmp = str2
                            Case "皮肤针法"
                                strTmp = str3
                            Case "穴位敷贴"
                                strTmp = str4
                        End Select
                    End If
                ' The label is "痫病" here. Combined mode and the key "电针" both return the same
                ' indented text.
                Case "痫病"
                    If strall = "all" Or str_其他治疗 = "电针" Then
                        strTmp = Space(4) + "电针   选穴  (1)神庭  内关；(2)太阳  足三里；(3)风池  仆参。上述三组穴位，可交替选用，采用脉冲电密波，通电10～20分钟。本法适用于间歇期。"
                    End If
                Case "癫狂"
                    If strall = "all" Or str_其他治疗 = "电针" Then
                        strTmp = Space(4) + "电针   选穴  (1)水沟  百会；(2)大椎  风府。方法  每次选用一组，针后通以脉冲电流，5～20分钟。根据具体病情选择波形，狂躁型需要持续时间较长的强刺激；抑郁型需要间断的、时间较短的强刺激。每日一次。症状缓解后改为隔日一次。"
                    End If
                ' All three synonym labels share three entries, each selectable by its own name.
                Case "不寐", "失眠", "不得卧"
                    str1 = "皮肤针法  自项至腰部督脉和足太阳经背部第1侧线，用梅花针自上而下叩刺，叩至皮肤潮红为度，每日1次。"
                    str2 = "拔罐法  自项至腰部足太阳经背部侧线，用水罐自上而下行走罐或用闪罐法，以背部潮红为度。"
                    str3 = "耳针法  选皮质下、心、肾、肝、神门、垂前、耳背心。毫针刺，或揿针埋藏，或王不留行籽贴压。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "皮肤针法"
                                strTmp = str1
                            Case "拔罐法"
                                strTmp = str2
                            Case "耳针法"
                                strTmp = str3
                        End Select
                    End If
                Case "郁证"
                    If strall = "all" Or str_其他治疗 = "电针" Then
                        strTmp = Space(4) + "电针   随证选取肢体有关穴位，采用疏密波，通电10～20分钟。一般可连续应用3～7天。。适用于癔病表现在精神、感觉、运动方面的抑制症状。"
                    End If
                ' The key is "发泡法". With strall "all" the result is this one indented entry.
                Case "疟疾"
                    If strall = "all" Or str_其他治疗 = "发泡法" Then
                        strTmp = Space(4) + "发泡法   用鲜毛莨或野薄荷或独头蒜适量捣烂，在发作前1～2小时，外敷在内关或间使穴上3～4小时，用胶布固定。"
                    End If

                ' Three labels map to two entries, selected by "拔罐法" and "刺络拔罐法".
                Case "感冒", "伤风", "时行感冒"
                    str1 = "拔罐法  选大椎、身柱、大杼、肺俞拔罐，留罐15分钟，或用闪罐法。本法适用于风寒感冒。"
                    str2 = "刺络拔罐法  选大椎、风门、身柱、肺俞，消毒后，用三棱针点刺出血，拔火罐于穴位上，留罐10分钟后起罐，清洁消毒局部。本法适用于风热感冒。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "拔罐法"
                                strTmp = str1
                            Case "刺络拔罐法"
                                strTmp = str2
                        End Select
                    End If
                ' In this version the diagnosis has a single entry, so the compact form returns it
                ' indented in both modes.
                Case "咳嗽"
                    If strall = "all" Or str_其他治疗 = "灸法" Then
                        strTmp = Space(4) + "灸法   大椎  肺俞(或风门)  膏肓，采用麦粒灸，3～5天治疗一次，五次为一疗程。或予艾条灸，每天治疗一次，每次约5～10分钟，以皮肤潮红为度，可和针刺配合应用。本法适用于慢性支气管炎。"
                    End If
                Case "哮喘"
                    str1 = "灸法   选穴  大椎  风门  肺俞  膻中，用麦粒灸，每穴每次灸3～5壮，10天灸1次，3次为一疗程。适用于支气管哮喘缓解期，一般都在伏天用此法治疗。"
                    str2 = "敷贴法  用白芥子、甘遂、细辛、延胡索各15克共研细末，使用时以生姜汁调制成药饼六只，上放少许丁桂散，敷于百劳、肺俞、膏肓上，持续敷2小时后擦掉药物。敷药时有热麻痛等感觉，局部皮肤发红，有时会起泡。本法在夏季初伏、中伏、末伏各进行一次。可连续敷贴3年。适用于儿童。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "灸法"
                                strTmp = str1
                            Case "敷贴法"
                                strTmp = str2
                        End Select
                    End If
                ' Combined mode lists 耳针法, 穴位注射法 and 拔罐法 in that order. Each key returns its text
                ' bare.
                Case "胃痛"
                    str1 = "耳针法  用胃、肝、脾、神门、交感、十二指肠，毫针刺用中等强度，或揿针埋藏，或王不留行籽贴压。"
                    str2 = "穴位注射法   用中脘、足三里、肝俞、胃俞、脾俞，每次取2穴，诸穴可交替使用。以黄芪、丹参或当归注射液，每次注入药液1ml，每日或隔日1次。"
                    str3 = "拔罐法  选用上腹部和背部穴位拔火罐，在针灸后进行。本法适用于虚寒性胃痛。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "耳针法"
                                strTmp = str1
                            Case "穴位注射法"
                                strTmp = str2
                            Case "拔罐法"
                                strTmp = str3
                        End Select
                    End If
                Case "腹痛"
                    If strall = "all" Or str_其他治疗 = "拔罐法" Then
                        strTmp = Space(4) + "拔罐法    采用大口径火罐，选取上述处方中腹部穴和背俞穴拔罐，每次3～4穴，每日1～2次。本法适用于寒邪内积和饮食停滞引起的腹痛。"
                    End If
                ' The key tested is "拔罐法", while the returned text begins with 拔火罐. Selection
                ' depends on the key in the condition.
                Case "泄泻"
                    If strall = "all" Or str_其他治疗 = "拔罐法" Then
                        strTmp = Space(4) + "拔火罐    天枢  关元  足三里  上巨虚  下巨虚  大肠俞  小肠俞按腧穴部位，选择不同口径火罐施拔罐法。本法适用于慢性虚寒性泄泻。"
                    End If
                Case "脚气"
                    If strall = "all" Or str_其他治疗 = "电针" Then
                        strTmp = Space(4) + "电针   风市  足三里  伏兔  悬钟，通电10～15分钟，采用疏波或疏密波刺激量和频率以病员耐受情况而定。每次选二对穴，每日或隔日一次。"
                    End If
                ' Version 300 adds an 耳针法 entry after the 电针 entry found in version 100.
                Case "便秘"
                    str1 = "电针  ①大横  下巨虚；②石门  支沟，通电10～20分钟，采用疏密波。隔日一次。二组穴位可交替选用。"
                    str2 = "耳针法  选大肠、直肠、交感、皮质下，毫针刺，中等强度或弱刺激，或用揿针或用王不留行籽贴压。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "电针"
                                strTmp = str1
                            Case "耳针法"
                                strTmp = str2
                        End Select
                    End If
                Case "阳萎"
                    If strall = "all" Or str_其他治疗 = "电针" Then
                        strTmp = Space(4) + "电针  ①八髎  然谷  ②关元  三阴交，二组穴可交替使用，用低频脉冲电，通电3～5分钟。"
                    End If
                Case "癃闭"
                    If strall = "all" Or str_其他治疗 = "电针" Then
                        strTmp = Space(4) + "电针   刺双侧维道，针尖向曲骨，约2～3寸，采用断续波，刺激量逐渐加强，通电15～30分钟。"
                    End If
                ' The key is "耳针法". With strall "all" the same single indented text is returned.
                Case "痛经"
                    If strall = "all" Or str_其他治疗 = "耳针法" Then
                        strTmp = Space(4) + "耳针法  选内生殖器、交感、皮质下、内分泌、神门、肝、肾、腹。每次选2～4穴，在所选的穴位处寻找敏感点，快速捻转数分钟，每日或隔日1次，每次留针20/30分钟。也可用埋针或埋丸法。"
                    End If
                Case "带下"
                    If strall = "all" Or str_其他治疗 = "艾条灸" Then
                        strTmp = Space(4) + "艾条灸  命门  神阙  中极  隐白  三阴交，艾条熏灸，每穴5分钟，隔日一次，10～15次为一疗程。本法适用乎虚寒带下。"
                    End If
                ' Either label reaches this branch. Its keys are "艾条灸", "皮肤针" and "耳针法", in that
                ' output order.
                Case "缺乳", "乳少"
                    str1 = "艾条灸  膻中  乳根，艾条熏灸10～20分钟，每日二次。"
                    str2 = "皮肤针  背部从肺俞至三焦俞及乳房周围，叩刺强度根据证候的虚实决定轻重，一般多用轻刺激或中等刺激。背部从上而下每隔2cm叩打一处，并可沿肋间向左右两侧斜行叩刺，乳房周围作放射状叩刺，乳晕部作环形叩刺，每次叩刺10分钟，每日1次。"
                    str3 = "耳针法 选胸、内分泌、交感、肝、脾。毫针用中等刺激，或用揿针埋藏或用王不留行籽贴压。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "艾条灸"
                                strTmp = str1
                            Case "皮肤针"
                                strTmp = str2
                            Case "耳针法"
                                strTmp = str3
                        End Select
                    End If
                ' In this version the key is "挑治".
                Case "疔疮"
                    str1 = "挑治  在背部脊柱两旁，寻取丘疹样突起处，用粗针挑治，每日一次。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1
                    Else
                        Select Case str_其他治疗
                            Case "挑治"
                                strTmp = str1
                        End Select
                    End If
                ' Version 300 adds a 三棱针法 entry as the third line of the combined output.
                Case "乳痈"
                    str1 = "灸法  初起时用葱白或大蒜捣烂，铺患处，用艾条熏灸10～20分钟，每天1一2次。本方适用于乳痈尚未成脓。"
                    str2 = "拔罐法  选用适当大小玻璃火罐在溃破处吸拔脓液。本法适用痈脓形成阶段。"
                    str3 = "三棱针法  在背部肩胛区寻找阳性反应点。反应点为大如小米粒的红色斑点，指压不褪色，稀疏散在，数个或十几个不等。用三棱针挑刺并挤压出血，出血量以血色变为正常为度。若刺血后拔罐，效果更好。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2 + vbCrLf + Space(4) + str3
                    Else
                        Select Case str_其他治疗
                            Case "灸法"
                                strTmp = str1
                            Case "拔罐法"
                                strTmp = str2
                            Case "三棱针法"
                                strTmp = str3
                        End Select
                    End If
                Case "痔疮"
                    If strall = "all" Or str_其他治疗 = "挑治" Then
                        strTmp = Space(4) + "挑治  痔点在第七胸椎两侧和腰骶部范围内寻找。每次选一痔点挑治，七天左右一次。"
                    End If
                ' The keys are "耳针法" and "刺络拔罐法", so the version 100 key "刺络拔罐" returns "" under
                ' version 300.
                Case "扭伤"
                    str1 = "耳针法  选取相应扭伤部位、神门，中强度刺激，或用王不留行籽贴压。"
                    str2 = "刺络拔罐法  选取阿是穴，用皮肤针叩刺疼痛肿胀部，以微出血为度，加拔火罐。适用于新伤局部血肿明显者或陈伤瘀血久留，寒邪袭络等。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "耳针法"
                                strTmp = str1
                            Case "刺络拔罐法"
                                strTmp = str2
                        End Select
                    End If
                ' Either label returns the one 皮肤针法 entry, indented in both modes.
                Case "急惊风", "惊厥"
                    If strall = "all" Or str_其他治疗 = "皮肤针法" Then
                        strTmp = Space(4) + "皮肤针法  选脾俞、胃俞、夹脊(第7～17椎)。轻轻叩打，每日1次，每次叩打20分。"
                    End If
                Case "瘾疹", "风疹"
                    If strall = "all" Or str_其他治疗 = "耳针法" Then
                        strTmp = Space(4) + "耳针法  选取神门、肾上腺、内分泌、肺、耳尖、耳背静脉。毫针刺，中强度刺激，耳尖、耳背静脉可点刺出血。"
                    End If
                ' Both labels share the 灯火灸法 and 耳针法 entries.
                Case "痄腮", "蛤蟆瘟"
                    str1 = "灯火灸法  选取患侧角孙穴，先将角孙穴处头发剪短，穴位常规消毒，取灯心草蘸香油点燃，迅速触点穴位，并立即提起，可闻及‘叭’的一声。一般灸治1次即可，若肿势不退，次日再灸1次。"
                    str2 = "耳针法  选取面颊、肾上腺、耳尖、耳背静脉，中强度刺激，耳尖及耳背静脉用三棱针点刺出血。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "灯火灸法"
                                strTmp = str1
                            Case "耳针法"
                                strTmp = str2
                        End Select
                    End If
                Case "丹毒"
                    If strall = "all" Or str_其他治疗 = "剌络拔罐" Then
                        strTmp = Space(4) + "剌络拔罐  在红肿部用三棱针散刺或皮肤针叩刺出血，加拔火罐。每日1～2次。"
                    End If
                ' Four synonym labels all return the single 挑治 entry.
                Case "目赤肿痛", "风热眼", "暴风客热", "天行赤眼"
                    If strall = "all" Or str_其他治疗 = "挑治" Then
                        strTmp = Space(4) + "挑治   可在肩胛间按压过敏点，或大椎两旁0.5寸处选点挑治，本法适用于急性结膜炎。"
                    End If
                ' This is the last Case of the version 300 table. Four labels share the 耳针法 and
                ' 刮痧法 entries, and any unlisted diagnosis leaves "".
                Case "高热", "壮热", "实热", "日晡潮热"
                    str1 = "耳针法  选耳尖、耳背静脉、肾上腺、神门。耳尖、耳背静脉用三棱针点刺出血，余穴用毫针刺，强刺激。"
                    str2 = "刮痧法  选脊柱两侧和背俞穴，用特制刮痧板或瓷汤匙蘸食油或清水，刮脊柱两侧和背俞穴，刮至皮肤红紫色为度。"
                    If strall = "all" Then
                        strTmp = Space(4) + str1 + vbCrLf + Space(4) + str2
                    Else
                        Select Case str_其他治疗
                            Case "耳针法"
                                strTmp = str1
                            Case "刮痧法"
                                strTmp = str2
                        End Select
                    End If
            End Select
        End If
        ' Every non-error path ends here. For example, version "200", or diagnosis "头痛" with
        ' version "100", or an unknown treatment name with strall not "all", each returns "".
        Gstr_其他治疗_操作参考 = strTmp
' The normal path and the error path both leave the function through this label.
Err_Exit:
        Exit Function
Err_Handle:
        ' The log entry carries the error text and a fixed label naming this function. The label
        ' includes "100" whichever version was requested.
        Call cls错误处理.WriteErr(Err.Description, "医学数据100：gstr_其他治疗_操作参考")
        ' Resume clears the active error and jumps to Err_Exit, so the function returns and no
        ' exception reaches the caller.
        Resume Err_Exit
    End Function
End Class
