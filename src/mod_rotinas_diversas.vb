Module mod_rotinas_diversas


    ''' <summary>
    ''' Returns the key code for digits, dot, comma, backspace and Enter; otherwise 0 to discard it.
    ''' </summary>
    Public Function SoNumeros(ByVal Keyascii As Short) As Short

        If InStr("1234567890.,", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If

        Select Case Keyascii

            Case 8  'BACKSPACE
                SoNumeros = Keyascii

            Case 13
                SoNumeros = Keyascii

        End Select

    End Function

    ''' <summary>
    ''' Reads a price typed with a comma or a dot ("12,50" or "12.50") whatever the culture.
    ''' </summary>
    Public Function Ler_Valor(ByVal texto As String, ByRef valor As Decimal) As Boolean
        Return Decimal.TryParse(Replace(Trim(texto), ",", "."), Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, valor)
    End Function

End Module
