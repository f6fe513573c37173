' Collects a promotional message, shows recipient counts and prices for three audiences, and
' submits the message as a pending request. On load, three ADODB queries over ConexaoK count the
' recipients, and each count is multiplied by vVALOR_MENSAGEM. The counts and prices are stored as
' label text. Saving reads the price of the checked option back from its label and inserts a row
' through a parameterized MySqlCommand on WConexao. Clearing the form sets these labels back to
' zero, so a later save records zero until the form is loaded again.
Imports MySql.Data.MySqlClient
Public Class frm_cad_divulgacao
    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Form()
    End Sub
    Private Sub Rotina_Limpar_Form()
        dt_data_emissao.Value = Now
        txt_mensagem.Text = ""
        opt_push.Checked = True
        lbl_n_push.Text = "0"
        lbl_n_meus_clientes.Text = "0"
        lbl_n_geral.Text = "0"
        ' The prices use a comma decimal separator, matching what the save converts back into a
        ' Double.
        lbl_valor_push.Text = "0,00"
        lbl_valor_meus_clientes.Text = "0,00"
        lbl_valor_geral.Text = "0,00"
        dt_data_emissao.Value = Now
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal; for
    ''' example, O'Brien becomes O''Brien.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    Private Sub frm_cad_divulgacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The client-side cursor makes RecordCount return the real number of rows, which becomes
        ' this restaurant's customer count.
        TB.Open("Select * from meus_pedidos where id_restaurante = '" & TextoSql(vCod_Empresa) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        lbl_n_meus_clientes.Text = TB.RecordCount
        ' The count text is turned back into a number and priced; for example, 12 rows at 0.15
        ' gives 1.8.
        lbl_valor_meus_clientes.Text = (CInt(lbl_n_meus_clientes.Text) * vVALOR_MENSAGEM)
        TB.Close()


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Counts only the clients in the restaurant's city whose push token is not empty.
        TB.Open("Select * from cliente where cidade_cliente = '" & TextoSql(vCIDADE_RESTAURANTE) & "' and token_push <> '" & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        lbl_n_push.Text = TB.RecordCount
        lbl_valor_push.Text = (CInt(lbl_n_push.Text) * vVALOR_MENSAGEM)
        TB.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Counts every client in the city, so this number is never smaller than the push count.
        TB.Open("Select * from cliente where cidade_cliente = '" & TextoSql(vCIDADE_RESTAURANTE) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        lbl_n_geral.Text = TB.RecordCount
        lbl_valor_geral.Text = (CInt(lbl_n_geral.Text) * vVALOR_MENSAGEM)
        TB.Close()

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Dim vTipo_Abrangencia As String
        Dim vValor As Double

        ' An empty message ends the save silently.
        If txt_mensagem.Text = "" _
            Then
            Exit Sub
        End If

        ' Maps the option to the stored type code 0, 1 or 2 and converts the label text to a
        ' Double.
        If opt_push.Checked = True Then
            vTipo_Abrangencia = "0"
            vValor = lbl_valor_push.Text
        ElseIf opt_meus_clientes.Checked = True Then
            vTipo_Abrangencia = "1"
            vValor = lbl_valor_meus_clientes.Text
        ElseIf opt_geral.Checked = True Then
            vTipo_Abrangencia = "2"
            vValor = lbl_valor_geral.Text
        End If


        ' status and aprovado start at '0', which leaves the request awaiting approval.
        sql = "insert into divulgacao (data_solicitacao,id_restaurante,nome_restaurante,mensagem,valor,status,data_agendada,tipo,aprovado) values (@data_solicitacao, @id_restaurante, @nome_restaurante, @mensagem, @valor, '0', @data_agendada, @tipo, '0')"

        ' The connection is opened before Try, and Finally closes it even if the insert throws.
        WConexao.Open()
        Try

            Wcomando = New MySqlCommand(sql, WConexao)
            Wcomando.Parameters.AddWithValue("@data_solicitacao", Format(dt_data_emissao.Value, "yyyy/MM/dd"))
            Wcomando.Parameters.AddWithValue("@id_restaurante", frm_abertura.lbl_cod_empresa.Text)
            Wcomando.Parameters.AddWithValue("@nome_restaurante", frm_abertura.lbl_nome_empresa.Text)
            Wcomando.Parameters.AddWithValue("@mensagem", txt_mensagem.Text)
            ' The Double becomes text, and a comma is swapped for a dot; for example, 1,8 becomes
            ' 1.8.
            Wcomando.Parameters.AddWithValue("@valor", Replace(vValor, ",", "."))
            Wcomando.Parameters.AddWithValue("@data_agendada", Format(dt_data_agendada.Value, "yyyy/MM/dd"))
            Wcomando.Parameters.AddWithValue("@tipo", vTipo_Abrangencia & "")
            Wcomando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try

        Rotina_Limpar_Form()
        MsgBox("Sua divulgação foi enviada para aprovação.", vbInformation, "Informação.")
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        '' Show e MDI - Abrindo outro form 
        frm_mensagem_1.MdiParent = frm_menu
        ' Opens the other form as an MDI child of frm_menu.
        frm_mensagem_1.Show()


    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        '' Show e MDI - Abrindo outro form 
        frm_pesq_divulgacao.MdiParent = frm_menu
        frm_pesq_divulgacao.Show()
    End Sub

End Class
