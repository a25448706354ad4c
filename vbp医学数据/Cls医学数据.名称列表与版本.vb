' Supplies fixed comma-separated option lists and explanatory text for a medical data class:
' sub-options keyed by a needling or cupping method, a list of Western diagnoses, a list of
' acupoint methods, and an introduction to the midnight-noon ebb-flow method that embeds the
' caller's place name, longitude, time span and true-solar correction. Each Cls医学数据 method traps
' errors by passing the message and a tagged routine name to WriteErr, then returns whatever value
' had been set before the failure. A second class, exposed under a ProgId, maps content-version
' labels to a code and a description and lists the two known labels.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class Cls医学数据
    ''' <summary>
    ''' The argument is ByRef but never changed. Any name not matched below, such as "左侧" from
    ''' GstrName_穴位方法, yields an empty string rather than Nothing.
    ''' </summary>
    Public Function Gstr_ListAdd_方法明细(ByRef str_穴位方法 As String) As String
        On Error GoTo errHandle
        Dim strReturn As String
        strReturn = ""
        Select Case str_穴位方法
        Case "电针"
            strReturn = "密波,疏波,疏密波,断续波,锯齿波"
        Case "拔罐"
            strReturn = "留罐,走罐,闪罐,留针拔罐,刺血拔罐,药罐"
        ' "补法" and "泻法" from GstrName_穴位方法 share this list, and "针用补法" maps to it as well.
        Case "针用补法", "补法", "泻法"
            strReturn = "捻转补泻,提插补泻,徐疾补泻,迎随补泻,呼吸补泻,开阖补泻"
        Case Else
        End Select
        Gstr_ListAdd_方法明细 = strReturn
errReturn:
        Exit Function
