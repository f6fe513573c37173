<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_divulgacao
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpear a lista de componentes.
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_mensagem = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.opt_push = New System.Windows.Forms.RadioButton
        Me.opt_meus_clientes = New System.Windows.Forms.RadioButton
        Me.opt_geral = New System.Windows.Forms.RadioButton
        Me.dt_data_agendada = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_n_push = New System.Windows.Forms.Label
        Me.lbl_n_meus_clientes = New System.Windows.Forms.Label
        Me.lbl_n_geral = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_valor_push = New System.Windows.Forms.Label
        Me.lbl_valor_meus_clientes = New System.Windows.Forms.Label
        Me.lbl_valor_geral = New System.Windows.Forms.Label
        Me.bt_salvar = New System.Windows.Forms.Button
        Me.bt_excluir = New System.Windows.Forms.Button
        Me.bt_pesquisar = New System.Windows.Forms.Button
        Me.bt_sair = New System.Windows.Forms.Button
        Me.bt_limpar = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_excluir)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.bt_limpar)
        Me.Panel1.Location = New System.Drawing.Point(-19, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(171, 736)
        Me.Panel1.TabIndex = 59
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(173, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 14)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Data de emissão"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(276, 11)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(100, 21)
        Me.dt_data_emissao.TabIndex = 61
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(197, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 14)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Mensagem"
        '
        'txt_mensagem
        '
        Me.txt_mensagem.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mensagem.Location = New System.Drawing.Point(274, 41)
        Me.txt_mensagem.Multiline = True
        Me.txt_mensagem.Name = "txt_mensagem"
        Me.txt_mensagem.Size = New System.Drawing.Size(448, 73)
        Me.txt_mensagem.TabIndex = 63
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(189, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 14)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Abrangência"
        '
        'opt_push
        '
        Me.opt_push.AutoSize = True
        Me.opt_push.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_push.Location = New System.Drawing.Point(274, 158)
        Me.opt_push.Name = "opt_push"
        Me.opt_push.Size = New System.Drawing.Size(54, 18)
        Me.opt_push.TabIndex = 65
        Me.opt_push.TabStop = True
        Me.opt_push.Text = "Push"
        Me.opt_push.UseVisualStyleBackColor = True
        '
        'opt_meus_clientes
        '
        Me.opt_meus_clientes.AutoSize = True
        Me.opt_meus_clientes.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_meus_clientes.Location = New System.Drawing.Point(274, 185)
        Me.opt_meus_clientes.Name = "opt_meus_clientes"
        Me.opt_meus_clientes.Size = New System.Drawing.Size(106, 18)
        Me.opt_meus_clientes.TabIndex = 66
        Me.opt_meus_clientes.TabStop = True
        Me.opt_meus_clientes.Text = "Meus Clientes"
        Me.opt_meus_clientes.UseVisualStyleBackColor = True
        '
        'opt_geral
        '
        Me.opt_geral.AutoSize = True
        Me.opt_geral.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_geral.Location = New System.Drawing.Point(274, 212)
        Me.opt_geral.Name = "opt_geral"
        Me.opt_geral.Size = New System.Drawing.Size(57, 18)
        Me.opt_geral.TabIndex = 67
        Me.opt_geral.TabStop = True
        Me.opt_geral.Text = "Geral"
        Me.opt_geral.UseVisualStyleBackColor = True
        '
        'dt_data_agendada
        '
        Me.dt_data_agendada.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_agendada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_agendada.Location = New System.Drawing.Point(262, 255)
        Me.dt_data_agendada.Name = "dt_data_agendada"
        Me.dt_data_agendada.Size = New System.Drawing.Size(100, 21)
        Me.dt_data_agendada.TabIndex = 69
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(155, 259)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 14)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Data agendada"
        '
        'lbl_n_push
        '
        Me.lbl_n_push.AutoSize = True
        Me.lbl_n_push.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_n_push.Location = New System.Drawing.Point(420, 160)
        Me.lbl_n_push.Name = "lbl_n_push"
        Me.lbl_n_push.Size = New System.Drawing.Size(14, 14)
        Me.lbl_n_push.TabIndex = 70
        Me.lbl_n_push.Text = "0"
        '
        'lbl_n_meus_clientes
        '
        Me.lbl_n_meus_clientes.AutoSize = True
        Me.lbl_n_meus_clientes.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_n_meus_clientes.Location = New System.Drawing.Point(420, 187)
        Me.lbl_n_meus_clientes.Name = "lbl_n_meus_clientes"
        Me.lbl_n_meus_clientes.Size = New System.Drawing.Size(14, 14)
        Me.lbl_n_meus_clientes.TabIndex = 71
        Me.lbl_n_meus_clientes.Text = "0"
        '
        'lbl_n_geral
        '
        Me.lbl_n_geral.AutoSize = True
        Me.lbl_n_geral.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_n_geral.Location = New System.Drawing.Point(420, 213)
        Me.lbl_n_geral.Name = "lbl_n_geral"
        Me.lbl_n_geral.Size = New System.Drawing.Size(14, 14)
        Me.lbl_n_geral.TabIndex = 72
        Me.lbl_n_geral.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(403, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 14)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "Pessoas"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(508, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 14)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "Valor"
        '
        'lbl_valor_push
        '
        Me.lbl_valor_push.AutoSize = True
        Me.lbl_valor_push.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_push.Location = New System.Drawing.Point(509, 160)
        Me.lbl_valor_push.Name = "lbl_valor_push"
        Me.lbl_valor_push.Size = New System.Drawing.Size(32, 14)
        Me.lbl_valor_push.TabIndex = 75
        Me.lbl_valor_push.Text = "0,00"
        '
        'lbl_valor_meus_clientes
        '
        Me.lbl_valor_meus_clientes.AutoSize = True
        Me.lbl_valor_meus_clientes.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_meus_clientes.Location = New System.Drawing.Point(509, 187)
        Me.lbl_valor_meus_clientes.Name = "lbl_valor_meus_clientes"
        Me.lbl_valor_meus_clientes.Size = New System.Drawing.Size(32, 14)
        Me.lbl_valor_meus_clientes.TabIndex = 76
        Me.lbl_valor_meus_clientes.Text = "0,00"
        '
        'lbl_valor_geral
        '
        Me.lbl_valor_geral.AutoSize = True
        Me.lbl_valor_geral.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_geral.Location = New System.Drawing.Point(509, 214)
        Me.lbl_valor_geral.Name = "lbl_valor_geral"
        Me.lbl_valor_geral.Size = New System.Drawing.Size(32, 14)
        Me.lbl_valor_geral.TabIndex = 77
        Me.lbl_valor_geral.Text = "0,00"
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(26, 8)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 21
        Me.bt_salvar.Text = "Solicitar"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.White
        Me.bt_excluir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_excluir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_excluir.Image = My.Resources.Resources.nbtvoltar
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(25, 166)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(138, 50)
        Me.bt_excluir.TabIndex = 22
        Me.bt_excluir.Text = "Informação"
        Me.bt_excluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.AutoEllipsis = True
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(25, 60)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 23
        Me.bt_pesquisar.Text = "Pesquisar"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(25, 218)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 25
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.White
        Me.bt_limpar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_limpar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.nbtlimpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(25, 113)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(138, 50)
        Me.bt_limpar.TabIndex = 24
        Me.bt_limpar.Text = "Limpar"
        Me.bt_limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'frm_cad_divulgacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(731, 324)
        Me.Controls.Add(Me.lbl_valor_geral)
        Me.Controls.Add(Me.lbl_valor_meus_clientes)
        Me.Controls.Add(Me.lbl_valor_push)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_n_geral)
        Me.Controls.Add(Me.lbl_n_meus_clientes)
        Me.Controls.Add(Me.lbl_n_push)
        Me.Controls.Add(Me.dt_data_agendada)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.opt_geral)
        Me.Controls.Add(Me.opt_meus_clientes)
        Me.Controls.Add(Me.opt_push)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_mensagem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_cad_divulgacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vamos divulgar sua empresa?"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_mensagem As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents opt_push As System.Windows.Forms.RadioButton
    Friend WithEvents opt_meus_clientes As System.Windows.Forms.RadioButton
    Friend WithEvents opt_geral As System.Windows.Forms.RadioButton
    Friend WithEvents dt_data_agendada As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_n_push As System.Windows.Forms.Label
    Friend WithEvents lbl_n_meus_clientes As System.Windows.Forms.Label
    Friend WithEvents lbl_n_geral As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_push As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_meus_clientes As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_geral As System.Windows.Forms.Label
End Class
