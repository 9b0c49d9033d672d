Partial Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Impostare il testo delle informazioni di copyright in fase di runtime in base a
        '  alle informazioni sull'assembly.

        'Inizializzare il testo delle finestre di dialogo in base alle informazioni relative all'assembly correntemente in esecuzione.

        If My.Application.Info.Title <> "" Then
            ' Falls back to the executable name when the assembly title is empty.
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            'Se il titolo dell'applicazione non è stato impostato, utilizzare il nome dell'eseguibile.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' Replaces the designer placeholder with the full four-part assembly version.
        Version.Text = System.String.Format("Versione {0}", My.Application.Info.Version.ToString)
        Copyright.Text = My.Application.Info.Copyright
    End Sub
End Class
