' Opens up to four ADODB connections to MySQL through an ODBC driver string built from the shared
' MyConex structure. Each of the four functions reads its own suffixed field group (none, 1, K,
' Kl), stores the assembled string back into MyConex, opens a fresh Connection into its own module
' variable, and reports the outcome three ways: a Boolean result, a per-group flag and a status
' text. Callers must fill the driver, host, port, database, user and password fields of the
' matching group before calling.
Imports ADODB
Module mod_abrir_mysql

    ''' <summary>
    ''' Holds settings and results for all four connections; every function here reads and writes
    ''' only this variable, never MyConex1, MyConexK or MyConexKL.
    ''' </summary>
    Public MyConex As TpConex
    ''' <summary>
    ''' Replaced by a new Connection on each call of Conexao_Mysql; the previous object is not
    ''' closed here.
    ''' </summary>
    Public Conexao As ADODB.Connection

    Public MyConex1 As TpConex
    Public Conexao1 As ADODB.Connection

    Public MyConexK As TpConex
    Public ConexaoK As ADODB.Connection

    Public MyConexKL As TpConex
    Public ConexaoKL As ADODB.Connection

    ''' <summary>
    ''' Four parallel groups of fields, one per connection function, told apart by the suffix on
    ''' each name.
    ''' </summary>
    Public Structure TpConex
        Dim Driver As String
        Dim Name As String
        Dim Host As String
        Dim User As String
        Dim Senha As String
        Dim Porta As String
        Dim Banco As String
        ''' <summary>
        ''' Becomes True only when the connection reports adStateOpen after Open; otherwise it is
        ''' set False.
        ''' </summary>
        Dim bConex As Boolean

        Dim TPBanco As Short
        ''' <summary>
        ''' Status text written by all four functions, so it always describes the most recent
        ''' attempt, whichever connection that was.
        ''' </summary>
        Dim MensConex As String
        Dim STRCom As String

        Dim Driver1 As String
        Dim Name1 As String
        Dim Host1 As String
        Dim User1 As String
        Dim Senha1 As String
        Dim Porta1 As String
        Dim Banco1 As String
        Dim bConex1 As Boolean

        Dim TPBanco1 As Short
        Dim MensConex1 As String
        Dim STRCom1 As String

        Dim DriverK As String
        Dim NameK As String
        Dim HostK As String
        Dim UserK As String
        Dim SenhaK As String
        Dim PortaK As String
        Dim BancoK As String
        Dim bConexK As Boolean

        Dim TPBancoK As Short
        Dim MensConexK As String
        Dim STRComK As String

        Dim DriverKl As String
        Dim NameKl As String
        Dim HostKl As String
        Dim UserKl As String
        Dim SenhaKl As String
        Dim PortaKl As String
        Dim BancoKl As String
        Dim bConexKl As Boolean

        Dim TPBancoKl As Short
        Dim MensConexKl As String
        Dim STRComKl As String

    End Structure

    ''' <summary>
    ''' With Driver D, Host h, Porta 3306, Banco b, User u and Senha p, the string becomes "DRIVER=
    ''' D;SERVER=h;PORT=3306;DATABASE=b;UID=u;PWD=p; OPTION=35". Values are inserted as they stand,
    ''' without quoting.
    ''' </summary>
    Public Function Conexao_Mysql() As Boolean
        ' Any runtime error while building or opening jumps to MyError, so the caller gets False
        ' instead of an exception.
        On Error GoTo MyError

        MyConex.STRCom = "DRIVER= " & MyConex.Driver & ";SERVER=" & MyConex.Host & ";PORT=" & MyConex.Porta & ";DATABASE=" & MyConex.Banco & ";UID=" & MyConex.User & ";PWD=" & MyConex.Senha & "; OPTION=35"
        ' Prints the connection string to debug output, with every occurrence of the password text
        ' replaced by ****.
        Debug.Print(Replace(MyConex.STRCom, MyConex.Senha, "****"))

        Conexao = New Connection
        With Conexao
            .ConnectionString = MyConex.STRCom
            ' ConnectionString was set on the line above, so Open receives the same string a
            ' second time.
            Conexao.Open(MyConex.STRCom)
            Debug.Print(Replace(MyConex.STRCom, MyConex.Senha, "****"))


            ' Open raises an error on failure, so the Else branch applies only if Open returns
            ' without error but the state is not open.
            If Conexao.State = ObjectStateEnum.adStateOpen Then
                MyConex.bConex = True
                Conexao_Mysql = True
                MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host
            Else
                MyConex.bConex = False
                Conexao_Mysql = False
                MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host
            End If
        End With
        Exit Function
' Handler for any error above; it sets the same failure values as the Else branch.
MyError:
        MyConex.bConex = False
        Conexao_Mysql = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host

    End Function

    ''' <summary>
    ''' Same steps as Conexao_Mysql, but it uses the fields suffixed 1 and the variable Conexao1,
    ''' and sets bConex1.
    ''' </summary>
    Public Function Conexao_Mysql1() As Boolean
        On Error GoTo MyError

        MyConex.STRCom1 = "DRIVER= " & MyConex.Driver1 & ";SERVER=" & MyConex.Host1 & ";PORT=" & MyConex.Porta1 & ";DATABASE=" & MyConex.Banco1 & ";UID=" & MyConex.User1 & ";PWD=" & MyConex.Senha1 & "; OPTION=35"
        Debug.Print(Replace(MyConex.STRCom1, MyConex.Senha1, "****"))

        Conexao1 = New Connection
        With Conexao1
            .ConnectionString = MyConex.STRCom1
            Conexao1.Open(MyConex.STRCom1)
            Debug.Print(Replace(MyConex.STRCom1, MyConex.Senha1, "****"))


            If Conexao1.State = ObjectStateEnum.adStateOpen Then
                MyConex.bConex1 = True
                Conexao_Mysql1 = True
                ' The message goes into MensConex, not MensConex1, so it overwrites the text left
                ' by any other connection.
                MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.Banco1 & "  No HOST : " & MyConex.Host1
            Else
                MyConex.bConex1 = False
                Conexao_Mysql1 = False
                MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco1 & "  No HOST : " & MyConex.Host1
            End If
        End With
        Exit Function
MyError:
        MyConex.bConex1 = False
        Conexao_Mysql1 = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco1 & "  No HOST : " & MyConex.Host1

    End Function

    ''' <summary>
    ''' Same steps as Conexao_Mysql, using the fields suffixed K and the variable ConexaoK; the
    ''' status text again lands in MensConex.
    ''' </summary>
    Public Function Conexao_MysqlK() As Boolean
        On Error GoTo MyError

        MyConex.STRComK = "DRIVER= " & MyConex.DriverK & ";SERVER=" & MyConex.HostK & ";PORT=" & MyConex.PortaK & ";DATABASE=" & MyConex.BancoK & ";UID=" & MyConex.UserK & ";PWD=" & MyConex.SenhaK & "; OPTION=35"
        Debug.Print(Replace(MyConex.STRComK, MyConex.SenhaK, "****"))

        ConexaoK = New Connection
        With ConexaoK
            .ConnectionString = MyConex.STRComK
            ConexaoK.Open(MyConex.STRComK)
            Debug.Print(Replace(MyConex.STRComK, MyConex.SenhaK, "****"))


            If ConexaoK.State = ObjectStateEnum.adStateOpen Then
                MyConex.bConexK = True
                Conexao_MysqlK = True
                MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.BancoK & "  No HOST : " & MyConex.HostK
            Else
                MyConex.bConexK = False
                Conexao_MysqlK = False
                MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.BancoK & "  No HOST : " & MyConex.HostK
            End If
        End With
        Exit Function
MyError:
        MyConex.bConexK = False
        Conexao_MysqlK = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.BancoK & "  No HOST : " & MyConex.HostK

    End Function

    ''' <summary>
    ''' Same steps as Conexao_Mysql, using the fields suffixed Kl (lower-case l in the structure)
    ''' and the variable ConexaoKL.
    ''' </summary>
    Public Function Conexao_MysqlKL() As Boolean
        On Error GoTo MyError

        MyConex.STRComKl = "DRIVER= " & MyConex.DriverKl & ";SERVER=" & MyConex.HostKl & ";PORT=" & MyConex.PortaKl & ";DATABASE=" & MyConex.BancoKl & ";UID=" & MyConex.UserKl & ";PWD=" & MyConex.SenhaKl & "; OPTION=35"
        Debug.Print(Replace(MyConex.STRComKl, MyConex.SenhaKl, "****"))

        ConexaoKL = New Connection
        With ConexaoKL
            .ConnectionString = MyConex.STRComKl
            ConexaoKL.Open(MyConex.STRComKl)
            Debug.Print(Replace(MyConex.STRComKl, MyConex.SenhaKl, "****"))


            ' On success only bConexKl changes, while bConex, bConex1 and bConexK keep their
            ' earlier values.
            If ConexaoKL.State = ObjectStateEnum.adStateOpen Then
                MyConex.bConexKl = True
                Conexao_MysqlKL = True
                MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.BancoKl & "  No HOST : " & MyConex.HostKl
            Else
                MyConex.bConexKl = False
                Conexao_MysqlKL = False
                MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.BancoKl & "  No HOST : " & MyConex.HostKl
            End If
        End With
        Exit Function
MyError:
        MyConex.bConexKl = False
        Conexao_MysqlKL = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.BancoKl & "  No HOST : " & MyConex.HostKl

    End Function

End Module
