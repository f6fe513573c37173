' Manages card types for the current restaurant. A single description box drives inserts into and
' deletes from the tp_cartao table, keyed by vCod_Empresa. Buttons and function keys (F2 save, F3
' delete, F4 search, F5 clear, Esc close) call the same routines, so both paths behave the same.
' Each database routine opens WConexao, runs one parameterized command through WComando, closes
' the connection in Finally, then clears the field.
Imports MySql.Data.MySqlClient
Public Class frm_cad_tipo_cartao
    Private Sub frm_cad_tipo_cartao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_cad_tipo_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            'CHAMAR ROTINA DE SALVAR
            Rotina_Salvar_Tipos_Cartao()
        ElseIf e.KeyCode = Keys.F3 Then
            'CHAMAR ROTINA DE EXCLUSAO
            Rotina_Excluir_Tipos_Cartao()
        ElseIf e.KeyCode = Keys.F4 Then
            'CHAMAR ROTINA DE PESQUISA
            frm_pesq_tp_cartao.MdiParent = frm_menu
            frm_pesq_tp_cartao.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            'CHAMAR ROTINA DE LIMPAR
            Limpar_Tipos_Cartao()
        ElseIf e.KeyCode = Keys.Escape Then
            'CHAMAR ROTINA DE SAIR DA TELA
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Excluir_Tipos_Cartao()
        ' An empty description makes delete a silent no-op, unlike save, which reports an error.
        If txt_descricao.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão")
            Select Case vPergunta
                ' Declining still clears the field, so the description must be retyped to try
                ' again.
                Case vbNo
                    Limpar_Tipos_Cartao()
                    Exit Sub
                Case Else
                    WConexao.Open()
                    Try
                        ' Rows are matched by restaurant and exact description, so every row with
                        ' this description for this restaurant is removed together.
                        Dim sql As String = "delete from tp_cartao where id_restaurante = @id_restaurante and descricao_tp_cartao = @descricao"
                        WComando = New MySqlCommand(sql, WConexao)
                        WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
                        WComando.Parameters.AddWithValue("@descricao", txt_descricao.Text)
                        WComando.ExecuteNonQuery()
                    Finally
                        ' Finally closes the connection even when the command throws; the
                        ' exception then propagates and the field is not cleared.
                        WConexao.Close()
                    End Try
                    Limpar_Tipos_Cartao()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clearing returns focus to the description so the next entry can be typed at once.
    ''' </summary>
    Private Sub Limpar_Tipos_Cartao()
        txt_descricao.Text = ""
        txt_descricao.Focus()
    End Sub

    Private Sub txt_descricao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_descricao.KeyPress
        ' Enter is marked handled and replaced with a Tab keystroke so it moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Rotina_Salvar_Tipos_Cartao()
        If txt_descricao.Text <> "" Then
            ' No duplicate check is made here, so the same description can be inserted again
            ' unless the database refuses it.
            sql = "insert into tp_cartao (id_restaurante,descricao_tp_cartao) values (@id_restaurante,@descricao)"
            WConexao.Open()
            Try
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
                WComando.Parameters.AddWithValue("@descricao", txt_descricao.Text)
                WComando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try
            Call Limpar_Tipos_Cartao()
        Else
            MsgBox("Informe uma descrição do cartão.", vbCritical, "Erro.")
            txt_descricao.Focus()
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Limpar_Tipos_Cartao()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Tipos_Cartao()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Tipos_Cartao()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Same path as F4: the default instance of frm_pesq_tp_cartao becomes an MDI child of
        ' frm_menu, so repeated use shows that same instance.
        frm_pesq_tp_cartao.MdiParent = frm_menu
        frm_pesq_tp_cartao.Show()
    End Sub
End Class
