' Calls a courier for a delivery. On load, the form builds a comma list of the ids of couriers
' marked as working. When the call button is pressed, it checks the fee, finds the company by the
' restaurant CNPJ, inserts a client row taken from the opening form's labels and reads back that
' client's id. It then inserts a service row that ties together the company, the client, the fee
' values and the courier list, and posts one push request for each working courier who has a
' device. The list must be built on load, before any click, because the service row stores it as
' it stands. Both handlers reuse the shared recordset TB and the connection ConexaoKL.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Drawing.Drawing2D
Imports System.Text

Public Class frm_cad_chamar_motoboy
    ''' <summary>
    ''' Comma-separated courier ids built by Gerar_Motoboys_On_line and written to
    ''' servico_array_motoboy. It starts as Nothing, which VB treats as equal to "", so the first id
    ''' is assigned without a leading comma. For example, ids 4, 7 and 9 give "4,7,9", and if no
    ''' courier is working it stays empty.
    ''' </summary>
    Dim wMotoboy_On_Line As String

    Private Sub bt_cancelar_Click(sender As Object, e As EventArgs) Handles bt_cancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and then single quotes, so the value can sit inside a quoted MySQL
    ''' literal. For example, O'Hara\B becomes O''Hara\\B.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub bt_chamar_Click(sender As Object, e As EventArgs) Handles bt_chamar.Click
        ' Until the service row is written, a failing statement (a fee that is not a number, a
        ' failed query or insert) goes to Falha, and the request is not reported as made.
        On Error GoTo Falha
        Dim wCodigo As Integer

        ' CDbl throws on label text that is not a number, and that error goes to Falha. A fee of
        ' zero or less shows the wrong-fee message and, unlike the other outcomes, leaves the form
        ' open.
        If CDbl(lbl_Valor_Taxa_Motoboy.Text) > 0 Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count, which the test
            ' below depends on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from tbl_empresa where empresa_cnpj = '" & Texto_Sql(vCNPJ_Restaurante) & "'", ConexaoKL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The company id is kept in the global vCodigo_Welriza_Log and also copied to
                ' wCodigo, which both inserts below use.
                vCodigo_Welriza_Log = TB.Fields("empresa_id").Value
                wCodigo = vCodigo_Welriza_Log
                Dim wRazao_Social As String
                Dim wNome_Fantasia As String
                Dim wCNPJ As String
                Dim wInscrição_estadual As String
                Dim wLogradouro As String
                Dim wNumero As Integer
                Dim wBairro As String
                Dim wCidade As String
                Dim wUF As String
                Dim wTelefone As String
                Dim wCelular As String
                Dim wEmail As String
                Dim wSenha As String
                Dim wStatus As String

                ' The client comes from the opening form's labels. The state is fixed to SP, the
                ' number to 0 and the status to "1", and the one telephone label fills both the
                ' phone and the cellphone columns.
                wRazao_Social = frm_abertura.lbl_cliente.Text
                wNome_Fantasia = ""
                wCNPJ = ""
                wInscrição_estadual = ""
                wLogradouro = frm_abertura.lbl_endereco.Text
                wNumero = 0
                wBairro = frm_abertura.lbl_bairro.Text
                wCidade = frm_abertura.lbl_cidade.Text
                wUF = "SP"
                wTelefone = frm_abertura.lbl_telefone.Text
                wCelular = frm_abertura.lbl_telefone.Text
                wEmail = ""
                wSenha = ""
                wStatus = "1"

                ' Only the values read from labels pass through Texto_Sql. The other values are
                ' empty strings or fixed constants, and numbers are written as quoted literals
                ' that MySQL converts.
                sql = "insert into tbl_cliente(" _
                    & "cliente_razao_social, " _
                    & "cliente_nome_fantasia," _
                    & "cliente_cnpj," _
                    & "cliente_ie," _
                    & "cliente_logradouro," _
                    & "cliente_numero, " _
                    & "cliente_bairro," _
                    & "cliente_cidade," _
                    & "cliente_uf," _
                    & "cliente_telefone," _
                    & "cliente_celular," _
                    & "cliente_email," _
                    & "cliente_senha," _
                    & "cliente_status, " _
                    & "cliente_id_empresa" _
                    & ") values (" _
                    & "'" & Texto_Sql(wRazao_Social) & "'," _
                    & "'" & wNome_Fantasia & "'," _
                    & "'" & wCNPJ & "', " _
                    & "'" & wInscrição_estadual & "'," _
                    & "'" & Texto_Sql(wLogradouro) & "'," _
                    & "'" & wNumero & "'," _
                    & "'" & Texto_Sql(wBairro) & "', " _
                    & "'" & Texto_Sql(wCidade) & "'," _
                    & "'" & wUF & "'," _
                    & "'" & Texto_Sql(wTelefone) & "'," _
                    & "'" & Texto_Sql(wCelular) & "', " _
                    & "'" & wEmail & "'," _
                    & "'" & wSenha & "'," _
                    & "'" & wStatus & "'," _
                    & "'" & wCodigo & "'" _
                    & ")"

                ConexaoKL.Execute(sql)
                Dim vcliente_id As Integer
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The client just inserted on this connection. If no row comes back, vcliente_id
                ' stays 0 and the service row is written with client 0.
                TBPesq.Open("Select * from tbl_cliente where cliente_id = LAST_INSERT_ID()", ConexaoKL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    ' An id matches at most one row, so MoveLast simply lands on that row.
                    TBPesq.MoveLast()
                    vcliente_id = TBPesq.Fields("cliente_id").Value
                End If
                TBPesq.Close()

                Dim servico_data_hora As String
                ' A 24-hour text timestamp in the layout MySQL accepts for a datetime literal.
                servico_data_hora = Format(Now, "yyyy-MM-dd HH:mm:ss")

                Dim wEndereco_Entrega As String
                wEndereco_Entrega = vEnderecoLog


                Dim servico_km_distancia As Double
                ' The distance is always recorded as 3, whatever the address.
                servico_km_distancia = 3

                ' The gross and net fees come from globals set before this form is used. They are
                ' stored in servico_valor_servico and servico_valor_liquido_servico.
                Dim vServico_valor_servico As Double = vValorTxMotoboyBruta    'calculo de valor da taxa do motoboy
                Dim servico_valor_liquido As Double = vValorTxMotoboy

                Dim servico_detalhes As String = ""
                Dim servico_aceito As Integer = 0
                Dim servico_coletado As Integer = 0
                Dim servico_entregue As Integer = 0
                Dim servico_recebido As Integer = 0
                Dim servico_pago As Integer = 0
                Dim servico_observacao_cliente As String = ""
                Dim servico_observacao_motoboy As String = ""
                Dim servico_finalizado As Integer = 0
                Dim servico_array_motoboy As String = wMotoboy_On_Line


                ' A new service starts with every status flag at 0 and carries the courier list
                ' captured when the form loaded.
                sql = "insert into tbl_servico (" _
                & "servico_empresa_id," _
                & "servico_cliente_id," _
                & "servico_data_hora_chamada, " _
                & "servico_endereço_entrega, " _
                & "servico_km_distancia," _
                & "servico_valor_servico," _
                & "servico_valor_liquido_servico," _
                & "servico_detalhes," _
                & "servico_aceito," _
                & "servico_coletado," _
                & "servico_entregue, " _
                & "servico_recebido," _
                & "servico_pago," _
                & "servico_observacao_cliente," _
                & "servico_observacao_motoboy," _
                & "servico_finalizado," _
                & "servico_array_motoboy" _
                & ") values (" _
                & "'" & wCodigo & "'," _
                & " '" & vcliente_id & "'," _
                & " '" & servico_data_hora & "'," _
                & "'" & Texto_Sql(wEndereco_Entrega) & "', " _
                & "'" & servico_km_distancia & "', " _
                & "'" & Replace(vServico_valor_servico, ",", ".") & "'," _
                & "'" & Replace(servico_valor_liquido, ",", ".") & "', " _
                & "'" & servico_detalhes & "', " _
                & "'" & servico_aceito & "'," _
                & "'" & servico_coletado & "'," _
                & "'" & servico_entregue & "', " _
                & "'" & servico_recebido & "'," _
                & "'" & servico_pago & "'," _
                & "'" & servico_observacao_cliente & "', " _
                & "'" & servico_observacao_motoboy & "'," _
                & "'" & servico_finalizado & "'," _
                & "'" & servico_array_motoboy & "'" _
                & ")"

                ConexaoKL.Execute(sql)

                'envio do push para os apps dos motoboys

                Dim wMSG As String = "Tem entrega esperando. Abra app e verifique."

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Every courier who is working and has a device gets the push.
                TB.Open("Select * from tbl_motoboy where device_motoboy <> '' and trabalhando_motoboy = '1'", ConexaoKL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The query filters out couriers with an empty device or who are not working. Each
                ' remaining courier row costs one HTTP round trip, made one after another on the
                ' UI thread.
                Do While Not TB.EOF
                    ' The service is written: a failed push neither stops the others nor undoes
                    ' the request.
                    On Error Resume Next
                    Dim token_push As String = TB.Fields("token_push").Value

                    ' The form body takes the courier's token_push value. The name, title and
                    ' message are fixed texts.
                    Dim postData = "device_motoboy=" & token_push & "&motoboy_nome=" & "Joao" & "&titulo=" & "Tem entrega esperando." & "&mensagem=" & "Tem entrega esperando. Abra o aplicativo e verifique"

                    Dim request As WebRequest
                    ' A form-encoded POST. ContentLength is set to the UTF-8 byte count before the
                    ' request stream is opened and written.
                    request = WebRequest.Create("http://servidor.example/log/aplicativo/envia_push_log.php")
                    request.Method = "POST"
                    Dim byteArray As Byte() = Encoding.UTF8.GetBytes(postData)
                    request.ContentType = "application/x-www-form-urlencoded"
                    request.ContentLength = byteArray.Length
                    Dim dataStream As Stream = request.GetRequestStream
                    dataStream.Write(byteArray, 0, byteArray.Length)
                    dataStream.Close()

                    ' The server's reply is only printed to the debug output, and its content
                    ' never decides anything.
                    Dim response As WebResponse = request.GetResponse
                    dataStream = response.GetResponseStream
                    Dim reader As New StreamReader(dataStream)
                    Dim responseFromServer As String = reader.ReadToEnd
                    Debug.Print(responseFromServer)
                    reader.Close()
                    dataStream.Close()
                    response.Close()

                    ' MoveNext runs even when an earlier step in the pass failed, so the loop
                    ' still reaches EOF.
                    TB.MoveNext()
                Loop
                TB.Close()


                ' Reached once the service row exists, whether or not the pushes went through.
                MsgBox("Aguarde o motoboy.", MsgBoxStyle.Information, "Aguarde.")
                Me.Close()
            Else
                ' No company row matches the CNPJ, so nothing is inserted and the form closes.
                MsgBox("Empresa não habilitada para uso da logistica do Welriza Log. Entre em contato com seu suporte.", MsgBoxStyle.Information, "Informação.")
                Me.Close()
            End If

        Else
            MsgBox("Valor da taxa de entrega incorreta", MsgBoxStyle.Information, "Informação.")
        End If
        ' Keeps the normal paths from falling through into the Falha handler.
        Exit Sub
Falha:
        ' The form stays open so the user can press the button again.
        MsgBox("Não foi possível chamar o motoboy. Tente novamente.", MsgBoxStyle.Information, "Informação.")
    End Sub
    Private Sub frm_cad_chamar_motoboy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs once per form instance. The list is appended to and never cleared, so it reflects
        ' who was working when the form opened.
        Gerar_Motoboys_On_line()
    End Sub
    Private Sub Gerar_Motoboys_On_line()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The recordset is only read. A client-side cursor gives a reliable RecordCount for the
        ' guard below.
        TB.Open("Select * from tbl_motoboy where trabalhando_motoboy = '1'", ConexaoKL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Each id is appended with a comma separator, except the first.
                If wMotoboy_On_Line = "" Then
                    wMotoboy_On_Line = TB.Fields("motoboy_id").Value

                Else
                    wMotoboy_On_Line = wMotoboy_On_Line & "," & TB.Fields("motoboy_id").Value
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

End Class
