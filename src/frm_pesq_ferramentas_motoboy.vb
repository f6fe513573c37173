''' <summary>
''' Lists every courier in tbl_motoboy, read through ConexaoKL, which must already be open.
''' </summary>
Public Class frm_pesq_ferramentas_motoboy

    Private Sub frm_pesq_ferramentas_motoboy_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turning off the visual styles lets the SteelBlue and White colours of the three headers
    ''' show, and the couriers are loaded only after the grid is styled.
    ''' </summary>
    Private Sub frm_pesq_ferramentas_motoboy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without this the grid ignores the header colours set below.
        dbg_pesquisa.EnableHeadersVisualStyles = False

        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Motoboys()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from tbl_motoboy in motoboy_id order, clearing it first so a repeated call
    ''' does not duplicate rows; it uses ConexaoKL as it is and never opens or closes it.
    ''' </summary>
    Private Sub Carregar_Motoboys()
        dbg_pesquisa.Rows.Clear()
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select motoboy_id, motoboy_nome, trabalhando_motoboy from tbl_motoboy order by motoboy_id", ConexaoKL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When the query returns no couriers, the loop is skipped and the grid stays empty, but
        ' the recordset is still closed below.
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                ' Appending "" turns a NULL column into an empty cell.
                Dim linha As String() = New String() {TBPesq.Fields("motoboy_id").Value & "", TBPesq.Fields("motoboy_nome").Value & "", TBPesq.Fields("trabalhando_motoboy").Value & ""}
                ' A courier with id 3, name Ana and a NULL working flag becomes the row 3 | Ana |
                ' (empty).
                dbg_pesquisa.Rows.Add(linha)
                TBPesq.MoveNext()
            Loop
        End If
        ' Only the recordset is released; ConexaoKL stays open.
        TBPesq.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
