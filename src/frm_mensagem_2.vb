''' <summary>
''' Message window where clicking the label asks the shell to open a download address, then closes
''' the form; the button only closes it.
''' </summary>
Public Class frm_mensagem_2

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        System.Diagnostics.Process.Start("http://www.updates.example/downloads/setupk.exe")
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
