''' <summary>
''' Lists the .bmp files found in a 解剖图片 folder under the current directory and shows the chosen one
''' in a picture box. The user can pick a file, step forward or back through the list with
''' wraparound, or toggle between stretched and original display. mBack_ListIndex is the shared
''' cursor that the list handler and both step buttons read and update. Load disables the MDI menu
''' item and registers the caption, and FormClosed re-enables the item and removes the caption.
''' Control sizes and positions are fixed design values multiplied by gscreen注册Width/Height.
''' </summary>
Public Class Frm解剖图片
    Private mStr_path As String '图片目录
    ''' <summary>
    ''' Index into Lst文件名 of the image being shown; the step buttons move it and the list handler
    ''' sets it from the selection.
    ''' </summary>
    Private mBack_ListIndex As Integer '反馈Listindex属性值
    ''' <summary>
    ''' Click counter for the display-mode button; only its parity matters, odd for stretched and
    ''' even for original.
    ''' </summary>
    Private mint图片模式 As Integer
    Private Sub Frm解剖图片_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo errHand
        ' Adds a separator only when CurDir lacks one, so the folder name is never joined with a
        ' doubled backslash.
        If Microsoft.VisualBasic.Strings.Right(CurDir(), 1) <> "\" Then '将路径规范化
            mStr_path = CurDir() & "\" & "解剖图片" & "\" '存放路径
        Else
            mStr_path = CurDir() & "" & "解剖图片" & "\" '存放路径
        End If
        mStr_path = mStr_path.Replace("\", IO.Path.DirectorySeparatorChar) 'Image.FromFile 不认反斜杠路径（Mono）
        Dim mStr_Pic_name As String
        If My.Computer.FileSystem.DirectoryExists(mStr_path) Then
            ' Only file names go into the list, so every later load rebuilds the full path by
            ' prefixing mStr_path.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(mStr_path, _
            FileIO.SearchOption.SearchTopLevelOnly, "*.bmp")
                Dim fileInfo2 As New System.IO.FileInfo(foundFile)
                Lst文件名.Items.Add(fileInfo2.Name)
            Next
        End If
        mBack_ListIndex = 0
        ' With no folder or no .bmp files, nothing is selected or shown and only the hint text is
        ' set.
        If Lst文件名.Items.Count > 0 Then
            mStr_Pic_name = Lst文件名.Items(mBack_ListIndex).ToString
            Lst文件名.SelectedIndex = mBack_ListIndex
            PictureBoxt_图片.Image = System.Drawing.Image.FromFile(mStr_path & mStr_Pic_name)
        End If
        Lbl文件名.Text = "自定义增加图片按<.bmp>格式复制到如下文件夹下，窗体重启即可显示。" & vbCrLf & mStr_path
        MDI_针灸.解剖图片ToolStripMenuItem.Enabled = False   '禁止再次加载
        Call ColMDICaptionAdd(("解剖图片"))
        With Me.PictureBoxt_图片
            ' Each design value is scaled by the screen factors, e.g. the picture box is 674 ×
            ' gscreen注册Height high.
            .Height = gscreen注册Height * 674
            .Width = gscreen注册Width * 1113
        End With
        With Me.Lst文件名
            .Left = gscreen注册Width * 1121
            .Top = gscreen注册Height * 1
            .Height = gscreen注册Height * 514
            .Width = gscreen注册Width * 151
        End With
        With Me.Lbl文件名
            .Left = gscreen注册Width * 46
            .Top = gscreen注册Height * 678
        End With
        With Me.Lbl图片模式
            .Left = gscreen注册Width * 1167
            .Top = gscreen注册Height * 676
        End With
        With Me.But上一幅
            .Left = gscreen注册Width * 1149
            .Top = gscreen注册Height * 548
            .Height = gscreen注册Height * 23
            .Width = gscreen注册Width * 93
        End With
        With Me.But下一幅
            .Left = gscreen注册Width * 1149
            .Top = gscreen注册Height * 595
            .Height = gscreen注册Height * 23
            .Width = gscreen注册Width * 93
        End With
        With Me.But图片模式
            .Left = gscreen注册Width * 1149
            .Top = gscreen注册Height * 640
            .Height = gscreen注册Height * 23
            .Width = gscreen注册Width * 94
        End With
exitHand:
        Exit Sub
