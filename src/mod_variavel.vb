' Program-wide state shared by every caller: SQL text, many string and numeric values, and seven
' ADODB Recordsets created once when the module is first used.
Imports ADODB
Module mod_variavel

    Public sql As String

    Public vKey As String
    Public vAdicionarTaxapreco As String
    Public vPergunta As String
    Public vPesquisa As String
    Public vPesquisa1 As String
    Public vLocal_Acesso As String
    Public vProdAdicional As String
    Public vCod_Empresa As String
    Public vCodigoEmpresa As String
    Public vMENSAGEM As String
    Public vCIDADE_RESTAURANTE As String
    ''' <summary>
    ''' Integers start at 0 until some caller assigns them.
    ''' </summary>
    Public vQtdeViasKoomer As Integer
    Public vContadorVias As Integer
    Public vVALOR_MENSAGEM As String
    Public vLog As String
    ''' <summary>
    ''' Each Recordset object is shared and reused, so code must Close an open one before calling
    ''' Open on it again, or ADODB raises an error.
    ''' </summary>
    Public TB As New Recordset
    Public TB1 As New Recordset
    Public TBProd As New Recordset
    Public TBPesq As New Recordset
    Public TBPesq1 As New Recordset
    Public TBCategoria As New Recordset
    Public TBAdicional As New Recordset
    Public vCNPJ_Restaurante As String
    Public vCodigo_Welriza_Log As String
    Public vEnderecoLog As String

    Public vValorTxMotoboyBruta As Double
    Public vValorTxMotoboy As Double

    Public vLocalAcessoK As String
    Public vNomeFantasia As String
    Public vEndereco As String
    Public vBairro As String
    Public vCidade As String
    Public vTelefone As String
    Public vStatusRede As String
    Public vNumeroTelefone As String
    Public vcontador_linha As Integer
    Public vReferencia As String

End Module
