Imports iban

Public Class CalcoloTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new class instance per test, so each test gets its own Form3, shown in the
    ''' constructor and disposed afterwards.
    ''' </summary>
    Private ReadOnly form As New Form3

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Types the rates and the amount as a user does, presses Calcola and returns what the window
    ' shows: cassa, R.A., IVA and Vostro Dare (the total, in the inverse calculation).
    Private Function Calcola(iva As String, cassa As String, ritenuta As String, importo As String, Optional esente As String = "0") As String()
        form.TextBoxPercentuale.Text = iva
        form.TextBox2.Text = cassa
        form.TextBox3.Text = ritenuta
        ' CheckBox1 selects the inverse calculation. There the amount typed is the total in
        ' TextBox6, otherwise it is the imponibile in TextBoxTotale.
        If form.CheckBox1.Checked Then form.TextBox6.Text = importo Else form.TextBoxTotale.Text = importo
        form.TextBoxEsente.Text = esente
        form.ButtonCalcola.PerformClick()
        ' The fourth value is whichever of TextBox6 and TextBoxTotale was not typed into, that is
        ' the computed result.
        Return {form.TextBox4.Text, form.TextBox5.Text, form.TextBox7.Text, If(form.CheckBox1.Checked, form.TextBoxTotale.Text, form.TextBox6.Text)}
    End Function

    <Fact>
    Public Sub Calcola_adds_cassa_and_IVA_takes_off_the_ritenuta_and_adds_exempt_costs()
        ' 1000 + 4% cassa 40 = 1040; IVA 22% = 228.80; minus ritenuta 20% of 1000 = 200; plus 50
        ' exempt gives 1118.80.
        Assert.Equal({"40,00", "-200,00", "228,80", "1118,80"}, Calcola("22", "4", "20", "1000", "50"))
        Assert.True(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub Calcola_keeps_the_one_rate_that_is_given()
        ' Without ritenuta the result is 1040 + 228.80 = 1268.80. An empty cassa box counts as no
        ' cassa: 1000 + 220 − 200 = 1020.
        Assert.Equal({"40,00", "0,00", "228,80", "1268,80"}, Calcola("22", "4", "0", "1000"))
        Assert.Equal({"0,00", "-200,00", "220,00", "1020,00"}, Calcola("22", "", "20", "1000"))
        Assert.Equal({"220,00", "1220,00"}, Calcola("22", "0", "0", "1000").Skip(2))
    End Sub

    <Fact>
    Public Sub Calcolo_inverso_goes_from_the_total_back_to_the_imponibile()
        form.CheckBox1.Checked = True
        ' The inverse divides by 1.04 × 1.22 − 0.20 = 1.0688, so 1068.80 gives back 1000.00 with
        ' the same cassa, IVA and ritenuta.
        Assert.Equal({"40,00", "-200,00", "228,80", "1000,00"}, Calcola("22", "4", "20", "1068.80"))
        Assert.True(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub Calcolo_inverso_with_one_rate_or_none()
        form.CheckBox1.Checked = True
        ' Without ritenuta the divisor is 1.2688, and with IVA alone it is 1.22, so 122 gives 100.
        Assert.Equal({"40,00", "0,00", "228,80", "1000,00"}, Calcola("22", "4", "0", "1268.80"))
        Assert.Equal({"22,00", "100,00"}, Calcola("22", "0", "0", "122").Skip(2))
    End Sub

    <Fact>
    Public Sub Wrong_input_ends_in_a_message_and_leaves_saving_off()
        Dim numerici = "Sono ammessi solo valori numerici."
        ' An empty or zero amount and a 60% IVA rate each produce exactly one message box, and
        ' after the failures Button1 stays disabled.
        Assert.Equal({numerici}, Answer.Run(Sub() Calcola("22", "4", "20", "")))
        Assert.Equal({numerici}, Answer.Run(Sub() Calcola("22", "4", "20", "0")))
        Assert.Equal({"Valore dell' IVA non valido."}, Answer.Run(Sub() Calcola("60", "4", "20", "1000")))
        Assert.False(form.Button1.Enabled)
        form.CheckBox1.Checked = True
        Assert.Equal({numerici}, Answer.Run(Sub() Calcola("22", "4", "20", "0")))
        Assert.False(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub Reset_clears_the_results_and_Esci_closes_the_window()
        Calcola("10", "4", "20", "1000")
        form.Button3.PerformClick()
        Assert.Equal({"", "", "", ""}, {form.TextBox4.Text, form.TextBox5.Text, form.TextBox7.Text, form.TextBox6.Text})
        ' Reset empties the results and puts back the defaults IVA 22, cassa 4, ritenuta 20 and
        ' exempt 0.
        Assert.Equal({"22", "", "0", "4", "20"}, {form.TextBoxPercentuale.Text, form.TextBoxTotale.Text, form.TextBoxEsente.Text, form.TextBox2.Text, form.TextBox3.Text})
        Assert.False(form.Button1.Enabled)
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
