Partial Class frm_abertura
    Inherits System.Windows.Forms.Form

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
