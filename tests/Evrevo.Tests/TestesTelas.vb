Imports Evrevo

''' <summary>The other screens the first commit holds: notes, pausing, publicity, customers, searches, card types.</summary>
Public Class TestesTelas

    ''' <summary>
    ''' The project's default form instances are the same objects that the application's own code
    ''' opens, so the tests read the windows through them.
    ''' </summary>
    Private ReadOnly Forms As Evrevo.My.MyProject.MyForms = Global.Evrevo.My.MyProject.Forms

    <Fact>
    Public Sub Observacoes_do_cliente_sao_listadas_e_sem_telefone_nada_e_gravado()
        Dim f = Abertura()
        ' With customer 1001-0001 selected, Button2 opens that customer's notes window.
        Selecionar(f, "1001-0001")
        Clicar(f, "Button2_Click")
        Dim obs = Forms.cad_observacao_clientes
        ' Column 0 of each grid row holds the date and column 1 the note; the seeded note is dated
        ' five days back.
        Assert.Equal("Entregar pelo portão lateral.", CStr(obs.dbg_pesquisa.Rows(0).Cells(1).Value))
        Assert.Equal(Format(Today.AddDays(-5), "dd/MM/yyyy"), CStr(obs.dbg_pesquisa.Rows(0).Cells(0).Value))

        ' With no phone number on the label, accepting stores nothing, so the count stays at the
        ' one seeded note.
        obs.lbl_telefone_cliente.Text = ""
        obs.txt_observacao.Text = "Sem telefone"
        Responder(DialogResult.OK)
        Clicar(obs, "bt_aceitar_Click")
        Assert.Contains("Não existe telefone", Mensagens.Last())
        Assert.Equal(1L, Consultar("select count(*) from obs_cliente"))

        ' Once the main screen is cleared, the notes button refuses to open because no customer is
        ' set.
        Clicar(f, "bt_limpar_Click")
        Responder(DialogResult.OK)
        Clicar(f, "Button2_Click")
        Assert.Contains("Não foi informado nenhum cliente", Mensagens.Last())
    End Sub

    <Fact>
    Public Sub Pausar_um_adicional_e_liberar_ou_bloquear_todos_so_apos_confirmar()
        Abertura()
        Dim p = Forms.frm_pausar_adicionais
        p.lbl_cod_empresa.Text = "1001"
        p.Show()
        ' Accepting loads the add-ons of company 1001 into the grid.
        Clicar(p, "bt_aceitar_Click")
        Dim i = Linha(p.dbg_pesquisa, 1, "Bacon")
        p.dbg_pesquisa.CurrentCell = p.dbg_pesquisa.Rows(i).Cells(0)
        ' Clicking the Bacon row sets the action button to Bloquear, and pressing it pauses add-on
        ' 501.
        Chamar(p, "dbg_pesquisa_CellContentClick", p, New DataGridViewCellEventArgs(0, i))
        Assert.Equal("Bloquear", p.bt_acao.Text)
        Clicar(p, "bt_acao_Click")
        Assert.Equal("S", Consultar("select venda_pausada from produto_adicional where id_adicional = 501"))

        ' A No answer leaves the two paused add-ons as they are. A Yes answer to Button1 releases
        ' them all, and a Yes answer to Button2 pauses them all.
        Responder(DialogResult.No)
        Clicar(p, "Button1_Click")
        Assert.Equal(2L, Consultar("select count(*) from produto_adicional where venda_pausada = 'S'"))
        Responder(DialogResult.Yes)
        Clicar(p, "Button1_Click")
        Assert.Equal(0L, Consultar("select count(*) from produto_adicional where venda_pausada = 'S'"))
        Responder(DialogResult.Yes)
        Clicar(p, "Button2_Click")
        Assert.Equal(0L, Consultar("select count(*) from produto_adicional where venda_pausada = 'N'"))
    End Sub

    <Fact>
    Public Sub Bloquear_e_liberar_todos_os_produtos()
        Abertura()
        Dim p = Forms.pausar_produto
        p.lbl_cod_empresa.Text = "1001"
        p.Show()
        ' Button2, confirmed with Yes, blocks every product and refreshes the grid with all five
        ' rows. Button1, confirmed with Yes, releases them.
        Responder(DialogResult.Yes)
        Clicar(p, "Button2_Click")
        Assert.Equal(0L, Consultar("select count(*) from produto where venda_pausada_produto = 'N'"))
        Assert.Equal(5, Linhas(p.dbg_pesquisa))
        Responder(DialogResult.Yes)
        Clicar(p, "Button1_Click")
        Assert.Equal(0L, Consultar("select count(*) from produto where venda_pausada_produto = 'S'"))
    End Sub

    <Fact>
    Public Sub Divulgacao_conta_e_custa_ao_abrir_grava_o_pedido_e_o_lista()
        Abertura()
        ' The publicity window counts recipients for each audience as it opens: 2 own customers, 1
        ' push, 3 general.
        Clicar(Menu(), "ToolStripButton3_Click")
        Dim d = Forms.frm_cad_divulgacao
        Assert.Equal({"2", "1", "3"}, {d.lbl_n_meus_clientes.Text, d.lbl_n_push.Text, d.lbl_n_geral.Text})
        ' Each expected cost is 0.25 per recipient: 2 gives 0.50, 1 gives 0.25 and 3 gives 0.75.
        Assert.Equal({0.5, 0.25, 0.75}, {CDbl(d.lbl_valor_meus_clientes.Text), CDbl(d.lbl_valor_push.Text), CDbl(d.lbl_valor_geral.Text)})

        ' An empty message is refused, and the table keeps only its seeded row.
        d.txt_mensagem.Text = ""
        Clicar(d, "bt_salvar_Click")
        Assert.Equal(1L, Consultar("select count(*) from divulgacao"))

        d.txt_mensagem.Text = "Pizza em dobro na sexta"
        ' Choosing own customers stores type "1" and that audience's 0.50 cost with the request.
        d.opt_meus_clientes.Checked = True
        Responder(DialogResult.OK)
        Clicar(d, "bt_salvar_Click")
        Assert.Contains("enviada para aprovação", Mensagens.Last())
        Assert.Equal("1", Consultar("select tipo from divulgacao where mensagem = 'Pizza em dobro na sexta'"))
        Assert.Equal(0.5D, CDec(Consultar("select valor from divulgacao where mensagem = 'Pizza em dobro na sexta'")))

        Clicar(d, "bt_pesquisar_Click")
        Dim pesq = Forms.frm_pesq_divulgacao
        ' The search lists both the seeded request and the new one.
        Assert.Equal(2, Linhas(pesq.dbg_pesquisa))
        Assert.True(Linha(pesq.dbg_pesquisa, 1, "Pizza em dobro na sexta") >= 0)
    End Sub

    <Fact>
    Public Sub Meus_clientes_entre_datas_e_nomes_com_o_total()
        Abertura()
        Clicar(Menu(), "ToolStripButton1_Click")
        Dim m = Forms.frm_pesq_meus_clientes
        ' From thirty days back to today, two customers appear and their totals add up to 182.50.
        m.dt_data_inicial.Value = Today.AddDays(-30)
        m.dt_data_final.Value = Today
        Clicar(m, "bt_salvar_Click")
        Assert.Equal(2, Linhas(m.dbg_pesquisa))
        Assert.Equal(182.5, CDbl(m.lbl_total.Text))

        ' The name range J to K narrows the list to one customer.
        m.txt_nome_inicial.Text = "J"
        m.txt_nome_final.Text = "K"
        Clicar(m, "bt_salvar_Click")
        Assert.Equal(1, Linhas(m.dbg_pesquisa))
        Assert.Equal("Joao Pereira", CStr(m.dbg_pesquisa.Rows(0).Cells(1).Value))

        ' Starting ten days back, with the name range cleared, also leaves only one customer.
        m.dt_data_inicial.Value = Today.AddDays(-10)
        m.txt_nome_inicial.Text = ""
        m.txt_nome_final.Text = ""
        Clicar(m, "bt_salvar_Click")
        Assert.Equal(1, Linhas(m.dbg_pesquisa))
    End Sub

    <Fact>
    Public Sub Pesquisas_de_familias_e_categorias_listam_as_do_restaurante()
        Abertura()
        ' A family is inserted for restaurant 2002, and the grid must still show only three
        ' families.
        Consultar("insert into familia (descricao_familia, aparecer_app, id_restaurante) values ('Outra casa', 'S', '2002')")
        Forms.frm_pesq_familia.Show()
        Assert.Equal(3, Linhas(Forms.frm_pesq_familia.dbg_pesquisa_familia))
        Forms.frm_pesq_categoria_opcao.Show()
        Assert.Equal(2, Linhas(Forms.frm_pesq_categoria_opcao.dbg_pesquisa_categoria))
    End Sub

    <Fact>
    Public Sub Tipo_de_cartao_salvo_listado_excluido_e_vazio_recusado()
        Abertura()
        Clicar(Menu(), "CadastroDeTiposDeCartãoToolStripMenuItem_Click")
        Dim c = Forms.frm_cad_tipo_cartao
        c.txt_descricao.Text = "Elo"
        ' Saving Elo brings restaurant 1001 to three card types.
        Clicar(c, "bt_salvar_Click")
        Assert.Equal(3L, Consultar("select count(*) from tp_cartao where id_restaurante = '1001'"))

        Clicar(c, "bt_pesquisar_Click")
        Dim p = Forms.frm_pesq_tp_cartao
        Dim i = Linha(p.dbg_pesquisa_familia, 0, "Elo")
        p.dbg_pesquisa_familia.CurrentCell = p.dbg_pesquisa_familia.Rows(i).Cells(0)
        ' Double-clicking the Elo row loads it back into the form, so the delete acts on that
        ' type.
        Chamar(p, "dbg_pesquisa_familia_CellContentDoubleClick", p, New DataGridViewCellEventArgs(0, i))
        Assert.Equal("Elo", c.txt_descricao.Text)
        Responder(DialogResult.Yes)
        Clicar(c, "bt_excluir_Click")
        Assert.Equal(0L, Consultar("select count(*) from tp_cartao where descricao_tp_cartao = 'Elo'"))

        ' Saving right after the delete hits the empty-description message, so the delete cleared
        ' the box. Two card types remain.
        Responder(DialogResult.OK)
        Clicar(c, "bt_salvar_Click")
        Assert.Contains("Informe uma descrição do cartão", Mensagens.Last())
        Assert.Equal(2L, Consultar("select count(*) from tp_cartao"))
    End Sub

End Class
