''' <summary>
''' Checks the IBAN typed in TextBox1 with IsValidIban when Button1 is pressed and reports the
''' outcome.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If IsValidIban(TextBox1.Text) Then
            MessageBox.Show("Codice IBAN valido.")
        Else
            MessageBox.Show("Codice IBAN non valido.")
        End If
    End Sub
End Class
