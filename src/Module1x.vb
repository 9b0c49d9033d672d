' Builds an invoice PDF with iTextSharp from one taxable amount plus shared module state. Rates
' come from cassax, ivan and rite, text fields from las, and the VAT-exempt expense from spesa, so
' all of these must be filled before GeneraFatturaPdf is called. The amounts are computed first,
' then the header paragraphs are written, then a two-column table is filled one
' AggiungiRigaTabella call per row. Any failure is rethrown as a new Exception, and the document
' is closed whether or not generation succeeded.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Module Module1x
    Public Sub GeneraFatturaPdf(valoreImponibile As Decimal, filepath As String)

        ' Rates are used as fractions, not percentages: a cassax of 0.04 means 4%. This differs
        ' from filetxt, which divides its rates by 100.
        Dim cassa As Decimal = cassax
        Dim iva As Decimal = ivan
        Dim ritenuta As Decimal = rite

        ' Calcoli della fattura
        Dim cassaAmount As Decimal = Math.Round(valoreImponibile * cassa, 2)
        ' The cassa amount is added before VAT, so VAT is charged on the taxable amount plus
        ' cassa, while the withholding below is charged on the taxable amount alone.
        Dim taxableAmount As Decimal = valoreImponibile + cassaAmount
        Dim ivaAmount As Decimal = Math.Round(taxableAmount * iva, 2)
        Dim ritenutaAmount As Decimal = Math.Round(valoreImponibile * ritenuta, 2)
        ' With 1000, cassa 0.04, IVA 0.22 and ritenuta 0.20, the figures are: cassa 40.00, VAT on
        ' 1040 is 228.80, withholding on 1000 is 200.00, net 1068.80. Spesa is left out here and
        ' added only in the total row.
        Dim nettoAmount As Decimal = (valoreImponibile + cassaAmount + ivaAmount) - ritenutaAmount

        ' Configurazione del documento PDF
        Dim document As New Document(PageSize.A4, 50, 50, 50, 50)

        Try
            ' Crea il file PDF
            PdfWriter.GetInstance(document, New FileStream(filepath, FileMode.Create))
            ' Open must follow GetInstance so the writer is attached before content is added;
            ' FileMode.Create overwrites any existing file at filepath.
            document.Open()

            ' Font
            Dim titleFont As Font = FontFactory.GetFont("Helvetica-Bold", 22)
            Dim headerFont As Font = FontFactory.GetFont("Helvetica-Bold", 16)
            Dim normalFont As Font = FontFactory.GetFont("Helvetica", 12)
            Dim boldFont As Font = FontFactory.GetFont("Helvetica-Bold", 12)

            ' Titolo del documento
            document.Add(New Paragraph("                                 FATTURA", titleFont))
            document.Add(New Paragraph(" ", titleFont))
            ' Intestazione
            document.Add(New Paragraph("N.Fattura:" & las(3), headerFont))
            ' The header reads las(3) to las(13) in fixed order, while las(0) to las(2) are
            ' appended to the rate labels in the table.
            document.Add(New Paragraph("Data: " & las(4), normalFont))
            document.Add(New Paragraph(" ", normalFont))
            document.Add(New Paragraph("Ditta : " & las(5), boldFont))
            document.Add(New Paragraph("P.IVA : " & las(6), normalFont))
            document.Add(New Paragraph("C.F. : " & las(7), normalFont))
            document.Add(New Paragraph("Sede : " & las(8), normalFont))
            document.Add(New Paragraph(" ", normalFont))
            document.Add(New Paragraph(" ", normalFont))
            document.Add(New Paragraph("Spett.le.... ", headerFont))
            document.Add(New Paragraph("Ditta : " & las(9), boldFont))
            document.Add(New Paragraph("P.IVA : " & las(10), normalFont))
            document.Add(New Paragraph("C.F : " & las(11), normalFont))
            document.Add(New Paragraph("Sede : " & las(12), normalFont))
            document.Add(New Paragraph(" ", normalFont))
            document.Add(New Paragraph("OGGETTO  : " & las(13), boldFont))
            document.Add(New Paragraph(" ", normalFont))
            document.Add(New Paragraph(" ", normalFont))
            ' Aggiungi una tabella per i dati della fattura
            Dim table As New PdfPTable(2)
            table.WidthPercentage = 100
            ' Widths are relative, giving 70% of the row to the label and 30% to the amount;
            ' amounts use {0:C}, so the currency symbol and separators follow the current culture.
            table.SetWidths({70, 30})

            ' Riga dell'imponibile lordo
            AggiungiRigaTabella(table, "Imponibile Lordo", String.Format("{0:C}", valoreImponibile), normalFont)

            ' Riga della cassa previdenziale
            AggiungiRigaTabella(table, "Cassa Previdenziale " & las(1), "+ " & String.Format("{0:C}", cassaAmount), normalFont)

            ' Riga dell'IVA
            AggiungiRigaTabella(table, "IVA " & las(0), "+ " & String.Format("{0:C}", ivaAmount), normalFont)

            ' Riga della ritenuta d'acconto
            AggiungiRigaTabella(table, "Ritenuta d'acconto " & las(2), "- " & String.Format("{0:C}", ritenutaAmount), normalFont)
            'spesa esente iva
            AggiungiRigaTabella(table, "Spese esenti IVA ", String.Format(" {0:C}", spesa), normalFont)

            ' Riga del netto da pagare
            AggiungiRigaTabella(table, "TOTALE DA PAGARE", String.Format("{0:C}", nettoAmount + spesa), boldFont)

            ' Aggiungi la tabella al documento
            document.Add(table)

            ' Aggiungi un paragrafo vuoto per spaziatura
            Dim emptyParagraph As New Paragraph(" ")
            document.Add(emptyParagraph)

            ' Aggiungi la dichiarazione
            Dim declarationParagraph As New Paragraph("Lì ..................                                  Quietanza", headerFont)
            document.Add(declarationParagraph)



        Catch ex As Exception
            ' Only the message text is carried into the new exception; the original type and stack
            ' trace are not kept.
            Throw New Exception("Errore durante la generazione del PDF: " & ex.Message)
        Finally
            ' Chiudi il documento PDF
            document.Close()
        End Try

    End Sub

    ' Funzione di supporto per aggiungere una riga alla tabella
    Private Sub AggiungiRigaTabella(tabella As PdfPTable, descrizione As String, valore As String, font As Font)
        ' Each call adds exactly two cells, which fills one row of the two-column table; only the
        ' amount cell is right-aligned so figures line up.
        tabella.AddCell(New PdfPCell(New Phrase(descrizione, font)))
        Dim cell As New PdfPCell(New Phrase(valore, font))
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        tabella.AddCell(cell)
    End Sub


End Module
