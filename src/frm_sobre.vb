''' <summary>
''' Form whose Load handler is empty, so loading it runs nothing.
''' </summary>
Public Class frm_sobre
    Private Sub frm_sobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
