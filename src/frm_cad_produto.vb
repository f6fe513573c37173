Imports MySql.Data.MySqlClient
''' <summary>
''' Maintains the current restaurant's products. The grid lists every product of vCod_Empresa with
''' its price and family. A click on a row copies that product into the edit fields, and the save
''' and delete routines act on the code held in txt_id_produto. The family combo is bound to a
''' DataTable of this restaurant's families, with id_familia as its value, and Selecionar_Familia
''' picks an entry by that code. After each save or delete the fields are cleared and the grid is
''' read again. Each query opens WConexao and closes it in a Finally.
''' </summary>
Public Class frm_cad_produto

    Private Sub frm_cad_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header colours take effect only with header visual styles turned off.
        dbg_produto.EnableHeadersVisualStyles = False
        For Each coluna As DataGridViewColumn In dbg_produto.Columns
            coluna.HeaderCell.Style.BackColor = Color.SteelBlue
            coluna.HeaderCell.Style.ForeColor = Color.White
        Next
        dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Familias()
        Carregar_Grid_Produto()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts fire whichever control has focus.
    ''' </summary>
    Private Sub frm_cad_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar_Produto()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir_Produto()
        ElseIf e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar_Produto()
        ElseIf e.KeyCode = Keys.F5 Then
            Limpar_Produto()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the family list with this restaurant's families, keeping the family chosen before.
    ''' </summary>
    Private Sub Carregar_Familias()
        Dim atual As String = ""
        ' The code is read before rebinding, since setting DataSource below resets the selection.
        If cmb_familia.SelectedIndex >= 0 Then atual = cmb_familia.SelectedValue.ToString()

        Dim tabela As New DataTable
        WConexao.Open()
        Try
            sql = "select id_familia, descricao_familia from familia where id_restaurante = @id_restaurante order by descricao_familia"
            Dim adaptador As New MySqlDataAdapter(sql, WConexao)
            adaptador.SelectCommand.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            adaptador.Fill(tabela)
        Finally
            WConexao.Close()
        End Try
        ' DisplayMember and ValueMember are set before DataSource, so the bound list shows the
        ' description and SelectedValue yields id_familia.
        cmb_familia.DisplayMember = "descricao_familia"
        cmb_familia.ValueMember = "id_familia"
        cmb_familia.DataSource = tabela
        Selecionar_Familia(atual)
    End Sub

    ''' <summary>
    ''' Selects the family whose code is given; an unknown or empty code leaves none selected.
    ''' </summary>
    Private Sub Selecionar_Familia(ByVal id_familia As String)
        ' Twice: a combo box filled from a DataSource can keep its first item after one -1.
        cmb_familia.SelectedIndex = -1
        cmb_familia.SelectedIndex = -1
        For i As Integer = 0 To cmb_familia.Items.Count - 1
            ' With a DataTable as DataSource each item is a DataRowView. Codes are compared as
            ' text: for example, "3" matches a row whose id_familia is 3.
            If CType(cmb_familia.Items(i), DataRowView)("id_familia").ToString() = id_familia Then
                cmb_familia.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub Carregar_Grid_Produto()
        ' The rows are cleared first so a reload does not append a second copy of the list.
        dbg_produto.Rows.Clear()
        WConexao.Open()
        Try
            ' The left join keeps products whose family is unset or gone; their family name then
            ' shows empty.
            sql = "select p.id_produto, p.nome_produto, p.valor_produto, f.descricao_familia, p.id_familia from produto p left join familia f on f.id_familia = p.id_familia where p.id_restaurante = @id_restaurante order by p.nome_produto"
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim dr As MySqlDataReader = WComando.ExecuteReader()
            While dr.Read()
                ' Column order: code, name, price, family name, family code (hidden).
                dbg_produto.Rows.Add(dr("id_produto").ToString(), dr("nome_produto").ToString(), Format(CDec(dr("valor_produto")), "0.00"), dr("descricao_familia").ToString(), dr("id_familia").ToString())
            End While
            dr.Close()
        Finally
            WConexao.Close()
        End Try
        ' No row looks chosen until one is clicked.
        dbg_produto.ClearSelection()
    End Sub

    Private Sub Rotina_Salvar_Produto()
        Dim valor As Decimal
        If Trim(txt_nome_produto.Text) = "" Then
            MsgBox("Informe o nome do produto.", vbCritical, "Erro.")
            txt_nome_produto.Focus()
            Exit Sub
        End If
        ' The value written is valor as it stands after Ler_Valor returns True; any other result
        ' stops the save with the price box focused.
        If Not Ler_Valor(txt_valor_produto.Text, valor) Then
            MsgBox("Informe o valor do produto.", vbCritical, "Erro.")
            txt_valor_produto.Focus()
            Exit Sub
        End If
        ' -1 means no family is chosen, which is also where Limpar_Produto and an unmatched code
        ' leave the combo.
        If cmb_familia.SelectedIndex < 0 Then
            MsgBox("Informe a família do produto.", vbCritical, "Erro.")
            cmb_familia.Focus()
            Exit Sub
        End If

        ' No code shown means a new product, which starts released for sale.
        If txt_id_produto.Text = "" Then
            sql = "insert into produto (nome_produto, valor_produto, id_familia, id_restaurante, venda_pausada_produto) values (@nome, @valor, @id_familia, @id_restaurante, 'N')"
        Else
            ' The update leaves venda_pausada_produto alone, so editing a paused product keeps it
            ' paused.
            sql = "update produto set nome_produto = @nome, valor_produto = @valor, id_familia = @id_familia where id_produto = @id_produto and id_restaurante = @id_restaurante"
        End If
        WConexao.Open()
        Try
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@nome", Trim(txt_nome_produto.Text))
            WComando.Parameters.AddWithValue("@valor", valor)
            ' SelectedValue is the id_familia of the chosen entry, following the ValueMember set
            ' in Carregar_Familias.
            WComando.Parameters.AddWithValue("@id_familia", cmb_familia.SelectedValue)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            ' @id_produto is added for both statements; the insert text does not refer to it.
            WComando.Parameters.AddWithValue("@id_produto", txt_id_produto.Text)
            WComando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try
        Limpar_Produto()
        ' The grid is read again so the new or changed product shows in its place, sorted by name.
        Carregar_Grid_Produto()
    End Sub

    Private Sub Rotina_Excluir_Produto()
        ' Nothing chosen in the grid, nothing to delete.
        If txt_id_produto.Text = "" Then Exit Sub

        If MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão") = vbYes Then
            WConexao.Open()
            Try
                ' Matching the restaurant as well means a code that is not this restaurant's
                ' deletes nothing.
                sql = "delete from produto where id_produto = @id_produto and id_restaurante = @id_restaurante"
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@id_produto", txt_id_produto.Text)
                WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
                WComando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try
            Limpar_Produto()
            Carregar_Grid_Produto()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the families (new ones registered meanwhile appear) and the product list.
    ''' </summary>
    Private Sub Rotina_Pesquisar_Produto()
        Carregar_Familias()
        Carregar_Grid_Produto()
    End Sub

    Private Sub Limpar_Produto()
        txt_id_produto.Text = ""
        txt_nome_produto.Text = ""
        txt_valor_produto.Text = ""
        Selecionar_Familia("")
        txt_nome_produto.Focus()
    End Sub

    Private Sub dbg_produto_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellClick
        ' A click on the header row has no product.
        If e.RowIndex < 0 Then Exit Sub
        Dim linha As DataGridViewRow = dbg_produto.Rows(e.RowIndex)
        ' The cells were filled with strings in Carregar_Grid_Produto, so the price comes back as
        ' its formatted text, such as "12,50".
        txt_id_produto.Text = linha.Cells(0).Value
        txt_nome_produto.Text = linha.Cells(1).Value
        txt_valor_produto.Text = linha.Cells(2).Value
        ' Cell 3 holds only the family name; the hidden code in cell 4 picks the combo entry, and
        ' a family missing from the combo leaves none chosen.
        Selecionar_Familia(linha.Cells(4).Value)
    End Sub

    Private Sub txt_valor_produto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_produto.KeyPress
        ' Only digits, comma, dot, Backspace and Enter get through.
        e.KeyChar = Chr(SoNumeros(Asc(e.KeyChar)))
        If e.KeyChar = vbNullChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Produto()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Produto()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar_Produto()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Limpar_Produto()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
