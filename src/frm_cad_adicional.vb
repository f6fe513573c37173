Imports MySql.Data.MySqlClient
Public Class frm_cad_adicional

    ''' <summary>
    ''' The header colours take effect only because EnableHeadersVisualStyles is switched off. The
    ''' grid is then filled.
    ''' </summary>
    Private Sub frm_cad_adicional_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_adicional.EnableHeadersVisualStyles = False
        For Each coluna As DataGridViewColumn In dbg_adicional.Columns
            coluna.HeaderCell.Style.BackColor = Color.SteelBlue
            coluna.HeaderCell.Style.ForeColor = Color.White
        Next
        dbg_adicional.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Grid_Adicional()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts fire whichever control has focus.
    ''' </summary>
    Private Sub frm_cad_adicional_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar_Adicional()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir_Adicional()
        ElseIf e.KeyCode = Keys.F4 Then
            Carregar_Grid_Adicional()
        ElseIf e.KeyCode = Keys.F5 Then
            Limpar_Adicional()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Lists the add-ons of the restaurant in vCod_Empresa, ordered by description. The grid is
    ''' cleared first, so a reload does not duplicate rows.
    ''' </summary>
    Private Sub Carregar_Grid_Adicional()
        dbg_adicional.Rows.Clear()
        ' Open is outside the Try, so Finally runs only for a connection that actually opened.
        WConexao.Open()
        Try
            sql = "select id_adicional, descricao_adicional, valor_adicional from produto_adicional where id_restaurante = @id_restaurante order by descricao_adicional"
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim dr As MySqlDataReader = WComando.ExecuteReader()
            ' The price is shown with two decimals, so 2.5 appears as 2.50. This is the text a
            ' click copies back into the price box.
            While dr.Read()
                ' Column order: code, description, price.
                dbg_adicional.Rows.Add(dr("id_adicional").ToString(), dr("descricao_adicional").ToString(), Format(CDec(dr("valor_adicional")), "0.00"))
            End While
            dr.Close()
        Finally
            WConexao.Close()
        End Try
        ' No row looks chosen until one is clicked.
        dbg_adicional.ClearSelection()
    End Sub

    ''' <summary>
    ''' Validates the description and the price, then inserts or updates. It clears the fields and
    ''' reloads the grid only if the statement succeeded.
    ''' </summary>
    Private Sub Rotina_Salvar_Adicional()
        Dim valor As Decimal
        If Trim(txt_descricao_adicional.Text) = "" Then
            MsgBox("Informe uma descrição do adicional.", vbCritical, "Erro.")
            txt_descricao_adicional.Focus()
            Exit Sub
        End If
        ' Ler_Valor must turn the text into valor. A value it cannot read blocks the save.
        If Not Ler_Valor(txt_valor_adicional.Text, valor) Then
            MsgBox("Informe o valor do adicional.", vbCritical, "Erro.")
            txt_valor_adicional.Focus()
            Exit Sub
        End If

        ' No code shown means a new add-on, which starts released for sale.
        If txt_id_adicional.Text = "" Then
            sql = "insert into produto_adicional (descricao_adicional, valor_adicional, id_restaurante, venda_pausada) values (@descricao, @valor, @id_restaurante, 'N')"
        Else
            ' The update is also limited to the current restaurant, so a code from another
            ' restaurant changes nothing.
            sql = "update produto_adicional set descricao_adicional = @descricao, valor_adicional = @valor where id_adicional = @id_adicional and id_restaurante = @id_restaurante"
        End If
        WConexao.Open()
        Try
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@descricao", Trim(txt_descricao_adicional.Text))
            WComando.Parameters.AddWithValue("@valor", valor)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            ' Added for both statements, although the insert has no @id_adicional marker.
            WComando.Parameters.AddWithValue("@id_adicional", txt_id_adicional.Text)
            WComando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try
        Limpar_Adicional()
        Carregar_Grid_Adicional()
    End Sub

    Private Sub Rotina_Excluir_Adicional()
        ' Nothing chosen in the grid, nothing to delete.
        If txt_id_adicional.Text = "" Then Exit Sub

        ' Deletes only after a Yes answer, and only within the current restaurant.
        If MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão") = vbYes Then
            WConexao.Open()
            Try
                sql = "delete from produto_adicional where id_adicional = @id_adicional and id_restaurante = @id_restaurante"
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@id_adicional", txt_id_adicional.Text)
                WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
                WComando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try
            Limpar_Adicional()
            Carregar_Grid_Adicional()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the code makes the next save an insert.
    ''' </summary>
    Private Sub Limpar_Adicional()
        txt_id_adicional.Text = ""
        txt_descricao_adicional.Text = ""
        txt_valor_adicional.Text = ""
        txt_descricao_adicional.Focus()
    End Sub

    Private Sub dbg_adicional_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_adicional.CellClick
        ' A click on the header row has no add-on.
        If e.RowIndex < 0 Then Exit Sub
        ' Copying the clicked row into the boxes makes the next save update that add-on's code.
        Dim linha As DataGridViewRow = dbg_adicional.Rows(e.RowIndex)
        txt_id_adicional.Text = linha.Cells(0).Value
        txt_descricao_adicional.Text = linha.Cells(1).Value
        txt_valor_adicional.Text = linha.Cells(2).Value
    End Sub

    Private Sub txt_valor_adicional_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_adicional.KeyPress
        ' Only digits, comma, dot, Backspace and Enter get through.
        e.KeyChar = Chr(SoNumeros(Asc(e.KeyChar)))
        If e.KeyChar = vbNullChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Adicional()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Adicional()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Carregar_Grid_Adicional()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Limpar_Adicional()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
