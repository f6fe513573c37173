Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Module mod_nova_conexao

    Public caminho As String = "server=db.empresa.example;" &
                        "port=3306;" &
                        "database=banco_app;" &
                        "user id=usuario_app;" &
                        "password=SENHA_AQUI;" &
                        "allow zero datetime=true"

    Public WConexao As MySqlConnection
    Public WComando As MySqlCommand

    ''' <summary>
    ''' Conn is built from caminho when the module first initializes; later changes to caminho do
    ''' not reach it.
    ''' </summary>
    Public Conn As New MySqlConnection(caminho)
    Public MyCommand As New MySqlCommand()
    Public MyAdapter As New MySqlDataAdapter()
    Public MyData As New DataTable

    Public Inst_SQL As String

End Module
