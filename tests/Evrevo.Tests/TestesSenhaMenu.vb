Imports Evrevo

''' <summary>The manager window: frm_senha guards frm_menu.</summary>
Public Class TestesSenhaMenu

    <Fact>
    Public Sub Senha_certa_abre_frm_menu_e_errada_ou_vazia_nao()
        Dim f = Abertura()
        Clicar(f, "bt_gerenciador_Click")
        ' The manager button shows the default frm_senha instance, so the test reaches it through
        ' My.Forms.
        Dim s = Global.Evrevo.My.MyProject.Forms.frm_senha
        Assert.True(s.Visible)

        s.txt_senha.Text = "9999"
        ' A wrong password shows a message box, so an OK answer is set before the click.
        Responder(DialogResult.OK)
        Clicar(s, "bt_entrar_Click")
        Assert.Contains("Senha incorreta", Mensagens.Last())
        Assert.False(Application.OpenForms.OfType(Of frm_menu).Any())

        ' The text box is not set again here, yet the empty-password message follows, so the
        ' failed attempt left the box empty.
        Responder(DialogResult.OK)
        Clicar(s, "bt_entrar_Click")
        Assert.Contains("Informe a senha", Mensagens.Last())
        Assert.False(Application.OpenForms.OfType(Of frm_menu).Any())

        ' Only this password opens frm_menu, and frm_senha hides itself once it succeeds.
        s.txt_senha.Text = "1234"
        Clicar(s, "bt_entrar_Click")
        Assert.True(Application.OpenForms.OfType(Of frm_menu).Any())
        Assert.False(s.Visible)
        ' The menu is closed so it is not left among the open forms.
        Global.Evrevo.My.MyProject.Forms.frm_menu.Close()
    End Sub

End Class
