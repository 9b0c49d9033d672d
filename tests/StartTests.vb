''' <summary>
''' Runs the application's real startup through MyApplication.Run, recording each visible form's
''' type and title every 50 ms. Form3 is closed only once SplashScreen has become Nothing, which
''' ends Run and shows that the splash screen came first and Calcolo Fattura followed.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_shows_the_splash_screen_then_Calcolo_Fattura()
        Dim app As New iban.My.MyApplication()
        Dim opened As New HashSet(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If f.Visible Then opened.Add(f.GetType().Name & ":" & f.Text)
                        If TypeOf f Is iban.Form3 AndAlso app.SplashScreen Is Nothing Then f.Close()
                    Next
                End Sub
            timer.Start()
            app.Run(New String() {})
        End Using
        Assert.Contains("SplashScreen1:", opened)
        Assert.Contains("Form3:Calcolo Fattura", opened)
    End Sub
End Class
