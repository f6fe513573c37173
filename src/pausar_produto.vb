''' <summary>
''' A Windows form that lists one restaurant's products and lets the user pause or release each one
''' for sale, or all of them at once. Pesquisar_Produto fills the grid through a parameterized ADO
''' command built by Criar_Comando. A grid click copies the chosen product's id and name into labels
''' and sets the caption of bt_acao. bt_acao then reads that caption and the id label to build its
''' update. Every update handler reloads the grid afterwards, so the row colors match the database.
''' </summary>
Public Class pausar_produto


    Private Sub bt_finalizar_Click(sender As Object, e As EventArgs) Handles bt_finalizar.Click
        Me.Close()
    End Sub

    Private Sub bt_aceitar_Click(sender As Object, e As EventArgs) Handles bt_aceitar.Click
        Pesquisar_Produto()
    End Sub

    ''' <summary>
    ''' Appends one input parameter per value, in order, so the values must be passed in the same
    ''' order as the ? placeholders in sql.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        cmd.CommandText = sql
        For Each valor As String In valores
            ' The parameter size is the value's length but never below 1; for example "abc" gets
            ' size 3 and an empty text gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Pesquisar_Produto()


        Call frm_abertura.Carregar_Dados_Conexao()

        Me.dbg_pesquisa.Rows.Clear()

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The name filter is ">=", so typing "Pi" lists every name that sorts from "Pi" on, not
        ' only matches. "N" sorts before "S", so available products come first. A client-side
        ' cursor is used so RecordCount holds the real count.
        TBPesq.Open(Criar_Comando("Select * from produto where nome_produto >= ? and id_restaurante = ? order by venda_pausada_produto,nome_produto", Me.txt_pesquisa.Text, frm_abertura.lbl_cod_empresa.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim objlinhas As DataGridViewRow 'Cria um Row na DataGridView
        If TBPesq.RecordCount > 0 Then
            While TBPesq.EOF = False
                objlinhas = New DataGridViewRow
                objlinhas.CreateCells(dbg_pesquisa)
                objlinhas.Cells(0).Value = TBPesq.Fields("id_produto").Value
                objlinhas.Cells(1).Value = TBPesq.Fields("nome_produto").Value
                ' The price is shown with two decimals; for example 12.5 becomes "12.50".
                objlinhas.Cells(2).Value = Format(CDbl(TBPesq.Fields("valor_produto").Value), "#0.00")
                objlinhas.Cells(3).Value = TBPesq.Fields("venda_pausada_produto").Value
                dbg_pesquisa.Rows.Add(objlinhas)
                TBPesq.MoveNext()
            End While
        End If
        TBPesq.Close()
        ' Status "N" shows the row in green; any other value shows it in red.
        For x = 0 To dbg_pesquisa.RowCount - 1
            On Error Resume Next
            If dbg_pesquisa.Rows(x).Cells(3).Value = "N" Then
                dbg_pesquisa.Rows(x).DefaultCellStyle.ForeColor = Color.Green
            Else
                dbg_pesquisa.Rows(x).DefaultCellStyle.ForeColor = Color.Red
            End If

        Next

    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick
        ' Reads the row through CurrentRow, not through e.RowIndex.
        lbl_id_produto.Text = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value

        lbl_descricao_produto.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
        ' "S" means the product is paused, so the button offers to release it.
        If dbg_pesquisa.Item(3, dbg_pesquisa.CurrentRow.Index).Value = "S" Then
            bt_acao.Text = "Liberar"
        Else
            bt_acao.Text = "Bloquear"
        End If

    End Sub

    Private Sub bt_acao_Click(sender As Object, e As EventArgs) Handles bt_acao.Click
        Dim Situacao As String
        ' The caption set by the grid click decides the new status: "Liberar" writes "N", anything
        ' else writes "S".
        If bt_acao.Text = "Liberar" Then
            Situacao = "N"
        Else
            Situacao = "S"
        End If
        ' The restaurant code for this update comes from this form's lbl_cod_empresa, while the
        ' search uses the one on frm_abertura.
        Criar_Comando("update produto set venda_pausada_produto = ? where id_produto = ? and id_restaurante = ?", Situacao, Me.lbl_id_produto.Text, Me.lbl_cod_empresa.Text).Execute()


        lbl_id_produto.Text = ""
        lbl_descricao_produto.Text = ""


        Call Pesquisar_Produto()

    End Sub

    Private Sub pausar_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only a Yes answer runs the update, which marks every product of the restaurant as
        ' available.
        vPesquisa = MsgBox("Deseja realmente liberar todos os produtos para venda?", vbQuestion + vbYesNo, "Liberação.")
        If vPesquisa = vbYes Then
            Criar_Comando("update produto set venda_pausada_produto = 'N' where id_restaurante = ?", Me.lbl_cod_empresa.Text).Execute()

            Call Pesquisar_Produto()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only a Yes answer pauses every product of the restaurant.
        vPesquisa = MsgBox("Deseja realmente bloquear todos os produtos para venda?", vbQuestion + vbYesNo, "Bloqueio.")
        If vPesquisa = vbYes Then
            Criar_Comando("update produto set venda_pausada_produto = 'S' where id_restaurante = ?", Me.lbl_cod_empresa.Text).Execute()

            Call Pesquisar_Produto()
        End If
    End Sub
End Class
