''' <summary>
''' Chooses whether products or add-ons are paused; the chosen screen gets the restaurant code
''' from frm_abertura.
''' </summary>
Public Class frm_quem_pausar

    Private Sub frm_quem_pausar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_produtos_Click(sender As Object, e As EventArgs) Handles bt_produtos.Click
        pausar_produto.lbl_cod_empresa.Text = frm_abertura.lbl_cod_empresa.Text
        pausar_produto.Show()
        Me.Close()
    End Sub

    Private Sub bt_adicionais_Click(sender As Object, e As EventArgs) Handles bt_adicionais.Click
        frm_pausar_adicionais.lbl_cod_empresa.Text = frm_abertura.lbl_cod_empresa.Text
        frm_pausar_adicionais.Show()
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
