' Loads the current restaurant's promotion requests from MySQL into a grid when the form opens.
' Load styles the seven column headers and then calls Pesquisar_Divulgacao. That method opens the
' shared WConexao connection, selects the rows whose id_restaurante equals vCod_Empresa, and adds
' each one as a row of text.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Public Class frm_pesq_divulgacao

    Private Sub frm_pesq_divulgacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Turning off header visual styles lets the SteelBlue/White header colours below take
        ' effect instead of the system theme.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue

        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(6).HeaderCell.Style.ForeColor = Color.White

        Pesquisar_Divulgacao()

    End Sub
    Private Sub Pesquisar_Divulgacao()

        ' Clearing first stops repeated calls from appending duplicate rows.
        dbg_pesquisa.Rows.Clear()
        WConexao.Open()
        Try

            sql = "Select data_solicitacao,mensagem,tipo,valor,aprovado,data_agendada,status from divulgacao where id_restaurante = @id_restaurante"
            Dim cmd As MySqlCommand = New MySqlCommand(sql, WConexao)
            ' The bound parameter limits results to the company in vCod_Empresa.
            cmd.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim MyReader = cmd.ExecuteReader()


            While (MyReader.Read())

                Dim Data_Soli As String = MyReader.GetString(0)
                Dim mensa As String = MyReader.GetString(1)
                Dim tp As String = MyReader.GetString(2)
                ' The value is parsed to Decimal and then turned back into text, because the row
                ' array holds only strings.
                Dim vale As Decimal = CDec(MyReader.GetString(3))
                Dim aprov As String = MyReader.GetString(4)
                Dim agen As String = MyReader.GetString(5)
                Dim sta As String = MyReader.GetString(6)

                ' Array order must match grid columns 0 to 6, the same order as the SELECT list.
                Dim linha() As String = {Data_Soli, mensa, tp, CStr(vale), aprov, agen, sta}

                dbg_pesquisa.Rows.Add(linha)

            End While

            MyReader.Close()
        Finally
            ' Closing in Finally releases the shared connection even if reading throws.
            WConexao.Close()
        End Try

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
