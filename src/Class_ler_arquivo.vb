' Reads the whole text file at the given path and returns its contents split into pieces on the
' delimiter.
Imports System.IO
Public Class Class_ler_arquivo

    Public Shared Function lerArquivo(ByVal vkey As String, ByVal delimitador As String)
        Dim leitor As StreamReader
        Dim dados() As String

        leitor = File.OpenText(vkey)

        dados = Split(leitor.ReadToEnd, delimitador)
        leitor.Close()

        Return dados

    End Function

End Class
