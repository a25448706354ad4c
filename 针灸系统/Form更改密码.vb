Imports System.Data.OleDb

Public Class Form更改密码

    ''' <summary>
    ''' Fills the user code from the "DaiMa" setting, or an empty string if it is not set, and
    ''' clears the three password boxes and the status label so each opening starts with no leftover
    ''' input.
    ''' </summary>
    Private Sub Form更改密码_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        TextBox用户代码.Text = ZCIDNameShuJiuKu_getSetting("DaiMa", "")  '用户代码的使用：工号的显示和职责的判断
        TextBox旧.Text = ""
        TextBox新.Text = ""
        TextBox确认.Text = ""
        Label说明.Text = ""
Exit_sub:
        Exit Sub
ErrorHandler:
        ' Any runtime error in this handler comes here. It is logged through WriteErr, and Resume
        ' Exit_sub then leaves quietly with the form still open.
        Dim errDesp  As String = Err.Description & vbCrLf & "行号：" & Erl
        Call WriteErr(errDesp, "Form更改密码：BindingNavigatorAddNewItem_Click")
        Resume Exit_sub
    End Sub

    ''' <summary>
    ''' Loads the whole 医生授权表 table, finds the row whose ID（工号） equals the user code, checks the old
    ''' password and writes the new one back through the same adapter. Every failure path leaves its
    ''' reason in Label说明 instead.
    ''' </summary>
    Private Sub Button更改_Click(sender As Object, e As EventArgs) Handles Button更改.Click
        On Error GoTo ErrorHandler

        Dim Adp As New 中医适宜技术数据库DataSetTableAdapters.医生授权表TableAdapter
        Dim Tbl As New 中医适宜技术数据库DataSet.医生授权表DataTable
        Adp.Fill(Tbl)
        ' Row counts are held in Int16. A table with more than 32767 rows would overflow here and
        ' go straight to the error handler.
        Dim rowNumber As Int16 = Tbl.Rows.Count
        Dim rowIndex As Int16
        Dim rowCounter As Int16
        ' The label must be cleared first, because the loop treats an empty label as "no matching
        ' row handled yet".
        Label说明.Text = ""
        ' A mismatch between the new and confirmation boxes is rejected before any row is read.
        If TextBox新.Text = TextBox确认.Text Then
            If rowNumber > 0 Then
                For rowIndex = 0 To rowNumber - 1
                    If Not IsDBNull(Tbl.Rows(rowIndex).Item("ID（工号）")) And TextBox用户代码.Text = Tbl.Rows(rowIndex).Item("ID（工号）") Then
                        If Not IsDBNull(Tbl.Rows(rowIndex).Item("密码（口令）")) Then
                            If TextBox旧.Text = Tbl.Rows(rowIndex).Item("密码（口令）") Then
                                If TextBox新.Text = Tbl.Rows(rowIndex).Item("密码（口令）") Then
                                    Label说明.Text = "    新密码与旧密码相同。"
                                Else
                                    ' Only the matched row's password column changes, so Update
                                    ' writes back just that row. Me.Close and Exit For end the
                                    ' scan, so the not-found message below is never reached.
                                    Tbl.Rows(rowIndex).Item("密码（口令）") = TextBox新.Text
                                    Adp.Update(Tbl)
                                    Tbl.Clear()
                                    Adp.Dispose()
                                    MsgBox("口令密码更改成功！", , "成功！")
                                    Me.Close()
                                    Exit For
                                End If
                            Else
                                Label说明.Text = "    旧密码错误。"
                            End If
                        Else
                            ' A null stored password counts as no password set. The old box must
                            ' then be empty, and an empty new password is refused too, so the
                            ' account ends up with a non-empty password.
                            If TextBox旧.Text = "" Then
                                If TextBox新.Text = "" Then
                                    Label说明.Text = "    新密码与旧密码均未设置，建议重新设置任意位数的数字、字母或空格。"
                                Else
                                    Tbl.Rows(rowIndex).Item("密码（口令）") = TextBox新.Text
                                    Adp.Update(Tbl)
                                    Tbl.Clear()
                                    Adp.Dispose()
                                    MsgBox("    口令密码更改成功！", , "成功！")
                                    Me.Close()
                                    Exit For
                                End If
                            Else
                                Label说明.Text = "    旧密码错误。"
                            End If
                        End If
                    End If
                    ' This only fires on the last pass. With 3 rows, rowCounter is 2 on the third
                    ' pass, and a still-empty label then means no row matched the user code. A
                    ' matched row that failed keeps its own message.
                    If rowCounter = rowNumber - 1 And Label说明.Text = "" Then
                        Label说明.Text = "    输入用户代码或口令不正确。"
                    End If
                    rowCounter += 1
                Next
            Else
                ' An empty table gives no user anything to change.
                Label说明.Text = "    数据库没有记录，请联系管理员。"
            End If
        Else
            Label说明.Text = "    新口令密码两次输入不一致。"
        End If
