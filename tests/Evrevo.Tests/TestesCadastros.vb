Imports Evrevo

''' <summary>The registration screens that frm_menu opens: families, option categories, products, add-ons, settings.</summary>
Public Class TestesCadastros

    ''' <summary>
    ''' Points at the project's My.Forms default instances, so a form taken from here after a menu
    ''' click is the one whose controls the assertions read.
    ''' </summary>
    Private ReadOnly Forms As Evrevo.My.MyProject.MyForms = Global.Evrevo.My.MyProject.Forms

    <Fact>
    Public Sub Familia_salva_aparece_na_pesquisa_e_volta_ao_ser_escolhida()
        Abertura()
        Clicar(Menu(), "FamiliaToolStripMenuItem_Click")
        Dim cad = Forms.frm_cad_familia
        cad.txt_descricao.Text = "Sobremesas"
        Clicar(cad, "bt_salvar_Click")
        ' The test takes an emptied description box as proof that the save went through and the
        ' form was reset for the next entry.
        Assert.Equal("", cad.txt_descricao.Text)

        Clicar(cad, "bt_pesquisar_Click")
        Dim pesq = Forms.frm_pesq_familia
        Assert.Same(Forms.frm_menu, pesq.MdiParent)
        ' Linha gives the index of the row whose given column holds the text, or -1 when none
        ' does, as the deleted-product check further down relies on.
        Dim i = Linha(pesq.dbg_pesquisa_familia, 1, "Sobremesas")
        Assert.True(i >= 0)
        Dim id = CStr(pesq.dbg_pesquisa_familia.Rows(i).Cells(0).Value)
        ' The handler is called directly instead of by a real double-click, so the current cell is
        ' first moved to the row the event args name.
        pesq.dbg_pesquisa_familia.CurrentCell = pesq.dbg_pesquisa_familia.Rows(i).Cells(0)
        Chamar(pesq, "dbg_pesquisa_familia_CellContentDoubleClick", pesq, New DataGridViewCellEventArgs(0, i))

        Assert.Equal(id, cad.txt_id_familia.Text)
        Assert.Equal("Sobremesas", cad.txt_descricao.Text)
    End Sub

    <Fact>
    Public Sub Familia_mostrada_e_atualizada_excluida_so_apos_confirmar_e_vazia_recusada()
        Abertura()
        Dim cad = Forms.frm_cad_familia
        ' Typing an id alone is expected to load that family: id 1 brings back the seeded
        ' description without any button.
        cad.txt_id_familia.Text = "1"
        Assert.Equal("Lanches", cad.txt_descricao.Text)
        cad.txt_descricao.Text = "Lanches artesanais"
        Clicar(cad, "bt_salvar_Click")
        ' Saving with an id filled updates in place: the table keeps its three seeded families and
        ' only row 1's text changes.
        Assert.Equal(3L, Consultar("select count(*) from familia"))
        Assert.Equal("Lanches artesanais", Consultar("select descricao_familia from familia where id_familia = 1"))

        cad.txt_id_familia.Text = "2"
        ' The No answer must leave all three families in place; family 2 is gone only after the
        ' Yes answer that follows.
        Responder(DialogResult.No)
        Clicar(cad, "bt_excluir_Click")
        Assert.Equal(3L, Consultar("select count(*) from familia"))
        Responder(DialogResult.Yes)
        Clicar(cad, "bt_excluir_Click")
        Assert.Equal(0L, Consultar("select count(*) from familia where id_familia = 2"))

        Clicar(cad, "bt_limpar_Click")
        Responder(DialogResult.OK)
        Clicar(cad, "bt_salvar_Click")
        ' The cleared form has an empty description, so the save is refused with an "Informe"
        ' message and the count stays at 2, the three seeded families minus the deleted one.
        Assert.Contains("Informe", Mensagens.Last())
        Assert.Equal(2L, Consultar("select count(*) from familia"))
    End Sub

    <Fact>
    Public Sub Categoria_de_opcao_salva_e_escolhida_na_pesquisa()
        Abertura()
        Clicar(Menu(), "CadastroDeCategoriaDeOpçõesToolStripMenuItem_Click")
        Dim cad = Forms.frm_cad_categoria_opcao
        cad.txt_descricao.Text = "Molhos"
        Clicar(cad, "bt_salvar_Click")
        Clicar(cad, "bt_pesquisar_Click")
        Dim pesq = Forms.frm_pesq_categoria_opcao
        Dim i = Linha(pesq.dbg_pesquisa_categoria, 1, "Molhos")
        pesq.dbg_pesquisa_categoria.CurrentCell = pesq.dbg_pesquisa_categoria.Rows(i).Cells(0)
        ' Categories are chosen with a single content click, unlike families, which use the
        ' double-click handler.
        Chamar(pesq, "dbg_pesquisa_categoria_CellContentClick", pesq, New DataGridViewCellEventArgs(0, i))
        Assert.Equal("Molhos", cad.txt_descricao.Text)
        ' The id shown must be the database's own id for the new category, not just any filled
        ' value.
        Assert.Equal(CStr(Consultar("select id_categoria from categoria_opcao where descricao_categoria = 'Molhos'")), cad.txt_id_categoria.Text)
    End Sub

    <Fact>
    Public Sub Produto_incluido_listado_alterado_e_excluido()
        Abertura()
        Clicar(Menu(), "CadastroProdutoToolStripMenuItem_Click")
        Dim cad = Forms.frm_cad_produto
        cad.txt_nome_produto.Text = "Batata Frita"
        ' The assertions expect "12,50" here and "13.00" later to be stored as 12.5 and 13, so
        ' both separators must reach the database as the intended value.
        cad.txt_valor_produto.Text = "12,50"
        cad.cmb_familia.SelectedValue = 1
        Clicar(cad, "bt_salvar_Click")
        Assert.Equal("N", Consultar("select venda_pausada_produto from produto where nome_produto = 'Batata Frita' and id_restaurante = '1001'"))
        Assert.Equal(12.5D, CDec(Consultar("select valor_produto from produto where nome_produto = 'Batata Frita'")))

        Dim i = Linha(cad.dbg_produto, 1, "Batata Frita")
        ' Clicking column 1 of the product's row loads it into the form, so the save that follows
        ' updates it and the name count stays at 1.
        Chamar(cad, "dbg_produto_CellClick", cad, New DataGridViewCellEventArgs(1, i))
        Assert.Equal("Batata Frita", cad.txt_nome_produto.Text)
        cad.txt_valor_produto.Text = "13.00"
        Clicar(cad, "bt_salvar_Click")
        Assert.Equal(1L, Consultar("select count(*) from produto where nome_produto = 'Batata Frita'"))
        Assert.Equal(13D, CDec(Consultar("select valor_produto from produto where nome_produto = 'Batata Frita'")))

        Chamar(cad, "dbg_produto_CellClick", cad, New DataGridViewCellEventArgs(1, Linha(cad.dbg_produto, 1, "Batata Frita")))
        Responder(DialogResult.Yes)
        Clicar(cad, "bt_excluir_Click")
        Assert.Equal(0L, Consultar("select count(*) from produto where nome_produto = 'Batata Frita'"))
        Assert.Equal(-1, Linha(cad.dbg_produto, 1, "Batata Frita"))
    End Sub

    <Fact>
    Public Sub Produto_sem_nome_e_recusado()
        Abertura()
        Dim cad = Forms.frm_cad_produto
        ' Shown directly, without the menu, with a value typed but no name.
        cad.Show()
        cad.txt_valor_produto.Text = "5"
        Responder(DialogResult.OK)
        Clicar(cad, "bt_salvar_Click")
        ' Five is the seeded product count, so the refused save added nothing.
        Assert.Equal(5L, Consultar("select count(*) from produto"))
    End Sub

    <Fact>
    Public Sub Produto_sem_familia_apos_limpar_e_recusado()
        Abertura()
        Clicar(Menu(), "CadastroProdutoToolStripMenuItem_Click")
        Dim cad = Forms.frm_cad_produto
        ' Loading X-Burger first puts a family in the combo, so the check below shows that
        ' clearing resets SelectedIndex to -1.
        Chamar(cad, "dbg_produto_CellClick", cad, New DataGridViewCellEventArgs(1, Linha(cad.dbg_produto, 1, "X-Burger")))
        Clicar(cad, "bt_limpar_Click")
        Assert.Equal(-1, cad.cmb_familia.SelectedIndex)
        cad.txt_nome_produto.Text = "Pudim de leite"
        cad.txt_valor_produto.Text = "12,00"
        Responder(DialogResult.OK)
        Clicar(cad, "bt_salvar_Click")
        Assert.Contains("Informe a família do produto.", Mensagens.Last())
        Assert.Equal(0L, Consultar("select count(*) from produto where nome_produto = 'Pudim de leite'"))
    End Sub

    <Fact>
    Public Sub Adicional_incluido_aparece_para_pausar()
        Abertura()
        Clicar(Menu(), "CadastroDeAdicionaisEOpçõesToolStripMenuItem_Click")
        Dim cad = Forms.frm_cad_adicional
        cad.txt_descricao_adicional.Text = "Cheddar"
        cad.txt_valor_adicional.Text = "4,50"
        Clicar(cad, "bt_salvar_Click")
        Assert.True(Linha(cad.dbg_adicional, 1, "Cheddar") >= 0)

        Dim pausar = Forms.frm_pausar_adicionais
        ' Here the pausing screen gets the restaurant code by hand before its list is loaded.
        pausar.lbl_cod_empresa.Text = "1001"
        Clicar(pausar, "bt_aceitar_Click")
        Dim i = Linha(pausar.dbg_pesquisa, 1, "Cheddar")
        ' The new add-on's column 3 holds 'N', the same value a new product gets in
        ' venda_pausada_produto.
        Assert.Equal("N", CStr(pausar.dbg_pesquisa.Rows(i).Cells(3).Value))
    End Sub

    <Fact>
    Public Sub Configuracao_carrega_e_salva_horarios_vias_e_pix()
        Abertura()
        Clicar(Menu(), "ConfiguraçãoDoKoomerToolStripMenuItem_Click")
        Dim cad = Forms.frm_cad_config_koomer
        ' These boxes are found by Name in the form's Controls, which searches only direct
        ' children, so they must sit on the form itself and not inside a container.
        Assert.Equal("11:00", cad.Controls("txt_abre_1_seg").Text)
        Assert.Equal("1", cad.txt_qtde_vias.Text)
        cad.Controls("txt_fecha_2_sab").Text = "23:30"
        cad.txt_qtde_vias.Text = "2"
        cad.txt_chave_pix.Text = "pix@cantina.example"
        Clicar(cad, "bt_salvar_Click")
        ' The typed "23:30" comes back from the time column as a TimeSpan, not as text.
        Assert.Equal(New TimeSpan(23, 30, 0), Consultar("select fecha_2_sab from restaurante where id_restaurante = '1001'"))
        Assert.Equal(2, CInt(Consultar("select qtde_vias_koomer from restaurante where id_restaurante = '1001'")))
        Assert.Equal("pix@cantina.example", Consultar("select chave_pix from restaurante where id_restaurante = '1001'"))
    End Sub

End Class
