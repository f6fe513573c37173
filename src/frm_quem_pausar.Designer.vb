<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_quem_pausar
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_produtos = New System.Windows.Forms.Button()
        Me.bt_adicionais = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "O que pausar?"
        '
        'bt_produtos
        '
        Me.bt_produtos.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_produtos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_produtos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_produtos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_produtos.ForeColor = System.Drawing.Color.White
        Me.bt_produtos.Location = New System.Drawing.Point(17, 52)
        Me.bt_produtos.Name = "bt_produtos"
        Me.bt_produtos.Size = New System.Drawing.Size(125, 45)
        Me.bt_produtos.TabIndex = 0
        Me.bt_produtos.Text = "PRODUTOS"
        Me.bt_produtos.UseVisualStyleBackColor = False
        '
        'bt_adicionais
        '
        Me.bt_adicionais.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_adicionais.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_adicionais.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_adicionais.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_adicionais.ForeColor = System.Drawing.Color.White
        Me.bt_adicionais.Location = New System.Drawing.Point(148, 52)
        Me.bt_adicionais.Name = "bt_adicionais"
        Me.bt_adicionais.Size = New System.Drawing.Size(125, 45)
        Me.bt_adicionais.TabIndex = 1
        Me.bt_adicionais.Text = "ADICIONAIS"
        Me.bt_adicionais.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Location = New System.Drawing.Point(279, 52)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(125, 45)
        Me.bt_sair.TabIndex = 2
        Me.bt_sair.Text = "SAIR [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_quem_pausar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 112)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_adicionais)
        Me.Controls.Add(Me.bt_produtos)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_quem_pausar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pausar Vendas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents bt_produtos As Button
    Friend WithEvents bt_adicionais As Button
    Friend WithEvents bt_sair As Button
End Class
