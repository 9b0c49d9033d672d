' Writes a plain-text invoice summary to a file. It uses the same arithmetic as the PDF invoice,
' but takes rates as percentages and includes spesa in the net amount.
Imports System.IO

Module testo


    Public Sub filetxt(filePath As String, imponibile As Decimal, percCassa As Decimal, percIva As Decimal, percRitenuta As Decimal)
        ' Calcola gli importi
        Dim cassaAmount As Decimal = Math.Round(imponibile * (percCassa / 100), 2)
        Dim taxableAmount As Decimal = imponibile + cassaAmount
        Dim ivaAmount As Decimal = Math.Round(taxableAmount * (percIva / 100), 2)
        Dim ritenutaAmount As Decimal = Math.Round(imponibile * (percRitenuta / 100), 2)
        ' With 1000 at 4%, 22% and 20% and spesa 50, the figures are: cassa 40.00, VAT 228.80,
        ' invoice total 1268.80, withholding 200.00, net 1118.80.
        Dim totaleFattura As Decimal = taxableAmount + ivaAmount
        Dim nettoAmount As Decimal = (totaleFattura + spesa) - ritenutaAmount

        ' Costruisce il contenuto della fattura con tutti i dettagli
        Dim fatturaContent As String = $"--- DETTAGLIO FATTURA ---{Environment.NewLine}" &
                                   $"Imponibile: {imponibile:C}{Environment.NewLine}" &
                                   $"Cassa Previdenziale ({percCassa}%): {cassaAmount:C}{Environment.NewLine}" &
                                   $"IVA ({percIva}% su imponibile + cassa): {ivaAmount:C}{Environment.NewLine}" &
                                    $"Totale Fattura: {totaleFattura:C}{Environment.NewLine}" &
                                   $"Ritenuta d'acconto ({percRitenuta}% su imponibile): {ritenutaAmount:C}{Environment.NewLine}" &
                                   $"Spesa esente IVA): {spesa:C}{Environment.NewLine}" &
                                   $"-------------------------{Environment.NewLine}" &
                                   $"NETTO DA VERSARE: {nettoAmount:C}"

        ' Scrive il contenuto nel file
        Try

            System.IO.File.WriteAllText(filePath, fatturaContent)

        Catch ex As Exception
            ' Write failures are only shown to the user, not rethrown, so callers cannot tell that
            ' the file was not written.
            MessageBox.Show($"Errore durante il salvataggio del file: {ex.Message}")
        End Try
    End Sub

End Module
