Imports Evrevo

''' <summary>The search screens that frm_menu and the order desk open, and the pause chooser.</summary>
Public Class TestesConsultas

    ''' <summary>
    ''' Same My.Forms default instances the program shows, so forms opened by the handlers are read
    ''' here.
    ''' </summary>
    Private ReadOnly Forms As Evrevo.My.MyProject.MyForms = Global.Evrevo.My.MyProject.Forms

    <Fact>
    Public Sub Vendas_efetuadas_lista_os_pedidos_finalizados_e_soma_os_totais()
        Abertura()
        Clicar(Menu(), "VendasEfetuadasToolStripMenuItem_Click")
        Dim pesq = Forms.frm_pesq_venda_koomer
        ' Yesterday to today covers only the finished order 1001-0005, so the search gives one row
        ' and a total of 58.
        pesq.dt_data_inicial.Value = Today.AddDays(-1)
        pesq.dt_data_final.Value = Today
        Clicar(pesq, "bt_pesquisar_Click")
        Assert.Equal(1, pesq.dbg_pesquisa.Rows.Count)
        Assert.Equal("1001-0005", CStr(pesq.dbg_pesquisa.Rows(0).Cells(0).Value))
        ' The expected total goes through Format with "#0.00", so it follows the current culture's
        ' decimal separator.
        Assert.Equal(Format(58, "#0.00"), pesq.lbl_total.Text)

        ' A window eight to nine days back holds no order, so the same search must empty the grid.
        pesq.dt_data_inicial.Value = Today.AddDays(-9)
        pesq.dt_data_final.Value = Today.AddDays(-8)
        Clicar(pesq, "bt_pesquisar_Click")
        Assert.Equal(0, pesq.dbg_pesquisa.Rows.Count)
    End Sub

    <Fact>
    Public Sub Avaliacoes_do_restaurante_sao_listadas()
        Abertura()
        Clicar(Menu(), "AvaliaçãoDoClienteToolStripMenuItem_Click")
        Dim pesq = Forms.frm_pesq_avaliacao
        Assert.Equal(2, pesq.dbg_pesquisa.Rows.Count)
        Assert.True(Linha(pesq.dbg_pesquisa, 1, "Maria Souza") >= 0)
    End Sub

    <Fact>
    Public Sub Quem_pausar_abre_pausar_produto_com_o_codigo_do_restaurante_que_pausa_o_produto()
        Dim f = Abertura()
        ' Button4 opens the pause chooser; its product button is expected to show pausar_produto
        ' already holding code 1001, which the add-ons test in TestesCadastros sets by hand.
        Clicar(f, "Button4_Click")
        Clicar(Forms.frm_quem_pausar, "bt_produtos_Click")
        Dim p = Forms.pausar_produto
        Assert.True(p.Visible)
        Assert.Equal("1001", p.lbl_cod_empresa.Text)
        Clicar(p, "bt_aceitar_Click")
        Dim i = Linha(p.dbg_pesquisa, 1, "X-Burger")
        p.dbg_pesquisa.CurrentCell = p.dbg_pesquisa.Rows(i).Cells(0)
        ' Choosing the X-Burger row and then the action button pauses it, so product 1 reads 'S'.
        Chamar(p, "dbg_pesquisa_CellContentClick", p, New DataGridViewCellEventArgs(0, i))
        Clicar(p, "bt_acao_Click")
        Assert.Equal("S", Consultar("select venda_pausada_produto from produto where id_produto = 1"))
    End Sub

    <Fact>
    Public Sub Quem_pausar_abre_os_adicionais_com_o_codigo_do_restaurante()
        Dim f = Abertura()
        Clicar(f, "Button4_Click")
        Clicar(Forms.frm_quem_pausar, "bt_adicionais_Click")
        Assert.True(Forms.frm_pausar_adicionais.Visible)
        Assert.Equal("1001", Forms.frm_pausar_adicionais.lbl_cod_empresa.Text)
    End Sub

End Class
