Imports Evrevo

''' <summary>The parts of the order desk that are joined: courier connection, status buttons, notes, command numbers, menus.</summary>
Public Class TestesLigacoes

    Private ReadOnly Forms As Evrevo.My.MyProject.MyForms = Global.Evrevo.My.MyProject.Forms

    <Fact>
    Public Sub Chamar_motoboy_grava_o_cliente_e_o_servico_da_empresa()
        Dim f = Abertura()
        ' The push log size is taken before the call, so PushDesde returns only the pushes this
        ' test causes.
        Dim tamanho = New IO.FileInfo(LogPush).Length
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The pt-BR culture is in force only around the call; Finally restores the old one even if
        ' a step throws, so later tests on this thread keep it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        Try
            Selecionar(f, "1001-0001")
            ' The action for frm_cad_chamar_motoboy is given before Button5 is clicked, the click
            ' that brings that form up here.
            Durante(Of frm_cad_chamar_motoboy)(Sub(m) Clicar(m, "bt_chamar_Click"))
            Responder(DialogResult.OK)
            Clicar(f, "Button5_Click")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Contains("Aguarde o motoboy", Mensagens.Last())
        Assert.Equal("4.25", Consultar("select servico_valor_liquido_servico from tbl_servico"))
        Assert.Equal("Maria Souza", Consultar("select cliente_razao_social from tbl_cliente where cliente_id_empresa = 1"))
        ' Both motoboys, ids 1 and 2, are stored comma-joined and each gets a push, motoboy 1's
        ' first.
        Assert.Equal("1,2", Consultar("select servico_array_motoboy from tbl_servico where servico_empresa_id = 1"))
        ' The service row must point at the client row created for the order's customer.
        Assert.Equal(CStr(Consultar("select cliente_id from tbl_cliente")), CStr(Consultar("select servico_cliente_id from tbl_servico")))
        Dim push = PushDesde(tamanho)
        Assert.StartsWith("servidor.example" & vbTab & "/log/aplicativo/envia_push_log.php" & vbTab &
                          "device_motoboy=" & CStr(Consultar("select token_push from tbl_motoboy where motoboy_id = 1")), push)
        Assert.Contains("device_motoboy=" & CStr(Consultar("select token_push from tbl_motoboy where motoboy_id = 2")), push)
    End Sub

    <Fact>
    Public Sub Pesquisa_de_motoboys_lista_os_da_ferramenta()
        Dim f = Abertura()
        ' Starts at -1 so that a form which never opens fails the count check instead of passing
        ' with 0.
        Dim linhas = -1
        Durante(Of frm_pesq_ferramentas_motoboy)(Sub(p)
                                                     linhas = p.dbg_pesquisa.Rows.Count
                                                     p.Close()
                                                 End Sub)
        Clicar(f, "Button5_Click")
        Assert.Equal(2, linhas)
    End Sub

    <Fact>
    Public Sub Selecionar_pedido_habilita_os_botoes_do_seu_status()
        Dim f = Abertura()
        Selecionar(f, "1001-0001")
        Assert.Equal("0", f.lbl_status_pedido.Text)
        ' Status 0 allows only accept and refuse; 1001-0004 below is the reverse, allowing only
        ' printing and finishing.
        Assert.True(f.bt_aceitar.Enabled And f.bt_recusar.Enabled)
        Assert.False(f.bt_entregar.Enabled Or f.Button3.Enabled Or f.bt_finalizar.Enabled)

        Selecionar(f, "1001-0004")
        Assert.False(f.bt_aceitar.Enabled Or f.bt_recusar.Enabled Or f.bt_entregar.Enabled)
        Assert.True(f.Button3.Enabled And f.bt_finalizar.Enabled)
    End Sub

    <Fact>
    Public Sub Observacao_do_cliente_e_gravada_com_o_codigo_do_restaurante()
        Dim f = Abertura()
        Selecionar(f, "1001-0002")
        Clicar(f, "Button2_Click")
        Dim obs = Forms.cad_observacao_clientes
        ' The note form gets the restaurant code from the desk, and the saved note carries it.
        Assert.Equal("1001", obs.lbl_cod_empresa.Text)
        obs.txt_observacao.Text = "Portão azul"
        Clicar(obs, "bt_aceitar_Click")
        Assert.Equal("1001", Consultar("select id_restaurante from obs_cliente where observacao = 'Portão azul'"))
        ' Exactly one grid row holds the new text, so the list is refreshed without duplicating
        ' it.
        Assert.Equal(1, obs.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(1).Value) = "Portão azul"))
    End Sub

    <Fact>
    Public Sub Dois_pedidos_aceitos_recebem_comandas_seguidas()
        Dim f = Abertura()
        Selecionar(f, "1001-0001")
        Clicar(f, "bt_aceitar_Click")
        Selecionar(f, "1001-0002")
        Clicar(f, "bt_aceitar_Click")
        ' Accepted orders get consecutive nine-digit command numbers in the QueroMais database,
        ' and after handing out 1 and 2 the counter stands at 3.
        Assert.Equal("000000001", Consultar("select id_comanda from delivery where chave_unica = '1001-0001'", "QueroMais"))
        Assert.Equal("000000002", Consultar("select id_comanda from delivery where chave_unica = '1001-0002'", "QueroMais"))
        Assert.Equal(2L, Consultar("select count(*) from comanda_b_temp where id_comanda = '000000001'", "QueroMais"))
        Assert.Equal(3, CInt(Consultar("select proxima_comanda from empresa", "QueroMais")))
    End Sub

    <Fact>
    Public Sub Aceitar_pedido_com_cashback_mostra_o_valor_usado()
        Dim f = Abertura()
        ' The credit is set before selecting, so the selection reads 2.5 as the cashback used.
        Consultar("update delivery_a set credito_usado = 2.5 where chave_unica = '1001-0002'")
        Selecionar(f, "1001-0002")
        Clicar(f, "bt_aceitar_Click")
        Assert.True(Forms.frm_mensagem_3.Visible)
        Assert.Equal(f.lbl_casback_utilizado.Text, Forms.frm_mensagem_3.lbl_cashback.Text)
        Assert.Equal(2.5, CDbl(Forms.frm_mensagem_3.lbl_cashback.Text))
    End Sub

    <Fact>
    Public Sub Menu_abre_tipos_de_cartao_e_minhas_promocoes_com_o_status_de_cada_uma()
        Abertura()
        Consultar("insert into promocao (id_restaurante, id_produto, nome_produto, valor_original, valor_promocao, status) values ('1001', 2, 'Pizza Calabresa', 45, 39.9, '0')")
        Dim m = Menu()
        Clicar(m, "CadastroDeTiposDeCartãoToolStripMenuItem_Click")
        Assert.Same(m, Forms.frm_cad_tipo_cartao.MdiParent)
        Assert.True(Forms.frm_cad_tipo_cartao.Visible)
        Clicar(m, "MinhasPromoçõesToolStripMenuItem_Click")
        Assert.Same(m, Forms.frm_pesq_minhas_promocoes.MdiParent)
        Dim grade = Forms.frm_pesq_minhas_promocoes.dbg_pesquisa
        ' The grid holds the seeded X-Burger promotion and the one inserted above; column 7 shows
        ' their status, 1 and 0 respectively.
        Assert.Equal(2, Linhas(grade))
        Assert.Equal("1", CStr(grade.Rows(Linha(grade, 2, "X-Burger")).Cells(7).Value))
        Assert.Equal("0", CStr(grade.Rows(Linha(grade, 2, "Pizza Calabresa")).Cells(7).Value))
    End Sub

End Class
