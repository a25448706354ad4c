Option Strict On
Option Explicit On
Partial Public Class Cls医学数据
    ''' <summary>
    ''' Looks up one herb name or alias and returns display text. Each line starts with four spaces
    ''' and lines are joined by vbCrLf. The first line holds the dose and preparation; a second
    ''' line, when present, usually holds the cautions. The argument is only read, never assigned,
    ''' so ByRef does not change the caller's variable here. The text is free-form: doses appear in
    ''' 克, g, 枚, 粒, 对 or ml, and some entries open with no number at all, so treat the result as
    ''' text to show, not as fields to parse.
    ''' </summary>
    Function Gstr_中药剂量(ByRef strName_中药 As String) As String
        '================================================================================================================
        'Function:      查询中药的剂量
        'Input:         中药名：带单位
        'Output:        中药的剂量
        'Version:       1.0.0    2010/4/19
        '               1.1.0    2015/10/23
        '               2.0.0    2018/4/17
        '================================================================================================================
        '变量定义
        Const STR_TYPE_NAME As String = "医学数据300：Gstr_中药剂量"
        ' With no Case Else, this "" is the result for every name not listed. That empty text is
        ' how callers tell "not found" apart from a found entry.
        Dim ret As String = ""

        '错误捕捉
        On Error GoTo ErrorHandler

        '代码功能实现
        Select Case strName_中药
            ' Each Case compares the whole argument as given. Nothing in this function trims or
            ' normalises it, so a name with a space, a unit or another written form of a character
            ' finds no Case and gets the empty result. The first Case whose list holds the name
            ' wins, so a label already used by an earlier Case is never reached by a later one;
            ' search the list before adding an alias. A Nothing argument compares equal to "" in
            ' VB string comparison, and no Case lists "", so it also returns the empty text.
            Case "麻黄"
                ' The 麻黄 result joins two literals with vbCrLf, each prefixed by Space(4), so its
                ' length is 4 + the dose text + 2 + 4 + the caution text. Its lower bound of 1.5
                ' shows that ranges are not always whole numbers. The ～ here is the full-width
                ' sign, and the numbers are passed on exactly as typed, never parsed.
                ret = Space(4) & "1.5～10克。宜先煎。解表生用，平喘炙用或生用。" & vbCrLf &
                      Space(4) & "使用注意  本品发汗力较强，故表虚自汗及阴虚盗汗，喘咳由于肾不纳气者均应忌用。"
            ' 桂枝 here and 肉桂/官桂 further down are separate Cases with different texts. A lookup of
            ' 桂 alone matches none of them and returns "".
            Case "桂枝"
                ' Layout example: "    " & "3～10克。" is 10 characters, vbCrLf adds 2 more, and the
                ' caution line again opens with four spaces. New entries keep this layout so every
                ' result is indented the same way.
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品辛温助热，易伤阴动血，凡温热病及阴虚阳盛，血热妄行诸证均忌用；孕妇及月经过多者慎用。"
            ' This entry is a single line because there is no vbCrLf. Here it is 15 characters:
            ' four spaces, 3～10克。 and 不宜久煎。. Splitting it by vbCrLf gives one element, so code
            ' that expects a caution line must allow for it being absent.
            Case "紫苏"
                ret = Space(4) & "3～10克。不宜久煎。"
            ' 苏梗 is its own Case, not an alias of 紫苏 above. Select Case runs only the first
            ' matching branch and never falls through, so 苏梗 returns 5～10克 while 紫苏 keeps 3～10克.
            ' The shared 不宜久煎 note is typed once in each literal.
            Case "苏梗"
                ret = Space(4) & "5～10克。不宜久煎。"
            ' A second clause follows the dose after a comma on the first line, and the caution
            ' goes on the second line. Dose line and caution line are separated only by where
            ' vbCrLf sits in the concatenation, not by any marker inside the text.
            Case "生姜"
                ret = Space(4) & "3～10克，煎服或捣汁冲服。" & vbCrLf &
                      Space(4) & "使用注意  本品辛温，对于阴虚内热及热盛之证忌用。"
            ' The preparation rule 利水退肿须浓煎 stays on the dose line. A first line can therefore
            ' carry a use-specific instruction as well as the range, and only the text after
            ' vbCrLf is the caution.
            Case "香薷"
                ret = Space(4) & "3～10克。利水退肿须浓煎。" & vbCrLf &
                      Space(4) & "使用注意  本品发汗力较强，表虚有汗者忌用。"
            ' The charcoal preparation for bleeding shares the dose line, so 荆芥 returns one line
            ' even though it holds more than one instruction.
            Case "荆芥"
                ret = Space(4) & "3～10克。不宜久煎。用于止血，须炒炭用。"
            Case "防风"
                ret = Space(4) & "3～10克，人煎剂、酒剂或丸散用。" & vbCrLf &
                      Space(4) & "使用注意  本品主要用于外风，凡血虚发痉及阴虚火旺者慎用。"
            ' 羌活 and 白芷 return the same ten-character text, "    3～10克。", from two separate Cases.
            ' Editing the literal in one Case does not touch the other, unlike names listed
            ' together in one Case.
            Case "羌活"
                ret = Space(4) & "3～10克。"
            Case "白芷"
                ret = Space(4) & "3～10克。"
            Case "藁本"
                ret = Space(4) & "2～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品辛温发散，凡血虚头痛及热证均忌用。"
            ' The caution names a condition to avoid and also the signs of overdose. Both sit on
            ' the one line after vbCrLf, so the result still has exactly two lines.
            Case "苍耳子"
                ret = Space(4) & "3～10克，煎服，或人丸散。" & vbCrLf &
                      Space(4) & "使用注意  血虚头痛不宜用。过量易致中毒，引起呕吐、腹痛、腹泻等证。"
            ' The note that the hairs irritate the throat and should be wrapped shares the single
            ' line with the dose. This entry has no caution line after vbCrLf.
            Case "辛夷"
                ret = Space(4) & "3～10克。本品有毛，刺激咽喉，内服时，宜用纱布包煎。外用适量"
            ' The caution line names honey. 蜂蜜 is also an entry further down, but the texts are
            ' independent literals, and looking up one never pulls in the other.
            Case "葱白"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  不宜与蜂蜜共同内服。"
            ' Names listed in one Case share one text, so an alias always returns exactly what the
            ' main name returns. Add a new alias to the existing Case rather than copying the text
            ' into a new Case.
            Case "胡荽", "圆荽"
                ret = Space(4) & "3～6克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  因热毒壅盛而非风寒外束所致的疹出不透忌服。"
            Case "柽柳"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  麻疹已透者不宜用。用量过大能令人心烦。"
            ' 薄荷's range starts at 2, giving 2～10克. Its 不宜久煎 note is on the dose line, while 青蒿
            ' further down carries the same note on its caution line, so the line a note lands on
            ' varies by entry.
            Case "薄荷"
                ret = Space(4) & "2～10克。不宜久煎" & vbCrLf &
                      Space(4) & "使用注意  表虚自汗者不宜用。"
            Case "牛蒡子"
                ret = Space(4) & "3～10克，煎服或人散剂" & vbCrLf &
                      Space(4) & "使用注意  本品能滑肠，气虚便溏者忌用。"
            ' Four written forms share this entry. Each needs its own label because a name matches
            ' only when every character is the same.
            Case "蝉蜕", "虫蜕", "蝉衣", "蝉退"
                ret = Space(4) & "3～10克，煎服或作丸散。"
            ' This is the shortest kind of result: four spaces followed by 10～15克, ten characters
            ' in all, with no closing mark and no second line.
            Case "淡豆豉"
                ret = Space(4) & "10～15克"
            ' The external use for washing the eyes sits on the same line as the internal dose, as
            ' many entries here do.
            Case "桑叶"
                ret = Space(4) & "10～15克。煎服或入丸服。外用煎水洗眼。"
            ' The single 菊花 entry covers two kinds of flower, and the text itself says which
            ' colour suits which purpose. No Case lists 黄菊花 or 白菊花, so either of those names
            ' returns "".
            Case "菊花"
                ret = Space(4) & "10～15克，煎服或人丸散。外感风热多用黄菊花，清热明目和平肝多用白菊花。"
            Case "蔓荆子"
                ret = Space(4) & "6～12克，煎服或浸酒，并人丸散用。"
            Case "葛根"
                ret = Space(4) & "10～20克，煎服或人丸散。止泻宜煨用。"
            ' 柴胡 and 银柴胡 further down are separate labels. Exact matching means 银柴胡 never reaches
            ' this Case, and each returns its own 3～10克 text with a different caution.
            Case "柴胡"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品性能升发，故真阴亏损，肝阳上升之证忌用。"
            Case "升麻"
                ret = Space(4) & "3～10克。升举阳气多用炙升麻。"
            ' The line holds two dose forms: 3～10克 as usual and 1～2克 each time as powder. The
            ' powder dose is a tenth to a fifth of the 10克 upper bound.
            Case "浮萍"
                ret = Space(4) & "3～10克。散剂每次1～2克，外用适量。"
            Case "木贼"
                ret = Space(4) & "3～10克。"
            ' 石膏's range of 15～60克 spans a factor of four (60 / 15). The line also gives three
            ' preparations for three uses: raw for internal use, crushed and boiled first for
            ' decoctions, and calcined for external use.
            Case "石膏"
                ret = Space(4) & "15～60克。内服宜生用。入汤剂宜打碎先煎。外用须经火煅研末。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒及阴虚内热忌服。"
            Case "知母"
                ret = Space(4) & "6～12克。" & vbCrLf &
                      Space(4) & "使用注意  本品性质寒润，能滑肠，故脾虚便溏者不宜用。"
            ' 鲜品可用加倍 doubles the dry range for the fresh herb, so 15～30克 becomes 30～60克, or more
            ' as the text allows.
            Case "芦根"
                ret = Space(4) & "15～30克。鲜品可用加倍或更高剂量。鲜品可捣汁服。"
            Case "天花粉"
                ret = Space(4) & "10～15克，煎服或入丸散。外用研末，水或醋调敷。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒、大便滑泄者忌用。"
            Case "竹叶"
                ret = Space(4) & "6～15克。"
            Case "栀子"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  脾虚便溏，食少者忌用。"
            Case "夏枯草"
                ret = Space(4) & "10～15克，煎服或熬膏服。"
            Case "淡竹叶"
                ret = Space(4) & "10～15克。"
            Case "寒水石"
                ret = Space(4) & "10～15克。外用适量。"
            ' The fresh dose is written out as 30～60克, exactly twice the dry 15～30克. Other entries
            ' state 鲜品加倍 instead and leave the doubling to the reader.
            Case "鸭跖草"
                ret = Space(4) & "15～30克。鲜品30～60克。外用适量。"
            Case "谷精草"
                ret = Space(4) & "6～15克。"
            Case "密蒙花"
                ret = Space(4) & "6～10克。"
            Case "青葙子"
                ret = Space(4) & "3～15克。" & vbCrLf &
                      Space(4) & "使用注意  本品清热力强，且有扩散瞳孔的作用，肝肾虚及青光眼患者忌用。"
            ' The first line lists four preparations for four purposes, joined by semicolons. The
            ' dose is only the 3～10克 at its start, so a display must keep the whole line together.
            Case "黄芩"
                ret = Space(4) & "3～10克，煎服或人丸散。清热多用生黄芩，安胎多用炒制品；清上焦热可用酒芩；止血则多炒成炭用。" & vbCrLf &
                      Space(4) & "使用注意  本品苦寒伐生气，脾胃虚寒、少食、便溏者忌用。"
            Case "黄连"
                ret = Space(4) & "2～10克，煎服或人丸散。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品大苦大寒，过量或服用较久，易致败胃。凡胃寒呕吐，脾虚泄泻之证均忌用。"
            Case "黄柏"
                ret = Space(4) & "3～10克，煎服或人丸散。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品大苦大寒，易损胃气，脾胃虚寒者忌用。"
            ' 胆草 matches only the exact two characters. It does not match 苦胆草, which is a label of
            ' a separate Case with its own text.
            Case "龙胆草", "胆草"
                ret = Space(4) & "3～6克，煎服或人丸散。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒者不宜用。"
            Case "苦参"
                ret = Space(4) & "3～10克，煎服或人丸散。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  苦寒之品，凡脾胃虚寒者忌用。反藜芦。"
            ' 犀角 and 水牛角 further down are separate Cases with their own ranges: 1.5～6克 here and
            ' 6～15克 there.
            Case "犀角"
                ret = Space(4) & "1.5～6克，锉为细粉冲服或磨汁服，或人丸散剂。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用，畏川乌、草乌。"
            Case "生地黄"
                ret = Space(4) & "10～30克，煎服或以鲜品捣汁人药。" & vbCrLf &
                      Space(4) & "使用注意  本品性寒而滞，脾虚湿滞，腹满便溏者不宜用。"
            Case "玄参"
                ret = Space(4) & "10～15克，煎服或人丸散。" & vbCrLf &
                      Space(4) & "使用注意  本品性寒而滞，脾胃虚寒，胸闷少食者不宜用。反藜芦。"
            ' 丹皮 is the second label in this Case, so it gets the same 6～12克 line and caution as
            ' 牡丹皮.
            Case "牡丹皮", "丹皮"
                ret = Space(4) & "6～12克，煎服或入丸散。" & vbCrLf &
                      Space(4) & "使用注意  血虚有寒、孕妇及月经过多者不宜用。"
            Case "赤芍"
                ret = Space(4) & "1～15克，煎服或人丸散。" & vbCrLf &
                      Space(4) & "使用注意  虚寒性的经闭等忌用。反藜芦。"
            Case "紫草"
                ret = Space(4) & "3～10克，煎服，或作散剂。外用可油浸用或熬膏。" & vbCrLf &
                      Space(4) & "使用注意  本品有轻泻作用，脾虚便溏者忌服。"
            ' Both names return 10～15克. 忍冬藤 near the end is a separate Case with 16～20克, so
            ' related names share text only when they are listed in one Case.
            Case "金银花", "银花"
                ret = Space(4) & "10～15克。外用适量。"
            ' 连召 is a label used as it stands. It and 连翘 return the identical 6～15克 text.
            Case "连翘", "连召"
                ret = Space(4) & "6～15克。"
            Case "蒲公英"
                ret = Space(4) & "10～30克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意   用量过大，可致缓泻。"
            Case "紫花地丁"
                ret = Space(4) & "10～16克。外用适量。"
            Case "大青叶"
                ret = Space(4) & "10～15克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒证忌用。"
            ' 板蓝根 and 大青叶 above are separate Cases. Both begin 10～15克, but only 大青叶 has a caution
            ' line, so the two results differ in line count.
            Case "板蓝根"
                ret = Space(4) & "10～15克。煎服或人散剂。"
            Case "青黛"
                ret = Space(4) & "1.5～3克，作散剂冲服或作丸服。外用于敷或调敷患部。" & vbCrLf &
                      Space(4) & "使用注意  胃寒者慎用。"
            ' 苦胆草 belongs to this entry only. Exact matching keeps it apart from 胆草 in the 龙胆草
            ' Case above.
            Case "穿心莲", "一见喜", "苦胆草"
                ret = Space(4) & "6～15克，煎服；多作丸、散、片剂。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品苦寒，不宜多服久服，以免损胃气。"
            ' 牛黄's range of 0.2～0.5克 is a fraction of a gram, written with decimals as typed.
            Case "牛黄"
                ret = Space(4) & "0.2～0.5克，人丸散剂。外用适量。"
            Case "蚤休", "重楼"
                ret = Space(4) & "5～10克，煎服或人丸散。"
            Case "拳参", "紫参"
                ret = Space(4) & "3～12克，煎服或人丸散。外用研敷或煎水含漱、洗疮。"
            ' The second line of 半枝莲 holds cautions but has no 使用注意 label, so a search of results
            ' for that label misses this entry's caution.
            Case "半枝莲"
                ret = Space(4) & "15～30克，鲜品加倍，或入丸、散。外用：适量，鲜品捣敷。" & vbCrLf &
                      Space(4) & "血虚者不宜，孕妇慎服。"
            ' Two ranges are each tagged after "/" with the form they apply to: 10～15克 for the
            ' dried herb and 30～60克 for the fresh. The fresh range is three to four times the
            ' dried one (30 / 10 = 3, 60 / 15 = 4).
            Case "半边莲"
                ret = Space(4) & "10～15克/干品；30～60克/鲜草，煎服。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  虚证水肿忌用。"
            ' The fresh range of 50～100克 is five times the dry lower bound (50 / 10) and a little
            ' over three times the dry upper bound (100 / 30).
            Case "垂盆草"
                ret = Space(4) & "10～30克；鲜品可用50～100克。外用适量。"
            Case "土茯苓"
                ret = Space(4) & "15～60克。"
            Case "鱼腥草"
                ret = Space(4) & "15～30克。外用适量。"
            Case "射干"
                ret = Space(4) & "6～10克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用或慎用。"
            Case "山豆根"
                ret = Space(4) & "6～10克，煎服，或磨汁服。外用含漱或研末涂敷患处。" & vbCrLf &
                      Space(4) & "使用注意  本品苦寒，不宜于脾胃虚寒、少食、便溏者。"
            Case "北豆根"
                ret = Space(4) & "3～10克。"
            Case "马勃"
                ret = Space(4) & "3～6克，煎服或人丸散。外用适量。"
            ' 鲜品加倍 applied to 30～60克 gives 60～120克 for the fresh herb.
            Case "马齿苋"
                ret = Space(4) & "30～60克，鲜品加倍。外用适量。"
            Case "白头翁"
                ret = Space(4) & "6～15克，煎服或人丸散。"
            Case "秦皮"
                ret = Space(4) & "3～12克，煎服或人丸散。外用可煎水洗眼。"
            Case "鸦胆子"
                ' This dose is counted in 粒, not grams, with one range per use: 10～15 for one
                ' purpose and 10～30 for the other.
                ret = Space(4) & "10～15粒/每次(治疟疾)或10～30粒(治痢)。味极苦，不宜人汤剂，可装胶囊或桂圆肉包裹吞服。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  现已知本品对胃肠道及肝肾均有损害，不宜多用久服。胃肠出血及肝肾病患者，应忌用或慎用。"
            Case "红藤"
                ret = Space(4) & "15～30克，煎服或浸酒服。"
            Case "败酱草"
                ret = Space(4) & "6～15克。外用适量。"
            Case "白花蛇舌草"
                ret = Space(4) & "15～60克。外用适量。"
            ' 熊胆 is taken mostly in pills or powder and not in decoctions. Its range of 1～2.5克
            ' keeps one decimal place on the upper bound.
            Case "熊胆"
                ret = Space(4) & "1～2.5克，外用适量。内服多作丸、散剂，不入汤剂。"
            Case "白蔹"
                ret = Space(4) & "5～10克。外用适量。"
            Case "白鲜皮"
                ret = Space(4) & "6～10克。外用适量。"
            Case "漏芦"
                ret = Space(4) & "3～12克。"
            Case "山慈菇"
                ret = Space(4) & "3～6克。外用适量。"
            Case "四季青"
                ret = Space(4) & "15～30克。外用适量。"
            Case "金荞麦"
                ret = Space(4) & "15～30克。"
            Case "地锦草"
                ret = Space(4) & "15～30克。外用适量。"
            Case "白毛夏枯草"
                ret = Space(4) & "10～30克。外用适量。"
            Case "绿豆"
                ret = Space(4) & "15～30克。外用适量。"
            ' Here 不宜久煎 sits on the caution line after the 使用注意 label, not on the dose line as it
            ' does for 薄荷 and 紫苏.
            Case "青蒿"
                ret = Space(4) & "3～10克，煎服，或鲜用绞汁。" & vbCrLf &
                      Space(4) & "使用注意  不宜久煎。"
            Case "白薇"
                ret = Space(4) & "3～12克，煎服或入丸散剂。"
            Case "地骨皮"
                ret = Space(4) & "6～15克" & vbCrLf &
                      Space(4) & "使用注意  外感风寒发热及脾虚便溏者不宜用。"
            Case "银柴胡"
                ret = Space(4) & "3～10克，煎服或人丸散。" & vbCrLf &
                      Space(4) & "使用注意  外感风寒，血虚无热者忌用。"
            Case "胡黄连"
                ret = Space(4) & "3～10克。"
            ' The 大黄 dose line is long. After 3～12克 it gives the raw, wine-processed and charcoal
            ' forms with their uses, and then a single caution line follows.
            Case "大黄"
                ret = Space(4) & "3～12克。外用适量。生大黄泻下力较强，欲攻下者宜生用；入汤剂应后下，或用开水泡服，久煎则泻下力减弱。酒制大黄泻下力较弱，活血作用较好，宜于瘀血证及不宜峻下者。大黄炭则多用于出血证。" & vbCrLf &
                      Space(4) & "使用注意  妇女怀孕、月经期、哺乳期应慎用或忌用。"
            ' 芒硝 is taken dissolved, in the decoction or in boiled water, so its dose line
            ' describes no boiling of the herb itself.
            Case "芒硝"
                ret = Space(4) & "10～15克。冲人药汁内或开水溶化后服。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            Case "番泻叶"
                ' Two ranges, each tagged after "/" with its use: 1.5～3克 for the milder effect and
                ' 5～10克 for the stronger one. Here the "/" marks the use; it is not a division.
                ret = Space(4) & "1.5～3克/缓下，5～10克/攻下，用开水泡服，入汤剂后下。" & vbCrLf &
                      Space(4) & "使用注意  妇女哺乳期、月经期及孕妇忌用。剂量过大，有恶心、呕吐、腹痛等副作用。"
            Case "芦荟"
                ret = Space(4) & "1～2克，宜人丸散，不入汤剂。外用适量，研敷患处。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒、食少便溏者及孕妇忌用。"
            Case "火麻仁"
                ret = Space(4) & "10～30克。"
            Case "郁李仁"
                ret = Space(4) & "5～12克。"
            ' The "/每次" tag marks 0.5～1克 as a per-dose amount, unlike the untagged ranges around
            ' it.
            Case "甘遂"
                ret = Space(4) & "0.5～1克/每次，本品有效成分不溶于水，宜人丸散。醋制可减低毒性。外用适量生用。" & vbCrLf &
                      Space(4) & "使用注意  虚弱者及孕妇忌用。反甘草。"
            ' Two amounts are given: 1.5～3克 in general and a fixed 1克 per dose as powder. The
            ' powder amount lies below the general lower bound.
            Case "大戟"
                ret = Space(4) & "1.5～3克；散剂每次1克。醋制以减低毒性。" & vbCrLf &
                      Space(4) & "使用注意  虚弱者及孕妇忌用。反甘草。"
            ' 芫花's powder dose of 0.6克 each time is less than half the 1.5克 lower bound. Its
            ' caution line is the same text as the ones for 甘遂 and 大戟, typed again in each
            ' literal.
            Case "芫花"
                ret = Space(4) & "1.5～3克。散剂每次服0.6克。外用适量。醋炒以减低毒性。" & vbCrLf &
                      Space(4) & "使用注意  虚弱者及孕妇忌用。反甘草。"
            ' The "/内服" tag limits 0.1～0.3克 to internal use. The long caution, including what to
            ' do if purging does not stop, stays on the one line after vbCrLf.
            Case "巴豆"
                ret = Space(4) & "0.1～0.3克/内服，多人丸散。大多制成巴豆霜用，以减低毒性。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  服巴豆时，不宜食热粥、饮开水等热物，以免加剧泻下。服巴豆后如泻下不止者，用黄连、黄柏煎汤冷服，或食冷粥以缓解。体弱者及孕妇忌用。畏牵牛。"
            ' Two forms are given: 3～10克 crushed for a decoction and 1.5～3克 as powder. The powder
            ' upper bound equals the decoction lower bound of 3克.
            Case "牵牛子"
                ret = Space(4) & "3～10克，打碎人煎；散剂1.5～3克。生用或炒用，炒用药性较缓。" & vbCrLf &
                      Space(4) & "使用注意  脾虚水肿及孕妇忌用。"
            Case "商陆"
                ret = Space(4) & "5～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  脾虚水肿及孕妇忌用。"
            Case "千金子"
                ret = Space(4) & "1～2克，制霜人丸散用。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  体虚者及孕妇忌用。"
            Case "独活"
                ret = Space(4) & "3～10克。"
            ' The special use for a fish bone allows 30克, three times the usual upper bound of
            ' 10克.
            Case "威灵仙"
                ret = Space(4) & "5～10克；治骨鲠可用30克" & vbCrLf &
                      Space(4) & "使用注意  本品性走窜，久服易伤正气，体弱者宜慎用。"
            Case "防己"
                ret = Space(4) & "5～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品苦寒较甚，不宜大量使用，以免损伤胃气。食欲不振及阴虚无湿热者忌用。"
            Case "秦艽"
                ret = Space(4) & "5～10克。"
            Case "豨莶草"
                ret = Space(4) & "10～15克。治风湿痹证宜制用，治痈肿、湿疹宜生用。"
            Case "臭梧桐"
                ret = Space(4) & "5～15克。"
            Case "木瓜"
                ret = Space(4) & "6～12克。"
            Case "络石藤"
                ret = Space(4) & "6～15克。"
            Case "徐长卿"
                ' The second line is a bracketed alternative dosage, not a caution line.
                ret = Space(4) & "3～10克；散剂1.5～3克。本品芳香人汤剂不宜久煎。" & vbCrLf &
                      Space(4) & "（内服：煎汤 ： 3～9克；入丸剂或浸酒。外用：捣敷或煎水外洗。《中药大辞典》）"
            Case "桑枝"
                ret = Space(4) & "10～30克。"
            Case "桑寄生"
                ret = Space(4) & "10～20克。"
            Case "五加皮"
                ret = Space(4) & "5～10克。"
            Case "虎骨"
                ' The second line is a sub-item indented by eight spaces (Space(4) twice). 狗骨 is
                ' also its own Case further down with different text, so a lookup of 狗骨 returns
                ' that text, not this sub-line.
                ret = Space(4) & "虎骨   3～6克，人丸剂或浸酒服。" & vbCrLf &
                      Space(4) & Space(4) & "狗骨<网>  内服 酒剂30～60克，散剂 6～9克。外用调敷 适量。"
            ' 3～10克 is the decoction dose, and 1～1.5克 is the powder amount. The powder amount is
            ' at most 15 percent of the 10克 upper bound.
            Case "白花蛇"
                ret = Space(4) & "3～10克；研末服1～1.5克。"
            Case "海桐皮"
                ret = Space(4) & "6～12克 外用适量。"
            Case "蚕沙", "蚕矢"
                ret = Space(4) & "5～10克。外用适量。"
            Case "寻骨风"
                ret = Space(4) & "10～15克。"
            Case "海风藤"
                ret = Space(4) & "5～10克。"
            Case "千年健"
                ret = Space(4) & "5～10克。"
            Case "松节"
                ret = Space(4) & "10～15克。"
            Case "苍术"
                ret = Space(4) & "5～10克。"
            Case "厚朴"
                ret = Space(4) & "3～10克。"
            Case "藿香"
                ret = Space(4) & "5～10克；鲜品加倍。"
            Case "佩兰"
                ret = Space(4) & "5～10克；鲜品加倍。"
            Case "砂仁"
                ret = Space(4) & "3～6克，人汤剂宜后下。"
            ' 白蔻 and 白叩 reach the 白豆蔻 text, and the next Case holds 草豆蔻 with 草蔻 and 草叩. Both Cases
            ' give 3～6克 with a note to add late, but they are separate literals, so editing one
            ' leaves the other as it is.
            Case "白豆蔻", "白蔻", "白叩"
                ret = Space(4) & "3～6克。入汤剂宜后下。"
            Case "草豆蔻", "草蔻", "草叩"
                ret = Space(4) & "3～6克。人汤剂宜后下。"
            Case "草果"
                ret = Space(4) & "3～6克。"
            Case "茯苓"
                ret = Space(4) & "10～15克。"
            Case "猪苓"
                ret = Space(4) & "5～10克。"
            Case "泽泻"
                ret = Space(4) & "5～10克。"
            ' Three labels share one text. The long line holds the dose and notes on use as food,
            ' with no caution line.
            Case "薏苡仁", "薏仁", "苡仁"
                ret = Space(4) & "10～30克。本品力缓，用量须大，宜久服。健脾炒用，其余生用。除入汤剂、丸散外，亦可作羹或与粳米煮粥、饭食用，为食疗佳品。"
            Case "车前子"
                ret = Space(4) & "5～10克，布包人汤剂。"
            Case "滑石"
                ret = Space(4) & "10～15克。外用适量。"
            ' The caution cites a case involving 60克. That is ten times this entry's 6克 upper
            ' bound and twenty times its 3克 lower bound.
            Case "木通"
                ret = Space(4) & "3～6克。" & vbCrLf &
                      Space(4) & "使用注意  有用大剂量关木通(60克)而致急性肾功能衰竭者。故本品用量不宜过大。孕妇慎用。"
            Case "通草"
                ret = Space(4) & "2～5克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用。"
            ' 鲜者加倍 applied to 30～60克 gives 60～120克 for the fresh herb.
            Case "金钱草"
                ret = Space(4) & "30～60克；鲜者加倍。外用适量。"
            Case "海金沙"
                ret = Space(4) & "6～12克，布包人煎。"
            Case "石韦"
                ret = Space(4) & "5～10克。"
            Case "萆薢"
                ret = Space(4) & "10～15克。"
            Case "茵陈蒿", "茵陈"
                ret = Space(4) & "10～30克。"
            Case "地肤子"
                ret = Space(4) & "10～15克 外用适量。"
            Case "冬瓜皮"
                ret = Space(4) & "15～30克。"
            Case "葫芦"
                ret = Space(4) & "15～30克"
            Case "赤小豆"
                ret = Space(4) & "10～30克。外用适量。"
            Case "泽漆"
                ret = Space(4) & "5～10克。可敷膏供内服或外用。"
            Case "萹蓄"
                ret = Space(4) & "10～15克，外用适量。"
            Case "瞿麦"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            ' 灯心草's range of 1.5～2.5克 spans only one gram.
            Case "灯心草"
                ret = Space(4) & "1.5～2.5克，或人丸散。外用煅存性研末。"
            Case "冬葵子"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用。"
            ' Both names share this text, so the 30～60 minute pre-boiling note applies to a lookup
            ' by either name.
            Case "附子", "附片"
                ret = Space(4) & "3～15克  入汤剂应先煎30～60分钟以减弱其毒性。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            ' 川乌's caution is written inline on the dose line, with no vbCrLf and no 使用注意 label.
            ' The result is therefore one line, even though it names pregnancy and incompatible
            ' herbs.
            Case "川乌"
                ret = Space(4) & "3～9克，若作散剂或酒剂，应减为1～2克。制过用。入汤剂应先煎30～60分钟。孕妇忌用。避免与半夏、瓜蒌、贝母、白及、白蔹等相反的药物同用。"
            ' 草乌's range of 1.5～4.5克 is half of 川乌's 3～9克 at both ends (3 / 2 = 1.5, 9 / 2 = 4.5).
            ' Yet both texts reduce powder or wine use to the same 1～2克.
            Case "草乌"
                ret = Space(4) & "1.5～4.5克，若作散剂或酒剂，应减为1～2克。制过用。入汤剂应先煎30～60分钟。孕妇忌用。避免与半夏、瓜蒌、贝母、白及、白蔹等相反的药物同用。"
            Case "干姜"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用意  孕妇慎用。"
            ' 炮姜 is its own Case with 3～6克, separate from 干姜's 3～10克 above. Looking up one never
            ' returns the other.
            Case "炮姜"
                ret = Space(4) & "3～6克"
            ' Both names return this text. A lookup of 官桂 therefore gets the same 2～5克, even
            ' though the text says 官桂 is weaker and may take more; the function gives no separate
            ' amount for it.
            Case "肉桂", "官桂"
                ret = Space(4) & "2～5克，研末冲服，每次1～2克，或人丸散。入汤剂应后下。官桂作用较弱，用量可适当增加。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺，里有实热，血热妄行者及孕妇忌用。"
            Case "吴茱萸"
                ret = Space(4) & "1.5～5克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品辛热燥烈，易损气动火，不宜多用久服，阴虚有热者忌用。"
            ' 细辛's range of 1～3克 is narrow, and its caution again warns against large amounts.
            Case "细辛"
                ret = Space(4) & "1～3克。外用适量，可研末吹鼻或外敷。" & vbCrLf &
                      Space(4) & "使用注意  气虚多汗、阴虚阳亢头痛、阴虚肺热咳嗽等忌用；用量不宜过大；反藜芦。"
            Case "花椒"
                ret = Space(4) & "2～5克。外用适量。"
            Case "荜茇"
                ret = Space(4) & "2～5克。"
            Case "丁香"
                ret = Space(4) & "2～5克。" & vbCrLf &
                      Space(4) & "使用注意  畏郁金。"
            Case "高良姜", "良姜"
                ret = Space(4) & "3～10克。"
            ' The Case has three labels. 茴香 alone also reaches it and returns the 3～8克 text.
            Case "小茴香", "小茴", "茴香"
                ret = Space(4) & "3～8克。外用适量。"
            ' The decoction dose is 2～4克, and swallowed powder is 0.5～1克 each time. The powder
            ' amount is a quarter of the decoction amount at both ends (2 / 4 = 0.5, 4 / 4 = 1).
            Case "胡椒"
                ret = Space(4) & "2～4克；研粉吞服每次0.5～1克。外用适量。"
            ' 橘皮 and 陈皮 share this text. 青皮 below is its own Case with a different caution.
            Case "橘皮", "陈皮"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品辛散苦燥，温能助热，舌赤少津、内有实热者须慎用。"
            Case "青皮"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品性烈耗气，气虚者当慎用。"
            ' 枳实 and 枳壳 return identical text from two separate Cases. Each gives 3～10克 with 15克
            ' as the large dose, 1.5 times the usual upper bound, and the same caution.
            Case "枳实"
                ret = Space(4) & "3～10克，大剂量可用15克。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚弱及孕妇慎用。"
            Case "枳壳"
                ret = Space(4) & "3～10克，大剂量可用15克。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚弱及孕妇慎用。"
            Case "香橼"
                ret = Space(4) & "3～10克。"
            Case "木香"
                ret = Space(4) & "3～10克。生用专行气滞，煨熟用以止泻。"
            Case "香附"
                ret = Space(4) & "6～12克。"
            Case "佛手"
                ret = Space(4) & "3～10克。"
            Case "乌药", "台乌"
                ret = Space(4) & "3～10克。"
            Case "沉香"
                ret = Space(4) & "1～1.5克，研末冲服，亦可用原药磨汁服。" & vbCrLf &
                      Space(4) & "使用注意  本品辛温助热，阴虚火旺者慎用。"
            Case "川楝子", "川楝"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品味苦性寒，凡脾胃虚寒者不宜用。"
            Case "荔枝核"
                ret = Space(4) & "10～15克。"
            Case "青木香"
                ret = Space(4) & "3～10克；散剂1.5～2克，吞服。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品不宜多用，多服易引起恶心呕吐。"
            Case "薤白"
                ret = Space(4) & "5～10克。"
            Case "檀香"
                ret = Space(4) & "1～3克。或人丸散。"
            Case "柿蒂"
                ret = Space(4) & "6～10克。"
            Case "甘松"
                ret = Space(4) & "3～6克。外用适量。"
            ' The large dose of 30克 is twice the usual upper bound of 15克.
            Case "山楂"
                ret = Space(4) & "10～15克；大剂量30克。"
            Case "神曲"
                ret = Space(4) & "6～15克。"
            Case "建曲"
                ret = Space(4) & "6～15克。"
            Case "麦芽"
                ret = Space(4) & "10～15克；大剂量30～120。" & vbCrLf &
                      Space(4) & "使用注意  授乳期不宜用。"
            Case "谷芽"
                ret = Space(4) & "10～15克；大剂量30克。"
            Case "莱菔子"
                ret = Space(4) & "6～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品能耗气，气虚及无食积、痰滞者慎用。"
            ' The powder amount of 1.5～3克 each time is below the 3～10克 decoction range, and the
            ' text says the powder works better.
            Case "鸡内金"
                ret = Space(4) & "3～10克。研末服，每次1.5～3克，效果比煎剂好。"
            Case "使君子"
                ' The child dose scales with age. At 5 years, 1 to 1.5 粒 per year of age gives 5
                ' to 7.5 粒 a day, under the stated total of 20 粒.
                ret = Space(4) & "6～10克。炒香嚼服，小儿每岁每天1粒～1粒半，总量不超过20粒。" & vbCrLf &
                      Space(4) & "使用注意  大量服用能引起呃逆、眩晕、呕吐等反应；与热茶同服，亦能引起呃逆。一般在停药后即可缓解。必要时可对证用药。"
            Case "苦楝皮"
                ret = Space(4) & "6～15克；鲜品15～30克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品有一定毒性，不宜持续和过量服用。体虚者慎用，肝病患者忌用。"
            ' Used alone against tapeworm, 60～120克 is four to eight times the usual 15克 upper
            ' bound (60 / 15 = 4, 120 / 15 = 8).
            Case "槟榔"
                ret = Space(4) & "6～15克。单用杀绦虫、姜片虫时，可用60～120克。"
            Case "大腹皮"
                ret = Space(4) & "3～10克。"
            Case "南瓜子"
                ret = Space(4) & "60～120克。连壳或去壳后研细粉用冷开水调服。"
            Case "鹤草芽"
                ' The child dose scales with body weight. A 20 kg child at 0.7～0.8克 per kg gets
                ' 14～16克, against 30～50克 per dose for adults.
                ret = Space(4) & "30～50克/每次，本品不宜入煎。研粉吞服，用温开水送服。小儿按每公斤体重用0.7～0.8克计算。" & vbCrLf &
                      Space(4) & "附注  本品能使绦虫体痉挛而很快致死，对头节、颈节、体节均有作用。其有效成分鹤草酚几乎不溶于水，故用时以人散剂为宜。"
            ' A worked course: 12～18克 of powder three times a day gives 36～54克 a day. Over the
            ' stated 3 days that is 108～162克 in all.
            Case "雷丸"
                ret = Space(4) & "6～15克.宜人丸、散剂。用以驱杀绦虫，每次服粉剂12～18克，日服3次，用冷开水调，饭后服。连服3天。"
            Case "贯众"
                ret = Space(4) & "10～15克。用以驱虫及清热解毒宜生用；用以止血，宜炒炭用。"
            ' 大蓟 and 小蓟 have the same numbers, 10～15克 and 30～60克 fresh, but in separate Cases.
            ' Only 大蓟 adds 捣敷患处 to its external note.
            Case "大蓟"
                ret = Space(4) & "10～15克；鲜品可用30～60克。外用适量，捣敷患处。"
            Case "小蓟"
                ret = Space(4) & "10～15克；鲜品可用30～60克。外用适量。"
            Case "地榆"
                ret = Space(4) & "10～15克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  对于大面积烧伤，不宜使用地榆制剂外涂，以防它所含水解型鞣质被身体大量吸收而引起中毒性肝炎。"
            Case "白茅根"
                ret = Space(4) & "15～30克；鲜品30～60克。以鲜品为佳。"
            Case "槐花"
                ret = Space(4) & "10～15克。"
            Case "槐角"
                ret = Space(4) & "10～15克。习惯上孕妇忌。"
            Case "侧柏叶"
                ret = Space(4) & "10～15克。外用适量。"
            ' The large dose of 30～60克 is two to four times the usual 15克 upper bound.
            Case "仙鹤草"
                ret = Space(4) & "10～15克，大剂量可用30～60克。外用适量。"
            Case "白及"
                ret = Space(4) & "3～10克；研末服，每次1.5～3克.外用适量。" & vbCrLf &
                      Space(4) & "使用注意  传统认为本品与乌头相反。"
            Case "棕榈炭"
                ret = Space(4) & "3～10克。研末服，每次1～1.5克。"
            Case "血余炭"
                ret = Space(4) & "6～10克；研末服，每次1.5～3克。"
            Case "三七", "田七"
                ret = Space(4) & "3～10克。研粉吞服，每次1～1.5克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品性温，凡出血而见阴虚口干者，须配滋阴凉血药同用。"
            Case "茜草"
                ret = Space(4) & "10～15克。"
            Case "蒲黄"
                ret = Space(4) & "3～10克，包煎。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  生蒲黄有收缩子宫作用，故孕妇忌服，但可用于产后子宫收缩不良的出血。"
            ' The oil dose is measured in ml: 0.1ml three times a day makes 0.3ml a day.
            Case "艾叶"
                ret = Space(4) & "3～10克。外用适量。艾叶油(胶囊装)每次服0.1ml，每日三次。"
            ' Two ways of use are given. One is 15～30克 wrapped and boiled first. The other is
            ' 60～120克 boiled and the liquid used in place of water, four times the first range at
            ' both ends.
            Case "灶心土", "伏龙肝"
                ret = Space(4) & "15～30克，布袋包，先煎。或用60～120克，煎汤代水。"
            Case "藕节"
                ret = Space(4) & "10～15克。生用止血化瘀，炒炭用收涩止血。"
            Case "川芎"
                ret = Space(4) & "3～10克；研末吞服，每次1～1.5克。" & vbCrLf &
                      Space(4) & "使用注意  本品辛温升散，凡阴虚火旺、舌红口干者不宜应用；对妇女月经过多及出血性疾病，亦不宜应用。"
            ' 乳香 and 没药 have cautions that name each other. They are separate literals, so an edit
            ' to one caution does not change the other.
            Case "乳香"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品味苦，入煎剂汤液混浊，胃弱者多服易致呕吐，故用量不宜过多，对胃弱者尤应慎用。无瘀滞者及孕妇不宜用。如与没药同用，两药用量皆须相应减少。"
            Case "没药"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意 本品味苦，入煎剂汤液混浊，胃弱者多服易致呕吐，故用量不宜过多，对胃弱者尤应慎用。无瘀滞者及孕妇不宜用。如与乳香同用，两药用量皆须相应减少。"
            ' Four labels reach one text, so 元胡, 玄胡 and 延胡 all get the 5～10克 line.
            Case "延胡索", "玄胡", "元胡", "延胡"
                ret = Space(4) & "5～10克；研末服，每次1.5～3克，用温开水送服。醋制可加强止痛之功。"
            Case "郁金"
                ret = Space(4) & "6～12克。"
            Case "姜黄"
                ret = Space(4) & "5～10克。外用适量，以麻油或菜油调匀成膏，外敷。"
            Case "莪术"
                ret = Space(4) & "3～10克。醋制能加强止痛之功。" & vbCrLf &
                      Space(4) & "使用注意  月经过多及孕妇忌用。"
            Case "三棱"
                ret = Space(4) & "3～10克。醋炒能加强止痛之功。" & vbCrLf &
                      Space(4) & "使用注意  月经过多及孕妇忌用。"
            Case "丹参"
                ret = Space(4) & "5～15克。酒炒可增强活血之功。" & vbCrLf &
                      Space(4) & "使用注意  反藜芦。"
            Case "虎杖"
                ret = Space(4) & "10～30克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。"
            Case "益母草"
                ret = Space(4) & "10～15克，大剂量可用30克。外用适量，取鲜品洗净，捣烂外敷。"
            Case "鸡血藤"
                ret = Space(4) & "10～15克，大剂量可用30克。"
            Case "桃仁"
                ret = Space(4) & "6～10克；捣碎，人煎剂。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。"
            Case "红花"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            Case "五灵脂"
                ' The mix is 2 parts 五灵脂 to 1 part 雄黄, for example 10克 with 5克.
                ret = Space(4) & "3～10克，包煎，或人丸、散用。外用适量。外治蛇虫咬伤，可配雄黄(五灵脂2份，雄黄1份)，共研细末，用麻油或菜油调涂患处。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用。<十九畏>认为人参畏五灵脂。可供使用时参考。"
            Case "牛膝"
                ret = Space(4) & "6～15克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇及月经过多者忌用。"
            Case "穿山甲"
                ret = Space(4) & "3～10克；亦可研末吞服，每次1～1.5克，以研末吞服效果较好。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            ' Each written form of this herb is a separate label, because matching is by exact
            ' characters.
            Case "䗪虫", "土鳖", "土元", "地鳖虫"
                ret = Space(4) & "3～10克；研末吞服，每次1～1.5克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。"
            ' The powder lower bound of 0.3克 each time is a tenth of the 3克 decoction lower bound.
            Case "水蛭", "蚂蟥"
                ret = Space(4) & "3～6克；焙干研末吞服，每次0.3～0.5克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。"
            ' 虻虫 gives 1～1.5克 and, for powder, a fixed 0.3克 per dose.
            Case "虻虫"
                ret = Space(4) & "1～1.5克；焙干研末吞服，每次0.3克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。"
            ' The line after vbCrLf carries the 使用注意 label but holds the external use. The label
            ' alone does not prove that a line is a caution.
            Case "降香"
                ret = Space(4) & "3～6克；研末吞服，每次1～2克。" & vbCrLf &
                      Space(4) & "使用注意 外用适量，研末外敷患处。"
            Case "泽兰"
                ret = Space(4) & "10～15克。"
            ' Powder is 0.3克 each time, against 10～15克 in a decoction.
            Case "自然铜"
                ret = Space(4) & "10～15克；煅研细末人散剂，每次0.3克。"
            ' The Case has three labels, so 王不留 and 留行子 return the 王不留行 text.
            Case "王不留行", "王不留", "留行子"
                ret = Space(4) & "6～10克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用。"
            Case "苏木"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            ' 法夏 returns the 半夏 text. 天南星 and 胆南星 elsewhere are separate Cases.
            Case "半夏", "法夏"
                ret = Space(4) & "5～10克。外用生品适量，研末用酒调敷。" & vbCrLf &
                      Space(4) & "使用注意  反乌头。因其性温燥，对阴亏燥咳、血证、热痰等证，当忌用或慎用。"
            ' "/制南星" tags 5～10克 as the dose for the processed form. The raw form has its own
            ' 0.3～1克 per dose, and the caution says it is not usually taken internally.
            Case "天南星"
                ret = Space(4) & "5～10克/制南星；生南星多人丸散用，1次量0.3～1克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用。生南星一般不作内服。"
            Case "白附子"
                ret = Space(4) & "3～5克。外用适量，熬膏敷患处。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。生品一般不作内服。"
            Case "白芥子"
                ret = Space(4) & "3～10克。外用适量，研末醋调敷。" & vbCrLf &
                      Space(4) & "使用注意  外敷有发泡作用，皮肤过敏者忌用。"
            Case "桔梗"
                ret = Space(4) & "3～10克。"
            Case "旋复花"
                ret = Space(4) & "3～10克，包煎。"
            Case "白前"
                ret = Space(4) & "3～10克。"
            Case "前胡"
                ret = Space(4) & "6～10克。"
            ' One text covers three parts of the plant. Each range is followed by "/" and the part
            ' it applies to, from 10～20克 for the whole fruit down to 6～12克 for the peel.
            Case "瓜蒌", "瓜壳"
                ret = Space(4) & "10～20克/全瓜蒌；6～12克/瓜蒌皮；10～15克/瓜蒌仁。" & vbCrLf &
                      Space(4) & "使用注意  反乌头。"
            ' Three labels share one text, so 川贝 and 浙贝 get the same 3～10克 and the same powder
            ' amount of 1～1.5克.
            Case "贝母", "川贝", "浙贝"
                ret = Space(4) & "3～10克；研细粉冲服，每次1～1.5克。" & vbCrLf &
                      Space(4) & "使用注意  反乌头。"
            Case "天竹黄"
                ret = Space(4) & "3～6克，人汤剂；研粉吞服，每次0.6～1克。"
            Case "竹茹"
                ret = Space(4) & "6～10克。"
            ' 竹沥 is measured in 克, at 30～50克, even though it is taken mixed in rather than boiled.
            Case "竹沥"
                ret = Space(4) & "30～50克，冲服。" & vbCrLf &
                      Space(4) & "使用注意  本品性寒质滑，对寒嗽及脾虚便泄者忌用。"
            ' The caution label is followed by four spaces here. Code that splits on the label
            ' must allow for gaps of different widths.
            Case "海藻"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意    反甘草。"
            Case "昆布"
                ret = Space(4) & "10～15克。"
            Case "黄药子"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  本品多服、久服可引起消化道反应(如呕吐、腹泻、腹痛)，并对肝功能有一定损害，故凡脾胃虚弱和有肝脏疾患的病人慎用。"
            Case "胖大海"
                ' The dose is a count of pieces (枚), not a weight. The powder form is half of it,
                ' so 3～5 枚 becomes 1.5～2.5 枚.
                ret = Space(4) & "3～5枚，沸水泡服或煎服。如用散剂，用量减半。"
            ' 猪胆汁 gives a range of 6～10克 and, separately, 1克 per dose for the paste.
            Case "猪胆汁"
                ret = Space(4) & "6～10克，燉服。胆汁膏每服1克。外用(点眼与涂敷)以及灌肠，均用适量。"
            Case "杏仁"
                ret = Space(4) & "3～10克，宜后下。" & vbCrLf &
                      Space(4) & "使用注  有小毒，勿过量，儿童慎用。"
            Case "百部"
                ret = Space(4) & "5～10克。外用适量。"
            Case "紫菀"
                ret = Space(4) & "5～10克。"
            Case "款冬花"
                ret = Space(4) & "5～10克。"
            Case "苏子"
                ret = Space(4) & "5～10克。"
            Case "桑白皮", "桑皮"
                ret = Space(4) & "10～15克。"
            Case "葶苈子"
                ret = Space(4) & "3～10克。"
            Case "枇杷叶"
                ret = Space(4) & "10～15克。"
            Case "白果", "银杏"
                ret = Space(4) & "6～10克。" & vbCrLf &
                      Space(4) & "使用注意  大量与生食易引起中毒，宜加注意；咳嗽痰稠不利者慎用。"
            ' 朱砂's 0.3～1克 is taken as powder. The caution line warns against both excess and
            ' continued use.
            Case "朱砂"
                ret = Space(4) & "0.3～1克，研末冲服，人丸散剂，或拌染他药同煎。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  内服不宜过量，也不可持续服用，免致汞中毒。"
            ' The decoction dose is 10～30克, and in pills or powder 1～3克 each time. The pill amount
            ' is a tenth of the decoction amount at both ends (10 / 10 = 1, 30 / 10 = 3).
            Case "磁石"
                ret = Space(4) & "10～30克。入丸、散，每次用1～3克。" & vbCrLf &
                      Space(4) & "使用注意  因吞服后不易消化，如人丸、散，不可多服。脾胃虚弱者慎用。"
            Case "龙骨"
                ret = Space(4) & "15～30克，人煎剂宜先煎。外用适量。收敛固涩煅用，其他生用。"
            Case "琥珀"
                ret = Space(4) & "1.5～3克，研末冲服，不入煎剂。"
            Case "酸枣仁"
                ret = Space(4) & "10～18克。亦可研末，睡前吞服，每服1.5～3克。"
            Case "柏子仁"
                ret = Space(4) & "10～18克。" & vbCrLf &
                      Space(4) & "使用注意  便溏及多痰者慎用。"
            Case "远志"
                ret = Space(4) & "3～10克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  有溃疡病及胃炎者慎用。"
            Case "合欢皮"
                ret = Space(4) & "10～15克。"
            ' The dose is 1～3克 boiled separately, or 0.3～0.5克 each time as powder or ground juice.
            Case "羚羊角"
                ret = Space(4) & "1～3克。入煎剂宜另煎汁冲服，亦可磨汁或锉末服，每次0.3～0.5克。"
            Case "石决明"
                ret = Space(4) & "15～30克，人煎剂宜先煎。"
            Case "牡蛎"
                ret = Space(4) & "15～30克，先煎。除收敛固涩系煅用外，均生用。"
            Case "代赭石"
                ret = Space(4) & "10～30克。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎用。"
            Case "钩藤"
                ret = Space(4) & "10～15克，不宜久煎。"
            Case "天麻"
                ret = Space(4) & "3～10克。研末吞服，每次1～1.5克"
            Case "刺蒺藜"
                ret = Space(4) & "6～10克。"
            Case "决明子"
                ret = Space(4) & "10～15克。"
            Case "全蝎", "全虫"
                ret = Space(4) & "2～5克。研末吞服，每次0.6～1克。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  本品有毒，用量不可过大。血虚生风者慎用。"
            Case "蜈蚣"
                ret = Space(4) & "1～3克。研末吞服，每次0.6～1克。外用适量，研末或油浸涂敷患处。" & vbCrLf &
                      Space(4) & "使用注意  本品有毒，用量不可过大。孕妇忌用。"
            Case "白僵蚕", "僵蚕"
                ret = Space(4) & "3～10克；散剂每服1～1.5克。散风热宜生用，一般多炒制用。"
            Case "地龙"
                ret = Space(4) & "5～15克；鲜品10～20克。研粉吞服，每次1～2克。外用适量。"
            Case "罗布麻"
                ret = Space(4) & "3～10克，水煎服或开水泡服。"
            ' 麝香's range is 0.06～0.1克, so the upper bound is less than twice the lower (0.1 / 0.06
            ' ≈ 1.67).
            Case "麝香"
                ret = Space(4) & "0.06～0.1克，人丸散，不宜人煎剂。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌用。"
            ' 冰片 starts at 0.03克, half of 麝香's 0.06克 lower bound, and has the same upper bound of
            ' 0.1克.
            Case "冰片"
                ret = Space(4) & "0.03～0.1克，人丸散，不宜人煎剂。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  孕妇慎服。"
            Case "苏合香"
                ret = Space(4) & "0.3～1克，宜人丸剂，不入煎剂。"
            Case "石菖蒲", "菖蒲"
                ret = Space(4) & "5～8克，鲜品加倍，外用适量。"
            Case "人参"
                ' Three dose forms in one line. A decoction uses 5～10克. The powder is 1～2克 taken
                ' 2～3 times a day, 2～6克 in a day. The large single use is 15～30克.
                ret = Space(4) & "5～10克，宜文火另煎，将参汁兑人其他药汤内饮服。研末吞服，每次1～2克，日服2～3次。如挽救虚脱，当用大量(15～30克)煎汁分数次灌服。" & vbCrLf &
                      Space(4) & "使用注意  实证、热证而正气不虚者忌服。反藜芦，煨五灵脂，恶皂荚，均忌同用。服人参不宜喝茶和吃萝卜，以免影响药力。"
            Case "西洋参"
                ret = Space(4) & "3～6克，另煎和服。" & vbCrLf &
                      Space(4) & "使用注意  本品性寒，能伤阳助湿，故中阳衰微，胃有寒湿者忌服。"
            Case "党参"
                ret = Space(4) & "10～30克。" & vbCrLf &
                      Space(4) & "使用注意  本品对虚寒证最为适用，如若属热证，则不宜单独应用。反藜芦，也不宜同用。"
            Case "太子参"
                ret = Space(4) & "10～30克。"
            ' The large dose of 30～60克 is two to four times the usual 15克 upper bound.
            Case "黄芪"
                ret = Space(4) & "10～15克，大剂量可用30～60克。补气升阳宜炙用，其他方面多生用。" & vbCrLf &
                      Space(4) & "使用注意  本品补气升阳，易于助火，又能止汗，故凡表实邪盛、气滞湿阻、食积内停、阴虚阳亢、痈疽初起或溃后热毒尚盛等证，均不宜用。"
            Case "白术"
                ret = Space(4) & "5～15克。燥湿利水宜生用，补气健脾宜炒用，健脾止泻宜炒焦用。" & vbCrLf &
                      Space(4) & "使用注意  本品燥湿伤阴，故只适用于中焦有湿之症，如属阴虚内热或津液亏耗燥渴者，均不宜服。"
            Case "山药", "怀山"
                ' Three ranges: 10～30克 as a decoction, 60～250克 as a large dose, and 6～10克 per dose
                ' when swallowed as powder.
                ret = Space(4) & "10～30克/煎服，大量60～250克。研末吞服，每次6～10克。补阴宜生用，健脾止泻宜炒黄用。" & vbCrLf &
                      Space(4) & "使用注意  本品养阴能助湿，故湿盛中满或有积滞者忌服。"
            Case "扁豆"
                ret = Space(4) & "10～20克。健脾止泻宜炒用，消暑宜生用。"
            ' 甘草's caution names 大戟, 芫花 and 海藻, and each of those three entries states 反甘草 in its
            ' own caution. The relation is typed on both sides as separate literals, so a change
            ' to one side leaves the other unchanged.
            Case "甘草"
                ret = Space(4) & "2～10克。清火解毒宜生用，补中缓急宜炙用。" & vbCrLf &
                      Space(4) & "使用注意  本品味甘，能助湿壅气，令人中满，故湿盛而胸腹胀满及呕吐者忌服。反大戟、芫花、海藻。久服较大剂量的甘草，每易引起浮肿，使用也当注意。"
            Case "大枣"
                ' The dose is given both by weight (10～30克) and by count (3～12枚); either reading
                ' is in the text.
                ret = Space(4) & "10～30克，或3～12枚。为丸服当去皮核捣烂。" & vbCrLf &
                      Space(4) & "使用注意  本品助湿生热，令人中满，故湿盛脘腹胀满、食积、虫积，龋齿作痛，以及痰热咳嗽均忌服。"
            ' 30～60克 taken in parts gives 15～30克 per part when split in two, and 10～20克 per part
            ' when split in three.
            Case "饴糖"
                ret = Space(4) & "30～60克，人汤剂分二、三次溶化服。也可熬膏或为丸服。" & vbCrLf &
                      Space(4) & "使用注意  本品助湿生热，令人中满，故湿热内郁、中满吐逆、痰热咳嗽、小儿疳积等证，均不宜服。"
            Case "蜂蜜"
                ret = Space(4) & "15～30克冲服，或人丸剂、膏剂。外用适量敷患处。" & vbCrLf &
                      Space(4) & "使用注意  因能助湿，令人中满，且可滑肠，故有湿热痰滞、胸闷不宽及便溏或泄泻者忌用。"
            ' 1～3克 split over three doses a day gives about 0.33～1克 each time.
            Case "鹿茸"
                ret = Space(4) & "1～3克，研细末，一日三次分服。或人丸散，随方配制。" & vbCrLf &
                      Space(4) & "使用注意  服用本品宜从小量开始，缓缓增加，不宜骤用大量，以免阳升风动；头晕目赤，或伤阴动血。凡阴虚阳亢、血分有热、胃火盛或肺有痰热以及外感热病者均忌服。"
            Case "鹿角"
                ret = Space(4) & "5～10克，水煎服或研末服。外用磨汁涂或研末敷。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺者忌服。"
            Case "鹿角胶"
                ' The caution sits on the dose line with no vbCrLf, so this result is a single
                ' line.
                ret = Space(4) & "5～10克。用开水或黄酒加温烊化服，或人丸散膏剂。阴虚火旺者忌服。"
            ' 鹿角霜's second line has no 使用注意 label and holds the external use and the caution
            ' together.
            Case "鹿角霜"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "外用适量。阴虚火旺者忌服。"
            Case "巴戟天"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  本品补肾助阳，性质柔润，不若淫羊藿之燥散，但只适用于阳虚有寒湿之证，如阴虚火旺或有湿热者均不宜服。"
            Case "肉苁蓉"
                ret = Space(4) & "10～20克。" & vbCrLf &
                      Space(4) & "使用注意  本品补阳不燥，药力和缓，入药少则不效，故用量宜大。因能助阳，滑肠，故阴虚火旺及大便泄泻者忌服。肠胃有实热之大便秘结者亦不宜用。"
            Case "仙茅"
                ret = Space(4) & "3～10克，煎服或浸酒服，也可人丸散。" & vbCrLf &
                      Space(4) & "使用注意  本品功效与淫羊藿相似，而药性燥热，有伤阴之弊，故阴虚火旺者忌服。"
            Case "淫羊藿", "仙灵脾"
                ret = Space(4) & "10～15克，水煎服；也可浸酒、熬膏或人丸散。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺者不宜服。"
            Case "杜仲"
                ret = Space(4) & "10～15克。炒用疗效较生用为佳。" & vbCrLf &
                      Space(4) & "使用注意  为温补之品，阴虚火旺者慎用。"
            ' 六汗 is a label used as it stands, and it returns the 续断 text.
            Case "续断", "六汗"
                ret = Space(4) & "10～20克。崩漏下血宜炒用。外用适量研末敷。"
            Case "狗脊", "金毛狗脊"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  因有温补固摄作用，所以肾虚有热，小便不利或短涩黄赤、口苦舌干均忌服。"
            Case "骨碎补"
                ret = Space(4) & "10～20克/内服，煎汤或人丸散。外用适量捣烂或晒干研末敷，也可浸酒擦患处。" & vbCrLf &
                      Space(4) & "使用注意  阴虚内热及无瘀血者不宜服。"
            Case "补骨脂"
                ret = Space(4) & "5～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品性质温燥，能伤阴助火，故阴虚火旺及大便秘结者忌服。"
            Case "益智仁"
                ret = Space(4) & "3～6克。" & vbCrLf &
                      Space(4) & "使用注意  本品燥热，能伤阴助火，故阴虚火旺或因热而患遗精、尿频、崩漏等证均忌用。"
            Case "冬虫夏草", "虫草"
                ret = Space(4) & "5～10克，煎汤服；或与鸡、鸭、猪肉等炖服；也可以人丸散。" & vbCrLf &
                      Space(4) & "使用注意  有表邪者不宜用。"
            ' Three forms are given: 3～7克 in a decoction; 1～2克 of powder three times a day, which
            ' is 3～6克 a day and within the decoction range; and 1～2 对 in wine, counted in pairs
            ' rather than grams.
            Case "蛤蚧"
                ret = Space(4) & "3～7克，水煎服；研末服每次1～2克，一日三次；浸酒服用1～2对。" & vbCrLf &
                      Space(4) & "使用注意  风寒或实热喘咳均忌服。"
            ' The usual amount is 1.5～3克 taken two or three times a day. Doubled for severe cases
            ' it becomes 3～6克 each time.
            Case "紫河车", "胎盘"
                ret = Space(4) & "1.5～3克，研末装胶囊吞服，一日二、三次，重证用量加倍；也可人丸散。如用鲜胎盘，每次半个至一个，水煮服食。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺者不宜单独应用。"
            Case "菟丝子"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  本品为平补之药，但仍偏补阳，故阴虚火旺，大便燥结、小便短赤者不宜服。"
            Case "沙苑子", "潼蒺藜"
                ret = Space(4) & "10～20克。"
            Case "锁阳"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  阴虚阳旺、脾虚泄泻、实热便秘均忌服。"
            Case "阳起石"
                ret = Space(4) & "3～6克，人丸散服。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺者忌用；不宜久服。"
            Case "当归"
                ret = Space(4) & "5～15克。补血用当归身，破血用当归尾，和血(即补直活血)用全当归。酒制能加强活血的功效。" & vbCrLf &
                      Space(4) & "使用注  湿盛中满、大便泄泻者忌服。"
            Case "熟地黄", "熟地"
                ret = Space(4) & "10～30克。宜与健脾胃药如陈皮、砂仁等同用。熟地炭用于止血。" & vbCrLf &
                      Space(4) & "使用注意  本品性质粘腻，较生地更甚，有碍消化，凡气滞痰多、脘腹胀痛、食少便溏者忌服。"
            Case "何首乌", "首乌"
                ret = Space(4) & "10～30克。补益精血当用制首乌；截疟、解毒、润肠宜用生首乌；鲜首乌解毒润肠的功效较生首乌更佳。" & vbCrLf &
                      Space(4) & "使用注意  大便溏泻及湿痰较重者不宜服。"
            Case "夜交藤"
                ret = Space(4) & "15～30克，煎汤服。外用适量，煎汤洗。"
            ' The large dose of 15～30克 is three times the usual range at both ends (5 × 3 = 15, 10
            ' × 3 = 30).
            Case "白芍"
                ret = Space(4) & "5～10克；大剂量15～30克。" & vbCrLf &
                      Space(4) & "使用注意  阳衰虚寒之证不宜单独应用。反藜芦。"
            Case "阿胶"
                ret = Space(4) & "5～10克。用开水或黄酒化服；人汤剂应烊化冲服。止血宜蒲黄炒，润肺宜蛤粉炒。" & vbCrLf &
                      Space(4) & "使用注意  本品性质粘腻，有碍消化。如脾胃薄弱、不思饮食，或纳食不消，以及呕吐泄泻者均忌服。"
            ' 桂圆肉 also appears inside the 鸦胆子 text. Words inside a result are never looked up, and
            ' only this Case returns the 龙眼肉 text.
            Case "龙眼肉", "桂圆肉"
                ret = Space(4) & "10～15克，大剂量30克，煎汤、熬膏、浸酒或人丸剂。" & vbCrLf &
                      Space(4) & "使用注意  湿阻中满或有停饮、痰、火者忌服。"
            Case "沙参"
                ret = Space(4) & "10～15克；鲜者15～30克。" & vbCrLf &
                      Space(4) & "使用注意  虚寒证忌服。反藜芦。"
            ' 麦冬 returns this text. 天冬 in the next Case is a separate entry.
            Case "麦门冬", "麦冬"
                ret = Space(4) & "10～15克。清养肺胃之阴多去心用，滋阳清心大多连心用。" & vbCrLf &
                      Space(4) & "使用注意  感冒风寒或有痰饮湿浊的咳嗽，以及脾胃虚寒泄泻者均忌服。"
            Case "天门冬", "天冬"
                ret = Space(4) & "6～15克。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒，食少便溏者忌服。"
            Case "石斛"
                ret = Space(4) & "6～15克；鲜用15～30克。入汤剂宜先煎。" & vbCrLf &
                      Space(4) & "使用注意  本品能敛邪，使邪不外达，所以温热病不宜早用；又能助湿，如湿温尚未化燥者忌服。"
            Case "玉竹"
                ret = Space(4) & "10～15克。清热养阴生用，滋补养阴制用。" & vbCrLf &
                      Space(4) & "使用注意  本品虽性质和平，但毕竟为滋阴润燥之品，故脾虚而有湿痰者不宜服。"
            Case "黄精"
                ret = Space(4) & "10～20克；鲜者30～60克。" & vbCrLf &
                      Space(4) & "使用注意  本品味甘，性乎，作用缓慢，故可作为久服滋补之品。又因性质滋腻，易助湿邪，凡脾虚有湿、咳嗽痰多以及中寒便溏者均不宜服。"
            Case "百合"
                ret = Space(4) & "10～30克。" & vbCrLf &
                      Space(4) & "使用注意  本品为寒润之物，所以风寒咳嗽或中寒便溏者忌服。"
            Case "枸杞子", "枸杞"
                ret = Space(4) & "5～10克。" & vbCrLf &
                      Space(4) & "使用注意  因能滋阴润燥，故脾虚便溏者不宜服。"
            Case "桑椹"
                ret = Space(4) & "10～15克。桑椹膏15～30克，温开水冲服。"
            Case "墨旱莲", "旱莲草"
                ret = Space(4) & "10～15克。鲜者加倍。外用适量。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒，大便泄泻者不宜服。"
            Case "女贞子"
                ret = Space(4) & "10～15克。" & vbCrLf &
                      Space(4) & "使用注意  本品虽补而不腻，但性质偏凉，如脾胃虚寒泄泻及阳虚者忌服。"
            Case "龟板"
                ret = Space(4) & "10～30克。先煎。" & vbCrLf &
                      Space(4) & "使用注意  脾胃虚寒者忌服。又古籍记载，本品能软坚去瘀治难产，故孕妇慎用。"
            Case "鳖甲"
                ret = Space(4) & "10～30克，先煎。滋阴潜阳宜生用，软坚散结宜醋炙用。" & vbCrLf &
                      Space(4) & "使用注意   脾胃虚寒，食少便溏及孕妇均忌服。"
            ' The powder dose of 1～3克 each time is half the decoction range at both ends (2 / 2 =
            ' 1, 6 / 2 = 3).
            Case "五味子"
                ret = Space(4) & "2～6克，研末服每次1～3克。" & vbCrLf &
                      Space(4) & "使用注意  本品酸涩收敛，凡表邪未解，内有实热，咳嗽初起，麻疹初发均不宜用。"
            ' The large dose of 30克 is three times the usual 10克 upper bound.
            Case "乌梅"
                ret = Space(4) & "3～10克，大剂量可用至30克。外用适量，捣烂或炒炭研末外敷。止泻止血宜炒炭用。" & vbCrLf &
                      Space(4) & "使用注意  本品酸涩收敛，故外有表邪或内有实热积滞者均不宜服。"
            Case "五倍子"
                ret = Space(4) & "1.5～6克，人丸散剂用。外用适量，煎汤熏洗或研末撤敷。" & vbCrLf &
                      Space(4) & "使用注意  本品酸涩收敛，凡外感咳嗽或湿热泻痢均忌服。"
            ' 浮小麦 and 小麦 are separate Cases. Matching compares the whole string, so 小麦 does not
            ' reach this one and gets 30～60克 instead of 15～30克.
            Case "浮小麦"
                ret = Space(4) & "15～30克，煎汤服，或炒焦研末服。"
            Case "小麦"
                ret = Space(4) & "30～60克，煎汤服。"
            ' 麻黄根 is not matched by the 麻黄 Case at the top, because the whole string must match.
            ' It returns its own 3～10克 text with a different caution.
            Case "麻黄根"
                ret = Space(4) & "3～10克。外用适量，研末作扑粉。" & vbCrLf &
                      Space(4) & "使用注意  本品功专止汗，有表邪者忌用。"
            Case "诃子"
                ret = Space(4) & "3～10克。敛肺清火开音宜生用，涩肠止泻宜煨用。" & vbCrLf &
                      Space(4) & "使用注意  凡外有表邪、内有湿热积滞者忌服。"
            Case "肉豆蔻", "肉蔻", "肉叩"
                ret = Space(4) & "3～10克；丸、散剂1.5～3克。煨熟用可增强温中止泻作用。" & vbCrLf &
                      Space(4) & "使用注意  本品温中固涩，故湿热泻痢者忌用。"
            Case "罂粟壳", "罂壳", "粟壳"
                ret = Space(4) & "3～10克。止咳宜蜜炙，止泻、止痛宜醋炒。" & vbCrLf &
                      Space(4) & "使用注意  本品酸涩收敛，故咳嗽及泻痢初起忌服。本品有毒，不宜过量及持续服用。"
            Case "莲子", "莲米"
                ret = Space(4) & "6～15克。" & vbCrLf &
                      Space(4) & "使用注意  大便燥结者不宜服。"
            Case "芡实"
                ret = Space(4) & "10～15克。"
            Case "山茱萸", "枣皮"
                ret = Space(4) & "5～10克，煎汤服或人丸散；大剂量可用30克。" & vbCrLf &
                      Space(4) & "使用注意  本品温补收敛，故命门火炽，素有湿热及小便不利者不宜用。"
            Case "桑螵蛸"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  本品助阳固涩，故阴虚多火，膀胱有热而小便频数者忌服。"
            Case "覆盆子"
                ret = Space(4) & "3～10克。" & vbCrLf &
                      Space(4) & "使用注意  肾虚有火，小便短涩者不宜服。"
            Case "乌贼骨"
                ret = Space(4) & "6～12克。如研末吞服，每次1.5～3克外用适量，研末撒或调敷" & vbCrLf &
                      Space(4) & "使用注意  本品性微温，能伤阴助热，故阴虚多热者不宜服。"
            ' The decoction dose is 2.5～5克, and in pills 0.3～1.0克. The caution also gives an
            ' amount of 麝香 for poisoning; that amount stays inside this text and is not compared
            ' with the 麝香 entry.
            Case "瓜蒂"
                ret = Space(4) & "2.5～5克；人丸散0.3～1.0克。外用小量，研末吹鼻，待鼻中流出黄水即停药。" & vbCrLf &
                      Space(4) & "使用注意  体虚、失血及上部无实邪者忌服。服药后含沙糖一块，下咽，能增强药力。如中毒剧烈呕吐不止，用麝香0.1～0.15克，开水冲服即可解。"
            Case "常山"
                ret = Space(4) & "5～10克。涌吐可生用，截疟宜酒炒用。" & vbCrLf &
                      Space(4) & "使用注意  本品作用强烈，能损正气，体虚者慎用。"
            ' 胆矾's 0.3～0.6克 is dissolved in warm water, and the upper bound is twice the lower.
            Case "胆矾"
                ret = Space(4) & "0.3～0.6克，温汤化服。外用适量，研末撒或调敷，或以水溶化外洗。" & vbCrLf &
                      Space(4) & "使用注意  体虚者忌服。"
            Case "硫黄"
                ret = Space(4) & "1～3克，入丸散外用适量，研末撒，或油调涂，或烧烟熏。1～3克，入丸散。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺及孕妇忌服。"
            ' 雄黄 also appears in the 五灵脂 text as a partner in a mix, but only this Case returns
            ' the 雄黄 dose.
            Case "雄黄"
                ret = Space(4) & "0.3～0.9克，人丸散。外用适量，研末敷，调敷或烧烟熏。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服。切忌火煅，煅烧后即分解氧化为三氧化二砷，有剧毒。雄黄能从皮肤吸收，故局部外用亦不能大面积涂搽及长期持续使用。"
            Case "炉甘石"
                ' This text has no internal dose number and opens with external use. Anything that
                ' takes the first number as the dose gets none here.
                ret = Space(4) & "外用适量，水飞点眼，研末撒或调敷。"
            Case "硼砂"
                ret = Space(4) & "1.5～3克。外用适量，研细末撒或调敷。" & vbCrLf &
                      Space(4) & "使用注意  多作外用，内服宜慎。"
            Case "明矾"
                ret = Space(4) & "1～3克，人丸散。外用适量，研末撒或调敷或化水洗。" & vbCrLf &
                      Space(4) & "使用注意  体虚胃弱及无湿热痰火者忌服。"
            ' 大蒜's dose is a count, 3～5枚, as with 胖大海. Code that reads the dose as a weight must
            ' not assume 克.
            Case "大蒜"
                ret = Space(4) & "3～5枚，生食、煎汤、煮食均可，或制成糖浆服。外用适量，捣敷，切片擦或隔蒜灸。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺及有目疾，舌、喉、口齿诸疾均不宜服。本品外敷能引起皮肤发红、灼热、起泡，故不可敷之过久。灌肠法孕妇不宜用。"
            ' 斑蝥's range of 0.03～0.06克 doubles from the lower bound to the upper.
            Case "斑蝥"
                ret = Space(4) & "0.03～0.06克，作丸散服。用法 外用适量，研末敷贴发泡，或酒醋浸涂。" & vbCrLf &
                      Space(4) & "使用注意  本品外涂皮肤，即令发赤起泡，故内服宜慎。体弱及孕妇忌服。"
            ' 0.015 carries three decimal places, and the upper bound of 0.03克 is twice it.
            Case "蟾酥"
                ret = Space(4) & "0.015～0.03克，人丸散。外用适量，研末调敷或人膏药内贴患外。" & vbCrLf &
                      Space(4) & "使用注意  孕妇忌服，外用不可人目。"
            Case "马钱子"
                ret = Space(4) & "0.3～0.9克，作丸散服。外用适量，研末吹喉或调涂。" & vbCrLf &
                      Space(4) & "使用注意  本品有毒，服用过量，可引起肢体颤动、惊厥、呼吸困难，甚至昏迷等中毒症状，故须严格控制用量，注意炮制。孕妇忌服。"
            ' The external amount of 15～30克 is five times the internal lower bound of 3克 and three
            ' times the internal upper bound of 10克.
            Case "蛇床子"
                ret = Space(4) & "3～10克，煎汤服，或人丸散。外用15～30克，水煎洗或研末敷，也可研末做成坐药(栓剂)。" & vbCrLf &
                      Space(4) & "使用注意  阴虚火旺或下焦有湿热者不宜内服。"
            ' The "/次" tag marks 1～1.5克 as a per-dose amount.
            Case "血竭"
                ret = Space(4) & "1～1.5克/次，人丸散。外用适量，研末敷。" & vbCrLf &
                      Space(4) & "使用注意  无瘀血者不宜服。"
            Case "樟脑"
                ' The caution is joined to the dose on one line with no vbCrLf, so splitting the
                ' result by line gives one line.
                ret = Space(4) & "0.1～0.2克，入散剂，或用酒溶化服。外用适量，研末撒或调敷。使用注意  本品有毒，内服宜慎，并当控制剂量，以防中毒。孕妇忌服。"
            Case "松香"
                ret = Space(4) & "0.5～1.0克/次，入丸散或浸酒。。外用适量，研末撒或调敷。" & vbCrLf &
                      Space(4) & "使用注意  有内热实火者忌服。"
            Case "瓦楞子"
                ret = Space(4) & "10～30克，宜久煎。研末服每次1～3克。消痰散结宜生用，制酸止痛宜煅用。"
            ' 水牛角 returns 6～15克. 犀角 near the top is a separate Case.
            Case "水牛角"
                ret = Space(4) & "6～15克，锉碎先煎，亦可锉末冲服。"
            ' 忍冬藤 is separate from 金银花 and 银花, and it returns 16～20克.
            Case "忍冬藤"
                ret = Space(4) & "16～20克，煎服或浸酒饮用。"
            Case "乌梢蛇"
                ret = Space(4) & "5～10克，入汤剂；研末一次2～3克。"
            ' 胆南星 is a separate Case from 天南星. It returns just 2～5克, with no closing mark and no
            ' second line.
            Case "胆南星"
                ret = Space(4) & "2～5克"
            Case "海蛤壳"
                ret = Space(4) & "10～15克，蛤粉宜包煎；入丸，1～3克。外用适量。"
            Case "珍珠母"
                ret = Space(4) & "15～30克，宜先煎。外用适量。"
            Case "荷叶"
                ret = Space(4) & "3～10克"
            Case "金樱子"
                ret = Space(4) & "6～18克，煎汤、熬膏或为丸服。" & vbCrLf &
                      Space(4) & "使用注意   本品功专收涩，故有实火、实邪者不宜用。"
            Case "露蜂房"
                ' The text opens with external use; the internal doses 6～12克 and 1.5～3克 come after
                ' it.
                ret = Space(4) & "外用适量，研末调敷或煎水冲洗。内服煎汤6～12克；研末1.5～3克。" & vbCrLf &
                      Space(4) & "使用注意   气血虚弱者不宜服。"
            ' 大枫子 returns the same text. The literal itself starts with a space, so the line opens
            ' with five spaces rather than four.
            Case "大风子", "大枫子"
                ret = Space(4) & " 外用适量，捣敷或煅存性研末调敷。内服一次量0.3～1.0克。" & vbCrLf &
                      Space(4) & "使用注意    本品毒烈，内服宜慎，阴虚血热者忌服。又因内服本品，易致呕吐。呕心及胸腹疼痛等不良反应，甚则损伤肝肾，故勿过量或持续服用。"
            ' Here the method 煎服 comes before the number, as in several entries that follow, so
            ' the first characters after the indent are not the dose. Doubling for the fresh herb
            ' turns 9～15克 into 18～30克.
            Case "千里光"
                ret = Space(4) & "煎服，9～15克，鲜品加倍。外用适量。"
            ' 芦巴子 opens with 水煎服 and two spaces before 3～10克.
            Case "芦巴子"
                ret = Space(4) & "水煎服  3～10克"
            Case "猫爪草"
                ret = Space(4) & "内服，煎汤9～15克。外用适量，研末敷。"
            Case "红景天"
                ret = Space(4) & "水煎服，3～6克。外用适量，捣敷或研末调敷。"
            ' Two internal forms are given: 15～30克 in a decoction and 3～6克 as powder. The powder
            ' amount is a fifth of the decoction amount at both ends (15 / 5 = 3, 30 / 5 = 6).
            Case "绞股蓝"
                ret = Space(4) & "内服，煎汤15～30克；研末3～6克；或泡茶饮。外用适量，捣烂涂擦。" & vbCrLf &
                      Space(4) & "使用注意   少数敷后，出现恶心呕吐，腹胀腹泻（或便秘），头晕眼花，耳鸣等症状，可以停用。"
            Case "肿节风"
                ret = Space(4) & "煎服，9～30克；或浸酒；外用适量；或煎水熏洗。"
            Case "青风藤"
                ret = Space(4) & "内服 9～15克，浸酒或熬膏。外用煎水洗。" & vbCrLf &
                      Space(4) & "使用注意   脾胃虚寒者慎用。"
            Case "木蝴蝶"
                ret = Space(4) & "1～3克。"
            ' The second line has both 使用注意 and 禁忌 as labels before the listed conditions.
            Case "茺蔚子"
                ret = Space(4) & "内服，煎汤6～9克；或丸、散；或捣绞取汁。" & vbCrLf &
                      Space(4) & "使用注意   禁忌：肝血不足，瞳孔散大，孕妇。"
            Case "透骨草"
                ret = Space(4) & "煎汤，9～15克；外用，煎水熏洗或捣敷。" & vbCrLf &
                      Space(4) & "使用注意   孕妇禁服。"
            Case "舒筋草"
                ret = Space(4) & "内服：煎汤15～30克；或浸酒。外用：适量，煎水洗；或捣敷。"
            Case "伸筋草"
                ret = Space(4) & "内服，用量3～12克。外用适量，捣敷患处。"
            ' The dose is 9～15克, with up to 30克 as a large dose, twice the usual upper bound.
            Case "石南藤"
                ret = Space(4) & "9～15克，大剂量可用至30克。"
            ' The line opens with 煎服 and one space before 5～9克.
            Case "路路通"
                ret = Space(4) & "煎服 5～9克" & vbCrLf &
                      Space(4) & "使用注意   月经过多及孕妇不宜应用。"
            Case "皂角刺"
                ret = Space(4) & "煎服3～10克，外用适量。"
            ' The largest use, 90～120克, is six to eight times the 15克 lower bound (90 / 15 = 6,
            ' 120 / 15 = 8). Its ranges are written with both ～ and -.
            Case "田基黄"
                ret = Space(4) & "煎汤：15～30克，鲜品30-60克，大剂可用至90～120克；或捣汁。外用：适量，捣烂外敷，或煎水洗。"
            ' This is the separate entry that a lookup of 狗骨 reaches. The 狗骨 sub-line inside the
            ' 虎骨 text is never returned for this name.
            Case "狗骨"
                ret = Space(4) & "散剂1.5～3克/次；酒剂30～60克。外用适量。"
            Case "海浮石"
                ' The unit is written as g and the range with "-" rather than 克 and ～. A search
                ' for 克 or ～ in results does not find this dose.
                ret = Space(4) & "内服：煎汤，9-15g；或入丸、散。外用：水飞用。"
        End Select

        '返回执行结果
        Return ret

' Resume EndProc jumps here. It sits after Return ret, so a successful lookup never runs into the
' error exit.
EndProc:
        ' Only Resume EndProc reaches this line, because the normal path leaves earlier at Return
        ' ret. Exit Function returns whatever was assigned to the function name, and nothing here
        ' assigns it. So after a logged error the caller gets Nothing, not the empty text given
        ' for an unknown name, and callers that test for "" must also allow for Nothing.
        Exit Function

        '错误处理
ErrorHandler:
        ' STR_TYPE_NAME goes with Err.Description so the log names this lookup as the source.
        ' Err.Description must be read here, before Resume clears Err.
        cls错误处理.WriteErr(Err.Description, STR_TYPE_NAME)
        ' Resume ends error handling before it jumps, so the function leaves through EndProc with
        ' the handler closed and Err cleared.
        Resume EndProc

    End Function
End Class
