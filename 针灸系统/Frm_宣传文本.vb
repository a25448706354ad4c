''' <summary>
''' Loads a promotional text file into a text box, lets the user edit it and writes it back on save.
''' The file's location depends on the setting "gerenzhiliao". When it is 1, the copy under My
''' Documents\针灸系统 is used, seeded from the working directory's file. Otherwise the
''' working-directory file is used, unless it is missing or not listed as a normal file. Save and
''' load share one format: the save writes the text with WriteLine as one quoted field, and the load
''' strips those quotes. Load registers the caption "宣传文本" through ColMDICaptionAdd, the Closed
''' handler removes it, and each handler's errors go to WriteErr.
''' </summary>
Public Class Frm_宣传文本
    Private Sub Frm_宣传文本_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandle
        Dim strUsr As String = ""
        ' The default source is the working directory; the branches below may redirect it to the
        ' documents folder.
        Dim strBring As String = CurDir() & "\宣传文本.Txt"
        Dim strAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Then
            strBring = strAppData & "\针灸系统\宣传文本.Txt"
            ' The documents copy is seeded from the working directory only when it isn't already
            ' found, so an existing edited copy is not overwritten here.
            If My.Computer.FileSystem.FileExists(strBring) = False Or Dir(strBring, FileAttribute.Hidden) = "" Then
                If My.Computer.FileSystem.DirectoryExists(strAppData & "\针灸系统") = False Then
                    My.Computer.FileSystem.CreateDirectory(strAppData & "\针灸系统")
                End If
                If My.Computer.FileSystem.FileExists(CurDir() & "\宣传文本.Txt") Or Dir(CurDir() & "\宣传文本.Txt", FileAttribute.Hidden) <> "" Then
                    My.Computer.FileSystem.CopyFile(
                CurDir() & "\宣传文本.Txt",
                strAppData & "\针灸系统\宣传文本.Txt", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                End If
            End If
        Else
            ' When the working-directory file isn't found, the documents folder is created and the
            ' documents copy becomes the source.
            If My.Computer.FileSystem.FileExists(strBring) = False Or Dir(strBring, FileAttribute.Hidden) = "" Or Dir(strBring, FileAttribute.ReadOnly) = "" Then
                If My.Computer.FileSystem.DirectoryExists(strAppData & "\针灸系统") = False Then
                    My.Computer.FileSystem.CreateDirectory(strAppData & "\针灸系统")
                End If
                If My.Computer.FileSystem.FileExists(CurDir() & "\宣传文本.Txt") Or Dir(CurDir() & "\宣传文本.Txt", FileAttribute.Hidden) <> "" Then
                    My.Computer.FileSystem.CopyFile(
                CurDir() & "\宣传文本.Txt",
                strAppData & "\针灸系统\宣传文本.Txt", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                End If
                strBring = strAppData & "\针灸系统\宣传文本.Txt"
            Else
                ' A file that Dir doesn't return under the Normal attribute, such as a hidden one,
                ' is also passed over in favour of the documents copy.
                If Dir(strBring, FileAttribute.Normal) = "" Then
                    strBring = strAppData & "\针灸系统\宣传文本.Txt"
                End If
            End If

        End If
        ' If the chosen location has no file, the text box is set to an empty string.
        If My.Computer.FileSystem.FileExists(strBring) Then
            ' WriteLine in the save handler stores the text as one quoted field, doubling each quote
            ' inside it. The whole file is read back without the outer quotes, as Input would stop at
            ' the first inner quote.
            strUsr = My.Computer.FileSystem.ReadAllText(strBring)
            ' Example: content "a""b" followed by CRLF gives InStrRev = 6, so Mid takes 4
            ' characters from position 2, giving a""b, and Replace turns that into a"b. A file
            ' with no quote gives a length of -2, so Mid raises an error, the handler logs it and
            ' the text box is left unfilled.
            strUsr = Replace(Mid(strUsr, 2, InStrRev(strUsr, """") - 2), """""", """")
        End If
        Txt宣传.Text = strUsr

        ' Paired with ColMDICaptionRemove in the Closed handler; the caption is added only if
        ' loading reached this point without error.
        ColMDICaptionAdd("宣传文本")
ErrHandleExit:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description, "宣传文本：Frm_宣传文本_Load")
        FileClose(1)
        Resume ErrHandleExit
    End Sub
    Private Sub But保存_Click(sender As Object, e As EventArgs) Handles But保存.Click
        On Error GoTo ErrHandle
        Dim strMyFile As String
        Dim strAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        ' When the working directory is a drive root such as C:\, CurDir already ends in a
        ' backslash, so none is added.
        If Microsoft.VisualBasic.Right(CurDir(), 1) <> "\" Then
            strMyFile = CurDir() & "\宣传文本.Txt"
        Else
            strMyFile = CurDir() & "宣传文本.Txt"
        End If
        ' In this mode every save targets the documents copy, whatever is in the working
        ' directory.
        If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Then
            If My.Computer.FileSystem.DirectoryExists(strAppData & "\针灸系统") = False Then
                My.Computer.FileSystem.CreateDirectory(strAppData & "\针灸系统")
            End If
            strMyFile = strAppData & "\针灸系统\宣传文本.Txt"

            If My.Computer.FileSystem.FileExists(strMyFile) Then
                ' Attributes are reset to Normal before Output mode recreates the file, so a
                ' hidden file does not block the write.
                If Dir(strMyFile, FileAttribute.Hidden) <> "" Then
                    SetAttr(strMyFile, FileAttribute.Normal)
                End If
                FileOpen(1, strMyFile, OpenMode.Output)
                WriteLine(1, Txt宣传.Text)
                FileClose(1)
                MsgBox("保存成功！", , "宣传文本保存")
                Me.Close()

            Else
                ' OK writes the current text to a new documents file. Cancel discards the edits
                ' and copies the working-directory file there instead. The form closes either way.
                If MsgBox("没有检测到<我的文档\针灸系统\宣传文本文件>存在。" & Chr(13) & Chr(10) & "单击<确定>将保存现有控件内容" & Chr(13) & Chr(10) & "单击<取消>将复制默认路径下的宣传文本文件到<我的文档\针灸系统>路径下", MsgBoxStyle.OkCancel, "保存") = MsgBoxResult.Ok Then
                    FileOpen(1, strMyFile, OpenMode.Output)
                    WriteLine(1, Txt宣传.Text)
                    FileClose(1)
                    MsgBox("保存成功！", , "宣传文本保存")
                    Me.Close()
                Else
                    If My.Computer.FileSystem.FileExists(CurDir() & "\宣传文本.Txt") Then
                        My.Computer.FileSystem.CopyFile(
                CurDir() & "\宣传文本.Txt",
                strAppData & "\针灸系统\宣传文本.Txt", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                        MsgBox("成功将默认路径下<宣传文本>文件复制到<我的文档\针灸系统>路径下！", , "复制成功")
                        Me.Close()
                    Else
                        MsgBox("复制文件失败！" & Chr(13) & Chr(10) & "没有找到：" & CurDir() & "\宣传文本.Txt", , "复制失败")
                        Me.Close()
                    End If
                End If

            End If
        Else
            ' The working-directory file is written only when Dir lists it as a normal file;
            ' otherwise the documents copy is used.
            If Dir(strMyFile, FileAttribute.Normal) = "" Then
                If My.Computer.FileSystem.DirectoryExists(strAppData & "\针灸系统") = False Then
                    My.Computer.FileSystem.CreateDirectory(strAppData & "\针灸系统")
                End If
                strMyFile = strAppData & "\针灸系统\宣传文本.Txt"
                If My.Computer.FileSystem.FileExists(strMyFile) Then
                    If Dir(strMyFile, FileAttribute.Hidden) <> "" Then
                        SetAttr(strMyFile, FileAttribute.Normal)
                    End If
                    FileOpen(1, strMyFile, OpenMode.Output)
                    WriteLine(1, Txt宣传.Text)
                    FileClose(1)
                    MsgBox("保存成功！", , "宣传文本保存")
                    Me.Close()
                Else
                    ' With no documents copy yet, a working-directory file that exists but wasn't
                    ' listed is copied across and the form stays open. The next save then finds
                    ' the copy and writes the text to it.
                    If My.Computer.FileSystem.FileExists(CurDir() & "\宣传文本.Txt") Then
                        My.Computer.FileSystem.CopyFile(
                CurDir() & "\宣传文本.Txt",
                strAppData & "\针灸系统\宣传文本.Txt", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                    Else
                        FileOpen(1, strMyFile, OpenMode.Output)
                        WriteLine(1, Txt宣传.Text)
                        FileClose(1)
                        MsgBox("保存成功！", , "宣传文本保存")
                        Me.Close()
                    End If
                End If
            Else
                ' SetAttr with Normal also clears a read-only flag, so Output mode can recreate
                ' the file.
                If Dir(strMyFile, FileAttribute.Hidden) <> "" Then
                    SetAttr(strMyFile, FileAttribute.Normal)
                End If
                FileOpen(1, strMyFile, OpenMode.Output)
                WriteLine(1, Txt宣传.Text)
                FileClose(1)
                MsgBox("保存成功！", , "宣传文本保存")
                Me.Close()

            End If
        End If

ErrHandleExit:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description, "宣传文本：But保存_Click")
        Resume ErrHandleExit
    End Sub

    Private Sub But取消_Click(sender As Object, e As EventArgs) Handles But取消.Click
        On Error GoTo ErrHandle
        ' Closing raises the Closed event, whose handler removes the caption registered on load.
        Me.Close()

ErrHandleExit:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description, "宣传文本：But取消_Click")
        Resume ErrHandleExit
    End Sub

    Private Sub Frm_宣传文本_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        On Error GoTo ErrHandle
        ' Undoes the ColMDICaptionAdd call made at the end of loading.
        ColMDICaptionRemove("宣传文本")
ErrHandleExit:
        Exit Sub
ErrHandle:
        WriteErr(Err.Description, "宣传文本：Frm_宣传文本_Closed")
        Resume ErrHandleExit
    End Sub
End Class
