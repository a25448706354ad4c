' Focus-entry handlers for the acupuncture prescription form. Each Enter event of a blood-pressure
' box, diagnosis combo, point or method combo, retention-time or exercise combo, or day box hands
' off to the shared helper for that kind of control. It then calls Visible_Listbox_隐藏显示 with a key
' string and two flags. In the diagnosis, point, method and day groups, only the first control
' passes a non-empty key, and the rest pass an empty string. The blood-pressure and diagnosis
' handlers do their highlighting and entry work only while gbln_导入_no计算 is False, and the
' diagnosis handlers keep the entry-time text in gstrEnter_诊断. Every handler sends failures to
' WriteErr and exits quietly.
Partial Public Class Frm_针灸处方
    Inherits Form

    ''' <summary>
    ''' While gbln_导入_no计算 is True, the colour change and status hint are skipped. The list call
    ''' below still runs, so entering this box passes an empty key with flags True, False whatever
    ''' the flag is.
    ''' </summary>
    Private Sub Txt血压1_Enter(sender As Object, e As System.EventArgs) Handles Txt血压1.Enter
        ' Any exception in the body jumps to Err_Handle. The logged text joins Err.Description, a
        ' line break and Err.Erl, and the second argument names the handler. Resume Exit_Handle
        ' then clears the error and leaves the sub, so a failing focus event does not propagate.
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt血压1)
            ' The 0-360 range appears only as a hint in the first status-bar item; this handler
            ' does not check the value.
            ChuFangJianStatusBar.Items(0).Text = "血压：只能输入数字，并限定在0-360毫米汞柱之间。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt血压1_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same steps as Txt血压1_Enter, for the second blood-pressure box.
    ''' </summary>
    Private Sub Txt血压2_Enter(sender As Object, e As System.EventArgs) Handles Txt血压2.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            Enter_背景前景颜色(Txt血压2)
            ChuFangJianStatusBar.Items(0).Text = "血压：只能输入数字，并限定在0-360毫米汞柱之间。"
        End If
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt血压2_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb中医诊断1_Enter(sender As Object, e As System.EventArgs) Handles Cmb中医诊断1.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            ' The text is copied into gstrEnter_诊断 before Cmb中医诊断_Enter runs. The stored value is
            ' therefore the box's content at the moment focus arrived, not anything the helper or
            ' later typing changes.
            gstrEnter_诊断 = Cmb中医诊断1.Text
            Cmb中医诊断_Enter(Cmb中医诊断1)
        End If
        ' Only the first traditional-diagnosis box passes the key 中医诊断. Boxes 2 and 3 pass an
        ' empty key, and all three pass both flags False.
        Visible_Listbox_隐藏显示("中医诊断", False, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb中医诊断1_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same as box 1, except the list call gets an empty key.
    ''' </summary>
    Private Sub Cmb中医诊断2_Enter(sender As Object, e As System.EventArgs) Handles Cmb中医诊断2.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            gstrEnter_诊断 = Cmb中医诊断2.Text
            Cmb中医诊断_Enter(Cmb中医诊断2)
        End If
        Visible_Listbox_隐藏显示("", False, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb中医诊断2_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same as box 2, for the third traditional-diagnosis box.
    ''' </summary>
    Private Sub Cmb中医诊断3_Enter(sender As Object, e As System.EventArgs) Handles Cmb中医诊断3.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            gstrEnter_诊断 = Cmb中医诊断3.Text
            Cmb中医诊断_Enter(Cmb中医诊断3)
        End If
        Visible_Listbox_隐藏显示("", False, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb中医诊断1_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb西医诊断1_Enter(sender As Object, e As System.EventArgs) Handles Cmb西医诊断1.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            ' As with the traditional boxes, the entry-time text goes into the same gstrEnter_诊断
            ' variable. Whichever diagnosis box was entered last overwrites it.
            gstrEnter_诊断 = Cmb西医诊断1.Text
            Cmb西医诊断_Enter(Cmb西医诊断1)
        End If

        ' Only the first Western-diagnosis box passes the key 西医诊断, with both flags False.
        Visible_Listbox_隐藏显示("西医诊断", False, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb西医诊断1_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb西医诊断2_Enter(sender As Object, e As System.EventArgs) Handles Cmb西医诊断2.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            gstrEnter_诊断 = Cmb西医诊断2.Text
            Cmb西医诊断_Enter(Cmb西医诊断2)
        End If
        Visible_Listbox_隐藏显示("", False, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb西医诊断2_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same as box 2, for the third Western-diagnosis box.
    ''' </summary>
    Private Sub Cmb西医诊断3_Enter(sender As Object, e As System.EventArgs) Handles Cmb西医诊断3.Enter
        On Error GoTo Err_Handle

        If gbln_导入_no计算 = False Then
            gstrEnter_诊断 = Cmb西医诊断3.Text
            Cmb西医诊断_Enter(Cmb西医诊断3)
        End If
        Visible_Listbox_隐藏显示("", False, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb西医诊断1_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' The point handlers do not test gbln_导入_no计算, so their helper, list call and status text run
    ''' in every mode.
    ''' </summary>
    Private Sub Cmb穴位1_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位1.Enter
        On Error GoTo Err_Handle

        ' Cmb穴位_Enter runs before the status-bar line below. For a non-empty point, the location
        ' text set there replaces whatever status text this call left.
        Cmb穴位_Enter(Cmb穴位1)
        ' Point box 1 passes the key 穴位方法 with flags False, True. Boxes 2-8 pass the same flags
        ' with an empty key.
        Visible_Listbox_隐藏显示("穴位方法", False, True)
        ' Blank or space-only text skips the lookup and leaves the status bar as the earlier calls
        ' set it. For example, "  " trims to "" and is skipped.
        If Trim(Cmb穴位1.Text) <> "" Then
            ' The trimmed check guards the lookup, but the lookup itself is indexed with the
            ' untrimmed text.
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位1.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位1_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Identical to Cmb穴位1_Enter apart from the empty key.
    ''' </summary>
    Private Sub Cmb穴位2_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位2.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位2)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位2.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位2.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位2_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb穴位3_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位3.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位3)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位3.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位3.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位3_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb穴位4_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位4.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位4)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位4.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位4.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位4_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb穴位5_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位5.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位5)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位5.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位5.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位5_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb穴位6_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位6.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位6)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位6.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位6.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位6_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same steps as the other point boxes, for row 7.
    ''' </summary>
    Private Sub Cmb穴位7_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位7.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位7)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位7.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位7.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位7_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Last of the eight point boxes; same as boxes 2-7.
    ''' </summary>
    Private Sub Cmb穴位8_Enter(sender As Object, e As System.EventArgs) Handles Cmb穴位8.Enter
        On Error GoTo Err_Handle

        Cmb穴位_Enter(Cmb穴位8)
        Visible_Listbox_隐藏显示("", False, True)
        If Trim(Cmb穴位8.Text) <> "" Then
            ChuFangJianStatusBar.Items(0).Text = gstr处方穴位定位描述(Cmb穴位8.Text)
        End If
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb穴位8_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法1_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法1.Enter
        On Error GoTo Err_Handle

        ' Each method box is passed together with the point box of the same row (方法n with 穴位n), so
        ' the helper receives the point chosen in that row.
        Cmb方法_Enter(Cmb方法1, Cmb穴位1)
        ' Same key and flags as Cmb穴位1_Enter, so moving between the first point and its method
        ' makes the same list call.
        Visible_Listbox_隐藏显示("穴位方法", False, True)

Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法1_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法2_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法2.Enter
        On Error GoTo Err_Handle

        ' Row 2 pairing; rows 3-8 follow the same 方法n/穴位n pattern with an empty key.
        Cmb方法_Enter(Cmb方法2, Cmb穴位2)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法2_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法3_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法3.Enter
        On Error GoTo Err_Handle

        Cmb方法_Enter(Cmb方法3, Cmb穴位3)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法3_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法4_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法4.Enter
        On Error GoTo Err_Handle

        Cmb方法_Enter(Cmb方法4, Cmb穴位4)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法4_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法5_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法5.Enter
        On Error GoTo Err_Handle

        Cmb方法_Enter(Cmb方法5, Cmb穴位5)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法5_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法6_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法6.Enter
        On Error GoTo Err_Handle

        Cmb方法_Enter(Cmb方法6, Cmb穴位6)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法6_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Row 7 method box, paired with Cmb穴位7.
    ''' </summary>
    Private Sub Cmb方法7_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法7.Enter
        On Error GoTo Err_Handle

        Cmb方法_Enter(Cmb方法7, Cmb穴位7)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法7_Enter")

        Resume Exit_Handle
    End Sub

    Private Sub Cmb方法8_Enter(sender As Object, e As System.EventArgs) Handles Cmb方法8.Enter
        On Error GoTo Err_Handle

        ' Row 8 method box, paired with Cmb穴位8.
        Cmb方法_Enter(Cmb方法8, Cmb穴位8)
        Visible_Listbox_隐藏显示("", False, True)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb方法8_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Unlike the blood-pressure boxes, this handler has no gbln_导入_no计算 guard, so the highlight
    ''' and hint are applied even while that flag is True.
    ''' </summary>
    Private Sub Cmb留针时间_Enter(sender As Object, e As System.EventArgs) Handles Cmb留针时间.Enter
        On Error GoTo Err_Handle

        Enter_背景前景颜色(Cmb留针时间)
        ChuFangJianStatusBar.Items(0).Text = "留针时间：从下拉框选择或手动输入。"
        ' Empty key with flags True, False, the same call the blood-pressure boxes make.
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb留针时间_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' No gbln_导入_no计算 guard, like the retention-time handler.
    ''' </summary>
    Private Sub Cmb功能锻炼_Enter(sender As Object, e As System.EventArgs) Handles Cmb功能锻炼.Enter
        On Error GoTo Err_Handle

        Enter_背景前景颜色(Cmb功能锻炼)
        ' CurDir() is read each time focus arrives. The folder shown is the process's current
        ' working directory plus \功能锻炼, which can differ from the program folder if the current
        ' directory changes.
        ChuFangJianStatusBar.Items(0).Text = "功能锻炼：在下拉框中选择会自动打印说明，图片；自定义打印需按图片文件名录入并将图片保存在" & CurDir() & "\功能锻炼"
        ' Key 功能锻炼 with flags True, False.
        Visible_Listbox_隐藏显示("功能锻炼", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Cmb功能锻炼_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt天1_Enter(sender As Object, e As System.EventArgs) Handles Txt天1.Enter
        On Error GoTo Err_Handle

        ' Txt天_Enter receives the box itself. Only day box 1 passes the key 开穴, and all six day
        ' boxes pass flags True, False.
        Txt天_Enter(Txt天1)
        Visible_Listbox_隐藏显示("开穴", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt天1_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Days 2-6 repeat day 1 with an empty key.
    ''' </summary>
    Private Sub Txt天2_Enter(sender As Object, e As System.EventArgs) Handles Txt天2.Enter
        On Error GoTo Err_Handle

        Txt天_Enter(Txt天2)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt天2_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same as day 2, for day 3.
    ''' </summary>
    Private Sub Txt天3_Enter(sender As Object, e As System.EventArgs) Handles Txt天3.Enter
        On Error GoTo Err_Handle

        Txt天_Enter(Txt天3)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt天3_Enter")
        Resume Exit_Handle
    End Sub

    Private Sub Txt天4_Enter(sender As Object, e As System.EventArgs) Handles Txt天4.Enter
        On Error GoTo Err_Handle

        Txt天_Enter(Txt天4)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt天4_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Same as day 2, for day 5.
    ''' </summary>
    Private Sub Txt天5_Enter(sender As Object, e As System.EventArgs) Handles Txt天5.Enter
        On Error GoTo Err_Handle
        Txt天_Enter(Txt天5)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt天5_Enter")
        Resume Exit_Handle
    End Sub

    ''' <summary>
    ''' Last of the six day boxes; same as days 2-5.
    ''' </summary>
    Private Sub Txt天6_Enter(sender As Object, e As System.EventArgs) Handles Txt天6.Enter
        On Error GoTo Err_Handle

        Txt天_Enter(Txt天6)
        Visible_Listbox_隐藏显示("", True, False)
Exit_Handle:
        Exit Sub
Err_Handle:
        Call WriteErr(Err.Description & vbNewLine & "行号：" & Err.Erl, "针灸处方窗体：Txt天6_Enter")
        Resume Exit_Handle
    End Sub

End Class
