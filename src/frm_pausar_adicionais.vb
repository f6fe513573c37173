' Lets a user pause or release add-on items from sale for one restaurant by editing the
' venda_pausada flag in produto_adicional. Searching fills the grid, and clicking a row copies its
' id, description and status into the labels and the action button caption. The single-item and
' bulk buttons then write the flag and reload the grid. Every database step shares the WConexao
' connection and the sql variable, and each handler opens and closes the connection itself.
Imports MySql.Data.MySqlClient

Public Class frm_pausar_adicionais
    Private Sub bt_finalizar_Click(sender As Object, e As EventArgs) Handles bt_finalizar.Click
        Me.Close()

    End Sub

    Private Sub bt_aceitar_Click(sender As Object, e As EventArgs) Handles bt_aceitar.Click
        Call Pesquisar_adicional()

    End Sub
    Private Sub Pesquisar_adicional()
        dbg_pesquisa.Rows.Clear()
        WConexao.Open()
        ' A failed query or row read goes to Fechar, which closes the shared connection.
        On Error GoTo Fechar
        ' The >= comparison lists every add-on whose description sorts at or after the typed text,
        ' so "Ca" also returns "Queijo". Ordering by venda_pausada puts "N" rows before "S" rows.
        sql = "Select id_adicional, descricao_adicional, valor_adicional, venda_pausada from produto_adicional where descricao_adicional >= @pesquisa and id_restaurante = @empresa order by venda_pausada,descricao_adicional"
        Dim comando As New MySqlCommand(sql, WConexao)
        comando.Parameters.AddWithValue("@pesquisa", txt_pesquisa.Text)
        ' The company code here is read from frm_abertura, while the updates below read this
        ' form's lbl_cod_empresa.
        comando.Parameters.AddWithValue("@empresa", frm_abertura.lbl_cod_empresa.Text)
        Dim reader As MySqlDataReader = comando.ExecuteReader
        While reader.Read = True
            Dim id_produto As String = reader.GetString(0)
            Dim nome_produto As String = reader.GetString(1)
            ' The column is read as a string and implicitly converted to Decimal, then turned back
            ' into text when the row array is built.
            Dim valor_produto As Decimal = reader.GetString(2)
            Dim venda_pausada As String = reader.GetString(3)
            Dim linha As String() = New String() {id_produto, nome_produto, valor_produto, venda_pausada}
            dbg_pesquisa.Rows.Add(linha)
        End While
        reader.Close()
        WConexao.Close()

        Dim linhas As Integer

        ' With an empty grid this is -1, so the colouring loop does not run.
        linhas = dbg_pesquisa.RowCount - 1


        For i As Integer = 0 To linhas
            ' From here on this replaces the Fechar handler, so a row whose status comparison
            ' fails is skipped instead of raising.
            On Error Resume Next
            ' Only "N" counts as released; any other value colours the row red.
            If dbg_pesquisa.Rows(i).Cells(3).Value = "N" Then
                dbg_pesquisa.Rows(i).DefaultCellStyle.ForeColor = Color.Green
            Else
                dbg_pesquisa.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If

        Next

        Exit Sub
Fechar:
        WConexao.Close()
        ' The original error is passed on to the caller once the connection is closed.
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Sub

    Private Sub bt_acao_Click(sender As Object, e As EventArgs) Handles bt_acao.Click
        Dim situacao As String
        ' The caption comes from the last clicked row: "Liberar" releases the item (N), and any
        ' other caption pauses it (S).
        If bt_acao.Text = "Liberar" Then
            situacao = "N"
        Else
            situacao = "S"
        End If

        WConexao.Open()
        Try
            sql = "update produto_adicional set venda_pausada = @situacao where id_adicional = @id_adicional and id_restaurante = @empresa"
            Dim comando As New MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@situacao", situacao)
            comando.Parameters.AddWithValue("@id_adicional", lbl_id_produto.Text)
            comando.Parameters.AddWithValue("@empresa", lbl_cod_empresa.Text)
            comando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try

        ' Clearing the labels stops a second click from updating the same item again without a new
        ' selection.
        Me.lbl_id_produto.Text = ""
        Me.lbl_descricao_produto.Text = ""

        Call Pesquisar_adicional()

    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick
        lbl_id_produto.Text = dbg_pesquisa(0, dbg_pesquisa.CurrentRow.Index).Value
        lbl_descricao_produto.Text = dbg_pesquisa(1, dbg_pesquisa.CurrentRow.Index).Value

        ' "S" means paused, so the button offers to release the item; any other status offers to
        ' block it.
        If dbg_pesquisa(3, dbg_pesquisa.CurrentRow.Index).Value = "S" Then
            bt_acao.Text = "Liberar"
        Else
            bt_acao.Text = "Bloquear"
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        vPesquisa = MsgBox("Deseja realmente liberar todos os adicionais para venda?", vbYesNo + vbQuestion, "Liberação.")

        If vPesquisa = vbYes Then


            WConexao.Open()
            Try
                ' This touches every add-on of the restaurant, whatever the current search shows.
                sql = "update produto_adicional set venda_pausada = 'N' where id_restaurante = @empresa"
                Dim comando As New MySqlCommand(sql, WConexao)
                comando.Parameters.AddWithValue("@empresa", lbl_cod_empresa.Text)
                comando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try

            Call Pesquisar_adicional()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        vPesquisa = MsgBox("Deseja realmente bloquear todos os adicionais para venda?", vbYesNo + vbQuestion, "Liberação.")

        If vPesquisa = vbYes Then


            WConexao.Open()
            Try
                ' This is the mirror of the release-all update and pauses every add-on of the
                ' restaurant.
                sql = "update produto_adicional set venda_pausada = 'S' where id_restaurante = @empresa"
                Dim comando As New MySqlCommand(sql, WConexao)
                comando.Parameters.AddWithValue("@empresa", lbl_cod_empresa.Text)
                comando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try

            Call Pesquisar_adicional()
        End If
    End Sub

    Private Sub frm_pausar_adicionais_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
