''' <summary>
''' Computes an invoice breakdown from a VAT rate, a cassa rate and a ritenuta rate. It works either
''' forward from the taxable amount to the amount due, or, when CheckBox1 is checked, backward from
''' the amount due to the taxable amount. The checkbox sets the inve flag and swaps which fields are
''' editable, and ButtonCalcola dispatches to normale or inverso. Both paths call percent first, and
''' whether coef is zero picks the simpler branch that ignores cassa and ritenuta. A successful
''' calculation enables Button1, which copies the figures into shared variables and opens Form4
''' modally; Cancella resets the fields and disables Button1 again.
''' </summary>
Public Class Form3
    ' Cassa = TextBox4 ...R.A. = TextBox5 ... Tot. IVA = TextBox7 ... dare = TextBox6 ...
    Private coef, ivaConCassa, aliquotaCassa, aliquotaRitenuta As Double
    ''' <summary>
    ''' True when CheckBox1 is checked, meaning the amount due is entered and the taxable amount is
    ''' derived from it.
    ''' </summary>
    Private inve As Boolean
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The trailing backslash lets a file name be appended directly to the desktop path.
        dirdeskop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\"
        Me.Text = "Calcolo Fattura"
        Cancella()
    End Sub
    ''' <summary>
    ''' Leaves TextBox2 and TextBox3 (cassa and ritenuta rates) untouched so they carry over between
    ''' calculations, and disables Button1 so Form4 opens only after a successful calculation.
    ''' </summary>
    Private Sub Cancella()
        TextBoxPercentuale.Text = "22"
        TextBoxTotale.Text = ""
        TextBoxEsente.Text = "0"
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        Button1.Enabled = False
    End Sub
    Private Sub percent()
        ' Val reads up to the first character it cannot parse and takes a period as the decimal
        ' point, so "22,5" gives 22 and empty text gives 0.
        ivaConCassa = Val(TextBoxPercentuale.Text) / 100
        ivaConCassa = ivaConCassa * 1.04
        aliquotaCassa = Val(TextBox2.Text) / 100
        aliquotaRitenuta = Val(TextBox3.Text) / 100
        ' Only when both the cassa rate and the ritenuta rate are zero does coef become 0. Both
        ' calculations then take the branch that ignores cassa and ritenuta entirely.
        If aliquotaCassa = 0 And aliquotaRitenuta = 0 Then
            coef = 0
            Exit Sub
        End If
        ' Example: VAT 22, cassa 4, ritenuta 20 gives 0.04 - 0.20 + 0.2288 = 0.0688, and any
        ' non-zero result selects the cassa branch.
        coef = aliquotaCassa - aliquotaRitenuta + ivaConCassa
    End Sub
    Private Sub ButtonCalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalcola.Click
        Button1.Enabled = False
        If inve = False Then
            normale()
        Else
            inverso()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Switching mode calls Cancella, so figures from the other mode are never reused.
        inve = CheckBox1.Checked
        If inve = False Then
            TextBoxTotale.ReadOnly = False
            TextBox6.ReadOnly = True
            TextBoxEsente.ReadOnly = False
        Else
            TextBoxTotale.ReadOnly = True
            TextBox6.ReadOnly = False
            TextBoxEsente.ReadOnly = True
        End If
        Cancella()
    End Sub
    Private Sub inverso()
        ' Val returns 0 for non-numeric text, so blank, non-numeric, zero and negative amounts due
        ' are all rejected here.
        If Val(TextBox6.Text) <= 0 Then
            MessageBox.Show("Sono ammessi solo valori numerici.") : Cancella()
            Exit Sub
        End If
        TextBoxPercentuale.Text.Replace(".", ",")
        TextBoxTotale.Text.Replace(".", ",")
        TextBoxEsente.Text.Replace(".", ",")
        TextBox6.Text.Replace(".", ",")

        percent()
        Dim conCassaRitenuta As Boolean
        If coef = 0 Then
            conCassaRitenuta = False
        Else
            conCassaRitenuta = True
        End If
        Dim riten, cassa, iva, iva_no_casa, totapu As Double
        ' Here iva is 100 plus the percentage, e.g. 122 for 22%, used to strip VAT by proportion.
        iva = Val(TextBoxPercentuale.Text) + 100
        Select Case conCassaRitenuta
            Case False
                iva_no_casa = Val(TextBox6.Text)
                ' Example: amount due 122 at 22% gives 122 * 100/122 = 100 taxable and 22 VAT; the
                ' exempt amount plays no part in this mode.
                totapu = iva_no_casa * (100 / iva)
                TextBoxTotale.Text = Format(totapu, "0.00")
                TextBox7.Text = Format((iva_no_casa - totapu), "0.00")
            Case True
                iva_no_casa = Val(TextBox6.Text)
                iva = Val(TextBoxPercentuale.Text) / 100
                cassa = Val(TextBox2.Text) / 100
                riten = Val(TextBox3.Text) / 100
                ' This divisor inverts normale's cassa formula, where due = taxable * (1 + cassa +
                ' iva*(1+cassa) - ritenuta). Example: 22%, 4%, 20% gives 1.0688, so 106.88 due
                ' yields 100 taxable, 4 cassa, 22.88 VAT and -20 ritenuta.
                coef = 1 + cassa + iva * (1 + cassa) - riten
                totapu = iva_no_casa / coef
                TextBoxTotale.Text = Format(totapu, "0.00")
                'cassa + iva
                Dim cassa_pu As Double
                cassa_pu = totapu * cassa
                TextBox4.Text = Format(cassa_pu, "0.00")
                'viene la generale
                Dim iva_pu As Double
                iva_pu = iva * (totapu + cassa_pu)
                TextBox7.Text = Format(iva_pu, "0.00")
                'RITENUTA
                Dim ritenuta_pu As Double
                ' Shown negative because the ritenuta is subtracted from the amount due.
                ritenuta_pu = totapu * riten * -1
                TextBox5.Text = Format(ritenuta_pu, "0.00")
        End Select
        Button1.Enabled = True
    End Sub
    Private Sub normale()
        TextBoxPercentuale.Text.Replace(".", ",")
        TextBoxTotale.Text.Replace(".", ",")
        TextBoxEsente.Text.Replace(".", ",")

        percent()
        Dim conCassaRitenuta As Boolean
        If coef = 0 Then
            conCassaRitenuta = False
        Else
            conCassaRitenuta = True
        End If
        Dim imponibile, iva As Double
        iva = Val(TextBoxPercentuale.Text)
        imponibile = Val(TextBoxTotale.Text)
        Dim esente As Double = Val(TextBoxEsente.Text)
        iva = 1 + (iva / 100)
        If imponibile > 0 Then
            ' Only VAT rates from 0 to 50 percent pass; inverso applies no such check.
            If iva < 1 Or iva > 1.5 Then
                MessageBox.Show("Valore dell' IVA non valido.") : Cancella()
                Exit Sub
            End If
            Select Case conCassaRitenuta
                Case False
                    'niente cassa
                    Dim tot, ivak As Double
                    iva = Val(TextBoxPercentuale.Text) / 100
                    ivak = imponibile * iva
                    tot = imponibile + ivak
                    TextBox7.Text = Format(ivak, "0.00")
                    ' Example: taxable 100 at 22% with 10 exempt gives VAT 22 and amount due 132.
                    TextBox6.Text = Format(tot + esente, "0.00")
                    Button1.Enabled = True
                Case True
                    'la cassa
                    Dim cassak, ivak, rita As Double
                    iva = Val(TextBoxPercentuale.Text) / 100
                    cassak = imponibile * aliquotaCassa
                    TextBox4.Text = Format(cassak, "0.00")
                    rita = imponibile * aliquotaRitenuta
                    TextBox5.Text = Format(-1 * rita, "0.00")
                    ivak = (imponibile + cassak) * iva
                    TextBox7.Text = Format(ivak, "0.00")
                    ' Example: taxable 100, cassa 4%, ritenuta 20%, VAT 22%, exempt 0 gives cassa
                    ' 4, VAT on 104 of 22.88, and due 100 + 4 + 22.88 - 20 = 106.88. VAT also
                    ' applies to the cassa, but the ritenuta is taken on the taxable amount only.
                    TextBox6.Text = Format(imponibile + cassak + ivak + esente - rita, "0.00")
                    Button1.Enabled = True
            End Select
        Else
            ' Reached when the taxable amount is zero, negative or not numeric.
            MessageBox.Show("Sono ammessi solo valori numerici.") : Cancella()
            Exit Sub
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        imponi = TextBoxTotale.Text
        ' The comma becomes a period before Val so a decimal typed with a comma keeps its
        ' fraction; imponi keeps the raw text.
        IMPUS = Val(TextBoxTotale.Text.Replace(",", "."))
        cassax = Val(TextBox2.Text) / 100
        rite = Val(TextBox3.Text) / 100
        ivan = Val(TextBoxPercentuale.Text) / 100
        spesa = Val(TextBoxEsente.Text)
        ' Slots 0 to 2 of las get the three rates with a percent sign, and slot 14 gets the VAT
        ' total.
        las(0) = TextBoxPercentuale.Text + "%"
        las(1) = TextBox2.Text + "%"
        las(2) = TextBox3.Text + "%"
        las(14) = TextBox7.Text
        Dim fattu As New Form4
        ' This form stays hidden while Form4 runs modally and reappears after Form4 is disposed.
        Me.Hide()
        fattu.ShowDialog()
        fattu.Dispose()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Writes a plain-text summary to namefile, replacing any existing file: a timestamp, the three
    ''' rates, then each amount ending with the amount due; an I/O error is shown in a message box
    ''' rather than thrown.
    ''' </summary>
    Private Sub savetxt(ByVal namefile As String)
        Dim today As DateTime
        today = DateTime.Now
        Try
            Using outputFile As New IO.StreamWriter(namefile)
                outputFile.WriteLine(today)
                outputFile.WriteLine("...................")
                outputFile.WriteLine("Fattura n. :")
                outputFile.WriteLine("")
                outputFile.WriteLine("IVA % " + TextBoxPercentuale.Text)
                outputFile.WriteLine("Cassa % " + TextBox2.Text)
                outputFile.WriteLine("R.A. % " + TextBox3.Text)
                outputFile.WriteLine("...................")

                outputFile.WriteLine(Label2.Text)
                outputFile.WriteLine("€ " + TextBoxTotale.Text)
                outputFile.WriteLine("")
                outputFile.WriteLine(Label3.Text)
                outputFile.WriteLine("€ " + TextBoxEsente.Text)
                outputFile.WriteLine("")
                outputFile.WriteLine("Cassa :")
                outputFile.WriteLine("€ " + TextBox4.Text)
                outputFile.WriteLine("")
                outputFile.WriteLine("R.A. :")
                outputFile.WriteLine("€ " + TextBox5.Text)
                outputFile.WriteLine("")
                outputFile.WriteLine("IVA :")
                outputFile.WriteLine("€ " + TextBox7.Text)
                outputFile.WriteLine("")
                outputFile.WriteLine("____________________________________")
                outputFile.WriteLine("Vostro Dare :")
                outputFile.WriteLine("€ " + TextBox6.Text)
            End Using
        Catch ex As Exception
            MessageBox.Show("Errore: " & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Cancella()
    End Sub
End Class
