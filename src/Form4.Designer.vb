<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.DatiDittaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaDatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatiDitaDellaFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaricaDatiDittaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaricaDittaFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalvaFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilePDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileTXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FatturaEletronicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.VerificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodiceFiscaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartitaIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodiceIBANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.oggetto = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.sede_mittente = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.sede_ditta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cf_ditta = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pi_ditta = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nome_ditta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.data_fattura = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numero_fattura = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cf_mittente = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pi_mittente = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mittente = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DatiDittaToolStripMenuItem
        '
        Me.DatiDittaToolStripMenuItem.Image = CType(resources.GetObject("DatiDittaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DatiDittaToolStripMenuItem.Name = "DatiDittaToolStripMenuItem"
        Me.DatiDittaToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.DatiDittaToolStripMenuItem.Text = "Dati Ditta"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalvaDatiToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.SalvaFatturaToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileToolStripMenuItem.Image = CType(resources.GetObject("FileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SalvaDatiToolStripMenuItem
        '
        Me.SalvaDatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatiDittaToolStripMenuItem, Me.DatiDitaDellaFatturaToolStripMenuItem})
        Me.SalvaDatiToolStripMenuItem.Image = CType(resources.GetObject("SalvaDatiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalvaDatiToolStripMenuItem.Name = "SalvaDatiToolStripMenuItem"
        Me.SalvaDatiToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SalvaDatiToolStripMenuItem.Text = "Salva dati Ditta"
        '
        'DatiDitaDellaFatturaToolStripMenuItem
        '
        Me.DatiDitaDellaFatturaToolStripMenuItem.Image = CType(resources.GetObject("DatiDitaDellaFatturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DatiDitaDellaFatturaToolStripMenuItem.Name = "DatiDitaDellaFatturaToolStripMenuItem"
        Me.DatiDitaDellaFatturaToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.DatiDitaDellaFatturaToolStripMenuItem.Text = "Dati Cliente"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaricaDatiDittaToolStripMenuItem, Me.CaricaDittaFatturaToolStripMenuItem})
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem2.Text = "Carica Dati Ditta"
        '
        'CaricaDatiDittaToolStripMenuItem
        '
        Me.CaricaDatiDittaToolStripMenuItem.Image = CType(resources.GetObject("CaricaDatiDittaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CaricaDatiDittaToolStripMenuItem.Name = "CaricaDatiDittaToolStripMenuItem"
        Me.CaricaDatiDittaToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.CaricaDatiDittaToolStripMenuItem.Text = "Carica Ditta"
        '
        'CaricaDittaFatturaToolStripMenuItem
        '
        Me.CaricaDittaFatturaToolStripMenuItem.Image = CType(resources.GetObject("CaricaDittaFatturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CaricaDittaFatturaToolStripMenuItem.Name = "CaricaDittaFatturaToolStripMenuItem"
        Me.CaricaDittaFatturaToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.CaricaDittaFatturaToolStripMenuItem.Text = "Carica Cliente"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 6)
        '
        'SalvaFatturaToolStripMenuItem
        '
        Me.SalvaFatturaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilePDFToolStripMenuItem, Me.FileTXTToolStripMenuItem, Me.FatturaEletronicaToolStripMenuItem})
        Me.SalvaFatturaToolStripMenuItem.Image = CType(resources.GetObject("SalvaFatturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalvaFatturaToolStripMenuItem.Name = "SalvaFatturaToolStripMenuItem"
        Me.SalvaFatturaToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SalvaFatturaToolStripMenuItem.Text = "Salva Fattura"
        '
        'FilePDFToolStripMenuItem
        '
        Me.FilePDFToolStripMenuItem.Image = CType(resources.GetObject("FilePDFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FilePDFToolStripMenuItem.Name = "FilePDFToolStripMenuItem"
        Me.FilePDFToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FilePDFToolStripMenuItem.Text = "File PDF"
        '
        'FileTXTToolStripMenuItem
        '
        Me.FileTXTToolStripMenuItem.Image = CType(resources.GetObject("FileTXTToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileTXTToolStripMenuItem.Name = "FileTXTToolStripMenuItem"
        Me.FileTXTToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FileTXTToolStripMenuItem.Text = "File TXT"
        '
        'FatturaEletronicaToolStripMenuItem
        '
        Me.FatturaEletronicaToolStripMenuItem.Image = CType(resources.GetObject("FatturaEletronicaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FatturaEletronicaToolStripMenuItem.Name = "FatturaEletronicaToolStripMenuItem"
        Me.FatturaEletronicaToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FatturaEletronicaToolStripMenuItem.Text = "Fattura Eletronica"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Image = CType(resources.GetObject("EsciToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.VerificaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(9, 9)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(259, 24)
        Me.MenuStrip1.TabIndex = 39
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'VerificaToolStripMenuItem
        '
        Me.VerificaToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.VerificaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodiceFiscaleToolStripMenuItem, Me.PartitaIVAToolStripMenuItem, Me.CodiceIBANToolStripMenuItem})
        Me.VerificaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerificaToolStripMenuItem.Image = CType(resources.GetObject("VerificaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerificaToolStripMenuItem.Name = "VerificaToolStripMenuItem"
        Me.VerificaToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.VerificaToolStripMenuItem.Text = "Verifica"
        '
        'CodiceFiscaleToolStripMenuItem
        '
        Me.CodiceFiscaleToolStripMenuItem.Image = CType(resources.GetObject("CodiceFiscaleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CodiceFiscaleToolStripMenuItem.Name = "CodiceFiscaleToolStripMenuItem"
        Me.CodiceFiscaleToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CodiceFiscaleToolStripMenuItem.Text = "Codice Fiscale"
        '
        'PartitaIVAToolStripMenuItem
        '
        Me.PartitaIVAToolStripMenuItem.Image = CType(resources.GetObject("PartitaIVAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PartitaIVAToolStripMenuItem.Name = "PartitaIVAToolStripMenuItem"
        Me.PartitaIVAToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PartitaIVAToolStripMenuItem.Text = "Partita IVA"
        '
        'CodiceIBANToolStripMenuItem
        '
        Me.CodiceIBANToolStripMenuItem.Image = CType(resources.GetObject("CodiceIBANToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CodiceIBANToolStripMenuItem.Name = "CodiceIBANToolStripMenuItem"
        Me.CodiceIBANToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CodiceIBANToolStripMenuItem.Text = "Codice IBAN"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(31, 322)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Prov."
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(87, 319)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(225, 22)
        Me.TextBox8.TabIndex = 32
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(31, 288)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "Città"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(87, 285)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(225, 22)
        Me.TextBox7.TabIndex = 30
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(31, 262)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 13)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "CAP"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(29, 233)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "VIA"
        '
        'oggetto
        '
        Me.oggetto.Location = New System.Drawing.Point(87, 23)
        Me.oggetto.Multiline = True
        Me.oggetto.Name = "oggetto"
        Me.oggetto.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.oggetto.Size = New System.Drawing.Size(225, 81)
        Me.oggetto.TabIndex = 26
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(21, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Oggetto"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(156, 213)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Sede fiscale"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(160, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 22)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Imponibile"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(87, 259)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(225, 22)
        Me.TextBox6.TabIndex = 28
        '
        'sede_mittente
        '
        Me.sede_mittente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sede_mittente.Location = New System.Drawing.Point(398, 316)
        Me.sede_mittente.Name = "sede_mittente"
        Me.sede_mittente.Size = New System.Drawing.Size(225, 20)
        Me.sede_mittente.TabIndex = 41
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(285, 490)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "IBAN"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.TextBox9.Location = New System.Drawing.Point(199, 487)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(65, 20)
        Me.TextBox9.TabIndex = 43
        Me.TextBox9.Text = "2026"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(225, 460)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(242, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "N.Prog. / IBAN (Invio Fattura Elettronica)"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(118, 487)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(65, 20)
        Me.TextBox2.TabIndex = 40
        Me.TextBox2.Text = "0001"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(271, 40)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(147, 20)
        Me.TextBox1.TabIndex = 37
        Me.TextBox1.Text = "1000.00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(25, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "C.F."
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.sede_ditta)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cf_ditta)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.pi_ditta)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.nome_ditta)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.data_fattura)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.numero_fattura)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(21, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(259, 357)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ditta"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(17, 319)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 13)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Prov."
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(68, 319)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(175, 22)
        Me.TextBox5.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(17, 282)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Città"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(68, 282)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(175, 22)
        Me.TextBox4.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(17, 244)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "CAP"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(68, 244)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(175, 22)
        Me.TextBox3.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(17, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "VIA"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(108, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 16)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Sede fiscale"
        '
        'sede_ditta
        '
        Me.sede_ditta.Location = New System.Drawing.Point(68, 207)
        Me.sede_ditta.Name = "sede_ditta"
        Me.sede_ditta.Size = New System.Drawing.Size(175, 22)
        Me.sede_ditta.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(14, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "C.F."
        '
        'cf_ditta
        '
        Me.cf_ditta.Location = New System.Drawing.Point(68, 149)
        Me.cf_ditta.Name = "cf_ditta"
        Me.cf_ditta.Size = New System.Drawing.Size(175, 22)
        Me.cf_ditta.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "P.IVA"
        '
        'pi_ditta
        '
        Me.pi_ditta.Location = New System.Drawing.Point(68, 114)
        Me.pi_ditta.Name = "pi_ditta"
        Me.pi_ditta.Size = New System.Drawing.Size(175, 22)
        Me.pi_ditta.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Ditta"
        '
        'nome_ditta
        '
        Me.nome_ditta.Location = New System.Drawing.Point(68, 84)
        Me.nome_ditta.Name = "nome_ditta"
        Me.nome_ditta.Size = New System.Drawing.Size(175, 22)
        Me.nome_ditta.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Data"
        '
        'data_fattura
        '
        Me.data_fattura.Location = New System.Drawing.Point(68, 50)
        Me.data_fattura.Name = "data_fattura"
        Me.data_fattura.Size = New System.Drawing.Size(175, 22)
        Me.data_fattura.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "N. Fattura"
        '
        'numero_fattura
        '
        Me.numero_fattura.Location = New System.Drawing.Point(68, 19)
        Me.numero_fattura.Name = "numero_fattura"
        Me.numero_fattura.Size = New System.Drawing.Size(176, 22)
        Me.numero_fattura.TabIndex = 13
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Blue
        Me.TextBox10.Location = New System.Drawing.Point(327, 487)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(199, 20)
        Me.TextBox10.TabIndex = 44
        Me.TextBox10.Text = "IT"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.oggetto)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cf_mittente)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.pi_mittente)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.mittente)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(311, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(318, 357)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cliente"
        '
        'cf_mittente
        '
        Me.cf_mittente.Location = New System.Drawing.Point(87, 168)
        Me.cf_mittente.Name = "cf_mittente"
        Me.cf_mittente.Size = New System.Drawing.Size(225, 22)
        Me.cf_mittente.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(25, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "P.IVA"
        '
        'pi_mittente
        '
        Me.pi_mittente.Location = New System.Drawing.Point(87, 142)
        Me.pi_mittente.Name = "pi_mittente"
        Me.pi_mittente.Size = New System.Drawing.Size(225, 22)
        Me.pi_mittente.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(21, 121)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Ditta"
        '
        'mittente
        '
        Me.mittente.Location = New System.Drawing.Point(87, 114)
        Me.mittente.Name = "mittente"
        Me.mittente.Size = New System.Drawing.Size(225, 22)
        Me.mittente.TabIndex = 17
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(660, 529)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.sede_mittente)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compila file fattura"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DatiDittaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaDatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatiDitaDellaFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaricaDatiDittaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaricaDittaFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalvaFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilePDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileTXTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FatturaEletronicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents VerificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodiceFiscaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartitaIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodiceIBANToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents oggetto As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents sede_mittente As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents sede_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cf_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pi_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nome_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents data_fattura As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numero_fattura As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cf_mittente As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pi_mittente As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mittente As System.Windows.Forms.TextBox
End Class
