Imports MySql.Data.MySqlClient
''' <summary>
''' Edits the option categories of the current restaurant, vCod_Empresa. A code placed in
''' txt_id_categoria, whether typed or written by the search form, is loaded through
''' Carregar_Categoria. The save, delete and clear routines then act on whatever code and
''' description the form shows. Every statement also matches id_restaurante, so rows of another
''' restaurant are never read, changed or deleted. Each routine opens WConexao itself and closes it
''' in a Finally, so the connection must be closed when a routine starts.
''' </summary>
Public Class frm_cad_categoria_opcao

    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts fire whichever control has focus.
    ''' </summary>
    Private Sub frm_cad_categoria_opcao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F2 saves, F3 deletes, F4 opens the search, F5 clears and Esc closes; each key calls the
        ' same routine as its button.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar_Categoria()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir_Categoria()
        ElseIf e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar_Categoria()
        ElseIf e.KeyCode = Keys.F5 Then
            Limpar_Categoria()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' frm_pesq_categoria_opcao writes the picked code here; a numeric code loads that category
    ''' of this restaurant for editing. An empty code (after clearing) loads nothing.
    ''' </summary>
    Private Sub txt_id_categoria_TextChanged(sender As Object, e As EventArgs) Handles txt_id_categoria.TextChanged
        If IsNumeric(txt_id_categoria.Text) Then
            Carregar_Categoria()
        End If
    End Sub

    ''' <summary>
    ''' Fills the description from the row whose category code and restaurant both match; the code
    ''' is sent as the box's text.
    ''' </summary>
    Private Sub Carregar_Categoria()
        Dim achou As Boolean = False
        WConexao.Open()
        Try
            sql = "select descricao_categoria from categoria_opcao where id_categoria = @id_categoria and id_restaurante = @id_restaurante"
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@id_categoria", txt_id_categoria.Text)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim dr As MySqlDataReader = WComando.ExecuteReader()
            If dr.Read() Then
                achou = True
                txt_descricao.Text = dr("descricao_categoria").ToString()
            End If
            dr.Close()
        Finally
            WConexao.Close()
        End Try
        ' A code that is not a category of this restaurant is dropped, so saving cannot touch it.
        If Not achou Then
            ' Clearing the code fires TextChanged again, but an empty text is not numeric, so no
            ' second load follows.
            Limpar_Categoria()
        End If
    End Sub

    Private Sub Rotina_Salvar_Categoria()
        If Trim(txt_descricao.Text) = "" Then
            MsgBox("Informe uma descrição da categoria.", vbCritical, "Erro.")
            txt_descricao.Focus()
            Exit Sub
        End If

        ' No code shown means a new category; otherwise the category shown is updated.
        If txt_id_categoria.Text = "" Then
            sql = "insert into categoria_opcao (descricao_categoria, id_restaurante) values (@descricao, @id_restaurante)"
        Else
            sql = "update categoria_opcao set descricao_categoria = @descricao where id_categoria = @id_categoria and id_restaurante = @id_restaurante"
        End If
        WConexao.Open()
        Try
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@descricao", Trim(txt_descricao.Text))
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            ' All three parameters are added whichever statement was chosen; the insert text does
            ' not refer to @id_categoria.
            WComando.Parameters.AddWithValue("@id_categoria", txt_id_categoria.Text)
            WComando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try
        ' After either write the code is emptied, so the next save inserts unless a category is
        ' loaded again first.
        Limpar_Categoria()
    End Sub

    Private Sub Rotina_Excluir_Categoria()
        ' Nothing shown, nothing to delete.
        If txt_id_categoria.Text = "" Then Exit Sub

        ' Only a Yes answer deletes; the delete matches both codes, so a code from another
        ' restaurant removes nothing.
        If MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão") = vbYes Then
            WConexao.Open()
            Try
                sql = "delete from categoria_opcao where id_categoria = @id_categoria and id_restaurante = @id_restaurante"
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@id_categoria", txt_id_categoria.Text)
                WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
                WComando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try
            Limpar_Categoria()
        End If
    End Sub

    Private Sub Rotina_Pesquisar_Categoria()
        ' Show returns at once, so the search form runs beside this one as a child of frm_menu;
        ' the chosen code arrives later through txt_id_categoria.
        frm_pesq_categoria_opcao.MdiParent = frm_menu
        frm_pesq_categoria_opcao.Show()
    End Sub

    ''' <summary>
    ''' Emptying the code also fires txt_id_categoria_TextChanged, which loads nothing for an empty
    ''' text; the empty code is what makes the next save an insert.
    ''' </summary>
    Private Sub Limpar_Categoria()
        txt_id_categoria.Text = ""
        txt_descricao.Text = ""
        txt_descricao.Focus()
    End Sub

    Private Sub txt_descricao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_descricao.KeyPress
        ' Enter moves on as Tab would.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            ' Handled keeps the Enter character out of the box; SendKeys then posts a Tab, so
            ' focus moves to the next control in tab order.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Categoria()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Categoria()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar_Categoria()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Limpar_Categoria()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
