' Test helper: answers the modal dialogs (MsgBox, InputBox, the program's ShowDialog forms) that a job
' opens, and keeps what each one said.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class 对话框应答
    Implements IDisposable

    ''' <summary>The message of each MsgBox, or the caption of any other dialog, in order.</summary>
    Public ReadOnly 消息 As New List(Of String)
    Private ReadOnly m应答 As Func(Of Form, DialogResult)
    Private WithEvents m定时 As New Timer With {.Interval = 50}

    ''' <summary>
    ''' 应答 may fill in the dialog's controls and returns its DialogResult; without it every dialog gets OK.
    ''' </summary>
    Public Sub New(Optional ByVal 应答 As Func(Of Form, DialogResult) = Nothing)
        m应答 = If(应答, Function(f) DialogResult.OK)
        m定时.Start()
    End Sub

    ''' <summary>
    ''' A dialog is asked once Mono has raised its Shown, as a user sees it then (the preview of Frm_针灸处方 hooks its
    ''' printer button there), and not once it is closed: Mono clears that flag inside the DialogResult setter. Nor is
    ''' it asked while an action that 排队 queued for it has not run to its end. A busy machine may tick several times
    ''' before either comes to pass, and Mono may list a dialog after the message box it opened.
    ''' </summary>
    Private Shared ReadOnly m已显示 As Reflection.FieldInfo = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    Private Shared ReadOnly m排队 As New HashSet(Of Form)

    Private Sub m定时_Tick(sender As Object, e As EventArgs) Handles m定时.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse() ' the newest dialog is the one on top
            If f.Modal AndAlso f.Visible AndAlso CBool(m已显示.GetValue(f)) AndAlso Not m排队.Contains(f) Then
                Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                消息.Add(If(fld Is Nothing, f.Text, CStr(fld.GetValue(f))))
                f.DialogResult = m应答(f)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs 动作 on the dialog f (an answer's click) through BeginInvoke, so that the dialogs it opens are answered
    ''' too; f is not asked again until it has run.
    ''' </summary>
    Public Shared Sub 排队(ByVal f As Form, ByVal 动作 As Action)
        m排队.Add(f)
        f.BeginInvoke(Sub()
                          Try
                              动作()
                          Finally
                              m排队.Remove(f)
                          End Try
                      End Sub)
    End Sub

    ''' <summary>
    ''' Clicks the printer button of the preview dialog f, the first of its ToolBar under Mono, through 排队, once the
    ''' preview is drawn as a user sees it, and says whether it did. Mono draws it at its first paint, and a print
    ''' begun before that is drawn into the preview in its stead, to reach the printer only with the next print.
    ''' </summary>
    Public Shared Function 预览打印按钮(ByVal f As Form) As Boolean
        Dim ctl As PrintPreviewControl = CType(f, PrintPreviewDialog).PrintPreviewControl
        If GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ctl) Is Nothing Then Return False
        Dim tb As ToolBar = f.Controls.OfType(Of ToolBar)().First()
        排队(f, Sub() GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tb, {New ToolBarButtonClickEventArgs(tb.Buttons(0))}))
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m定时.Stop()
    End Sub
End Class
