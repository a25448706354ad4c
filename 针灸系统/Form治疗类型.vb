''' <summary>
''' Lets the user choose a treatment type from the names in the 治疗类型 table and returns it through
''' the shared gstr治疗类型, which loading clears, OK sets and Cancel resets to empty. Each handler logs
''' any error with WriteErr and exits.
''' </summary>
Public Class Form治疗类型
    Private Sub Form治疗类型_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo ErrHand
        Dim ConnectEMR As New System.Data.OleDb.OleDbConnection(con_string)

        Dim oleCommand425 As New OleDb.OleDbCommand()
        oleCommand425.CommandText = "SELECT  名称 FROM 治疗类型"
        oleCommand425.Connection = ConnectEMR
        Dim da425 As New OleDb.OleDbDataAdapter
        da425.SelectCommand = oleCommand425

        Dim datatable As DataTable = New DataTable
        ' Fill opens and closes the connection itself, so no explicit Open is needed.
        da425.Fill(datatable)
        Dim rows As Int16
        rows = datatable.Rows.Count
        ComboBox名称.Items.Clear()
        Dim shr As Int16
        For shr = 0 To rows - 1
            Dim strtemp As String
            ' Null names are skipped, so the list can hold fewer items than there are rows.
            If Not IsDBNull(datatable.Rows(shr)("名称")) Then
                strtemp = CType(datatable.Rows(shr)("名称"), String)
                ComboBox名称.Items.Add(strtemp)
            End If
        Next
        ComboBox名称.Text = ""
        gstr治疗类型 = ""
ExitH:
        Exit Sub
ErrHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "Form治疗类型：Form治疗类型_Load")
        Resume ExitH
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        On Error GoTo ErrHand
        ' The text may be typed freely rather than picked, and stays empty if nothing was entered.
        gstr治疗类型 = ComboBox名称.Text
        Me.Close()
ExitH:
        Exit Sub
ErrHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "Form治疗类型：ButtonOK_Click")
        Resume ExitH
    End Sub

    Private Sub Button取消_Click(sender As Object, e As EventArgs) Handles Button取消.Click
        On Error GoTo ErrHand
        ' An empty value is how callers tell a cancelled choice.
        gstr治疗类型 = ""
        Me.Close()
ExitH:
        Exit Sub
ErrHand:
        WriteErr(Err.Description & vbCrLf & "行号：" & Err.Erl, "Form治疗类型：Button取消_Click")
        Resume ExitH
    End Sub
End Class
