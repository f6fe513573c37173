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

End Module
