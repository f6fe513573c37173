<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_menu
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CadastroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraçãoDoKoomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamiliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeCategoriaDeOpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeAdicionaisEOpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeTiposDeCartãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformaçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendasEfetuadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvaliaçãoDoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinhasPromoçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem, Me.InformaçõesToolStripMenuItem, Me.SobreToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1360, 23)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CadastroToolStripMenuItem
        '
        Me.CadastroToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraçãoDoKoomerToolStripMenuItem, Me.FamiliaToolStripMenuItem, Me.CadastroProdutoToolStripMenuItem, Me.CadastroDeCategoriaDeOpçõesToolStripMenuItem, Me.CadastroDeAdicionaisEOpçõesToolStripMenuItem, Me.CadastroDeTiposDeCartãoToolStripMenuItem})
        Me.CadastroToolStripMenuItem.Name = "CadastroToolStripMenuItem"
        Me.CadastroToolStripMenuItem.Size = New System.Drawing.Size(70, 19)
        Me.CadastroToolStripMenuItem.Text = "Cadastro"
        '
        'ConfiguraçãoDoKoomerToolStripMenuItem
        '
        Me.ConfiguraçãoDoKoomerToolStripMenuItem.Name = "ConfiguraçãoDoKoomerToolStripMenuItem"
        Me.ConfiguraçãoDoKoomerToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.ConfiguraçãoDoKoomerToolStripMenuItem.Text = "Configuração do Koomer"
        '
        'FamiliaToolStripMenuItem
        '
        Me.FamiliaToolStripMenuItem.Name = "FamiliaToolStripMenuItem"
        Me.FamiliaToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.FamiliaToolStripMenuItem.Text = "Cadastro de Familia"
        '
        'CadastroProdutoToolStripMenuItem
        '
        Me.CadastroProdutoToolStripMenuItem.Name = "CadastroProdutoToolStripMenuItem"
        Me.CadastroProdutoToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.CadastroProdutoToolStripMenuItem.Text = "Cadastro de Produto"
        '
        'CadastroDeCategoriaDeOpçõesToolStripMenuItem
        '
        Me.CadastroDeCategoriaDeOpçõesToolStripMenuItem.Name = "CadastroDeCategoriaDeOpçõesToolStripMenuItem"
        Me.CadastroDeCategoriaDeOpçõesToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.CadastroDeCategoriaDeOpçõesToolStripMenuItem.Text = "Cadastro de Categoria de Opções"
        '
        'CadastroDeAdicionaisEOpçõesToolStripMenuItem
        '
        Me.CadastroDeAdicionaisEOpçõesToolStripMenuItem.Name = "CadastroDeAdicionaisEOpçõesToolStripMenuItem"
        Me.CadastroDeAdicionaisEOpçõesToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.CadastroDeAdicionaisEOpçõesToolStripMenuItem.Text = "Cadastro de Adicionais e Opções"
        '
        'CadastroDeTiposDeCartãoToolStripMenuItem
        '
        Me.CadastroDeTiposDeCartãoToolStripMenuItem.Name = "CadastroDeTiposDeCartãoToolStripMenuItem"
        Me.CadastroDeTiposDeCartãoToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.CadastroDeTiposDeCartãoToolStripMenuItem.Text = "Cadastro de Tipos de Cartão"
        '
        'InformaçõesToolStripMenuItem
        '
        Me.InformaçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VendasEfetuadasToolStripMenuItem, Me.AvaliaçãoDoClienteToolStripMenuItem, Me.MinhasPromoçõesToolStripMenuItem})
        Me.InformaçõesToolStripMenuItem.Name = "InformaçõesToolStripMenuItem"
        Me.InformaçõesToolStripMenuItem.Size = New System.Drawing.Size(88, 19)
        Me.InformaçõesToolStripMenuItem.Text = "Informações"
        '
        'VendasEfetuadasToolStripMenuItem
        '
        Me.VendasEfetuadasToolStripMenuItem.Name = "VendasEfetuadasToolStripMenuItem"
        Me.VendasEfetuadasToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.VendasEfetuadasToolStripMenuItem.Text = "Vendas Efetuadas"
        '
        'AvaliaçãoDoClienteToolStripMenuItem
        '
        Me.AvaliaçãoDoClienteToolStripMenuItem.Name = "AvaliaçãoDoClienteToolStripMenuItem"
        Me.AvaliaçãoDoClienteToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AvaliaçãoDoClienteToolStripMenuItem.Text = "Avaliação do Cliente"
        '
        'MinhasPromoçõesToolStripMenuItem
        '
        Me.MinhasPromoçõesToolStripMenuItem.Name = "MinhasPromoçõesToolStripMenuItem"
        Me.MinhasPromoçõesToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MinhasPromoçõesToolStripMenuItem.Text = "Minhas Promoções"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContatoToolStripMenuItem})
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(52, 19)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'ContatoToolStripMenuItem
        '
        Me.ContatoToolStripMenuItem.Name = "ContatoToolStripMenuItem"
        Me.ContatoToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.ContatoToolStripMenuItem.Text = "Contato"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 23)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1360, 39)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.bt_cliente_figura
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "Meus Clientes"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.bt_marcar_tudo_verde
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "Divulgação"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.bt_sair_vermelho1
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "Sair"
        '
        'frm_menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.fundo_branco_0
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1360, 740)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.Name = "frm_menu"
        Me.Text = "Bem vindo ao Koomer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents CadastroToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConfiguraçãoDoKoomerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FamiliaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CadastroProdutoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InformaçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VendasEfetuadasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AvaliaçãoDoClienteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CadastroDeAdicionaisEOpçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContatoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CadastroDeCategoriaDeOpçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents CadastroDeTiposDeCartãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MinhasPromoçõesToolStripMenuItem As ToolStripMenuItem
End Class
