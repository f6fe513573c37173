Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test starts from: the seeded database reset, the working folder with the files the
''' program reads, and the default instance of frm_abertura in the state the passed licence check
''' leaves (Carregar_Dados_Conexao called, the shared connection made, the restaurant's values set).
''' The licence check itself is not passed: frm_abertura_Load is never run here.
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
        Passos.Clear()
        If Relogio IsNot Nothing Then Relogio.Dispose()
        Relogio = Nothing
        ' Every default instance is made anew on this test's thread.
        Dim forms = Global.Evrevo.My.MyProject.Forms
        For Each campo In forms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If GetType(Form).IsAssignableFrom(campo.FieldType) AndAlso campo.GetValue(forms) IsNot Nothing Then
                CType(campo.GetValue(forms), Form).Dispose()
                campo.SetValue(forms, Nothing)
            End If
        Next
        Rodar("db/setup.sh --reset-only")
        Dim pasta = Path.Combine(Path.GetTempPath(), "evrevo_testes")
        Rodar("db/workdir.sh " & pasta)
        Environment.CurrentDirectory = pasta
        Dim f = forms.frm_abertura
        Evrevo.mod_nova_conexao.WConexao = New MySqlConnection(Evrevo.mod_nova_conexao.caminho)
        f.cmb_key.DataSource = Evrevo.Class_ler_arquivo.lerArquivo("c:\evrevo\key.txt", ",")
        f.Carregar_Dados_Conexao()
        Evrevo.mod_variavel.vCNPJ_Restaurante = "12.345.678/0001-90"
        Evrevo.mod_variavel.vCIDADE_RESTAURANTE = "São Paulo"
        Evrevo.mod_variavel.vQtdeViasKoomer = 1
        Evrevo.mod_variavel.vVALOR_MENSAGEM = "0.25"
        f.lbl_quantidade_pedidos.Text = "-1"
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

    ''' <summary>Selects an order on the desk as a click on its label in the order list does.</summary>
    Public Sub Selecionar(f As Evrevo.frm_abertura, chave As String)
        Chamar(f, "Label_Click", New Label With {.Name = chave}, EventArgs.Empty)
    End Sub

    ''' <summary>Whether the control itself is set visible, as on a shown form (the desk is never shown here).</summary>
    Public Function Exibido(c As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(c))
    End Function

    Private ReadOnly Passos As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Public ReadOnly Mensagens As New List(Of String)
    Private WithEvents Relogio As Timer

    ''' <summary>
    ''' Answers the next dialogs (MsgBox) that open on this thread, in order, and records their text.
    ''' </summary>
    Public Sub Responder(ParamArray respostas() As DialogResult)
        For Each r In respostas
            Passo(Nothing, Sub(f)
                               Mensagens.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                   Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) c.GetValue(f))) & " " & f.Text)
                               f.DialogResult = r
                           End Sub)
        Next
    End Sub

    ''' <summary>Does the action on the next form of that type shown as a dialog (ShowDialog).</summary>
    Public Sub Durante(Of T As Form)(acao As Action(Of T))
        Passo(GetType(T), Sub(f) f.BeginInvoke(Sub() acao(CType(f, T))))
    End Sub

    Private Sub Passo(tipo As Type, acao As Action(Of Form))
        Passos.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(tipo, acao))
        If Relogio Is Nothing Then Relogio = New Timer With {.Interval = 50}
        Relogio.Start()
    End Sub

    Private Sub Relogio_Tick(sender As Object, e As EventArgs) Handles Relogio.Tick
        If Passos.Count = 0 Then
            Relogio.Stop()
            Exit Sub
        End If
        Dim tipo = Passos.Peek().Key
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso f.IsHandleCreated AndAlso If(tipo Is Nothing, f.GetType().Name.Contains("MessageBox"), tipo Is f.GetType()) Then
                Passos.Dequeue().Value.Invoke(f)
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

    Public Const LogPush = "/var/tmp/evrevo/push.log"

    ''' <summary>What the push stand-in recorded after the log had that many bytes.</summary>
    Public Function PushDesde(tamanho As Long) As String
        Dim b = File.ReadAllBytes(LogPush)
        Return Text.Encoding.UTF8.GetString(b, CInt(tamanho), b.Length - CInt(tamanho))
    End Function

    Public Function Linhas(grade As DataGridView) As Integer
        Return grade.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Function

    Public Function Consultar(sql As String, Optional banco As String = "evrevo_evrevo") As Object
        Using c As New MySqlConnection("server=127.0.0.1;database=" & banco & ";user id=root;password=root;allow zero datetime=true")
            c.Open()
            Return New MySqlCommand(sql, c).ExecuteScalar()
        End Using
    End Function

End Module
