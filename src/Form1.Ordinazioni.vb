' Wires the main form's toolbar, context-menu, grid, list and browser events for orders to the
' shared `utente` store and to the other dialogs. The selected order lives in `listFile`, and its
' position is used to index `tot`, `utente.GetTables` and three menu drop-downs, so all of these
' must stay in the same order. Row clicks on `datacliente` record the row in the shared
' `indiceProdotto`, which the delete handler and `Form10` read later. `listProdotti` switches
' between the `data` and `datacliente` grids through the `prodotti` flag.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' `modifica` is cleared only after both saves return, so an exception from either save leaves
    ''' it set.
    ''' </summary>
    Private Sub SalvaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripButton.Click
        utente.salvaDataset()
        preferenzeProdotti.salvaGiudizi()
        modifica = False
    End Sub

    Private Sub EliminaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminaToolStripButton.Click
        ' `SelectedIndex` is -1 when no order is selected, so nothing is deleted.
        If listFile.SelectedIndex = -1 Then
            Exit Sub
        Else
            Dim indice As Int32
            utente.eliminaTabella(listFile.Text)
            ' `IndexOf` returns the first matching name; `NuovaOrdinazione` refuses duplicate
            ' names, so this is the selected entry's own position.
            indice = listFile.Items.IndexOf(listFile.Text)
            listFile.Items.RemoveAt(indice)
            listFile.ClearSelected()
            ' Removing at the same index relies on each of these drop-downs holding one item per
            ' order, in the same order as `listFile`.
            AggiungiToolStripMenuItem.DropDownItems.RemoveAt(indice)
            StampaToolStripMenuItem.DropDownItems.RemoveAt(indice)
            EsportaToolStripMenuItem.DropDownItems.RemoveAt(indice)
            listFile.ClearSelected()
            aggiornaTot(indice)
        End If
    End Sub

    Private Sub StampaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaToolStripButton.Click
        Dim indice As Int32 = listFile.SelectedIndex
        If indice = -1 Then
            Exit Sub
        End If
        ' The wait cursor stays on while the modal report dialog is open and is restored only
        ' after it closes.
        Cursor = Cursors.WaitCursor
        ' `creaReport` is given four empty strings here; the export handler passes the same empty
        ' array.
        Dim vuoto As String() = {"", "", "", ""}
        ' Form8 prints the list listFi and stamps its products.
        listFi = indice
        ' `tot` is indexed by the order's position in `listFile`, not by its name.
        utente.creaReport(listFile.Text, vuoto, tot(indice))
        Form8.ShowDialog()
        Cursor = Windows.Forms.Cursors.Default
    End Sub

    Private Sub InviaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InviaToolStripButton.Click
        ' Opened from the toolbar, the attachment box starts blank; the context-menu version
        ' prefills it with the selected order.
        Form7.listAllega.Text = ""
        Form7.ShowDialog()
    End Sub

    Private Sub AnteprimaDiStampaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnteprimaDiStampaToolStripButton.Click
        Cursor = Cursors.WaitCursor
        localreport.ShowDialog()
        Cursor = Cursors.Default
    End Sub

    Private Sub EsportaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsportaToolStripButton.Click
        Dim indice As Int32 = listFile.SelectedIndex
        If indice = -1 Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        Dim vuoto As String() = {"", "", "", ""}
        ' The table name is fetched by position, which assumes `utente`'s tables follow the order
        ' of `listFile`.
        utente.creaReport(utente.GetTables(indice).tableName, vuoto, tot(indice))
        ' The flag is set before `Form9` opens, so the dialog can read it while loading.
        reportUtenteProdotti = True
        Form9.ShowDialog()
        Cursor = Cursors.Default
    End Sub

    Private Sub OttieniInformazioniToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OttieniInformazioniToolStripButton.Click
        ' `indiceProdotto` is -1 after the product list selection changes or after a click outside
        ' any row.
        If indiceProdotto = -1 Then
            Return
        End If
        ' Both dialogs can open one after the other if `prodotti` is set and an order is also
        ' selected.
        If prodotti Then
            Form2.ShowDialog()
        End If

        If listFile.SelectedIndex <> -1 Then
            ripristina1.ShowDialog()
        End If
    End Sub

    Private Sub datacliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datacliente.LostFocus
        OttieniInformazioniToolStripButton.Enabled = False
    End Sub

    Private Sub datacliente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles datacliente.MouseClick
        ' `HitTest` gives `RowIndex` -1 over headers or empty space; that value is stored so later
        ' handlers see no selected product.
        Dim ht = datacliente.HitTest(e.X, e.Y)
        indiceProdotto = ht.RowIndex
        ' Clearing first means a click outside the rows leaves the grid with nothing selected.
        datacliente.ClearSelection()
        If indiceProdotto < 0 Then
            Return
        End If
        datacliente.Rows(indiceProdotto).Selected = True
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Show(datacliente, New Point(e.X, e.Y))
        End If
        ' These stay enabled until focus leaves the grid, which disables only the info button
        ' again.
        OttieniInformazioniToolStripMenuItem.Enabled = True
        GiudizioToolStripMenuItem.Enabled = True
        OttieniInformazioniToolStripButton.Enabled = True
    End Sub

    Private Sub OttieniInformazioniToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OttieniInformazioniToolStripMenuItem2.Click
        ripristina1.ShowDialog()
    End Sub

    Private Sub EliminaDallaListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminaDallaListaToolStripMenuItem.Click
        ' A first cell holding a single space marks rows identified by cells 1, 2, 3 and 5; other
        ' rows are identified by cell 0 alone. `Form10` uses the same test.
        If datacliente.Rows(indiceProdotto).Cells.Item(0).Value = " " Then
            With datacliente.Rows(indiceProdotto).Cells
                utente.eliminaProdotto(listFile.Text, {.Item(1).Value, .Item(2).Value, .Item(3).Value, .Item(5).Value})
            End With
        Else
            utente.eliminaProdotto(listFile.Text, datacliente.Rows(indiceProdotto).Cells(0).Value)
        End If
    End Sub

    Private Sub ModificaQuantitàDaAcquistareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaQuantitàDaAcquistareToolStripMenuItem.Click
        ' Any exception inside the block gets this message, including one raised while `Form10` is
        ' open, not only a missing row such as index -1.
        Try
            With Form10
                .Text = listFile.Text
                ' `&` turns the cell value into text; cell 1 supplies the product name shown in
                ' the question.
                .Label1.Text = "Quanti " & datacliente.Rows(indiceProdotto).Cells.Item(1).Value & " vuoi acquistare?"
                .ShowDialog()
            End With
        Catch
            MsgBox("Non hai selezionato nessun prodotto.", MsgBoxStyle.Information, "Info")
        End Try
    End Sub

    Private Sub AnteprimaDiStampaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnteprimaDiStampaToolStripMenuItem1.Click
        Cursor = Cursors.WaitCursor
        localreport.ShowDialog()
        Cursor = Cursors.Default
    End Sub

    Private Sub datacliente_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles datacliente.MouseDoubleClick
        ' Unlike the single click, this does not clear the selection or enable the toolbar info
        ' button.
        Dim ht = datacliente.HitTest(e.X, e.Y)
        indiceProdotto = ht.RowIndex
        If indiceProdotto < 0 Then
            Exit Sub
        End If
        ripristina1.ShowDialog()
        OttieniInformazioniToolStripMenuItem.Enabled = True
        GiudizioToolStripMenuItem.Enabled = True
    End Sub

    Private Sub InviaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InviaToolStripMenuItem1.Click
        Cursor = Cursors.WaitCursor
        ' The tooltip is hidden so it does not stay over the list while the dialog is open.
        ToolTip1.Hide(listFile)
        Form7.listAllega.Text = listFile.Text
        Form7.ShowDialog()
        Cursor = Windows.Forms.Cursors.Default
    End Sub


