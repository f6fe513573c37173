Imports System.IO
Imports System.Text
Imports Evrevo

''' <summary>What the order desk reaches outside the program: mail, push, printer (services.sh starts them).</summary>
Public Class TestesExternos

    ''' <summary>
    ''' Polls ler every 200 ms until pronto accepts the value or 20 seconds pass, then returns the
    ''' last value read even if it is not ready, so a timeout shows up as a failed assertion in the
    ''' caller.
    ''' </summary>
    Private Shared Function Esperar(Of T)(ler As Func(Of T), pronto As Func(Of T, Boolean)) As T
        Dim fim = Now.AddSeconds(20)
        Dim v = ler()
        Do Until pronto(v) OrElse Now > fim
            Threading.Thread.Sleep(200)
            v = ler()
        Loop
        Return v
    End Function

    Private Shared Function Novos(pasta As String, filtro As String, antes As String()) As String()
        ' GetFiles returns full paths both times, so Except drops every file already in the
        ' earlier snapshot; an empty array means nothing new has appeared yet.
        Return Directory.GetFiles(pasta, filtro).Except(antes).ToArray()
    End Function

    <Fact>
    Public Sub Aceitar_pedido_koomer_manda_o_push_de_aceite_e_o_email_de_confirmacao_com_a_chave_e_os_produtos()
        Const Pasta = "/var/tmp/evrevo/mail"
        Dim f = Abertura()
        Dim antes = Directory.GetFiles(Pasta)
        ' The push log's size is taken before acting, so PushDesde(tamanho) sees only the lines
        ' written afterwards.
        Dim tamanho = New FileInfo(LogPush).Length
        Selecionar(f, "1001-0001")
        Clicar(f, "bt_aceitar_Click")
        Assert.Equal("2", Consultar("select status_pedido from delivery_a where chave_unica = '1001-0001'"))
        ' Exactly one push line is expected, with tab-separated fields for host, path, token and
        ' message.
        Assert.Equal({"app.example", "/admin/aplicativo/enviaPush.php", "token=token-push-maria-0001",
                      "msg=Obrigado. Seu pedido acabou de ser ACEITO por Cantina Boa Mesa. Logo, logo você estará recebendo."},
                     PushDesde(tamanho).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Single().Split(vbTab))
        ' The message file can appear after the click returns, hence the polling.
        Dim novo = Esperar(Function() Novos(Pasta, "*", antes), Function(a) a.Length > 0)
        Dim texto = File.ReadAllText(novo.Single())
        Assert.Contains("Subject: Cantina Boa MesaCONFIRMOU SEU PEDIDO.", texto)
        Assert.Contains("To: cliente@cliente.example", texto)
        ' The body starts after the first blank line (two LFs) and is base64 of UTF-8 text.
        Dim corpo = Encoding.UTF8.GetString(Convert.FromBase64String(texto.Substring(texto.IndexOf(vbLf & vbLf)).Trim()))
        Assert.Contains("Código do pedido  : 1001-0001", corpo)
        Assert.Contains("X-Burger", corpo)
        Assert.Contains("Refrigerante Lata", corpo)
    End Sub

    <Fact>
    Public Sub Recusar_pedido_koomer_manda_o_push_de_recusa_com_o_token_do_cliente()
        Dim f = Abertura()
        Dim tamanho = New FileInfo(LogPush).Length
        Selecionar(f, "1001-0001")
        Clicar(f, "bt_recusar_Click")
        Assert.Equal("1", Consultar("select status_pedido from delivery_a where chave_unica = '1001-0001'"))
        ' Refusing also empties the selected-order label.
        Assert.Equal("", f.lbl_pedido.Text)
        Dim linhas = PushDesde(tamanho).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim campos = linhas.Single().Split(vbTab)
        Assert.Equal({"app.example", "/admin/aplicativo/enviaPush.php", "token=token-push-maria-0001",
                      "msg=Seu pedido foi RECUSADO por Cantina Boa Mesa. Entre em contato para saber maiores detalhes."}, campos)
    End Sub

    <Fact>
    Public Sub Imprimir_pedido_gera_o_pdf_com_a_chave_e_o_cliente()
        Dim pasta = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The folder is created first because Directory.GetFiles throws when it does not exist.
        Directory.CreateDirectory(pasta)
        Dim f = Abertura()
        Dim antes = Directory.GetFiles(pasta, "*.pdf")
        Selecionar(f, "1001-0002")
        Clicar(f, "Button3_Click")
        ' The file counts as ready only once a new PDF exists and has some bytes; the extra half
        ' second below gives the writer time to finish it.
        Dim novo = Esperar(Function() Novos(pasta, "*.pdf", antes), Function(a) a.Length > 0 AndAlso New FileInfo(a(0)).Length > 0)
        Threading.Thread.Sleep(500)
        ' pdftotext writes the text to standard output when the output name is "-"; the path is
        ' quoted in case it holds spaces.
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & novo.Single() & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Output is read to the end before WaitForExit, so a full pipe cannot leave the child
        ' process waiting.
        Dim texto = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.Contains("1001-0002", texto)
        Assert.Contains("Joao Pereira", texto)
        Assert.Contains("Pizza Calabresa", texto)
    End Sub

End Class
