<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cad_observacao_clientes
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
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.bt_finalizar = New System.Windows.Forms.Button()
        Me.bt_aceitar = New System.Windows.Forms.Button()
        Me.lbl_cod_empresa = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_telefone_cliente = New System.Windows.Forms.Label()
        Me.lbl_nome_cliente = New System.Windows.Forms.Label()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5.SuspendLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel5.Controls.Add(Me.lbl_cod_empresa)
        Me.Panel5.Controls.Add(Me.bt_finalizar)
        Me.Panel5.Controls.Add(Me.bt_aceitar)
        Me.Panel5.Location = New System.Drawing.Point(-2, -1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(106, 680)
        Me.Panel5.TabIndex = 24
        '
        'bt_finalizar
        '
        Me.bt_finalizar.BackColor = System.Drawing.Color.White
        Me.bt_finalizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_finalizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_finalizar.Image = My.Resources.Resources.bt_sair_vermelho
        Me.bt_finalizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bt_finalizar.Location = New System.Drawing.Point(11, 100)
        Me.bt_finalizar.Name = "bt_finalizar"
        Me.bt_finalizar.Size = New System.Drawing.Size(86, 80)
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
        Me.bt_aceitar.Image = My.Resources.Resources.img_aceitar
        Me.bt_aceitar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bt_aceitar.Location = New System.Drawing.Point(11, 10)
        Me.bt_aceitar.Name = "bt_aceitar"
        Me.bt_aceitar.Size = New System.Drawing.Size(86, 80)
        Me.bt_aceitar.TabIndex = 0
        Me.bt_aceitar.Text = "SALVAR"
        Me.bt_aceitar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_aceitar.UseVisualStyleBackColor = False
        '
        'lbl_cod_empresa
        '
        Me.lbl_cod_empresa.AutoSize = True
        Me.lbl_cod_empresa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cod_empresa.ForeColor = System.Drawing.Color.White
        Me.lbl_cod_empresa.Location = New System.Drawing.Point(11, 187)
        Me.lbl_cod_empresa.Name = "lbl_cod_empresa"
        Me.lbl_cod_empresa.Size = New System.Drawing.Size(79, 15)
        Me.lbl_cod_empresa.TabIndex = 4
        Me.lbl_cod_empresa.Text = "000000000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(111, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Cliente"
        '
        'lbl_telefone_cliente
        '
        Me.lbl_telefone_cliente.AutoSize = True
        Me.lbl_telefone_cliente.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_telefone_cliente.Location = New System.Drawing.Point(177, 13)
        Me.lbl_telefone_cliente.Name = "lbl_telefone_cliente"
        Me.lbl_telefone_cliente.Size = New System.Drawing.Size(51, 15)
        Me.lbl_telefone_cliente.TabIndex = 26
        Me.lbl_telefone_cliente.Text = ""
        '
        'lbl_nome_cliente
        '
        Me.lbl_nome_cliente.AutoSize = True
        Me.lbl_nome_cliente.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome_cliente.Location = New System.Drawing.Point(320, 13)
        Me.lbl_nome_cliente.Name = "lbl_nome_cliente"
        Me.lbl_nome_cliente.Size = New System.Drawing.Size(51, 15)
        Me.lbl_nome_cliente.TabIndex = 27
        Me.lbl_nome_cliente.Text = ""
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Data, Me.Observacao})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(114, 44)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(806, 348)
        Me.dbg_pesquisa.TabIndex = 28
        '
        'Data
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data.DefaultCellStyle = DataGridViewCellStyle1
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        '
        'Observacao
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Observacao.DefaultCellStyle = DataGridViewCellStyle2
        Me.Observacao.HeaderText = "Observação"
        Me.Observacao.Name = "Observacao"
        Me.Observacao.Width = 700
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(115, 414)
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(805, 101)
        Me.txt_observacao.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(112, 396)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 15)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Observação"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(112, 524)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(655, 15)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "É de inteira responsabilidade do restaurante a informação sobre problemas ocorrid" & _
    "os com o cliente."
        '
        'cad_observacao_clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 550)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.lbl_nome_cliente)
        Me.Controls.Add(Me.lbl_telefone_cliente)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel5)
        Me.Name = "cad_observacao_clientes"
        Me.Text = "Observação de Clientes"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel5 As Panel
    Friend WithEvents bt_finalizar As Button
    Friend WithEvents bt_aceitar As Button
    Friend WithEvents lbl_cod_empresa As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_telefone_cliente As Label
    Friend WithEvents lbl_nome_cliente As Label
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Observacao As DataGridViewTextBoxColumn
    Friend WithEvents txt_observacao As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
End Class
