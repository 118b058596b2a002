Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Avvia il programma: con i settaggi già salvati apre il Form1, che scarica il catalogo;
    ''' al primo avvio apre il Form6 per la registrazione.
    ''' </summary>
    Private Sub SplashScreen1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()
        If esistesettaggi() Then
            leggisettaggi()
            calcolaEtà()
            Form1.Show()
        Else
            inizio = True
            setting.data = Date.Today
            Form6.btmAnnulla.Text = "Chiudi"
            Form6.Show()
        End If
        Me.Close()
    End Sub

End Class
