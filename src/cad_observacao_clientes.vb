''' <summary>
''' Shows and records dated notes for one customer, keyed by the phone number in
''' lbl_telefone_cliente. Loading the form lists existing notes in dbg_pesquisa, and accepting
''' inserts a new note and then reloads the list. Both queries bind their values through Parametro
''' and run on the shared connection ConexaoK; the listing also reuses the shared recordset TBPesq.
''' </summary>
Public Class cad_observacao_clientes

    Private Sub cad_observacao_clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If lbl_telefone_cliente.Text <> "" Then
            Pesquisar_Cliente_Observado()
        End If

    End Sub

    Private Function Parametro(cmd As ADODB.Command, valor As String) As ADODB.Parameter
        ' Every value is bound as input varchar text, sized to its length but never below 1, so an
        ' empty field still gets a parameter of size 1.
        Return cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor)
    End Function

    Private Sub Pesquisar_Cliente_Observado()
        ' The grid is cleared first so that reloading after an insert does not repeat rows.
        dbg_pesquisa.Rows.Clear()
        TBPesq = New ADODB.Recordset
        ' A client-side cursor lets RecordCount report the real number of rows checked below.
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        cmd.CommandText = "Select * from obs_cliente where telefone_cliente = ?"
        cmd.Parameters.Append(Parametro(cmd, lbl_telefone_cliente.Text))
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            Do While TBPesq.EOF = False
                Dim row As New DataGridViewRow
                row.CreateCells(dbg_pesquisa)
                ' Dates are shown as day/month/year, while inserts store them as year/month/day
                ' text.
                row.Cells(0).Value = Format(TBPesq.Fields("data").Value, "dd/MM/yyyy")
                row.Cells(1).Value = TBPesq.Fields("observacao").Value
                dbg_pesquisa.Rows.Add(row)
                TBPesq.MoveNext()
            Loop
        End If
    End Sub

    Private Sub bt_aceitar_Click(sender As Object, e As EventArgs) Handles bt_aceitar.Click
        If lbl_telefone_cliente.Text <> "" Then
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = ConexaoK
            cmd.CommandText = "insert into obs_cliente (telefone_cliente,data,id_restaurante,observacao,nome_cliente) values (?, ?, ?, ?, ?)"
            cmd.Parameters.Append(Parametro(cmd, lbl_telefone_cliente.Text))
            cmd.Parameters.Append(Parametro(cmd, Format(Now, "yyyy/MM/dd")))
            cmd.Parameters.Append(Parametro(cmd, lbl_cod_empresa.Text))
            cmd.Parameters.Append(Parametro(cmd, txt_observacao.Text))
            cmd.Parameters.Append(Parametro(cmd, lbl_nome_cliente.Text))
            cmd.Execute()
            ' Reloading shows the note just inserted together with the earlier ones.
            Pesquisar_Cliente_Observado()
        Else
            MsgBox("Não existe telefone a ser cadastrado", MsgBoxStyle.Information, "Aviso")
        End If

    End Sub

    Private Sub bt_finalizar_Click(sender As Object, e As EventArgs) Handles bt_finalizar.Click
        Me.Close()
    End Sub
End Class