Exit_sub:
        Exit Sub
ErrorHandler:
        Dim errDesp  As String = Err.Description & vbCrLf & "行号：" & Erl
        Call WriteErr(errDesp, "Form更改密码：BindingNavigatorAddNewItem_Click")
        Resume Exit_sub
    End Sub

    ''' <summary>
    ''' Leaves without saving anything; nothing is written unless Button更改 succeeds.
    ''' </summary>
    Private Sub Button放弃_Click(sender As Object, e As EventArgs) Handles Button放弃.Click
        On Error GoTo ErrorHandler

        Me.Close()
Exit_sub:
        Exit Sub
ErrorHandler:
        Dim errDesp  As String = Err.Description & vbCrLf & "行号：" & Erl
        Call WriteErr(errDesp, "Form更改密码：BindingNavigatorAddNewItem_Click")
        Resume Exit_sub
    End Sub

    ''' <summary>
    ''' Enter moves the focus through 旧, 新, 确认 and then the 更改 button, so the form can be filled in
    ''' from the keyboard alone.
    ''' </summary>
    Private Sub TextBox旧_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox旧.KeyPress
        On Error GoTo ErrorHandler
        Dim keyVal As Int16 = Asc(e.KeyChar)  '得到的是Unicode码，只有回车的Unicode码是13
        If keyVal = 13 Then      '回车
            e.Handled = True  '避免敲Enter时发生响铃的意外系统错误
            TextBox新.Focus()
        End If
Exit_sub:
        Exit Sub
ErrorHandler:
        Dim errDesp  As String = Err.Description & vbCrLf & "行号：" & Erl
        Call WriteErr(errDesp, "Form更改密码：BindingNavigatorAddNewItem_Click")
        Resume Exit_sub
    End Sub

    Private Sub TextBox新_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox新.KeyPress
        On Error GoTo ErrorHandler
        Dim keyVal As Int16 = Asc(e.KeyChar)  '得到的是Unicode码，只有回车的Unicode码是13
        If keyVal = 13 Then      '回车
            e.Handled = True  '避免敲Enter时发生响铃的意外系统错误
            ' Focus goes on to the confirmation box.
            TextBox确认.Focus()
        End If
Exit_sub:
        Exit Sub
ErrorHandler:
        Dim errDesp  As String = Err.Description & vbCrLf & "行号：" & Erl
        Call WriteErr(errDesp, "Form更改密码：BindingNavigatorAddNewItem_Click")
        Resume Exit_sub
    End Sub

    Private Sub TextBox确认_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox确认.KeyPress
        On Error GoTo ErrorHandler
        Dim keyVal As Int16 = Asc(e.KeyChar)  '得到的是Unicode码，只有回车的Unicode码是13
        If keyVal = 13 Then      '回车
            e.Handled = True  '避免敲Enter时发生响铃的意外系统错误
            ' Focus lands on the button, so another Enter presses it.
            Button更改.Focus()
        End If
Exit_sub:
        Exit Sub
ErrorHandler:
        Dim errDesp  As String = Err.Description & vbCrLf & "行号：" & Erl
        Call WriteErr(errDesp, "Form更改密码：BindingNavigatorAddNewItem_Click")
        Resume Exit_sub
    End Sub

End Class
