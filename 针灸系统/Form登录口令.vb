''' <summary>
''' Checks a typed user code and password against the rows of 医生授权表. On a match it saves the code
''' under setting "DaiMa", copies the doctor's name into gstrYiShenInputBox and closes. Load fills
''' the code box from that setting. The login click keeps an attempt count in a field that lasts
''' across clicks. Cancel closes this form and Frm_针灸处方.
''' </summary>
Public Class Form登录口令
    ''' <summary>
    ''' Counts clicks on Button登录 for the life of the form and is never reset, so from the third
    ''' failed click on, the failure also shows the database path message.
    ''' </summary>
    Dim shr登录次数 As Int16 = 0

    Private Sub Form登录口令_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo errH
        TextBox代码.Text = ZCIDNameShuJiuKu_getSetting("DaiMa", "")
        Me.Cursor = Me.DefaultCursor
ExitH:
        Exit Sub
errH:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Form登录口令_Load")
        Resume ExitH
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles Button登录.Click
        '-----------------------------------------------------------------------------------
        '----------------------中医适宜技术数据库
        Dim Dataset_中医适宜技术数据库 As New 中医适宜技术数据库DataSet.医生授权表DataTable
        Dim dataset_中医适宜技术数据库Adapters As New 中医适宜技术数据库DataSetTableAdapters.医生授权表TableAdapter

        '-------------
        Dim shrFor As Int16
        ' One-based position of the current row, kept equal to shrFor + 1. The failure message is
        ' set only when it reaches shrRows. For example, with 3 rows and no match, rows 1 and 2
        ' pass silently and row 3 sets the message.
        Dim shr次数 As Int16 = 1
        Dim shrRows As Int16

        On Error GoTo ErrHand
        dataset_中医适宜技术数据库Adapters.Fill(Dataset_中医适宜技术数据库)

        shrRows = Dataset_中医适宜技术数据库.Rows.Count

        ' Reset to the normal colour on each attempt, so the red left by an earlier failure is
        ' cleared.
        MDI_针灸.ProgressBar登录.ForeColor = SystemColors.MenuHighlight
        shr登录次数 += 1
        If shrRows > 0 Then
            For shrFor = 0 To shrRows - 1
                ' Like treats the stored ID as a pattern, so wildcard characters in an ID can
                ' match several typed codes. A matching ID with a wrong password on an earlier row
                ' does not stop the loop, so a later row can still succeed.
                If Not IsDBNull(Dataset_中医适宜技术数据库.Rows(shrFor)("ID（工号）")) And TextBox代码.Text Like Dataset_中医适宜技术数据库.Rows(shrFor)("ID（工号）") Then
                    If Not IsDBNull(Dataset_中医适宜技术数据库.Rows(shrFor)("密码（口令）")) Then
                        If TextBox口令.Text = CStr(Dataset_中医适宜技术数据库.Rows(shrFor)("密码（口令）")) Then
                            ZCIDNameShuJiuKu_SaveSetting("DaiMa", TextBox代码.Text)
                            If Not IsDBNull(Dataset_中医适宜技术数据库.Rows(shrFor)("医生姓名")) Then gstrYiShenInputBox = Dataset_中医适宜技术数据库.Rows(shrFor)("医生姓名")
                            Me.Close()
                            Exit For
                        Else
                            If shr次数 = shrRows Then
                                Label说明.Text = "✖ 输入用户代码或口令不正确。"
                                MDI_针灸.ProgressBar登录.ForeColor = Color.Red
                                If shr登录次数 >= 3 Then
                                    MsgBox("当前连接使用数据库：" & g_数据库检测后路径 & vbCrLf & "请使用该数据库设置用户代码或口令。", MsgBoxStyle.OkOnly, "错误提示！")
                                End If
                                Exit For
                            End If

                        End If
                    Else
                        ' A row whose password is null accepts only an empty typed password.
                        If TextBox口令.Text = "" Then
                            If Not IsDBNull(Dataset_中医适宜技术数据库.Rows(shrFor)("医生姓名")) Then gstrYiShenInputBox = Dataset_中医适宜技术数据库.Rows(shrFor)("医生姓名")
                            ZCIDNameShuJiuKu_SaveSetting("DaiMa", TextBox代码.Text)
                            Me.Close()
                            Exit For
                        End If
                    End If
                Else
                    If shr次数 = shrRows Then
                        Label说明.Text = "✖ 输入用户代码或口令不正确。"
                        MDI_针灸.ProgressBar登录.ForeColor = Color.Red
                        If shr登录次数 >= 3 Then
                            MsgBox("当前连接使用数据库：" & g_数据库检测后路径 & vbCrLf & "请使用该数据库设置用户代码或口令。", MsgBoxStyle.OkOnly, "错误提示！")
                        End If
                        Exit For
                    End If
                End If
                shr次数 += 1
            Next
        Else
            Label说明.Text = "数据库没有记录，请联系管理员。"
        End If
ExitH:
        Exit Sub
ErrHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：ButtonOK_Click")
        Resume ExitH
    End Sub


    Private Sub Button取消_Click(sender As Object, e As EventArgs) Handles Button取消.Click
        On Error GoTo errH
        Me.Close()
        ' Cancelling the login also closes Frm_针灸处方, and g_bln意外关闭 is set to True after both close
        ' calls.
        Frm_针灸处方.Close()
        g_bln意外关闭 = True
ExitH:
        Exit Sub
errH:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "针灸处方窗体：Button取消_Click")
        Resume ExitH
    End Sub

End Class
