Imports Evrevo

''' <summary>The order desk's jobs: the list, the selected order, the status changes, the restaurant's opening.</summary>
Public Class TestesPedidos

    Private ReadOnly Forms As Evrevo.My.MyProject.MyForms = Global.Evrevo.My.MyProject.Forms

    ''' <summary>
    ''' Returns the order's status_pedido as text; the key is placed straight into the SQL literal.
    ''' </summary>
    Private Function Status(chave As String) As String
        Return CStr(Consultar("select status_pedido from delivery_a where chave_unica = '" & chave & "'"))
    End Function

    <Fact>
    Public Sub Lista_os_pedidos_nao_recusados_nem_finalizados_e_conta_os_novos()
        Dim f = Abertura()
        ' The list loads only while the button reads open; the closed case is tested below.
        f.bt_status_restaurante.Text = "RESTAURANTE ABERTO"
        ' Marking 1001-0002 refused drops it from the list, and 1001-0005 is already finished,
        ' which leaves three panels named by order key.
        Consultar("update delivery_a set status_pedido = '1' where chave_unica = '1001-0002'")
        Chamar(f, "Carregar_Pedidos_Novos")
        Dim nomes = f.flow_pedidos.Controls.Cast(Of Control).Select(Function(c) c.Name).ToList()
        Assert.Equal({"1001-0001", "1001-0003", "1001-0004"}, nomes)
        Assert.Contains("Maria Souza", f.flow_pedidos.Controls(0).Text)
        ' Only 1001-0001 is still at status 0, so one order counts as new.
        Assert.Equal("1", f.lbl_quantidade_pedidos.Text)

        ' A missing status image fails the refresh, and the shared connection is closed again.
        IO.File.Delete("c:\Evrevo\img_espera.jpg")
        f.lbl_quantidade_pedidos.Text = "-1"
        Assert.ThrowsAny(Of Exception)(Sub() Chamar(f, "Carregar_Pedidos_Novos"))
        ' Without the status image the refresh must throw and still leave the shared WConexao
        ' closed.
        Assert.Equal(ConnectionState.Closed, mod_nova_conexao.WConexao.State)
        IO.File.Copy(IO.Path.Combine(Raiz, "assets", "branco.jpg"), "c:\Evrevo\img_espera.jpg")
        Chamar(f, "Carregar_Pedidos_Novos")
        ' With the image restored the refresh gives three panels again, not six, so each load
        ' replaces the panels instead of adding to them.
        Assert.Equal(3, f.flow_pedidos.Controls.Count)
    End Sub

    <Fact>
    Public Sub Restaurante_fechado_nao_carrega_pedidos()
        Dim f = Abertura()
        ' The panel is emptied first, so a count of 0 shows nothing was loaded while the
        ' restaurant was closed.
        f.flow_pedidos.Controls.Clear()
        f.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
        Chamar(f, "Carregar_Pedidos_Novos")
        Assert.Equal(0, f.flow_pedidos.Controls.Count)
    End Sub

    <Fact>
    Public Sub Selecionar_pedido_mostra_dados_produtos_aviso_favorito_e_pedidos_do_cliente()
        Dim f = Abertura()
        Selecionar(f, "1001-0001")
        Assert.Equal("Maria Souza", f.lbl_cliente.Text)
        Assert.Equal("Rua das Acácias, 45", f.lbl_endereco.Text)
        Assert.Equal("Dinheiro", f.lbl_forma_pagamento.Text)
        Assert.Equal(Format(75, "#0.00"), f.lbl_total.Text)
        Assert.Equal(3, f.dbg_produto.Rows.Count)
        ' Row 0 is checked only in columns 0, 1, 3, 4 and 5; column 2 is not compared.
        Assert.Equal({"2", "X-Burger", "1", "Sem cebola", "100"},
                     {0, 1, 3, 4, 5}.Select(Function(c) CStr(f.dbg_produto.Rows(0).Cells(c).Value)))
        ' The customer of 1001-0001 shows the notice and the heart and has two orders; the
        ' customer of 1001-0002 shows neither and has one.
        Assert.True(Exibido(f.aviso))
        Assert.True(Exibido(f.pct_coracao))
        Assert.Equal("2", f.lbl_pedidos_deste_cliente.Text)

        Selecionar(f, "1001-0002")
        Assert.Equal("Cartão", f.lbl_forma_pagamento.Text)
        Assert.Equal("Sim", f.lbl_emitir_cupom.Text)
        Assert.Equal(2, f.dbg_produto.Rows.Count)
        Assert.False(Exibido(f.aviso))
        Assert.False(Exibido(f.pct_coracao))
        Assert.Equal("1", f.lbl_pedidos_deste_cliente.Text)
    End Sub

    <Fact>
    Public Sub Pedido_ja_aceito_nao_e_recusado()
        Dim f = Abertura()
        Selecionar(f, "1001-0003")
        Responder(DialogResult.OK)
        Clicar(f, "bt_recusar_Click")
        ' An order already at status 2 cannot be refused: a "não permitida" message appears and
        ' the status stays 2.
        Assert.Contains("não permitida", Mensagens.Last())
        Assert.Equal("2", Status("1001-0003"))
    End Sub

    <Fact>
    Public Sub Despachar_pedido_passa_ao_status_4()
        Dim f = Abertura()
        Selecionar(f, "1001-0002")
        Clicar(f, "bt_entregar_Click")
        Assert.Equal("4", Status("1001-0002"))
        ' Dispatching keeps the order on the panel, unlike finishing, which clears lbl_pedido.
        Assert.Equal("1001-0002", f.lbl_pedido.Text)
    End Sub

    <Fact>
    Public Sub Finalizar_pedido_link_passa_ao_status_5_e_lanca_meus_pedidos()
        Dim f = Abertura()
        Selecionar(f, "1001-0004")
        Clicar(f, "bt_finalizar_Click")
        Assert.Equal("5", Status("1001-0004"))
        Assert.Equal("Sim", Consultar("select pedido_baixado from delivery_a where chave_unica = '1001-0004'"))
        ' A first finished order for this phone gives a meus_pedidos row of 1 order worth 36; the
        ' next finish raises another customer's row to 3 orders and 210.
        Assert.Equal(1, CInt(Consultar("select qtde_pedidos from meus_pedidos where telefone_cliente = '(11) 95555-0004'")))
        Assert.Equal(36D, CDec(Consultar("select valor_total_pedido from meus_pedidos where telefone_cliente = '(11) 95555-0004'")))
        Assert.Equal("", f.lbl_pedido.Text)

        Selecionar(f, "1001-0002")
        Clicar(f, "bt_finalizar_Click")
        Assert.Equal(3, CInt(Consultar("select qtde_pedidos from meus_pedidos where telefone_cliente = '(11) 97777-0002'")))
        Assert.Equal(210D, CDec(Consultar("select valor_total_pedido from meus_pedidos where telefone_cliente = '(11) 97777-0002'")))
    End Sub

    <Fact>
    Public Sub Finalizar_pedido_koomer_da_cashback_de_6_por_cento_no_primeiro_e_1_depois()
        Dim f = Abertura()
        Selecionar(f, "1001-0003")
        Clicar(f, "bt_finalizar_Click")
        Assert.Equal("5", Status("1001-0003"))
        ' The first finished order earns 6%: 2.22 matches 6% of 37.00, credited both as balance
        ' and as accumulated, and primeiro_pedido becomes "Nao".
        Assert.Equal(2.22D, CDec(Consultar("select meus_creditos from cliente where id_cliente = 3")))
        Assert.Equal(2.22D, CDec(Consultar("select credito_acumulado from cliente where id_cliente = 3")))
        Assert.Equal("Nao", Consultar("select primeiro_pedido from cliente where id_cliente = 3"))

        Selecionar(f, "1001-0001")
        Clicar(f, "bt_finalizar_Click")
        ' Customer 1 is past the first order, so the 1% rate applies; both balances are expected
        ' at 4.
        Assert.Equal(4D, CDec(Consultar("select meus_creditos from cliente where id_cliente = 1")))
        Assert.Equal(4D, CDec(Consultar("select credito_acumulado from cliente where id_cliente = 1")))
    End Sub

    <Fact>
    Public Sub Abrir_e_fechar_o_restaurante_grava_o_status_e_o_log()
        Dim f = Abertura()
        f.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
        Clicar(f, "bt_status_restaurante_Click")
        ' Opening from closed flips the text, stores status 1 and loads four panels, 1001-0002
        ' included since it is not refused here.
        Assert.Equal("RESTAURANTE ABERTO", f.bt_status_restaurante.Text)
        Assert.Equal("1", Consultar("select status_restaurante from restaurante"))
        Assert.Equal(4, f.flow_pedidos.Controls.Count)

        ' The timer is switched on so the check below can show that closing turns it off.
        f.Timer2.Enabled = True
        Clicar(f, "bt_status_restaurante_Click")
        Assert.Equal("RESTAURANTE FECHADO", f.bt_status_restaurante.Text)
        Assert.Equal("0", Consultar("select status_restaurante from restaurante"))
        Assert.False(f.Timer2.Enabled)
        Assert.Equal(2L, Consultar("select count(*) from log_comercio where id_restaurante = '1001' and nome_restaurante = 'Cantina Boa Mesa'"))
    End Sub

    <Fact>
    Public Sub Fechar_o_gestor_grava_o_log_e_fecha_o_restaurante()
        Dim f = Abertura()
        Consultar("update restaurante set status_restaurante = '1'")
        ' The name holds an apostrophe; the lookup doubles it inside the SQL literal and finds the
        ' row, so the name is stored unaltered.
        f.lbl_nome_empresa.Text = "Cantina D'Oro"
        Responder(DialogResult.Yes)
        Clicar(f, "bt_sair_Click")
        Assert.Equal("0", Consultar("select status_restaurante from restaurante"))
        Assert.StartsWith("Gestor FECHADO", CStr(Consultar("select historico from log_comercio where nome_restaurante = 'Cantina D''Oro'")))
    End Sub

    <Fact>
    Public Sub Restaurante_sem_produtos_nao_abre()
        Dim f = Abertura()
        ' With no products, opening is refused through frm_mensagem; the button, the stored status
        ' and the empty log stay as they were.
        Consultar("delete from produto")
        f.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
        Dim mensagem = ""
        Durante(Of frm_mensagem)(Sub(m)
                                     mensagem = m.lbl_mensagem.Text
                                     m.Close()
                                 End Sub)
        Clicar(f, "bt_status_restaurante_Click")
        Assert.Contains("Não existem produtos", mensagem)
        Assert.Equal("RESTAURANTE FECHADO", f.bt_status_restaurante.Text)
        Assert.Equal("0", Consultar("select status_restaurante from restaurante"))
        Assert.Equal(0L, Consultar("select count(*) from log_comercio"))
    End Sub

    <Fact>
    Public Sub Abertura_automatica_so_no_horario_e_em_minuto_multiplo_de_cinco()
        Dim f = Abertura()
        f.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
        ' Both windows, set around the current time, exclude it, so a tick must leave the
        ' restaurant closed.
        f.dt_abre_1.Text = Format(Now.AddHours(-2), "HH:mm")
        f.dt_fecha_1.Text = Format(Now.AddHours(-1), "HH:mm")
        f.dt_abre_2.Text = Format(Now.AddHours(1), "HH:mm")
        f.dt_fecha_2.Text = Format(Now.AddHours(2), "HH:mm")
        Clicar(f, "Timer2_Tick")
        Assert.Equal("RESTAURANTE FECHADO", f.bt_status_restaurante.Text)

        ' The window spans the whole day, but opening also needs a minute divisible by 5: at 14:35
        ' the tick opens, at 14:37 it does not.
        f.dt_abre_1.Text = "00:00"
        f.dt_fecha_1.Text = "23:59"
        Dim minuto = Now.Minute
        Clicar(f, "Timer2_Tick")
        ' The minute is taken before the tick and checked after it, and the assertions run only if
        ' it did not change in between.
        If minuto = Now.Minute Then
            Dim abriu = minuto Mod 5 = 0
            Assert.Equal(If(abriu, "RESTAURANTE ABERTO", "RESTAURANTE FECHADO"), f.bt_status_restaurante.Text)
            Assert.Equal(If(abriu, "1", "0"), Consultar("select status_restaurante from restaurante"))
        End If
    End Sub

    <Fact>
    Public Sub Limpar_apaga_o_pedido_do_painel()
        Dim f = Abertura()
        Selecionar(f, "1001-0001")
        Clicar(f, "bt_limpar_Click")
        Assert.Equal("", f.lbl_pedido.Text)
        Assert.Equal("", f.lbl_cliente.Text)
        ' The total resets to the literal "0,00", not to a Format result as other tests use.
        Assert.Equal("0,00", f.lbl_total.Text)
        Assert.Equal(0, f.dbg_produto.Rows.Count)
        Assert.False(Exibido(f.aviso))
    End Sub

    <Fact>
    Public Sub Motoboy_recebe_85_por_cento_da_taxa_e_taxa_zero_e_recusada()
        Dim f = Abertura()
        Selecionar(f, "1001-0002")
        Dim valor = ""
        ' Reads the fee the dialog computes, then tries a zero fee and an empty one, queuing an OK
        ' answer before each click.
        Durante(Of frm_cad_chamar_motoboy)(Sub(m)
                                               valor = m.lbl_Valor_Taxa_Motoboy.Text
                                               m.lbl_Valor_Taxa_Motoboy.Text = Format(0, "#0.00")
                                               Responder(DialogResult.OK)
                                               Clicar(m, "bt_chamar_Click")
                                               m.lbl_Valor_Taxa_Motoboy.Text = ""
                                               Responder(DialogResult.OK)
                                               Clicar(m, "bt_chamar_Click")
                                               m.Close()
                                           End Sub)
        Clicar(f, "Button5_Click")
        ' 5.95 equals 85% of 7.00.
        Assert.Equal(Format(5.95, "#0.00"), valor)
        ' The zero fee gives the second-to-last message and the empty fee the last; neither stores
        ' a service.
        Assert.Contains("taxa de entrega incorreta", Mensagens(Mensagens.Count - 2))
        Assert.Contains("Não foi possível chamar o motoboy", Mensagens.Last())
        Assert.Equal(0L, Consultar("select count(*) from tbl_servico"))
    End Sub

End Class
