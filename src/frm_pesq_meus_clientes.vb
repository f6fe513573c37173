' Lists the customers of one restaurant (vCod_Empresa) from meus_pedidos whose last order date and
' name fall inside the ranges typed on the form. It shows one grid row per customer and keeps a
' running sum of their total order values in lbl_total. The search button runs the whole query on
' the shared WConexao connection, which it opens first and always closes in Finally. The Load
' handler only styles the grid headers.
Imports MySql.Data.MySqlClient
Public Class frm_pesq_meus_clientes
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Blank bounds become "A" and "ZZ", so the name filter, a plain string range in SQL, falls
        ' back to names sorting between them under the column's collation.
        If txt_nome_inicial.Text = "" Then
            txt_nome_inicial.Text = "A"
        End If
        If txt_nome_final.Text = "" Then
            txt_nome_final.Text = "ZZ"
        End If
        lbl_total.Text = "0,00"
        dbg_pesquisa.Rows.Clear()
        WConexao.Open()
        Try
            sql = "Select telefone_cliente,nome_cliente,data_Ultimo_pedido,valor_ultimo_pedido,valor_total_pedido,qtde_pedidos from meus_pedidos " & _
            "where data_ultimo_pedido >= @data_inicial and data_ultimo_pedido <= @data_final and " & _
            "nome_cliente >= @nome_inicial and nome_cliente<= @nome_final and " & _
            "id_restaurante = @cod_empresa"
            Dim Wcomand As New MySqlCommand(sql, WConexao)
            ' Both dates are sent as yyyy-MM-dd strings, so the filter compares whole days and
            ' ignores the pickers' time part.
            Wcomand.Parameters.AddWithValue("@data_inicial", Format(dt_data_inicial.Value, "yyyy-MM-dd"))
            Wcomand.Parameters.AddWithValue("@data_final", Format(dt_data_final.Value, "yyyy-MM-dd"))
            Wcomand.Parameters.AddWithValue("@nome_inicial", txt_nome_inicial.Text)
            Wcomand.Parameters.AddWithValue("@nome_final", txt_nome_final.Text)
            Wcomand.Parameters.AddWithValue("@cod_empresa", vCod_Empresa)
            Dim w_txt_telefone As String
            Dim w_txt_nome As String
            Dim w_txt_data As String
            Dim w_txt_Vlr_ult_compra As Decimal
            Dim w_txt_vlr_total As Decimal
            Dim w_txt_qtde_pedidos As Decimal
            Dim Wread As MySqlDataReader = Wcomand.ExecuteReader
            While Wread.Read
                w_txt_telefone = Wread.GetString(0)
                w_txt_nome = Wread.GetString(1)
                w_txt_data = Wread.GetString(2)
                ' These string values become Decimal by implicit conversion under the current
                ' culture.
                w_txt_Vlr_ult_compra = Wread.GetString(3)
                w_txt_vlr_total = Wread.GetString(4)
                w_txt_qtde_pedidos = Wread.GetString(5)
                Dim w_linha() As String = {w_txt_telefone, w_txt_nome, w_txt_data, w_txt_Vlr_ult_compra.ToString("c"), w_txt_vlr_total.ToString("c"), w_txt_qtde_pedidos}
                dbg_pesquisa.Rows.Add(w_linha)
                ' The label text and value are summed as numbers and reformatted. With a
                ' comma-decimal culture, "0,00" plus 12.5 gives "12,50".
                lbl_total.Text = Format((lbl_total.Text + w_txt_vlr_total), "#.00")
            End While
            Wread.Close()

        Finally
            WConexao.Close()
        End Try
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_meus_clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turning visual styles off lets the header colours below take effect.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
    End Sub
End Class
