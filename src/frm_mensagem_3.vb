Public Class frm_mensagem_3

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_mensagem_3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Copies the label text unparsed; the default instance of frm_abertura is created if none
        ' exists.
        lbl_cashback.Text = frm_abertura.lbl_casback_utilizado.Text
    End Sub
End Class
