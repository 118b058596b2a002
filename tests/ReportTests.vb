''' <summary>
''' Tests of the report, print and export paths, each run on the shared UI thread through Esegui.
''' DueProdotti builds two lists and opens Gennaio. Each test then queues steps for the dialogs that
''' a Form1 menu or toolbar click will open, and clicks. The steps run from the timer while those
''' dialogs are visible. After the click returns, the test checks the PDF text, the date column of
''' the Prodotti table, or the printed output.
''' </summary>
<Collection("Programma")>
Public Class ReportTests

    ''' <summary>
    ''' Two lists are built so that the report can be checked for showing only the open list:
    ''' Gennaio gets entries 2 and 4, and Dicembre gets entry 1.
    ''' </summary>
    Private Shared Sub DueProdotti()
        Avvia()
        OrdinazioniTests.NuovaLista("Dicembre")
        OrdinazioniTests.NuovaLista("Gennaio")
        OrdinazioniTests.Aggiungi(2, "Gennaio", 2)
        OrdinazioniTests.Aggiungi(4, "Gennaio", 1)
        OrdinazioniTests.Aggiungi(1, "Dicembre", 1)
        OrdinazioniTests.Apri("Gennaio")
    End Sub

    <Fact>
    Public Sub AnteprimaMostraNomeERicettaScelti()
        Esegui(Sub()
                   DueProdotti()
                   Dim testo As String = Nothing
                   ' The export and the PDF read run inside the step, while localreport is visible
                   ' with the options just set, and the step then closes it.
                   Quando(Forms.localreport, Sub()
                                                 With Forms.localreport
                                                     .chcNome.Checked = True
                                                     .chcData.Checked = True
                                                     .mese.Text = "marzo"
                                                     ' A relative name, so the file goes into the fresh
                                                     ' folder that Avvia made the current directory.
                                                     utente.esportaReport("anteprima.pdf")
                                                     testo = TestoPdf("anteprima.pdf")
                                                     .btmChiudi.PerformClick()
                                                 End With
                                             End Sub)
                   Forms.Form1.AnteprimaDiStampaToolStripMenuItem.PerformClick()
                   Assert.Contains("Nome:", testo)
                   Assert.Contains("Mario Rossi", testo)
                   Assert.Contains("Ricetta del mese di:", testo)
                   Assert.Contains("marzo", testo)
                   Assert.Contains("Pane in cassetta", testo)
                   Assert.DoesNotContain("Penne rigate", testo)
               End Sub)
    End Sub

    <Fact>
    Public Sub StampaDellaListaTimbraLaDataDeiSuoiProdotti()
        Esegui(Sub()
                   DueProdotti()
                   ' Fifty more rows fill a second page.
                   For i = 1 To 50
                       ' The last two arguments are False and 1 for each of these rows.
                       utente.aggiungiProdotto("Gennaio", {"X" & i, "Prodotto " & i, "100", "Varie", "Varie", "1,00"}, False, 1)
                   Next
                   Messaggi.Clear()
                   ' Counts the files already in the PDF folder under HOME, so the printed branch
                   ' can wait for a new one.
                   Dim cartella = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
                   Dim prima = If(Directory.Exists(cartella), Directory.GetFiles(cartella).Length, 0)
                   ' The result decides the branch below: with a valid printer, a new file is
                   ' awaited; without one, a message box and a metafile are expected.
                   Dim stampante = New Drawing.Printing.PrinterSettings().IsValid
                   Quando(Forms.Form8, Sub() Forms.Form8.btmStampa.PerformClick())
                   ' Queued after the Form8 step, so it answers the print dialog that btmStampa
                   ' opens.
                   PremiNelDialogo(Forms.Form1.Print, "accept_button")
                   If Not stampante Then Rispondi()
                   Forms.Form1.StampaToolStripButton.PerformClick()
                   Dim oggi = Date.UtcNow.ToLongDateString()
                   With celiachia.GetTables("Prodotti")
                       ' Rows 2 and 4, the indices passed to Aggiungi for Gennaio, are expected to
                       ' carry today's UTC long date. Row 1, added to Dicembre, must stay empty.
                       Assert.Equal(oggi, .Rows(2)(8))
                       Assert.Equal(oggi, .Rows(4)(8))
                       Assert.Equal("", .Rows(1)(8).ToString())
                   End With
                   If stampante Then
                       Attendi(Function() Directory.Exists(cartella) AndAlso Directory.GetFiles(cartella).Length > prima)
                   Else
                       Assert.Equal({"Can't find printer ""PDFCreator""."}, Messaggi)
                       ' Without a printer, the first page is expected in the temp folder as
                       ' Rossi1.emf, and a positive width shows the metafile loads.
                       Using pagina As New Drawing.Imaging.Metafile(Path.Combine(Path.GetTempPath(), "Rossi1.emf"))
                           Assert.True(pagina.Width > 0)
                       End Using
                   End If
               End Sub)
    End Sub

    <Fact>
    Public Sub EsportaScriveUnPdfConProdottiETotale()
        Esegui(Sub()
                   DueProdotti()
                   Dim pdf = Path.Combine(Environment.CurrentDirectory, "gennaio.pdf")
                   Quando(Forms.Form9, Sub() Forms.Form9.btmEsporta.PerformClick())
                   ' Before the save button is pressed, prima writes the full path into the
                   ' dialog's private file-name box, so the export lands at pdf.
                   PremiNelDialogo(Forms.Form1.SaveFile, "openSaveButton",
                                   Sub() CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.Form1.SaveFile), ComboBox).Text = pdf)
                   Forms.Form1.EsportaToolStripButton.PerformClick()
                   Dim testo = TestoPdf(pdf)
                   Assert.Contains("Fusilli", testo)
                   Assert.Contains("Pane in cassetta", testo)
                   ' A comma-decimal amount the PDF is expected to show for the open list.
                   Assert.Contains("7,40", testo)
                   Assert.DoesNotContain("Penne rigate", testo)
                   Assert.False(reportUtenteProdotti)
               End Sub)
    End Sub

End Class
