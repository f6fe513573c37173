<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nome_produto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_valor_produto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_familia = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.col_id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_nome_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_valor_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_familia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_id_familia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_excluir)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Location = New System.Drawing.Point(-24, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(172, 736)
        Me.Panel1.TabIndex = 60
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.Green
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(35, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(125, 45)
        Me.bt_salvar.TabIndex = 4
        Me.bt_salvar.Text = "SALVAR [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_excluir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(35, 60)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(125, 45)
        Me.bt_excluir.TabIndex = 5
        Me.bt_excluir.Text = "EXCLUIR [F3]"
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.AutoEllipsis = True
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(35, 108)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(125, 45)
        Me.bt_pesquisar.TabIndex = 6
        Me.bt_pesquisar.Text = "PESQUISAR [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(35, 296)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(125, 45)
        Me.bt_sair.TabIndex = 8
        Me.bt_sair.Text = "SAIR  [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_limpar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(35, 157)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(125, 45)
        Me.bt_limpar.TabIndex = 7
        Me.bt_limpar.Text = "LIMPAR [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(162, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 14)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Código"
        '
        'txt_id_produto
        '
        Me.txt_id_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txt_id_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto.Location = New System.Drawing.Point(236, 51)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.ReadOnly = True
        Me.txt_id_produto.Size = New System.Drawing.Size(80, 21)
        Me.txt_id_produto.TabIndex = 10
        Me.txt_id_produto.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(162, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 14)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Nome"
        '
        'txt_nome_produto
        '
        Me.txt_nome_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_nome_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_produto.Location = New System.Drawing.Point(236, 81)
        Me.txt_nome_produto.MaxLength = 60
        Me.txt_nome_produto.Name = "txt_nome_produto"
        Me.txt_nome_produto.Size = New System.Drawing.Size(506, 21)
        Me.txt_nome_produto.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(162, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 14)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Valor"
        '
        'txt_valor_produto
        '
        Me.txt_valor_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_valor_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_produto.Location = New System.Drawing.Point(236, 111)
        Me.txt_valor_produto.MaxLength = 12
        Me.txt_valor_produto.Name = "txt_valor_produto"
        Me.txt_valor_produto.Size = New System.Drawing.Size(100, 21)
        Me.txt_valor_produto.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(352, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Família"
        '
        'cmb_familia
        '
        Me.cmb_familia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_familia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_familia.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_familia.FormattingEnabled = True
        Me.cmb_familia.Location = New System.Drawing.Point(420, 110)
        Me.cmb_familia.Name = "cmb_familia"
        Me.cmb_familia.Size = New System.Drawing.Size(322, 23)
        Me.cmb_familia.TabIndex = 2
        '
        'dbg_produto
        '
        Me.dbg_produto.AllowUserToAddRows = False
        Me.dbg_produto.AllowUserToDeleteRows = False
        Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_id_produto, Me.col_nome_produto, Me.col_valor_produto, Me.col_familia, Me.col_id_familia})
        Me.dbg_produto.Location = New System.Drawing.Point(162, 145)
        Me.dbg_produto.MultiSelect = False
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.ReadOnly = True
        Me.dbg_produto.RowHeadersVisible = False
        Me.dbg_produto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_produto.Size = New System.Drawing.Size(580, 365)
        Me.dbg_produto.TabIndex = 3
        '
        'col_id_produto
        '
        Me.col_id_produto.HeaderText = "Código"
        Me.col_id_produto.Name = "col_id_produto"
        Me.col_id_produto.ReadOnly = True
        Me.col_id_produto.Width = 60
        '
        'col_nome_produto
        '
        Me.col_nome_produto.HeaderText = "Nome"
        Me.col_nome_produto.Name = "col_nome_produto"
        Me.col_nome_produto.ReadOnly = True
        Me.col_nome_produto.Width = 260
        '
        'col_valor_produto
        '
        Me.col_valor_produto.HeaderText = "Valor"
        Me.col_valor_produto.Name = "col_valor_produto"
        Me.col_valor_produto.ReadOnly = True
        Me.col_valor_produto.Width = 80
        '
        'col_familia
        '
        Me.col_familia.HeaderText = "Família"
        Me.col_familia.Name = "col_familia"
        Me.col_familia.ReadOnly = True
        Me.col_familia.Width = 160
        '
        'col_id_familia
        '
        Me.col_id_familia.HeaderText = "id_familia"
        Me.col_id_familia.Name = "col_id_familia"
        Me.col_id_familia.ReadOnly = True
        Me.col_id_familia.Visible = False
        Me.col_id_familia.Width = 60
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(154, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(220, 25)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Produtos"
        '
        'frm_cad_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 520)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_produto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nome_produto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_valor_produto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_familia)
        Me.Controls.Add(Me.dbg_produto)
        Me.KeyPreview = True
        Me.Name = "frm_cad_produto"
        Me.Text = "Cadastro de Produto"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_produto As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_nome_produto As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_valor_produto As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmb_familia As ComboBox
    Friend WithEvents dbg_produto As DataGridView
    Friend WithEvents col_id_produto As DataGridViewTextBoxColumn
    Friend WithEvents col_nome_produto As DataGridViewTextBoxColumn
    Friend WithEvents col_valor_produto As DataGridViewTextBoxColumn
    Friend WithEvents col_familia As DataGridViewTextBoxColumn
    Friend WithEvents col_id_familia As DataGridViewTextBoxColumn
End Class
