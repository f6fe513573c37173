' Handles the refuse, dispatch and finish buttons for the order selected on the form, and prints
' that order's ticket. The three button handlers update the delivery_a row whose chave_unica is in
' lbl_pedido. For "koomer" orders they set vStatusPedido and call Enviar_Push, and they set
' wStatusPedCliente before calling Enviar_Email. Each one then writes "-1" into
' lbl_quantidade_pedidos and calls Carregar_Pedidos_Novos to reload the list. They share the
' form-level sql, WComando and WConexao, opening and closing WConexao around each command.
' Finishing also writes through the separate ConexaoK connection, to credit cashback or to track
' per-restaurant order totals. The PrintPage handler draws one page from the labels, the
' dbg_produto grid and the shared header fields, moving the shared cursor vcontador_linha down as
' it goes.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Partial Public Class frm_abertura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A refusal is allowed only while lbl_status_pedido is "0". It sets status_pedido to '1', and
    ''' an empty lbl_pedido makes the click do nothing.
    ''' </summary>
    Private Sub bt_recusar_Click(sender As Object, e As EventArgs) Handles bt_recusar.Click
        Try
            If lbl_pedido.Text <> "" Then

                If lbl_status_pedido.Text = "0" Then
                    ' The key goes in as a parameter, but the timestamp is built into the text.
                    ' Format(Now, "yyyy/MM/dd") carries only the date, so horario_aceite_recusa
                    ' gets no time of day.
                    sql = "update delivery_a set horario_aceite_recusa = '" & Format(Now, "yyyy/MM/dd") & "', status_pedido = '1' where chave_unica = @chave_unica"
                    WConexao.Open()
                    WComando = New MySqlCommand(sql, WConexao)
                    WComando.Parameters.AddWithValue("@chave_unica", lbl_pedido.Text)
                    WComando.ExecuteNonQuery()
                    WConexao.Close()

                    If lbl_origem_pedido.Text = "koomer" Then
                        vStatusPedido = "Seu pedido foi RECUSADO por " & lbl_nome_empresa.Text & ". Entre em contato para saber maiores detalhes."
                        Enviar_Push()
                    End If

                    wStatusPedCliente = "Recusado"
                    Enviar_Email()


                    ' Keep this before the reload call, so Carregar_Pedidos_Novos sees the label
                    ' as "-1" when it runs.
                    lbl_quantidade_pedidos.Text = "-1"

                    ' The list is reloaded first and the detail labels are cleared afterwards.
                    ' Limpar_Dados_Pedido therefore runs last, after all other uses of lbl_pedido
                    ' and lbl_nome_empresa in this handler.
                    Carregar_Pedidos_Novos()
                    Limpar_Dados_Pedido()

                Else

                    MsgBox("Operação não permitida para um pedido que já foi aceite.", vbInformation, "Aviso")

                End If
            End If

        Catch ex As Exception

            ' Every exception raised in the Try lands here and shows the same connection message,
            ' including ones thrown after the update, such as from the push or e-mail helpers.
            WConexao.Close()
            MsgBox("Sem conexão com base de dados. Tente novamente.", vbInformation, "Conexão falha.")

        End Try
    End Sub

    ''' <summary>
    ''' Unlike refusal, there is no status check: any selected order is set to status '4' with a
    ''' date-only horario_despacho. The order details stay on screen after the reload.
    ''' </summary>
    Private Sub bt_entregar_Click(sender As Object, e As EventArgs) Handles bt_entregar.Click
        If lbl_pedido.Text <> "" Then
            Try

                sql = "update delivery_a set horario_despacho = '" & Format(Now, "yyyy/MM/dd") & "', status_pedido = '4' where chave_unica = @chave_unica"
                WConexao.Open()
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@chave_unica", lbl_pedido.Text)
                WComando.ExecuteNonQuery()
                WConexao.Close()

                If lbl_origem_pedido.Text = "koomer" Then
                    vStatusPedido = "Seu pedido do(a) " & lbl_nome_empresa.Text & " saiu para entrega. Já, já estará ai."
                    Enviar_Push()
                End If

                wStatusPedCliente = "Entrega"
                Enviar_Email()

                lbl_quantidade_pedidos.Text = "-1"

                Carregar_Pedidos_Novos()
            Catch ex As Exception

                WConexao.Close()
                MsgBox("Sem conexão com base de dados. Tente novamente.", vbInformation, "Conexão falha.")

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Nothing is caught here. A database error, or a label holding text that is not numeric,
    ''' raises out of this handler.
    ''' </summary>
    Private Sub bt_finalizar_Click(sender As Object, e As EventArgs) Handles bt_finalizar.Click

        ' Both totals start at 0 and are read from the client's row, so this order's credit is
        ' added to meus_creditos and to credito_acumulado.
        Dim Total_Creditos_Pes, Total_Creditos_Acu As Double


        If lbl_pedido.Text <> "" Then

            Conectar_ao_Koomer()
            ' The same status change is written twice. It goes first through the ADODB connection
            ' ConexaoK, which Conectar_ao_Koomer sets up, with the key escaped into the text. It
            ' then goes through WConexao with a parameter.
            ConexaoK.Execute("update delivery_a set status_pedido = '5', pedido_baixado = 'Sim' where chave_unica = '" & MySqlHelper.EscapeString(lbl_pedido.Text) & "'")

            sql = "update delivery_a set status_pedido = '5', pedido_baixado = 'Sim' where chave_unica = @chave_unica"
            WConexao.Open()
            ' Finally closes WConexao even when the command fails, and the exception still rises
            ' out of the handler.
            Try
                WComando = New MySqlCommand(sql, WConexao)
                WComando.Parameters.AddWithValue("@chave_unica", lbl_pedido.Text)
                WComando.ExecuteNonQuery()
            Finally
                WConexao.Close()
            End Try

            ' Cashback is credited only to clients whose orders come from "koomer". The client is
            ' found by the phone in lbl_telefone.
            If lbl_origem_pedido.Text = "koomer" Then 'aqui vou lançar os creditos se o pedido for do KOOMER

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from cliente where telefone_cliente = '" & MySqlHelper.EscapeString(lbl_telefone.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    Total_Creditos_Pes = TB.Fields("meus_creditos").Value
                    Total_Creditos_Acu = TB.Fields("credito_acumulado").Value

                    ' A client counts as first-time when credito_acumulado is 0 or less, not by
                    ' the primeiro_pedido column. For example, with subtotal 50 and
                    ' credito_acumulado 10, both totals go up by 0.5. With credito_acumulado 0,
                    ' they go up by 3.
                    If TB.Fields("credito_acumulado").Value > 0 Then
                        ' lbl_subtotal.Text is converted to a number implicitly, using the current
                        ' culture's decimal separator.
                        Total_Creditos_Pes += lbl_subtotal.Text * 0.01
                        Total_Creditos_Acu += lbl_subtotal.Text * 0.01
                    Else  'esse credito é do cliente que vai receber o cachback de 6%, porque ele é o cliente que está entrando em nossa carteira
                        'agora o primeiro pedido dele é de 6% e os seguintes de 1%
                        Total_Creditos_Pes += lbl_subtotal.Text * 0.06
                        Total_Creditos_Acu += lbl_subtotal.Text * 0.06
                        ConexaoK.Execute("update cliente set primeiro_pedido = 'Nao' where telefone_cliente = '" & MySqlHelper.EscapeString(lbl_telefone.Text) & "'")
                    End If

                End If

                ' This runs even when no client row was found. Both totals then stay 0, and the
                ' WHERE on the same phone matches no rows. Replace swaps a comma decimal for a
                ' point, so a total of 3.5 that formats as "3,5" is written as "3.5".
                ConexaoK.Execute("update cliente set meus_creditos = '" & Replace(Total_Creditos_Pes, ",", ".") & "', credito_acumulado = '" & Replace(Total_Creditos_Acu, ",", ".") & "', primeiro_pedido =  'Nao' where telefone_cliente = '" & MySqlHelper.EscapeString(lbl_telefone.Text) & "'") 'usar esta coluna para seleção no Flash

            End If

            ' Only "koomer" orders get a push. The Else branch handles "link" orders, and any
            ' other origin skips straight to the e-mail.
            If lbl_origem_pedido.Text = "koomer" Then
                vStatusPedido = "Seu pedido foi FINALIZADO por " & lbl_nome_empresa.Text & ". Aproveite e verifique seus CRÉDITOS para compras futuras."
                Enviar_Push()
            Else
                ' aqui vou lançar os meus pedidos, seja LINK ou TEC
                ' agora atualizar já tratar o recordset para lançar os pedidos em Meus-Pedidos,
                If lbl_origem_pedido.Text = "link" Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Rows are keyed by client phone plus restaurant code, so each client has one
                    ' running total per restaurant.
                    TB.Open("Select * from meus_pedidos where telefone_cliente = '" & MySqlHelper.EscapeString(lbl_telefone.Text) & "' and id_restaurante = '" & MySqlHelper.EscapeString(lbl_cod_empresa.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    ' On the first order for this pair, a row is inserted with qtde_pedidos 1, and
                    ' both the last and total values set to lbl_total.
                    If TB.RecordCount = 0 Then
                        sql = "insert into meus_pedidos(telefone_cliente,nome_cliente,data_ultimo_pedido,valor_ultimo_pedido,valor_total_pedido,id_restaurante,qtde_pedidos) values ('" & MySqlHelper.EscapeString(lbl_telefone.Text) & "','" & MySqlHelper.EscapeString(lbl_cliente.Text) & "','" & Format(Now, "yyyy-MM-dd") & "', '" & MySqlHelper.EscapeString(Replace(lbl_total.Text, ",", ".")) & "','" & MySqlHelper.EscapeString(Replace(lbl_total.Text, ",", ".")) & "', '" & MySqlHelper.EscapeString(lbl_cod_empresa.Text) & "','1')"
                        ConexaoK.Execute(sql)
                    Else

                        'atualizar os valores
                        TB.MoveFirst()

                        ' The new total adds the stored valor_total_pedido and
                        ' CDbl(lbl_total.Text), which is read in the current culture. For example,
                        ' 100 plus "25,50" in a comma culture gives 125.5, written as "125.5".
                        Dim total_pedido As Double = TB.Fields("valor_total_pedido").Value + CDbl(lbl_total.Text)

                        ' qtde_pedidos is incremented by the database expression itself, not from
                        ' the value read into TB.
                        sql = "update meus_pedidos set data_ultimo_pedido = '" & Format(Now, "yyyy-MM-dd") & "', valor_ultimo_pedido = '" & MySqlHelper.EscapeString(Replace(lbl_total.Text, ",", ".")) & "', valor_total_pedido = '" & Replace(total_pedido, ",", ".") & "', qtde_pedidos = qtde_pedidos + 1 where id_restaurante = '" & MySqlHelper.EscapeString(lbl_cod_empresa.Text) & "' and telefone_cliente = '" & MySqlHelper.EscapeString(lbl_telefone.Text) & "'"
                        ConexaoK.Execute(sql)

                    End If
                End If
            End If

            wStatusPedCliente = "Finalizado"
            Enviar_Email()

            ' The product list and the detail labels are cleared, and bt_aceitar is enabled again
            ' before the reload.
            flow_pedidos.Controls.Clear()
            Limpar_Dados_Pedido()

            bt_aceitar.Enabled = True
            lbl_quantidade_pedidos.Text = "-1"
            Carregar_Pedidos_Novos()

        End If
    End Sub
    ''' <summary>
    ''' The whole ticket is drawn on one page. Each element is placed at an explicit x, and its y
    ''' comes from vcontador_linha, which each step moves down.
    ''' </summary>
    Private Sub ImpPedido_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpPedido.PrintPage

        Dim Fonte12B As New System.Drawing.Font("Arial", 11, FontStyle.Bold) '(Titulos)
        Dim Fonte10 As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular) '(Preço de Venda)
        Dim Fonte10R As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold) '(Titulo Produto)


        ' vcontador_linha is a shared field, so it must be reset here or the ticket would start
        ' below the previous print's last line.
        vcontador_linha = 0 'iniciar a linha do relatório


        Dim wx As Single = 0.0F
        Dim wy As Single = vcontador_linha
        Dim sWidth As Single = 280.0F
        Dim sHeight As Single = 90.0F
        Dim pen As New Pen(Color.Black)
        ' The 280 by 90 box frames the header block. Its five lines start at y 0, 20, 35, 50 and
        ' 65.
        e.Graphics.DrawRectangle(pen, wx, wy, sWidth, sHeight)

        e.Graphics.DrawString(vNomeFantasia, Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 20
        e.Graphics.DrawString(vBairro, Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 15
        e.Graphics.DrawString(vCidade, Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 15
        e.Graphics.DrawString(vTelefone, Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 15
        e.Graphics.DrawString("Emissão: " & Now, Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 30 'linha para identificar o produto solicitado
        e.Graphics.DrawString("Codigo", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
        e.Graphics.DrawString(lbl_pedido.Text, Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 15
        e.Graphics.DrawString("Cliente", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
        ' The client name is cut to its first 28 characters.
        e.Graphics.DrawString(Mid(lbl_cliente.Text, 1, 28), Fonte10R, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 15
        Dim endereco_cliente As String = lbl_endereco.Text 'faço isso para poder trabalhar com a variavel

        ' The whole address block, from address through reference, is printed only when
        ' lbl_endereco is not empty. Otherwise the item heading follows the client line directly,
        ' with no 30-unit gap.
        If endereco_cliente <> "" Then

            ' Addresses are split at 25 characters. Longer ones print on two lines, the second
            ' holding characters 26 to 81.
            If Len(endereco_cliente) <= 25 Then 'Esse é pequeno
                e.Graphics.DrawString("End.", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
                e.Graphics.DrawString(endereco_cliente, Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
            ElseIf Len(endereco_cliente) > 25 Then 'Essa impressao esta com 2 linhas

                e.Graphics.DrawString("End.", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
                e.Graphics.DrawString(Mid(endereco_cliente, 1, 25), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15

                e.Graphics.DrawString(Mid(endereco_cliente, 26, 56), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15

            End If

            If lbl_complemento.Text <> "" Then
                e.Graphics.DrawString("Compl", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
                e.Graphics.DrawString(lbl_complemento.Text, Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
            End If

            e.Graphics.DrawString("Bairro", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
            e.Graphics.DrawString(lbl_bairro.Text, Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 15

            e.Graphics.DrawString("Comp", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
            e.Graphics.DrawString("", Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 15

            e.Graphics.DrawString("Fone", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
            e.Graphics.DrawString(lbl_telefone.Text, Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 15

            e.Graphics.DrawString("Ref.", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
            'controlar a referencia
            If Len(vReferencia) <= 30 Then 'Essa impressao esta com 1 linhas
                e.Graphics.DrawString(Mid(vReferencia, 1, 30).PadRight(30, " "), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)

            ElseIf Len(vReferencia) > 30 And Len(vReferencia) <= 60 Then 'Essa impressao esta com 2 linhas
                e.Graphics.DrawString(Mid(vReferencia, 1, 30).PadRight(30, " "), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
                e.Graphics.DrawString(Mid(vReferencia, 31, 30).PadRight(30, " "), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)

            ElseIf Len(vReferencia) > 60 Then
                'esta impressao tera 90 de tamanho


                e.Graphics.DrawString(Mid(vReferencia, 1, 30).PadRight(30, " "), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15

                e.Graphics.DrawString(Mid(vReferencia, 31, 30).PadRight(30, " "), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15

                e.Graphics.DrawString(Mid(vReferencia, 61, 30).PadRight(30, " "), Fonte10, Brushes.Black, 40 + 2, vcontador_linha, New StringFormat)

            End If

            ' The reference's last line does not advance the cursor itself. This 30-unit step
            ' covers that line and leaves the gap before the item heading.
            vcontador_linha = vcontador_linha + 30 'linha para identificar o produto solicitado

        End If

        e.Graphics.DrawString("Qtde", Fonte10R, Brushes.Black, 0, vcontador_linha, New StringFormat)
        e.Graphics.DrawString("Produto", Fonte10R, Brushes.Black, 30, vcontador_linha, New StringFormat)
        e.Graphics.DrawString("Total", Fonte10R, Brushes.Black, 220, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 15

        Dim i As Integer

        ' Each grid row prints one item. Cell 0 goes under the Qtde heading, cell 1 is the wrapped
        ' name, cell 2 goes under Total, and cell 4 holds an optional note.
        For i = 0 To dbg_produto.RowCount - 1

            Dim vPos As Integer

            ' A row whose Cells(5) has "00" as its second and third characters starts a main item.
            ' It gets a separator line, its cell 0 at x 0 and its name at x 25. Other rows are
            ' indented as "(+)" entries with the name at x 51.
            If Mid(dbg_produto.Rows(i).Cells(5).Value, 2, 2) = "00" Then 'esse 0 é um item principal do pedido
                vPos = 25
                e.Graphics.DrawString("--------------------------------------------------------------------- ", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
                e.Graphics.DrawString(dbg_produto.Rows(i).Cells(0).Value, Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)
            Else
                vPos = 51
                e.Graphics.DrawString("(+) " & dbg_produto.Rows(i).Cells(0).Value, Fonte10, Brushes.Black, 23, vcontador_linha, New StringFormat)
            End If

            Dim x As String
            x = dbg_produto.Rows(i).Cells(1).Value

            ' Names wrap every 19 characters: 1–19, 20–38, 39–57. Longer names are cut at 57.
            If Len(x) <= 19 Then 'Essa impressao esta com 1 linhas
                e.Graphics.DrawString(Mid(x, 1, 19).PadRight(19, " "), Fonte10, Brushes.Black, vPos, vcontador_linha, New StringFormat)

            ElseIf Len(x) >= 20 And Len(x) <= 38 Then 'Essa impressao esta com 2 linhas
                e.Graphics.DrawString(Mid(x, 1, 19).PadRight(19, " "), Fonte10, Brushes.Black, vPos, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
                e.Graphics.DrawString(Mid(x, 20, 19).PadRight(19, " "), Fonte10, Brushes.Black, vPos, vcontador_linha, New StringFormat)

            ElseIf Len(x) >= 39 Then 'essa impressao esta com 3 linhas
                e.Graphics.DrawString(Mid(x, 1, 19).PadRight(19, " "), Fonte10, Brushes.Black, vPos, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
                e.Graphics.DrawString(Mid(x, 20, 19).PadRight(19, " "), Fonte10, Brushes.Black, vPos, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
                e.Graphics.DrawString(Mid(x, 39, 19).PadRight(19, " "), Fonte10, Brushes.Black, vPos, vcontador_linha, New StringFormat)

            End If

            ' The total is drawn at the cursor's current height, which after wrapping is the
            ' name's last line. A three-line name therefore has its total beside the third line.
            e.Graphics.DrawString(dbg_produto.Rows(i).Cells(2).Value, Fonte10, Brushes.Black, 220, vcontador_linha, New StringFormat)

            vcontador_linha = vcontador_linha + 15

            'imprimir a observação do produto
            If dbg_produto.Rows(i).Cells(4).Value <> "" Then
                ' The note prints on a single line at x 30 with no wrapping.
                e.Graphics.DrawString(dbg_produto.Rows(i).Cells(4).Value, Fonte10, Brushes.Black, 30, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 15
            End If


        Next i

        e.Graphics.DrawString("--------------------------------------------------------------------- ", Fonte10, Brushes.Black, 0, vcontador_linha, New StringFormat)

        ' After the last item's separator, the totals block starts 30 units lower. Its lines are
        ' 20 units apart, and the payment section comes 45 units below the Total line.
        vcontador_linha = vcontador_linha + 30
        e.Graphics.DrawString("Subtotal", Fonte10R, Brushes.Black, 0, vcontador_linha, New StringFormat)
        e.Graphics.DrawString(lbl_subtotal.Text, Fonte10R, Brushes.Black, 220, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 20
        e.Graphics.DrawString("CashBack Utilizado", Fonte10R, Brushes.Black, 0, vcontador_linha, New StringFormat)
        e.Graphics.DrawString(lbl_casback_utilizado.Text, Fonte10R, Brushes.Black, 220, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 20
        e.Graphics.DrawString("Taxa Entrega", Fonte10R, Brushes.Black, 0, vcontador_linha, New StringFormat)
        e.Graphics.DrawString(lbl_taxa_entrega.Text, Fonte10R, Brushes.Black, 220, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 20
        e.Graphics.DrawString("Total", Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
        e.Graphics.DrawString(lbl_total.Text, Fonte12B, Brushes.Black, 220, vcontador_linha, New StringFormat)

        vcontador_linha = vcontador_linha + 45

        ' Only the exact text "On-Line" prints the already-paid notice. Any other value prints the
        ' payment method and, when present, the card type and the change amount.
        If lbl_forma_pagamento.Text = "On-Line" Then
            e.Graphics.DrawString("Não Cobrar. Pago ON-LINE", Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 25
        Else
            e.Graphics.DrawString("Forma Pagto.: " & lbl_forma_pagamento.Text, Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 25
            If lbl_descricao_tp_cartao.Text <> "" Then
                e.Graphics.DrawString("Cartão: " & lbl_descricao_tp_cartao.Text, Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 25
            End If

            ' The change line prints only when lbl_troco_para's text, compared as a number, is
            ' above zero.
            If lbl_troco_para.Text > 0 Then
                e.Graphics.DrawString("Troco Para.: " & lbl_troco_para.Text, Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
                vcontador_linha = vcontador_linha + 25
            End If

        End If

        If lbl_cliente_retira.Text = "Sim" Then
            e.Graphics.DrawString("O cliente irá retirar o pedido.", Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 25
        End If


        'esta linha para observação
        If lbl_observacao.Text <> "" Then
            e.Graphics.DrawString("Observação do cliente.", Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 15

            ' The customer's note prints as one bold line with no wrapping.
            e.Graphics.DrawString(lbl_observacao.Text, Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 25
        End If

        'Se nao tiver CPF, nao imprimir
        If lbl_cpf.Text <> "" Then
            e.Graphics.DrawString("Emitir cupom fiscal para o CPF", Fonte12B, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 15

            ' The CPF is indented to x 75 on the line under its heading.
            e.Graphics.DrawString(lbl_cpf.Text, Fonte12B, Brushes.Black, 75, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 35
        End If

        'Imprimir a Chave Pix se tiver
        If vChave_Pix <> "" Then
            vcontador_linha = vcontador_linha + 15
            e.Graphics.DrawString("CHAVE PIX: " & vChave_Pix, Fonte10R, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + 20
            ' The QR image is read from a fixed path on every print and drawn at its own size at x
            ' 75. It is disposed right after drawing, and 150 units are reserved below it.
            Dim imageAsBgPic As System.Drawing.Image = System.Drawing.Image.FromFile("c:\evrevo\qrpix.jpg")
            Dim y1 As Integer = vcontador_linha
            Dim x1 As Integer = 75
            e.Graphics.DrawImage(imageAsBgPic, x1, y1)
            imageAsBgPic.Dispose()

            vcontador_linha = vcontador_linha + 150

        End If

        ' The handler always reports that no page follows, so nothing beyond the first page is
        ' printed however long the item list is.
        e.HasMorePages = False

    End Sub
End Class
