''' <summary>
''' Start-up tests that drive the real forms through the shared Esegui wrapper. They check the
''' greeting on Form1, the first-run path through Guida and Form6 that stores new settings, and the
''' settings dialog's empty-field message. They also check the mutuabile amount derived from age and
''' sex, the birthday message and the Informazioni box. Dialog steps are handed to Quando before the
''' click that opens the dialog. Rispondi comes before a step that is expected to raise a message,
''' and Messaggi records that message.
''' </summary>
<Collection("Programma")>
Public Class AvvioTests

    <Fact>
    Public Sub AvvioConSettaggiMostraIlForm1ESaluta()
        Esegui(Sub()
                   Avvia()
                   Assert.True(Forms.Form1.Visible)
                   Assert.Equal("Ciao, Mario", Forms.Form1.lblBenvenuto.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrimoAvvioRegistraLUtenteEApreIlForm1()
        Esegui(Sub()
                   Quando(Forms.Guida, Sub() Forms.Guida.btmChiudi.PerformClick())
                   ' With no name, start-up takes the first-run path: Guida must be closed before
                   ' Form6 appears, and Form6's cancel button reads Chiudi there.
                   Avvia(nome:=Nothing)
                   Attendi(Function() Not Forms.Guida.Visible)
                   Assert.True(Forms.Form6.Visible)
                   Assert.Equal("Chiudi", Forms.Form6.btmAnnulla.Text)
                   With Forms.Form6
                       .txtNome.Text = "Anna"
                       .txtCognome.Text = "Bianchi"
                       .DateTimePicker1.Value = #6/1/1990#
                       .rdtDonna.Checked = True
                       .txtMail.Text = "anna@example.org"
                       .btmOk.PerformClick()
                   End With
                   Attendi(Function() Forms.Form1.Visible)
                   leggisettaggi()
                   Assert.Equal("Bianchi", setting.cognome)
                   Assert.Equal("Donna", setting.sesso)
                   Assert.Equal("Ciao, Anna", Forms.Form1.lblBenvenuto.Text)
                   ' 99 is the same amount the theory below expects for a woman aged 40.
                   Assert.Equal(99D, totSpesa)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImpostazioniRifiutanoUnCampoVuoto()
        Esegui(Sub()
                   Avvia()
                   Quando(Forms.Form6, Sub()
                                           Forms.Form6.txtCognome.Text = ""
                                           Forms.Form6.btmOk.PerformClick()
                                       End Sub)
                   ' Rispondi is set before the OK that should raise the empty-field message, and
                   ' the Annulla handler then closes the dialog.
                   Rispondi()
                   Quando(Forms.Form6, Sub() Forms.Form6.btmAnnulla.PerformClick())
                   ' Clears what start-up left in Messaggi, so the assert sees only the settings
                   ' dialog's message.
                   Messaggi.Clear()
                   Forms.Form1.ImpostazioniToolStripMenuItem.PerformClick()
                   Assert.Equal({"Bisogna compilare tutti i campi."}, Messaggi)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Uomo", 40, 140)>
    <InlineData("Donna", 40, 99)>
    <InlineData("Donna", 3, 62)>
    <InlineData("Uomo", 1, 45)>
    <InlineData("Uomo", 10, 94)>
    Public Sub ImportoMutuabileDipendeDaEtàESesso(ByVal sesso As String, ByVal anni As Integer, ByVal importo As Decimal)
        Esegui(Sub()
                   ' The birth date is anni years plus one day ago, so the age is exactly anni but
                   ' the birthday was yesterday and no greeting is raised. For example, Donna aged
                   ' 3 gives 62 and Uomo aged 10 gives 94.
                   setting = New Settaggi With {.sesso = sesso, .data = Date.Today.AddYears(-anni).AddDays(-1)}
                   calcolaEtà()
                   Assert.Equal(importo, totSpesa)
               End Sub)
    End Sub

    <Fact>
    Public Sub IlCompleannoDaGliAuguri()
        Esegui(Sub()
                   Rispondi()
                   Messaggi.Clear()
                   ' Born exactly 30 years ago today, so calcolaEtà sees the birthday and adds the
                   ' single greeting.
                   setting = New Settaggi With {.nome = "Anna", .sesso = "Donna", .data = Date.Today.AddYears(-30)}
                   calcolaEtà()
                   Assert.Equal({"Buon Compleanno Anna per i tuoi 30 anni!"}, Messaggi)
               End Sub)
    End Sub

    <Fact>
    Public Sub InformazioniMostraNomeEVersione()
        Esegui(Sub()
                   Avvia()
                   Dim nome As String = Nothing
                   Quando(Forms.Informazioni, Sub()
                                                  ' The labels are read inside the handler, while
                                                  ' Informazioni is still open, before OK closes it.
                                                  nome = Forms.Informazioni.lblNome.Text & " " & Forms.Informazioni.lblVersione.Text
                                                  Forms.Informazioni.btmOk.PerformClick()
                                              End Sub)
                   Forms.Form1.InformazioniToolStripMenuItem.PerformClick()
                   Assert.Equal("Al Diavolo la Farina Versione 1.0.0.0", nome)
               End Sub)
    End Sub

End Class
