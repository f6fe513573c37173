' Fills a four-column grid with the ratings stored for the restaurant in vCod_Empresa, newest
' first. Load styles the headers and alternate rows, then runs the query once; only Load calls it.
' The restaurant code goes in as a parameter, and WConexao is opened just for this read and closed
' in Finally. Escape or the exit button closes the form.
Imports MySql.Data.MySqlClient
''' <summary>
''' Lists the customers' ratings of the current restaurant.
''' </summary>
Public Class frm_pesq_avaliacao

    Private Sub frm_pesq_avaliacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_avaliacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turning off the visual styles lets the SteelBlue and White header colours of the four
        ' columns take effect.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        Me.dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Pesquisar_Avaliacao()
    End Sub

    Private Sub Pesquisar_Avaliacao()
        ' Clearing first means a repeated call does not append duplicate rows.
        Me.dbg_pesquisa.Rows.Clear()
        ' The date comes back already as text in the dd/mm/yyyy layout.
        sql = "Select DATE_FORMAT(data_avaliacao,'%d/%m/%Y'),nome_cliente,nota,comentario from avaliacao where id_restaurante = @id_restaurante order by data_avaliacao desc"
        WConexao.Open()
        Try
            Dim comando As New MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim leitor As MySqlDataReader = comando.ExecuteReader
            ' One array is reused for every row: Rows.Add copies its four values into the new
            ' row's cells, so the next pass can overwrite the array without changing earlier rows.
            Dim letradado(3) As String

            While leitor.Read()
                letradado(0) = leitor.GetString(0) 'data
                letradado(1) = leitor.GetString(1) 'cliente
                letradado(2) = leitor.GetString(2) 'nota
                letradado(3) = leitor.GetString(3) 'comentario
                Me.dbg_pesquisa.Rows.Add(letradado)
            End While
            leitor.Close()
        Finally
            ' Closing here, even when the read throws, leaves WConexao closed for the next query
            ' that opens it.
            WConexao.Close()
        End Try
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

End Class
