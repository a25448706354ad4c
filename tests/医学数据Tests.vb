' vbp医学数据's built-in medical text, as the prescription windows look it up.
Public Class 医学数据Tests
    ''' <summary>
    ''' The expected result for 中风 is empty under version 200 but filled under 100, so one version's
    ''' entries are not used for another.
    ''' </summary>
    Private ReadOnly 医学数据 As New vbp医学数据.Cls医学数据

    <Fact>
    Public Sub 诊断辩证_按版本目录分开()
        Assert.Equal("肝火扰心|痰热内扰|心脾两虚|心肾不交|心胆气虚|脾胃不和|", 医学数据.Gstr_诊断辩证("失眠", "300"))
        Assert.Equal("半身不遂|闭证|脱证|", 医学数据.Gstr_诊断辩证("中风", "100"))
        Assert.Equal("", 医学数据.Gstr_诊断辩证("中风", "200"))
        Assert.Equal("", 医学数据.Gstr_诊断辩证("无此病", "100"))
        Assert.NotEqual("", 医学数据.Gstr_诊断辩证("三叉神经痛", "100"))
    End Sub

    <Fact>
    Public Sub 穴位操作_按穴名查针刺深度()
        Assert.Equal("操作 直刺1～1.5寸。", 医学数据.Gstr_穴位操作("腹哀", "300"))
        Assert.Equal("操作 直刺或斜刺0.8～1.2寸。不宜深刺,以免伤及内部重要脏器。", 医学数据.Gstr_穴位操作("膀胱俞", "300"))
    End Sub

    <Fact>
    Public Sub 医嘱参考_先版本表再通用表()
        Assert.StartsWith(Space(4) & "针灸治疗头痛，近期或远期均具有一定效果。", 医学数据.Gstr_医嘱参考("头痛", "100"))
        Assert.StartsWith(Space(4) & "1.外感头痛一般病程短", 医学数据.Gstr_医嘱参考("头痛", "300"))
        ' 颈椎病 has no case in the version 100 Select, so mstr stays "" there and the general
        ' table's text is returned.
        Assert.StartsWith(Space(4) & "1.在使用被动运动手法治疗时", 医学数据.Gstr_医嘱参考("颈椎病", "100"))
        ' A name in no table keeps mstr at its "" start value, so the result is "" rather than
        ' Nothing.
        Assert.Equal("", 医学数据.Gstr_医嘱参考("无此病", "100"))
    End Sub

    <Fact>
    Public Sub 疾病知识阐述_先版本表再通用表()
        Assert.StartsWith("多因年老正衰", 医学数据.Gstr_疾病知识阐述("中风", "100"))
        Assert.StartsWith("多因年老正衰", 医学数据.Gstr_疾病知识阐述("中风", "300"))
        Assert.StartsWith("多因情志不舒", 医学数据.Gstr_疾病知识阐述("郁证", "300"))
        Assert.Equal("", 医学数据.Gstr_疾病知识阐述("郁证", "100"))
        Assert.StartsWith("因颈椎间盘退变", 医学数据.Gstr_疾病知识阐述("颈椎病", "100"))
        ' The same text under 100 and 300 shows that 颈椎病's description here does not depend on the
        ' version.
        Assert.Equal(医学数据.Gstr_疾病知识阐述("颈椎病", "100"), 医学数据.Gstr_疾病知识阐述("颈椎病", "300"))
        Assert.Equal("", 医学数据.Gstr_疾病知识阐述("无此病", "100"))
    End Sub
End Class
