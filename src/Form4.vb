' Lets the user save and reload two sets of company details as small text files, and export an
' invoice as a PDF, a TXT file or XML. The first set (nome_ditta, pi_ditta, cf_ditta, sede_ditta,
' TextBox3-5, TextBox10) goes to .kkd files and the second (mittente, pi_mittente, cf_mittente,
' sede_mittente, TextBox6-8) to .uus files, one field per line. Loading fills the controls by line
' position, so the save order is the file format. The PDF and XML exports first copy the fields
' into slots of the shared array las and then call GeneraFatturaPdf or GeneraXML. The TXT export
' instead passes the amount and the rates cassax, ivan and rite to filetxt as arguments.
Imports System.IO
Imports System.Text
Public Class Form4


    ''' <summary>
    ''' If Close throws, the Catch calls Close a second time, and a second exception from that call
    ''' is not handled here.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Try
            Me.Close()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub

    Private Sub DatiDittaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiDittaToolStripMenuItem.Click
        Try

            Dim contenuto As New StringBuilder()
            contenuto.AppendLine(nome_ditta.Text)
            contenuto.AppendLine(pi_ditta.Text)
            contenuto.AppendLine(cf_ditta.Text)
            contenuto.AppendLine(sede_ditta.Text)
            contenuto.AppendLine(TextBox3.Text)
            contenuto.AppendLine(TextBox4.Text)
            contenuto.AppendLine(TextBox5.Text)
            contenuto.AppendLine(TextBox10.Text)

            Dim salvaFile As New SaveFileDialog()
            salvaFile.Filter = "File di testo (*.kkd)|*.kkd"
            salvaFile.Title = "Scegli dove salvare il file"

            ' Cancelling the dialog writes nothing, and WriteAllText replaces any existing file at
            ' the chosen path.
            If salvaFile.ShowDialog() = DialogResult.OK Then
                Dim percorso As String = salvaFile.FileName
                File.WriteAllText(percorso, contenuto.ToString())
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DatiDitaDellaFatturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiDitaDellaFatturaToolStripMenuItem.Click
        Try

            ' There are seven lines here, in the order that
            ' CaricaDittaFatturaToolStripMenuItem_Click reads them back.
            Dim contenuto As New StringBuilder()
            contenuto.AppendLine(mittente.Text)
            contenuto.AppendLine(pi_mittente.Text)
            contenuto.AppendLine(cf_mittente.Text)
            contenuto.AppendLine(sede_mittente.Text)
            contenuto.AppendLine(TextBox6.Text)
            contenuto.AppendLine(TextBox7.Text)
            contenuto.AppendLine(TextBox8.Text)

            Dim salvaFile As New SaveFileDialog()
            salvaFile.Filter = "File di testo (*.uus)|*.uus"
            salvaFile.Title = "Scegli dove salvare il file"

            If salvaFile.ShowDialog() = DialogResult.OK Then
                Dim percorso As String = salvaFile.FileName
                File.WriteAllText(percorso, contenuto.ToString())
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CaricaDatiDittaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaricaDatiDittaToolStripMenuItem.Click

        Try
            ' The counter a starts at 0 and is raised before the tests, so the first line of the
            ' file gets 1. Lines after the eighth are ignored. A shorter file leaves the remaining
            ' boxes unchanged: a 5-line file fills nome_ditta through TextBox3 but keeps the old
            ' text in TextBox4, TextBox5 and TextBox10.
            Dim a As Integer

            Dim apriFile As New OpenFileDialog()
            apriFile.Title = "Seleziona un file"
            apriFile.Filter = "File di testo (*.kkd)|*.kkd"
            If apriFile.ShowDialog() = DialogResult.OK Then
                Dim percorso As String = apriFile.FileName
                ' ReadAllLines drops line terminators and returns no empty entry for the final
                ' newline that AppendLine leaves, so a saved file reads back as exactly its
                ' fields.
                Dim righe As String() = System.IO.File.ReadAllLines(percorso)

                For Each riga As String In righe
                    a = a + 1
                    If a = 1 Then
                        nome_ditta.Text = riga
                    End If

                    If a = 2 Then
                        pi_ditta.Text = riga
                    End If
                    If a = 3 Then
                        cf_ditta.Text = riga
                    End If
                    If a = 4 Then
                        sede_ditta.Text = riga
                    End If
                    If a = 5 Then
                        TextBox3.Text = riga
                    End If
                    If a = 6 Then
                        TextBox4.Text = riga
                    End If
                    If a = 7 Then
                        TextBox5.Text = riga
                    End If
                    If a = 8 Then
                        TextBox10.Text = riga
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CaricaDittaFatturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaricaDittaFatturaToolStripMenuItem.Click
        Try
            ' This works like the .kkd loader but uses seven slots, and lines after the seventh
            ' are ignored.
            Dim a As Integer


            Dim apriFile As New OpenFileDialog()
            apriFile.Title = "Seleziona un file"
            apriFile.Filter = "File di testo (*.uus)|*.uus"
            If apriFile.ShowDialog() = DialogResult.OK Then
                Dim percorso As String = apriFile.FileName
                Dim righe As String() = System.IO.File.ReadAllLines(percorso)

                For Each riga As String In righe
                    a = a + 1
                    If a = 1 Then
                        mittente.Text = riga
                    End If

                    If a = 2 Then
                        pi_mittente.Text = riga
                    End If
                    If a = 3 Then
                        cf_mittente.Text = riga
                    End If
                    If a = 4 Then
                        sede_mittente.Text = riga
                    End If
                    If a = 5 Then
                        TextBox6.Text = riga
                    End If
                    If a = 6 Then
                        TextBox7.Text = riga
                    End If
                    If a = 7 Then
                        TextBox8.Text = riga
                    End If

                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub FilePDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilePDFToolStripMenuItem.Click


        ' The las slots are filled before the dialog opens, so they are overwritten even if the
        ' user cancels. Slots 8 and 12 join four fields with " - ": "A", "B", "C", "D" give "A - B
        ' - C - D", and empty boxes still keep their separators, as in "A -  -  - ".
        las(3) = Me.numero_fattura.Text
        las(4) = Me.data_fattura.Text
        las(5) = Me.nome_ditta.Text
        las(6) = Me.pi_ditta.Text
        las(7) = Me.cf_ditta.Text
        las(8) = Me.sede_ditta.Text + " - " + Me.TextBox3.Text + " - " + Me.TextBox4.Text + " - " + Me.TextBox5.Text

        las(9) = Me.mittente.Text
        las(10) = Me.pi_mittente.Text
        las(11) = Me.cf_mittente.Text
        las(12) = Me.sede_mittente.Text + " - " + Me.TextBox6.Text + " - " + Me.TextBox7.Text + " - " + Me.TextBox8.Text
        las(13) = Me.oggetto.Text

        Try
            ' importo is set and used only when a file has been chosen.
            Dim importo As Decimal

            Dim salvaFile As New SaveFileDialog()
            salvaFile.Filter = "File di testo (*.pdf)|*.pdf"
            salvaFile.Title = "Scegli dove salvare il file"

            If salvaFile.ShowDialog() = DialogResult.OK Then

                Dim nomefile As String = salvaFile.FileName

                ' Val reads only a leading number with "." as the decimal point, whatever the
                ' culture, so the comma that Calcolo Inverso writes ("819,67") is read as one.
                ' "1000.00" gives 1000, "1.000,50" gives 1, and text that doesn't start with a
                ' number gives 0.
                importo = Val(TextBox1.Text.Replace(",", "."))
                GeneraFatturaPdf(importo, nomefile)

            End If
        Catch exx As Exception
            MessageBox.Show(exx.Message)
        End Try


    End Sub

    Private Sub FileTXTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTXTToolStripMenuItem.Click

        Try

            ' The amount is parsed before the dialog opens, with the same Val rules as the PDF
            ' export. Val returns a Double, which is converted to Decimal here.
            Dim imponibile As Decimal = Val(TextBox1.Text.Replace(",", "."))

            Dim salvaFile As New SaveFileDialog()

            salvaFile.Filter = "File di testo (*.txt)|*.txt"
            salvaFile.Title = "Scegli dove salvare il file"

            If salvaFile.ShowDialog() = DialogResult.OK Then
                Dim nomefile As String = salvaFile.FileName

                ' filetxt takes the rates multiplied by 100, e.g. 0.04 becomes 4.
                filetxt(nomefile, imponibile, cassax * 100, ivan * 100, rite * 100)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Text = imponi
        TextBox9.Text = Year(Now).ToString

    End Sub

    Private Sub FatturaEletronicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FatturaEletronicaToolStripMenuItem.Click

        ' Unlike the PDF export, slots 8 and 12 hold only the sede text. The other address fields
        ' go to their own slots 16-18 and 19-21, and TextBox2 is stored in both 15 and 24. Slot 14
        ' is not set here.
        las(3) = Me.numero_fattura.Text
        las(4) = Me.data_fattura.Text
        las(5) = Me.nome_ditta.Text
        las(6) = Me.pi_ditta.Text
        las(7) = Me.cf_ditta.Text
        las(8) = Me.sede_ditta.Text

        las(9) = Me.mittente.Text
        las(10) = Me.pi_mittente.Text
        las(11) = Me.cf_mittente.Text
        las(12) = Me.sede_mittente.Text
        las(13) = Me.oggetto.Text


        las(15) = Me.TextBox2.Text
        las(16) = Me.TextBox3.Text
        las(17) = Me.TextBox4.Text
        las(18) = Me.TextBox5.Text

        las(19) = Me.TextBox6.Text
        las(20) = Me.TextBox7.Text
        las(21) = Me.TextBox8.Text
        ' This is TextBox2's text, a "/" and TextBox9's year. For example, "7" in TextBox2 gives
        ' "7/" followed by the year.
        las(22) = TextBox2.Text + "/" + TextBox9.Text
        las(23) = Me.TextBox10.Text
        las(24) = Me.TextBox2.Text

        ' las(23) is TextBox10, the eighth line of a .kkd file. If it has fewer than 27
        ' characters, the form only beeps and GeneraXML is not called. The slots above have still
        ' been overwritten either way.
        If las(23).Length < 27 Then
            Beep()

        Else

            GeneraXML()
        End If


    End Sub

    Private Sub CodiceFiscaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodiceFiscaleToolStripMenuItem.Click
        ' The relative name is resolved against the current directory. If the program is not
        ' found, the error is shown.
        Try
            ' With Wait set to False, Shell starts the program without focus and returns
            ' immediately, so this form stays usable while it runs.
            Shell("Codice_Fiscale.exe", AppWinStyle.NormalNoFocus, False, -1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PartitaIVAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartitaIVAToolStripMenuItem.Click
        ' ShowDialog on the default instance is modal: this handler blocks until Form2 is closed.
        My.Forms.Form2.ShowDialog()
    End Sub

    Private Sub CodiceIBANToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodiceIBANToolStripMenuItem.Click
        ' This is modal in the same way as Form2 above, and control returns here only after Form1
        ' is closed.
        My.Forms.Form1.ShowDialog()
    End Sub



End Class
