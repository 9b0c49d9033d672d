''' <summary>
''' Partita IVA window with two separate checks on the number in TextBox2. Button1 runs the local
''' VerificaPartitaIVA check, and Button2 asks VIES through VerificaPartitaIvaVies with the country
''' code in TextBox1. Loading calls dirtemp and closing calls elimina, so the saved reply exists
''' only while the window is open.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The VIES reply is saved as file.xml in the temporary folder and removed on closing.
        dirtemp()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If VerificaPartitaIVA(TextBox2.Text) Then
            MessageBox.Show("Partita IVA valida.")
        Else
            MessageBox.Show("Partita IVA non valida.")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If VerificaPartitaIvaVies(TextBox1.Text, TextBox2.Text) Then
            MessageBox.Show("Partita IVA registrata nel VIES.")
        Else
            MessageBox.Show("Partita IVA non registrata nel VIES.")
        End If
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        elimina()
    End Sub
End Class
