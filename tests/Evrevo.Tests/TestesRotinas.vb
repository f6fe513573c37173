Imports System.IO
Imports Evrevo

''' <summary>The module routines the jobs rest on.</summary>
Public Class TestesRotinas

    <Fact>
    Public Sub LerArquivo_separa_o_arquivo_de_chave_pelo_delimitador()
        ' lerArquivo is called with the path and the delimiter and returns the file's text split
        ' on that delimiter.
        Dim arquivo = Path.GetTempFileName()
        File.WriteAllText(arquivo, "1001,2002")
        ' Two comma-separated keys come back as two elements, in the order they appear in the
        ' file.
        Assert.Equal({"1001", "2002"}, CType(Class_ler_arquivo.lerArquivo(arquivo, ","), String()))
        ' The file is released once read.
        File.Open(arquivo, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        ' A file that holds no delimiter yields a one-element array with the whole text.
        Dim outro = Path.GetTempFileName()
        File.WriteAllText(outro, "1001")
        Assert.Equal({"1001"}, CType(Class_ler_arquivo.lerArquivo(outro, ","), String()))
    End Sub

    <Fact>
    Public Sub SoNumeros_deixa_passar_digitos_ponto_virgula_backspace_e_enter()
        ' SoNumeros returns the key code unchanged, as a Short, for each digit, the dot and the
        ' comma.
        For Each c In "0123456789.,"
            Assert.Equal(CShort(AscW(c)), mod_rotinas_diversas.SoNumeros(AscW(c)))
        Next
        ' Codes 8 and 13 (backspace and enter) also pass through unchanged.
        Assert.Equal(8S, mod_rotinas_diversas.SoNumeros(8))
        Assert.Equal(13S, mod_rotinas_diversas.SoNumeros(13))
        ' Letters, the space and the minus sign are all mapped to 0.
        For Each c In "a -R"
            Assert.Equal(0S, mod_rotinas_diversas.SoNumeros(AscW(c)))
        Next
    End Sub

End Class
