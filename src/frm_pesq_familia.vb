' Lookup form that lists the current restaurant's product families from MySQL in a grid and lets
' the user pick one by double-click, which fills the family registration form's id box. Loading
' styles the grid headers and then fills the grid; Escape or the exit button closes the form
' without picking. The shared connection WConexao, the shared sql string and vPesquisa are used
' here.
Imports MySql.Data.MySqlClient

Public Class frm_pesq_familia

    Private Sub frm_pesq_familia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_familia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa_familia.EnableHeadersVisualStyles = False

        dbg_pesquisa_familia.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Grid_Pesquisa()
    End Sub

    Private Sub Carregar_Grid_Pesquisa()
        ' Clearing first keeps a reload from duplicating rows.
        dbg_pesquisa_familia.Rows.Clear()
        ' Open sits before Try, so Finally closes the connection only after it has opened.
        WConexao.Open()
        Try
            sql = "Select id_familia,descricao_familia,aparecer_app from familia where id_restaurante = @id_restaurante"
            Dim cmd As New MySqlCommand(sql, WConexao)
            ' Only rows for the company code shown on frm_abertura's label are returned.
            cmd.Parameters.AddWithValue("@id_restaurante", frm_abertura.lbl_cod_empresa.Text)
            Dim dr As MySqlDataReader = cmd.ExecuteReader()
            While dr.Read()
                Dim codigo = dr.GetString(0)
                Dim descricao = dr.GetString(1)
                Dim aplicativo = dr.GetString(2)
                ' Values go in query order, matching grid columns 0 to 2.
                Dim srrow As String() = New String() {codigo, descricao, aplicativo}
                dbg_pesquisa_familia.Rows.Add(srrow)
            End While
            dr.Close()
        Finally
            WConexao.Close()
        End Try
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_familia_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_familia.CellContentDoubleClick
        ' Column 0 holds id_familia, so a row with id "7" sets txt_id_familia to "7" before this
        ' form closes.
        vPesquisa = dbg_pesquisa_familia.Item(0, dbg_pesquisa_familia.CurrentRow.Index).Value
        frm_cad_familia.txt_id_familia.Text = vPesquisa
        frm_cad_familia.txt_id_familia.Focus()
        Me.Close()
    End Sub
End Class
