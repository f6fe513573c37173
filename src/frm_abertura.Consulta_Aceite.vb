Imports MySql.Data.MySqlClient
Imports ADODB

Partial Public Class frm_abertura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the order panel for the order whose key is in vChaveUnica, then fills its item grid,
    ''' the customer-note warning, the favourite heart and this customer's order count. Timer1 is
    ''' stopped for the whole load, so polling and the alert sound cannot run while WConexao is in
    ''' use. It is restarted only after the connection is closed, whether or not a query failed.
    ''' </summary>
    Private Sub ConsultarPedido()
        Timer1.Enabled = False
        'Carrega dados do pedido feito
        Try
            WConexao.Open()
            ' Only the first matching header row is read. If no row matches, every label keeps its
            ' previous text.
            Dim cmd1 = New MySqlDataAdapter("Select * From delivery_a where chave_unica = @chave_unica", WConexao)
            cmd1.SelectCommand.Parameters.AddWithValue("@chave_unica", vChaveUnica)
            Dim dr = New DataTable()
            cmd1.Fill(dr)

            If dr.Rows.Count > 0 Then
                lbl_pedido.Text = dr.Rows(0)("chave_unica").ToString()
                lbl_cliente.Text = dr.Rows(0)("nome_cliente").ToString()
                lbl_endereco.Text = dr.Rows(0)("endereco_cliente").ToString() + ", " + dr.Rows(0)("numero_cliente").ToString()
                lbl_complemento.Text = dr.Rows(0)("complemento_cliente").ToString()
                lbl_bairro.Text = dr.Rows(0)("bairro_cliente").ToString()
                lbl_cidade.Text = dr.Rows(0)("cidade_cliente").ToString()
                lbl_data_aceite.Text = Format(dr.Rows(0)("data_emissao").value, "dd/MM/yyyy")
                ' horario_pedido is parsed from text by CDate and shown as 24-hour time, for
                ' example 14:05.
                lbl_hora_aceite.Text = Format(CDate(dr.Rows(0)("horario_pedido").ToString()), "HH:mm")
                lbl_observacao.Text = dr.Rows(0)("observacao").ToString
                ' Any emitir_cupom value other than "0", including empty, shows "Sim".
                If dr.Rows(0)("emitir_cupom").ToString = "0" Then
                    lbl_emitir_cupom.Text = "Não"
                Else
                    lbl_emitir_cupom.Text = "Sim"
                End If
                lbl_cpf.Text = dr.Rows(0)("cpf_cupom").ToString
                ' Codes 0, 1 and 2 map to cash, card and online. Any other code leaves the label's
                ' previous text in place.
                If dr.Rows(0)("status_pagamento").ToString = "0" Then
                    lbl_forma_pagamento.Text = "Dinheiro"
                ElseIf dr.Rows(0)("status_pagamento").ToString = "1" Then
                    lbl_forma_pagamento.Text = "Cartão"
                ElseIf dr.Rows(0)("status_pagamento").ToString = "2" Then
                    lbl_forma_pagamento.Text = "On-Line"
                End If
                ' Only "N" shows "Nao"; every other value shows "Sim".
                If dr.Rows(0)("cliente_retira").ToString = "N" Then
                    lbl_cliente_retira.Text = "Nao"
                Else
                    lbl_cliente_retira.Text = "Sim"
                End If
                lbl_telefone.Text = dr.Rows(0)("telefone_cliente").ToString()
                ' Amounts pass through text and CDbl, so the column must parse under the current
                ' culture. "#0.00" always gives two decimals and at least one integer digit, so
                ' 7.5 becomes 7.50 (the separator follows the culture).
                lbl_subtotal.Text = Format(CDbl(dr.Rows(0)("subtotal_pedido").ToString()), "#0.00")
                lbl_taxa_entrega.Text = Format(CDbl(dr.Rows(0)("valor_taxa_entrega").ToString()), "#0.00")
                lbl_total.Text = Format(CDbl(dr.Rows(0)("total_pedido").ToString()), "#0.00")
                lbl_status_pedido.Text = dr.Rows(0)("status_pedido").ToString()
                lbl_id_cliente.Text = dr.Rows(0)("id_cliente").ToString()
                lbl_troco_para.Text = Format(CDbl(dr.Rows(0)("troco_para").ToString()), "#0.00")
                lbl_origem_pedido.Text = dr.Rows(0)("origem_pedido").ToString()
                lbl_descricao_tp_cartao.Text = dr.Rows(0)("descricao_tp_cartao").ToString()
                lbl_casback_utilizado.Text = dr.Rows(0)("credito_usado").ToString()
            End If
            ' Items are looked up by the key now in lbl_pedido, not vChaveUnica, and come back
            ' ordered by posicao. Grid columns end up as quantity, name, price, product id, note
            ' and position, and bt_aceitar_Click reads cells by these indexes.
            sql = "Select quantidade,nome_produto,valor_total,id_produto,observacao_produto,posicao from delivery_b where chave_unica = @chave_unica order by posicao asc"
            Dim cmd As MySqlCommand = New MySqlCommand(sql, WConexao)
            cmd.Parameters.AddWithValue("@chave_unica", lbl_pedido.Text)
            Dim rdr As MySqlDataReader
            rdr = cmd.ExecuteReader()
            While rdr.Read
                Dim Pvl As String

                ' The quantity text is converted implicitly to Decimal here, then back to a string
                ' when the row array is built.
                Dim P1 As Decimal = rdr.GetString(0)
                Dim P2 As String = rdr.GetString(1)
                Dim P3 As Decimal = CDec(rdr.GetString(2))
                Dim P4 As String = rdr.GetString(3)
                Dim P5 As String = rdr.GetString(4)
                Dim P6 As String = rdr.GetString(5)
                ' "C" adds the current culture's currency symbol, so column 2 of the grid holds
                ' formatted text rather than a bare number.
                Pvl = P3.ToString("C")
                Dim row As String() = New String() {P1, P2, Pvl, P4, P5, P6}
                ' Rows are appended; the grid is not cleared in this method.
                dbg_produto.Rows.Add(row)

            End While
            ' A MySqlConnection allows only one open reader, so this must close before the
            ' adapters below run on WConexao.
            rdr.Close()
            ' Any obs_cliente row for this phone number makes the aviso warning visible.
            Dim cmd6 = New MySqlDataAdapter("Select * from obs_cliente where telefone_cliente = @telefone_cliente", WConexao)
            cmd6.SelectCommand.Parameters.AddWithValue("@telefone_cliente", lbl_telefone.Text)
            Dim dr6 = New DataTable()
            cmd6.Fill(dr6)

            If dr6.Rows.Count > 0 Then
                aviso.Visible = True
            Else
                aviso.Visible = False
            End If

            ' The favourite lookup uses the customer id just loaded and the restaurant code that
            ' Carregar_Dados_Conexao put in lbl_cod_empresa.
            Dim cmd5 = New MySqlDataAdapter("Select * from favorito where id_cliente = @id_cliente and id_restaurante = @id_restaurante", WConexao)
            cmd5.SelectCommand.Parameters.AddWithValue("@id_cliente", lbl_id_cliente.Text)
            cmd5.SelectCommand.Parameters.AddWithValue("@id_restaurante", lbl_cod_empresa.Text)
            Dim dr5 = New DataTable()
            cmd5.Fill(dr5)

            If dr5.Rows.Count > 0 Then
                pct_coracao.Visible = True
            Else
                pct_coracao.Visible = False
            End If

            ' Counts every delivery_a row for this phone and restaurant, including the order being
            ' shown, so a customer's first order displays 1.
            Dim cmd7 = New MySqlDataAdapter("Select * from delivery_a where telefone_cliente = @telefone_cliente and id_restaurante = @id_restaurante", WConexao)
            cmd7.SelectCommand.Parameters.AddWithValue("@telefone_cliente", lbl_telefone.Text)
            cmd7.SelectCommand.Parameters.AddWithValue("@id_restaurante", lbl_cod_empresa.Text)
            Dim dr7 = New DataTable()
            cmd7.Fill(dr7)

            If dr7.Rows.Count > 0 Then
                lbl_pedidos_deste_cliente.Text = dr7.Rows.Count
            Else
                lbl_pedidos_deste_cliente.Text = "0"
            End If
        Catch ex As Exception
            ' A failure in any query above clears the panel through Limpar_Dados_Pedido and shows
            ' the connection message.
            Limpar_Dados_Pedido()
            MsgBox("Sem conexão com base de dados. Tente novamente.", vbInformation, "Conexão falha.")
        End Try
        ' Sits outside the Try so the connection is closed after both the success and the failure
        ' path.
        WConexao.Close()

        Timer1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Sets up three connection profiles in MyConex, one local and two remote, where the Kl profile
    ''' copies the K settings. Each profile is opened by its own Conexao_Mysql routine. It then
    ''' reads the restaurant whose id is in cmb_key into labels and shared variables.
    ''' </summary>
    Public Sub Carregar_Dados_Conexao()
        '' Conexao local da empresa, onde fornece os produtos, digitam pedidos, etc 
        vLocal_Acesso = "localhost"
        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name = "Conexão com Mysql"
        MyConex.Host = vLocal_Acesso
        MyConex.User = "root"
        MyConex.Senha = "root"
        MyConex.Porta = 3306
        MyConex.Banco = "QueroMais"

        Conexao_Mysql()

        ' Label24 shows the status message MensConex after the local connection attempt.
        Me.Label24.Text = MyConex.MensConex
        vLocalAcessoK = "servidor.example"
        MyConex.DriverK = "{MySQL ODBC 3.51 Driver}"
        MyConex.NameK = "Conexão com Mysql"
        MyConex.HostK = "www.servidor.example"
        MyConex.UserK = "usuario_app"
        MyConex.SenhaK = "<SENHA_BANCO_REMOTO>"
        MyConex.PortaK = 3306
        MyConex.BancoK = "evrevo_evrevo"
        Conexao_MysqlK()
        MyConex.DriverKl = MyConex.DriverK
        MyConex.NameKl = MyConex.NameK
        MyConex.HostKl = MyConex.HostK
        MyConex.UserKl = MyConex.UserK
        MyConex.SenhaKl = MyConex.SenhaK
        MyConex.PortaKl = MyConex.PortaK
        MyConex.BancoKl = "evrevo_evrevo"
        Conexao_MysqlKL()

        ' From here on, a failing line is skipped and the next one runs.
        On Error Resume Next

        ' A client-side cursor makes RecordCount report the real row count.
        TB = New Recordset()
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from restaurante where id_restaurante = '" & cmb_key.Text & "'", ConexaoK, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Me.lbl_cod_empresa.Text = TB.Fields("id_restaurante").Value
            vCodigoEmpresa = TB.Fields("id_restaurante").Value
            vCod_Empresa = TB.Fields("id_restaurante").Value
            Me.lbl_nome_empresa.Text = TB.Fields("nome_fantasia_restaurante").Value
            vNomeFantasia = TB.Fields("nome_fantasia_restaurante").Value
            vEndereco = TB.Fields("endereco_restaurante").Value
            vBairro = TB.Fields("bairro_restaurante").Value
            vCidade = TB.Fields("cidade_restaurante").Value
            vTelefone = TB.Fields("telefone_restaurante").Value
            ' vStatusRede = "ok" is one of the two conditions Timer1_Tick checks before it polls
            ' for new orders.
            vStatusRede = "ok"
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Opens only the K profile, with the same settings Carregar_Dados_Conexao gives it.
    ''' </summary>
    Private Sub Conectar_ao_Koomer()
        vLocalAcessoK = "servidor.example"
        MyConex.DriverK = "{MySQL ODBC 3.51 Driver}"
        MyConex.NameK = "Conexão com Mysql"
        MyConex.HostK = "www.servidor.example"
        MyConex.UserK = "usuario_app"
        MyConex.SenhaK = "<SENHA_BANCO_REMOTO>"
        MyConex.PortaK = 3306
        MyConex.BancoK = "evrevo_evrevo"
        Conexao_MysqlK()
    End Sub

    ''' <summary>
    ''' Every tick refreshes the clock. It polls for new orders only when the status button reads
    ''' "RESTAURANTE ABERTO" and the restaurant has loaded. It plays the alert sound while the
    ''' pending count is above zero.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lbl_hora.Text = DateTime.Now.ToLongTimeString

        If bt_status_restaurante.Text = "RESTAURANTE ABERTO" And vStatusRede = "ok" Then
            Carregar_Pedidos_Novos()
        End If

        ' The label text is converted to a number for the comparison, so "0" or "-1" keeps the
        ' sound off.
        If lbl_quantidade_pedidos.Text > 0 Then
            My.Computer.Audio.Play("c:\evrevo\som.wav")
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, logs the closing together with the current status, and sets
    ''' status_restaurante to '0'. The form closes only if both statements succeed; otherwise it
    ''' stays open after the message.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        vPergunta = MsgBox("Deseja realmente fechar o gestor de pedido?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Fechar o gestor?")
        If vPergunta = vbNo Then
            Exit Sub
        End If
        vLog = "Gestor FECHADO pelo estabelecimento com status " & bt_status_restaurante.Text & " às " & Now
        Try
            ' The log date is written as yyyy/MM/dd.
            CriarComando(ConexaoK, "insert into log_comercio(id_restaurante,data,historico,nome_restaurante) values (?, ?, ?, ?)", Me.lbl_cod_empresa.Text, Format(Now, "yyyy/MM/dd"), vLog, Me.lbl_nome_empresa.Text).Execute()
            vLog = ""
            ConexaoK.Execute("update restaurante Set status_restaurante = '0' where id_restaurante = '" & Me.lbl_cod_empresa.Text & "'")

            Me.Close()
        Catch ex As Exception
            MsgBox("Sem conexão com base de dados. Tente novamente.", vbInformation, "Conexão falha.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Accepting an order sets its status to '2' and takes the next ticket number from empresa,
    ''' then increments it. It inserts a delivery header and one comanda_b_temp line per grid item,
    ''' then sends the notification, prints, e-mails and reloads the pending orders.
    ''' </summary>
    Private Sub bt_aceitar_Click(sender As Object, e As EventArgs) Handles bt_aceitar.Click
        ' When no order is shown, the block below is skipped, but printing, e-mail and the reload
        ' still run.
        On Error Resume Next

        If Me.lbl_pedido.Text <> "" Then
            ' A failed read or write of the order goes to Falha: no push, print or e-mail follows.
            On Error GoTo Falha
            ' Disabled before any write, so a second click cannot start another accept while this
            ' one runs.
            Me.bt_aceitar.Enabled = False
            ' Reconnects and reloads the restaurant, so Conexao and lbl_cod_empresa are set before
            ' the writes.
            Me.Carregar_Dados_Conexao()
            Me.txt_id_ncomanda.Text = ""
            ' horario_aceite_recusa receives only the date, in yyyy/MM/dd form.
            sql = "update delivery_a set horario_aceite_recusa = '" & Format(Now(), "yyyy/MM/dd") & "', status_pedido = '2' where chave_unica = @chave_unica"
            WConexao.Open()
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@chave_unica", Me.lbl_pedido.Text)
            WComando.ExecuteNonQuery()
            WConexao.Close()
            Me.lbl_quantidade_pedidos.Text = "0"
            TB1 = New Recordset()
            TB1.CursorLocation = CursorLocationEnum.adUseClient
            ' Takes proxima_comanda from the last empresa row and pads it to nine digits, so 42
            ' becomes 000000042.
            TB1.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB1.RecordCount > 0 Then
                TB1.MoveLast()
                Me.txt_id_ncomanda.Text = TB1.Fields("proxima_comanda").Value
                Me.txt_id_ncomanda.Text = Me.txt_id_ncomanda.Text.PadLeft(9, "0")
            End If
            TB1.Close()

            ' Stores the taken number plus one, so 000000042 leads to 43. The statement has no
            ' where clause, so every empresa row receives it.
            sql = "update empresa set proxima_comanda = '" & CInt(Me.txt_id_ncomanda.Text) + 1 & "'"
            Conexao.Execute(sql)

            ' Strips parentheses, spaces and hyphens, so "(11) 9999-0000" becomes "1199990000".
            vNumeroTelefone = Replace(Me.lbl_telefone.Text, "(", "")
            vNumeroTelefone = Replace(vNumeroTelefone, ")", "")
            vNumeroTelefone = Replace(vNumeroTelefone, " ", "")
            vNumeroTelefone = Replace(vNumeroTelefone, "-", "")
            ' The four ? markers take, in order, the phone, observation, customer name and order
            ' key passed on the next line. Amounts have their comma swapped for a dot.
            sql = "insert into delivery(telefone,valor,pago,id_usuario_atendente,id_usuario_motoboy,horario_pedido,status_acompanhamento, status_pago_motoboy,valor_taxa,id_comanda,id_entrega,maquina_cartao,troco_para,observacao,status_retirada,nome_cliente,id_fornecedor, razao_social,forma_pgto,txt_endereco_retira,txt_bairro_retira,cmb_bairro_retira,txt_taxa_retira,chave_unica) values (?, '" & Replace(Me.lbl_subtotal.Text, ",", ".") & "','Nao','Evrevo','" & "','" & Format(Now(), "HH:mm") & "', 'Aberto','Nao','" & Replace(Me.lbl_taxa_entrega.Text, ",", ".") & "', '" & Me.txt_id_ncomanda.Text & "','" & "', '" & "','" & "',?,'A',?,'" & "','" & "', '" & "','" & "','" &
                "','" & "','0',?)"
            CriarComando(Conexao, sql, vNumeroTelefone, Me.lbl_observacao.Text, Me.lbl_cliente.Text, Me.lbl_pedido.Text).Execute()

            ' Goes through every grid row and skips rows whose name cell is empty.
            For linha As Integer = 0 To Me.dbg_produto.RowCount - 1

                If Me.dbg_produto.Rows(linha).Cells(1).Value <> "" Then
                    '   'se o produto for diferente de vazio ou nulo
                    TBProd = New Recordset()
                    TBProd.CursorLocation = CursorLocationEnum.adUseClient
                    ' Looks up the product by the id in cell 3 to copy its um, porta_saida and
                    ' id_familia into the ticket line.
                    TBProd.Open(CriarComando(Conexao, "Select * from produto where id_produto = ?", Me.dbg_produto.Rows(linha).Cells(3).Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    If TBProd.RecordCount > 0 Then
                        TBProd.MoveFirst()

                        Dim vVal_Unit As Double
                        Dim vVal_Tot As Double

                        ' Unit price is the line total divided by the quantity, so a total of
                        ' 30.00 for a quantity of 3 gives 10.00.
                        vVal_Unit = Me.dbg_produto.Rows(linha).Cells(2).Value / Me.dbg_produto.Rows(linha).Cells(0).Value
                        vVal_Tot = Me.dbg_produto.Rows(linha).Cells(2).Value


                        sql = "" & _
                            "insert into comanda_b_temp (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total, " & _
                            "baixa_estoque,um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia, " & _
                            "turno,imp_compl,status_compl,id_fornecedor,razao_social,taxa_servico,viagem) values (?,'" & "Evrevo" & "', '" & Replace(((Me.dbg_produto.Rows(linha).Cells(0).Value)), ",", ".") & "',?" & _
                            ", " & "?" & ", '" & Format(Now(), "yyyy/MM/dd") & "','" & "Nao" & "','" & "Nao" & "'," & "'" & Replace((vVal_Unit), ",", ".") & "', " & "'" & Replace((vVal_Tot), ",", ".") & "','" & "Nao" & "','" & TBProd.Fields("um").Value & "','" & "" & _
                            "', " & "?" & ",'" & Me.txt_id_ncomanda.Text & "','" & "" & "','" & TBProd.Fields("porta_saida").Value & _
                            "', " & "'" & "K" & "','" & "" & "','" & Format(Now, "HH:mm") & "','" & "" & Me.lbl_cliente_retira.Text & "','" & TBProd.Fields("id_familia").Value & _
                            "', " & "'" & "" & "','" & "" & "','" & "Nao" & "','" & "" & "','" & "" & "','" & "Sim" & "','" & "Nao" & "')"
                        ' The markers receive the phone as id_referencia, cell 3 as id_produto,
                        ' cell 4 as observacao and cell 1 as descricao_produto.
                        CriarComando(Conexao, sql, vNumeroTelefone, Me.dbg_produto.Rows(linha).Cells(3).Value, Me.dbg_produto.Rows(linha).Cells(4).Value, Me.dbg_produto.Rows(linha).Cells(1).Value).Execute()
                    End If
                    TBProd.Close()
                End If

            Next
            ' From here on errors are skipped again, so a failure while notifying no longer jumps
            ' to Falha.
            On Error Resume Next
            ' Any cashback credit above zero opens the message form.
            If Me.lbl_casback_utilizado.Text > 0 Then
                frm_mensagem_3.Show()
            End If
            ' Only orders whose origin reads "koomer" get the push message built in vStatusPedido.
            If Me.lbl_origem_pedido.Text = "koomer" Then
                vStatusPedido = "Obrigado. Seu pedido acabou de ser ACEITO por " & Me.lbl_nome_empresa.Text & ". Logo, logo você estará recebendo."
                Enviar_Push()
            End If
        End If

        If vQtdeViasKoomer > 0 Then
            Imprimir_Vias()
        End If

        wStatusPedCliente = "Confirmado"
        Enviar_Email()
        ' "-1" is set before Carregar_Pedidos_Novos reloads the pending orders.
        lbl_quantidade_pedidos.Text = "-1"
        Me.Carregar_Pedidos_Novos()
        Exit Sub
' Reached from a failed database step in the accept block. The steps after the failing one,
' including the remaining inserts, do not run.
Falha:
        WConexao.Close()
        MsgBox("Sem conexão com base de dados. Tente novamente.", vbInformation, "Conexão falha.")
    End Sub

    ''' <summary>
    ''' Builds a text command on the given ADO connection, with one positional input parameter per
    ''' value in the order passed, matching the ? markers. Each value becomes adVarChar text through
    ''' Convert.ToString, so Nothing becomes empty text. Its size is the text length but never less
    ''' than 1.
    ''' </summary>
    Private Function CriarComando(ByVal conexaoAdo As ADODB.Connection, ByVal textoSql As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim comando As New ADODB.Command()
        comando.ActiveConnection = conexaoAdo
        comando.CommandText = textoSql
        comando.CommandType = CommandTypeEnum.adCmdText
        For Each valor As Object In valores
            Dim texto As String = Convert.ToString(valor)
            comando.Parameters.Append(comando.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto))
        Next
        Return comando
    End Function
End Class
