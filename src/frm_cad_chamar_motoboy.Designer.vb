<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_chamar_motoboy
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
        Me.bt_chamar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Valor_Taxa_Motoboy = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt_chamar
        '
        Me.bt_chamar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_chamar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_chamar.ForeColor = System.Drawing.Color.White
        Me.bt_chamar.Location = New System.Drawing.Point(440, 357)
        Me.bt_chamar.Name = "bt_chamar"
        Me.bt_chamar.Size = New System.Drawing.Size(166, 65)
        Me.bt_chamar.TabIndex = 0
        Me.bt_chamar.Text = "Chamar"
        Me.bt_chamar.UseVisualStyleBackColor = False
        '
        'bt_cancelar
        '
        Me.bt_cancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_cancelar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.White
        Me.bt_cancelar.Location = New System.Drawing.Point(612, 357)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(166, 65)
        Me.bt_cancelar.TabIndex = 1
        Me.bt_cancelar.Text = "Cancelar"
        Me.bt_cancelar.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo
        Me.PictureBox1.Location = New System.Drawing.Point(28, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(181, 162)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(238, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(508, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Pagar diretamente ao motoboy, o valor de"
        '
        'lbl_Valor_Taxa_Motoboy
        '
        Me.lbl_Valor_Taxa_Motoboy.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Valor_Taxa_Motoboy.Location = New System.Drawing.Point(245, 137)
        Me.lbl_Valor_Taxa_Motoboy.Name = "lbl_Valor_Taxa_Motoboy"
        Me.lbl_Valor_Taxa_Motoboy.Size = New System.Drawing.Size(501, 86)
        Me.lbl_Valor_Taxa_Motoboy.TabIndex = 4
        Me.lbl_Valor_Taxa_Motoboy.Text = "0,00"
        Me.lbl_Valor_Taxa_Motoboy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(183, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(595, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Deseja realmente fazer a solicitação do motoboy?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(150, 432)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(628, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "O percentual referente a taxa administrativa, será cobrada no começo do mês via b" &
    "oleto bancário."
        '
        'frm_cad_chamar_motoboy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Valor_Taxa_Motoboy)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.bt_chamar)
        Me.Name = "frm_cad_chamar_motoboy"
        Me.Text = "Chamando o motoboy"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_chamar As Button
    Friend WithEvents bt_cancelar As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_Valor_Taxa_Motoboy As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
End Class
