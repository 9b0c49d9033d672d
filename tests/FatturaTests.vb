Imports System.IO
Imports System.Text
Imports iban
Imports iTextSharp.text.pdf

''' <summary>
''' Opens "Compila file fattura" as the program does: 1000 at IVA 22, cassa 4, ritenuta 20 and 50
''' of exempt costs worked out in Calcolo Fattura, then Salva File Fattura. The invoice window goes
''' to job and is closed with its Esci; Calcolo Fattura, open again, is returned.
''' </summary>
Module Fattura
    ''' <summary>
    ''' Builds a fresh Form3 each call; the caller owns it and must dispose it.
    ''' </summary>
    Function Apri(job As Action(Of Form4)) As Form3
        Dim form3 As New Form3
        form3.Show()
        form3.TextBox2.Text = "4"
        form3.TextBox3.Text = "20"
        form3.TextBoxTotale.Text = "1000"
        form3.TextBoxEsente.Text = "50"
        form3.ButtonCalcola.PerformClick()
        ' The new window appears while Button1's click is still running, so Answer passes it to
        ' onForm, which runs job and then closes it with Esci.
        Answer.Run(Sub() form3.Button1.PerformClick(), onForm:=Sub(f)
                                                                   job(CType(f, Form4))
                                                                   CType(f, Form4).EsciToolStripMenuItem.PerformClick()
                                                               End Sub)
        Return form3
    End Function
End Module

