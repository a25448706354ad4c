''' <summary>
''' Collects a save password into shared gstr保存口令, setting gbln保存口令 True only on OK, so code reading
''' them after closing can distinguish confirm from cancel.
''' </summary>
Public Class Frm病历资料保存口令

    Private Sub frm保存口令_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gstr保存口令 = ""
        TextBox口令.Text = ""
        ' Starting False means closing the window any way other than OK reads as cancel.
        gbln保存口令 = False
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        gstr保存口令 = TextBox口令.Text
        gbln保存口令 = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button取消.Click
        gbln保存口令 = False
        Me.Close()
    End Sub
End Class
