Imports System.IO
Imports System.Net.Sockets
Imports iban

''' <summary>Starts the VIES stand-in (stubs/vies) on a free port and points VIES_URL at it.</summary>
Public Class ViesStandIn
    Implements IDisposable

    ''' <summary>
    ''' The Python process serving VIES replies. It is killed in Dispose when the test class
    ''' finishes.
    ''' </summary>
    Private ReadOnly server As Process

    Public Sub New()
        Dim script = Path.Combine("stubs", "vies", "vies_stub.py")
        Dim cartella = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binary folder until the script is found in the source tree.
        Do Until File.Exists(Path.Combine(cartella.FullName, script))
            cartella = cartella.Parent
        Loop
        ' Port 0 lets the system pick a free port. The listener is stopped at once so the script
        ' can bind that port.
        Dim libera As New TcpListener(Net.IPAddress.Loopback, 0)
        libera.Start()
        Dim porta = CType(libera.LocalEndpoint, Net.IPEndPoint).Port
        libera.Stop()
        server = Process.Start(New ProcessStartInfo("python3", $"""{Path.Combine(cartella.FullName, script)}"" {porta}") With {.UseShellExecute = False})
        ' Set for this process, so the VIES calls made by the tests go to the local server.
        Environment.SetEnvironmentVariable("VIES_URL", $"http://127.0.0.1:{porta}/")
        ' Polls up to 100 times, 100 ms apart (about ten seconds), until a TCP connection
        ' succeeds. If none does, the loop simply ends.
        For tentativo = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", porta)
                    Exit For
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' IClassFixture builds one instance for all VerificaTests and disposes it after the last
        ' test, so the server lives for the whole class.
        server.Kill()
    End Sub
End Class

Public Class VerificaTests
    Implements IClassFixture(Of ViesStandIn)

    Private Const ValidIban = "IT60 X054 2811 1010 0000 0123 456"

    ' Opens a Verifica window from the invoice window's menu and hands it to check, which closes it.
    Private Shared Sub Verifica(item As Func(Of Form4, ToolStripMenuItem), check As Action(Of Form))
        ' The Verifica window arrives while the menu click is running, so check must close it or
        ' Run would not return.
        Fattura.Apri(Sub(form4) Answer.Run(Sub() item(form4).PerformClick(), onForm:=check)).Dispose()
    End Sub

    <Fact>
    Public Sub Codice_IBAN_window_answers_valid_and_not_valid()
        Dim messaggi As New List(Of String)
        Verifica(Function(f) f.CodiceIBANToolStripMenuItem,
                 Sub(f)
                     Dim form1 = CType(f, Form1)
                     form1.TextBox1.Text = ValidIban
                     messaggi.AddRange(Answer.Run(Sub() form1.Button1.PerformClick()))
                     ' Changing IT60 to IT61 alters only the check digits, which must make the
                     ' IBAN invalid.
                     form1.TextBox1.Text = ValidIban.Replace("IT60", "IT61")
                     messaggi.AddRange(Answer.Run(Sub() form1.Button1.PerformClick()))
                     form1.Close()
                 End Sub)
        Assert.Equal({"Codice IBAN valido.", "Codice IBAN non valido."}, messaggi)
    End Sub

    <Fact>
    Public Sub IsValidIban_checks_length_characters_and_check_digits()
        ' Spaces and lower case are accepted. A short code, a non-alphanumeric character and the
        ' empty string are rejected.
        Assert.True(IsValidIban(ValidIban))
        Assert.True(IsValidIban(ValidIban.Replace(" ", "").ToLower()))
        Assert.False(IsValidIban(ValidIban.Replace("IT60", "IT61")))
        Assert.False(IsValidIban("IT60 X054 2811"))
        Assert.False(IsValidIban(ValidIban.Replace("X", "-")))
        Assert.False(IsValidIban(""))
    End Sub

    <Fact>
    Public Sub Partita_IVA_window_checks_the_digit_and_VIES_and_removes_the_reply_on_closing()
        Dim reply = Path.Combine(Path.GetTempPath(), "file.xml")
        Dim messaggi As New List(Of String)
        Dim risposta As String = Nothing
        Dim salvata As Boolean
        Verifica(Function(f) f.PartitaIVAToolStripMenuItem,
                 Sub(f)
                     Dim form2 = CType(f, Form2)
                     ' 12345678903 passes the local check and is the number the VIES server
                     ' reports as registered.
                     form2.TextBox2.Text = "12345678903"
                     messaggi.AddRange(Answer.Run(Sub() form2.Button1.PerformClick()))
                     messaggi.AddRange(Answer.Run(Sub() form2.Button2.PerformClick()))
                     risposta = form2.TextBox3.Text
                     salvata = File.Exists(reply)
                     form2.Close()
                 End Sub)
        Assert.Equal({"Partita IVA valida.", "Partita IVA registrata nel VIES."}, messaggi)
        ' TextBox3 shows the raw XML reply, with the ampersand in the name still escaped.
        Assert.Contains("<ns2:name>ROSSI &amp; FIGLI SRL</ns2:name>", risposta)
        ' The reply file exists while the window is open and is gone once it closes.
        Assert.True(salvata)
        Assert.False(File.Exists(reply))
    End Sub

    <Fact>
    Public Sub VerificaPartitaIVA_needs_eleven_digits_and_the_right_check_digit()
        ' Surrounding spaces are ignored. A wrong last digit, ten digits or a letter each make the
        ' check fail.
        Assert.True(VerificaPartitaIVA(" 01234567897 "))
        Assert.False(VerificaPartitaIVA("12345678901"))
        Assert.False(VerificaPartitaIVA("1234567890"))
        Assert.False(VerificaPartitaIVA("1234567890A"))
    End Sub

    <Fact>
    Public Sub VIES_answers_false_for_an_unregistered_number_and_for_a_fault()
        Dim esito As Boolean = True
        ' An unregistered number returns False without any message box, and the reply still
        ' reaches the default Form2 instance's TextBox3.
        Assert.Empty(Answer.Run(Sub() esito = VerificaPartitaIvaVies("IT", "11111111111")))
        Assert.False(esito)
        Assert.Contains("<ns2:valid>false</ns2:valid>", Global.iban.My.MyProject.Forms.Form2.TextBox3.Text)
        esito = True
        ' With country code I1 the call shows exactly one message containing 500 and returns
        ' False.
        Assert.Contains("500", Assert.Single(Answer.Run(Sub() esito = VerificaPartitaIvaVies("I1", "12345678903"))))
        Assert.False(esito)
    End Sub

    <Fact>
    Public Sub Codice_Fiscale_starts_the_separate_program_from_the_current_folder_or_says_it_is_missing()
        ' From the temporary folder the program cannot be found, so exactly one message is shown.
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim messaggi As List(Of String) = Nothing
        Fattura.Apri(Sub(form4) messaggi = Answer.Run(Sub() form4.CodiceFiscaleToolStripMenuItem.PerformClick())).Dispose()
        Assert.Single(messaggi)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' Process ids taken before the click let the new process be told apart from ones already
        ' running.
        Dim prima = Process.GetProcesses().Select(Function(p) p.Id).ToList()
        Fattura.Apri(Sub(form4) form4.CodiceFiscaleToolStripMenuItem.PerformClick()).Dispose()
        Dim avviato = Process.GetProcesses().Where(Function(p) Not prima.Contains(p.Id) AndAlso
                          File.ReadAllText($"/proc/{p.Id}/cmdline").Contains("Codice_Fiscale.exe")).ToList()
        ' Exactly one new process must name Codice_Fiscale.exe, and it is killed so it does not
        ' outlive the test.
        Assert.Single(avviato).Kill()
    End Sub
End Class
