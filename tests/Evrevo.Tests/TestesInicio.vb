Imports Evrevo

''' <summary>Build, start and data: the order desk reads its restaurant and its databases.</summary>
Public Class TestesInicio

    <Fact>
    Public Sub Carregar_Dados_Conexao_le_o_restaurante_do_key_txt()
        Dim f = Abertura()
        Assert.Equal("1001", f.lbl_cod_empresa.Text)
        Assert.Equal("Cantina Boa Mesa", f.lbl_nome_empresa.Text)
        Assert.Equal("ok", mod_variavel.vStatusRede)
        Assert.Equal("1001", mod_variavel.vCod_Empresa)
    End Sub

    <Fact>
    Public Sub Conexao_Mysql_informa_a_falha_de_um_servidor_que_nao_existe()
        Abertura()
        ' A failed slot is marked down by itself; the others keep their state.
        mod_abrir_mysql.MyConex.PortaK = "1"
        Assert.False(mod_abrir_mysql.Conexao_MysqlK())
        mod_abrir_mysql.MyConex.PortaKl = "1"
        Assert.False(mod_abrir_mysql.Conexao_MysqlKL())
        Assert.False(mod_abrir_mysql.MyConex.bConexK Or mod_abrir_mysql.MyConex.bConexKl)
        Assert.True(mod_abrir_mysql.MyConex.bConex)
        mod_abrir_mysql.MyConex.Host = "127.0.0.1"
        mod_abrir_mysql.MyConex.Porta = "1"
        Assert.False(mod_abrir_mysql.Conexao_Mysql())
        Assert.False(mod_abrir_mysql.MyConex.bConex)
        Assert.StartsWith("Falha Conectar", mod_abrir_mysql.MyConex.MensConex)
    End Sub

End Class
