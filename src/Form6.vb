''' <summary>
''' Collects the user's name, surname, sex, birth date and e-mail address, stores them in the shared
''' setting object and saves them through scrivisettaggi. Load fills the controls from setting. The
''' radio-button handlers copy the chosen caption into setting.sesso. OK checks the input, saves it,
''' then updates Form1's greeting and turns its mail commands on or off according to setting.posta.
''' The shared flag inizio decides whether Shown opens Guida automatically, and OK clears it.
''' </summary>
Public Class Form6

    Private Sub btmAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        ' When the button reads "Chiudi", End stops the whole application rather than closing only
        ' this form.
        If btmAnnulla.Text = "Chiudi" Then
            End
        End If
        Me.Close()
    End Sub

    Private Sub btmOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmOk.Click

        'Salva le informazioni all'interno di variabili

        inizio = False

        ' Name, surname and one sex option are required, while an empty e-mail address is accepted
        ' after the confirmation below.
        If txtCognome.Text = "" Or txtNome.Text = "" Or (rdtDonna.Checked = False And rdtUomo.Checked = False) Then
            MsgBox("Bisogna compilare tutti i campi.", MsgBoxStyle.Exclamation, "Info")
            Exit Sub
        End If

        setting.nome = txtNome.Text
        setting.cognome = txtCognome.Text
        setting.data = DateTimePicker1.Value

        Dim esiste As Boolean

        If txtMail.Text = "" Then
            Dim r As MsgBoxResult
            ' DefaultButton2 makes No the default, so pressing Enter cancels the save.
            r = MsgBox("Non hai iserito nessun ndirizzo di posta elettronica. Non potrai inviare le tue e-mail." + vbCrLf + vbCrLf + "Continuare comunque?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Info")
            If r <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        ' posta ends up True only when an address was typed, and it drives the four Form1 mail
        ' controls set at the end.
        setting.posta = True
        setting.indirizzo = txtMail.Text

        If setting.indirizzo = "" Then
            setting.posta = False
        End If

        'serve a sapere se questa cartella è la prima cartella in assoluto che l'utente apre
        esiste = esistesettaggi()

        'scrive le informazioni all'interno del file settaggi.txt
        scrivisettaggi()

        'Solo se il file di settaggi non è già esistente, allora l'utente non ha mai usato l'applicazione, e quindi mostro il Form1.
        If esiste = False Then
            ' esistesettaggi runs before scrivisettaggi, so it reports whether settings existed
            ' before this save, and Form1 is shown here only on the first save.
            Form1.Show()
        End If
        ' The greeting is refreshed even when Form1 was already open.
        Form1.lblBenvenuto.Text = "Ciao, " + setting.nome

        'Calcola l'età del proprietario della cartella
        calcolaEtà()

        Form1.InviaToolStripMenuItem.Enabled = setting.posta
        Form1.ContattiToolStripMenuItem.Enabled = setting.posta
        Form1.InviaToolStripButton.Enabled = setting.posta
        Form1.InviaToolStripMenuItem1.Enabled = setting.posta

        'Chiude il form
        Me.Close()

    End Sub

    Private Sub rdtUomo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdtUomo.CheckedChanged
        ' Sex is stored as the radio button's caption, which Load compares against to restore the
        ' selection.
        setting.sesso = rdtUomo.Text
    End Sub

    Private Sub rdtDonna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdtDonna.CheckedChanged
        setting.sesso = rdtDonna.Text
    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtNome.Text = setting.nome
        txtCognome.Text = setting.cognome

        ' If setting.sesso matches neither caption, both buttons stay unchecked and OK refuses to
        ' save until one is chosen.
        If rdtUomo.Text = setting.sesso Then
            rdtUomo.Checked = True
        End If

        If rdtDonna.Text = setting.sesso Then
            rdtDonna.Checked = True
        End If

        DateTimePicker1.Text = setting.data

        txtMail.Text = setting.indirizzo

    End Sub

    Private Sub btmGuida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmGuida.Click
        Guida.ShowDialog()
    End Sub

    Private Sub Form6_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' OK sets inizio to False, so after the first OK click the guide no longer opens by
        ' itself.
        If inizio Then
            Guida.ShowDialog()
        End If
    End Sub

    Private Sub visualizza_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles visualizza.Tick
        ' The timer clears every tooltip and then disables itself, so it fires once each time it
        ' is enabled.
        ToolTip1.RemoveAll()
        visualizza.Enabled = False
    End Sub

    Private Sub txtMail_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMail.Enter
        ' Entering the mail box clears the tooltips at once and stops the timer so it does not
        ' fire later.
        ToolTip1.RemoveAll()
        visualizza.Enabled = False
    End Sub
End Class
