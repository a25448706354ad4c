' Collects a satisfaction rating and a suggestion, then emails them through an SMTP server
' together with a usage count and the contents of two error-log files. The send handler derives
' the count from a stored setting and reads the logs from the working directory and the Documents
' folder. It builds the account credential from an ID file, or from a built-in fallback. The
' outcome is reported in a message box before the form closes.
Imports System.Net.Mail

Public Class Frm邮件
    Private Sub Btn发送_Click(sender As Object, e As EventArgs) Handles Btn发送.Click

        Dim message As MailMessage = New MailMessage
        Dim strERRFileName, strID, strSC As String
        Dim intSC As Integer

        Dim strDes As String = ""
        Dim strErrText1 As String = ""
        Dim strErrText2 As String = ""
        Dim strDef As String = "" '默认记录
        Dim strTest As String = ""    '文档记录

        ' The reversed setting loses its last two characters, so stored "0034499" gives "99443",
        ' and (99443-34430)\17 = 3824.
        strSC = ZCIDNameShuJiuKu_getSetting("c", "3444723")
        If Len(strSC) >= 2 Then strSC = Microsoft.VisualBasic.Left(StrReverse(strSC), Len(strSC) - 2)
        ' An empty setting leaves intSC at 0, which goes negative below and is clamped to 0.
        If strSC <> "" Then intSC = Int(strSC)
        intSC = (intSC - 34430) \ 17
        If intSC < 0 Then intSC = 0
        ' If no option is checked, the rating stays empty.
        If Rdb满意.Checked = True Then
            strDes = "满意"
        ElseIf rdb一般.Checked = True Then
            strDes = "一般"
        ElseIf Rdb不满意.Checked = True Then
            strDes = "不满意"
        End If


        message.From = New MailAddress("feedback_sender@mail.example")
        message.To.Add("feedback_inbox@mail.example")
        message.Subject = gstrYiYanName & "    时区：" & gstrShiQuName

        strERRFileName = CurDir() + "\ErrText.Txt"
        Dim strErrTemp As String
        Dim intfile As Short
        intfile = 0
        If My.Computer.FileSystem.FileExists(strERRFileName) Then
            ' Input reads one delimited field per call, so commas split a line into several
            ' entries. File number 1 is reused and is closed before the next file opens.
            FileOpen(1, strERRFileName, OpenMode.Input)
            While Not EOF(1)
                intfile = intfile + 1
                Input(1, strErrText1)
                ' Each entry after the first two is indented by 15 spaces.
                If intfile > 2 Then '不要首两行
                    strErrTemp = Space(15) + strErrText1 + vbCrLf
                    strDef = strDef + strErrTemp
                End If
            End While
            FileClose(1)
        End If

        strERRFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\针灸系统\ErrText.Txt"
        intfile = 0
        If My.Computer.FileSystem.FileExists(strERRFileName) Then
            FileOpen(1, strERRFileName, OpenMode.Input)
            While Not EOF(1)
                intfile = intfile + 1
                Input(1, strErrText2)
                If intfile > 2 Then '不要首两行
                    strErrTemp = Space(15) + strErrText2 + vbCrLf
                    strTest = strTest + strErrTemp
                End If
            End While
            FileClose(1)
        End If


        ' Trim removes the first entry's indent and the last entry's trailing newline.
        message.Body = "    使用次数： " & intSC & vbCrLf & "    评估：" & strDes & vbCrLf & "    建议：" & tbx建议.Text & vbCrLf & "   默认记录：" + Trim(strDef) & "   文档记录：" + Trim(strTest)
        message.Priority = MailPriority.High


        Dim strIDTemp1, strIDTemp2, strPS, strIDfilename As String
        strIDfilename = CurDir() + "\ID.Txt"
        strIDTemp1 = ""
        strPS = ""
        If My.Computer.FileSystem.FileExists(strIDfilename) Then
            Try
                FileOpen(1, strIDfilename, OpenMode.Input)
                Input(1, strIDTemp1)
                FileClose(1)
            Catch ex As Exception
                FileClose(1)
            End Try

            ' Each number before an underscore becomes Chr((n-2)/3), so "197_" yields "A". Text
            ' after the last underscore is ignored.
            strIDTemp2 = strIDTemp1
            Do
                Dim intLoc As Integer
                intLoc = InStr(1, strIDTemp2, "_")
                If intLoc = 0 Then Exit Do
                strID = Microsoft.VisualBasic.Left(strIDTemp2, intLoc - 1)
                strPS = strPS + Chr((strID - 2) / 3)
                strIDTemp2 = Microsoft.VisualBasic.Right(strIDTemp2, Len(strIDTemp2) - intLoc)
            Loop
            ' An ID file whose first field is empty falls back to the built-in value.
            If strIDTemp1 = "" Then strPS = StrReverse("SMTP_PASSWORD_PLACEHOLDER")
        Else
            strPS = StrReverse("SMTP_PASSWORD_PLACEHOLDER")
        End If
        Dim client As SmtpClient = New SmtpClient("SMTP.163.com")
        ' strPS is reversed here, so the ID file must hold the characters in reverse order, while
        ' the fallback's double reversal gives the literal unchanged.
        client.Credentials = New System.Net.NetworkCredential("feedback_sender", StrReverse(strPS))
        Try
            ' Any send exception shows the failure box; both outcomes hide the form first.
            client.Send(message)
            Me.Visible = False
            MsgBox("谢谢对我们反馈和建议的参与。", vbInformation, "邮件发送成功！")
        Catch ex As Exception
            Me.Visible = False
            MsgBox("抱歉，由于某种原因，我们没有收到你的邮件。", vbCritical, "邮件发送失败！")
        End Try
        message.Dispose()
        client.Dispose()
        Me.Close()
    End Sub

    Private Sub Btn不发送_Click(sender As Object, e As EventArgs) Handles Btn不发送.Click
        Me.Close()
    End Sub
End Class