errHandle:
        Call WriteErr(Err.Description, "医学数据300：gstr_ListAdd_方法明细")
        Resume errReturn
    End Function


    ''' <summary>
    ''' Every continuation segment ends with a comma before the next begins, so joining the pieces
    ''' never fuses two names, and splitting on "," returns each diagnosis without surrounding
    ''' spaces.
    ''' </summary>
    Public Function GstrName_西医诊断() As String
        On Error GoTo errHandle
        GstrName_西医诊断 = "面神经炎,面肌痉挛,三叉神经痛,颞下颌关节炎,眼睑痉挛-口下颏部肌张力障碍,颈椎病,颈椎间盘突出症,枕神经痛,颈静脉孔综合征,寰椎后桥," & _
                            "颈部扭挫伤,项背肌筋膜炎,项韧带劳损,项韧带钙化,肌性斜颈,脊柱后关节紊乱,颈椎小关节错缝,前斜角肌综合征,锁骨下动脉盗血综合征,胸椎小关节错缝," & _
                            "胸部迸挫伤,肩胛胸壁关节错缝,肩关节周围炎,肩胛上卡压综合征,胸长神经卡压综合征,耳大神经痛,肩部扭挫伤,肩峰下滑囊炎,肩锁关节错缝,肩锁韧带损伤," & _
                            "喙锁韧带损,肩袖断裂,冈上肌腱炎,岗上肌肌腱断裂,肱二头肌长头肌腱鞘炎,肱二头肌长头肌腱炎,肱二头肌长头肌腱滑脱,肱二头肌肌腱断裂,肘管综合征,肘部扭挫伤," & _
                            "肱骨外上髁炎,肘关节桡尺部错缝,肘关节肱桡部错缝,尺骨鹰嘴滑囊炎,肘关节骨化性肌炎,肱二头肌肌腱远侧头断裂,旋后肌综合征,旋前圆肌综合征,腕部扭挫伤,下尺桡关节损伤," & _
                            "腕三角纤维软骨损伤,尺管狭窄症,腱鞘囊肿,腕管综合征,桡骨茎突狭窄性腱鞘炎,桡侧伸腕肌腱周围炎,手指伤筋,屈指肌腱腱鞘炎,伸指肌腱断裂,屈指肌腱断裂," & _
                            "腰部扭挫伤,腰肌劳损,腰椎间盘突出症,腰椎椎管狭窄症,腰椎骨质增生症,椎体终板炎,退行性脊柱炎,第三腰椎横突综合征,外伤性截瘫,髂腰肌综合征," & _
                            "骶髂关节错缝,髂腰韧带损伤,骶髂关节扭伤,骶肌筋膜炎,耻骨联合错缝,梨状肌综合征,臀上皮神经损伤,坐骨神经痛,尾骨挫伤,尾骨痛," & _
                            "髋部扭挫伤,股神经损伤,髂腹股综合征,弹响髋,小儿髋关节错缝,股外侧皮神经炎,股骨头骨骺炎,股骨大粗隆滑囊炎,坐臀结节滑囊炎,髂耻滑襄炎," & _
                            "股内收肌扭伤,缝匠肌劳损,股四头肌捩伤,股二头肌扭伤,髂胫束综合征,伸膝装置外伤性粘连,髌骨软化症,髌腱断裂,退行性膝关节炎,髌上滑囊炎," & _
                            "膝关节滑膜炎,膝关节创伤性滑膜炎,髌下脂肪垫损伤,膝关节侧副韧带损伤,膝十字韧带损伤,半月板损伤,膝关节错缝,胫腓上关节错缝,胫骨结节骨骺炎,腓总神经损害," & _
                            "腓骨肌萎缩症,生长痛,腘窝囊肿,小腿三头肌损伤,腓骨长短肌腱滑脱,踝关节扭伤,跟腱断裂,跟腱损伤,跟腱止点撕裂伤,跟腱周围炎," & _
                            "跟部滑囊炎,跟后滑囊炎,跟下滑囊炎,跟骨下脂肪垫炎,跟痛症,莫顿跖痛症,跖腱起点筋膜炎,跖管综合征,跗跖关节损伤,风湿热," & _
                            "类风湿关节炎,成人Still病,系统性红斑狼疮,抗磷脂综合征,强直性脊柱炎,脊柱关节炎,干燥综合征,大动脉炎,巨细胞动脉炎,结节性多动脉炎," & _
                            "嗜酸性肉芽肿性多血管炎,贝赫切特病,多发性肌炎,皮肌炎,非特异性肌炎,免疫介导的坏死性肌炎,系统性硬化症,复发性多软骨炎,骨关节炎,手骨关节炎," & _
                            "膝骨关节炎,髋骨关节炎,痛风,纤维肌痛综合征,高尿酸血症,骨质疏松症,糖尿病,风湿性多肌痛,甲亢性肌病,甲状腺功能减退肌病," & _
                            "结核性风湿症,恶性神经鞘瘤,神经鞘瘤,糖原贮积症肌病,脂质沉积性肌病,淀粉样变性周围神经病,扭转痉挛,先天性无痛无汗症,周围神经病,慢性炎症性脱髓鞘性多发性神经病," & _
                            "药物中毒性周围神经病,酒精中毒性周围神经病,有机磷中毒迟发性神经病,放射性多神经病,肝豆状核变性,帕金森病"
errReturn:
        Exit Function
errHandle:
        Call WriteErr(Err.Description, "医学数据300：GstrName_西医诊断")
        Resume errReturn
    End Function


    Public Function GstrName_穴位方法() As String
        On Error GoTo errHandle
        GstrName_穴位方法 = "左侧,右侧,双侧,电针,拔罐,平补平泻,补法,泻法,三棱针点刺出血,皮肤针,温针,艾炷灸,艾条灸,水针,皮内针,其他"
errReturn:
        Exit Function
errHandle:
        Call WriteErr(Err.Description, "医学数据300：gstrName_穴位方法")
        Resume errReturn
    End Function

    '作用：获取子午流注法简介
    Function Gstr_子午流注法简介(ByRef gstr_时区名称 As String, ByRef gint_经度 As Short, ByRef gstr_时辰起止 As String, ByVal gsht_真太阳时差 As Short) As String
        On Error GoTo errHandle
        ' Space(20) indents the title, and each paragraph starts on a new line indented by
        ' Space(4). Today is formatted twice, once as month and day and once with the full year.
        Gstr_子午流注法简介 = Space(20) & "子午流注法简介" & vbCrLf & Space(4) _
                & "《子午流注法》是以井、荥、俞、经、合五俞穴配合阴阳五行为基础，运用干支配合脏腑，干支计年计月计日计时，以推算经气流注盛衰开合，按时开穴的一种治疗方法。" & vbCrLf & Space(4) _
                & "气候变化，对人体气血运行有直接影响。子午流注法，便是根据自然界变化对人体的影响，推算每天气血运行盛衰与经穴开合，进行针灸治疗。‘子午’二字，具有时辰、阴阳和方位等含义。‘流注'二字，从狭义上讲，是形容自然界水的流动转注；从广义来看，它涉及宇宙万物的变化；结合针灸医学来说，是用它来说明人体气血运行，有着与自然界周期同步运行不息的关系。" & vbCrLf & Space(4) _
                & "时辰所对应时间，是以当地时间为准，因为各个地区相距有差异。1884年国际会议划分时区的办法，规定每隔经度15°算一个时区，全球分24个时区，把通过英国伦敦格林威治天文台原址那条经线定为0度中央经线。地理经度和时间关系，因地球每24小时自转一周（360度）则每小时自转360÷24=15度，每一经度时刻差为60÷15=4分钟，作为地区时差计算基础。" & vbCrLf & Space(4) _
                & "我国北京时间是全国统一的标准时，使全国人民能正常进行生产、工作、学习、生活，是非常必要的。但是作为时空影响人体的自然变化，又应当以北京时间为基础，按时区加以运算（以上摘自高等院校教材《针灸学》‘子午流注针法’篇部分内容。" & vbCrLf & Space(4) _
                & "本套软件根据时辰（子午）计算开穴穴位，以当地真太阳时对应时辰为准，再通过地方平太阳时差与平真太阳时差换算北京时间执行。真太阳时能够客观反应昼夕自然规律，与平太阳时人为规定不一样（详见<针灸手册>开穴说明）。" & vbCrLf & Space(4) _
                & "北京时间是中国采用北京东八时区（120°E）的区时作为标准时间，当地时间如" & gstr_时区名称 & "是东经" & CInt(gint_经度) & "度，则两地时差为(120 - " & CInt(gint_经度) & " )×4=" & (120 - gint_经度) * 4 & "分钟；平真太阳时差起算点是真太阳上中天即中午，如" & Format(Today, "M月d日") & "平真太阳时差" & gsht_真太阳时差 & "分钟（四舍五入到分钟）。以0度经线作为起点，与地球由西向东自转方向一致，北京时间是按世界时差东加西减原则计算，也就是说东边比西边先看到太阳，东边的时间比西边的早。根据北京时间=当地平太阳时 + 4分钟×（120 - 当地东经度），当地真太阳时＝当地平太阳时 - 真平太阳时差。因此，时辰起止（北京时间） = 时辰起止（当地真太阳时） + 4分钟 ×（120 - 当地东经度）- 平真太阳时差，即时区如" & gstr_时区名称 & Format(Today, "yyyy年MM月dd日") & "子时为" & gstr_时辰起止 & "（北京时间,为当地真太阳下中天即半夜），依次类推。"
errReturn:
        Exit Function
errHandle:
        Call WriteErr(Err.Description, "医学数据300：gstr_子午流注法简介")
        Resume errReturn
    End Function

End Class

''' <summary>
''' The ProgId attribute gives COM clients the name under which to create this class.
''' </summary>
<ProgId("ClsBanBenYiXue_NET.ClsBanBenYiXue")> _
Public Class ClsBanBenYiXue
    ''' <summary>
    ''' Converts a version label into a content code: "100" for the first edition and "300" for
    ''' everything else.
    ''' </summary>
    Function YiXueShuJiu_YingYong(ByVal strBanBen As String) As String
        Dim strName As String
        strName = ""
        Select Case strBanBen
            Case "针灸医学内容第1版"
                strName = "100"
            Case "针灸医学内容第2版"
                strName = "300"
        End Select
        ' And binds tighter than Or, so this reads as (neither known label) Or "newBan". Because
        ' "newBan" is already neither label, the Or adds nothing: an empty or unknown label such
        ' as "x" becomes "300", so the result is never empty.
        If (strBanBen <> "针灸医学内容第1版" And strBanBen <> "针灸医学内容第2版" Or strBanBen = "newBan") Then
            strName = "300"
        End If
        YiXueShuJiu_YingYong = strName
    End Function

    ''' <summary>
    ''' Unlike YiXueShuJiu_YingYong, there is no fallback here, so an unknown label returns "".
    ''' </summary>
    Function BanBenShouMing(ByVal strBanBen As String) As String
        Dim strName As String
        strName = ""
        Select Case strBanBen
            Case "针灸医学内容第1版"
                strName = "    该版本针对年龄较长医生习惯于原来的描述。经穴361个，经外奇穴46个；医学阐述，针灸处方，其它治疗等主要参考较早高等院校教材。"
            Case "针灸医学内容第2版"
                strName = "    该版本参考近期多版本多学科高等院校教材或职称考试大纲及网络知识。"
        End Select
        BanBenShouMing = strName
    End Function

    ''' <summary>
    ''' A new Collection is built on each call; being 1-based, it holds the first-edition label at
    ''' index 1 and the second at index 2.
    ''' </summary>
    Function ClnBanBen() As Collection
        Dim cln As New Collection
        cln.Add("针灸医学内容第1版")
        cln.Add("针灸医学内容第2版")
        ClnBanBen = cln
    End Function
End Class