Public Class FatturaTests
    ''' <summary>
    ''' Path.GetRandomFileName only makes up a name and creates no file, so the code under test
    ''' writes it from scratch.
    ''' </summary>
    Private Shared Function TempFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & extension)
    End Function

    <Fact>
    Public Sub Salva_File_Fattura_carries_the_imponibile_over_and_Esci_comes_back()
        Dim imponibile As String = Nothing
        Using form3 = Fattura.Apri(Sub(form4) imponibile = form4.TextBox1.Text)
            ' The imponibile typed in Calcolo Fattura, 1000, reaches Form4's TextBox1 unchanged.
            Assert.Equal("1000", imponibile)
            Assert.True(form3.Visible)
        End Using
    End Sub

    ' Types values into the boxes, saves them with one menu item, empties the boxes and loads the
    ' file back with the other.
    Private Shared Sub SalvaECarica(estensione As String, values As String(), boxes As Func(Of Form4, TextBox()),
                                    salva As Func(Of Form4, ToolStripMenuItem), carica As Func(Of Form4, ToolStripMenuItem))
        Dim percorso = TempFile(estensione)
        Fattura.Apri(Sub(form4)
                         For i = 0 To values.Length - 1
                             boxes(form4)(i).Text = values(i)
                         Next
                         Answer.Run(Sub() salva(form4).PerformClick(), percorso)
                         ' The saved file holds one value per line, in the order of the boxes.
                         Assert.Equal(values, File.ReadAllLines(percorso))
                         For Each box In boxes(form4)
                             box.Text = ""
                         Next
                         Answer.Run(Sub() carica(form4).PerformClick(), percorso)
                         ' Emptying the boxes first proves the values come from the file, not from
                         ' what was left on screen.
                         Assert.Equal(values, boxes(form4).Select(Function(b) b.Text))
                     End Sub).Dispose()
    End Sub

    <Fact>
    Public Sub Dati_Ditta_are_saved_to_a_kkd_file_and_loaded_back()
        ' Eight seller boxes, the last one being the IBAN.
        SalvaECarica(".kkd", {"Rossi Srl", "12345678903", "RSSMRA80A01H501U", "Via Roma 1", "00100", "Roma", "RM", "IT60X0542811101000000123456"},
                     Function(f) {f.nome_ditta, f.pi_ditta, f.cf_ditta, f.sede_ditta, f.TextBox3, f.TextBox4, f.TextBox5, f.TextBox10},
                     Function(f) f.DatiDittaToolStripMenuItem, Function(f) f.CaricaDatiDittaToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub Dati_Cliente_are_saved_to_a_uus_file_and_loaded_back()
        ' Seven customer boxes, with no IBAN.
        SalvaECarica(".uus", {"Bianchi SpA", "01234567897", "01234567897", "Corso Italia 5", "20100", "Milano", "MI"},
                     Function(f) {f.mittente, f.pi_mittente, f.cf_mittente, f.sede_mittente, f.TextBox6, f.TextBox7, f.TextBox8},
                     Function(f) f.DatiDitaDellaFatturaToolStripMenuItem, Function(f) f.CaricaDittaFatturaToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub File_PDF_holds_the_invoice_amounts()
        Dim percorso = TempFile(".pdf")
        Fattura.Apri(Sub(form4)
                         form4.nome_ditta.Text = "Rossi Srl"
                         Answer.Run(Sub() form4.FilePDFToolStripMenuItem.PerformClick(), percorso)
                     End Sub).Dispose()
        ' The page content stream is read as Windows-1252, where the euro sign decodes to
        ' ChrW(8364). Amounts appear in Italian form, with a dot for thousands and a comma for
        ' cents.
        Dim page = Encoding.GetEncoding(1252).GetString(New PdfReader(percorso).GetPageContent(1))
        ' 1.118,80 is 1040 + 228.80 − 200 + 50, the net including exempt costs.
        For Each testo In {"Rossi Srl", "1.000,00", "+ " & ChrW(8364) & " 40,00", "+ " & ChrW(8364) & " 228,80", "- " & ChrW(8364) & " 200,00", " 50,00", ChrW(8364) & " 1.118,80"}
            Assert.Contains(testo, page)
        Next
    End Sub

    <Fact>
    Public Sub File_TXT_holds_the_invoice_amounts()
        Dim percorso = TempFile(".txt")
        Fattura.Apri(Sub(form4) Answer.Run(Sub() form4.FileTXTToolStripMenuItem.PerformClick(), percorso)).Dispose()
        Dim contenuto = File.ReadAllText(percorso)
        ' Totale Fattura 1268.80 leaves out both ritenuta and spesa, while NETTO DA VERSARE
        ' subtracts 200 and adds 50.
        For Each riga In {"Imponibile: € 1.000,00", "Cassa Previdenziale (4,00%): € 40,00", "IVA (22,00% su imponibile + cassa): € 228,80", "Totale Fattura: € 1.268,80",
                          "Ritenuta d'acconto (20,0% su imponibile): € 200,00", "Spesa esente IVA): € 50,00", "NETTO DA VERSARE: € 1.118,80"}
            Assert.Contains(riga, contenuto)
        Next
    End Sub

    <Fact>
    Public Sub Exports_keep_the_cents_of_the_imponibile_from_Calcolo_Inverso()
        Dim percorso = TempFile(".txt")
        Using form3 As New Form3
            form3.Show()
            form3.CheckBox1.Checked = True
            form3.TextBox6.Text = "1000"
            form3.ButtonCalcola.PerformClick()
            Answer.Run(Sub() form3.Button1.PerformClick(), onForm:=Sub(f)
                                                                   Answer.Run(Sub() CType(f, Form4).FileTXTToolStripMenuItem.PerformClick(), percorso)
                                                                   CType(f, Form4).EsciToolStripMenuItem.PerformClick()
                                                               End Sub)
        End Using
        Assert.Contains("Totale Fattura: € 1.000,00", File.ReadAllText(percorso))
        ' The expected 819.67 equals 1000 / 1.22 rounded, so only IVA enters here. The shared
        ' IMPUS must keep the cents for exports to give back a total of 1000.00.
        Assert.Equal(819.67D, IMPUS)
    End Sub

    <Fact>
    Public Sub Fattura_Eletronica_writes_the_FatturaPA_file_to_the_desktop_and_needs_an_IBAN()
        Dim percorso = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "IT12345678903_0007.xml")
        ' A file left by an earlier run would make the existence check below meaningless.
        File.Delete(percorso)
        Dim senzaIban, messaggi As List(Of String)
        Fattura.Apri(Sub(form4)
                         form4.pi_ditta.Text = "12345678903"
                         form4.TextBox2.Text = "0007"
                         form4.data_fattura.Text = "15/12/2026"
                         ' With no IBAN, the menu item shows nothing and writes no file.
                         senzaIban = Answer.Run(Sub() form4.FatturaEletronicaToolStripMenuItem.PerformClick())
                         Assert.False(File.Exists(percorso))
                         ' The IBAN is typed with spaces, and the XML must carry it without them.
                         form4.TextBox10.Text = "IT60 X054 2811 1010 0000 0123 456"
                         messaggi = Answer.Run(Sub() form4.FatturaEletronicaToolStripMenuItem.PerformClick())
                     End Sub).Dispose()
        Assert.Empty(senzaIban)
        Assert.Contains("IT12345678903_0007.xml", Assert.Single(messaggi))
        Dim xml = XDocument.Load(percorso)
        Dim valore = Function(nome As String) xml.Descendants(nome).Select(Function(e) e.Value)
        File.Delete(percorso)
        Assert.Equal({"2026-12-15"}, valore("Data"))
        Assert.Equal({"0007/" & Year(Now)}, valore("Numero"))
        ' 1040 + 228.80 + 50 = 1318.80. ImportoPagamento is that minus the 200 ritenuta.
        Assert.Equal({"1318.80"}, valore("ImportoTotaleDocumento"))
        Assert.Equal({"200.00"}, valore("ImportoRitenuta"))
        Assert.Equal({"40.00"}, valore("ImportoContributoCassa"))
        ' Two riepiloghi in document order: the taxable 1040 at 22%, then the exempt 50.
        Assert.Equal({"1040.00", "50.00"}, valore("ImponibileImporto"))
        Assert.Equal({"228.80", "0.00"}, valore("Imposta"))
        Assert.Equal({"1118.80"}, valore("ImportoPagamento"))
        Assert.Equal({"IT60X0542811101000000123456"}, valore("IBAN"))
    End Sub
End Class
