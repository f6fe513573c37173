''' <summary>
''' Routes each menu item and toolbar button of this main window to another form, which opens as an
''' MDI child of this window through Visual Basic's default form instance. Every handler but two
''' follows the same two steps: set MdiParent to this form, then call Show. One button closes the
''' window, and the Load handler does nothing.
''' </summary>
Public Class frm_menu

    Private Sub ConfiguraçãoDoKoomerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfiguraçãoDoKoomerToolStripMenuItem.Click
        ' MdiParent is set before Show so the form opens inside this window's client area. The
        ' assignment needs this form to be an MDI container. A second click reuses the same
        ' default instance rather than opening another copy.
        frm_cad_config_koomer.MdiParent = Me
        frm_cad_config_koomer.Show()
    End Sub

    Private Sub FamiliaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FamiliaToolStripMenuItem.Click
        frm_cad_familia.MdiParent = Me
        frm_cad_familia.Show()
    End Sub

    Private Sub CadastroProdutoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastroProdutoToolStripMenuItem.Click
        frm_cad_produto.MdiParent = Me
        frm_cad_produto.Show()
    End Sub

    Private Sub VendasEfetuadasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VendasEfetuadasToolStripMenuItem.Click
        frm_pesq_venda_koomer.MdiParent = Me
        frm_pesq_venda_koomer.Show()
    End Sub

    Private Sub AvaliaçãoDoClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvaliaçãoDoClienteToolStripMenuItem.Click
        frm_pesq_avaliacao.MdiParent = Me
        frm_pesq_avaliacao.Show()
    End Sub

    Private Sub CadastroDeAdicionaisEOpçõesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastroDeAdicionaisEOpçõesToolStripMenuItem.Click
        frm_cad_adicional.MdiParent = Me
        frm_cad_adicional.Show()
    End Sub

    Private Sub ContatoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContatoToolStripMenuItem.Click
        frm_sobre.MdiParent = Me
        frm_sobre.Show()
    End Sub

    Private Sub frm_menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CadastroDeCategoriaDeOpçõesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastroDeCategoriaDeOpçõesToolStripMenuItem.Click
        frm_cad_categoria_opcao.MdiParent = Me
        frm_cad_categoria_opcao.Show()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Toolbar buttons follow the same pattern as the menu items, so each one opens a single
        ' shared instance of its form.
        frm_pesq_meus_clientes.MdiParent = Me
        frm_pesq_meus_clientes.Show()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Closing this parent also closes every MDI child it holds. Any child's closing event can
        ' cancel the whole shutdown.
        Me.Close()
    End Sub

    Private Sub CadastroDeTiposDeCartãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastroDeTiposDeCartãoToolStripMenuItem.Click
        frm_cad_tipo_cartao.MdiParent = Me
        frm_cad_tipo_cartao.Show()
    End Sub

    Private Sub MinhasPromoçõesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinhasPromoçõesToolStripMenuItem.Click
        frm_pesq_minhas_promocoes.MdiParent = Me
        frm_pesq_minhas_promocoes.Show()
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Once this form has been closed, the default instance is recreated the next time it is
        ' accessed, so reopening it starts from a fresh form.
        frm_cad_divulgacao.MdiParent = Me
        frm_cad_divulgacao.Show()
    End Sub
End Class
