' Shows the finished orders of the restaurant in vCod_Empresa whose issue date lies between the
' two pickers, and their sum. Load only styles the grid. Each search click runs Pesquisar_Vendas,
' which clears the grid, reads the orders in date and then key order, and adds up their totals
' while adding the rows.
Imports MySql.Data.MySqlClient
''' <summary>
''' Lists the finished orders (status_pedido '5') of the current restaurant in a date range, with
''' the sum of their totals.
''' </summary>
Public Class frm_pesq_venda_koomer

    Private Sub frm_pesq_venda_koomer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_venda_koomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Pesquisar_Vendas()
    End Sub

    Private Sub Pesquisar_Vendas()
        ' Decimal keeps the money sum exact, and starting at zero makes an empty result show 0.00.
        Dim w_soma As Decimal = 0
        dbg_pesquisa.Rows.Clear()
        ' The date comes back already as text in the dd/mm/yyyy layout.
        sql = "Select chave_unica,DATE_FORMAT(data_emissao,'%d/%m/%Y'),nome_cliente,total_pedido from delivery_a " & _
        "where status_pedido = '5' and id_restaurante = @cod_empresa and " & _
        "data_emissao >= @data_inicial and data_emissao <= @data_final " & _
        "order by data_emissao,chave_unica"
        WConexao.Open()
        Try
            Dim Wcomand As New MySqlCommand(sql, WConexao)
            ' Both ends go as yyyy-MM-dd text and are compared with >= and <=, so the time part of
            ' each picker is dropped.
            Wcomand.Parameters.AddWithValue("@data_inicial", Format(dt_data_inicial.Value, "yyyy-MM-dd"))
            Wcomand.Parameters.AddWithValue("@data_final", Format(dt_data_final.Value, "yyyy-MM-dd"))
            Wcomand.Parameters.AddWithValue("@cod_empresa", vCod_Empresa)
            Dim Wread As MySqlDataReader = Wcomand.ExecuteReader
            While Wread.Read
                Dim w_chave As String = Wread.GetString(0)
                Dim w_data As String = Wread.GetString(1)
                Dim w_cliente As String = Wread.GetString(2)
                Dim w_total As Decimal = Wread.GetDecimal(3)
                ' Each row shows the total as currency text in the current culture, while the raw
                ' Decimal feeds the sum.
                Dim w_linha() As String = {w_chave, w_data, w_cliente, w_total.ToString("c")}
                dbg_pesquisa.Rows.Add(w_linha)
                w_soma = w_soma + w_total
            End While
            Wread.Close()
        Finally
            WConexao.Close()
        End Try
        ' This is reached only when the read succeeds. For totals 12.50 and 30.00 the label reads
        ' 42.50, with no currency symbol and the decimal separator of the current culture.
        lbl_total.Text = Format(w_soma, "#0.00")
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
