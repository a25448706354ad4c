' Provides a two-level place picker as comma-separated strings with no spaces. Val_省 returns the
' list of 32 province-level names, and each name in it matches exactly one Case in Val_地市, which
' returns that province's comma-separated list of city-level entries. Both functions are stateless
' and can be called in any order.
Partial Public Class cls_时区经度

    Public Function Val_地市(ByRef str省 As String) As String
        ' Setting the result to "" first means any name with no matching Case, including an empty
        ' string, returns an empty list rather than Nothing.
        Val_地市 = ""
        ' The match is a whole-string comparison, so a name with a suffix or padding, such as
        ' "湖北省" or " 湖北", falls through to the empty default.
        Select Case str省
            ' The four municipalities return a one-entry list naming the city itself, so "北京"
            ' yields "北京市".
            Case "北京"
                Val_地市 = "北京市"
            Case "天津"
                Val_地市 = "天津市"
            Case "上海"
                Val_地市 = "上海市"
            Case "重庆"
                Val_地市 = "重庆市"
            Case "湖北"
                Val_地市 = "孝感市,黄冈市,咸宁市,恩施州,鄂州市,荆门市,随州市,神农架林区,武汉市,黄石市,襄阳市,十堰市,荆州市,宜昌市,潜江市,天门市,仙桃市"
            Case "湖南"
                Val_地市 = "长沙市,株洲市,湘潭市,衡阳市,邵阳市,岳阳市,常德市,张家界市,郴州市,益阳市,永州市,怀化市,娄底市,湘西州"
            Case "云南"
                Val_地市 = "迪庆州,昆明市,曲靖市,玉溪市,昭通市,普洱市,临沧市,保山市,丽江市,文山州,红河州,西双版纳州,楚雄州,大理州,德宏州,怒江州"
            Case "贵州"
                Val_地市 = "贵阳市,六盘水市,遵义市,铜仁市,毕节市,安顺市,黔西南州,黔东南州,黔南州"
            Case "四川"
                Val_地市 = "凉山州,成都市,自贡市,攀枝花市,泸州市,绵阳市,德阳市,广元市,遂宁市,内江市,乐山市,宜宾市,广安市,南充市,达州市,巴中市,雅安市,眉山市,资阳市,阿坝州,甘孜州"
            Case "河北"
                Val_地市 = "石家庄市,邯郸市,邢台市,保定市,张家口市,承德市,秦皇岛市,唐山市,沧州市,廊坊市,衡水市"
            Case "河南"
                Val_地市 = "郑州市,开封市,洛阳市,平顶山市,焦作市,鹤壁市,新乡市,安阳市,濮阳市,许昌市,漯河市,三门峡市,南阳市,商丘市,周口市,驻马店市,信阳市,济源市"
            Case "山东"
                Val_地市 = "济宁市,济南市,青岛市,淄博市,枣庄市,东营市,潍坊市,烟台市,威海市,莱芜市,德州市,临沂市,聊城市,滨州市,菏泽市,日照市,泰安市"
            Case "山西"
                Val_地市 = "太原市,大同市,阳泉市,晋城市,朔州市,晋中市,忻州市,吕梁市,临汾市,运城市,长治市"
            Case "内蒙古"
                Val_地市 = "呼和浩特市,包头市,乌海市,赤峰市,乌兰察布市,锡林郭勒盟,呼伦贝尔市,鄂尔多斯市,巴彦淖尔市,阿拉善盟,兴安盟,通辽市"
            Case "安徽"
                Val_地市 = "黄山市,滁州市,阜阳市,亳州市,宿州市,池州市,六安市,宣城市,铜陵市,合肥市,淮南市,淮北市,芜湖市,蚌埠市,马鞍山市,安庆市"
            Case "福建"
                Val_地市 = "福州市,厦门市,三明市,莆田市,泉州市,漳州市,南平市,龙岩市,宁德市"
            Case "江苏"
                Val_地市 = "南京市,徐州市,连云港市,淮安市,宿迁市,盐城市,扬州市,泰州市,南通市,镇江市,常州市,无锡市,苏州市"
            Case "江西"
                Val_地市 = "南昌市,景德镇市,萍乡市,新余市,九江市,鹰潭市,上饶市,宜春市,抚州市,吉安市,赣州市"
            Case "浙江"
                Val_地市 = "宁波市,衢州市,丽水市,台州市,舟山市,杭州市,温州市,嘉兴市,湖州市,绍兴市,金华市"
            Case "黑龙江"
                Val_地市 = "鹤岗市,双鸭山市,鸡西市,大庆市,伊春市,牡丹江市,佳木斯市,七台河市,黑河市,绥化市,大兴安岭地区,哈尔滨市,齐齐哈尔市"
            Case "吉林"
                Val_地市 = "长春市,吉林市,四平市,辽源市,通化市,白山市,松原市,白城市,延边州"
            Case "辽宁"
                Val_地市 = "沈阳市,大连市,鞍山市,抚顺市,本溪市,丹东市,锦州市,葫芦岛市,营口市,盘锦市,阜新市,辽阳市,朝阳市,铁岭市"
            Case "广东"
                Val_地市 = "广州市,深圳市,珠海市,汕头市,韶关市,河源市,梅州市,揭阳市,惠州市,汕尾市,东莞市,中山市,江门市,佛山市,阳江市,湛江市,茂名市,肇庆市,云浮市,清远市,潮州市"
            Case "广西"
                Val_地市 = "崇左市,南宁市,柳州市,桂林市,梧州市,北海市,防城港市,钦州市,贵港市,玉林市,贺州市,百色市,河池市,来宾市"
            ' Hainan, and 港澳台 below, return the single placeholder entry "各县市" instead of separate
            ' cities.
            Case "海南"
                Val_地市 = "各县市"
            Case "西藏"
                Val_地市 = "阿里地区,林芝地区,拉萨市,那曲地区,山南地区,昌都地区,日喀则地区"
            Case "甘肃"
                Val_地市 = "庆阳市,陇南市,武威市,张掖市,酒泉市,甘南州,临夏州,定西市,兰州市,金昌市,白银市,天水市,嘉峪关市,平凉市"
            Case "宁夏"
                Val_地市 = "银川市,石嘴山市,吴忠市,固原市,中卫市"
            Case "青海"
                Val_地市 = "西宁市,海东地区,海北州,黄南州,海南州,果洛州,玉树州,海西州"
            Case "陕西"
                Val_地市 = "延安市,汉中市,榆林市,商洛市,安康市,西安市,铜川市,宝鸡市,咸阳市,渭南市"
            ' Xinjiang's list ends with the catch-all entry "其他市".
            Case "新疆"
                Val_地市 = "乌鲁木齐市,吐鲁番地区,哈密地区,和田地区,阿克苏地区,喀什地区,克孜勒苏州,巴音郭楞州,昌吉州,博尔塔拉州,伊犁州,塔城地区,阿勒泰地区,其他市"
            Case "港澳台"
                Val_地市 = "各县市"

        End Select
    End Function

    Public Function Val_省() As String
        ' A caller can split this string on commas and pass each piece unchanged to Val_地市,
        ' because each piece equals a Case label there.
        Val_省 = "北京,天津,上海,重庆,湖北,湖南,云南,贵州,四川,河北,河南,山东,山西,内蒙古,安徽,福建,江苏,江西,浙江,黑龙江,吉林,辽宁,广东,广西,海南,西藏,甘肃,宁夏,青海,陕西,新疆,港澳台"
    End Function

End Class
