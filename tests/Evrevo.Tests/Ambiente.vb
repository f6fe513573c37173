Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test starts from: the seeded database reset, the working folder with the files the
''' program reads, and the default instance of frm_abertura in the state the passed licence check
''' leaves (Carregar_Dados_Conexao called, the shared connection made). The licence check itself is
''' not passed: Form1_Load is never run here.
''' </summary>
Public Module Ambiente

    Public ReadOnly Raiz As String = AcharRaiz()

    Private Function AcharRaiz() As String
        Dim d = New DirectoryInfo(AppContext.BaseDirectory)
        Do Until File.Exists(Path.Combine(d.FullName, "db", "setup.sh"))
            d = d.Parent
        Loop
        Return d.FullName
    End Function

    Public Sub Rodar(comando As String)
        Dim p = Process.Start(New ProcessStartInfo("bash", comando) With {.UseShellExecute = False, .WorkingDirectory = Raiz})
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception("falhou: " & comando)
    End Sub

    ''' <summary>Resets the data and returns the order desk behind the licence check.</summary>
    Public Function Abertura() As Evrevo.frm_abertura
        For Each aberto In Application.OpenForms.Cast(Of Form).ToList()
            aberto.Close()
        Next
        Rodar("db/setup.sh --reset-only")
        Dim pasta = Path.Combine(Path.GetTempPath(), "evrevo_testes")
        Rodar("db/workdir.sh " & pasta)
        Environment.CurrentDirectory = pasta
        Dim f = Global.Evrevo.My.MyProject.Forms.frm_abertura
        Evrevo.mod_nova_conexao.WConexao = New MySqlConnection(Evrevo.mod_nova_conexao.caminho)
        f.cmb_key.DataSource = Evrevo.Class_ler_arquivo.lerArquivo("c:\evrevo\key.txt", ",")
        f.Carregar_Dados_Conexao()
        Return f
    End Function

    ''' <summary>Calls a handler or routine of a form by name, as its button or timer would.</summary>
    Public Function Chamar(alvo As Object, metodo As String, ParamArray args() As Object) As Object
        Dim m = alvo.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return m.Invoke(alvo, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Sub Clicar(alvo As Object, metodo As String)
        Chamar(alvo, metodo, alvo, EventArgs.Empty)
    End Sub

    Private ReadOnly Respostas As New Queue(Of DialogResult)
    Public ReadOnly Mensagens As New List(Of String)
    Private WithEvents Relogio As Timer

    ''' <summary>
    ''' Answers the next dialogs (MsgBox) that open on this thread, in order, and records their text.
    ''' </summary>
    Public Sub Responder(ParamArray respostas() As DialogResult)
        For Each r In respostas
            Ambiente.Respostas.Enqueue(r)
        Next
        If Relogio Is Nothing Then Relogio = New Timer With {.Interval = 50}
        Relogio.Start()
    End Sub

    Private Sub Relogio_Tick(sender As Object, e As EventArgs) Handles Relogio.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") AndAlso Respostas.Count > 0 Then
                Mensagens.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                    Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) c.GetValue(f))) & " " & f.Text)
                f.DialogResult = Respostas.Dequeue()
                If Respostas.Count = 0 Then Relogio.Stop()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Shows frm_menu, the manager window, as frm_senha leaves it.</summary>
    Public Function Menu() As Evrevo.frm_menu
        Dim m = Global.Evrevo.My.MyProject.Forms.frm_menu
        m.Show()
        Return m
    End Function

    ''' <summary>The index of the first grid row whose cell in that column holds the text, or -1.</summary>
    Public Function Linha(grade As DataGridView, coluna As Integer, texto As String) As Integer
        For Each r As DataGridViewRow In grade.Rows
            If CStr(r.Cells(coluna).Value) = texto Then Return r.Index
        Next
        Return -1
    End Function

    Public Function Consultar(sql As String) As Object
        Using c As New MySqlConnection("server=127.0.0.1;database=evrevo_evrevo;user id=root;password=root;allow zero datetime=true")
            c.Open()
            Return New MySqlCommand(sql, c).ExecuteScalar()
        End Using
    End Function

End Module
