''' <summary>
''' Catalog tests that read product names from column 2 of Form1's grid after each action. They
''' check the twelve-row catalog loaded at start and the genre and brand lists filtering each other
''' in either order. They also cover names with apostrophes, the search box, and the switch between
''' the web view and the grid. Scegli selects a list entry by its exact text and then clicks the
''' list, so every filter step follows the same path as a user's pick.
''' </summary>
<Collection("Programma")>
Public Class CatalogoTests

    ''' <summary>
    ''' Returns the name column of the grid rows in display order, so the asserts check both which
    ''' products are shown and their order.
    ''' </summary>
    Private Function Prodotti() As String()
        Return Forms.Form1.data.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray()
    End Function

    Private Sub Scegli(ByVal lista As ListBox, ByVal voce As String)
        ' FindStringExact returns -1 when no entry matches, which clears the selection instead of
        ' failing.
        lista.SelectedIndex = lista.FindStringExact(voce)
        Clic(lista)
    End Sub

    <Fact>
    Public Sub IlCatalogoArrivaDalServer()
        Esegui(Sub()
                   Avvia()
                   Assert.Equal(12, Forms.Form1.data.Rows.Count)
                   With Forms.Form1.data.Rows(0)
                       Assert.Equal("Spaghetti", .Cells(2).Value)
                       ' The price comes back as text with a comma as decimal separator, not as a
                       ' number.
                       Assert.Equal("2,40", .Cells(6).Value)
                   End With
                   ' Column 1 is loaded but kept hidden in the grid.
                   Assert.False(Forms.Form1.data.Columns(1).Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenereEPoiMarcaFiltranoIProdotti()
        Esegui(Sub()
                   Avvia()
                   Scegli(Forms.Form1.listGenere, "Pasta")
                   Assert.Equal({"Spaghetti", "Penne rigate", "Fusilli", "Lasagne"}, Prodotti())
                   ' Choosing a genre narrows the brand list to four entries.
                   Assert.Equal(4, Forms.Form1.listMarca.Items.Count)
                   Scegli(Forms.Form1.listMarca, "Pastarella")
                   Assert.Equal({"Spaghetti", "Penne rigate"}, Prodotti())
                   ' Both lists must be reset to (..Tutti..) before all twelve products return.
                   Scegli(Forms.Form1.listGenere, "(..Tutti..)")
                   Scegli(Forms.Form1.listMarca, "(..Tutti..)")
                   Assert.Equal(12, Prodotti().Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub MarcaEPoiGenereFiltranoIProdotti()
        Esegui(Sub()
                   Avvia()
                   Scegli(Forms.Form1.listMarca, "Ripa")
                   Assert.Equal({"Fusilli", "Grissini", "Biscotti secchi"}, Prodotti())
                   ' Choosing a brand first likewise narrows the genre list to four entries.
                   Assert.Equal(4, Forms.Form1.listGenere.Items.Count)
                   Scegli(Forms.Form1.listGenere, "Pane")
                   Assert.Equal({"Grissini"}, Prodotti())
                   Scegli(Forms.Form1.listMarca, "(..Tutti..)")
                   ' With the brand reset, the genre Pane still applies, leaving the three bread
                   ' products.
                   Assert.Equal({"Pane in cassetta", "Panini al latte", "Grissini"}, Prodotti())
                   Scegli(Forms.Form1.listGenere, "(..Tutti..)")
                   Assert.Equal(12, Prodotti().Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenereEMarcaConLApostrofoFiltranoIProdotti()
        Esegui(Sub()
                   Avvia()
                   With celiachia.GetDataSet()
                       ' Adds a product whose brand and genre contain an apostrophe. It also adds
                       ' the Genere_Marca rows that pair them with each other and with
                       ' (..Tutti..). Every filter order below must still find only Pici.
                       .Tables("Prodotti").Rows.Add("13", "P1013", "Pici", "500", "L'Aia", "Pasta all'uovo", "4,10")
                       .Tables("Genere_Marca").Rows.Add("Pasta all'uovo", "(..Tutti..)")
                       .Tables("Genere_Marca").Rows.Add("(..Tutti..)", "L'Aia")
                       .Tables("Genere_Marca").Rows.Add("Pasta all'uovo", "L'Aia")
                   End With
                   Scegli(Forms.Form1.listGenere, "Pasta all'uovo")
                   Assert.Equal({"Pici"}, Prodotti())
                   Scegli(Forms.Form1.listMarca, "L'Aia")
                   Assert.Equal({"Pici"}, Prodotti())
                   Scegli(Forms.Form1.listGenere, "(..Tutti..)")
                   Assert.Equal({"Pici"}, Prodotti())
                   Scegli(Forms.Form1.listMarca, "(..Tutti..)")
                   ' Resetting the brand and then choosing brand before genre checks the reverse
                   ' order with the same values.
                   Scegli(Forms.Form1.listMarca, "L'Aia")
                   Scegli(Forms.Form1.listGenere, "Pasta all'uovo")
                   Assert.Equal({"Pici"}, Prodotti())
                   Scegli(Forms.Form1.listMarca, "(..Tutti..)")
                   Assert.Equal({"Pici"}, Prodotti())
               End Sub)
    End Sub

    <Fact>
    Public Sub CercaTrovaNomeGenereEInizioDellaMarca()
        Esegui(Sub()
                   Avvia()
                   Forms.Form1.txtCerca.Text = "pan"
                   ' pan matches names (Pane in cassetta, Panini al latte, Farina per pane) and
                   ' the genre Pane (Grissini).
                   Assert.Equal({"Pane in cassetta", "Panini al latte", "Grissini", "Farina per pane"}, Prodotti())
                   Forms.Form1.txtCerca.Text = "rip"
                   ' rip matches the start of the brand Ripa.
                   Assert.Equal({"Fusilli", "Grissini", "Biscotti secchi"}, Prodotti())
                   Forms.Form1.txtCerca.Text = "ipa"
                   ' ipa lies inside Ripa but not at its start, and it matches no name or genre,
                   ' so the grid is empty.
                   Assert.Empty(Prodotti())
               End Sub)
    End Sub

    <Fact>
    Public Sub ContattiWebPassanoAlBrowserEPoiAlCatalogo()
        Esegui(Sub()
                   Avvia()
                   With Forms.Form1
                       .listWeb.SelectedIndex = 0
                       Assert.True(.Web.Visible)
                       Assert.True(.ToolStrip1.Visible)
                       Assert.False(.data.Visible)
                       .txtIndirizzo.Text = "www.celiachia.it"
                       .go.PerformClick()
                       Assert.Equal("http://www.celiachia.it", .txtIndirizzo.Text)
                       .IndietroToolStripButton.PerformClick()
                       .HomeToolStripButton.PerformClick()
                       ' Setting -1 first makes the move to 0 a real change, so
                       ' SelectedIndexChanged fires even if item 0 was already selected.
                       .listProdotti.SelectedIndex = -1
                       .listProdotti.SelectedIndex = 0
                       Assert.True(.data.Visible)
                       Assert.False(.Web.Visible)
                       Assert.False(.ToolStrip1.Visible)
                   End With
               End Sub)
    End Sub

End Class
