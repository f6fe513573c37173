' Loads the restaurant's settings and today's opening shifts, checks the stored manager version
' against the value this build expects, and lists the restaurant's orders as clickable labels in a
' flow panel. Settings, restaurant and customer lookups go through ADODB recordsets in TB, and
' parameterized ones are built by Criar_Comando. Listing uses the MySQL connection WConexao on
' table delivery_a. Clicking an order label stores its key in vChaveUnica, clears the product
' grid, calls ConsultarPedido and then sets the action buttons from the status code in
' lbl_status_pedido. lbl_quantidade_pedidos carries the pending-order count from one refresh to
' the next.
Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports MySql.Data.MySqlClient

Partial Public Class frm_abertura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key of the order picked in the list, taken from the clicked label's Name in Label_Click. The
    ''' loop that rebuilds the list declares a local of the same name, so rebuilding does not change
    ''' this field.
    ''' </summary>
    Dim vChaveUnica As String
    ''' <summary>
    ''' Text sent as the push message by Enviar_Push.
    ''' </summary>
    Dim vStatusPedido As String
    ''' <summary>
    ''' Holds Now.DayOfWeek converted to its number as text, with Sunday as "0" through Saturday as
    ''' "6". Load matches it against those strings to pick the shift columns.
    ''' </summary>
    Dim vDIA_DA_SEMANA As String
    Dim vChave_Pix As String
    ''' <summary>
    ''' Version number this build expects. Load compares it with empresa.versao_gestor.
    ''' </summary>
    Dim vVersao_Gestor As Integer
    ''' <summary>
    ''' Counts order labels added by Carregar_Pedidos_Novos. It is not reset between rebuilds, so it
    ''' keeps growing across refreshes.
    ''' </summary>
    Dim vContadorPedido As Integer

    Private WithEvents ImpPedido As Printing.PrintDocument

    Friend WithEvents pct_imagem As PictureBox
    Friend WithEvents lbl_cod_empresa As Label
    Friend WithEvents lbl_data As Label
    Friend WithEvents lbl_hora As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents flow_pedidos As FlowLayoutPanel
    Friend WithEvents dbg_produto As DataGridView
    Friend WithEvents lbl_pedido As Label
    Friend WithEvents lbl_cliente As Label
    Friend WithEvents lbl_endereco As Label
    Friend WithEvents lbl_bairro As Label
    Friend WithEvents lbl_cidade As Label
    Friend WithEvents lbl_data_aceite As Label
    Friend WithEvents lbl_hora_aceite As Label
    Friend WithEvents lbl_forma_pagamento As Label
    Friend WithEvents lbl_total As Label
    Friend WithEvents lbl_taxa_entrega As Label
    Friend WithEvents lbl_subtotal As Label
    Friend WithEvents bt_finalizar As Button
    Friend WithEvents bt_entregar As Button
    Friend WithEvents bt_recusar As Button
    Friend WithEvents bt_aceitar As Button
    Friend WithEvents bt_status_restaurante As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents lbl_telefone As Label
    Friend WithEvents lbl_emitir_cupom As Label
    Friend WithEvents lbl_cpf As Label
    Friend WithEvents lbl_observacao As Label
    Friend WithEvents lbl_cliente_retira As Label
    Friend WithEvents lbl_status_pedido As Label
    Friend WithEvents lbl_quantidade_pedidos As Label
    Friend WithEvents aviso As PictureBox
    Friend WithEvents pct_coracao As PictureBox
    Friend WithEvents lbl_troco_para As Label
    Friend WithEvents lbl_origem_pedido As Label
    Friend WithEvents cmb_key As ComboBox
    Friend WithEvents bt_gerenciador As Button

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Looks up the customer by the phone number shown in lbl_telefone and posts their push token
    ''' and vStatusPedido as a form-encoded body. The server's reply is read but not used.
    ''' </summary>
    Private Sub Enviar_Push()
        Dim vToken As String, msg As String

        msg = vStatusPedido
        ' With no phone number there is no customer to look up, so it returns before TB is opened.
        ' That is why the TB.Close at the end is not reached on this path.
        If lbl_telefone.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' If several customers share the number, only the first row's token is used.
        TB.Open(Criar_Comando("Select * from cliente where telefone_cliente = ?", lbl_telefone.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            vToken = TB.Fields("token_push").Value

            ' For example, token "abc" with message "2" produces the body "token=abc&msg=2".
            Dim postData As String = "token=" & vToken & "&msg=" & msg
            Dim request As WebRequest = WebRequest.Create("http://app.example/admin/aplicativo/enviaPush.php")
            ' Set the Method property of the request to POST.
            request.Method = "POST"
            ' Create POST data and convert it to a byte array.
            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)
            ' Set the ContentType property of the WebRequest.
            request.ContentType = "application/x-www-form-urlencoded"
            ' Set the ContentLength property of the WebRequest.
            request.ContentLength = byteArray.Length
            ' Get the request stream.
            Dim dataStream As Stream = request.GetRequestStream()
            ' Write the data to the request stream.
            dataStream.Write(byteArray, 0, byteArray.Length)
            ' Close the Stream object.
            dataStream.Close()
            ' Get the response.
            Dim response As WebResponse = request.GetResponse()
            ' Get the stream containing content returned by the server.
            dataStream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim reader As New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()
            ' Clean up the streams.
            reader.Close()
            dataStream.Close()
            response.Close()

        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Wraps a query with exactly one "?" placeholder in an ADODB command on ConexaoK, bound to
    ''' valor as a Unicode string input. Passing the command to Recordset.Open lets the caller leave
    ''' the connection argument empty. Callers here use it for lookups by phone number and by
    ''' restaurant id.
    ''' </summary>
    Private Function Criar_Comando(sql As String, valor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        cmd.CommandText = sql
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' The declared parameter size is the value's length but never below 1, so an empty value
        ' still gets a positive size. For example, "" is sent with size 1 and "11999" with size 5.
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, valor.Length), valor))
        Return cmd
    End Function
    ''' <summary>
    ''' Enables all five action buttons, then disables the ones that do not fit the current status
    ''' code. Any code other than 0, 2, 3 or 4 (such as 1 or 5) leaves all five enabled.
    ''' </summary>
    Private Sub Verificar_Status_Pedido()
        bt_aceitar.Enabled = True
        bt_recusar.Enabled = True
        bt_entregar.Enabled = True
        Button3.Enabled = True
        bt_finalizar.Enabled = True

        ' Status "0" is a new order, so only accept and refuse remain available.
        If lbl_status_pedido.Text = "0" Then
            bt_entregar.Enabled = False
            Button3.Enabled = False
            bt_finalizar.Enabled = False
        ElseIf lbl_status_pedido.Text = "2" Or lbl_status_pedido.Text = "3" Then
            bt_aceitar.Enabled = False
            bt_recusar.Enabled = False
        ElseIf lbl_status_pedido.Text = "4" Then
            bt_aceitar.Enabled = False
            bt_recusar.Enabled = False
            bt_entregar.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The order of steps matters. The connection data is loaded before any query, the version
    ''' check can end the program before the restaurant is read, and the button caption set here
    ''' decides whether Carregar_Pedidos_Novos runs at all.
    ''' </summary>
    Private Sub frm_abertura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WConexao = New MySqlConnection(caminho)

        vDIA_DA_SEMANA = Now.DayOfWeek

        cmb_key.DataSource = Class_ler_arquivo.lerArquivo("c:\evrevo\key.txt", ",")
        ' From here to the end of Load, any runtime error is skipped and execution continues at
        ' the next statement. A missing logo file or a failed query therefore does not stop the
        ' form from opening.
        On Error Resume Next
        Me.pct_imagem.Image = System.Drawing.Bitmap.FromFile("c:\evrevo\logo.jpg")


        Carregar_Dados_Conexao()

        ' The string "1" is converted to the integer 1 on assignment.
        vVersao_Gestor = "1"


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa",
        ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vVALOR_MENSAGEM = TB.Fields("valor_mensagem").Value

            ' On a version mismatch the message form is shown modally, the updater is started, and
            ' End terminates the whole application without finishing Load.
            If TB.Fields("versao_gestor").Value <> vVersao_Gestor Then
                frm_mensagem_2.ShowDialog()
                Process.Start("C:\Evrevo\atualiza.exe")
                End
            End If

        End If
        TB.Close()


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Reads the restaurant whose id is the current text of lbl_cod_empresa.
        TB.Open(Criar_Comando("Select * from restaurante where id_restaurante = ?", lbl_cod_empresa.Text),
        , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vCNPJ_Restaurante = TB.Fields("cnpj_restaurante").Value

            ' A value of "1" is the state that lets the form carry on. Any other value takes the
            ' Else branch below, which disables the controls, shows a message and ends the
            ' program.
            If TB.Fields("bloqueio_restaurante").Value = "1" Then
                ' The column suffix follows the weekday number, with dom for "0" through sab for
                ' "6". For example, on a Wednesday the value is "3", so the abre/fecha _qua
                ' columns fill both shifts.
                If vDIA_DA_SEMANA = "0" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_dom").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_dom").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_dom").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_dom").Value, "HH:mm")
                ElseIf vDIA_DA_SEMANA = "1" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_seg").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_seg").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_seg").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_seg").Value, "HH:mm")
                ElseIf vDIA_DA_SEMANA = "2" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_ter").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_ter").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_ter").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_ter").Value, "HH:mm")
                ElseIf vDIA_DA_SEMANA = "3" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_qua").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_qua").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_qua").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_qua").Value, "HH:mm")
                ElseIf vDIA_DA_SEMANA = "4" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_qui").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_qui").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_qui").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_qui").Value, "HH:mm")
                ElseIf vDIA_DA_SEMANA = "5" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_sex").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_sex").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_sex").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_sex").Value, "HH:mm")
                ElseIf vDIA_DA_SEMANA = "6" Then
                    dt_abre_1.Text = Format(TB.Fields("abre_1_sab").Value, "HH:mm")
                    dt_fecha_1.Text = Format(TB.Fields("fecha_1_sab").Value, "HH:mm")
                    dt_abre_2.Text = Format(TB.Fields("abre_2_sab").Value, "HH:mm")
                    dt_fecha_2.Text = Format(TB.Fields("fecha_2_sab").Value, "HH:mm")
                End If
                ' Builds the shift summary from the formatted times. For example, it gives "1º
                ' Turno: 11:00 às 15:00  |  2º Turno: 18:00 às 23:00".
                lbl_turnos.Text = "1º Turno: " & dt_abre_1.Text & " às " & dt_fecha_1.Text & "  |  2º Turno: " & dt_abre_2.Text & " às " & dt_fecha_2.Text

                ' Only a status of "0" shows the restaurant as closed. Any other value shows it
                ' open, and only the open caption lets the order list load.
                If TB.Fields("status_restaurante").Value = "0" Then
                    Me.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
                    Me.bt_status_restaurante.BackColor = Color.Red
                    Me.bt_status_restaurante.ForeColor = Color.White

                Else
                    Me.bt_status_restaurante.Text = "RESTAURANTE ABERTO"
                    Me.bt_status_restaurante.BackColor = Color.Green
                    Me.bt_status_restaurante.ForeColor = Color.White
                End If

                ' pega a cidade do restaurante para buscar a quantidade de entregadores para ser exibidas no form reserva.
                '-------------------------------------------------------------------------------
                vCIDADE_RESTAURANTE = TB.Fields("cidade_restaurante").Value
                vQtdeViasKoomer = TB.Fields("qtde_vias_koomer").Value
                vCod_Empresa = Me.lbl_cod_empresa.Text
                ' A value of 0 disables Button3; any other number enables it.
                If TB.Fields("qtde_vias_koomer").Value = 0 Then
                    Button3.Enabled = False
                Else
                    Button3.Enabled = True
                End If
                vChave_Pix = TB.Fields("chave_pix").Value
            Else
                ' Blocked restaurants get a disabled closed button and a message, and the program
                ' then terminates.
                Me.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
                Me.bt_status_restaurante.BackColor = Color.Red
                Me.bt_status_restaurante.ForeColor = Color.White
                Me.bt_status_restaurante.Enabled = False
                Me.bt_gerenciador.Enabled = False
                MsgBox("Evrevo bloqueado. Entre em contato pelo telefone (11) 5555-0100 ou consulte sua revenda.", MsgBoxStyle.Information, "Que pena.")
                End
            End If
        End If
        TB.Close()

        Me.lbl_data.Text = Format(Now, "dd/MM/yyyy")
        Me.lbl_hora.Text = Format(Now, "HH:mm:ss")

        ' Creating a directory that already exists is not an error, so this runs on every start.
        IO.Directory.CreateDirectory("c:\Evrevo\fotos_evrevo")

        ' The list is filled first and the detail panel cleared after. The count is then set to
        ' -1, so the next call to Carregar_Pedidos_Novos always sees more orders than before and
        ' rebuilds the list, even when there are none.
        Carregar_Pedidos_Novos()
        Limpar_Dados_Pedido()

        lbl_quantidade_pedidos.Text = "-1"

    End Sub


    ''' <summary>
    ''' Blanks every detail label and the product grid so no data from a previously selected order
    ''' stays on screen. Money fields reset to "0,00" in comma-decimal form.
    ''' </summary>
    Private Sub Limpar_Dados_Pedido()
        lbl_pedido.Text = ""
        lbl_cliente.Text = ""
        lbl_endereco.Text = ""
        lbl_bairro.Text = ""
        lbl_complemento.Text = ""
        lbl_cidade.Text = ""
        lbl_hora_aceite.Text = ""
        lbl_data_aceite.Text = ""
        lbl_forma_pagamento.Text = ""
        lbl_telefone.Text = ""
        lbl_cpf.Text = ""
        lbl_observacao.Text = ""
        lbl_cliente_retira.Text = ""
        lbl_emitir_cupom.Text = ""
        lbl_subtotal.Text = "0,00"
        lbl_taxa_entrega.Text = "0,00"
        lbl_total.Text = "0,00"
        lbl_troco_para.Text = "0,00"
        lbl_descricao_tp_cartao.Text = ""
        Me.aviso.Visible = False
        Me.pct_coracao.Visible = False
        lbl_origem_pedido.Text = ""

        dbg_produto.Rows.Clear()

    End Sub
    ''' <summary>
    ''' Does nothing unless the restaurant shows as open. It counts the restaurant's status '0'
    ''' orders and rebuilds the label list only when that count exceeds the value kept in
    ''' lbl_quantidade_pedidos. For example, going from 2 to 3 pending orders rebuilds the list, but
    ''' 2 to 2 or 2 to 1 does not. The new count is stored in every case, so a later rise from 1 to
    ''' 2 rebuilds again.
    ''' </summary>
    Private Sub Carregar_Pedidos_Novos()
        If bt_status_restaurante.Text = "RESTAURANTE ABERTO" Then
            ' The Finally below closes the connection even when a query throws.
            WConexao.Open()
            Try

                Dim TotalLinhas As Integer
                '---------------------mudança para mysql
                Dim RestaurantesCount As String = "SELECT COUNT(*) FROM delivery_a WHERE status_pedido = '0' and id_restaurante = @id_restaurante"
                Using cmdTotalLinhas = New MySqlCommand(RestaurantesCount, WConexao)
                    cmdTotalLinhas.Parameters.AddWithValue("@id_restaurante", Me.lbl_cod_empresa.Text)
                    TotalLinhas = Convert.ToInt32(cmdTotalLinhas.ExecuteScalar)
                End Using
                '------------------ Finalização da mudança.
                If TotalLinhas > Me.lbl_quantidade_pedidos.Text Then
                    ' The list shows every order of the restaurant except those with status 1 or
                    ' 5, while the count above covers status 0 only. Orders that only move between
                    ' listed statuses therefore do not trigger a rebuild.
                    sql = "Select * from delivery_a where status_pedido <> '5' and status_pedido <> '1' and id_restaurante = @id_restaurante"
                    Dim imgStatus As Image
                    Using cmd_select = New MySqlCommand(sql, WConexao)
                        cmd_select.Parameters.AddWithValue("@id_restaurante", Me.lbl_cod_empresa.Text)

                        Using SDR As MySqlDataReader = cmd_select.ExecuteReader
                            ' Cleared only once a new row set has been fetched, so the list is never
                            ' left empty between the clear and the rebuild. The old labels and their
                            ' images are released.
                            For Each antigo As Label In flow_pedidos.Controls.OfType(Of Label).ToArray()
                                If antigo.Image IsNot Nothing Then antigo.Image.Dispose()
                                antigo.Dispose()
                            Next
                            flow_pedidos.Controls.Clear()

                            Do While SDR.Read

                                ' This local hides the field of the same name for the rest of the
                                ' loop.
                                Dim vChaveUnica As String = SDR("chave_unica").ToString()
                                Dim vNomeCliente As String = SDR("nome_cliente").ToString()
                                Dim vTelefoneCliente As String = SDR("telefone_cliente").ToString()
                                Dim vStatus As String = SDR("status_pedido").ToString()

                                Dim newlabel As Label = New Label()
                                With newlabel
                                    .Size = New Drawing.Size(288, 85)
                                    ' Each new label gets its own handlers, which Label_Click and
                                    ' Label_DoubleClick read back through the sender.
                                    AddHandler newlabel.Click, AddressOf Label_Click
                                    AddHandler newlabel.DoubleClick, AddressOf Label_DoubleClick
                                    .TextAlign = ContentAlignment.MiddleLeft
                                    .Font = New Drawing.Font(newlabel.Font, FontStyle.Bold)
                                    .Font = New Drawing.Font(newlabel.Font.FontFamily, 10, newlabel.Font.Style)
                                    .BorderStyle = BorderStyle.None
                                    .FlatStyle = FlatStyle.Flat
                                    ' vbCr puts the key, name and phone on separate lines within
                                    ' the fixed 288x85 label.
                                    .Text = vChaveUnica & vbCr & vNomeCliente & vbCr & vTelefoneCliente
                                    .Visible = True
                                    ' The order key stored as the control's Name is what
                                    ' Label_Click later reads into the vChaveUnica field.
                                    .Name = vChaveUnica
                                    .ImageAlign = ContentAlignment.MiddleRight
                                    ' Each status code picks the icon drawn at the right edge of
                                    ' the label: waiting for 0, preparing for 2 or 3, and
                                    ' transport for 4.
                                    If vStatus = 0 Then
                                        imgStatus = Image.FromFile("c:\Evrevo\img_espera.jpg")
                                        .Image = imgStatus
                                        lbl_quantidade_pedidos.Text = lbl_quantidade_pedidos.Text + 1
                                    ElseIf vStatus = 1 Then
                                        imgStatus = Image.FromFile("c:\Evrevo\img_recusado.jpg")
                                        .Image = imgStatus
                                    ElseIf vStatus = 2 Or vStatus = 3 Then
                                        imgStatus = Image.FromFile("c:\Evrevo\img_preparo.jpg")
                                        .Image = imgStatus
                                    ElseIf vStatus = 4 Then
                                        imgStatus = Image.FromFile("c:\Evrevo\img_Transporte.jpg")
                                        .Image = imgStatus
                                    ElseIf vStatus = 5 Then
                                        imgStatus = Image.FromFile("c:\Evrevo\img_Finalizado.jpg")
                                        .Image = imgStatus

                                    End If

                                End With
                                flow_pedidos.Controls.Add(newlabel)
                                vContadorPedido += 1


                            Loop
                        End Using
                        ' After a rebuild the accept button is enabled whatever order is selected,
                        ' until a label click runs Verificar_Status_Pedido.
                        Me.bt_aceitar.Enabled = True
                    End Using


                End If
                ' Stores the status '0' count, overwriting any increments made in the loop, so the
                ' next call compares against this number.
                Me.lbl_quantidade_pedidos.Text = TotalLinhas
            Finally
                WConexao.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked order. The grid is emptied first so ConsultarPedido starts from no rows,
    ''' and the buttons are set afterwards because they depend on lbl_status_pedido.
    ''' </summary>
    Private Sub Label_Click(sender As Object, e As EventArgs)
        vChaveUnica = ""
        Dim clickedLabel As Label = CType(sender, Label)

        vChaveUnica = clickedLabel.Name

        dbg_produto.Rows.Clear()
        ConsultarPedido()
        Verificar_Status_Pedido()

    End Sub

    ''' <summary>
    ''' Turning the timer off and back on restarts its interval, so its next Tick comes a full
    ''' interval after the double-click.
    ''' </summary>
    Private Sub Label_DoubleClick(sender As Object, e As EventArgs)
        Timer1.Enabled = False
        Timer1.Enabled = True

    End Sub

End Class
