Module Module1

    'Funzione per verificare se una partita IVA è valida
    Public Function VerificaPartitaIVA(pIva As String) As Boolean
        ' Verifica che sia composta da 11 cifre
        pIva = pIva.Trim()
        If Not System.Text.RegularExpressions.Regex.IsMatch(pIva, "^\d{11}$") Then
            Return False
        End If

        ' Algoritmo di controllo Luhn modificato per partita IVA italiana
        Dim sum As Integer = 0
        ' Digits at odd indexes (2nd, 4th, ..., 10th) are doubled, and 9 is subtracted when the
        ' result is above 9. Example: 12345678903 sums to 47, so its check digit is 3.
        For i As Integer = 0 To 9
            Dim digit As Integer = Val(pIva(i))
            If i Mod 2 <> 0 Then
                digit *= 2
                If digit > 9 Then digit -= 9
            End If
            sum += digit
        Next

        Dim checkDigit As Integer = (10 - (sum Mod 10)) Mod 10

        ' Se il controllo passa, è valida
        Return checkDigit = Val(pIva(10))
    End Function

End Module
