Partial Public Class Cls医学数据

    ''' <summary>
    ''' Builds the prescription help text for one diagnosis under one textbook edition. Only
    ''' editions "100" and "300" have entries; any other edition, or a diagnosis with no Case in
    ''' that edition, returns an empty string. The result is multi-line text joined with vbCrLf,
    ''' ready for display as it stands.
    ''' </summary>
    Public Function Gstr_Help_处方穴位(ByVal str_诊断病名 As String, ByVal str_版本 As String) As String
        ' Any runtime error jumps to err_Renamed, which logs it and leaves through ExitPoint. The
        ' result is only assigned just before ExitPoint, so on that path the function returns
        ' Nothing, not the empty string.
        On Error GoTo err_Renamed
        ' This local accumulator serves the whole lookup. Each matching Case rebuilds it from its
        ' first line, and the value reaches the caller only through the single assignment after
        ' both Select blocks. Nothing is carried over between calls or between the two editions.
        Dim str_Help As String
        ' Starting from "" makes unmatched editions and diagnoses return an empty string, not
        ' Nothing.
        str_Help = ""
        ' The edition is compared as text, not as a number. A value such as " 100" or "100.0" does
        ' not match and gives an empty result. A Nothing edition compares equal to "" under VB
        ' string rules, so it also falls through without an exception.
        If str_版本 = "100" Then
            ' Each Case is a literal diagnosis name, and the caller's text must equal it for this
            ' edition to produce anything. A Nothing diagnosis behaves as "" and matches no Case.
            Select Case str_诊断病名
                ' Layout used throughout: sub-type headings are indented with Space(8) or
                ' Space(6), needling-method lines with Space(2), and point lists with Space(4).
                ' Keep new lines to the same widths so entries line up alike when displayed.
                Case "中风"
                    ' Only the first line of a Case assigns with "="; every later line appends
                    ' with "&". A later line written as a plain assignment would silently drop
                    ' everything built before it in that Case. Worked number: Space(8) & "半身不遂：" &
                    ' vbCrLf is 8 + 5 + 2 = 15 characters.
                    str_Help = Space(8) & "半身不遂：" & vbCrLf
                    ' This appends to the heading built on the line above. Each statement reads
                    ' the current str_Help and produces a new string, so the order of these
                    ' statements is the order of lines on screen. Swapping two statements swaps
                    ' the displayed lines.
                    str_Help = str_Help & Space(2) & "一般均刺病侧穴，也有先针健侧，后针病侧，即‘补健侧，泻患侧’的治法，适用于病程较久者。" & vbCrLf
                    ' Worked number: Space(4) gives 4 characters. The quoted text is 22
                    ' characters: three for the label and colon, eleven for the five point names,
                    ' and eight for the four double-space gaps. vbCrLf adds 2, so this statement
                    ' grows str_Help by 28 characters.
                    str_Help = str_Help & Space(4) & "上肢：肩髃  曲池  手三里  外关  合谷" & vbCrLf
                    str_Help = str_Help & Space(4) & "下肢：环跳  阳陵泉  足三里  解溪  昆仑" & vbCrLf
                    ' This statement holds a whole paragraph in one literal, and the vbCrLf at its
                    ' end is its only line break. Any wrapping inside it is left to the display
                    ' control, so the indent of 2 applies only to the first visual line.
                    str_Help = str_Help & Space(2) & "随证配穴 半身不遂可取患侧的井穴、刺出血，取接续经气之意；上肢还可轮取肩髎、阳池、后溪等穴；下肢轮取风市、阴市、悬钟等穴。病程日久，上肢可配大椎、肩外俞；下肢可配腰阳关、白环俞等，如病侧经筋屈曲拘挛者，肘部配取曲泽，腕部配取大陵，膝部配取曲泉、踝部配取太溪、乃阳病取阴之意。如言语蹇涩，加哑门、廉泉、通里。肌肤不仁，可用皮肤针叩刺患部。" & vbCrLf

                    ' The second sub-type block starts here. No blank line is placed between
                    ' blocks; the vbCrLf ending the previous statement is the only separator, so
                    ' the Space(8) indent alone sets this heading apart from the line above.
                    str_Help = str_Help & Space(8) & "口角歪斜：" & vbCrLf
                    str_Help = str_Help & Space(2) & "初起单刺病侧，病久可左右均刺。" & vbCrLf
                    ' This point list has no label of its own. Its Space(4) indent, and its place
                    ' right after the 2-wide method line, are what tie it to the 口角歪斜 heading.
                    str_Help = str_Help & Space(4) & "地仓  颊车  合谷  内庭  太冲" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  按病部酌取牵正、水沟、四白、下关等穴。" & vbCrLf

                    ' This heading has no method or point lines. The two headings that follow use
                    ' the same width of 8, so the nesting of 闭证 and 脱证 under it shows only through
                    ' their order, not through indentation.
                    str_Help = str_Help & Space(8) & "中脏腑：" & vbCrLf

                    str_Help = str_Help & Space(8) & "闭证：" & vbCrLf
                    ' The 闭证 and 脱证 blocks have the same shape: a heading at 8, a method at 2 and
                    ' points at 4. The 脱证 point list is the closing statement of the Case, which
                    ' is why this pair differs in its trailing line break.
                    str_Help = str_Help & Space(2) & "毫针刺用泻法或点刺出血。" & vbCrLf
                    str_Help = str_Help & Space(4) & "水沟  十二井  太冲  丰隆  劳宫" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴牙关紧闭配颊车、合谷；语言不利配哑门、廉泉、关冲。" & vbCrLf
                    str_Help = str_Help & Space(8) & "脱证：" & vbCrLf
                    str_Help = str_Help & Space(2) & "用大艾炷灸之。" & vbCrLf
                    ' The last piece of each Case carries no trailing vbCrLf, so the returned text
                    ' does not end with a blank line.
                    str_Help = str_Help & Space(4) & "关元  神阙(隔盐灸)"
                ' Like 中风, this entry repeats three blocks of heading, method and points. Edition
                ' 300 arranges the same diagnosis as 实证 and 虚证 blocks, so the two editions show
                ' different sub-types under the same name.
                Case "眩晕"
                    ' Worked number for a heading: "气血不足：" is five characters. With Space(8) and
                    ' vbCrLf, the result after this statement is 15 characters long.
                    str_Help = Space(8) & "气血不足：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用补法，可灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "脾俞  足三里  气海  百会" & vbCrLf
                    str_Help = str_Help & Space(8) & "肝阳上亢：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "风池  肝俞  肾俞  行间  侠溪" & vbCrLf
                    str_Help = str_Help & Space(8) & "痰湿中阻：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用平补平泻法，可灸。" & vbCrLf
                    ' This is the last statement of the Case, so the returned text ends with "头维"
                    ' and no line break. A caller that appends further text must add its own
                    ' vbCrLf first.
                    str_Help = str_Help & Space(4) & "丰隆  中脘  内关  解溪  头维"
                Case "高血压"
                    ' This entry opens with two numbered point groups instead of a heading. Its
                    ' first line therefore starts with four spaces rather than eight, and the two
                    ' method lines that follow use width 2.
                    str_Help = Space(4) & "(1)曲池  足三里；(2)风池  太冲。" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  头痛： 印堂  太阳；失眠：安眠  神门；心悸：郄门  内关。" & vbCrLf
                    str_Help = str_Help & Space(2) & "上述两方轮换选用，可随证配穴，每日或隔日一次。10次为一疗程。"
                ' The four 风邪袭络 point lines each begin with a head region and a full-width colon.
                ' A reader matches location to points by that label, not by line position.
                Case "头痛"
                    str_Help = Space(8) & "风邪袭络：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法，留针。" & vbCrLf
                    str_Help = str_Help & Space(4) & "巅顶部：百会  通天  行间  阿是穴" & vbCrLf
                    str_Help = str_Help & Space(4) & "前头部：上星  头维  合谷  阿是穴" & vbCrLf
                    str_Help = str_Help & Space(4) & "侧头部：率谷 太阳  侠溪  阿是穴" & vbCrLf
                    str_Help = str_Help & Space(4) & "后头部：后顶  天柱  昆仑  阿是穴" & vbCrLf

                    ' 肝阳上亢 also heads a block under 眩晕 in this edition, with a different point
                    ' list. The Select chooses by diagnosis, so identical headings in two Cases
                    ' never mix.
                    str_Help = str_Help & Space(8) & "肝阳上亢：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "风池  百会  悬颅  侠溪  行间" & vbCrLf

                    str_Help = str_Help & Space(8) & "气血不足：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用补法，并灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "百会  气海  肝俞  脾俞  肾俞  合谷  足三里" & vbCrLf

                    str_Help = str_Help & Space(8) & "血瘀阻络：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法，留针，或点刺出血。" & vbCrLf
                    ' This entry closes on a method sentence at width 2 rather than on a point
                    ' list, still with no trailing vbCrLf.
                    str_Help = str_Help & Space(2) & "外伤血瘀阻络，选取上星、头维、率谷、太阳、后顶等穴采用点刺出血。"
                ' Both labels in this Case share one text, so input equal to either string returns
                ' the same result. Edition 300 has a Case for the first label only, so the second
                ' returns empty there.
                Case "三叉神经痛", "三又神经痛"
                    ' There is no heading; the entry starts with a method line. The three nerve
                    ' branches below are labelled inline as 第一支 to 第三支 instead of having headings
                    ' of their own.
                    str_Help = Space(2) & "毫针刺用泻法，持续捻针，留针。" & vbCrLf
                    str_Help = str_Help & Space(4) & "第一支：攒竹 阳白 鱼腰" & vbCrLf
                    str_Help = str_Help & Space(4) & "第二支：四白 巨髎  颧髎" & vbCrLf
                    str_Help = str_Help & Space(4) & "第三支：夹承浆 颊车 下关" & vbCrLf
                    str_Help = str_Help & Space(2) & "三者远取 合谷 三间 内庭"
                Case "面瘫"
                    str_Help = Space(2) & "初起宜浅刺，一周后酌予平刺透穴或斜刺。" & vbCrLf
                    str_Help = str_Help & Space(4) & "风池  翳风  颊车  地仓  合谷  太冲" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴" & vbCrLf
                    str_Help = str_Help & Space(4) & "鼻唇沟平坦：迎香  禾髎；鼻中沟歪斜：水沟；颏唇沟歪斜：承浆；目不能合：阳白  攒竹或申脉  照海；面颊板滞：四白  巨髎。" & vbCrLf
                    ' From this line to the end of the Case, the text is the 诊疗方案 block that
                    ' edition 300 repeats inside its single 面瘫 expression. Phase headings in this
                    ' block use width 2.
                    str_Help = str_Help & Space(4) & "诊疗方案<摘>" & vbCrLf
                    str_Help = str_Help & Space(2) & "急性期" & vbCrLf
                    str_Help = str_Help & Space(4) & "第一周：百会、风府、风池、太冲、合谷等。" & vbCrLf
                    str_Help = str_Help & Space(4) & "第二周：百会、风府、风池、太冲、合谷（健侧或双侧）；神庭、太阳、下关、翳风、巨髎等。" & vbCrLf
                    ' This one statement yields two display lines: the 随症配穴 line, then the 恢复期
                    ' phase heading after the embedded vbCrLf. Anyone counting statements to count
                    ' lines will come up short by one here.
                    str_Help = str_Help & Space(4) & "随症配穴：舌前2/ 3味觉丧失加廉泉；听觉过敏加听宫。" & vbCrLf & Space(2) & "恢复期" & vbCrLf
                    str_Help = str_Help & Space(4) & "百会、风府、风池、太冲、合谷；神庭、太阳、下关、翳风、足三里、内庭。" & vbCrLf
                    str_Help = str_Help & Space(4) & "从神庭、印堂、水沟至承浆，称为中线；" & vbCrLf
                    str_Help = str_Help & Space(4) & "阳白、鱼腰、承泣、四白、巨髎、地仓，称为旁线；" & vbCrLf
                    str_Help = str_Help & Space(4) & "太阳、下关、颊车，称为侧线。" & vbCrLf
                    str_Help = str_Help & Space(4) & "始终以三条基本线上的穴位为主穴。" & vbCrLf
                    ' This statement also carries a second line after its embedded vbCrLf: the
                    ' 联动期和痉挛期 phase heading at width 2.
                    str_Help = str_Help & Space(4) & "随症配穴：眼睑闭合不全取攒竹、鱼尾穴，鼻翼运动障碍取迎香穴，颏肌运动障碍取夹承浆穴。" & vbCrLf & Space(2) & "联动期和痉挛期" & vbCrLf
                    str_Help = str_Help & Space(4) & "百会、风府、风池、太冲、合谷；神庭、太阳、下关、翳风、足三里、内庭。" & vbCrLf
                    str_Help = str_Help & Space(4) & "若面肌跳动选行间、阳陵泉；" & vbCrLf
                    str_Help = str_Help & Space(4) & "若面肌萎缩则选用脾俞、三阴交。" & vbCrLf
                    str_Help = str_Help & Space(4) & "若出现倒错或联动，可以采用缪刺法（即在针刺患侧的同时配合刺健侧），根据倒错或联动部位选用太阳、下关、阳白、鱼腰、承泣、四白、巨髎、地仓、颊车等穴。" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴：风寒袭络证加风池、列缺；风热袭络证加大椎、曲池；风痰阻络证加足三里、丰隆；气虚血瘀证足三里、膈俞。" & vbCrLf
                    ' 电针 is written at width 2, the width used elsewhere for method text. In this
                    ' entry, phase and technique headings share width 2 rather than width 8.
                    str_Help = str_Help & Space(2) & "电针" & vbCrLf
                    str_Help = str_Help & Space(4) & "适应于面肌萎软瘫痪者。一般选取阳白—太阳、下关—巨髎、颊车—地仓三对穴位。阴极在外周，阳极在中心部。"
                ' The first line gives needling rules for four kinds of 痹. The next statement
                ' gives a point group for each kind, matched by name rather than by line.
                Case "痹证"
                    str_Help = Space(2) & "行痹、热痹用毫针泻法浅刺，并可用皮肤针叩刺；痛痹多灸，深刺留针，疼痛剧烈者可兼用揿针或隔姜灸；着痹针灸并施，或采用温针，皮肤针和拔罐法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "行痹：膈俞 血海；痛痹：肾俞  关元；着痹：足三里 商丘；热痹：大椎 曲池 " & vbCrLf
                    str_Help = str_Help & Space(4) & "肩部：肩髃  肩髎  臑俞  " & vbCrLf
                    str_Help = str_Help & Space(4) & "肘部：曲池  合谷  天井  外关  尺泽 " & vbCrLf
                    str_Help = str_Help & Space(4) & "腕部：阳池  外关  阳溪  腕骨 " & vbCrLf
                    str_Help = str_Help & Space(4) & "背脊：水沟  身柱  腰阳关  夹脊 " & vbCrLf
                    str_Help = str_Help & Space(4) & "髀部：环跳  居髎  悬钟 " & vbCrLf
                    str_Help = str_Help & Space(4) & "股部：秩边  承扶  风市  阳陵泉 " & vbCrLf
                    str_Help = str_Help & Space(4) & "膝部：犊鼻  梁丘  阳陵泉  膝阳关 " & vbCrLf
                    str_Help = str_Help & Space(4) & "踝部：申脉  照海  昆仑  丘墟"
                ' In edition 100 only this exact name finds the entry. Edition 300 also accepts
                ' 五十肩, 肩凝证 and 冻结肩, which share its own different text.
                Case "漏肩风"
                    str_Help = Space(2) & "毫针刺用泻法，留针" & vbCrLf
                    str_Help = str_Help & Space(4) & "肩髃  肩髎  肩前  阿是穴  条口  阳陵泉" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  上臂痛：臂臑  曲池；肩胛痛：曲垣  天宗"
                ' This entry has no heading. It has a method line at 2, then base points and
                ' channel-based additions, both at 4.
                Case "坐骨神经痛"
                    str_Help = Space(2) & "一般均用泻法，亦可配合灸法或拔罐" & vbCrLf
                    str_Help = str_Help & Space(4) & "肾俞  气海俞  腰3～5夹脊  次髎  秩边  环跳  阿是穴" & vbCrLf
                    str_Help = str_Help & Space(4) & "循经配穴  太阳经：殷门  委中  承山；少阳经：阳陵泉  阳交  绝骨。" & vbCrLf

                    ' This closing paragraph ends the entry without vbCrLf. Its second sentence
                    ' appears word for word in edition 300's 坐骨神经痛 entry, so a change to it
                    ' belongs in both places.
                    str_Help = str_Help & Space(4) & "按疼痛放散部位，选取上述处方4～6穴，腰臀部穴进针后使针感下传，但不宜多次重复，以免损伤神经。病始起数日，经气阻滞疼痛剧烈者，可选取上肢手太阳、手少阳同名经穴后溪、腕骨、液门、中渚等穴。"
                ' The 刺络拔罐 technique heading further down uses Space(6), not 8. That places it
                ' between the method width of 2 and the point width of 4 on the left edge.
                Case "腰痛"
                    str_Help = Space(2) & "根据证候虚实，酌用毫针补泻，或平补平泻，或针灸并用。" & vbCrLf
                    str_Help = str_Help & Space(4) & "肾俞  委中  夹脊  阿是穴" & vbCrLf
                    str_Help = str_Help & Space(4) & "随症配伍  寒湿：风府 腰阳关；劳损：膈俞 次髎；肾虚：命门 志室 太溪" & vbCrLf
                    str_Help = str_Help & Space(6) & "刺络拔罐" & vbCrLf
                    str_Help = str_Help & Space(2) & "选择压痛部和委中，用皮肤针重叩出血，加拔火罐。本法适用于寒湿腰痛和慢性腰肌劳损。"
                Case "胁痛"
                    ' This entry uses width 6 for its 实证 and 虚证 headings. Edition 300's 胁痛 has the
                    ' same first six lines, apart from the indent of the 虚证 method line, and has
                    ' no 皮肤针 block.
                    str_Help = Space(6) & "实证：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "期门  支沟  阳陵泉  足三里  太冲" & vbCrLf
                    str_Help = str_Help & Space(6) & "虚证：" & vbCrLf
                    ' This is a method line, yet it uses width 4, the width of point lists, so on
                    ' screen it lines up with the points below it.
                    str_Help = str_Help & Space(4) & "毫针刺用补法，或平补平泻法。" & vbCrLf
                    ' This statement produces two display lines: the 虚证 point list, then the 皮肤针
                    ' heading at width 6 after the embedded vbCrLf.
                    str_Help = str_Help & Space(4) & "肝俞  肾俞  期门  行间  足三里  三阴交" & vbCrLf & Space(6) & "皮肤针" & vbCrLf
                    str_Help = str_Help & Space(2) & "用皮肤针叩胸胁痛部，加拔火罐。本法适用于劳伤胁痛，有止痛化瘀作用。"
                Case "痿证"
                    str_Help = Space(2) & "属于肺热及湿热者，单针不灸，用泻法，或兼用皮肤针叩刺；肝肾阴亏者，针用补法。" & vbCrLf
                    ' This literal begins with its own space. With Space(4), the 上肢 line is
                    ' indented five characters, while the 下肢 line below is indented four.
                    str_Help = str_Help & Space(4) & " 上肢：肩髃  曲池  合谷  阳溪" & vbCrLf
                    ' This one statement holds two lines: the 下肢 list, then the closing 随证配穴 line
                    ' at width 2 after the embedded vbCrLf. That line ends the entry without a
                    ' line break.
                    str_Help = str_Help & Space(4) & "下肢：髀关  梁丘  足三里  解溪" & vbCrLf & Space(2) & "随证配穴  肺热：尺泽  肺俞  大椎；湿热：阴陵泉 脾俞；肝肾亏损：肝俞 肾俞 悬钟  阳陵泉"
                ' The second label differs from the first only by a trailing space, so input
                ' carrying that exact space lands here too. Edition 300 has no 痫证 Case in either
                ' form; it answers 痫病 and 羊痫风 instead.
                Case "痫证", "痫证 "
                    ' The whole entry is one display line. A full-width semicolon separates the
                    ' attack-phase points from the interval-phase points; there is no line break
                    ' between them.
                    str_Help = Space(4) & "发作时：百会  人中  后溪  涌泉；间歇期：鸠尾  大椎  腰奇  间使  丰隆"
                ' Here the 电针 technique block is headed at width 8, the same width as the 癫证 and
                ' 狂证 headings. Under 脏躁 the 电针 heading uses width 6.
                Case "癫狂"
                    str_Help = Space(8) & "癫证：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用平补平泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "心俞  肝俞  脾俞  神门  丰隆" & vbCrLf
                    str_Help = str_Help & Space(8) & "狂证：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "水沟  少商  隐白  风府  大陵  曲池  丰隆" & vbCrLf
                    ' From here on, the lines describe the 电针 option, not a third sub-type. Only
                    ' the wording tells them apart from the 狂证 block, because the heading width is
                    ' the same.
                    str_Help = str_Help & Space(8) & "电针" & vbCrLf
                    str_Help = str_Help & Space(4) & "选穴  (1)水沟  百会；(2)大椎  风府 " & vbCrLf
                    str_Help = str_Help & Space(2) & "方法  每次选用一组，针后通以脉冲电流，5～20分钟。根据具体病情选择波形，狂躁型需要持续时间较长的强刺激；抑郁型需要间断的、时间较短的强刺激。每日一次。症状缓解后改为隔日一次。"
                ' The 随证配穴 line keeps five syndrome groups on one display line, separated by
                ' full-width semicolons. Edition 300 answers 不寐 with a different text that it
                ' shares with 失眠 and 不得卧.
                Case "不寐"
                    str_Help = Space(2) & "毫针刺用补法或平补平泻法，或针灸并用。" & vbCrLf
                    str_Help = str_Help & Space(4) & "神门  三阴交" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  心脾亏损：心俞  厥阴俞  脾俞；心肾不交：心俞  肾俞  太溪；心胆虚怯：心俞 胆俞 大陵 丘墟；肝阳上扰：肝俞 间使 太冲 ；脾胃不和：胃俞 足三里"
                ' This name has no Case in edition 300. The same 配穴 wording, from 失语 to 瘫痪参照中风处方,
                ' appears there inside the 郁证 entry instead.
                Case "脏躁"
                    str_Help = Space(2) & "毫针刺用平补平泻法或泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "人中  内关  神门  丰隆  涌泉" & vbCrLf
                    ' Two display lines come from this statement: the 随证配穴 sentence, and the 电针
                    ' heading at width 6 after the embedded vbCrLf.
                    str_Help = str_Help & Space(2) & "随证配穴  失语：哑门  通里；吞咽困难；天突  廉泉；失明：睛明  光明；瘫痪参照中风处方。" & vbCrLf & Space(6) & "电针" & vbCrLf
                    str_Help = str_Help & Space(4) & "方法  随证选取肢体有关穴位，采用疏密波，通电10～20分钟。一般可连续应用3～7天。适用于癔病表现在精神、感觉、运动方面的抑制症状。"
                ' This text is identical to the 怔忡 entry below. The two are separate literals, so
                ' a change here must be repeated there.
                Case "惊悸"
                    str_Help = Space(2) & "毫针刺用平补平泻法。阳虚者可施灸法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "郄门  神门  心俞  巨阙" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  心血不足：膈俞 脾俞 足三里；痰火内动：尺泽 内关 丰隆；水饮内停：脾俞 胃俞 三焦俞"
                ' Same text as 惊悸 above; keep both in step.
                Case "怔忡"
                    str_Help = Space(2) & "毫针刺用平补平泻法。阳虚者可施灸法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "郄门  神门  心俞  巨阙" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  心血不足：膈俞 脾俞 足三里；痰火内动：尺泽 内关 丰隆；水饮内停：脾俞 胃俞 三焦俞"
                Case "疟疾"
                    ' The timing "2 hours before onset" is part of the displayed instruction, not
                    ' something the code enforces.
                    str_Help = Space(2) & "毫针刺用泻法，在发病前2小时左右针之。" & vbCrLf
                    ' The points and the following 配穴 line are repeated word for word in edition
                    ' 300's 疟疾, which has no 发泡法 block.
                    str_Help = str_Help & Space(4) & "大椎  后溪  间使" & vbCrLf
                    str_Help = str_Help & Space(2) & "随证配穴  热盛：商阳  关冲；痞块：章门  脾俞" & vbCrLf
                    ' Unlike the other lines, this literal carries its indentation as 20 spaces
                    ' typed into the string after an extra line holding only Space(2). Changing
                    ' Space() widths elsewhere does not affect it.
                    str_Help = str_Help & Space(8) & "发泡法" & vbCrLf & Space(2) & vbCrLf & "                    方法  用鲜毛莨或野薄荷或独头蒜适量捣烂，在发作前1～2小时，外敷在内关或间使穴上3～4小时，用胶布固定。"
                ' The 拔火罐 technique heading further down shares width 6 with the 风寒 and 风热
                ' headings. Edition 300 accepts 感冒, 伤风 and 时行感冒 for its text; here only 感冒
                ' matches.
                Case "感冒"
                    str_Help = Space(6) & "风寒：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针浅刺用泻法；体虚者用平补平泻，并可用灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "列缺  风门  风池  合谷" & vbCrLf
                    str_Help = str_Help & Space(6) & "风热：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针浅刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "大椎  曲池  合谷  鱼际  外关" & vbCrLf
                    str_Help = str_Help & Space(6) & "拔火罐" & vbCrLf
                    str_Help = str_Help & Space(2) & "选取大椎、身柱、大杼、风门、肺俞等穴拔火罐。本法适用于风寒型感冒。"
                ' Here indentation does mark nesting. 外感 and 内伤 sit at width 6, and the two 内伤
                ' sub-types below sit at width 8.
                Case "咳嗽"
                    str_Help = Space(6) & "外感:" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针浅刺用泻法。风热可疾刺，风寒留针或针后在背部肺俞等穴拔罐。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  肺俞  列缺  合谷" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  咽喉肿痛：少商  尺泽；发热：大椎  外关" & vbCrLf

                    ' This heading has no lines of its own. The two width-8 headings that follow
                    ' are its sub-types, and the Case ends after the second of them.
                    str_Help = str_Help & Space(6) & "内伤：" & vbCrLf

                    str_Help = str_Help & Space(8) & "痰湿侵肺：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用平补平泻法或加灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  肺俞  太渊  章门  太白  丰隆" & vbCrLf
                    str_Help = str_Help & Space(8) & "肝火烁肺：" & vbCrLf
                    str_Help = str_Help & Space(2) & "针泻足厥阴经穴，平补平泻手太阴经穴，不灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  肺俞  尺泽  阳陵泉  太冲"

                ' Both blocks put the word 处方 in front of the point list. The 实证 block adds a 随证配穴
                ' line at width 4, which the 虚证 block lacks.
                Case "哮喘"
                    str_Help = Space(6) & "实证：" & vbCrLf
                    str_Help = str_Help & Space(2) & "不宜灸。毫针刺用泻法，风寒可酌用灸法" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  膻中  列缺  肺俞  尺泽" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  风寒：风门；痰热：丰隆；喘甚：天突 定喘" & vbCrLf
                    str_Help = str_Help & Space(6) & "虚证：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用补法，可酌用灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  肺俞  膏肓  气海  肾俞  足三里  太渊  太溪"
                ' This text is repeated unchanged in edition 300's 肺痨 Case. An edit to one must be
                ' copied to the other.
                Case "肺痨"
                    str_Help = Space(2) & "阴虚多用针法，阳虚多用灸法" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  尺泽  肺俞  膏肓  足三里" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  纳少：脾俞  中脘；潮热：大椎  太溪；盗汗：阴郄  复溜；咯血：鱼际 膈俞；遗精：志室  关元  三阴交；经闭：血海  脾俞"
                ' Three statements with no heading: a method line at 2, then the prescription and
                ' syndrome additions at 4. The last of these ends the result.
                Case "呕吐"
                    str_Help = Space(2) & "寒证留针多灸，热钲疾出不灸." & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  中脘  胃俞  足三里  内关" & vbCrLf
                    str_Help = str_Help & Space(4) & "随症配穴  热吐：合谷 金津 玉液；寒吐：上脘 胃俞；痰饮：膻中  丰隆；食积：下脘 璇玑；肝气：阳陵泉太冲；中虚：脾俞 章门"
                ' The entry has two blocks of heading at 6, method at 2 and prescription at 4.
                ' Each prescription begins with the word 处方.
                Case "胃痛"
                    str_Help = Space(6) & "肝气犯胃：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  中脘  期门  内关  足三里  阳陵泉" & vbCrLf
                    str_Help = str_Help & Space(6) & "脾胃虚寒" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用补法，配合灸治。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  脾俞  胃俞  中脘  章门  内关  足三里"
                ' Three sub-type blocks follow, each with a heading at 6, a method at 2 and points
                ' at 4. Only the first point list carries the 处方 prefix.
                Case "腹痛"
                    str_Help = Space(6) & "寒邪内积：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法，配合隔盐灸神阙。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  中脘  神阙  关元  足三里  公孙。" & vbCrLf
                    str_Help = str_Help & Space(6) & "脾阳不振：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用补法，并灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "脾俞  胃俞  中脘  气海  章门  足三里" & vbCrLf
                    str_Help = str_Help & Space(6) & "饮食停滞：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法，并灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "中脘  天枢  气海  足三里  里内庭"
                ' This entry is repeated line for line in edition 300's 黄疸, where it is built as
                ' one chained expression. Keep the two in step.
                Case "黄疸"
                    str_Help = Space(6) & "阳黄：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "胆俞  阳陵泉  阴陵泉  内庭  太冲" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  胸闷呕恶：内关  公孙；腹胀便秘：大肠俞  天枢" & vbCrLf
                    str_Help = str_Help & Space(6) & "阴黄：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用平补平泻法，并用灸法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "至阳  脾俞  胆俞  中脘  足三里  三阴交" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  神疲畏寒：命门、气海；大便溏薄：天枢、关元。"
                ' The 随证配穴 line holds four 痢 types on one display line. Edition 300 splits its own
                ' 痢疾 additions over several lines.
                Case "痢疾"
                    str_Help = Space(2) & "毫针刺用泻法，偏寒者加灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "合谷  天枢  上巨虚" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  湿热痢：曲池  内庭；寒湿痢：中脘  气海；噤口痢：中脘  内关  内；休息痢：脾俞 胃俞 关元 肾俞"
                ' Edition 300's 脚气 carries the same three lines. It writes the last one at
                ' Space(4) directly, without the extra line and literal spaces used below.
                Case "脚气"
                    str_Help = Space(2) & "偏实者针用泻法；偏虚者针用补法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "阳陵泉  足三里  悬钟  三阴交" & vbCrLf
                    ' The indentation of the second line is written as literal spaces after a line
                    ' holding only Space(4), so it does not follow the Space() widths used
                    ' elsewhere.
                    str_Help = str_Help & Space(4) & vbCrLf & "                    随证配穴  脚气冲心：巨阙  内关  郄门；脾胃虚弱：脾俞  胃俞；跗肿麻木：八风 太白"
                ' The opening method line covers three kinds of constipation at once. The 配穴 line
                ' further down names a fourth group, 气血虚弱, by its own label.
                Case "便秘"

                    str_Help = Space(2) & "实秘针用泻法，虚秘针用补法，寒秘可加灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "大肠俞  天枢  支沟  上巨虚" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  热结：合谷  曲池；气滞：中腕 行间；气血虚弱：脾俞 胃俞；寒秘：灸神阙 气海"
                ' A two-line entry whose text edition 300 repeats unchanged as one expression.
                Case "脱肛"
                    str_Help = Space(2) & "毫针刺用补法，可灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "百会  长强  大肠俞。"
                ' Three cause-based blocks share the heading width of 6. The 外伤 block's method
                ' line leaves the choice between needling and moxibustion open.
                Case "癃闭"

                    str_Help = Space(6) & "肾气不足：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用补法，或用灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "阴谷  肾俞  三焦俞  气海  委阳  " & vbCrLf
                    str_Help = str_Help & Space(6) & "湿热下注：" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法，不灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "三阴交  阴陵泉  膀胱俞 中极" & vbCrLf
                    str_Help = str_Help & Space(6) & "外伤：" & vbCrLf
                    str_Help = str_Help & Space(2) & "针灸酌情选用。" & vbCrLf
                    str_Help = str_Help & Space(4) & "中极  三阴交  血海"
                ' The closing 阴证 line is indented with Space(6), while the 阳证 line above uses
                ' Space(4). Edition 300's copy uses 4 for both.
                Case "水肿"
                    str_Help = Space(2) & "阳证，毫针刺用泻法，一般不灸;阴证，毫针刺用补法，多灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "水分  气海  三焦俞  足三里" & vbCrLf
                    str_Help = str_Help & Space(4) & "阳证：肺俞  合谷  人中" & vbCrLf
                    str_Help = str_Help & Space(6) & "阴证：脾俞  肾俞  阴陵泉"
                ' This text appears unchanged in edition 300's 遗精 Case, so edits must be repeated
                ' there.
                Case "遗精"
                    str_Help = Space(2) & "梦遗毫针刺用平补平泻法；滑精毫针刺用补法，或针灸并用。" & vbCrLf
                    str_Help = str_Help & Space(4) & "关元  大赫  志室" & vbCrLf
                    str_Help = str_Help & Space(4) & "梦遗:心俞、神门、内关；滑精：肾俞、太溪、足三里。"
                Case "阳痿"
                    str_Help = Space(2) & "毫针刺用补法，或针灸并用。" & vbCrLf
                    str_Help = str_Help & Space(4) & "肾俞  命门  三阴交  关元"
                ' Three hernia types follow, each with a heading at 6, a method at 2 and points at
                ' 4. Edition 300 returns the same text, built as a single expression.
                Case "疝气"
                    str_Help = Space(6) & "寒疝" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法，并灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "关元  三阴交  大敦" & vbCrLf
                    str_Help = str_Help & Space(6) & "湿热疝" & vbCrLf
                    str_Help = str_Help & Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "中极  归来  太冲  阴陵泉  三阴交" & vbCrLf
                    str_Help = str_Help & Space(6) & "狐疝" & vbCrLf
                    str_Help = str_Help & Space(2) & "用灸法" & vbCrLf
                    str_Help = str_Help & Space(4) & "关元  三角灸 大墩"
                ' The opening method line covers three timing patterns, and the 配穴 line at the end
                ' names the points for each of them.
                Case "月经不调"
                    str_Help = Space(2) & "经早宜针不灸，用平补平泻法：经迟、经乱，针灸并用。" & vbCrLf
                    str_Help = str_Help & Space(4) & "气海  三阴交" & vbCrLf
                    str_Help = str_Help & Space(4) & "经早：太冲  太溪；经迟：血海  归来；经乱：肾俞  交信  脾俞  足三里"
                ' Each sub-type line carries its method after the colon, on the same line. Each
                ' block is therefore two display lines instead of three.
                Case "痛经"
                    str_Help = Space(2) & "实证：机毫针刺用泻法，酌量用灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "中极  次髎  地机" & vbCrLf
                    str_Help = str_Help & Space(6) & "虚证：毫针刺用补法，并灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "命门  肾俞  关元  足三里  大赫"
                Case "崩漏"
                    str_Help = Space(2) & "实热针用泻法，不灸；虚寒针用补法，多灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "关元  三阴交  隐白" & vbCrLf
                    str_Help = str_Help & Space(4) & "实热：血海、水泉；阴虚：内关 太溪；气虚：足三里、脾俞；虚脱：百会 气海"
                ' Same two-line block shape as 痛经: the heading and method share one line at width
                ' 6, and the points follow at 4.
                Case "经闭"
                    str_Help = Space(6) & "血枯经闭：毫针刺用补法，并灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "脾俞  肾俞  气海  足三里。" & vbCrLf
                    str_Help = str_Help & Space(6) & "血滞经闭：毫针刺用泻法，一般不灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "中极  合谷  血海  三阴交  行间"
                Case "带下"
                    str_Help = Space(2) & "湿热，针用泻法，不灸；寒湿，针用平补平泻法，多灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "带脉  白环俞  气海  三阴交" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  湿热：行间  阴陵泉；寒湿：关元  足三里"
                ' The second label carries a trailing space, so input with that space is accepted
                ' as well. Edition 300 lists only the bare name, so the spaced form returns empty
                ' there.
                Case "胎位不正", "胎位不正 "
                    str_Help = Space(6) & "选穴  至阴" & vbCrLf
                    str_Help = str_Help & Space(4) & "方法  操作时须解松腰带，坐在靠背椅上或仰卧床上，以艾条灸两侧至阴穴15～20分钟。每天1～2次，至胎位转正后为止。据报道，成功率达80%以上，经产妇较初产妇效果更好，以妊娠七个月者成功率最高，八个月以上者次之，也有采用针刺或电针者，但多数用灸法。"
                ' A one-line entry: the point list is the whole result, with no method line.
                ' Edition 300 returns the same text.
                Case "滞产"
                    str_Help = Space(4) & "合谷  三阴交  至阴  独阴"
                ' Edition 300 answers this name with a different text that it shares with 缺乳. Here
                ' 缺乳 itself has no Case.
                Case "乳少"
                    str_Help = Space(2) & "虚者针用补法，可灸；实者针用平补平泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "乳根  膻中  少泽"
                Case "阴挺"
                    str_Help = Space(2) & "毫针刺用补法，并留针多灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "百会  气海  大赫  维道  太冲  照海 "
                ' Edition 300 keeps this material under 惊风 and 惊厥, with 急惊风 as a heading inside
                ' the text. The name 急惊风 itself finds nothing there.
                Case "急惊风"
                    str_Help = Space(2) & "毫针浅刺，疾出不留，用泻法；或三棱针点刺出血。" & vbCrLf
                    str_Help = str_Help & Space(4) & "水沟  印堂  十宣  合谷  太冲" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  壮热：大椎  曲池；痰多：列缺  丰隆；口噤：颊车  合谷"
                Case "遗尿"
                    str_Help = Space(2) & "毫针刺用补法，可灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "关元  中极.三阴交  肾俞  膀胱俞"
                ' Three statements: method at 2, points at 4, and a 配穴 line that also carries the
                ' 割治 procedure.
                Case "疳疾"
                    str_Help = Space(2) & "毫针浅刺不留针，不灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "下脘  足三里  四缝  商丘 " & vbCrLf
                    ' Here the 割治 procedure continues on the 随证配穴 line, right after 大椎. Edition
                    ' 300 starts it on its own line, so the two editions render this part
                    ' differently.
                    str_Help = str_Help & Space(4) & "随证配穴  虫积：百虫窝。潮热：大椎割治,方法  取鱼际部位，纵切约0.4厘米，取出脂肪0.3克左右，然后作外科包扎。"

                ' The whole entry is one statement with five embedded vbCrLf, giving six display
                ' lines: the method, 下肢瘫痪, its 配穴, 上肢瘫痪, its 配穴, and 腹肌瘫痪. The limb headings use
                ' width 6 and their 配穴 lines width 4.
                Case "小儿麻痹后遗症"
                    str_Help = Space(2) & "根据病情采用泻法和补法。并可采用电" & vbCrLf & Space(6) & "下肢瘫痪：肾脊(即腰2夹脊)  环跳  殷门  伏兔  足三里  阳陵泉" & vbCrLf & Space(4) & "随证配穴  抬腿困难：髀关；膝屈曲：阴市  健膝；膝反屈：承扶  委中承山；下垂足：解溪；内翻足：风市  昆仑  丘墟  悬钟；外翻足：阳陵泉  三阴交  太溪；跟行足：承山  昆仑  太溪" & vbCrLf & Space(6) & "上肢瘫痪：颈部夹脊穴(后正中线旁开0.5寸)  臑俞  肩髃  肩髎  曲池  手三里 合谷" & vbCrLf & Space(4) & "随证配穴  举臂困难：天宗  臂臑；伸屈肘无力关：内关 外关；手内外旋：阳池阳溪  后溪  四渎  少海；腕下垂：外关 四渎" & vbCrLf & Space(6) & "腹肌瘫痪：夹脊  梁门  大枢  带脉"

                ' Edition 300 answers 风疹 with a different text that it shares with 瘾疹. Here 瘾疹 has
                ' no Case.
                Case "风疹"
                    str_Help = Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "曲池  合谷  血海  委中  膈俞  天井" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴：呼吸困难：天突；恶心呕吐：内关；腹痛腹泻：天枢。"
                ' This three-line text is repeated unchanged in edition 300's 疔疮 Case.
                Case "疔疮"
                    str_Help = Space(2) & "毫针刺用泻法，或三棱针点刺出血。" & vbCrLf
                    str_Help = str_Help & Space(4) & "身柱  灵台  合谷  委中" & vbCrLf
                    str_Help = str_Help & Space(4) & "本病还可根据患部所属经脉取穴。例如生于面部手阳明经的，配取商阳、曲池；食指端者取曲池、迎香；生于面部足少阳经的，配取阳陵泉、足窍阴；足小趾、次趾的取阳陵泉、听会。如系红丝疗，可沿红丝的止点，依次点刺到起点。"
                ' Edition 300 accepts 蛤蟆瘟 as well, with its own text. Here only this exact name
                ' matches.
                Case "痄腮"
                    str_Help = Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "翳风 关冲  外关  颊车  合谷"

                Case "乳痈"
                    str_Help = Space(2) & "毫针刺用泻法，针后不灸。" & vbCrLf
                    str_Help = str_Help & Space(4) & "足三里  梁丘  期门  内关  肩井"
                Case "乳癖"
                    str_Help = Space(2) & "毫针刺用平补平泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "处方  ①屋翳  膻中  足三里；②天宗  肩井  肾俞" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  肝郁：肝俞  太冲；血虚：血海  三阴交" & vbCrLf
                    str_Help = str_Help & Space(4) & "方法  上述穴位均取双侧。进针后留针20～30分钟，留针期间运针2～3次。肝郁予泻法，血虚宜补法。8次为1疗程，停针2～3天后，继续第二疗程，三个疗程后进行复查。"
                ' Edition 300's 肠痈 moves this method sentence into its 操作 line and pairs it with a
                ' different point list.
                Case "肠痈"
                    str_Help = Space(2) & "毫针刺用泻法，留针时间20～40分钟，一般每日针刺1～ 2次，重证可每隔四小时针刺1次。" & vbCrLf
                    str_Help = str_Help & Space(4) & "足三里  阑尾  曲池  天枢"
                Case "痔疮"
                    str_Help = Space(2) & "毫针刺用泻法，适当深刺。" & vbCrLf
                    str_Help = str_Help & Space(4) & "次髎  长强  会阳  承山  二白"
                ' Seven body-region lines follow, each at width 4. Edition 300 lists seven regions
                ' in a different order, each starting with 阿是穴.
                Case "扭伤"
                    str_Help = Space(2) & "毫针刺用泻法；陈伤留针加灸，或用温针。" & vbCrLf
                    str_Help = str_Help & Space(4) & "肩部：肩YU  肩LAO  肩贞" & vbCrLf
                    str_Help = str_Help & Space(4) & "肘部：曲池  小海  天井" & vbCrLf
                    str_Help = str_Help & Space(4) & "腕部：阳池  阳溪  阳谷" & vbCrLf
                    str_Help = str_Help & Space(4) & "腰部：肾俞  腰阳关  委中" & vbCrLf
                    str_Help = str_Help & Space(4) & "髀部：环跳  秩边  承扶" & vbCrLf
                    str_Help = str_Help & Space(4) & "膝部：梁丘  膝眼  阳关" & vbCrLf
                    str_Help = str_Help & Space(4) & "踝部：解溪  昆仑  丘墟"
                ' In edition 300 this name shares its text with 失枕 and 失颈. Here only 落枕 matches.
                Case "落枕"
                    str_Help = Space(2) & "针用泻法，针后加灸" & vbCrLf
                    str_Help = str_Help & Space(4) & "取大椎、天柱、肩外俞、悬钟、后溪等穴。" & vbCrLf
                    ' This sentence is reused word for word inside edition 300's 落枕 text.
                    str_Help = str_Help & Space(4) & "如不能前后俯仰，可配昆仑、列缺；不能左右回顾，加支正。并可在患部附近穴上，施用火罐。此外还可配用落枕穴。"
                ' The last line's schedule sentence also closes edition 300's 肘劳 operation line,
                ' so edits to it need making in both.
                Case "肘劳"
                    str_Help = Space(2) & "毫针刺用泻法，并灸法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "压痛点  曲池  肘髎  手三里  合谷" & vbCrLf
                    str_Help = str_Help & Space(4) & "压痛点针刺可作多向透刺，或作多针齐刺以疏通经络。留针20分钟。每日或隔日一次，10～15次为一疗程。"
                ' The label includes the parenthesised suffix. The caller's text must contain it
                ' exactly as written, or the lookup returns empty. Edition 300 uses the same
                ' label.
                Case "腱鞘囊肿(中)"
                    str_Help = Space(2) & "治法  局部针刺"
                Case "丹毒"
                    str_Help = Space(2) & "毫针刺用泻法，辅以局部散刺出血。" & vbCrLf
                    str_Help = str_Help & Space(4) & "合谷  曲池  阴陵泉  血海  委中"
                ' Edition 300 places this name in one Case with 蛇串疮 and 缠腰火丹, whose text differs
                ' from this one.
                Case "蛇丹"
                    str_Help = Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "①曲池、合谷、支沟。②血海、三阴交、太冲。" & vbCrLf
                    str_Help = str_Help & Space(4) & "方法  上述两组穴位可交祷选用。进针后采用提插泻法 得气后，留针20～30分钟。每日针治～次。局部沿疱疹分布带多针斜刺。发于面部者，按部选取邻近穴位。施捻转泻法。"
                ' The 随证配穴 line names two syndromes with two points each. Edition 300 folds both
                ' into its own shared text under four names.
                Case "目赤肿痛"
                    str_Help = Space(2) & "毫针刺用泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "合谷  太冲  睛明  太阳" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  风热：少商  上星；肝胆火盛：风池  侠溪"
                ' A single literal with no line breaks, so the whole result is one display line at
                ' width 2.
                Case "麦粒肿"
                    str_Help = Space(2) & "在两肩胛间，第1～7胸椎两侧，探寻淡红色疹点。采用三棱针点刺，挤出少量血液，用棉球擦去，可反复挤3～5次。亦可用缝衣针挑断疹点处的皮卞纤维组织。"
                ' This text is repeated unchanged in edition 300's 聤耳 Case.
                Case "聤耳"
                    str_Help = Space(2) & "毫针刺以泻法为主。" & vbCrLf
                    str_Help = str_Help & Space(4) & "风池  听会  翳风  合谷" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  热盛：大椎  曲池；阴虚：肾俞  太溪"
                ' Identical to the 耳聋 entry below; edits must be made in both places.
                Case "耳鸣"
                    str_Help = Space(2) & "实证针用泻法；虚证兼取足少阴经穴，针用补法，并可用小艾炷灸患部腧穴。" & vbCrLf
                    str_Help = str_Help & Space(4) & "翳风  听会  侠溪  中渚" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  肝胆火盛：太冲，丘墟；外感风邪：外关  合谷；肾虚：肾俞  关元"
                ' Same text as 耳鸣 above; keep both in step.
                Case "耳聋"
                    str_Help = Space(2) & "实证针用泻法；虚证兼取足少阴经穴，针用补法，并可用小艾炷灸患部腧穴。" & vbCrLf
                    str_Help = str_Help & Space(4) & "翳风  听会  侠溪  中渚" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  肝胆火盛：太冲，丘墟；外感风邪：外关  合谷；肾虚：肾俞  关元"
                ' Two lines: the method, then six points. Edition 300 also accepts 脑漏 and adds
                ' syndrome lines.
                Case "鼻渊"

                    str_Help = Space(2) & "毫针刺用泻法" & vbCrLf
                    str_Help = str_Help & Space(4) & "列缺  合谷  迎香  鼻通  印堂  风池"
                ' The method line mentions cross-side needling. Edition 300 keeps that phrase
                ' inside its own 操作 line.
                Case "牙痛"
                    str_Help = Space(2) & "毫针刺用泻法，循经远取可左右交叉刺。" & vbCrLf
                    str_Help = str_Help & Space(4) & "合谷  颊车  内庭  下关" & vbCrLf
                    str_Help = str_Help & Space(4) & "随证配穴  风火：外关 风池；阴虚：太溪  行间"
                ' The heading and method share one line at width 6 for each sub-type, giving two
                ' two-line blocks.
                Case "咽喉肿痛"
                    str_Help = Space(6) & "实热证：毫针刺用泻法" & vbCrLf
                    str_Help = str_Help & Space(4) & "少商  合谷  尺泽 陷谷 关冲" & vbCrLf
                    str_Help = str_Help & Space(6) & "阴虚证：针用平补平泻法。" & vbCrLf
                    str_Help = str_Help & Space(4) & "太溪 照海 鱼际"
                ' The entry starts directly with the point list at width 4, and the method line
                ' that follows is also at 4. Edition 300 repeats both lines but indents the method
                ' by 2.
                Case "近视"
                    str_Help = Space(4) & "承泣  睛明  风池  翳明  合谷  足三里" & vbCrLf
                    str_Help = str_Help & Space(4) & "方法  上述处方可分成两组，交替选用。眼区穴宜轻捻缓进，退针时至皮下疾出之，随即予棉球按压1分钟。合谷、足三里、风池、翳明可捻转或提插法，间歇运针。留针20～30分钟。其中风池、翳明两穴针感须扩散至颞及前额或至眼区。"
            End Select


        ElseIf str_版本 = "300" Then

            ' Lookups do not fall back between editions. A name present only in edition 100 (for
            ' example 急惊风 or 脏躁) returns empty here, and names only listed here (for example 泄泻 or
            ' 消渴) return empty under edition 100. Several entries below repeat, fully or in part,
            ' the wording of their edition 100 counterparts. They are separate literals, so an
            ' edit to one does not reach the other.
            Select Case str_诊断病名
                Case "头痛"
                    ' Edition 300 entries mostly build each block in one chained expression, with
                    ' vbCrLf between lines. Worked number: the first segment renders as 4 spaces,
                    ' "前头部:  印堂、攒竹、合谷、内庭", then CR LF.
                    str_Help = Space(4) & "前头部:  印堂、攒竹、合谷、内庭" & vbCrLf & Space(4) & "侧头部:  率谷、外关、足临泣" & vbCrLf & Space(4) & "后头部:  天柱、后溪、申脉" & vbCrLf & Space(4) & "巅顶部：四神聪、太冲、内关" & vbCrLf
                    ' This statement appends the whole 外感头痛 block: heading, main points, three
                    ' syndrome additions and the 操作 line. It ends with vbCrLf so the next block
                    ' starts on a fresh line.
                    str_Help = str_Help & Space(8) & "外感头痛" & vbCrLf & Space(4) & "主穴  列缺  百会 太阳 风池" & vbCrLf & Space(4) & "风寒：风门" & vbCrLf & Space(4) & "风热：曲池、大椎" & vbCrLf & Space(4) & "风湿：阴陵泉" & vbCrLf & Space(2) & "操作  毫针泻法。风门拔罐或艾灸；大椎点刺出血。" & vbCrLf
                    ' This adds the 内伤头痛 heading and the 实证 sub-heading, both at width 8, then the
                    ' points. The 实证 操作 line is the first piece of the next statement, so this
                    ' block is split across two statements.
                    str_Help = str_Help & Space(8) & "内伤头痛" & vbCrLf & Space(8) & "实证" & vbCrLf & Space(4) & "主穴  百会  头维  风池" & vbCrLf & Space(4) & "肝阳上亢:  加太冲、太溪、侠溪" & vbCrLf & Space(4) & "痰浊头痛:  加太阳、丰隆、阴陵泉" & vbCrLf & Space(4) & "瘀血头痛:  加阿是穴、血海、膈俞、内关" & vbCrLf

                    ' This statement first finishes the 实证 block with its 操作 line, then builds the
                    ' 虚证 block. As the last statement of the Case, it ends without vbCrLf.
                    str_Help = str_Help & Space(2) & "操作  毫针泻法。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "主穴  百会  风池  足三里" & vbCrLf & Space(4) & "血虚:  加三阴交、肝俞、脾俞" & vbCrLf & Space(4) & "肾虚:  加太溪、肾俞、悬钟" & vbCrLf & Space(2) & "操作  风池用平补平泻法。余穴均用补法。"
                ' 面痛, 面头痛, 面颊痛 and 三叉神经痛 carry the same text as four separate literals. A change
                ' to one must be copied to the other three.
                Case "面痛"
                    str_Help = Space(4) & "主穴:  攒竹  四白  下关  地仓  合谷  风池" & vbCrLf & Space(4) & "眼部疼痛者，加丝竹空、阳白、外关" & vbCrLf & Space(4) & "上颌部痛者，加颧髎、迎香" & vbCrLf & Space(4) & "下颌部痛者，加承浆、颊车、翳风、内庭" & vbCrLf & Space(4) & "风寒证者，加列缺" & vbCrLf & Space(4) & "风热证者，加曲池、尺泽" & vbCrLf & Space(4) & "气血瘀滞者，加太冲、三阴交" & vbCrLf & Space(2) & "操作  毫针泻法。"
                ' Same text as 面痛; keep all four facial-pain entries identical.
                Case "面头痛"
                    str_Help = Space(4) & "主穴:  攒竹  四白  下关  地仓  合谷  风池" & vbCrLf & Space(4) & "眼部疼痛者，加丝竹空、阳白、外关" & vbCrLf & Space(4) & "上颌部痛者，加颧髎、迎香" & vbCrLf & Space(4) & "下颌部痛者，加承浆、颊车、翳风、内庭" & vbCrLf & Space(4) & "风寒证者，加列缺" & vbCrLf & Space(4) & "风热证者，加曲池、尺泽" & vbCrLf & Space(4) & "气血瘀滞者，加太冲、三阴交" & vbCrLf & Space(2) & "操作  毫针泻法。"
                ' Same text as 面痛; keep all four facial-pain entries identical.
                Case "面颊痛"
                    str_Help = Space(4) & "主穴:  攒竹  四白  下关  地仓  合谷  风池" & vbCrLf & Space(4) & "眼部疼痛者，加丝竹空、阳白、外关" & vbCrLf & Space(4) & "上颌部痛者，加颧髎、迎香" & vbCrLf & Space(4) & "下颌部痛者，加承浆、颊车、翳风、内庭" & vbCrLf & Space(4) & "风寒证者，加列缺" & vbCrLf & Space(4) & "风热证者，加曲池、尺泽" & vbCrLf & Space(4) & "气血瘀滞者，加太冲、三阴交" & vbCrLf & Space(2) & "操作  毫针泻法。"
                ' Same text as 面痛; keep all four facial-pain entries identical.
                Case "三叉神经痛"
                    str_Help = Space(4) & "主穴:  攒竹  四白  下关  地仓  合谷  风池" & vbCrLf & Space(4) & "眼部疼痛者，加丝竹空、阳白、外关" & vbCrLf & Space(4) & "上颌部痛者，加颧髎、迎香" & vbCrLf & Space(4) & "下颌部痛者，加承浆、颊车、翳风、内庭" & vbCrLf & Space(4) & "风寒证者，加列缺" & vbCrLf & Space(4) & "风热证者，加曲池、尺泽" & vbCrLf & Space(4) & "气血瘀滞者，加太冲、三阴交" & vbCrLf & Space(2) & "操作  毫针泻法。"
                ' 落枕, 失枕 and 失颈 each hold their own copy of this text; edits must be made in all
                ' three.
                Case "落枕"
                    str_Help = Space(4) & "主穴  外劳宫  阿是穴  肩井  后溪  悬钟" & vbCrLf & Space(4) & "风寒袭络  加风池、合谷" & vbCrLf & Space(4) & "气血瘀滞  内关及局部阿是穴肩痛  肩髃、外关" & vbCrLf & Space(4) & "背痛  肩外俞、天宗" & vbCrLf & Space(4) & "如不能前后俯仰，可配昆仑、列缺；不能左右回顾，加支正。" & vbCrLf & Space(4) & "操作  毫针泻法。" & vbCrLf & Space(2) & "外劳宫是治疗本病的经验穴。"
                ' Same text as 落枕; keep all three copies in step.
                Case "失枕"
                    str_Help = Space(4) & "主穴  外劳宫  阿是穴  肩井  后溪  悬钟" & vbCrLf & Space(4) & "风寒袭络  加风池、合谷" & vbCrLf & Space(4) & "气血瘀滞  内关及局部阿是穴肩痛  肩髃、外关" & vbCrLf & Space(4) & "背痛  肩外俞、天宗" & vbCrLf & Space(4) & "如不能前后俯仰，可配昆仑、列缺；不能左右回顾，加支正。" & vbCrLf & Space(4) & "操作  毫针泻法。" & vbCrLf & Space(2) & "外劳宫是治疗本病的经验穴。"
                ' Same text as 落枕; keep all three copies in step.
                Case "失颈"
                    str_Help = Space(4) & "主穴  外劳宫  阿是穴  肩井  后溪  悬钟" & vbCrLf & Space(4) & "风寒袭络  加风池、合谷" & vbCrLf & Space(4) & "气血瘀滞  内关及局部阿是穴肩痛  肩髃、外关" & vbCrLf & Space(4) & "背痛  肩外俞、天宗" & vbCrLf & Space(4) & "如不能前后俯仰，可配昆仑、列缺；不能左右回顾，加支正。" & vbCrLf & Space(4) & "操作  毫针泻法。" & vbCrLf & Space(2) & "外劳宫是治疗本病的经验穴。"
                ' Listing several names in one Case makes them share a single literal. This is the
                ' form that keeps synonyms from drifting apart, unlike the repeated copies above.
                Case "漏肩风", "五十肩", "肩凝证", "冻结肩"
                    ' The Space(10) indents in this entry appear nowhere else in the file. They
                    ' mark lines that continue the 配穴 or 定位 item above. The whole entry is one
                    ' expression of thirty display lines, so a single misplaced & or vbCrLf
                    ' affects all of it.
                    str_Help = Space(4) & "主穴  肩髃  肩髎  肩贞  肩前  阿是穴" & vbCrLf & Space(4) & "肩前部疼痛明显  加合谷" & vbCrLf & Space(4) & "肩后部疼痛明显  加后溪 " & vbCrLf & Space(4) & "肩外侧疼痛明显  加外关" & vbCrLf & Space(4) & "上臂痛：臂臑  曲池；肩胛痛：曲垣  天宗" & vbCrLf & Space(4) & "外邪内侵者，加合谷、风池" & vbCrLf & Space(4) & "气滞血瘀者，加内关、膈俞" & vbCrLf & Space(4) & "气血虚弱者，加足三里、气海" & vbCrLf & Space(2) & "操作  足三里、气海用补法，余穴均用泻法。" & vbCrLf & Space(6) & "诊疗方案<摘>" & vbCrLf & Space(2) & "1.粘连前期" & vbCrLf & Space(4) & "主穴：肩前、肩髎、肩髃、臑俞、外关、合谷。" & vbCrLf & Space(4) & "配穴：若风寒重可加用风门、风池穴；" & vbCrLf & Space(10) & "若湿重，可加用曲池、阴陵泉穴或采用平衡针疗法；" & vbCrLf & Space(10) & "若有瘀滞可加用肩贞、阳陵泉、条口穴。" & vbCrLf & Space(4) & "平衡针疗法" & vbCrLf & Space(4) & "主穴：肩痛穴。" & vbCrLf & Space(4) & "配穴：疼痛及项加颈痛穴。" & vbCrLf & Space(4) & "定位：①肩痛穴：位于腓骨小头与外踝连线的上1/3处。" & vbCrLf & Space(10) & "②颈痛穴：在手背部，握拳第四掌骨与第五掌骨之间，指掌关节前凹陷中。" & vbCrLf & Space(4) & "取穴原则：肩痛穴与颈痛穴采用交叉取穴，即右侧患病针刺左侧穴位，左侧患病针刺右侧穴位。" & vbCrLf & Space(2) & "2.粘连期" & vbCrLf & Space(4) & "主穴：肩前、肩髎、肩髃、臑俞、外关、合谷。" & vbCrLf & Space(4) & "配穴：若有瘀滞可加用肩贞、阳陵泉、条口穴。" & vbCrLf & Space(10) & "气血虚加足三里、气海、血海。" & vbCrLf & Space(4) & "平衡针疗法" & vbCrLf & Space(4) & "主穴：肩痛穴。" & vbCrLf & Space(4) & "配穴：疼痛及项加颈痛穴、正气亏虚加升提穴。" & vbCrLf & Space(4) & "定位：提穴：两耳尖向上与正中线交点前1～2寸。" & vbCrLf & Space(4) & "取穴原则：肩痛穴与颈痛穴采用交叉取穴，即右侧患病针刺左侧穴位，左侧患病针刺右侧穴位。"
                ' Each 压痛点 line below names a location around the elbow and the points it adds, so
                ' the reader picks a line by where the tenderness is.
                Case "肘劳"
                    ' The closing schedule sentence repeats the end of edition 100's 肘劳 text.
                    str_Help = Space(4) & "主穴  阿是穴" & vbCrLf & Space(4) & "肘关节外上方(肱骨外上髁周围)有明显的压痛点，加曲池、肘髎、手三里、合谷" & vbCrLf & Space(4) & "肘关节内下方(肱骨内上髁周围)有明显的压痛点，加阳谷、小海" & vbCrLf & Space(4) & "肘关节外部(尺骨鹰嘴处)有明显的压痛点，加外关、天井" & vbCrLf & Space(2) & "操作  毫针泻法。局部可加温和灸或加低频电针。肘关节外上方疼痛明显者，可用隔姜灸。留针20分钟。每日或隔日一次，10～15次为一疗程。"
                ' Same text as 腰脊痛 below, stored twice; edit both.
                Case "腰痛"
                    str_Help = Space(4) & "主穴  阿是穴  大肠俞  委中" & vbCrLf & Space(4) & "寒湿腰痛者，加腰阳关" & vbCrLf & Space(4) & "瘀血腰痛者，加膈俞" & vbCrLf & Space(4) & "肾虚腰痛者，加肾俞、命门、志室" & vbCrLf & Space(4) & "脊中部病证者，加后溪" & vbCrLf & Space(4) & "腰脊两侧经证者，加申脉" & vbCrLf & Space(2) & "操作 主穴均采用泻法。寒湿证加艾灸；瘀血证加刺络拔罐；肾虚证配穴用补法，肾阳虚加艾灸" & vbCrLf & Space(2) & "委中为治疗腰背疼痛之要穴。"
                ' Same text as 腰痛 above; keep both in step.
                Case "腰脊痛"
                    str_Help = Space(4) & "主穴  阿是穴  大肠俞  委中" & vbCrLf & Space(4) & "寒湿腰痛者，加腰阳关" & vbCrLf & Space(4) & "瘀血腰痛者，加膈俞" & vbCrLf & Space(4) & "肾虚腰痛者，加肾俞、命门、志室" & vbCrLf & Space(4) & "脊中部病证者，加后溪" & vbCrLf & Space(4) & "腰脊两侧经证者，加申脉" & vbCrLf & Space(2) & "操作 主穴均采用泻法。寒湿证加艾灸；瘀血证加刺络拔罐；肾虚证配穴用补法，肾阳虚加艾灸" & vbCrLf & Space(2) & "委中为治疗腰背疼痛之要穴。"
                ' Three display lines: main points, the upper-limb alternative, then a short 操作
                ' line at width 2.
                Case "坐骨神经痛"
                    str_Help = Space(4) & "主穴  大肠俞  腰夹脊  环跳  委中  阳陵泉  悬钟  丘墟" & vbCrLf & Space(4) & "病始起数日，经气阻滞疼痛剧烈者，可选取上肢手太阳、手少阳同名经穴后溪、腕骨、液门、中渚等穴。" & vbCrLf & Space(2) & "操作 毫针泻法。"
                ' The eight region lines are the same as edition 100's 痹证 list, but without the
                ' trailing spaces inside the literals.
                Case "痹证"
                    str_Help = Space(4) & "主穴  阿是穴  局部经穴" & vbCrLf & Space(4) & "行痹者，加膈俞、血海" & vbCrLf & Space(4) & "痛痹者，加肾俞、关元" & vbCrLf & Space(4) & "着痹者，加阴陵泉、足三里" & vbCrLf & Space(4) & "热痹者，加大椎、曲池" & vbCrLf & Space(4) & "肩部：肩髃  肩髎  臑俞" & vbCrLf & Space(4) & "肘部：曲池  合谷  天井  外关  尺泽" & vbCrLf & Space(4) & "腕部：阳池  外关  阳溪  腕骨" & vbCrLf & Space(4) & "背脊：水沟  身柱  腰阳关  夹脊" & vbCrLf & Space(4) & "髀部：环跳  居髎  悬钟" & vbCrLf & Space(4) & "股部：秩边  承扶  风市  阳陵泉" & vbCrLf & Space(4) & "膝部：犊鼻  梁丘  阳陵泉  膝阳关" & vbCrLf & Space(4) & "踝部：申脉  照海  昆仑  丘墟" & vbCrLf & Space(2) & "操作  毫针泻法或平补平泻法。痛痹、着痹可加灸法。大椎、曲池可点刺出血。局部穴位可加拔罐法。"
                ' Built as one expression, this repeats edition 100's opening six lines for 胁痛.
                ' The 虚证 method line here is at width 2.
                Case "胁痛"
                    str_Help = Space(6) & "实证：" & vbCrLf & Space(2) & "毫针刺用泻法。" & vbCrLf & Space(4) & "期门  支沟  阳陵泉  足三里  太冲" & vbCrLf & Space(6) & "虚证：" & vbCrLf & Space(2) & "毫针刺用补法，或平补平泻法。" & vbCrLf & Space(4) & "肝俞  肾俞  期门  行间  足三里  三阴交"
                ' This expression produces 23 display lines under two width-8 headings, 中经络 and
                ' 中脏腑. The 病程日久 sentence matches the end of edition 100's 半身不遂 paragraph, so edits
                ' to it need making in both.
                Case "中风"
                    str_Help = Space(8) & "中经络" & vbCrLf & Space(4) & "主穴  内关  水沟  三阴交  极泉  尺泽  委中" & vbCrLf & Space(4) & "肝阳暴亢者，加太冲、太溪" & vbCrLf & Space(4) & "风痰阻络者，加丰隆、合谷" & vbCrLf & Space(4) & "痰热腑实者，加曲池、内庭、丰隆" & vbCrLf & Space(4) & "气虚血瘀者，加足三里、气海" & vbCrLf & Space(4) & "阴虚风动者，加太溪、风池" & vbCrLf & Space(4) & "口角歪斜者，加颊车、地仓" & vbCrLf & Space(4) & "上肢不遂者，加肩髃、手三里、合谷" & vbCrLf & Space(4) & "下肢不遂者，加环跳、阳陵泉、阴陵泉" & vbCrLf & Space(4) & "头晕者，加风池、完骨、天柱" & vbCrLf & Space(4) & "足内翻者，加丘墟透照海" & vbCrLf & Space(4) & "便秘者，加水道、归来、丰隆、支沟" & vbCrLf & Space(4) & "复视者，加风池、天柱、睛明、球后" & vbCrLf & Space(4) & "尿失禁、尿潴留者，加中极、曲骨、关元" & vbCrLf & Space(4) & "病程日久，上肢可配大椎、肩外俞；下肢可配腰阳关、白环俞等，如病侧经筋屈曲拘挛者，肘部配取曲泽，腕部配取大陵，膝部配取曲泉、踝部配取太溪、乃阳病取阴之意。如言语蹇涩，加哑门、廉泉、通里。肌肤不仁，可用皮肤针叩刺患部。" & vbCrLf & Space(4) & "操作  内关用泻法；水沟用雀啄法，余穴按虚补实泻法操作。一般均刺病侧穴;病程较久者,也有先针健侧，后针病侧;口角歪斜,初起单刺病侧，病久可左右均刺。" & vbCrLf & Space(8) & "中脏腑" & vbCrLf & Space(4) & "主穴  内关  水沟" & vbCrLf & Space(4) & "闭证者加十二井穴、太冲、合谷" & vbCrLf & Space(4) & "脱证者加关元、气海、神阙" & vbCrLf & Space(4) & "牙关紧闭配颊车、合谷；语言不利配哑门、廉泉、关冲。" & vbCrLf & Space(4) & "操作  内关、水沟操作同前。十二井穴用三棱针点刺出血；太冲、合谷用泻法,关元、气海用大艾炷灸法，神阙用隔盐灸法。"
                ' Two blocks, 实证 and 虚证, each with main points, syndrome additions and an 操作 line
                ' at width 2.
                Case "眩晕"
                    str_Help = Space(8) & "实证" & vbCrLf & Space(4) & "主穴  风池  百会  内关  太冲" & vbCrLf & Space(4) & "肝阳上亢者，加行间、侠溪、太溪" & vbCrLf & Space(4) & "痰湿中阻者，加头维、丰隆、中脘、阴陵泉" & vbCrLf & Space(2) & "操作  毫针用泻法。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "主穴   风池  百会  肝俞  肾俞  足三里" & vbCrLf & Space(4) & "气血两虚者，加气海、脾俞、胃俞" & vbCrLf & Space(4) & "肾精亏虚者，加太溪、悬钟、三阴交" & vbCrLf & Space(2) & "操作  风池用平补平泻法，肝俞、肾俞、足三里用补法。"
                ' Mostly the same wording as the edition 100 高血压 entry, held as a separate
                ' literal.
                Case "高血压"
                    str_Help = Space(4) & "(1)曲池  足三里；(2)风池  太冲。" & vbCrLf & Space(2) & "随证配穴  头痛：印堂  太阳；失眠：安眠  神门；心悸：郄门  内关。" & vbCrLf & Space(2) & "上述两方轮换选用，可随证配穴，每日或隔日一次。10次为一疗程。"
                ' The "诊疗方案<摘>" part repeats the block in the edition 100 面瘫 entry line for line.
                ' Changes to the treatment plan need making in both editions.
                Case "面瘫"
                    str_Help = Space(4) & "主穴  攒竹  鱼腰  阳白  四白  颧髎  颊车  地仓  合谷  昆仑" & vbCrLf & Space(4) & "风寒证者，加风池" & vbCrLf & Space(4) & "风热证者，加曲池" & vbCrLf & Space(4) & "恢复期，加足三里" & vbCrLf & Space(4) & "人中沟歪斜者，加水沟" & vbCrLf & Space(4) & "鼻唇沟浅者，加迎香" & vbCrLf & Space(2) & "操作  面部腧穴均行平补平泻法，恢复期可加灸法。在急性期，取穴不宜过多，肢体远端的腧穴行泻法；在恢复期（一周后），肢体远端的足三里施行补法，合谷行平补平泻法。余穴均用泻法。" & vbCrLf & Space(4) & "诊疗方案<摘>" & vbCrLf & Space(2) & "急性期" & vbCrLf & Space(4) & "第一周：百会、风府、风池、太冲、合谷等。" & vbCrLf & Space(4) & "第二周：百会、风府、风池、太冲、合谷（健侧或双侧）；神庭、太阳、下关、翳风、巨髎等。" & vbCrLf & Space(4) & "随症配穴：舌前2/ 3味觉丧失加廉泉；听觉过敏加听宫。" & vbCrLf & Space(2) & "恢复期" & vbCrLf & Space(4) & "百会、风府、风池、太冲、合谷；神庭、太阳、下关、翳风、足三里、内庭。" & vbCrLf & Space(4) & "从神庭、印堂、水沟至承浆，称为中线；" & vbCrLf & Space(4) & "阳白、鱼腰、承泣、四白、巨髎、地仓，称为旁线；" & vbCrLf & Space(4) & "太阳、下关、颊车，称为侧线。" & vbCrLf & Space(4) & "始终以三条基本线上的穴位为主穴。" & vbCrLf & Space(4) & "随症配穴：眼睑闭合不全取攒竹、鱼尾穴，鼻翼运动障碍取迎香穴，颏肌运动障碍取夹承浆穴。" & vbCrLf & Space(2) & "联动期和痉挛期" & vbCrLf & Space(4) & "百会、风府、风池、太冲、合谷；神庭、太阳、下关、翳风、足三里、内庭。" & vbCrLf & Space(4) & "若面肌跳动选行间、阳陵泉；" & vbCrLf & Space(4) & "若面肌萎缩则选用脾俞、三阴交。" & vbCrLf & Space(4) & "若出现倒错或联动，可以采用缪刺法（即在针刺患侧的同时配合刺健侧），根据倒错或联动部位选用太阳、下关、阳白、鱼腰、承泣、四白、巨髎、地仓、颊车等穴。" & vbCrLf & Space(4) & "随证配穴：风寒袭络证加风池、列缺；风热袭络证加大椎、曲池；风痰阻络证加足三里、丰隆；气虚血瘀证足三里、膈俞。" & vbCrLf & Space(2) & "电针" & vbCrLf & Space(4) & "适应于面肌萎软瘫痪者。一般选取阳白—太阳、下关—巨髎、颊车—地仓三对穴位。阴极在外周，阳极在中心部。"
                ' Both limb lines list main points, with syndrome additions and muscle-wasting
                ' additions after them.
                Case "痿证"
                    ' The 操作 line here is at width 4, the same as the point lines, while most
                    ' entries in this edition place 操作 at width 2.
                    str_Help = Space(4) & "上肢：肩髃  曲池  合谷  颈胸部夹脊穴" & vbCrLf & Space(4) & "下肢：髀关  伏兔  足三里  阳陵泉  三阴交 腰部夹脊穴" & vbCrLf & Space(4) & "肺热伤津者，加尺泽、肺俞、二间" & vbCrLf & Space(4) & "湿热浸淫者，加阴陵泉、大椎、内庭" & vbCrLf & Space(4) & "脾胃虚弱者，加太白、中脘、关元" & vbCrLf & Space(4) & "肝肾亏虚者，加太溪、肝俞、肾俞" & vbCrLf & Space(4) & "上肢肌肉萎缩者，加手阳明经排刺" & vbCrLf & Space(4) & "下肢肌肉萎缩者，加足阳明经排刺" & vbCrLf & Space(4) & "操作  主穴中足三里、三阴交用补法，余穴用泻法或平补平泻法，夹脊穴用平补平泻法。配穴按虚补实泻法操作。肺热及湿热者，单针不灸，用泻法，或兼用皮肤针叩刺。"
                ' Same text as 羊痫风 below, stored twice; edit both.
                Case "痫病"
                    str_Help = Space(8) & "发作期" & vbCrLf & Space(4) & "主穴  内关  水沟  百会  后溪  涌泉" & vbCrLf & Space(2) & "操作  毫针泻法。水沟用雀啄手法" & vbCrLf & Space(8) & "间歇期" & vbCrLf & Space(4) & "主穴  印堂  鸠尾  间使  太冲  丰隆" & vbCrLf & Space(4) & "痰火扰神者，加曲池、神门、内庭" & vbCrLf & Space(4) & "风痰闭阻者，加合谷、阴陵泉、风池" & vbCrLf & Space(4) & "心脾两虚者，加心俞、脾俞、足三里" & vbCrLf & Space(4) & "肝肾阴虚者，加肝俞、肾俞、太溪、三阴交" & vbCrLf & Space(4) & "瘀阻脑络者，加膈俞、内关" & vbCrLf & Space(2) & "操作  主穴用毫针泻法。配穴按虚补实泻法操作。"
                ' Same text as 痫病 above; keep both in step.
                Case "羊痫风"
                    str_Help = Space(8) & "发作期" & vbCrLf & Space(4) & "主穴  内关  水沟  百会  后溪  涌泉" & vbCrLf & Space(2) & "操作  毫针泻法。水沟用雀啄手法" & vbCrLf & Space(8) & "间歇期" & vbCrLf & Space(4) & "主穴  印堂  鸠尾  间使  太冲  丰隆" & vbCrLf & Space(4) & "痰火扰神者，加曲池、神门、内庭" & vbCrLf & Space(4) & "风痰闭阻者，加合谷、阴陵泉、风池" & vbCrLf & Space(4) & "心脾两虚者，加心俞、脾俞、足三里" & vbCrLf & Space(4) & "肝肾阴虚者，加肝俞、肾俞、太溪、三阴交" & vbCrLf & Space(4) & "瘀阻脑络者，加膈俞、内关" & vbCrLf & Space(2) & "操作  主穴用毫针泻法。配穴按虚补实泻法操作。"
                ' The 癫证 block lists its additions by syndrome name without the "者，加" form used in
                ' the 狂证 block below.
                Case "癫狂"
                    str_Help = Space(8) & "癫证" & vbCrLf & Space(4) & "主穴  水沟 内关 后溪 太冲 丰隆" & vbCrLf & Space(4) & "肝郁气滞  行间 膻中" & vbCrLf & Space(4) & "痰气郁结   中脘 阴陵泉" & vbCrLf & Space(4) & "心脾两虚  心俞  脾俞哭笑无常  间使  百会" & vbCrLf & Space(4) & "纳呆   足三里  三阴交" & vbCrLf & Space(2) & "操作  毫针泻法。水沟穴用雀啄手法" & vbCrLf & Space(8) & "狂证" & vbCrLf & Space(4) & "主穴  水沟  内关  大陵  中冲、神门" & vbCrLf & Space(4) & "痰火扰神者，加内庭、曲池、丰隆" & vbCrLf & Space(4) & "火盛伤阴者，加行间、太溪、三阴交" & vbCrLf & Space(4) & "气血瘀滞者，加血海、膈俞" & vbCrLf & Space(2) & "操作  主穴用泻法。水沟操作同上，中冲点刺出血。"
                ' All three names share one literal through the multi-value Case.
                Case "不寐", "失眠", "不得卧"
                    ' The 操作 line gives one method per point group, and notes that 四神聪 may stay in
                    ' overnight in severe cases.
                    str_Help = Space(4) & "主穴  照海  申脉  神门  印堂  四神聪  安眠" & vbCrLf & Space(4) & "肝火扰心者，加行间、侠溪" & vbCrLf & Space(4) & "痰热内扰者，加丰隆、内庭、曲池" & vbCrLf & Space(4) & "心脾两虚者，加心俞、脾俞、足三里" & vbCrLf & Space(4) & "心肾不交者，加太溪、水泉、心俞、脾俞" & vbCrLf & Space(4) & "心胆气虚者，加丘墟、心俞、内关" & vbCrLf & Space(4) & "脾胃不和者，加太白、公孙、内关、足三里" & vbCrLf & Space(2) & "操作  神门、印堂、四神聪，用平补平泻法；对于病情较重的不寐患者，四神聪可留针过夜；照海用补法，申脉用泻法。配穴按虚补实泻法操作。"
                ' Edition 300 has no 脏躁 Case, so this entry is where its 失语 sentence now appears.
                Case "郁证"
                    ' The eighth line here is the same sentence as the 随证配穴 line in edition 100's
                    ' 脏躁 entry, without the 随证配穴 label.
                    str_Help = Space(4) & "主穴  水沟  内关  神门  太冲" & vbCrLf & Space(4) & "气郁结者，加曲泉、膻中、期门" & vbCrLf & Space(4) & "气郁化火者，加行间、侠溪、外关" & vbCrLf & Space(4) & "痰气郁结者，加丰隆、阴陵泉、天突、廉泉" & vbCrLf & Space(4) & "心神惑乱者，加通里、心俞、三阴交、太溪" & vbCrLf & Space(4) & "心脾两虚者，加心俞、脾俞、足三里、三阴交" & vbCrLf & Space(4) & "肝肾亏虚者，加太溪、三阴交、肝俞、肾俞" & vbCrLf & Space(4) & "失语：哑门  通里；吞咽困难；天突  廉泉；失明：睛明  光明；瘫痪参照中风处方。" & vbCrLf & Space(2) & "操作  水沟用雀啄泻法；神门用平补平泻法；内关、太冲用泻法。"
                ' 心悸 and 怔忡 share one literal here. 惊悸 has no entry in this edition and returns
                ' empty.
                Case "心悸", "怔忡"
                    ' The main-point line starts at width 2, while the additions below use width
                    ' 4.
                    str_Help = Space(2) & "主穴  内关  郄门  神门  厥阴俞  巨阙" & vbCrLf & Space(4) & "心胆虚怯者，加胆俞" & vbCrLf & Space(4) & "心脾两虚者，加脾俞、足三里" & vbCrLf & Space(4) & "阴虚火旺者，加肾俞、太溪" & vbCrLf & Space(4) & "水气凌心者，加膻中、气海" & vbCrLf & Space(4) & "心脉瘀阻者，加膻中、膈俞" & vbCrLf & Space(4) & "善惊者，加大陵" & vbCrLf & Space(4) & "多汗者，加膏肓" & vbCrLf & Space(4) & "烦热者，加劳宫" & vbCrLf & Space(4) & "耳鸣者，加中渚、太溪" & vbCrLf & Space(4) & "浮肿者，加水分、中极" & vbCrLf & Space(2) & "操作  毫针平补平泻法。"
                ' These are the same three lines as edition 100's 疟疾, without the 发泡法 block, built
                ' as one expression.
                Case "疟疾"
                    str_Help = Space(2) & "毫针刺用泻法，在发病前2小时左右针之。" & vbCrLf & Space(4) & "大椎  后溪  间使" & vbCrLf & Space(2) & "随证配穴  热盛：商阳  关冲；痞块：章门  脾俞"
                ' All three names share one literal through the multi-value Case.
                Case "感冒", "伤风", "时行感冒"
                    ' The 操作 line separates the moxibustion and cupping use of 大椎 by syndrome, and
                    ' names the points to bleed.
                    str_Help = Space(4) & "主穴  列缺  合谷  大椎  太阳  风池" & vbCrLf & Space(4) & "风寒感冒者，加风门、肺俞" & vbCrLf & Space(4) & "风热感冒者，加曲池、尺泽、鱼际鼻塞者，加迎香" & vbCrLf & Space(4) & "气虚感冒者，加足三里" & vbCrLf & Space(4) & "咽喉疼痛者，加少商" & vbCrLf & Space(4) & "全身酸楚者，加身柱" & vbCrLf & Space(4) & "夹湿者，加阴陵泉" & vbCrLf & Space(4) & "夹暑者，加委中" & vbCrLf & Space(2) & "操作  主穴用毫针泻法。风寒感冒，大椎行灸法；风热感冒，大椎行刺络拔罐。配穴中足三里用补法或平补平泻法，少商、委中用刺络出血法，余穴用泻法。"
                ' Width-8 headings split 外感咳嗽 from 内伤咳嗽. Each has its own main points and 操作 line.
                Case "咳嗽"
                    str_Help = Space(8) & "外感咳嗽" & vbCrLf & Space(4) & "主穴  列缺  合谷  肺俞" & vbCrLf & Space(4) & "风寒者，加风门" & vbCrLf & Space(4) & "风热者，加大椎" & vbCrLf & Space(4) & "咽喉痛者，加少商放血" & vbCrLf & Space(2) & "操作  毫针泻法，风热可疾刺，风寒留针或针灸并用，或针后在背部腧穴拔火罐。" & vbCrLf & Space(8) & "内伤咳嗽" & vbCrLf & Space(4) & "主穴  太渊  三阴交  肺俞" & vbCrLf & Space(4) & "配穴  痰湿侵肺者，加丰隆、阴陵泉" & vbCrLf & Space(4) & "肝火灼肺者，加行间" & vbCrLf & Space(4) & "肺阴亏虚者，加膏肓咯血者，加孔最" & vbCrLf & Space(2) & "操作  主穴用平补平泻法，或配用灸法。配穴按虚补实泻法操作。"
                ' 定喘 appears among the main points of both the 实证 and the 虚证 blocks. Both 操作 lines
                ' name cupping for it.
                Case "哮喘"
                    str_Help = Space(8) & "实证：" & vbCrLf & Space(4) & "主穴  列缺  尺泽  膻中  肺俞  定喘" & vbCrLf & Space(4) & "风寒外袭者，加风门" & vbCrLf & Space(4) & "痰阻肺热者，加丰隆" & vbCrLf & Space(4) & "喘甚者；加天突" & vbCrLf & Space(2) & "操作  针用泻法，风寒者可合用灸法，定喘穴刺络拔罐。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "主穴  肺俞  膏肓  肾俞  定喘  太渊  太溪  足三里" & vbCrLf & Space(4) & "肺气不足者，加气海。" & vbCrLf & Space(4) & "肾气不足者，加阴谷、关元" & vbCrLf & Space(2) & "操作  定喘用刺络拔罐，余穴用毫针补法。可酌用灸法或拔火罐。"
                ' This is identical to edition 100's 肺痨 text, here written as one expression.
                Case "肺痨"
                    str_Help = Space(2) & "阴虚多用针法，阳虚多用灸法" & vbCrLf & Space(4) & "处方  尺泽  肺俞  膏肓  足三里" & vbCrLf & Space(4) & "随证配穴  纳少：脾俞  中脘；潮热：大椎  太溪；盗汗：阴郄  复溜；咯血：鱼际 膈俞；遗精：志室  关元  三阴交；经闭：血海  脾俞"
                ' Ten addition lines follow the main points. The last one keeps the older "食积："
                ' form rather than "者，加".
                Case "呕吐"
                    str_Help = Space(4) & "主穴 内关  足三里  中脘" & vbCrLf & Space(4) & "寒邪客胃者，加上脘、胃俞。" & vbCrLf & Space(4) & "热邪内蕴者，加合谷，并可用金津、玉液点刺出血。" & vbCrLf & Space(4) & "痰饮内阻者，加膻中、丰隆。" & vbCrLf & Space(4) & "肝气犯胃者，加阳陵泉、太冲。" & vbCrLf & Space(4) & "脾胃虚寒者，加脾俞、胃俞。" & vbCrLf & Space(4) & "腹胀者，加天枢。" & vbCrLf & Space(4) & "肠鸣者，加脾俞、大肠俞" & vbCrLf & Space(4) & "泛酸干呕者，加公孙" & vbCrLf & Space(4) & "食积：下脘 璇玑" & vbCrLf & Space(2) & "操作  足三里用平补乎泻法，内关、中脘用泻法。配穴按虚补实泻法操作。虚寒者可配用艾灸。"
                Case "胃痛"
                    str_Help = Space(4) & "主穴  足三里  内关  中脘" & vbCrLf & Space(4) & "寒邪犯胃者，加胃俞" & vbCrLf & Space(4) & "饮食停滞者，加下脘、梁门肝气犯胃者，加太冲" & vbCrLf & Space(4) & "气滞血瘀者，加膈俞" & vbCrLf & Space(4) & "脾胃虚寒者，加气海、关元、脾俞、胃俞" & vbCrLf & Space(4) & "胃阴不足者，加三阴交、内庭。" & vbCrLf & Space(2) & "操作  足三里用泻法或平补平泻法，内关  中脘用写法，配穴按虚补实泻法操作，寒气凝滞、牌胃虚寒者，可用灸法。"
                Case "腹痛"
                    str_Help = Space(4) & "主穴  足三里  中脘  天枢  三阴交  太冲" & vbCrLf & Space(4) & "寒邪内积者，加神阙、公孙" & vbCrLf & Space(4) & "湿热壅滞者，加阴陵泉、内庭" & vbCrLf & Space(4) & "气滞血瘀者，加曲泉、血海" & vbCrLf & Space(4) & "脾阳不振者，加脾俞、胃俞、章门" & vbCrLf & Space(2) & "操作  太冲用泻法，其余主穴用平补平泻法。配穴按虚补实泻法操作。寒证可配用艾灸。"
                ' This is the same text as edition 100's 黄疸, joined into a single expression.
                Case "黄疸"
                    str_Help = Space(6) & "阳黄：" & vbCrLf & Space(2) & "毫针刺用泻法。" & vbCrLf & Space(4) & "胆俞  阳陵泉  阴陵泉  内庭  太冲" & vbCrLf & Space(4) & "随证配穴  胸闷呕恶：内关  公孙；腹胀便秘：大肠俞  天枢" & vbCrLf & Space(6) & "阴黄：" & vbCrLf & Space(2) & "毫针刺用平补平泻法，并用灸法。" & vbCrLf & Space(4) & "至阳  脾俞  胆俞  中脘  足三里  三阴交" & vbCrLf & Space(4) & "随证配穴  神疲畏寒：命门、气海；大便溏薄：天枢、关元。"
                ' This entry exists only in this edition. It has width-8 headings for the acute
                ' and chronic forms.
                Case "泄泻"
                    str_Help = Space(8) & "急性泄泻" & vbCrLf & Space(4) & "主穴   天枢  上巨虚  阴陵泉  水分寒湿者，加神阙，可配用灸法" & vbCrLf & Space(4) & "湿热者，加内庭食滞者，加中脘" & vbCrLf & Space(2) & "操作  神阙用隔姜灸法。" & vbCrLf & Space(8) & "慢性泄泻" & vbCrLf & Space(4) & "主穴  神阙 天枢  足三里  公孙" & vbCrLf & Space(4) & "脾虚 脾俞 太白" & vbCrLf & Space(4) & "肝郁  太冲" & vbCrLf & Space(4) & "肾虚者，加肾俞、命门" & vbCrLf & Space(2) & "操作  神阙用灸法，天枢用平补平泻法，足三里、公孙用补法。配穴按虚补实泻法操作。"
                ' The main points have no 主穴 label. The first line is the bare list at width 4.
                Case "痢疾"
                    str_Help = Space(4) & "天枢  下脘  上巨虚  关元  合谷" & vbCrLf & Space(4) & "湿热痢者，加曲池、内庭" & vbCrLf & Space(4) & "寒湿痢者，加中脘、气海疫毒痢者，加大椎、太冲，十宣放血" & vbCrLf & Space(4) & "噤口痢者，加内关、中脘" & vbCrLf & Space(4) & "休息痢者，加脾俞、肾俞久痢脱肛者，百会、长强" & vbCrLf & Space(2) & "操作  关元用平补平泻法，其余主穴用泻法。配穴按虚补实泻法操作。寒湿痢、休息痢及久痢脱肛者，可配合艾灸；大椎、十宣点刺出血。"
                ' The same three lines as edition 100's 脚气, but the last line is indented with
                ' Space(4) instead of literal spaces.
                Case "脚气"
                    str_Help = Space(2) & "偏实者针用泻法；偏虚者针用补法。" & vbCrLf & Space(4) & "阳陵泉  足三里  悬钟  三阴交" & vbCrLf & Space(4) & "随证配穴  脚气冲心：巨阙  内关  郄门；脾胃虚弱：脾俞  胃俞；跗肿麻木：八风 太白"
                Case "便秘"
                    str_Help = Space(4) & "主治  天枢  支沟  水道  归来  丰隆" & vbCrLf & Space(4) & "热秘者，加合谷、内庭" & vbCrLf & Space(4) & "气秘者，加太冲、中脘" & vbCrLf & Space(4) & "气虚  脾俞 气海" & vbCrLf & Space(4) & "血虚  足三里  三阴交" & vbCrLf & Space(4) & "阴虚  神阙、关元" & vbCrLf & Space(2) & "操作  主穴用毫针泻法，配穴按虚补实泻法操作，神阙、关元用灸法。"
                ' The same two lines as edition 100's 脱肛.
                Case "脱肛"
                    str_Help = Space(2) & "毫针刺用补法，可灸。" & vbCrLf & Space(4) & "百会  长强  大肠俞。"
                ' Seven addition lines follow the main points. The 操作 line separates the 湿热下注
                ' additions, which use 泻法.
                Case "阳痿"
                    str_Help = Space(4) & "主穴  关元  三阴交  肾俞" & vbCrLf & Space(4) & "肾阳不足者，加命门" & vbCrLf & Space(4) & "肾阴亏虚者，加太溪、复溜" & vbCrLf & Space(4) & "心脾两虚者，加心俞、脾俞、足三里" & vbCrLf & Space(4) & "湿热下注者，加会阴、阴陵泉" & vbCrLf & Space(4) & "失眠或多梦者，加内关、神门、心俞" & vbCrLf & Space(4) & "食欲不振者，加中脘、足三里" & vbCrLf & Space(4) & "腰膝酸软者，加命门、阳陵泉" & vbCrLf & Space(2) & "操作  主穴施以补法，可用灸；湿热下注者，配穴施以泻法。"
                ' Two width-8 blocks, 实证 and 虚证, each ending in its own 操作 line.
                Case "癃闭"
                    str_Help = Space(8) & "实证" & vbCrLf & Space(4) & "主穴  秩边  阴陵泉  三阴交  中极 膀胱俞湿热内蕴者，加委阳" & vbCrLf & Space(4) & "邪热壅肺者，加尺泽" & vbCrLf & Space(4) & "肝郁气滞者，加太冲、大敦" & vbCrLf & Space(4) & "瘀血阻滞者，加曲骨、次醪、血海" & vbCrLf & Space(2) & "操作  毫针泻法。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "秩边  关元  脾俞  三焦俞  肾俞" & vbCrLf & Space(4) & "中气不足者，加气海、足三里肾气亏虚者，加太溪、复溜" & vbCrLf & Space(4) & "无尿意或无力排尿者，加气海、曲骨" & vbCrLf & Space(2) & "操作  秩边用泻法。其余主穴用毫针补法，亦可用温针灸，每日1～2次。配穴用补法。"
                ' The same text as edition 100's 水肿, except that the 阴证 line here is at width 4.
                Case "水肿"
                    str_Help = Space(2) & "阳证，毫针刺用泻法，一般不灸;阴证，毫针刺用补法，多灸。" & vbCrLf & Space(4) & "水分  气海  三焦俞  足三里" & vbCrLf & Space(4) & "阳证：肺俞  合谷  人中" & vbCrLf & Space(4) & "阴证：脾俞  肾俞  阴陵泉"
                Case "遗精"
                    str_Help = Space(2) & "梦遗毫针刺用平补平泻法；滑精毫针刺用补法，或针灸并用。" & vbCrLf & Space(4) & "关元  大赫  志室" & vbCrLf & Space(4) & "梦遗:心俞、神门、内关；滑精：肾俞、太溪、足三里。"
                ' This is identical to edition 100's 疝气, joined into one expression.
                Case "疝气"
                    str_Help = Space(6) & "寒疝" & vbCrLf & Space(2) & "毫针刺用泻法，并灸。" & vbCrLf & Space(4) & "关元  三阴交  大敦" & vbCrLf & Space(6) & "湿热疝" & vbCrLf & Space(2) & "毫针刺用泻法。" & vbCrLf & Space(4) & "中极  归来  太冲  阴陵泉  三阴交" & vbCrLf & Space(6) & "狐疝" & vbCrLf & Space(2) & "用灸法" & vbCrLf & Space(4) & "关元  三角灸 大墩"
                ' The main-point list here is at width 8, the width used elsewhere for headings,
                ' and it has no 主穴 label.
                Case "消渴"
                    str_Help = Space(8) & "胰俞  肺俞  脾俞  肾俞  太溪  三阴交" & vbCrLf & Space(4) & "上消者，加太渊、少府" & vbCrLf & Space(4) & "中消者，加内庭、地机" & vbCrLf & Space(4) & "下消者，加复溜、太冲" & vbCrLf & Space(4) & "烦渴、口干舌燥者，加廉泉、承浆或金津、玉液" & vbCrLf & Space(4) & "多食善饥者，加合谷、上巨虚、丰隆、中脘" & vbCrLf & Space(4) & "便秘者，加天枢、腹结、阳陵泉、大敦" & vbCrLf & Space(4) & "多尿、盗汗者，加复溜、关元" & vbCrLf & Space(4) & "阴阳两虚者，加关元、命门" & vbCrLf & Space(4) & "合并视物模糊者，加光明、头维、攒竹" & vbCrLf & Space(4) & "头晕者，加上星上肢疼痛或麻木者，加肩髃、曲池、合谷" & vbCrLf & Space(4) & "下肢疼痛或麻木者，加风市、阴市、阳陵泉、解溪" & vbCrLf & Space(4) & "皮肤瘙痒者，加风池、大椎、曲池、血海、照海" & vbCrLf & Space(2) & "操作  主穴用毫针补法或平补平泻法，配穴按虚补实泻法操作。"
                ' Three point groups follow, each with its own main points and 操作 line. Only the
                ' first two have a width-8 heading.
                Case "月经不调"
                    str_Help = Space(8) & "经早" & vbCrLf & Space(4) & "主穴  关元  三阴交  血海" & vbCrLf & Space(4) & "实热证者，加太冲或行间" & vbCrLf & Space(4) & "虚热证者，加太溪" & vbCrLf & Space(4) & "气虚证者，加足三里、脾俞" & vbCrLf & Space(4) & "月经过多者，加隐白" & vbCrLf & Space(4) & "腰骶疼痛者，加肾俞、次醪" & vbCrLf & Space(2) & "操作  关元、三阴交用平补平泻法，血海用泻法。配穴按虚补实泻法操作。气虚者针后加灸或用温针灸。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "气海  三阴交  归来" & vbCrLf & Space(4) & "寒实证者，加子宫" & vbCrLf & Space(4) & "虚寒证者，加命门、腰阳关" & vbCrLf & Space(2) & "操作  气海、三阴交用毫针补法，可用灸法。归来用泻法。配穴按虚补实泻法操作；可用灸法或温针灸" & vbCrLf & Space(4) & "主穴  关元  三阴交  肝俞" & vbCrLf & Space(4) & "肝郁者，加期门、太冲" & vbCrLf & Space(4) & "肾虚者，加肾俞、太溪胸胁胀痛者，加膻中、内关" & vbCrLf & Space(2) & "操作  肝俞用毫针泻法，其余主穴用补法。配穴按虚补实泻法操作。"
                ' The 实证 操作 line is at width 4, while the 虚证 操作 line is at width 2.
                Case "痛经"
                    str_Help = Space(8) & "实证" & vbCrLf & Space(4) & "主穴  三阴交  中极  次醪" & vbCrLf & Space(4) & "寒凝者；加归来、地机" & vbCrLf & Space(4) & "气滞者，加太冲" & vbCrLf & Space(4) & "腹胀者，加天枢、气穴" & vbCrLf & Space(4) & "胁痛者，加阳陵泉、光明胸闷者，加内关" & vbCrLf & Space(4) & "操作  毫针泻法，寒邪甚者可用艾灸。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "主穴  三阴交  足三里  气海" & vbCrLf & Space(4) & "气血亏虚者，加脾俞、胃俞" & vbCrLf & Space(4) & "肝肾不足者，加太溪、肝俞、肾俞" & vbCrLf & Space(4) & "头晕耳鸣者，加悬钟" & vbCrLf & Space(2) & "操作  毫针补法，可加用灸法"
                Case "经闭"
                    str_Help = Space(8) & "血枯经闭" & vbCrLf & Space(4) & "主穴  关元  足三里  归来" & vbCrLf & Space(4) & "气血不足者，加气海、脾俞、胃俞" & vbCrLf & Space(4) & "肝肾不足  肝俞、肾俞" & vbCrLf & Space(4) & "潮热盗汗者，加太溪" & vbCrLf & Space(4) & "心悸者，加内关" & vbCrLf & Space(4) & "纳呆者，加中脘" & vbCrLf & Space(2) & "操作  毫针补法，可施灸" & vbCrLf & Space(8) & "血滞经闭" & vbCrLf & Space(4) & "主穴  中极  三阴交  归来" & vbCrLf & Space(4) & "气滞血瘀者，加合谷、血海、太冲" & vbCrLf & Space(4) & "痰湿阻滞者，加阴陵泉、丰隆" & vbCrLf & Space(4) & "寒凝者，加命门、腰阳关胸胁胀满者，加内关" & vbCrLf & Space(2) & "操作  毫针泻法，寒湿凝滞者可施灸法。"
                Case "崩漏"
                    str_Help = Space(8) & "实证" & vbCrLf & Space(4) & "主穴  关元  公孙  三阴交  隐白" & vbCrLf & Space(4) & "血热者，加血海" & vbCrLf & Space(4) & "湿热者，加阴陵泉" & vbCrLf & Space(4) & "气郁者，加太冲" & vbCrLf & Space(4) & "血瘀者，加地机" & vbCrLf & Space(2) & "操作   关元用平补平泻法，其余穴位用毫针泻法。" & vbCrLf & Space(2) & "隐白是治疗崩漏的经验穴。" & vbCrLf & Space(8) & "虚证" & vbCrLf & Space(4) & "主穴  气海  三阴交  足三里" & vbCrLf & Space(4) & "脾气虚者，加百会、脾俞、胃俞肾阳虚者，加肾俞、命门" & vbCrLf & Space(4) & "肾阴虚者，加然谷、太溪" & vbCrLf & Space(4) & "盗汗者，加阴郄" & vbCrLf & Space(4) & "失眠者，加神门" & vbCrLf & Space(2) & "操作  毫针补法，可施用灸法。"
                ' This name exists only in this edition. It has one main-point group with five
                ' syndrome additions.
                Case "绝经前后诸症"
                    str_Help = Space(4) & "主穴  气海  三阴交  肝俞  脾俞  肾俞" & vbCrLf & Space(4) & "肾阴亏虚者，加太溪、照海" & vbCrLf & Space(4) & "肾阳不足者，加关元、命门" & vbCrLf & Space(4) & "肝阳上亢者，加百会、风池、太冲" & vbCrLf & Space(4) & "痰气郁结者，加中脘、阴陵泉、丰隆" & vbCrLf & Space(4) & "心神不宁者，加通里、神门、心俞" & vbCrLf & Space(4) & "操作  主穴用毫针补法或平补平泻法。配穴按虚补实泻法操作。"
                ' The entry has main points and seven addition lines, and no 操作 line.
                Case "带下"
                    str_Help = Space(4) & "主穴   带脉  中极  白环俞  阴陵泉" & vbCrLf & Space(4) & "湿热下注者，加水道、次髎" & vbCrLf & Space(4) & "脾虚 气海 足三里、三阴交" & vbCrLf & Space(4) & "肾虚   关元肾俞  照海" & vbCrLf & Space(4) & "阴痒   蠡沟 中渚 太冲" & vbCrLf & Space(4) & "带下色红   间使" & vbCrLf & Space(4) & "腰部酸痛   腰眼 小肠俞" & vbCrLf & Space(4) & "纳少便溏   中脘 天枢"
                ' Only the bare name matches here. The trailing-space form accepted by edition 100
                ' returns empty under this edition.
                Case "胎位不正"
                    str_Help = Space(4) & "主穴  至阴" & vbCrLf & Space(4) & "纳差乏力者，加足三里、三阴交" & vbCrLf & Space(4) & "腰酸者，加肾俞、太溪" & vbCrLf & Space(2) & "操作  至阴用艾条灸，配穴用补法，肾俞针刺不宜更深，操作手法宜轻，或用灸法。"
                ' A one-line entry identical to edition 100's 滞产.
                Case "滞产"
                    str_Help = Space(4) & "合谷  三阴交  至阴  独阴"
                ' 缺乳 and 乳少 share one literal. In edition 100 only 乳少 has an entry.
                Case "缺乳", "乳少"
                    str_Help = Space(4) & "主穴  乳根  膻中  少泽" & vbCrLf & Space(4) & "气血不足者，加足三里、脾俞、胃俞肝气郁结者，加太冲、内关" & vbCrLf & Space(4) & "食少便溏者，加中脘、天枢" & vbCrLf & Space(4) & "失血过多者，加肝俞、膈俞" & vbCrLf & Space(4) & "胸胁胀满者，加期门" & vbCrLf & Space(4) & "胃脘胀满者，加足三里" & vbCrLf & Space(2) & "操作   少泽点刺出血，其余主穴用平补平泻法。配穴按虚补实泻法操作。" & vbCrLf & Space(4) & "少泽为通乳的经验效穴。"
                ' Two addition lines follow the main points, and the 操作 line ends the entry.
                Case "阴挺"
                    str_Help = Space(4) & "主穴   百会  气海  维道  子宫" & vbCrLf & Space(4) & "脾虚者，加足三里、三阴交" & vbCrLf & Space(4) & "肾虚者，加关元、肾俞、太溪伴有膀胱膨出者，加曲骨、横骨" & vbCrLf & Space(2) & "操作  毫针补法，可配合用灸法。"
                ' Same text as 惊厥 below, stored twice; edit both.
                Case "惊风"
                    str_Help = Space(8) & "急惊风" & vbCrLf & Space(4) & "主穴  水沟  印堂  合谷  太冲" & vbCrLf & Space(4) & "热盛者，加大椎、十宣" & vbCrLf & Space(4) & "痰多者，加丰隆" & vbCrLf & Space(4) & "惊恐者，加神门" & vbCrLf & Space(4) & "口噤者，加颊车" & vbCrLf & Space(4) & "操作  毫针泻法。大椎、十宣点刺出血。" & vbCrLf & Space(8) & "慢惊风" & vbCrLf & Space(4) & "主穴  水沟  印堂  气海  足三里  太冲" & vbCrLf & Space(4) & "脾肾阳虚者，加神阙、关元、肾俞" & vbCrLf & Space(4) & "肝肾阴虚者，加太溪、肝俞操作  水沟、印堂、太冲用毫针泻法，气海、足三里用补法。配穴用补法；脾肾阳虚者，可施以温和灸或隔盐灸或隔附子饼灸。小儿不合作者也可不留针。"
                ' Same text as 惊风 above; keep both in step.
                Case "惊厥"
                    str_Help = Space(8) & "急惊风" & vbCrLf & Space(4) & "主穴  水沟  印堂  合谷  太冲" & vbCrLf & Space(4) & "热盛者，加大椎、十宣" & vbCrLf & Space(4) & "痰多者，加丰隆" & vbCrLf & Space(4) & "惊恐者，加神门" & vbCrLf & Space(4) & "口噤者，加颊车" & vbCrLf & Space(4) & "操作  毫针泻法。大椎、十宣点刺出血。" & vbCrLf & Space(8) & "慢惊风" & vbCrLf & Space(4) & "主穴  水沟  印堂  气海  足三里  太冲" & vbCrLf & Space(4) & "脾肾阳虚者，加神阙、关元、肾俞" & vbCrLf & Space(4) & "肝肾阴虚者，加太溪、肝俞操作  水沟、印堂、太冲用毫针泻法，气海、足三里用补法。配穴用补法；脾肾阳虚者，可施以温和灸或隔盐灸或隔附子饼灸。小儿不合作者也可不留针。"
                ' The 操作 line gives separate methods for 天枢 and 足三里.
                Case "积滞"
                    str_Help = Space(4) & "主穴  天枢  足三里" & vbCrLf & Space(4) & "乳食内积者，加中脘脾胃虚弱者，加胃俞、脾俞" & vbCrLf & Space(4) & "腹胀痛者，加气海" & vbCrLf & Space(4) & "呕吐者，加内关" & vbCrLf & Space(4) & "发热者，加大椎、曲池" & vbCrLf & Space(4) & "烦躁不安者，加神门、三阴交" & vbCrLf & Space(2) & "操作  天枢用平补平泻法；足三里用补法。配穴按虚补实泻法操作。"
                Case "遗尿"
                    str_Help = Space(4) & "主穴  关元  中极  膀胱俞  三阴交" & vbCrLf & Space(4) & "肾阳虚者，加肾俞" & vbCrLf & Space(4) & "脾肺气虚者，加气海、肺俞、足三里" & vbCrLf & Space(4) & "夜梦多者，加百会、神门" & vbCrLf & Space(2) & "操作  毫针用补法，配合用灸法。"
                ' The same content as edition 100's 疳疾, but here 割治 starts on its own width-4
                ' line.
                Case "疳疾"
                    str_Help = Space(2) & "毫针浅刺不留针，不灸。" & vbCrLf & Space(4) & "下脘  足三里  四缝  商丘" & vbCrLf & Space(4) & "随证配穴  虫积：百虫窝。潮热：大椎" & vbCrLf & Space(4) & "割治,方法  取鱼际部位，纵切约0.4厘米，取出脂肪0.3克左右，然后作外科包扎。"
                ' This text follows the same six-line layout as edition 100's 小儿麻痹后遗症 and adds
                ' further points to the 配穴 lines.
                Case "小儿麻痹后遗症"
                    str_Help = Space(2) & "根据病情采用泻法和补法。并可采用电针" & vbCrLf & Space(6) & "下肢瘫痪：肾脊(即腰2夹脊)  环跳  殷门  伏兔  足三里  阳陵泉" & vbCrLf & Space(4) & "随证配穴  抬腿困难：髀关  健膝①；膝屈曲：阴市  健膝；膝反屈：承扶  委中承山；下垂足：胫下②  解溪；内翻足：风市  昆仑  丘墟  悬钟  纠内翻③；外翻足：箕下④  阳陵泉  三阴交  太溪  纠外翻⑤；跟行足：承山  昆仑  太溪" & vbCrLf & Space(6) & "上肢瘫痪：颈部夹脊穴(后正中线旁开0.5寸)  臑俞  肩髃  肩髎  曲池  手三里 合谷" & vbCrLf & Space(4) & "随证配穴  举臂困难：天宗  举臂⑥  臂臑；伸屈肘无力关：肱中⑦ 内关 外关；手内外旋：阳池 阳溪  后溪  四渎  少海；腕下垂：外关 四渎" & vbCrLf & Space(6) & "腹肌瘫痪：夹脊  梁门  大枢  带脉"
                ' 瘾疹 and 风疹 share one literal. In edition 100 only 风疹 has an entry.
                Case "瘾疹", "风疹"
                    str_Help = Space(4) & "主穴  曲池  合谷  血海  膈俞  委中" & vbCrLf & Space(4) & "风邪侵袭者，加外关、风池" & vbCrLf & Space(4) & "肠胃积热者，加足三里、天枢湿邪较重者，加阴陵泉、三阴交" & vbCrLf & Space(4) & "血虚风燥者，加足三里、三阴交呼吸困难者，加天突" & vbCrLf & Space(4) & "恶心呕吐者，加内关" & vbCrLf & Space(2) & "操作  主穴用毫针泻法，风寒束表或湿邪较重者可灸，血虚风燥者只针不灸。配穴按补虚泻实操作。"
                ' This is identical to edition 100's 疔疮, as one expression.
                Case "疔疮"
                    str_Help = Space(2) & "毫针刺用泻法，或三棱针点刺出血。" & vbCrLf & Space(4) & "身柱  灵台  合谷  委中" & vbCrLf & Space(4) & "本病还可根据患部所属经脉取穴。例如生于面部手阳明经的，配取商阳、曲池；食指端者取曲池、迎香；生于面部足少阳经的，配取阳陵泉、足窍阴；足小趾、次趾的取阳陵泉、听会。如系红丝疗，可沿红丝的止点，依次点刺到起点。"
                ' This entry exists only in this edition. It has main points, two additions and an
                ' 操作 line.
                Case "神经性皮炎"
                    str_Help = Space(4) & "主穴  阿是穴  合谷  曲池  血海  膈俞" & vbCrLf & Space(4) & "血虚者，加足三里、三阴交" & vbCrLf & Space(4) & "肝郁化火者，加肝俞、太冲" & vbCrLf & Space(2) & "操作  阿是穴围刺，并可艾灸，其余主穴均用毫针泻法。配穴按虚补实泻法操作。"
                Case "斑秃"
                    str_Help = Space(4) & "主穴  阿是穴  百会  风池  太渊  膈俞" & vbCrLf & Space(4) & "血虚风燥者，加足三里、血海" & vbCrLf & Space(4) & "气滞血瘀者，加太冲、血海、内关头晕者，加上星、足三里" & vbCrLf & Space(4) & "失眠者，加神门、三阴交" & vbCrLf & Space(4) & "腰酸耳鸣者，加肾俞、太溪" & vbCrLf & Space(2) & "操作  太渊  膈俞，虚证用补法，实症用泻法；余穴泻法。配穴按虚实补泻"
                ' Both names share one literal through the multi-value Case.
                Case "痄腮", "蛤蟆瘟"
                    str_Help = Space(4) & "主穴  翳风  颊车  外关  合谷  关冲" & vbCrLf & Space(4) & "高热者，加大椎、商阳" & vbCrLf & Space(4) & "睾丸肿痛者，加太冲、曲泉" & vbCrLf & Space(4) & "神昏抽搐者，加人中、十宣或十二井" & vbCrLf & Space(2) & "操作  诸穴均针用泻法，关冲、商阳、十宣、十二井穴用三棱针点刺出血。"
                ' The 操作 line is the last of five display lines.
                Case "乳痈"
                    str_Help = Space(4) & "主穴  足三里  梁丘  期门  内关  肩井" & vbCrLf & Space(4) & "肝郁甚者，加太冲" & vbCrLf & Space(4) & "胃热甚者，加内庭" & vbCrLf & Space(4) & "火毒甚者，加厉兑、大敦点刺放血" & vbCrLf & Space(2) & "操作  诸穴均针用泻法，"
                ' This is identical to edition 100's 乳癖, joined into a single expression.
                Case "乳癖"

                    str_Help = Space(2) & "毫针刺用平补平泻法。" & vbCrLf & Space(4) & "处方  ①屋翳  膻中  足三里；②天宗  肩井  肾俞" & vbCrLf & Space(4) & "随证配穴  肝郁：肝俞  太冲；血虚：血海  三阴交" & vbCrLf & Space(4) & "方法  上述穴位均取双侧。进针后留针20～30分钟，留针期间运针2～3次。肝郁予泻法，血虚宜补法。8次为1疗程，停针2～3天后，继续第二疗程，三个疗程后进行复查。"
                Case "肠痈"
                    str_Help = Space(4) & "阑尾  天枢  上巨虚  阿是穴" & vbCrLf & Space(4) & "发热者，加曲池" & vbCrLf & Space(4) & "呕吐者，加内关" & vbCrLf & Space(4) & "便秘者，加腹结" & vbCrLf & Space(2) & "操作  毫针刺用泻法，留针时间20～40分钟，一般每日针刺1～2次，重证可每隔四小时针刺1次。" & vbCrLf & Space(4) & "阑尾穴是治疗肠痈的经验效穴。"
                ' The same two lines as edition 100's 痔疮, with one point name written differently.
                Case "痔疮"
                    str_Help = Space(2) & "毫针刺用泻法，适当深刺。" & vbCrLf & Space(4) & "次醪  长强  会阳  承山  二白"
                ' Seven region lines at width 4 each start with 阿是穴. The 配穴 line gives a general
                ' rule instead of points.
                Case "扭伤"

                    str_Help = Space(4) & "腰部：阿是穴  肾俞  腰痛穴  委中" & vbCrLf & Space(4) & "踝部：阿是穴  申脉  丘墟  解溪" & vbCrLf & Space(4) & "膝部：阿是穴  膝眼  膝阳关  梁丘" & vbCrLf & Space(4) & "肩部：阿是穴  肩髃  肩髎  肩贞" & vbCrLf & Space(4) & "肘部：阿是穴  曲池  小海  天井" & vbCrLf & Space(4) & "腕部：阿是穴  阳溪  阳池  阳谷" & vbCrLf & Space(4) & "髋部：阿是穴  环跳  秩边  承扶" & vbCrLf & Space(4) & "配穴  可根据受伤部位的经络所在，配合循经远取。" & vbCrLf & Space(2) & "操作  诸穴均用毫针法。动留针30～60分钟，每日针2次。"
                Case "腱鞘囊肿(中)"
                    ' Two lines: a main point, then additions for wrist and foot.
                    str_Help = Space(4) & "主穴  囊肿局部阿是穴" & vbCrLf & Space(4) & "配穴  发于腕背者，加外关。发于足背者，加解溪。"
                Case "丹毒"
                    str_Help = Space(2) & "毫针刺用泻法，辅以局部散刺出血。" & vbCrLf & Space(4) & "合谷  曲池  阴陵泉  血海  委中"
                ' All three names share one literal. In edition 100 only 蛇丹 has an entry.
                Case "蛇串疮", "蛇丹", "缠腰火丹"
                    str_Help = Space(4) & "主穴  局部阿是穴  夹脊" & vbCrLf & Space(4) & "肝经火毒  行间  大墩  阳陵泉" & vbCrLf & Space(4) & "脾经湿热   血海  隐白 内庭" & vbCrLf & Space(2) & "操作  诸穴均用毫针泻法,局部沿疱疹分布带多针斜刺。发于面部者，按部选取邻近穴位。施捻转泻法。"
                ' All four names share one literal. In edition 100 only 目赤肿痛 has an entry.
                Case "目赤肿痛", "风热眼", "暴风客热", "天行赤眼"
                    str_Help = Space(4) & "主穴  合谷  太冲  风池  睛明  太阳" & vbCrLf & Space(4) & "风热者，少商、上星" & vbCrLf & Space(4) & "肝胆火盛者，加行间、侠溪操作  毫针泻法。少商、太阳、上星点刺出血"
                ' All three names share one literal. In edition 100 only 麦粒肿 has an entry.
                Case "麦粒肿", "针眼", "眼丹"
                    str_Help = Space(4) & "主穴  太阳  鱼腰  风池" & vbCrLf & Space(4) & "脾胃蕴热者，加曲池、承泣、三阴交、四白" & vbCrLf & Space(4) & "外感风热者，加攒竹、合谷、丝竹空、行间" & vbCrLf & Space(2) & "操作  毫针泻法。太阳穴点刺出血。"
                ' This is identical to edition 100's 聤耳.
                Case "聤耳"
                    str_Help = Space(2) & "毫针刺以泻法为主。" & vbCrLf & Space(4) & "风池  听会  翳风  合谷" & vbCrLf & Space(4) & "随证配穴  热盛：大椎  曲池；阴虚：肾俞  太溪"
                ' 耳鸣 and 耳聋 share one literal here, whereas edition 100 keeps two identical
                ' copies.
                Case "耳鸣", "耳聋"
                    str_Help = Space(8) & "实证" & vbCrLf & Space(4) & "主穴  翳风  听会  侠溪  中渚" & vbCrLf & Space(4) & "肝胆火盛者，加太冲、丘墟" & vbCrLf & Space(4) & "外感风邪者，加外关、合谷操作  毫针泻法。" & vbCrLf & Space(4) & "虚证" & vbCrLf & Space(4) & "太溪  照海  听宫" & vbCrLf & Space(4) & "肾气亏虚  肾俞 气海" & vbCrLf & Space(4) & "肝肾亏虚  肾俞 肝俞" & vbCrLf & Space(2) & "操作 毫针补法。肾气虚可用小艾炷灸患处。"
                ' Both names share one literal. In edition 100 only 鼻渊 has an entry.
                Case "鼻渊", "脑漏"
                    str_Help = Space(4) & "主穴  列缺  合谷  迎香  印堂  风池" & vbCrLf & Space(4) & "肺经风热者，加少商" & vbCrLf & Space(4) & "湿热阻窍者，加曲池、阴陵泉" & vbCrLf & Space(2) & "操作  毫针泻法。少商点刺出血。"
                ' The 操作 line holds the cross-side needling note from edition 100, plus separate
                ' methods for each 配穴.
                Case "牙痛"
                    str_Help = Space(4) & "主穴  合谷  颊车  下关" & vbCrLf & Space(4) & "风火牙痛者，加外关、风池" & vbCrLf & Space(4) & "胃火牙痛者，加内庭、二间" & vbCrLf & Space(4) & "阴虚牙痛者，加太溪、行间" & vbCrLf & Space(2) & "操作  主穴毫针刺用泻法，循经远取可左右交叉刺。合谷持续运针1～3分钟。配穴太溪用补法，行间用泻法，余穴均用泻法。"
                ' Width-8 headings split 实热证 from 阴虚证, and each block has its own 操作 line.
                Case "咽喉肿痛"
                    str_Help = Space(8) & "实热证" & vbCrLf & Space(4) & "主穴  少商  合谷  尺泽  内庭  关冲" & vbCrLf & Space(4) & "外感风热者，加风池、外关" & vbCrLf & Space(4) & "肺胃实热者，加厉兑、鱼际" & vbCrLf & Space(2) & "操作  毫针泻法。" & vbCrLf & Space(8) & "阴虚证" & vbCrLf & Space(4) & "主穴  太溪  照海  鱼际" & vbCrLf & Space(4) & "入夜发热者，加三阴交、复溜" & vbCrLf & Space(2) & "操作  太溪、照海用补法，鱼际用泻法。配穴用补法。"
                ' The same two lines as edition 100's 近视, with the method line at width 2.
                Case "近视"
                    str_Help = Space(4) & "承泣  睛明  风池  翳明  合谷  足三里" & vbCrLf & Space(2) & "方法  上述处方可分成两组，交替选用。眼区穴宜轻捻缓进，退针时至皮下疾出之，随即予棉球按压1分钟。合谷、足三里、风池、翳明可捻转或提插法，间歇运针。留针20～30分钟。其中风池、翳明两穴针感须扩散至颞及前额或至眼区。"
                ' This entry exists only in this edition. The 操作 line assigns a method to each
                ' main point.
                Case "晕厥"
                    str_Help = Space(4) & "主穴  水沟  中冲  涌泉  足三里" & vbCrLf & Space(4) & "虚证者，加气海、关元、百会" & vbCrLf & Space(4) & "实证者，加合谷、太冲" & vbCrLf & Space(2) & "操作  足三里用补法；水沟、中冲用泻法；涌泉用平补平泻法。配穴按虚补实泻法操作，气海、关元、百会用灸法。"
                ' 虚脱 exists only in this edition.
                Case "虚脱"
                    ' The single quote near the end of the third line lies inside the
                    ' double-quoted literal, so it is displayed as text and does not start a
                    ' comment.
                    str_Help = Space(4) & "主穴  素髎  水沟 内关" & vbCrLf & Space(4) & "神志昏迷者，加中冲、涌泉" & vbCrLf & Space(2) & "肢冷脉微者，加关元、神阙、百会'" & vbCrLf & Space(2) & "操作  素髎、水沟用泻法；内关用补法。配穴中冲、涌泉用点刺法，关元、神阙、百会用灸法。"
                ' All four names share one literal through the multi-value Case.
                Case "高热", "壮热", "实热", "日晡潮热"
                    str_Help = Space(4) & "主穴  大椎  十二井  十宣  曲池  合谷" & vbCrLf & Space(4) & "风热者，加鱼际、外关" & vbCrLf & Space(4) & "肺热者，加尺泽" & vbCrLf & Space(4) & "气分热盛者 加内庭" & vbCrLf & Space(4) & "抽搐者，加太冲" & vbCrLf & Space(4) & "神昏者，加水沟、内关" & vbCrLf & Space(4) & "热入营血者，加内关、血海" & vbCrLf & Space(4) & "操作  毫针泻法。大椎刺络拔罐放血，十宣、井穴点穴出血。"
                ' Three display lines. The 配穴 line is at width 2 and the 操作 line at width 4.
                Case "心绞痛"
                    str_Help = Space(4) & "主穴  内关  阴郄  膻中" & vbCrLf & Space(2) & "气滞血瘀者，加血海、太冲" & vbCrLf & Space(4) & "操作  毫针泻法。"
                ' Two width-8 headings divide the text, and only the first block has an 操作 line.
                Case "胆绞痛"
                    str_Help = Space(8) & "急性胆囊炎、胆石症" & vbCrLf & Space(4) & "主穴  胆囊穴  阳陵泉  胆俞  肝俞  日月  期门" & vbCrLf & Space(4) & "呕吐者，加内关、足三里" & vbCrLf & Space(4) & "黄疸者，加至阳" & vbCrLf & Space(4) & "发热者，加曲池、大椎" & vbCrLf & Space(2) & "操作  毫针泻法。" & vbCrLf & Space(4) & "胆囊穴为治疗胆腑疾病的经验穴。" & vbCrLf & Space(8) & "道蛔虫症" & vbCrLf & Space(4) & "主穴  胆囊穴  阳陵泉  迎香  四白  鸠尾  日月" & vbCrLf & Space(4) & "呕吐者，加内关、足三里。"
                ' Two addition lines and a one-phrase 操作 line.
                Case "肾绞痛"
                    str_Help = Space(4) & "主穴  肾俞  三焦俞  关元  阴陵泉  三阴交" & vbCrLf & Space(4) & "血尿者，加血海、太冲" & vbCrLf & Space(4) & "湿热重者，加委阳、合谷" & vbCrLf & Space(2) & "操作  毫针泻法。"
                ' The 操作 line names the two points to bleed.
                Case "咯血"
                    str_Help = Space(4) & "主穴  列缺  尺泽  肺俞  鱼际  孔最" & vbCrLf & Space(4) & "肺热者，加大椎、少商" & vbCrLf & Space(4) & "肝火者，加行间、太溪" & vbCrLf & Space(2) & "操作  毫针泻法。大椎、少商点刺出血。"
                ' Both names share one literal through the multi-value Case.
                Case "吐血", "呕血"
                    str_Help = Space(4) & "主穴  足三里  公孙  膈俞  内关" & vbCrLf & Space(4) & "胃热者，加内庭" & vbCrLf & Space(4) & "肝火者 加行间" & vbCrLf & Space(4) & "久病体虚者，加关元、气海、隐白" & vbCrLf & Space(2) & "操作  足三里、公孙用补法；膈俞、内关用泻法。配穴按虚补实泻法操作。隐白可用灸法。"
                ' The first addition line is at width 2, and the following three are at width 4.
                Case "衄血"
                    str_Help = Space(4) & "主穴  孔最  合谷  迎香  上星" & vbCrLf & Space(2) & "肺热者，加少商" & vbCrLf & Space(4) & "胃热者，加内庭" & vbCrLf & Space(4) & "肝热者，加太冲" & vbCrLf & Space(4) & "气血两虚者，加关元、足三里" & vbCrLf & Space(2) & "操作  主穴用毫针泻法。配穴少商可点刺出血，内庭、太冲用泻法，关元、足三里用补法或灸法。"
                ' The last line names 长强 as a key point and sits after the 操作 line.
                Case "便血"
                    str_Help = Space(4) & "主穴  长强  承山  大肠俞  脾俞  次醪" & vbCrLf & Space(4) & "劳倦内伤者，加百会、命门、关元" & vbCrLf & Space(4) & "湿热下注者，加太白、阴陵泉" & vbCrLf & Space(2) & "操作  脾俞用平补平泻法，余穴用泻法。配穴按虚补实泻法操作。" & vbCrLf & Space(4) & "长强为治疗脱肛和肠风下血之要穴。"
                ' Ends with a note on 三阴交 after the 操作 line, at width 2.
                Case "尿血"
                    str_Help = Space(4) & "主穴  肾俞  膀胱俞  血海  阴陵泉  三阴交" & vbCrLf & Space(4) & "湿热下注者，加中极、行间" & vbCrLf & Space(4) & "心火亢盛者，加大陵、神门脾胃虚弱者，加关元、足三里" & vbCrLf & Space(2) & "操作  肾俞用平补平泻法；余穴用泻法。配穴按虚补实泻法操作。" & vbCrLf & Space(2) & "三阴交对前阴疾患颇为有效。"

            End Select
        End If

        ' This is the only place the result is set. Every path that completes the Select ends
        ' here, including unmatched ones, which return "".
        Gstr_Help_处方穴位 = str_Help
' The normal path falls through to here, and the error handler resumes here too, so both paths
' leave through the same Exit Function.
ExitPoint:
        ' Without this exit, the normal path would run on into the handler below. It would log an
        ' entry and then reach a Resume with no active error, which raises a runtime error of its
        ' own.
        Exit Function
' This label is reached only through the On Error jump set at the top of the function.
err_Renamed:
        ' The location text is fixed and reads "医学数据100" for every call. The log does not show
        ' which edition or diagnosis was being looked up.
        Call cls错误处理.WriteErr(Err.Description, "医学数据100：gstr_Help_处方穴位")
        ' Resume clears the pending error before leaving, so the caller receives no exception,
        ' only the unassigned result.
        Resume ExitPoint
    End Function

End Class
