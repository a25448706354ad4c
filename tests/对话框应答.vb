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

    Private Sub m定时_Tick(sender As Object, e As EventArgs) Handles m定时.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse() ' the newest dialog is the one on top
            If f.Modal AndAlso f.Visible Then
                Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                消息.Add(If(fld Is Nothing, f.Text, CStr(fld.GetValue(f))))
                f.DialogResult = m应答(f)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicks the printer button of the preview dialog f, the first of its ToolBar under Mono, through BeginInvoke
    ''' so that the dialogs of the print are answered too.
    ''' </summary>
    Public Shared Sub 预览打印按钮(ByVal f As Form)
        Dim tb As ToolBar = f.Controls.OfType(Of ToolBar)().First()
        f.BeginInvoke(Sub() GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tb, {New ToolBarButtonClickEventArgs(tb.Buttons(0))}))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m定时.Stop()
    End Sub
End Class
