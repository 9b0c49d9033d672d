' Stand-in for Codice_Fiscale.exe, the separate program that works out a codice fiscale from a
' person's data. It only opens a window saying what it stands for.
Module Codice_Fiscale
    Sub Main()
        Dim finestra As New System.Windows.Forms.Form With {.Text = "Codice Fiscale", .Width = 420, .Height = 120}
        finestra.Controls.Add(New System.Windows.Forms.Label With {
            .Text = "Sostituto del programma Codice_Fiscale.exe: il calcolo del codice fiscale non è disponibile.",
            .Dock = System.Windows.Forms.DockStyle.Fill})
        System.Windows.Forms.Application.Run(finestra)
    End Sub
End Module
