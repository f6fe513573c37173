Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Module mod_nova_conexao

    ' Read from the program's .config file (connectionStrings, name "caminho"), so the password
    ' can be changed there without rebuilding.
    Public caminho As String = System.Configuration.ConfigurationManager.ConnectionStrings("caminho").ConnectionString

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
