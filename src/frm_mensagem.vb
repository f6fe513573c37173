''' <summary>
''' Closes the message window when its single button is clicked.
''' </summary>
Public Class frm_mensagem
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
