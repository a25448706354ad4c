''' <summary>
''' A form that lists saved case and prescription files from a temp folder and loads one into shared
''' global structures. Load picks the folder and fills the list. The name box filters that list, and
''' the delete buttons remove files from it. The import button reads the selected file into either
''' the new or the old record layout before closing the form. The folder chosen at load is kept in
''' mStr_path and used by every later handler. Load and FormClosed make a matching pair of caption
''' add and remove calls under the same key.
''' </summary>
Public Class Frm_导入
    ''' <summary>
    ''' The folder that every handler reads from and deletes in. It is set only during Load.
    ''' </summary>
    Private mStr_path As String
    Private Sub Frm_导入_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHand
        mStr_path = CurDir() + "\temp"
        Dim path As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
        Lst_文件.Items.Clear()
        ' If the gerenzhiliao setting returns 1, or Dir finds something at the current-directory
        ' temp path, the folder under My Documents is used instead. If that folder does not exist,
        ' the list stays empty and mStr_path keeps the current-directory path.
        If ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 Or Dir(mStr_path, vbHidden) <> "" Or (ShowPrintControl__getsetting("gerenzhiliao", "0") = 1 And Dir(mStr_path, vbHidden) <> "") Then
            If My.Computer.FileSystem.DirectoryExists(path & "\针灸系统\temp") Then
                mStr_path = path & "\针灸系统\temp"
                For Each foundfile As String In My.Computer.FileSystem.GetFiles(mStr_path)
                    Lst_文件.Items.Add(My.Computer.FileSystem.GetName(foundfile))
                Next foundfile
            End If
        Else
            If My.Computer.FileSystem.DirectoryExists(mStr_path) Then
                For Each foundfile As String In My.Computer.FileSystem.GetFiles(mStr_path)
                    Lst_文件.Items.Add(My.Computer.FileSystem.GetName(foundfile))
                Next foundfile
            End If
        End If
        ' The first file is preselected so that import can run straight away without a click.
        If Lst_文件.Items.Count > 0 Then
            Lst_文件.SelectedIndex = 0
        End If
        ' The label shows the folder that was finally chosen, after the switch above.
        Lbl文件夹.Text = mStr_path
        Call ColMDICaptionAdd("导入")
        Exit Sub
ErrHand:
        Call WriteErr(Err.Description, "导入：Frm_导入_Load")
    End Sub
    '导入病历
    Private Sub Btn导入病历_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn导入病历.Click
        On Error GoTo ErrHand
        Dim mStr_name As String = ""
        If Lst_文件.SelectedItem IsNot Nothing Then
            mStr_name = Lst_文件.SelectedItem.ToString
        End If
        If mStr_name <> "" Then
            Dim str_jiansuo As String = ""
            Dim bln_新版本 As String = ""
            ' This pass reads the whole file as lines and keeps only the last one in str_jiansuo.
            FileOpen(2, mStr_path & "\" & Lst_文件.SelectedItem.ToString, OpenMode.Input)
            While Not EOF(2)
                str_jiansuo = LineInput(2)
            End While
            FileClose(2)
            ' This second pass reads the same file as comma-delimited fields and keeps only the
            ' last field in bln_新版本.
            FileOpen(1, mStr_path & "\" & Lst_文件.SelectedItem.ToString, OpenMode.Input)
            While Not EOF(1)
                Input(1, bln_新版本)
            End While
            FileClose(1)
            ' Characters 2 to 5 of the last line are tested. For example, a last line starting
            ' with "True" in quotes gives Left 5 as the quote plus True, and Right 4 as True.
            ' Either test passing selects the new record layout.
            If (Strings.Right(Strings.Left(str_jiansuo, 5), 4) = "True") Or bln_新版本 = "True" Then
                FileOpen(1, mStr_path & "\" & Lst_文件.SelectedItem.ToString, OpenMode.Binary)
                ' In binary mode, position 1 is the first byte, so the whole structure is read
                ' from the start of the file.
                FileGet(1, g_Structure_病历处方, 1)
                FileClose(1)
                ' This flag records which of the two global structures was just filled.
                g_Structure_bln病历处方_新 = True
                Refresh_针灸处方窗体()
                G_Structure_病历处方_导入()
                Me.Close()
            Else
                FileOpen(1, mStr_path & "\" & Lst_文件.SelectedItem.ToString, OpenMode.Binary)
                FileGet(1, g_Structure_病历处方_旧, 1)
                FileClose(1)
                g_Structure_bln病历处方_新 = False
                Refresh_针灸处方窗体()
                G_Structure_病历处方_导入()
                Me.Close()
            End If
        Else
            MsgBox("请选择左边文件！", MsgBoxStyle.OkOnly, "提示")
        End If
        Exit Sub
ErrHand:
        ' Both file numbers are closed because the error may occur while either one is open.
        FileClose(1, 2)
        Call WriteErr(Err.Description & vbNewLine & "可能是由于旧版本写入文件缺少<辩证>引起，将尝试使用旧版本重新加载。", "导入：Btn导入病历")
    End Sub
    '单个删除
    Private Sub Btn单个删除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_单个删除.Click
        On Error GoTo ErrHand
        Dim mStr_name As String
        If Lst_文件.SelectedIndex > -1 Then
            mStr_name = Lst_文件.SelectedItem.ToString
            If mStr_name <> "" Then
                If MsgBox("确定需要删除吗？", MsgBoxStyle.OkCancel, "删除") = MsgBoxResult.Ok Then
                    My.Computer.FileSystem.DeleteFile(mStr_path & "\" & mStr_name)
                    ' Remove takes out the first list item equal to the name, so the list matches
                    ' the deleted file.
                    Lst_文件.Items.Remove(mStr_name)
                End If
            End If
        Else
            MsgBox("请选择需要删除的文件。", MsgBoxStyle.OkOnly, "删除文件")
        End If
        Exit Sub
ErrHand:
        Call WriteErr(Err.Description, "导入：Btn单个删除_Click")
    End Sub
    '取消
    Private Sub Btn取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn取消.Click
        On Error GoTo ErrHand
        Me.Close()
        Exit Sub
ErrHand:
        Call WriteErr(Err.Description, "导入：Btn取消_Click")
    End Sub
    '批量删除
    Private Sub Btn_批量删除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_批量删除.Click
        On Error GoTo ErrHand
        Dim str_天数 As String = InputBox("请您输入需要删除多少天以前的临时病历处方" & vbCrLf & "如输入' 21 '，即删除21天前所有临时病历处方文件。", "输入删除时间", "21")
        If IsNumeric(str_天数) Then
            For Each foundfile As String In My.Computer.FileSystem.GetFiles(mStr_path & "\")
                ' A file is deleted when today is on or after its creation date plus the entered
                ' number of days. With 21, a file created on the 1st goes on the 22nd or later.
                ' With 0, every file created today or earlier goes. CInt rounds a fractional
                ' entry.
                If Today >= DateAdd(DateInterval.Day, CInt(str_天数), System.IO.File.GetCreationTime(foundfile).Date) Then
                    My.Computer.FileSystem.DeleteFile(foundfile)
                    ' Only files in mStr_path are scanned, so the list and the folder stay in
                    ' step.
                    Lst_文件.Items.Remove(My.Computer.FileSystem.GetName(foundfile))
                End If
            Next foundfile
        End If
        Exit Sub
ErrHand:
        Call WriteErr(Err.Description, "导入：Btn_批量删除_Click")
    End Sub
    '按姓名检索
    Private Sub Txt_姓名_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_姓名.TextChanged
        On Error GoTo ErrHand
        If Txt_姓名.Text <> "" Then
            Lst_文件.Items.Clear()
            If My.Computer.FileSystem.DirectoryExists(mStr_path) Then
                For Each foundfile As String In My.Computer.FileSystem.GetFiles(mStr_path)
                    ' The filter keeps any file name that contains the typed text anywhere.
                    If InStr(1, My.Computer.FileSystem.GetName(foundfile), Txt_姓名.Text) > 0 Then
                        Lst_文件.Items.Add(My.Computer.FileSystem.GetName(foundfile))
                    End If
                Next foundfile
            End If
        Else
            ' Clearing the box restores the full listing of the same folder.
            Lst_文件.Items.Clear()
            If My.Computer.FileSystem.DirectoryExists(mStr_path) Then
                For Each foundfile As String In My.Computer.FileSystem.GetFiles(mStr_path)
                    Lst_文件.Items.Add(My.Computer.FileSystem.GetName(foundfile))
                Next foundfile
            End If
        End If
        If Lst_文件.Items.Count > 0 Then
            Lst_文件.SelectedIndex = 0
        End If
        Exit Sub
ErrHand:
        Call WriteErr(Err.Description, "导入：姓名_Txt_TextChanged")
    End Sub

    Private Sub Frm_导入_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo ErrHand
        ' This removes the caption entry that Load added.
        Call ColMDICaptionRemove("导入")
        Exit Sub
ErrHand:
        Call WriteErr(Err.Description, "导入：Frm_导入_FormClosed")
    End Sub
End Class
