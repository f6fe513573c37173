Imports MySql.Data.MySqlClient
Public Class frm_pesq_tp_cartao
    Private Sub frm_pesq_tp_cartao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.dbg_pesquisa_familia.EnableHeadersVisualStyles = False
        Me.dbg_pesquisa_familia.Columns.Item(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa_familia.Columns.Item(0).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Grid_Pesquisa()
    End Sub

    ''' <summary>
    ''' Clears the grid and refills it with one row per card type description that belongs to the
    ''' restaurant in vCod_Empresa, so reloading never duplicates rows.
    ''' </summary>
    Private Sub Carregar_Grid_Pesquisa()
        dbg_pesquisa_familia.Rows.Clear()

        ' The connection is opened before Try, so Finally closes it whether the query or the read
        ' fails; if Open itself throws, Finally never runs.
        WConexao.Open()
        Try
            sql = "Select descricao_tp_cartao from tp_cartao where id_restaurante = @id_restaurante"
            Dim Cmd = New MySqlCommand(sql, WConexao)
            Cmd.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim rs As MySqlDataReader = Cmd.ExecuteReader
            Do While rs.Read = True
                Dim descricao_cartao As String = rs.GetString(0)
                ' Rows.Add takes one value per column, so the single description fills column 0.
                Dim str() As String = {descricao_cartao}
                dbg_pesquisa_familia.Rows.Add(str)
            Loop
            rs.Close()
        Finally
            WConexao.Close()
        End Try
    End Sub

    Private Sub dbg_pesquisa_familia_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_familia.CellContentDoubleClick
        ' Reads column 0 of the current row, copies it into frm_cad_tipo_cartao's description box,
        ' focuses that box, then closes this search form.
        vPesquisa = CStr(dbg_pesquisa_familia.Item(0, dbg_pesquisa_familia.CurrentRow.Index).Value)
        frm_cad_tipo_cartao.txt_descricao.Text = vPesquisa
        frm_cad_tipo_cartao.txt_descricao.Focus()
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
