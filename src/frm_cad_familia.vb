Imports MySql.Data.MySqlClient
''' <summary>
''' Edits the product families of the current restaurant. A numeric code placed in txt_id_familia,
''' whether typed or written by frm_pesq_familia, loads that family's description and app flag. The
''' save, delete and clear routines then act on what the form shows. Every statement also matches
''' id_restaurante = vCod_Empresa, so rows of other restaurants are never read or changed. The flag
''' is kept in aparecer_app as "S" or "N" and mapped to and from chk_aparecer_app. Each routine
''' opens WConexao and closes it in a Finally.
''' </summary>
Public Class frm_cad_familia

    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts fire whichever control has focus.
    ''' </summary>
    Private Sub frm_cad_familia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F2 saves, F3 deletes, F4 opens the search, F5 clears and Esc closes, each through the
        ' same routine its button calls.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar_Familia()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir_Familia()
        ElseIf e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar_Familia()
        ElseIf e.KeyCode = Keys.F5 Then
            Limpar_Familia()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' frm_pesq_familia writes the picked code here; a numeric code loads that family of this
    ''' restaurant for editing. An empty code (after clearing) loads nothing.
    ''' </summary>
    Private Sub txt_id_familia_TextChanged(sender As Object, e As EventArgs) Handles txt_id_familia.TextChanged
        If IsNumeric(txt_id_familia.Text) Then
            Carregar_Familia()
        End If
    End Sub

    Private Sub Carregar_Familia()
        Dim achou As Boolean = False
        WConexao.Open()
        Try
            sql = "select descricao_familia, aparecer_app from familia where id_familia = @id_familia and id_restaurante = @id_restaurante"
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@id_familia", txt_id_familia.Text)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim dr As MySqlDataReader = WComando.ExecuteReader()
            If dr.Read() Then
                achou = True
                txt_descricao.Text = dr("descricao_familia").ToString()
                ' Only "S" ticks the box; "N", any other text and NULL (which ToString turns into
                ' "") leave it unticked.
                chk_aparecer_app.Checked = (dr("aparecer_app").ToString() = "S")
            End If
            dr.Close()
        Finally
            WConexao.Close()
        End Try
        ' A code that is not a family of this restaurant is dropped, so saving cannot touch it.
        If Not achou Then
            ' Clearing the code fires TextChanged again, but an empty text is not numeric, so
            ' nothing is loaded a second time.
            Limpar_Familia()
        End If
    End Sub

    Private Sub Rotina_Salvar_Familia()
        If Trim(txt_descricao.Text) = "" Then
            MsgBox("Informe uma descrição da família.", vbCritical, "Erro.")
            txt_descricao.Focus()
            Exit Sub
        End If

        ' No code shown means a new family; otherwise the family shown is updated.
        If txt_id_familia.Text = "" Then
            sql = "insert into familia (descricao_familia, aparecer_app, id_restaurante) values (@descricao, @aparecer_app, @id_restaurante)"
        Else
            sql = "update familia set descricao_familia = @descricao, aparecer_app = @aparecer_app where id_familia = @id_familia and id_restaurante = @id_restaurante"
        End If
        WConexao.Open()
        Try
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@descricao", Trim(txt_descricao.Text))
            ' A ticked box is stored as "S" and an unticked one as "N", the same letters
            ' Carregar_Familia reads back.
            WComando.Parameters.AddWithValue("@aparecer_app", IIf(chk_aparecer_app.Checked, "S", "N"))
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            ' @id_familia is added for both statements; the insert text does not refer to it.
            WComando.Parameters.AddWithValue("@id_familia", txt_id_familia.Text)
            WComando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try
        ' With the code emptied, the next save inserts unless a family is loaded again first.
        Limpar_Familia()
    End Sub

    Private Sub Rotina_Excluir_Familia()
        ' Nothing shown, nothing to delete.
        If txt_id_familia.Text = "" Then Exit Sub

        ' The delete matches both the family code and the restaurant, so only a family of this
        ' restaurant can be removed.
        If MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão") = vbYes Then
            WConexao.Open()
            Try
                sql = "delete from familia where id_familia = @id_familia and id_restaurante = @id_restaurante"
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@id_familia", txt_id_familia.Text)
                WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
                WComando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try
            Limpar_Familia()
        End If
    End Sub

    Private Sub Rotina_Pesquisar_Familia()
        frm_pesq_familia.MdiParent = frm_menu
        ' Show does not wait: the search form stays open beside this one inside frm_menu, and its
        ' choice arrives later through txt_id_familia.
        frm_pesq_familia.Show()
    End Sub

    Private Sub Limpar_Familia()
        txt_id_familia.Text = ""
        txt_descricao.Text = ""
        ' A new family starts ticked to appear in the app; loading a family replaces the tick with
        ' its aparecer_app value.
        chk_aparecer_app.Checked = True
        txt_descricao.Focus()
    End Sub

    Private Sub txt_descricao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_descricao.KeyPress
        ' Enter moves on as Tab would.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            ' Handled keeps the Enter out of the box, and the posted Tab moves focus on in tab
            ' order.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Familia()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Familia()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar_Familia()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Limpar_Familia()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
