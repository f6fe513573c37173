Imports MySql.Data.MySqlClient
''' <summary>
''' Asks for the password of the restaurant in vCod_Empresa before the manager window opens.
''' </summary>
Public Class frm_senha

    Private Sub frm_senha_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub txt_senha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_senha.KeyPress
        ' Enter in the box confirms, the same as the ENTRAR button.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            Conferir_Senha()
        End If
    End Sub

    Private Sub bt_entrar_Click(sender As Object, e As EventArgs) Handles bt_entrar.Click
        Conferir_Senha()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Conferir_Senha()
        If txt_senha.Text = "" Then
            MsgBox("Informe a senha.", vbExclamation, "Senha")
            txt_senha.Focus()
            Exit Sub
        End If

        Dim senha As Object
        sql = "Select senha_restaurante from restaurante where id_restaurante = @id_restaurante"
        WConexao.Open()
        Try
            Dim comando As New MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            senha = comando.ExecuteScalar()
        Finally
            WConexao.Close()
        End Try

        ' No row for the restaurant, or a NULL password, counts as a wrong password.
        If senha IsNot Nothing AndAlso Not IsDBNull(senha) AndAlso senha.ToString() = txt_senha.Text Then
            frm_menu.Show()
            Me.Close()
        Else
            MsgBox("Senha incorreta.", vbCritical, "Senha")
            txt_senha.Text = ""
            txt_senha.Focus()
        End If
    End Sub
End Class
