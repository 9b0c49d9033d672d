Module IbanValidator

    ' Funzione per verificare se un IBAN è valido
    Public Function IsValidIban(iban As String) As Boolean
        If String.IsNullOrWhiteSpace(iban) Then
            Return False
        End If

        ' Rimuove gli spazi dall'input per una verifica più precisa
        iban = iban.Replace(" ", "").ToUpper()

        ' Verifica la lunghezza minima e massima dell'IBAN
        If iban.Length < 15 OrElse iban.Length > 34 Then
            Return False  ' La lunghezza dell'IBAN deve essere compresa tra 15 e 34 caratteri (per gli IBAN internazionali)
        End If

        ' Verifica se l'IBAN contiene solo caratteri alfanumerici (lettere maiuscole e numeri)
        If Not System.Text.RegularExpressions.Regex.IsMatch(iban, "^[A-Z0-9]+$") Then
            Return False  ' L'IBAN deve contenere solo caratteri alfanumerici
        End If

        ' Il controllo del checksum IBAN
        ' Prima, sposta i primi 4 caratteri alla fine
        Dim rearrangedIban As String = iban.Substring(4) + iban.Substring(0, 4)

        ' Converte ogni lettera nel valore numerico corrispondente (A=10, B=11, ..., Z=35)
        Dim numericString As String = ""
        For Each c As Char In rearrangedIban
            If Char.IsLetter(c) Then
                ' The regex above leaves only A to Z here, so Asc minus 55 maps A to 10 and Z to
                ' 35.
                numericString &= (Asc(c) - 65 + 10).ToString()  ' Le lettere vengono convertite in numeri
            Else
                numericString &= c
            End If
        Next

        ' Calcola il mod 97
        Dim remainder As Integer = 0
        Dim remainderString As String = ""

        ' The number is reduced in chunks. At most seven digits are parsed at once, which stays
        ' below 10,000,000, so Integer never overflows.
        For i As Integer = 0 To numericString.Length - 1 Step 1
            remainderString &= numericString(i)
            If (remainderString.Length > 6) Then
                remainder = Integer.Parse(remainderString) Mod 97
                remainderString = remainder.ToString()
            End If
        Next

        ' Se l'ultimo gruppo non ha 6 cifre, calcola comunque il mod
        If remainderString.Length > 0 Then
            ' Reduces the leftover digits; a valid IBAN leaves remainder 1.
            remainder = Integer.Parse(remainderString) Mod 97
        End If

        ' L'IBAN è valido se il mod 97 restituisce 1
        Return remainder = 1
    End Function

End Module
