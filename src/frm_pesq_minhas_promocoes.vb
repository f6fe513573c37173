' Fills a grid with the promotion requests stored for the current company (vCod_Empresa) when the
' form opens. Load recolours the eight column headers and then calls Pesquisar_Promocao, which
' clears the grid, queries the promocao table over the shared WConexao and adds one grid row per
' record, closing the connection in Finally even if reading fails.
Imports MySql.Data.MySqlClient
Public Class frm_pesq_minhas_promocoes

    Private Sub frm_pesq_minhas_promocoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header colours set below only take effect with visual styles off; the grid must already
        ' have at least eight columns or Columns(7) throws.
        Dbg_pesquisa.EnableHeadersVisualStyles = False
        Me.dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(6).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(7).HeaderCell.Style.ForeColor = Color.White
        Pesquisar_Promocao()
    End Sub
    Private Sub Pesquisar_Promocao()
        ' Clearing first makes each search replace the grid contents instead of appending to them.
        Me.dbg_pesquisa.Rows.Clear()
        WConexao.Open()
        Try
            'SQL 
            sql = "Select data_solicitacao,id_produto,nome_produto,valor_original,valor_promocao,aprovado,data_validade,status from promocao where id_restaurante = @id_restaurante"

            Dim comando As New MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim leitor As MySqlDataReader = comando.ExecuteReader
            ' Eight slots, indexes 0 to 7, one per grid column, refilled for every record.
            Dim letradado(7) As String

            While leitor.Read()
                letradado(0) = leitor.GetString(0) 'data
                letradado(1) = leitor.GetString(1) 'codigo
                letradado(2) = leitor.GetString(2) 'produto
                ' The column text is converted implicitly to Decimal, then "c" formats it as
                ' currency in the current culture, e.g. 12.5 becomes "$12.50" under en-US; a NULL
                ' column makes GetString throw.
                Dim valor_original As Decimal = leitor.GetString(3) 'valor original
                Dim valor As Decimal = leitor.GetString(4) 'valor
                letradado(3) = valor_original.ToString("c")
                letradado(4) = valor.ToString("c")
                letradado(5) = leitor.GetString(5) 'Aprovado
                letradado(6) = leitor.GetString(6) 'Data Agendamento
                letradado(7) = leitor.GetString(7) 'Status
                Me.dbg_pesquisa.Rows.Add(letradado)
            End While
            leitor.Close()
        Finally
            WConexao.Close()
        End Try
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        ' Closing the form needs no cleanup here because the connection is already closed after
        ' each search.
        Me.Close()
    End Sub

End Class