#Region "Tooltip caratteristiche prodotti"

#Region "Listbox Generi e Marche"
    Private Sub listGenere_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles listGenere.MouseHover
        ' Delays are in milliseconds: a tip stays up for 7 seconds and waits 1.5 seconds before
        ' reappearing. Because `ToolTip1` is shared, this applies to every control that uses it.
        ToolTip1.AutoPopDelay = 7000
        ToolTip1.ReshowDelay = 1500
    End Sub

    Private Sub listMarca_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles listMarca.MouseHover
        ToolTip1.AutoPopDelay = 7000
        ToolTip1.ReshowDelay = 1500
    End Sub

#End Region

#End Region

    Private Sub listProdotti_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listProdotti.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub listProdotti_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listProdotti.SelectedIndexChanged
        ' Only index 0 sets `prodotti`; selecting any other item keeps its current value.
        If listProdotti.SelectedIndex = 0 Then
            prodotti = True
        End If
        data.Visible = prodotti
        datacliente.Visible = Not prodotti
        clienteProdotti(prodotti)
        If prodotti Then
            listFile.ClearSelected()
            listWeb.ClearSelected()
        End If
        infodata.Text = "La lista dei prodotti mutuabili contiene " & data.Rows.Count & " prodotti."
        ' Resetting the product index makes the info button do nothing until a grid row is clicked
        ' again.
        indiceProdotto = -1
    End Sub

    Private Sub Web_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Web.DocumentTitleChanged
        ' The address box follows the page actually loaded, so it also overwrites the text typed
        ' on Enter.
        txtIndirizzo.Text = Web.Url.AbsoluteUri
    End Sub

    Private Sub listProdotti_MouseMove(ByVal sender As System.Object, ByVal e As Windows.Forms.MouseEventArgs) Handles listProdotti.MouseMove
        ' The hand cursor is shown only over item 0; `MouseLeave` restores the default.
        If listProdotti.IndexFromPoint(New Point(e.X, e.Y)) = 0 Then
            Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub txtTotspesa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotspesa.TextChanged
        ' `CDec` throws if the box holds text that is not a number. The colour turns red when the
        ' total exceeds `totSpesa`, for example 62 against a limit of 50.
        If CDec(txtTotspesa.Text) > totSpesa Then
            txtTotspesa.ForeColor = Color.Red
        Else
            txtTotspesa.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtIndirizzo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIndirizzo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Web.Navigate(txtIndirizzo.Text)
            If txtIndirizzo.Text.Contains("://") Then Exit Sub
            txtIndirizzo.Text = "http://" & txtIndirizzo.Text
        End If
    End Sub

#Region "Uso indiretto dell'oggetto vuoto"

    Private Sub btmNuovoProdotto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmNuovoProdotto.Click
        nuovoProdotto.ShowDialog()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
    End Sub

    Private Sub AggiungiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiungiToolStripMenuItem.Click
    End Sub

#End Region

End Class
