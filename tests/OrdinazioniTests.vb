''' <summary>
''' Order-list tests that create named lists through NuovaOrdinazione and add catalog rows to them
''' through the grid's context menu and Form5. They then check each list's rows and totals. Righe
''' reads a list's table straight from utente as name, quantity and total. The asserts show that tot
''' is indexed by list position, so tot(0) is the first list created, and it shifts when an earlier
''' list is deleted. Later tests cover Form2, nuovoProdotto, Form10, ripristina1, deleting lists,
''' and saving then restarting from the same folder.
''' </summary>
<Collection("Programma")>
Public Class OrdinazioniTests

    ''' <summary>
    ''' The name and OK are arranged before the menu click that opens the dialog. Lists appear in
    ''' listFile in the order they are created, as the asserts rely on.
    ''' </summary>
    Friend Shared Sub NuovaLista(ByVal nome As String)
        Quando(Forms.NuovaOrdinazione, Sub()
                                            Forms.NuovaOrdinazione.txtOrdinazione.Text = nome
                                            Forms.NuovaOrdinazione.btmOk.PerformClick()
                                        End Sub)
        Forms.Form1.NuovaOrdinazioneToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Grid row riga, context menu Aggiungi > lista, quanti in Form5.</summary>
    Friend Shared Sub Aggiungi(ByVal riga As Integer, ByVal lista As String, ByVal quanti As Integer)
        ClicCella(Forms.Form1.data, riga)
        Quando(Forms.Form5, Sub()
                                Forms.Form5.numero.Value = quanti
                                Forms.Form5.btmOk.PerformClick()
                            End Sub)
        ' The list's submenu entry is looked up by its text, and Form5 then supplies the quantity.
        Voce(Forms.Form1.AggiungiToolStripMenuItem, lista).PerformClick()
    End Sub

    Friend Shared Function Voce(ByVal menu As ToolStripMenuItem, ByVal testo As String) As ToolStripItem
        ' First throws if no dropdown item has that text, so a misspelt list name fails the test
        ' here.
        Return menu.DropDownItems.Cast(Of ToolStripItem).First(Function(v) v.Text = testo)
    End Function

    Friend Shared Sub Apri(ByVal lista As String)
        ' IndexOf gives -1 for an unknown name, which leaves no list selected.
        Forms.Form1.listFile.SelectedIndex = Forms.Form1.listFile.Items.IndexOf(lista)
    End Sub

    Private Shared Function Riga(ByVal prodotto As String) As Integer
        ' Matches the product name in column 1 of datacliente and returns that row's index. It
        ' throws when the product is not shown.
        Return Forms.Form1.datacliente.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = prodotto).Index
    End Function

    Private Shared Function Righe(ByVal lista As String) As String()
        ' Joins columns 1, 6 and 7 of the list's table: for example Spaghetti, 3 and 7,20 become
        ' Spaghetti 3 7,20.
        Return utente.GetTables(lista).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1) & " " & r(6) & " " & r(7))).ToArray()
    End Function

    <Fact>
    Public Sub NuovaOrdinazioneEntraNelleListeENeiMenu()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   NuovaLista("Gennaio")
                   With Forms.Form1
                       Assert.Equal({"Dicembre", "Gennaio"}, .listFile.Items.Cast(Of String))
                       For Each menu In {.AggiungiToolStripMenuItem, .StampaToolStripMenuItem, .EsportaToolStripMenuItem}
                           Assert.Equal({"Dicembre", "Gennaio"}, menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(v) v.Text))
                       Next
                   End With
                   ' This is a second attempt with an existing name. Rispondi handles the expected
                   ' warning, and the Annulla handler that follows closes the dialog, so listFile
                   ' still holds two lists.
                   Messaggi.Clear()
                   Quando(Forms.NuovaOrdinazione, Sub()
                                                       Forms.NuovaOrdinazione.txtOrdinazione.Text = "Dicembre"
                                                       Forms.NuovaOrdinazione.btmOk.PerformClick()
                                                   End Sub)
                   Rispondi()
                   Quando(Forms.NuovaOrdinazione, Sub() Forms.NuovaOrdinazione.btmAnnulla.PerformClick())
                   Forms.Form1.NuovaOrdinazioneToolStripMenuItem.PerformClick()
                   Assert.Equal({"Il nome è già stato scelto per un'altra ordinazione."}, Messaggi)
                   Assert.Equal(2, Forms.Form1.listFile.Items.Count)
                   Quando(Forms.NuovaOrdinazione, Sub()
                                                       Forms.NuovaOrdinazione.txtOrdinazione.Text = "Febbraio"
                                                       Forms.NuovaOrdinazione.btmOk.PerformClick()
                                                   End Sub)
                   Quando(Forms.NuovaOrdinazione, Sub() Forms.NuovaOrdinazione.btmAnnulla.PerformClick())
                   ' The toolbar button gets the Febbraio handler and the menu click after it gets
                   ' the Annulla one, so exactly one list is added.
                   Forms.Form1.NuovoToolStripButton.PerformClick()
                   Forms.Form1.NuovaOrdinazioneToolStripMenuItem.PerformClick()
                   Assert.Equal({"Dicembre", "Gennaio", "Febbraio"}, Forms.Form1.listFile.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub AggiungereLoStessoProdottoNeSommaLaQuantità()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   NuovaLista("Gennaio")
                   ' Two additions of row 0 (Spaghetti at 2,40) merge into one row of 3 costing
                   ' 7,20. Row 4 (Pane in cassetta at 3,20) then brings Gennaio, the second list,
                   ' to 10,40 in tot(1).
                   Aggiungi(0, "Gennaio", 2)
                   Aggiungi(0, "Gennaio", 1)
                   Aggiungi(4, "Gennaio", 1)
                   Assert.Equal({"Spaghetti 3 7,20", "Pane in cassetta 1 3,20"}, Righe("Gennaio"))
                   Assert.Equal(10.4D, tot(1))
                   Assert.Equal(0D, tot(0))
                   Assert.Equal("10,40", Forms.Form1.txtTotspesa.Text)
                   Assert.Equal("Nell'ordinazione Gennaio", Forms.Form1.lblinfospesa.Text)
                   ' A thirteenth catalog row added after start-up is reachable as grid row 12 and
                   ' gets its own line in the list.
                   celiachia.GetTables("Prodotti").Rows.Add("13", "P100", "Pici", "500", "Pastarella", "Pasta", "4,10")
                   Aggiungi(12, "Gennaio", 1)
                   Assert.Equal({"Spaghetti 3 7,20", "Pane in cassetta 1 3,20", "Pici 1 4,10"}, Righe("Gennaio"))
                   Messaggi.Clear()
                   Rispondi()
                   ' Dicembre holds nothing, so undoing P1001 there reports that the product was
                   ' not added.
                   utente.annullaAggiunta("Dicembre", "P1001")
                   Assert.Equal({"Il prodotto non è stato aggiunto alla lista."}, Messaggi)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2AggiungeAnnullaEScorreIProdotti()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   NuovaLista("Gennaio")
                   ' Row 1 (Penne rigate) loses its genre, so Form2 has to work with a null
                   ' Genere.
                   celiachia.GetTables("Prodotti").Rows(1)("Genere") = DBNull.Value
                   Aggiungi(1, "Dicembre", 1)
                   Dim visti As New List(Of String)
                   Quando(Forms.Form2, Sub()
                                           With Forms.Form2
                                               .cmbList.Text = "Dicembre"
                                               .numQuantità.Value = 2
                                               ' Adding 2 more to Dicembre gives Penne rigate 3
                                               ' 6,90.
                                               Premi(.Button1)
                                               visti.Add(Righe("Dicembre")(0))
                                               .cmbList.Text = "Gennaio"
                                               ' Annulla undoes that addition on Dicembre even
                                               ' though the combo now reads Gennaio, bringing the
                                               ' row back to 1 2,30. Gennaio stays empty.
                                               Premi(.btmAnn)
                                               visti.Add(Righe("Dicembre")(0))
                                               ' Next moves to row 2 (Fusilli) and two Previous
                                               ' steps reach row 0 (Spaghetti); the form title
                                               ' names the current product.
                                               .btmSucc.PerformClick()
                                               visti.Add(.Text)
                                               .btmPre.PerformClick()
                                               .btmPre.PerformClick()
                                               visti.Add(.Text)
                                               .btmOk.PerformClick()
                                           End With
                                       End Sub)
                   ' Double-clicking grid row 1 opens Form2, which runs the handler above.
                   ClicCella(Forms.Form1.data, 1, doppio:=True)
                   ' visti holds the Dicembre row after the addition and after Annulla, then the
                   ' titles after Next and after two Previous steps.
                   Assert.Equal({"Penne rigate 3 6,90", "Penne rigate 1 2,30", "Fusilli", "Spaghetti"}, visti)
                   Assert.Equal(2.3D, tot(0))
                   Assert.Empty(Righe("Gennaio"))
               End Sub)
    End Sub

    <Fact>
    Public Sub NuovoProdottoEntraNellaListaConCodiceVuoto()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   NuovaLista("Gennaio")
                   ' Adds Pizza surgelata at 4,50 to Gennaio through nuovoProdotto. Calling it
                   ' twice checks that a product with no catalog code still merges.
                   Dim pizza = Sub(quanti As Integer)
                                   Quando(Forms.nuovoProdotto, Sub()
                                                                   With Forms.nuovoProdotto
                                                                       .cmbList.Text = "Gennaio"
                                                                       .txtNome.Text = "Pizza surgelata"
                                                                       .txtPeso.Text = "350"
                                                                       .txtMarca.Text = "Forno Libero"
                                                                       .txtGenere.Text = "Pizze"
                                                                       .txtPrezzo.Text = "4,50"
                                                                       .numero.Value = quanti
                                                                       .btmOk.PerformClick()
                                                                   End With
                                                               End Sub)
                                   Clic(Forms.Form1.btmNuovoProdotto)
                               End Sub
                   pizza(2)
                   ' A new product's code column holds a single space.
                   Assert.Equal(" ", utente.GetTables("Gennaio").Rows(0).Item(0))
                   Assert.Equal({"Pizza surgelata 2 9,00"}, Righe("Gennaio"))
                   Assert.Equal(9D, tot(1))
                   Assert.Equal("9,00", Forms.Form1.txtTotspesa.Text)
                   pizza(1)
                   ' One more on top of two merges into 3 × 4,50 = 13,50 rather than a second row.
                   Assert.Equal({"Pizza surgelata 3 13,50"}, Righe("Gennaio"))
                   Assert.Equal(13.5D, tot(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub NuovoProdottoRifiutaCampiVuotiEPrezziNonNumerici()
        Esegui(Sub()
                   Avvia()
                   Messaggi.Clear()
                   Rispondi()
                   ' With no list yet, this click only raises the Crea prima message.
                   Clic(Forms.Form1.btmNuovoProdotto)
                   NuovaLista("Dicembre")
                   ' The price is left empty, so OK gives the empty-field message. The next
                   ' handler sets a non-numeric price, and the last one cancels.
                   Quando(Forms.nuovoProdotto, Sub()
                                                   With Forms.nuovoProdotto
                                                       .txtNome.Text = "Pizza"
                                                       .txtPeso.Text = "350"
                                                       .txtMarca.Text = "Forno Libero"
                                                       .txtGenere.Text = "Pizze"
                                                       .btmOk.PerformClick()
                                                   End With
                                               End Sub)
                   Rispondi()
                   Quando(Forms.nuovoProdotto, Sub()
                                                   Forms.nuovoProdotto.txtPrezzo.Text = "tre euro"
                                                   Forms.nuovoProdotto.btmOk.PerformClick()
                                               End Sub)
                   Rispondi()
                   Quando(Forms.nuovoProdotto, Sub() Forms.nuovoProdotto.btmAnnulla.PerformClick())
                   Clic(Forms.Form1.btmNuovoProdotto)
                   ' Together with the earlier click, three messages are expected, in this order.
                   Assert.Equal(3, Messaggi.Count)
                   Assert.StartsWith("Crea prima una nuova ordinazione", Messaggi(0))
                   Assert.Equal("Bisogna compilare tutti i campi.", Messaggi(1))
                   Assert.StartsWith("Il prezzo deve essere un numero", Messaggi(2))
                   ' None of the rejected attempts left a row in Dicembre.
                   Assert.Empty(Righe("Dicembre"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LaListaApertaMostraRigheETotaleEAvvisaSopraIlTetto()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   ' 30 units of row 10 at 4,80 make 144,00, which is above the 140 ceiling set
                   ' for the start-up user.
                   Aggiungi(10, "Dicembre", 30)
                   Apri("Dicembre")
                   With Forms.Form1
                       Assert.True(.datacliente.Visible)
                       Assert.Equal(1, .datacliente.Rows.Count)
                       Assert.Equal("144,00", .lblTot.Text)
                       Assert.Equal(Color.Red, .lblTot.ForeColor)
                       Assert.True(.Timer.Enabled)
                       Assert.Equal("Hai superato l'importo mutuabile che per te è fissato in 140 euro", .lblSpesa.Text)
                       ClicCella(.datacliente, 0)
                       Quando(Forms.Form10, Sub()
                                                Forms.Form10.numero.Value = 20
                                                Forms.Form10.btmOk.PerformClick()
                                            End Sub)
                       ' Form10 lowers the quantity to 20, giving 96,00. The total turns black,
                       ' the timer stops and the warning clears.
                       .ModificaQuantitàDaAcquistareToolStripMenuItem.PerformClick()
                       Assert.Equal("96,00", .lblTot.Text)
                       Assert.Equal(Color.Black, .lblTot.ForeColor)
                       Assert.False(.Timer.Enabled)
                       Assert.Equal("", .lblSpesa.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Ripristina1CambiaQuantitàPrezzoEdElimina()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   ' Dicembre starts with Spaghetti 1 × 2,40 and Pane in cassetta 2 × 3,20.
                   Aggiungi(0, "Dicembre", 1)
                   Aggiungi(4, "Dicembre", 2)
                   Apri("Dicembre")
                   ClicCella(Forms.Form1.datacliente, Riga("Spaghetti"))
                   Messaggi.Clear()
                   ' Sets the quantity to 4, then makes two price edits. The asserts below expect
                   ' one comma-separator message and a final price of 3, so the row total is 12
                   ' and the list total is 12 + 6,40 = 18,40.
                   Quando(Forms.ripristina1, Sub()
                                                 With Forms.ripristina1
                                                     .numQuantità.Value = 4
                                                     Premi(.Button1)
                                                     .txtNuovoPrezzo.Text = "tre"
                                                     Premi(.btmModificaPrezzo)
                                                     .txtNuovoPrezzo.Text = "3.00"
                                                     Premi(.btmModificaPrezzo)
                                                     .btmAnnulla.PerformClick()
                                                 End With
                                             End Sub)
                   Rispondi()
                   ' This menu item opens ripristina1 for the selected row, running the handler
                   ' queued above.
                   Forms.Form1.OttieniInformazioniToolStripMenuItem2.PerformClick()
                   Assert.Equal({"Il saparatore tra le cifre intere e decimali deve essere la virgola."}, Messaggi)
                   Assert.Equal(12D, CDec(utente.GetTables("Dicembre").Rows(0)("Totale")))
                   Assert.Equal(3D, CDec(utente.GetTables("Dicembre").Rows(0)("Prezzo")))
                   Assert.Equal(18.4D, tot(0))
                   Assert.Equal("18,40", Forms.Form1.lblTot.Text)
                   ClicCella(Forms.Form1.datacliente, Riga("Spaghetti"))
                   ' btmAnn removes the selected product, leaving only the bread.
                   Quando(Forms.ripristina1, Sub() Premi(Forms.ripristina1.btmAnn))
                   Forms.Form1.OttieniInformazioniToolStripMenuItem2.PerformClick()
                   Assert.Equal({"Pane in cassetta 2 6,40"}, Righe("Dicembre"))
                   ClicCella(Forms.Form1.datacliente, 0)
                   Forms.Form1.EliminaDallaListaToolStripMenuItem.PerformClick()
                   Assert.Empty(Righe("Dicembre"))
                   Assert.Equal(0D, tot(0))
                   Assert.Equal("0,00", Forms.Form1.lblTot.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form10ERipristina1TrovanoIlProdottoNuovoPerNome()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   Aggiungi(0, "Dicembre", 1)
                   ' Adds Pizza with a blank code straight to Dicembre, so Form10 and ripristina1
                   ' have to find it by name.
                   utente.aggiungiProdotto("Dicembre", {" ", "Pizza", "350", "Forno Libero", "Pizze", "4,50"}, True, 1)
                   Apri("Dicembre")
                   ClicCella(Forms.Form1.datacliente, Riga("Pizza"))
                   Quando(Forms.Form10, Sub()
                                            Forms.Form10.numero.Value = 3
                                            Forms.Form10.btmOk.PerformClick()
                                        End Sub)
                   Forms.Form1.ModificaQuantitàDaAcquistareToolStripMenuItem.PerformClick()
                   Assert.Contains("Pizza 3 13,50", Righe("Dicembre"))
                   ' 2,40 for Spaghetti plus 3 × 4,50 for Pizza gives 15,90.
                   Assert.Equal(15.9D, tot(0))
                   ClicCella(Forms.Form1.datacliente, Riga("Pizza"))
                   Dim salvata As String = Nothing
                   Quando(Forms.ripristina1, Sub()
                                                 With Forms.ripristina1
                                                     ' Previous moves from Pizza to Spaghetti. Its
                                                     ' quantity becomes 2 (4,80), which is captured
                                                     ' before btmAnn removes Spaghetti.
                                                     .btmPre.PerformClick()
                                                     .numQuantità.Value = 2
                                                     Premi(.Button1)
                                                     salvata = String.Join(", ", Righe("Dicembre"))
                                                     Premi(.btmAnn)
                                                 End With
                                             End Sub)
                   Forms.Form1.OttieniInformazioniToolStripMenuItem2.PerformClick()
                   Assert.Equal("Spaghetti 2 4,80, Pizza 3 13,50", salvata)
                   Assert.Equal({"Pizza 3 13,50"}, Righe("Dicembre"))
                   Assert.Equal(13.5D, tot(0))
                   ClicCella(Forms.Form1.datacliente, Riga("Pizza"))
                   Quando(Forms.ripristina1, Sub() Premi(Forms.ripristina1.btmAnn))
                   Forms.Form1.OttieniInformazioniToolStripMenuItem2.PerformClick()
                   ' Removing Pizza empties the list, and its total drops to 0.
                   Assert.Empty(Righe("Dicembre"))
                   Assert.Equal(0D, tot(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub EliminareUnaListaLasciaAlleAltreIlLoroTotale()
        Esegui(Sub()
                   Avvia()
                   NuovaLista("Dicembre")
                   NuovaLista("Gennaio")
                   NuovaLista("Febbraio")
                   Aggiungi(0, "Dicembre", 1)
                   Aggiungi(1, "Gennaio", 1)
                   Aggiungi(2, "Febbraio", 1)
                   Apri("Dicembre")
                   ' The first list is removed through the menu and the third through the toolbar
                   ' button.
                   Forms.Form1.EliminaToolStripMenuItem.PerformClick()
                   Apri("Febbraio")
                   Forms.Form1.EliminaToolStripButton.PerformClick()
                   With Forms.Form1
                       Assert.Equal({"Gennaio"}, .listFile.Items.Cast(Of String))
                       For Each menu In {.AggiungiToolStripMenuItem, .StampaToolStripMenuItem, .EsportaToolStripMenuItem}
                           Assert.Equal({"Gennaio"}, menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(v) v.Text))
                       Next
                   End With
                   ' Deleted lists also leave utente's data set, which keeps a single table.
                   Assert.Equal(1, utente.GetDataSet().Tables.Count)
                   ' Gennaio's Penne rigate total now sits in tot(0), having moved up from index
                   ' 1.
                   Assert.Equal(2.3D, tot(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub SalvareERiavviareRitrovaListeETotali()
        Esegui(Sub()
                   Avvia()
                   Dim cartella = Environment.CurrentDirectory
                   NuovaLista("Dicembre")
                   NuovaLista("Gennaio")
                   Aggiungi(0, "Dicembre", 3)
                   Aggiungi(4, "Gennaio", 1)
                   Aggiungi(5, "Gennaio", 2)
                   Forms.Form1.SalvaToolStripMenuItem.PerformClick()
                   ' The saved file writes totals with a dot, unlike the comma shown in the grid.
                   Assert.Contains("<Totale>7.20</Totale>", File.ReadAllText(salva & "\Celiachia.xml"))
                   ' Restarting with the same folder reloads the lists. Dicembre is 3 × 2,40 =
                   ' 7,20, and Gennaio is 3,20 plus 2 of row 5, giving 9.
                   Avvia(cartella:=cartella)
                   Assert.Equal({"Dicembre", "Gennaio"}, Forms.Form1.listFile.Items.Cast(Of String))
                   Assert.Equal({7.2D, 9D}, tot)
                   Apri("Gennaio")
                   ' Parsing the label back compares the value, not its formatting.
                   Assert.Equal("9", CDec(Forms.Form1.lblTot.Text).ToString())
                   Aggiungi(4, "Gennaio", 1)
                   ' One more bread adds 3,20 to Gennaio only.
                   Assert.Equal({7.2D, 12.2D}, tot)
               End Sub)
    End Sub

    <Fact>
    Public Sub IlGiudizioRestaDopoIlRiavvioELaDataSiCancella()
        Esegui(Sub()
                   Avvia()
                   Dim cartella = Environment.CurrentDirectory
                   NuovaLista("Dicembre")
                   Aggiungi(2, "Dicembre", 1)
                   ClicCella(Forms.Form1.data, 2)
                   ' Rates row 2 as Ottimo through the Giudizio submenu.
                   Voce(Forms.Form1.GiudizioToolStripMenuItem1, "Ottimo").PerformClick()
                   Assert.Equal("Ottimo", Forms.Form1.data.Rows(2).Cells(7).Value)
                   ' Calling aggiornaContatore on the list that holds row 2's product stamps
                   ' column 8 with today's UTC long date.
                   aggiornaContatore("Dicembre")
                   Assert.Equal(Date.UtcNow.ToLongDateString(), Forms.Form1.data.Rows(2).Cells(8).Value)
                   Forms.Form1.SalvaToolStripMenuItem.PerformClick()
                   Assert.Contains("Ottimo", File.ReadAllText(salva & "\Giudizi.xml"))
                   Avvia(cartella:=cartella)
                   Assert.Equal("Ottimo", Forms.Form1.data.Rows(2).Cells(7).Value)
                   ' After the restart, the date is compared as the same long date string the grid
                   ' stores.
                   Assert.Equal(Date.UtcNow.ToLongDateString(), Forms.Form1.data.Rows(2).Cells(8).Value)
                   ClicCella(Forms.Form1.data, 2)
                   ' Azzera clears only the date. The stored Giudizi row keeps its rating and gets
                   ' an empty Ultimo_Acquisto.
                   Forms.Form1.AzzeraToolStripMenuItem1.PerformClick()
                   Assert.Equal("", Forms.Form1.data.Rows(2).Cells(8).Value)
                   Assert.Equal("Ottimo", preferenzeProdotti.GetTables("Giudizi").Rows(0)("Giudizio"))
                   Assert.Equal("", preferenzeProdotti.GetTables("Giudizi").Rows(0)("Ultimo_Acquisto"))
               End Sub)
    End Sub

End Class