errHand:
        Call WriteErr(Err.Description, "解剖图片：Frm解剖图片_Load")
        Resume exitHand
    End Sub

    Private Sub Lst文件名_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lst文件名.SelectedIndexChanged
        On Error GoTo errHand
        ' The current image is captured first and disposed only after the new one is assigned, so
        ' the box never holds a disposed image and the old file is released.
        Dim oldImage As System.Drawing.Image = PictureBoxt_图片.Image
        PictureBoxt_图片.Image = System.Drawing.Image.FromFile(mStr_path & Lst文件名.SelectedItem.ToString)
        If oldImage IsNot Nothing Then oldImage.Dispose()
        mBack_ListIndex = Lst文件名.SelectedIndex '记录当前文件号
        Lbl文件名.Text = vbCrLf & Lst文件名.Items(mBack_ListIndex).ToString
exitHand:
        Exit Sub
errHand:
        Call WriteErr(Err.Description, "解剖图片：Lst文件名_SelectedIndexChanged")
        Resume exitHand
    End Sub

    Private Sub But图片模式_Click(sender As Object, e As EventArgs) Handles But图片模式.Click
        On Error GoTo errHand
        ' With mint图片模式 starting at 0, clicks 1 and 3 stretch the image while clicks 2 and 4
        ' restore original size.
        mint图片模式 += 1
        With Lbl图片模式
            ' The label is moved only on the first click, since the counter never goes back to 1.
            If mint图片模式 = 1 Then .Left = 1183 * gscreen注册Width
            If mint图片模式 Mod 2 = 1 Then
                PictureBoxt_图片.SizeMode = PictureBoxSizeMode.StretchImage
                .Text = "拉伸"
            Else
                PictureBoxt_图片.SizeMode = PictureBoxSizeMode.Normal
                .Text = "原始"
            End If
        End With
exitHand:
        Exit Sub
errHand:
        Call WriteErr(Err.Description, "解剖图片：But图片模式_Click")
        Resume exitHand
    End Sub

    Private Sub But下一幅_Click(sender As Object, e As EventArgs) Handles But下一幅.Click
        On Error GoTo errHand
        Dim oldImage As System.Drawing.Image = PictureBoxt_图片.Image
        mBack_ListIndex += 1
        ' Wraps past the end, e.g. with 5 files index 4 becomes 5, which exceeds 4, so it resets
        ' to 0; with an empty list Items(0) raises an error that WriteErr logs.
        If mBack_ListIndex > Lst文件名.Items.Count - 1 Then
            mBack_ListIndex = 0
            PictureBoxt_图片.Image = System.Drawing.Image.FromFile(mStr_path & Lst文件名.Items(mBack_ListIndex).ToString)
        Else
            PictureBoxt_图片.Image = System.Drawing.Image.FromFile(mStr_path & Lst文件名.Items(mBack_ListIndex).ToString)
        End If
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Lbl文件名.Text = vbCrLf & Lst文件名.Items(mBack_ListIndex).ToString
        ' Keeps the list highlight in step with the shown image; setting SelectedIndex also raises
        ' the list's change handler.
        Lst文件名.SelectedIndex = mBack_ListIndex
exitHand:
        Exit Sub
errHand:
        Call WriteErr(Err.Description, "解剖图片：But下一幅_Click")
        Resume exitHand
    End Sub

    Private Sub But上一幅_Click(sender As Object, e As EventArgs) Handles But上一幅.Click
        On Error GoTo errHand
        Dim oldImage As System.Drawing.Image = PictureBoxt_图片.Image
        mBack_ListIndex -= 1
        ' Wraps before the start, e.g. with 5 files index 0 becomes -1 and is reset to 4.
        If mBack_ListIndex < 0 Then
            mBack_ListIndex = Lst文件名.Items.Count - 1
            PictureBoxt_图片.Image = System.Drawing.Image.FromFile(mStr_path & Lst文件名.Items(mBack_ListIndex).ToString)
        Else
            PictureBoxt_图片.Image = System.Drawing.Image.FromFile(mStr_path & Lst文件名.Items(mBack_ListIndex).ToString)
        End If
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Lbl文件名.Text = vbCrLf & Lst文件名.Items(mBack_ListIndex).ToString
        Lst文件名.SelectedIndex = mBack_ListIndex
exitHand:
        Exit Sub
errHand:
        Call WriteErr(Err.Description, "解剖图片：But上一幅_Click")
        Resume exitHand
    End Sub

    Private Sub Frm解剖图片_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo errHand
        ' Undoes the menu lock set in Load so the form can be opened again.
        MDI_针灸.解剖图片ToolStripMenuItem.Enabled = True
        Call ColMDICaptionRemove(("解剖图片"))
exitHand:
        Exit Sub
errHand:
        Call WriteErr(Err.Description, "解剖图片：Frm解剖图片_FormClosed")
        Resume exitHand
    End Sub
End Class
