' Runs the main order screen's buttons, timer and tray icon: it opens and closes the restaurant,
' prints order copies, calls a courier, opens client notes and contacts the customer by e-mail or
' WhatsApp. The open state is kept in the restaurante table and shown by the text and colour of
' bt_status_restaurante. The click handler and Timer2_Tick read that text back to decide what to
' do, so it must stay exactly "RESTAURANTE ABERTO" or "RESTAURANTE FECHADO". Each open or close,
' manual or automatic, adds a row to log_comercio. The ADODB queries build SQL by joining strings
' and pass each text value through TextoSql, while Enviar_Email uses a parameterized MySQL query
' and reads the order shown in the labels and in dbg_produto.
Imports MySql.Data.MySqlClient
Imports System.Net.Mail

Partial Public Class frm_abertura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects which subject and opening text Enviar_Email uses; any value other than the four it
    ''' checks leaves both empty, so only the order summary is sent.
    ''' </summary>
    Private wStatusPedCliente As String
    ''' <summary>
    ''' Enviar_Email clears and rebuilds this and wMsgTexto on every send, so no text carries over
    ''' between e-mails.
    ''' </summary>
    Private wMsgTitulo As String
    Private wMsgTexto As String

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_nome_empresa As Label
    Friend WithEvents Timer2 As Timer

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not when called from a
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In the Finally block, so base cleanup still runs if releasing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and then single quotes so a value can sit inside a quoted MySQL literal,
    ''' where a backslash acts as an escape; for example O'Neil\A becomes O''Neil\\A.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Printing needs an order loaded on screen; an empty order label only shows a notice.
        If lbl_pedido.Text <> "" Then
            Call Imprimir_Vias()
        Else
            MsgBox("Escolha um pedido para impressão.", vbInformation, "Aviso")
        End If
    End Sub
    Private Sub Imprimir_Vias()

        ' Prints one copy per pass: with vQtdeViasKoomer = 2 the counter takes the values 1 and 2
        ' and stops at 3. A count of 0 or less prints nothing.
        vContadorVias = 1

        Do Until vContadorVias > vQtdeViasKoomer
            ImpPedido = New System.Drawing.Printing.PrintDocument
            ImpPedido.Print()
            vContadorVias = vContadorVias + 1
        Loop

    End Sub
    Private Sub bt_status_restaurante_Click(sender As Object, e As EventArgs) Handles bt_status_restaurante.Click
        ' Opening checks first that the company has at least one product row; with none, the
        ' status is left unchanged and a dialog explains why.
        If bt_status_restaurante.Text = "RESTAURANTE FECHADO" Then
            ' Writes the same -1 value that Timer2_Tick writes when it opens the restaurant
            ' automatically.
            lbl_quantidade_pedidos.Text = "-1"
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_restaurante = '" & TextoSql(lbl_cod_empresa.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                sql = "update restaurante set status_restaurante = '1' where id_restaurante = '" & TextoSql(lbl_cod_empresa.Text) & "'"
                ConexaoK.Execute(sql)
                vLog = "Restaurante ABERTO pelo estabelecimento às " & Now
                ' Log date is stored as yyyy/MM/dd, and the full time of the change is kept inside
                ' the history text.
                ConexaoK.Execute("insert into log_comercio(id_restaurante,data,historico,nome_restaurante) values ('" & TextoSql(lbl_cod_empresa.Text) & "','" & Format(Now, "yyyy/MM/dd") & "', '" & TextoSql(vLog) & "','" & TextoSql(lbl_nome_empresa.Text) & "')")
                vLog = ""
                bt_status_restaurante.Text = "RESTAURANTE ABERTO"
                bt_status_restaurante.BackColor = Color.Green
                bt_status_restaurante.ForeColor = Color.White
                Call Carregar_Pedidos_Novos()
            Else

                frm_mensagem.lbl_mensagem.Text = "Não existem produtos cadastrados para a abertura do restaurante."
                frm_mensagem.ShowDialog()
            End If
        Else
            If bt_status_restaurante.Text = "RESTAURANTE ABERTO" Then
                sql = "update restaurante set status_restaurante = '0' where id_restaurante = '" & TextoSql(lbl_cod_empresa.Text) & "'"
                ConexaoK.Execute(sql)
                vLog = "Restaurante FECHADO pelo estabelecimento às " & Now
                ConexaoK.Execute("insert into log_comercio(id_restaurante,data,historico,nome_restaurante) values ('" & TextoSql(lbl_cod_empresa.Text) & "','" & Format(Now, "yyyy/MM/dd") & "', '" & TextoSql(vLog) & "','" & TextoSql(lbl_nome_empresa.Text) & "')")
                vLog = ""
                bt_status_restaurante.Text = "RESTAURANTE FECHADO"
                bt_status_restaurante.BackColor = Color.Red
                bt_status_restaurante.ForeColor = Color.White
                ' A manual close switches Timer2 off, so Timer2_Tick cannot reopen the restaurant
                ' automatically until the timer is turned back on.
                Timer2.Enabled = False
            End If
        End If

        ' Whatever branch ran, the button is then repainted from the stored status_restaurante, so
        ' it shows the database value even when opening was refused. When the stored value is not
        ' "0", Carregar_Pedidos_Novos runs here as well.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from restaurante where id_restaurante = '" & TextoSql(lbl_cod_empresa.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            If TB.Fields("status_restaurante").Value = "0" Then
                bt_status_restaurante.Text = "RESTAURANTE FECHADO"
                bt_status_restaurante.BackColor = Color.Red
                bt_status_restaurante.ForeColor = Color.White
            Else
                bt_status_restaurante.Text = "RESTAURANTE ABERTO"
                bt_status_restaurante.BackColor = Color.Green
                bt_status_restaurante.ForeColor = Color.White
                Call Carregar_Pedidos_Novos()

            End If
        End If

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        frm_quem_pausar.Show()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The notes form needs a customer phone; the phone, name and company code are copied into
        ' its labels before it is shown.
        If lbl_telefone.Text <> "" Then
            cad_observacao_clientes.lbl_telefone_cliente.Text = lbl_telefone.Text
            cad_observacao_clientes.lbl_nome_cliente.Text = lbl_cliente.Text
            cad_observacao_clientes.lbl_cod_empresa.Text = lbl_cod_empresa.Text
            cad_observacao_clientes.Show()
        Else
            MsgBox("Não foi informado nenhum cliente a ser consultado ou ser inserido alguma observação.", vbInformation, "Informação.")
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim vMinuto As String
        Dim vHora As String

        ' Runs only while the restaurant is shown as closed, so an open restaurant is never closed
        ' by this timer.
        If bt_status_restaurante.Text = "RESTAURANTE FECHADO" Then 'Aberto Automatico 
            'Verifica minuto
            vMinuto = Mid(Format(Now, "HH:mm"), 4, 2)
            ' Mid takes characters 4 and 5 of HH:mm, the minutes ("14:35" gives "35"), so the
            ' opening-hours check runs only on five-minute marks.
            If vMinuto = "00" Or vMinuto = "05" Or vMinuto = "10" Or vMinuto = "15" Or vMinuto = "20" Or vMinuto = "25" Or vMinuto = "30" Or vMinuto = "35" Or vMinuto = "40" Or vMinuto = "45" Or vMinuto = "50" Or vMinuto = "55" Then
                lbl_quantidade_pedidos.Text = "-1"
                vHora = Format(Now, "HH:mm")
                'Verifica se é horario de abertura
                If vHora >= dt_abre_1.Text And vHora <= dt_fecha_1.Text Or vHora >= dt_abre_2.Text And vHora <= dt_fecha_2.Text Then
                    ' Unlike the manual path, the automatic opening neither checks for products
                    ' nor calls Carregar_Pedidos_Novos.
                    bt_status_restaurante.Text = "RESTAURANTE ABERTO"
                    sql = "update restaurante set status_restaurante = '1' where id_restaurante = '" & TextoSql(lbl_cod_empresa.Text) & "'"
                    ConexaoK.Execute(sql)
                    vLog = "Restaurante ABERTO automaticamente às " & Now
                    ConexaoK.Execute("insert into log_comercio(id_restaurante,data,historico,nome_restaurante) values ('" & TextoSql(lbl_cod_empresa.Text) & "','" & Format(Now, "yyyy/MM/dd") & "', '" & TextoSql(vLog) & "','" & TextoSql(lbl_nome_empresa.Text) & "')")
                    vLog = ""
                    bt_status_restaurante.BackColor = Color.Green
                    bt_status_restaurante.ForeColor = Color.White
                End If
            End If
        End If
    End Sub

    Private Sub bt_gerenciador_Click(sender As Object, e As EventArgs) Handles bt_gerenciador.Click
        ' The company code goes into the shared vCod_Empresa before frm_senha opens. frm_senha is
        ' not modal, so the card-type check below runs at once.
        vCod_Empresa = lbl_cod_empresa.Text
        frm_senha.Show()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tp_cartao where id_restaurante = '" & TextoSql(lbl_cod_empresa.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A company with no tp_cartao rows gets a critical warning each time the manager button is
        ' pressed.
        If TB.RecordCount = 0 Then
            MsgBox("Prezado cliente. Até o momento, não foi informado, quais os tipos de cartões que seu estabelecimento recebe. Por favor, informar com urgência.", vbCritical, "Aviso")
        End If
    End Sub
    Private Sub frm_abertura_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any error raised while disposing during close is ignored.
        On Error Resume Next
        Me.Dispose()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Both conditions are always evaluated, since And does not short-circuit. Without a loaded
        ' order that has a delivery fee, the courier search form opens instead.
        If lbl_pedido.Text <> "" And lbl_taxa_entrega.Text > 0 Then
            Call Chamar_Motoboy()
        Else
            frm_pesq_ferramentas_motoboy.ShowDialog()
        End If

    End Sub
    Private Sub Chamar_Motoboy()

        ' These shared values are reset first so nothing from an earlier call reaches
        ' frm_cad_chamar_motoboy.
        vValorTxMotoboy = 0
        vEnderecoLog = ""
        vValorTxMotoboyBruta = 0

        vValorTxMotoboyBruta = lbl_taxa_entrega.Text
        ' The courier gets 85% of the delivery fee while the gross fee is kept separately: a fee
        ' of 10.00 shows as 8.50.
        vValorTxMotoboy = lbl_taxa_entrega.Text * 0.85
        ' Address and district are joined with "/" for the courier record.
        vEnderecoLog = lbl_endereco.Text & "/" & lbl_bairro.Text
        frm_cad_chamar_motoboy.lbl_Valor_Taxa_Motoboy.Text = Format(vValorTxMotoboy, "#0.00")
        frm_cad_chamar_motoboy.ShowDialog()

    End Sub
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Limpar_Dados_Pedido()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim website As String
        website = "https://pedidos.example/log/painel/"
        Process.Start(website)
    End Sub
    Private Sub ntf_bandeija_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ntf_bandeija.MouseDoubleClick
        ' Double-clicking the tray icon brings the form back after it was hidden or minimized.
        Me.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub Enviar_Email()

        Dim vListaProduto As String
        ' Looks up the customer's e-mail by the phone shown on screen and uses only the first
        ' matching row; with no row, or a blank address, no e-mail is built or sent.
        Dim daEmail As New MySqlDataAdapter("Select email_cliente from cliente where telefone_cliente = @telefone", WConexao)
        daEmail.SelectCommand.Parameters.AddWithValue("@telefone", lbl_telefone.Text)
        Dim dtEmail As New DataTable
        daEmail.Fill(dtEmail)
        Dim vEmailCliente As String
        If dtEmail.Rows.Count > 0 Then
            vEmailCliente = dtEmail.Rows(0).Item("email_cliente").ToString
        End If
        If vEmailCliente <> "" Then

            Dim Correio As New MailMessage()

            Correio.From = New MailAddress("pedido@pedidos.example")
            Correio.To.Add(vEmailCliente)

            wMsgTitulo = ""
            wMsgTexto = ""

            If wStatusPedCliente = "Confirmado" Then
                wMsgTitulo = lbl_nome_empresa.Text & "CONFIRMOU SEU PEDIDO."
                wMsgTexto = "Você esta recebendo este e-mail de confirmação do seu pedido feito a " & lbl_nome_empresa.Text & vbCr
            ElseIf wStatusPedCliente = "Recusado" Then
                wMsgTitulo = lbl_nome_empresa.Text & " RECUSOU SEU PEDIDO."
                wMsgTexto = "Você esta recebendo este e-mail de confirmação do seu pedido feito porque seu pedido foi recusado pelo " & lbl_nome_empresa.Text & vbCr
            ElseIf wStatusPedCliente = "Entrega" Then
                wMsgTitulo = lbl_nome_empresa.Text & " SEU PEDIDO SAIU PARA ENTREGA."
                wMsgTexto = "Você esta recebendo este e-mail para informar que seu pedido saiu para entrega do " & lbl_nome_empresa.Text & vbCr
            ElseIf wStatusPedCliente = "Finalizado" Then
                wMsgTitulo = lbl_nome_empresa.Text & " PEDIDO FINALIZADO."
                wMsgTexto = "Obrigado por comprar conosco. " & lbl_nome_empresa.Text & vbCr
            End If

            ' Lines are separated with vbCr. The amounts are padded on the left to ten characters
            ' so they roughly line up in the body.
            wMsgTexto = wMsgTexto & vbCr _
                                 & "Código do pedido  : " & lbl_pedido.Text & vbCr _
                                 & "Subtotal.....................R$" & lbl_subtotal.Text.PadLeft(10, Chr(32)) & vbCr _
                                 & "Taxa de entrega......R$" & lbl_taxa_entrega.Text.PadLeft(10, Chr(32)) & vbCr _
                                 & "Total........................... R$" & lbl_total.Text.PadLeft(10, Chr(32)) & vbCr _
                                 & "Produtos" & vbCr

            ' Only grid rows with text in the second column become product lines, formatted as
            ' quantity padded to 6, description and price padded to 2. vListaProduto starts as
            ' Nothing, which & treats as an empty string.
            For i = 0 To dbg_produto.RowCount - 1
                ' Once enabled, this stays in force for the rest of the procedure. Errors from
                ' empty grid cells are passed over.
                On Error Resume Next
                If dbg_produto.Rows(i).Cells(1).Value <> "" Then
                    Dim p1 As String = dbg_produto.Rows(i).Cells(0).Value.ToString.PadLeft(6, Chr(32))
                    Dim p2 As String = dbg_produto.Rows(i).Cells(1).Value.ToString
                    Dim p3 As String = dbg_produto.Rows(i).Cells(2).Value.ToString.PadLeft(2, Chr(32))
                    vListaProduto = vListaProduto & p1 & " - " & p2 & " - " & "R$" & p3 & vbCr
                End If
            Next
            wMsgTexto = wMsgTexto & vListaProduto

            Correio.Subject = wMsgTitulo
            Correio.Body = wMsgTexto

            Dim Smtp_Server As New SmtpClient

            ' Authenticates as the same address that is set as the sender.
            Smtp_Server.Credentials = New Net.NetworkCredential("pedido@pedidos.example", "<SMTP_PASSWORD>")

            Smtp_Server.Host = "mail.pedidos.example"

            Smtp_Server.EnableSsl = True

            Smtp_Server.Port = 587

            ' Timeout is in milliseconds, so Send gives up after 30 seconds.
            Smtp_Server.Timeout = 30000

            On Error Resume Next
            ' Clears any error left from the product loop so that only a failure from Send
            ' triggers the notice below.
            Err.Clear()
            Smtp_Server.Send(Correio)
            If Err.Number <> 0 Then
                MsgBox("Não foi possível enviar o e-mail ao cliente.", vbInformation, "Aviso")
            End If
            ' The client and the message are disposed whether or not the send succeeded, because
            ' errors are resumed past.
            Smtp_Server.Dispose()
            Correio.Dispose()

        End If

    End Sub


    Private Sub lbl_data_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs)

    End Sub



    Private Sub pct_whatsapp_Click(sender As Object, e As EventArgs) Handles pct_whatsapp.Click
        Dim vTelefone As String
        vTelefone = lbl_telefone.Text
        ' Strips spaces, plus signs, hyphens and parentheses so only digits remain: "+1 (23)
        ' 456-7890" becomes "1234567890".
        vTelefone = Replace(vTelefone, " ", "")
        vTelefone = Replace(vTelefone, "+", "")
        vTelefone = Replace(vTelefone, "-", "")
        vTelefone = Replace(vTelefone, "(", "")
        vTelefone = Replace(vTelefone, ")", "")

        Dim strArgument As String

        ' Opens the WhatsApp send page in the default handler with the number and a fixed greeting
        ' in the query string.
        strArgument = "https://api.whatsapp.com/send?phone=" & vTelefone & "&text=Olá. Tudo bem?"

        Process.Start(strArgument)

    End Sub

End Class
