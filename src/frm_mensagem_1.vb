''' <summary>
''' Message window whose only action is closing itself when its exit button is clicked.
''' </summary>
Public Class frm_mensagem_1

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
