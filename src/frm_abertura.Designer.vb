<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_abertura
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pct_imagem = New System.Windows.Forms.PictureBox()
        Me.lbl_nome_empresa = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_cod_empresa = New System.Windows.Forms.Label()
        Me.cmb_key = New System.Windows.Forms.ComboBox()
        Me.lbl_turnos = New System.Windows.Forms.Label()
        Me.dt_abre_1 = New System.Windows.Forms.Label()
        Me.dt_fecha_1 = New System.Windows.Forms.Label()
        Me.dt_abre_2 = New System.Windows.Forms.Label()
        Me.dt_fecha_2 = New System.Windows.Forms.Label()
        Me.bt_status_restaurante = New System.Windows.Forms.Button()
        Me.lbl_data = New System.Windows.Forms.Label()
        Me.lbl_hora = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl_quantidade_pedidos = New System.Windows.Forms.Label()
        Me.flow_pedidos = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_pedido = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_status_pedido = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_cliente = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_telefone = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_endereco = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_complemento = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_bairro = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_cidade = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_data_aceite = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_hora_aceite = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_forma_pagamento = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_descricao_tp_cartao = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_emitir_cupom = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_cpf = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_cliente_retira = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl_origem_pedido = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl_pedidos_deste_cliente = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_id_cliente = New System.Windows.Forms.Label()
        Me.pct_coracao = New System.Windows.Forms.PictureBox()
        Me.aviso = New System.Windows.Forms.PictureBox()
        Me.pct_whatsapp = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbl_observacao = New System.Windows.Forms.Label()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl_subtotal = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbl_taxa_entrega = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl_troco_para = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbl_casback_utilizado = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_id_ncomanda = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.bt_aceitar = New System.Windows.Forms.Button()
        Me.bt_recusar = New System.Windows.Forms.Button()
        Me.bt_entregar = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.bt_finalizar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.bt_gerenciador = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Qtde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Posicao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ntf_bandeija = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Panel4.SuspendLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pct_imagem)
        Me.Panel4.Controls.Add(Me.lbl_nome_empresa)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.lbl_cod_empresa)
        Me.Panel4.Controls.Add(Me.cmb_key)
        Me.Panel4.Controls.Add(Me.lbl_turnos)
        Me.Panel4.Controls.Add(Me.dt_abre_1)
        Me.Panel4.Controls.Add(Me.dt_fecha_1)
        Me.Panel4.Controls.Add(Me.dt_abre_2)
        Me.Panel4.Controls.Add(Me.dt_fecha_2)
        Me.Panel4.Controls.Add(Me.bt_status_restaurante)
        Me.Panel4.Controls.Add(Me.lbl_data)
        Me.Panel4.Controls.Add(Me.lbl_hora)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Size = New System.Drawing.Size(1360, 70)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.TabIndex = 0
        '
        'pct_imagem
        '
        Me.pct_imagem.Location = New System.Drawing.Point(5, 5)
        Me.pct_imagem.Size = New System.Drawing.Size(60, 60)
        Me.pct_imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_imagem.TabStop = False
        Me.pct_imagem.Name = "pct_imagem"
        Me.pct_imagem.TabIndex = 1
        '
        'lbl_nome_empresa
        '
        Me.lbl_nome_empresa.Location = New System.Drawing.Point(72, 6)
        Me.lbl_nome_empresa.Size = New System.Drawing.Size(460, 26)
        Me.lbl_nome_empresa.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome_empresa.ForeColor = System.Drawing.Color.White
        Me.lbl_nome_empresa.Text = ""
        Me.lbl_nome_empresa.Name = "lbl_nome_empresa"
        Me.lbl_nome_empresa.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(72, 40)
        Me.Label2.Size = New System.Drawing.Size(55, 18)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Text = "Código:"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        '
        'lbl_cod_empresa
        '
        Me.lbl_cod_empresa.Location = New System.Drawing.Point(127, 40)
        Me.lbl_cod_empresa.Size = New System.Drawing.Size(90, 18)
        Me.lbl_cod_empresa.ForeColor = System.Drawing.Color.White
        Me.lbl_cod_empresa.Text = "000000000"
        Me.lbl_cod_empresa.Name = "lbl_cod_empresa"
        Me.lbl_cod_empresa.TabIndex = 4
        '
        'cmb_key
        '
        Me.cmb_key.Location = New System.Drawing.Point(222, 37)
        Me.cmb_key.Size = New System.Drawing.Size(90, 22)
        Me.cmb_key.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_key.TabStop = False
        Me.cmb_key.Name = "cmb_key"
        Me.cmb_key.TabIndex = 5
        '
        'lbl_turnos
        '
        Me.lbl_turnos.Location = New System.Drawing.Point(330, 40)
        Me.lbl_turnos.Size = New System.Drawing.Size(520, 18)
        Me.lbl_turnos.ForeColor = System.Drawing.Color.White
        Me.lbl_turnos.Text = ""
        Me.lbl_turnos.Name = "lbl_turnos"
        Me.lbl_turnos.TabIndex = 6
        '
        'dt_abre_1
        '
        Me.dt_abre_1.Location = New System.Drawing.Point(540, 8)
        Me.dt_abre_1.Size = New System.Drawing.Size(45, 18)
        Me.dt_abre_1.ForeColor = System.Drawing.Color.White
        Me.dt_abre_1.Text = "00:00"
        Me.dt_abre_1.Visible = False
        Me.dt_abre_1.Name = "dt_abre_1"
        Me.dt_abre_1.TabIndex = 7
        '
        'dt_fecha_1
        '
        Me.dt_fecha_1.Location = New System.Drawing.Point(590, 8)
        Me.dt_fecha_1.Size = New System.Drawing.Size(45, 18)
        Me.dt_fecha_1.ForeColor = System.Drawing.Color.White
        Me.dt_fecha_1.Text = "00:00"
        Me.dt_fecha_1.Visible = False
        Me.dt_fecha_1.Name = "dt_fecha_1"
        Me.dt_fecha_1.TabIndex = 8
        '
        'dt_abre_2
        '
        Me.dt_abre_2.Location = New System.Drawing.Point(640, 8)
        Me.dt_abre_2.Size = New System.Drawing.Size(45, 18)
        Me.dt_abre_2.ForeColor = System.Drawing.Color.White
        Me.dt_abre_2.Text = "00:00"
        Me.dt_abre_2.Visible = False
        Me.dt_abre_2.Name = "dt_abre_2"
        Me.dt_abre_2.TabIndex = 9
        '
        'dt_fecha_2
        '
        Me.dt_fecha_2.Location = New System.Drawing.Point(690, 8)
        Me.dt_fecha_2.Size = New System.Drawing.Size(45, 18)
        Me.dt_fecha_2.ForeColor = System.Drawing.Color.White
        Me.dt_fecha_2.Text = "00:00"
        Me.dt_fecha_2.Visible = False
        Me.dt_fecha_2.Name = "dt_fecha_2"
        Me.dt_fecha_2.TabIndex = 10
        '
        'bt_status_restaurante
        '
        Me.bt_status_restaurante.Location = New System.Drawing.Point(870, 10)
        Me.bt_status_restaurante.Size = New System.Drawing.Size(230, 50)
        Me.bt_status_restaurante.BackColor = System.Drawing.Color.Red
        Me.bt_status_restaurante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_status_restaurante.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_status_restaurante.ForeColor = System.Drawing.Color.White
        Me.bt_status_restaurante.Text = "RESTAURANTE FECHADO"
        Me.bt_status_restaurante.UseVisualStyleBackColor = False
        Me.bt_status_restaurante.Name = "bt_status_restaurante"
        Me.bt_status_restaurante.TabIndex = 11
        '
        'lbl_data
        '
        Me.lbl_data.Location = New System.Drawing.Point(1110, 10)
        Me.lbl_data.Size = New System.Drawing.Size(120, 22)
        Me.lbl_data.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_data.ForeColor = System.Drawing.Color.White
        Me.lbl_data.Text = "00/00/0000"
        Me.lbl_data.Name = "lbl_data"
        Me.lbl_data.TabIndex = 12
        '
        'lbl_hora
        '
        Me.lbl_hora.Location = New System.Drawing.Point(1110, 38)
        Me.lbl_hora.Size = New System.Drawing.Size(120, 22)
        Me.lbl_hora.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hora.ForeColor = System.Drawing.Color.White
        Me.lbl_hora.Text = "00:00:00"
        Me.lbl_hora.Name = "lbl_hora"
        Me.lbl_hora.TabIndex = 13
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1240, 5)
        Me.PictureBox1.Size = New System.Drawing.Size(110, 60)
        Me.PictureBox1.Image = My.Resources.Resources.logo_branco_png
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 76)
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Text = "PEDIDOS"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 15
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(160, 76)
        Me.Label27.Size = New System.Drawing.Size(100, 20)
        Me.Label27.Text = "Novos:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 16
        '
        'lbl_quantidade_pedidos
        '
        Me.lbl_quantidade_pedidos.Location = New System.Drawing.Point(262, 76)
        Me.lbl_quantidade_pedidos.Size = New System.Drawing.Size(50, 20)
        Me.lbl_quantidade_pedidos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantidade_pedidos.Text = "0"
        Me.lbl_quantidade_pedidos.Name = "lbl_quantidade_pedidos"
        Me.lbl_quantidade_pedidos.TabIndex = 17
        '
        'flow_pedidos
        '
        Me.flow_pedidos.Location = New System.Drawing.Point(5, 100)
        Me.flow_pedidos.Size = New System.Drawing.Size(310, 600)
        Me.flow_pedidos.AutoScroll = True
        Me.flow_pedidos.BackColor = System.Drawing.Color.White
        Me.flow_pedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flow_pedidos.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flow_pedidos.WrapContents = False
        Me.flow_pedidos.Name = "flow_pedidos"
        Me.flow_pedidos.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(325, 76)
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.Text = "Pedido:"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 19
        '
        'lbl_pedido
        '
        Me.lbl_pedido.Location = New System.Drawing.Point(455, 76)
        Me.lbl_pedido.Size = New System.Drawing.Size(250, 20)
        Me.lbl_pedido.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pedido.Text = ""
        Me.lbl_pedido.Name = "lbl_pedido"
        Me.lbl_pedido.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(760, 76)
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.Text = "Status:"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 21
        '
        'lbl_status_pedido
        '
        Me.lbl_status_pedido.Location = New System.Drawing.Point(860, 76)
        Me.lbl_status_pedido.Size = New System.Drawing.Size(230, 20)
        Me.lbl_status_pedido.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_status_pedido.Text = ""
        Me.lbl_status_pedido.Name = "lbl_status_pedido"
        Me.lbl_status_pedido.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(325, 101)
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.Text = "Cliente:"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 23
        '
        'lbl_cliente
        '
        Me.lbl_cliente.Location = New System.Drawing.Point(455, 101)
        Me.lbl_cliente.Size = New System.Drawing.Size(250, 20)
        Me.lbl_cliente.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cliente.Text = ""
        Me.lbl_cliente.Name = "lbl_cliente"
        Me.lbl_cliente.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(760, 101)
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Text = "Telefone:"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 25
        '
        'lbl_telefone
        '
        Me.lbl_telefone.Location = New System.Drawing.Point(860, 101)
        Me.lbl_telefone.Size = New System.Drawing.Size(230, 20)
        Me.lbl_telefone.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_telefone.Text = ""
        Me.lbl_telefone.Name = "lbl_telefone"
        Me.lbl_telefone.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(325, 126)
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.Text = "Endereço:"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 27
        '
        'lbl_endereco
        '
        Me.lbl_endereco.Location = New System.Drawing.Point(455, 126)
        Me.lbl_endereco.Size = New System.Drawing.Size(250, 20)
        Me.lbl_endereco.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_endereco.Text = ""
        Me.lbl_endereco.Name = "lbl_endereco"
        Me.lbl_endereco.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(760, 126)
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.Text = "Complemento:"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 29
        '
        'lbl_complemento
        '
        Me.lbl_complemento.Location = New System.Drawing.Point(860, 126)
        Me.lbl_complemento.Size = New System.Drawing.Size(230, 20)
        Me.lbl_complemento.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_complemento.Text = ""
        Me.lbl_complemento.Name = "lbl_complemento"
        Me.lbl_complemento.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(325, 151)
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.Text = "Bairro:"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 31
        '
        'lbl_bairro
        '
        Me.lbl_bairro.Location = New System.Drawing.Point(455, 151)
        Me.lbl_bairro.Size = New System.Drawing.Size(250, 20)
        Me.lbl_bairro.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bairro.Text = ""
        Me.lbl_bairro.Name = "lbl_bairro"
        Me.lbl_bairro.TabIndex = 32
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(760, 151)
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.Text = "Cidade:"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 33
        '
        'lbl_cidade
        '
        Me.lbl_cidade.Location = New System.Drawing.Point(860, 151)
        Me.lbl_cidade.Size = New System.Drawing.Size(230, 20)
        Me.lbl_cidade.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cidade.Text = ""
        Me.lbl_cidade.Name = "lbl_cidade"
        Me.lbl_cidade.TabIndex = 34
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(325, 176)
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.Text = "Data:"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 35
        '
        'lbl_data_aceite
        '
        Me.lbl_data_aceite.Location = New System.Drawing.Point(455, 176)
        Me.lbl_data_aceite.Size = New System.Drawing.Size(250, 20)
        Me.lbl_data_aceite.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_data_aceite.Text = ""
        Me.lbl_data_aceite.Name = "lbl_data_aceite"
        Me.lbl_data_aceite.TabIndex = 36
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(760, 176)
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.Text = "Hora:"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 37
        '
        'lbl_hora_aceite
        '
        Me.lbl_hora_aceite.Location = New System.Drawing.Point(860, 176)
        Me.lbl_hora_aceite.Size = New System.Drawing.Size(230, 20)
        Me.lbl_hora_aceite.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hora_aceite.Text = ""
        Me.lbl_hora_aceite.Name = "lbl_hora_aceite"
        Me.lbl_hora_aceite.TabIndex = 38
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(325, 201)
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.Text = "Pagamento:"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 39
        '
        'lbl_forma_pagamento
        '
        Me.lbl_forma_pagamento.Location = New System.Drawing.Point(455, 201)
        Me.lbl_forma_pagamento.Size = New System.Drawing.Size(250, 20)
        Me.lbl_forma_pagamento.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_forma_pagamento.Text = ""
        Me.lbl_forma_pagamento.Name = "lbl_forma_pagamento"
        Me.lbl_forma_pagamento.TabIndex = 40
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(760, 201)
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.Text = "Cartão:"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 41
        '
        'lbl_descricao_tp_cartao
        '
        Me.lbl_descricao_tp_cartao.Location = New System.Drawing.Point(860, 201)
        Me.lbl_descricao_tp_cartao.Size = New System.Drawing.Size(230, 20)
        Me.lbl_descricao_tp_cartao.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_descricao_tp_cartao.Text = ""
        Me.lbl_descricao_tp_cartao.Name = "lbl_descricao_tp_cartao"
        Me.lbl_descricao_tp_cartao.TabIndex = 42
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(325, 226)
        Me.Label15.Size = New System.Drawing.Size(130, 20)
        Me.Label15.Text = "Cupom fiscal:"
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 43
        '
        'lbl_emitir_cupom
        '
        Me.lbl_emitir_cupom.Location = New System.Drawing.Point(455, 226)
        Me.lbl_emitir_cupom.Size = New System.Drawing.Size(250, 20)
        Me.lbl_emitir_cupom.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_emitir_cupom.Text = ""
        Me.lbl_emitir_cupom.Name = "lbl_emitir_cupom"
        Me.lbl_emitir_cupom.TabIndex = 44
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(760, 226)
        Me.Label16.Size = New System.Drawing.Size(100, 20)
        Me.Label16.Text = "CPF:"
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 45
        '
        'lbl_cpf
        '
        Me.lbl_cpf.Location = New System.Drawing.Point(860, 226)
        Me.lbl_cpf.Size = New System.Drawing.Size(230, 20)
        Me.lbl_cpf.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cpf.Text = ""
        Me.lbl_cpf.Name = "lbl_cpf"
        Me.lbl_cpf.TabIndex = 46
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(325, 251)
        Me.Label17.Size = New System.Drawing.Size(130, 20)
        Me.Label17.Text = "Cliente retira:"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 47
        '
        'lbl_cliente_retira
        '
        Me.lbl_cliente_retira.Location = New System.Drawing.Point(455, 251)
        Me.lbl_cliente_retira.Size = New System.Drawing.Size(250, 20)
        Me.lbl_cliente_retira.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cliente_retira.Text = ""
        Me.lbl_cliente_retira.Name = "lbl_cliente_retira"
        Me.lbl_cliente_retira.TabIndex = 48
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(760, 251)
        Me.Label18.Size = New System.Drawing.Size(100, 20)
        Me.Label18.Text = "Origem:"
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 49
        '
        'lbl_origem_pedido
        '
        Me.lbl_origem_pedido.Location = New System.Drawing.Point(860, 251)
        Me.lbl_origem_pedido.Size = New System.Drawing.Size(230, 20)
        Me.lbl_origem_pedido.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_origem_pedido.Text = ""
        Me.lbl_origem_pedido.Name = "lbl_origem_pedido"
        Me.lbl_origem_pedido.TabIndex = 50
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(325, 276)
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.Text = "Pedidos deste cliente:"
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 51
        '
        'lbl_pedidos_deste_cliente
        '
        Me.lbl_pedidos_deste_cliente.Location = New System.Drawing.Point(455, 276)
        Me.lbl_pedidos_deste_cliente.Size = New System.Drawing.Size(250, 20)
        Me.lbl_pedidos_deste_cliente.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pedidos_deste_cliente.Text = ""
        Me.lbl_pedidos_deste_cliente.Name = "lbl_pedidos_deste_cliente"
        Me.lbl_pedidos_deste_cliente.TabIndex = 52
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(760, 276)
        Me.Label20.Size = New System.Drawing.Size(100, 20)
        Me.Label20.Text = "Cód. cliente:"
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 53
        '
        'lbl_id_cliente
        '
        Me.lbl_id_cliente.Location = New System.Drawing.Point(860, 276)
        Me.lbl_id_cliente.Size = New System.Drawing.Size(230, 20)
        Me.lbl_id_cliente.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_id_cliente.Text = ""
        Me.lbl_id_cliente.Name = "lbl_id_cliente"
        Me.lbl_id_cliente.TabIndex = 54
        '
        'pct_coracao
        '
        Me.pct_coracao.Location = New System.Drawing.Point(710, 101)
        Me.pct_coracao.Size = New System.Drawing.Size(20, 20)
        Me.pct_coracao.Image = My.Resources.Resources.coracao
        Me.pct_coracao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_coracao.TabStop = False
        Me.pct_coracao.Visible = False
        Me.pct_coracao.Name = "pct_coracao"
        Me.pct_coracao.TabIndex = 55
        '
        'aviso
        '
        Me.aviso.Location = New System.Drawing.Point(735, 101)
        Me.aviso.Size = New System.Drawing.Size(20, 20)
        Me.aviso.Image = My.Resources.Resources.cuidado
        Me.aviso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aviso.TabStop = False
        Me.aviso.Visible = False
        Me.aviso.Name = "aviso"
        Me.aviso.TabIndex = 56
        '
        'pct_whatsapp
        '
        Me.pct_whatsapp.Location = New System.Drawing.Point(1095, 99)
        Me.pct_whatsapp.Size = New System.Drawing.Size(24, 24)
        Me.pct_whatsapp.Image = My.Resources.Resources.whatsapp_icone_2
        Me.pct_whatsapp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_whatsapp.TabStop = False
        Me.pct_whatsapp.Name = "pct_whatsapp"
        Me.pct_whatsapp.TabIndex = 57
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(325, 301)
        Me.Label21.Size = New System.Drawing.Size(130, 20)
        Me.Label21.Text = "Observação:"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 58
        '
        'lbl_observacao
        '
        Me.lbl_observacao.Location = New System.Drawing.Point(455, 301)
        Me.lbl_observacao.Size = New System.Drawing.Size(670, 20)
        Me.lbl_observacao.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_observacao.Text = ""
        Me.lbl_observacao.Name = "lbl_observacao"
        Me.lbl_observacao.TabIndex = 59
        '
        'dbg_produto
        '
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Qtde, Me.Produto, Me.Valor, Me.Codigo, Me.ObservacaoProduto, Me.Posicao})
        Me.dbg_produto.Location = New System.Drawing.Point(325, 330)
        Me.dbg_produto.Size = New System.Drawing.Size(800, 260)
        Me.dbg_produto.AllowUserToAddRows = False
        Me.dbg_produto.AllowUserToDeleteRows = False
        Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.ReadOnly = True
        Me.dbg_produto.RowHeadersVisible = False
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.TabIndex = 60
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(325, 600)
        Me.Label28.Size = New System.Drawing.Size(130, 20)
        Me.Label28.Text = "Subtotal:"
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 61
        '
        'lbl_subtotal
        '
        Me.lbl_subtotal.Location = New System.Drawing.Point(455, 600)
        Me.lbl_subtotal.Size = New System.Drawing.Size(120, 20)
        Me.lbl_subtotal.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_subtotal.Text = "0,00"
        Me.lbl_subtotal.Name = "lbl_subtotal"
        Me.lbl_subtotal.TabIndex = 62
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(760, 600)
        Me.Label25.Size = New System.Drawing.Size(130, 20)
        Me.Label25.Text = "Taxa entrega:"
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 63
        '
        'lbl_taxa_entrega
        '
        Me.lbl_taxa_entrega.Location = New System.Drawing.Point(890, 600)
        Me.lbl_taxa_entrega.Size = New System.Drawing.Size(120, 20)
        Me.lbl_taxa_entrega.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_taxa_entrega.Text = "0,00"
        Me.lbl_taxa_entrega.Name = "lbl_taxa_entrega"
        Me.lbl_taxa_entrega.TabIndex = 64
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(325, 625)
        Me.Label29.Size = New System.Drawing.Size(130, 20)
        Me.Label29.Text = "Troco para:"
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 65
        '
        'lbl_troco_para
        '
        Me.lbl_troco_para.Location = New System.Drawing.Point(455, 625)
        Me.lbl_troco_para.Size = New System.Drawing.Size(120, 20)
        Me.lbl_troco_para.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_troco_para.Text = "0,00"
        Me.lbl_troco_para.Name = "lbl_troco_para"
        Me.lbl_troco_para.TabIndex = 66
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(760, 625)
        Me.Label26.Size = New System.Drawing.Size(130, 20)
        Me.Label26.Text = "Cashback utilizado:"
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 67
        '
        'lbl_casback_utilizado
        '
        Me.lbl_casback_utilizado.Location = New System.Drawing.Point(890, 625)
        Me.lbl_casback_utilizado.Size = New System.Drawing.Size(120, 20)
        Me.lbl_casback_utilizado.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_casback_utilizado.Text = "0,00"
        Me.lbl_casback_utilizado.Name = "lbl_casback_utilizado"
        Me.lbl_casback_utilizado.TabIndex = 68
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(325, 652)
        Me.Label30.Size = New System.Drawing.Size(130, 24)
        Me.Label30.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Text = "TOTAL:"
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 69
        '
        'lbl_total
        '
        Me.lbl_total.Location = New System.Drawing.Point(455, 652)
        Me.lbl_total.Size = New System.Drawing.Size(150, 24)
        Me.lbl_total.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total.Text = "0,00"
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.TabIndex = 70
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(760, 654)
        Me.Label31.Size = New System.Drawing.Size(130, 20)
        Me.Label31.Text = "Comanda:"
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 71
        '
        'txt_id_ncomanda
        '
        Me.txt_id_ncomanda.Location = New System.Drawing.Point(890, 652)
        Me.txt_id_ncomanda.Size = New System.Drawing.Size(120, 21)
        Me.txt_id_ncomanda.ReadOnly = True
        Me.txt_id_ncomanda.TabStop = False
        Me.txt_id_ncomanda.Name = "txt_id_ncomanda"
        Me.txt_id_ncomanda.TabIndex = 72
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(5, 712)
        Me.Label24.Size = New System.Drawing.Size(900, 18)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Text = ""
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 73
        '
        'bt_aceitar
        '
        Me.bt_aceitar.Location = New System.Drawing.Point(1140, 76)
        Me.bt_aceitar.Size = New System.Drawing.Size(210, 42)
        Me.bt_aceitar.BackColor = System.Drawing.Color.Green
        Me.bt_aceitar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceitar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceitar.ForeColor = System.Drawing.Color.White
        Me.bt_aceitar.Image = My.Resources.Resources.img_aceitar
        Me.bt_aceitar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_aceitar.Text = "ACEITAR"
        Me.bt_aceitar.UseVisualStyleBackColor = False
        Me.bt_aceitar.Name = "bt_aceitar"
        Me.bt_aceitar.TabIndex = 74
        '
        'bt_recusar
        '
        Me.bt_recusar.Location = New System.Drawing.Point(1140, 124)
        Me.bt_recusar.Size = New System.Drawing.Size(210, 42)
        Me.bt_recusar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_recusar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_recusar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_recusar.ForeColor = System.Drawing.Color.White
        Me.bt_recusar.Image = My.Resources.Resources.img_recusar
        Me.bt_recusar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_recusar.Text = "RECUSAR"
        Me.bt_recusar.UseVisualStyleBackColor = False
        Me.bt_recusar.Name = "bt_recusar"
        Me.bt_recusar.TabIndex = 75
        '
        'bt_entregar
        '
        Me.bt_entregar.Location = New System.Drawing.Point(1140, 172)
        Me.bt_entregar.Size = New System.Drawing.Size(210, 42)
        Me.bt_entregar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_entregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_entregar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_entregar.ForeColor = System.Drawing.Color.White
        Me.bt_entregar.Image = My.Resources.Resources.img_entregar
        Me.bt_entregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_entregar.Text = "SAIU PARA ENTREGA"
        Me.bt_entregar.UseVisualStyleBackColor = False
        Me.bt_entregar.Name = "bt_entregar"
        Me.bt_entregar.TabIndex = 76
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1140, 220)
        Me.Button3.Size = New System.Drawing.Size(210, 42)
        Me.Button3.BackColor = System.Drawing.Color.SteelBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Image = My.Resources.Resources.img_imprimir
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Text = "IMPRIMIR"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 77
        '
        'bt_finalizar
        '
        Me.bt_finalizar.Location = New System.Drawing.Point(1140, 268)
        Me.bt_finalizar.Size = New System.Drawing.Size(210, 42)
        Me.bt_finalizar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_finalizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_finalizar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_finalizar.ForeColor = System.Drawing.Color.White
        Me.bt_finalizar.Image = My.Resources.Resources.img_finalizar
        Me.bt_finalizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_finalizar.Text = "FINALIZAR"
        Me.bt_finalizar.UseVisualStyleBackColor = False
        Me.bt_finalizar.Name = "bt_finalizar"
        Me.bt_finalizar.TabIndex = 78
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(1140, 316)
        Me.bt_limpar.Size = New System.Drawing.Size(210, 42)
        Me.bt_limpar.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.Text = "LIMPAR"
        Me.bt_limpar.UseVisualStyleBackColor = False
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.TabIndex = 79
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1140, 364)
        Me.Button5.Size = New System.Drawing.Size(210, 42)
        Me.Button5.BackColor = System.Drawing.Color.SteelBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Text = "CHAMAR MOTOBOY"
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 80
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1140, 412)
        Me.Button2.Size = New System.Drawing.Size(210, 42)
        Me.Button2.BackColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Text = "OBSERVAÇÕES DO CLIENTE"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 81
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1140, 460)
        Me.Button4.Size = New System.Drawing.Size(210, 42)
        Me.Button4.BackColor = System.Drawing.Color.SteelBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Text = "PAUSAR PRODUTOS"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 82
        '
        'bt_gerenciador
        '
        Me.bt_gerenciador.Location = New System.Drawing.Point(1140, 508)
        Me.bt_gerenciador.Size = New System.Drawing.Size(210, 42)
        Me.bt_gerenciador.BackColor = System.Drawing.Color.DimGray
        Me.bt_gerenciador.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_gerenciador.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerenciador.ForeColor = System.Drawing.Color.White
        Me.bt_gerenciador.Text = "GERENCIADOR"
        Me.bt_gerenciador.UseVisualStyleBackColor = False
        Me.bt_gerenciador.Name = "bt_gerenciador"
        Me.bt_gerenciador.TabIndex = 83
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(1140, 556)
        Me.Button6.Size = New System.Drawing.Size(210, 42)
        Me.Button6.BackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Text = "PAINEL WEB"
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Name = "Button6"
        Me.Button6.TabIndex = 84
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1140, 604)
        Me.Button7.Size = New System.Drawing.Size(210, 42)
        Me.Button7.BackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Text = "MINIMIZAR"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 85
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(1140, 652)
        Me.bt_sair.Size = New System.Drawing.Size(210, 42)
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Text = "SAIR"
        Me.bt_sair.UseVisualStyleBackColor = False
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.TabIndex = 86
        '
        'Qtde
        '
        Me.Qtde.HeaderText = "Qtde"
        Me.Qtde.Name = "Qtde"
        Me.Qtde.ReadOnly = True
        Me.Qtde.Width = 50
        '
        'Produto
        '
        Me.Produto.HeaderText = "Produto"
        Me.Produto.Name = "Produto"
        Me.Produto.ReadOnly = True
        Me.Produto.Width = 300
        '
        'Valor
        '
        Me.Valor.HeaderText = "Valor"
        Me.Valor.Name = "Valor"
        Me.Valor.ReadOnly = True
        Me.Valor.Width = 90
        '
        'Codigo
        '
        Me.Codigo.HeaderText = "Código"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Width = 70
        '
        'ObservacaoProduto
        '
        Me.ObservacaoProduto.HeaderText = "Observação"
        Me.ObservacaoProduto.Name = "ObservacaoProduto"
        Me.ObservacaoProduto.ReadOnly = True
        Me.ObservacaoProduto.Width = 220
        '
        'Posicao
        '
        Me.Posicao.HeaderText = "Posição"
        Me.Posicao.Name = "Posicao"
        Me.Posicao.ReadOnly = True
        Me.Posicao.Width = 60
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 60000
        '
        'ntf_bandeija
        '
        Me.ntf_bandeija.Text = "Evrevo - Gestor de Pedidos"
        Me.ntf_bandeija.Visible = True
        '
        'frm_abertura
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1360, 740)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.bt_gerenciador)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_finalizar)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.bt_entregar)
        Me.Controls.Add(Me.bt_recusar)
        Me.Controls.Add(Me.bt_aceitar)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txt_id_ncomanda)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.lbl_casback_utilizado)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lbl_troco_para)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lbl_taxa_entrega)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lbl_subtotal)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.dbg_produto)
        Me.Controls.Add(Me.lbl_observacao)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.pct_whatsapp)
        Me.Controls.Add(Me.aviso)
        Me.Controls.Add(Me.pct_coracao)
        Me.Controls.Add(Me.lbl_id_cliente)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lbl_pedidos_deste_cliente)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lbl_origem_pedido)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lbl_cliente_retira)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lbl_cpf)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lbl_emitir_cupom)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lbl_descricao_tp_cartao)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lbl_forma_pagamento)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbl_hora_aceite)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbl_data_aceite)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbl_cidade)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl_bairro)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_complemento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbl_endereco)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_telefone)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_cliente)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_status_pedido)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_pedido)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.flow_pedidos)
        Me.Controls.Add(Me.lbl_quantidade_pedidos)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frm_abertura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evrevo - Gestor de Pedidos"
        Me.Panel4.ResumeLayout(False)
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lbl_pedidos_deste_cliente As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lbl_id_cliente As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txt_id_ncomanda As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents ntf_bandeija As NotifyIcon

    Friend WithEvents Label24 As Label
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents Qtde As DataGridViewTextBoxColumn
    Friend WithEvents Produto As DataGridViewTextBoxColumn
    Friend WithEvents Valor As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents ObservacaoProduto As DataGridViewTextBoxColumn
    Friend WithEvents Posicao As DataGridViewTextBoxColumn
    Friend WithEvents lbl_complemento As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents lbl_descricao_tp_cartao As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents dt_abre_1 As Label
    Friend WithEvents dt_fecha_1 As Label
    Friend WithEvents dt_abre_2 As Label
    Friend WithEvents dt_fecha_2 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents lbl_casback_utilizado As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_turnos As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button8 As Button
    Friend WithEvents pct_whatsapp As PictureBox
End Class
