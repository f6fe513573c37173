<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pausar_produto
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_cod_empresa = New System.Windows.Forms.Label()
        Me.bt_finalizar = New System.Windows.Forms.Button()
        Me.bt_aceitar = New System.Windows.Forms.Button()
        Me.txt_pesquisa = New System.Windows.Forms.TextBox()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_id_produto = New System.Windows.Forms.Label()
        Me.lbl_descricao_produto = New System.Windows.Forms.Label()
        Me.bt_acao = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel5.SuspendLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.lbl_cod_empresa)
        Me.Panel5.Controls.Add(Me.bt_finalizar)
        Me.Panel5.Controls.Add(Me.bt_aceitar)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(106, 680)
        Me.Panel5.TabIndex = 25
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.bt_marcar_tudo_verde
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(8, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 80)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "LIBERAR TODOS"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lbl_cod_empresa
        '
        Me.lbl_cod_empresa.AutoSize = True
        Me.lbl_cod_empresa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cod_empresa.ForeColor = System.Drawing.Color.White
        Me.lbl_cod_empresa.Location = New System.Drawing.Point(12, 356)
        Me.lbl_cod_empresa.Name = "lbl_cod_empresa"
        Me.lbl_cod_empresa.Size = New System.Drawing.Size(79, 15)
        Me.lbl_cod_empresa.TabIndex = 4
        Me.lbl_cod_empresa.Text = "000000000"
        '
        'bt_finalizar
        '
        Me.bt_finalizar.BackColor = System.Drawing.Color.White
        Me.bt_finalizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_finalizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_finalizar.Image = My.Resources.Resources.bt_sair_vermelho
        Me.bt_finalizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bt_finalizar.Location = New System.Drawing.Point(8, 273)
        Me.bt_finalizar.Name = "bt_finalizar"
        Me.bt_finalizar.Size = New System.Drawing.Size(92, 80)
        Me.bt_finalizar.TabIndex = 3
        Me.bt_finalizar.Text = "SAIR"
        Me.bt_finalizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_finalizar.UseVisualStyleBackColor = False
        '
        'bt_aceitar
        '
        Me.bt_aceitar.BackColor = System.Drawing.Color.White
        Me.bt_aceitar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceitar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceitar.Image = My.Resources.Resources.bt_pesquisar
        Me.bt_aceitar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bt_aceitar.Location = New System.Drawing.Point(8, 13)
        Me.bt_aceitar.Name = "bt_aceitar"
        Me.bt_aceitar.Size = New System.Drawing.Size(92, 80)
        Me.bt_aceitar.TabIndex = 0
        Me.bt_aceitar.Text = "PESQUISAR"
        Me.bt_aceitar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_aceitar.UseVisualStyleBackColor = False
        '
        'txt_pesquisa
        '
        Me.txt_pesquisa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa.Location = New System.Drawing.Point(113, 13)
        Me.txt_pesquisa.Multiline = True
        Me.txt_pesquisa.Name = "txt_pesquisa"
        Me.txt_pesquisa.Size = New System.Drawing.Size(680, 20)
        Me.txt_pesquisa.TabIndex = 26
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo, Me.descricao, Me.valor, Me.Status})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(113, 39)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(680, 402)
        Me.dbg_pesquisa.TabIndex = 27
        '
        'codigo
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codigo.DefaultCellStyle = DataGridViewCellStyle1
        Me.codigo.HeaderText = "Código"
        Me.codigo.Name = "codigo"
        '
        'descricao
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descricao.DefaultCellStyle = DataGridViewCellStyle2
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.Width = 375
        '
        'valor
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.DefaultCellStyle = DataGridViewCellStyle3
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        Me.valor.Width = 125
        '
        'Status
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.DefaultCellStyle = DataGridViewCellStyle4
        Me.Status.HeaderText = "Pausado?"
        Me.Status.Name = "Status"
        Me.Status.Width = 75
        '
        'lbl_id_produto
        '
        Me.lbl_id_produto.AutoSize = True
        Me.lbl_id_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_id_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_id_produto.Location = New System.Drawing.Point(114, 452)
        Me.lbl_id_produto.Name = "lbl_id_produto"
        Me.lbl_id_produto.Size = New System.Drawing.Size(79, 15)
        Me.lbl_id_produto.TabIndex = 28
        Me.lbl_id_produto.Text = "000000000"
        '
        'lbl_descricao_produto
        '
        Me.lbl_descricao_produto.AutoSize = True
        Me.lbl_descricao_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_descricao_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_descricao_produto.Location = New System.Drawing.Point(195, 452)
        Me.lbl_descricao_produto.Name = "lbl_descricao_produto"
        Me.lbl_descricao_produto.Size = New System.Drawing.Size(139, 15)
        Me.lbl_descricao_produto.TabIndex = 29
        Me.lbl_descricao_produto.Text = "NOME DO PRODUTO"
        '
        'bt_acao
        '
        Me.bt_acao.BackColor = System.Drawing.Color.Green
        Me.bt_acao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_acao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_acao.ForeColor = System.Drawing.Color.White
        Me.bt_acao.Location = New System.Drawing.Point(696, 446)
        Me.bt_acao.Name = "bt_acao"
        Me.bt_acao.Size = New System.Drawing.Size(97, 24)
        Me.bt_acao.TabIndex = 30
        Me.bt_acao.Text = "Liberar"
        Me.bt_acao.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.img_recusar
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(8, 186)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 80)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "BLOQUEAR  TODOS"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'pausar_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 476)
        Me.Controls.Add(Me.bt_acao)
        Me.Controls.Add(Me.lbl_descricao_produto)
        Me.Controls.Add(Me.lbl_id_produto)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.txt_pesquisa)
        Me.Controls.Add(Me.Panel5)
        Me.Name = "pausar_produto"
        Me.Text = "Pausar Produto"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel5 As Panel
    Friend WithEvents bt_finalizar As Button
    Friend WithEvents bt_aceitar As Button
    Friend WithEvents txt_pesquisa As TextBox
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents lbl_id_produto As Label
    Friend WithEvents lbl_descricao_produto As Label
    Friend WithEvents bt_acao As Button
    Friend WithEvents lbl_cod_empresa As Label
    Friend WithEvents codigo As DataGridViewTextBoxColumn
    Friend WithEvents descricao As DataGridViewTextBoxColumn
    Friend WithEvents valor As DataGridViewTextBoxColumn
    Friend WithEvents Status As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
