''' <summary>
''' A print-content settings dialog: on Load it fills its check boxes and radio buttons from stored
''' settings, and only OK writes them back through PrintShowControl_Savesetting. Each control reads
''' and saves under the same key string, so a key renamed in one place must be renamed in the other.
''' Some handlers couple controls: 注意事项 and 医嘱 exclude each other, and the acupoint-operation box
''' depends on the location-reference box. Load registers a caption that FormClosed removes, and
''' g控件_Enabled runs on Closed and again after the saves in OK.
''' </summary>
Public Class Dlg_打印页面内容
    Private Sub Dialog_打印页面内容_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1
        ' The second argument is the fallback passed for each key. Assigning the result to
        ' CheckState maps 0 to Unchecked and 1 to Checked.
        CheckBox_疾病知识介绍.CheckState = ShowPrintControl__getsetting("JiBinJianShu", "0")
        CheckBox_诊断与鉴别诊断.CheckState = ShowPrintControl__getsetting("str诊断", "0")
        CheckBox操作.CheckState = ShowPrintControl__getsetting("str操作", "0")
        CheckBox医嘱.CheckState = ShowPrintControl__getsetting("str医嘱", "0")
        注意事项CheckBox.CheckState = ShowPrintControl__getsetting("str注意事项", "0")
        CheckBox_功能锻炼.CheckState = ShowPrintControl__getsetting("GongNenDuanLian", "1")
        CheckBox_子午流注.CheckState = ShowPrintControl__getsetting("ZhiWhuLiuZhu", "0")
        CheckBox_穴位定位参考.CheckState = ShowPrintControl__getsetting("XieWeiDinWei", "0")
        ' The operation box only counts when location reference is on. When the stored key is not
        ' 1, the box is forced off and disabled, the same state the CheckedChanged handler below
        ' produces.
        If ShowPrintControl__getsetting("XieWeiDinWei", "0") = 1 Then
            CheckBox_穴位操作.CheckState = ShowPrintControl__getsetting("XieWei_操作", "0")
        Else
            With CheckBox_穴位操作
                .CheckState = CheckState.Unchecked
                .Enabled = False
            End With
        End If
        ' This box uses Checked, a Boolean, so any nonzero stored value turns it on.
        CheckBox耳穴.Checked = ShowPrintControl__getsetting("CheckBox_耳穴", "0")
        CheckBox人体模特穴位.CheckState = ShowPrintControl__getsetting("CheckBox_人体模特穴位", "0")
        CheckBox_宣传文本.CheckState = ShowPrintControl__getsetting("XanChuan", "0")
        ' Each radio button is read from its own key, so this step relies on the stored values
        ' having been written together by OK.
        RadioButton_含姓名精简.Checked = ShowPrintControl__getsetting("BinLiChuFang_含姓名精简", "0")
        RadioButton_含诊断处方.Checked = ShowPrintControl__getsetting("BinLiChuFang_含诊断处方", "1")
        RadioButton_病历处方完整.Checked = ShowPrintControl__getsetting("BinLiChuFang_完整", "0")
        CheckBox开穴.CheckState = ShowPrintControl__getsetting("dalleRix", "1")
        Cbx弹出治疗类型.CheckState = ShowPrintControl__getsetting("Cbx_治疗类型", "0")
        ' FormClosed removes this same string, so the two literals must stay identical.
        Call ColMDICaptionAdd("打印页面内容")
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：Dialog_打印页面内容_Load")
        Resume L0
    End Sub
    ''' <summary>
    ''' Only the controls are reset here. Nothing is stored until OK is clicked, so Cancel after
    ''' Default keeps the old settings.
    ''' </summary>
    Private Sub Button_默认_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_默认.Click
        On Error GoTo L1
        With Me
            .CheckBox_疾病知识介绍.CheckState = CheckState.Unchecked
            .CheckBox_诊断与鉴别诊断.CheckState = CheckState.Unchecked
            .CheckBox操作.CheckState = CheckState.Unchecked
            .CheckBox医嘱.CheckState = CheckState.Unchecked
            .注意事项CheckBox.CheckState = CheckState.Unchecked
            .CheckBox_功能锻炼.CheckState = CheckState.Checked
            .CheckBox_子午流注.CheckState = CheckState.Unchecked
            .CheckBox_穴位定位参考.CheckState = CheckState.Unchecked
            ' The operation box is cleared and disabled directly rather than relying on the
            ' location box's handler, which does not fire if that box was already unchecked.
            With CheckBox_穴位操作
                .CheckState = CheckState.Unchecked
                .Enabled = False
            End With
            .CheckBox耳穴.CheckState = CheckState.Unchecked
            .CheckBox人体模特穴位.CheckState = CheckState.Checked
            .CheckBox_宣传文本.CheckState = CheckState.Unchecked
            ' The two others are cleared before 含诊断处方 is set, leaving exactly one option selected.
            .RadioButton_病历处方完整.Checked = False
            .RadioButton_含姓名精简.Checked = False
            .RadioButton_含诊断处方.Checked = True
            .CheckBox开穴.CheckState = CheckState.Checked
            .Cbx弹出治疗类型.CheckState = CheckState.Unchecked
        End With
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：Button_默认_Click")
        Resume L0
    End Sub
    Private Sub Dialog_打印页面内容_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo L1
        Call ColMDICaptionRemove("打印页面内容")
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：Dialog_打印页面内容_FormClosed")
        Resume L0
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        On Error GoTo L1
        ' DialogResult is set before the prompt. If the user answers Yes, the handler exits with
        ' OK already set and none of the saves below run, matching the message's "abandon all
        ' saving".
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Dim isCheck As Integer
        ' A Boolean converts to Integer as -1 for True and 0 for False, so the test below checks
        ' for nonzero.
        isCheck = Me.RadioButton_病历处方完整.Checked
        If isCheck <> 0 And Me.CheckBox开穴.CheckState = CheckState.Unchecked Then
            If MsgBox("检测到只打印<病历处方资料>而没有打印<子午流注开穴>，强烈推荐两者同时打印；" & vbCrLf & "单击<是>放弃所有保存并关闭窗体：" & vbCrLf & "单击<否>继续全部保存并关闭窗体。", vbYesNo, "推荐提示！") = vbYes Then Exit Sub
        End If
        PrintShowControl_Savesetting(Me.CheckBox_疾病知识介绍.CheckState, "JiBinJianShu")
        PrintShowControl_Savesetting(Me.CheckBox_诊断与鉴别诊断.CheckState, "str诊断")
        PrintShowControl_Savesetting(Me.注意事项CheckBox.CheckState, "str注意事项")
        PrintShowControl_Savesetting(Me.CheckBox操作.CheckState, "str操作")
        PrintShowControl_Savesetting(Me.CheckBox医嘱.CheckState, "str医嘱")
        PrintShowControl_Savesetting(Me.CheckBox_功能锻炼.CheckState, "GongNenDuanLian")
        PrintShowControl_Savesetting(Me.CheckBox_子午流注.CheckState, "ZhiWhuLiuZhu")
        PrintShowControl_Savesetting(Me.CheckBox_穴位定位参考.CheckState, "XieWeiDinWei")
        PrintShowControl_Savesetting(Me.CheckBox_穴位操作.CheckState, "XieWei_操作")
        PrintShowControl_Savesetting(Me.CheckBox耳穴.CheckState, "CheckBox_耳穴")
        PrintShowControl_Savesetting(Me.CheckBox人体模特穴位.CheckState, "CheckBox_人体模特穴位")
        PrintShowControl_Savesetting(Me.CheckBox_宣传文本.CheckState, "XanChuan")
        ' Int on the Boolean stores True as a nonzero number. Load assigns it back to Checked,
        ' where any nonzero value reads as True.
        PrintShowControl_Savesetting(Int(Me.RadioButton_含姓名精简.Checked), "BinLiChuFang_含姓名精简")
        PrintShowControl_Savesetting(Int(Me.RadioButton_含诊断处方.Checked), "BinLiChuFang_含诊断处方")
        PrintShowControl_Savesetting(Int(Me.RadioButton_病历处方完整.Checked), "BinLiChuFang_完整")
        PrintShowControl_Savesetting(Me.CheckBox开穴.CheckState, "dalleRix")
        PrintShowControl_Savesetting(Me.Cbx弹出治疗类型.CheckState, "Cbx_治疗类型")
        ' Mono raises Closed (and its g控件_Enabled) inside the DialogResult setter above, before these saves.
        Call g控件_Enabled()
        ' This confirmation is shown after every setting is saved.
        MsgBox("注册成功！" & vbCrLf & "------可以打印了。", MsgBoxStyle.OkOnly, "打印页面内容注册！")
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：OK_Button_Click")
        Resume L0
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        On Error GoTo L1
        ' Cancel closes without saving anything.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：Cancel_Button_Click")
        Resume L0
    End Sub
    Private Sub RadioButton_病历处方完整_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_病历处方完整.CheckedChanged
        On Error GoTo L1
        ' Choosing the full record option clears 医嘱. The reverse is not enforced, so 医嘱 can be
        ' checked again afterwards.
        If Me.RadioButton_病历处方完整.Checked = True Then
            Me.CheckBox医嘱.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), _
                      "打印页面内容：：RadioButton_病历处方完整")
        Resume L0
    End Sub
    Private Sub 注意事项CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注意事项CheckBox.CheckedChanged
        On Error GoTo L1
        ' Checking 注意事项 clears 医嘱, whose handler then sees Checked False and does nothing, so the
        ' pair cannot loop.
        If Me.注意事项CheckBox.Checked = True Then
            Me.CheckBox医嘱.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：：注意事项CheckBox")
        Resume L0
    End Sub
    Private Sub CheckBox医嘱_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox医嘱.CheckedChanged
        On Error GoTo L1
        ' This mirrors the 注意事项 handler, so at most one of the two stays checked through these
        ' handlers.
        If Me.CheckBox医嘱.Checked = True Then
            Me.注意事项CheckBox.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
L0:
        Exit Sub
L1:
        Call WriteErr(Err.Description & vbCrLf & "行号：" & Erl(), "打印页面内容：：CheckBox医嘱")
        Resume L0
    End Sub

    ''' <summary>
    ''' This has no error trap and runs on every close: OK, Cancel, and the Yes answer in OK.
    ''' </summary>
    Private Sub Dlg_打印页面内容_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Call g控件_Enabled()
    End Sub

    Private Sub CheckBox_穴位定位参考_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_穴位定位参考.CheckedChanged
        ' Unchecking location reference also unchecks the operation box, so OK saves XieWei_操作 as
        ' 0 whenever XieWeiDinWei is 0.
        If CheckBox_穴位定位参考.Checked = True Then
            CheckBox_穴位操作.Enabled = True
        Else
            With CheckBox_穴位操作
                .Enabled = False
                .Checked = False
            End With
        End If
    End Sub
End Class
