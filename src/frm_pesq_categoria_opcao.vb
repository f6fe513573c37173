''' <summary>
''' Lists the current restaurant's option categories in a grid and passes the chosen id back to the
''' category form. On load it styles the grid, then fills it from the categoria_opcao table over the
''' shared connection WConexao. Clicking a cell copies that row's id into vPesquisa and into
''' frm_cad_categoria_opcao's id field, then closes. Escape or the exit button close without
''' touching that field.
''' </summary>
Public Class frm_pesq_categoria_opcao
    Private Sub frm_pesq_categoria_opcao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa_categoria.EnableHeadersVisualStyles = False
        dbg_pesquisa_categoria.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_categoria.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_categoria.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_categoria.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_categoria.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Grid_Pesquisa()

    End Sub
    ''' <summary>
    ''' Clearing first keeps a reload from duplicating rows. The restaurant id is read as text from
    ''' frm_abertura's label and sent as a query parameter.
    ''' </summary>
    Private Sub Carregar_Grid_Pesquisa()
        Dim codigoDaOpcao As String
        Dim DescricaoDaOpcao As String
        dbg_pesquisa_categoria.Rows.Clear()
        ' Open sits before Try, so the Finally close runs only once the connection has opened.
        WConexao.Open()
        Try
            sql = "Select id_categoria, descricao_categoria from categoria_opcao where id_restaurante = @id_restaurante"
            Dim comando As New MySql.Data.MySqlClient.MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@id_restaurante", frm_abertura.lbl_cod_empresa.Text)
            Dim leitor As MySql.Data.MySqlClient.MySqlDataReader
            leitor = comando.ExecuteReader
            While leitor.Read
                codigoDaOpcao = leitor.GetString(0)
                DescricaoDaOpcao = leitor.GetString(1)
                ' Column 0 holds the id and column 1 the description, matching the header styling
                ' in Load.
                Dim row As String() = New String() {codigoDaOpcao, DescricaoDaOpcao}
                dbg_pesquisa_categoria.Rows.Add(row)
            End While
            leitor.Close()
        Finally
            WConexao.Close()
        End Try
    End Sub

    Private Sub frm_pesq_categoria_opcao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub dbg_pesquisa_categoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_categoria.CellContentClick
        ' The id always comes from column 0 of the current row, whichever cell of that row was
        ' clicked.
        vPesquisa = CStr(dbg_pesquisa_categoria.Item(0, dbg_pesquisa_categoria.CurrentRow.Index).Value)
        frm_cad_categoria_opcao.txt_id_categoria.Text = vPesquisa
        frm_cad_categoria_opcao.txt_id_categoria.Focus()
        Me.Close()
    End Sub
End Class
