Imports System.Net.Mail

<Collection("Programma")>
Public Class PostaTests

    <Fact>
    Public Sub Form7InviaLaListaInPdf()
        Esegui(Sub()
                   ' The peer listens on a free loopback port on its own thread, and its Porta is
                   ' what the steps point the send at.
                   Dim peer As New PeerSmtp
                   Avvia()
                   OrdinazioniTests.NuovaLista("Dicembre")
                   OrdinazioniTests.Aggiungi(0, "Dicembre", 2)
                   OrdinazioniTests.Apri("Dicembre")
                   Messaggi.Clear()
                   Dim meseCorrente As String = Nothing
                   Quando(Forms.Form7, Sub()
                                           ' Set inside the step, so the values are in place once
                                           ' Form7 is open and before btmInvia is clicked.
                                           cl.Host = "127.0.0.1"
                                           cl.Port = peer.Porta
                                           With Forms.Form7
                                               .txtDest.Text = "farmacia@example.org"
                                               .txtOggetto.Text = "Ordine di dicembre"
                                               .txtBody.Text = "Buongiorno"
                                               ' The item at index Month - 1, for example Items(2)
                                               ' in March, is kept so that the PDF can be checked
                                               ' for the same text.
                                               meseCorrente = CStr(.mese.Items(Date.Now.Month - 1))
                                               .chcRicetta.Checked = True
                                               .btmInvia.PerformClick()
                                           End With
                                       End Sub)
                   Rispondi()
                   Forms.Form1.InviaToolStripMenuItem1.PerformClick()
                   Assert.Equal({"Messaggio di posta inviato!"}, Messaggi)
                   ' The peer stores mail on its own thread, so Attendi pumps messages for up to
                   ' ten seconds until it arrives.
                   Attendi(Function() peer.Ricevuti.Count = 1)
                   Dim posta = peer.Ricevuti(0)
                   Assert.Contains("To: farmacia@example.org", posta)
                   ' The sender is the address Avvia wrote into the settings, together with posta
                   ' = True.
                   Assert.Contains("From: mario@example.org", posta)
                   Assert.Contains("Subject: Ordine di dicembre", posta)
                   Assert.Contains("Rossi.pdf", posta)
                   Assert.Contains("application/pdf", posta)
                   ' Rossi is the surname Avvia stores, and the attachment is read back from the
                   ' temp folder.
                   Dim allegato = TestoPdf(Path.Combine(Path.GetTempPath(), "Rossi.pdf"))
                   Assert.Contains("Spaghetti", allegato)
                   Assert.Contains("Ricetta del mese di:", allegato)
                   Assert.Contains(meseCorrente, allegato)
                   ' The send is expected to stamp column 8 of the first Prodotti row with today's
                   ' UTC date as a long date string.
                   Assert.Equal(Date.UtcNow.ToLongDateString(), celiachia.GetTables("Prodotti").Rows(0)(8))
                   ' Opened again, a name typed in part, then closed with the window's close box: nothing is sent.
                   Quando(Forms.Form7, Sub()
                                           cl.Host = "127.0.0.1"
                                           cl.Port = peer.Porta
                                           ' A partial name and then the full one are typed before
                                           ' Close, which is what the window's close box does.
                                           Forms.Form7.listAllega.Text = "Dic"
                                           Forms.Form7.listAllega.Text = "Dicembre"
                                           Forms.Form7.Close()
                                       End Sub)
                   Forms.Form1.InviaToolStripMenuItem1.PerformClick()
                   ' A send that must not happen raises no event to wait for, so a short fixed
                   ' pause is used. The two Single checks prove that the counts did not grow.
                   Threading.Thread.Sleep(200)
                   Assert.Single(Messaggi)
                   Assert.Single(peer.Ricevuti)
               End Sub)
    End Sub

    ''' <summary>
    ''' Steps run in queue order: Form7 sends, Rispondi reads the error box, and Button1 closes
    ''' Form7 once it is visible again.
    ''' </summary>
    <Fact>
    Public Sub Form7RifiutaUnIndirizzoSbagliato()
        Esegui(Sub()
                   Dim peer As New PeerSmtp
                   Avvia()
                   Messaggi.Clear()
                   Quando(Forms.Form7, Sub()
                                           cl.Host = "127.0.0.1"
                                           cl.Port = peer.Porta
                                           ' An address without an @, which must be refused before
                                           ' any connection is made.
                                           Forms.Form7.txtDest.Text = "farmacia"
                                           Forms.Form7.btmInvia.PerformClick()
                                       End Sub)
                   Rispondi()
                   Quando(Forms.Form7, Sub() Forms.Form7.Button1.PerformClick())
                   Forms.Form1.InviaToolStripMenuItem.PerformClick()
                   Assert.Equal({"L'indirizzo di posta elettronica del destinatario non è stato inserito correttamente."}, Messaggi)
                   Threading.Thread.Sleep(200)
                   Assert.Empty(peer.Ricevuti)
               End Sub)
    End Sub

    Private Shared Sub Server(ByVal porta As Integer)
        ' The private field cl of the shown Contatti instance is reached by reflection, so this is
        ' called only from steps, while Contatti is open.
        Dim client = CType(GetType(Contatti).GetField("cl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.Contatti), SmtpClient)
        client.Host = "127.0.0.1"
        client.Port = porta
    End Sub

    <Fact>
    Public Sub ComunicazioniScriveAgliAutori()
        Esegui(Sub()
                   Dim peer As New PeerSmtp
                   Avvia()
                   Quando(Forms.Contatti, Sub()
                                              Server(peer.Porta)
                                              Forms.Contatti.txtOggetto.Text = "Suggerimento"
                                              Forms.Contatti.txtMess.Text = "Aggiungete le pizze"
                                              Forms.Contatti.btmInvia.PerformClick()
                                          End Sub)
                   Forms.Form1.ContattiToolStripMenuItem.PerformClick()
                   Attendi(Function() peer.Ricevuti.Count = 1)
                   Assert.Contains("To: contatti@mail.example", peer.Ricevuti(0))
                   Assert.Contains("Subject: Suggerimento", peer.Ricevuti(0))
                   Assert.Contains("Aggiungete le pizze", peer.Ricevuti(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' PortaLibera stops its listener before returning, so nothing answers on that port and the
    ''' second send fails. The first click fails earlier, because the message is empty.
    ''' </summary>
    <Fact>
    Public Sub ComunicazioniRifiutaCampiVuotiEDiceSeLInvioFallisce()
        Esegui(Sub()
                   Avvia()
                   Messaggi.Clear()
                   Quando(Forms.Contatti, Sub()
                                              Server(PortaLibera())
                                              Forms.Contatti.txtOggetto.Text = "Suggerimento"
                                              Forms.Contatti.txtMess.Text = ""
                                              Forms.Contatti.btmInvia.PerformClick()
                                          End Sub)
                   Rispondi()
                   Quando(Forms.Contatti, Sub()
                                              Forms.Contatti.txtMess.Text = "Aggiungete le pizze"
                                              Forms.Contatti.btmInvia.PerformClick()
                                          End Sub)
                   Rispondi()
                   Quando(Forms.Contatti, Sub() Forms.Contatti.btmChiudi.PerformClick())
                   Forms.Form1.ContattiToolStripMenuItem.PerformClick()
                   ' The order of Messaggi follows the order of the two Rispondi steps: the
                   ' empty-fields box comes first, then the send failure.
                   Assert.Equal(2, Messaggi.Count)
                   Assert.Equal("Il campo oggetto e il messaggio sono vuoti.", Messaggi(0))
                   Assert.StartsWith("Ci sono prolemi con l'invio", Messaggi(1))
               End Sub)
    End Sub

End Class
