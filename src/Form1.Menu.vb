' Runs the main window: it connects through MainForm, binds the product grid, the genre and brand
' lists and the order-list grid to the celiachia and utente datasets, and copies saved judgments
' into the product grid. The genre list, the brand list and the search box all filter the shared
' product BindingSource, and the field flat records which list narrowed the other. Order lists in
' listFile are matched by position with utente's tables, the tot totals and the Aggiungi, Stampa
' and Esporta drop-downs, so these collections must stay in the same order. Edits set modifica,
' which closing and Esci check before offering salvaDataset and salvaGiudizi. The right panel
' switches between the order grid and the embedded browser.
Imports System
Imports System.IO
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Proprier del form"

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MainForm is created and connected here, before inizializzaDesktop, which calls its
        ' adattaGriglia.
        mainform = New MainForm
        mainform.connetti()


        inizializzaDesktop()

        ' The session starts with no unsaved changes, so closing the window right away exits
        ' without asking.
        modifica = False

        data.ClearSelection()

    End Sub
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' End stops the whole application at once, so no other form gets a chance to save.
        If modifica = False Then End

        Dim risp As Integer
        ' The prompt offers only Yes and No, so closing cannot be cancelled here; No exits without
        ' saving.
        risp = MsgBox("Vuoi salvare le modifiche prima di uscire?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Salvare")

        If risp = vbYes Then
            utente.salvaDataset()
            preferenzeProdotti.salvaGiudizi()
        End If

        End

    End Sub

    Private Sub inizializzaDesktop()
        ' The genre and brand lists each get their own BindingSource over Genere_Marca, so each
        ' can hold its own filter and position.
        sourceData = New BindingSource(celiachia.GetDataSet(), "Prodotti")
        sourceGenere = New BindingSource(celiachia.GetDataSet(), "Genere_Marca")
        sourceMarca = New BindingSource(celiachia.GetDataSet(), "Genere_Marca")
        ' The empty DataMember shows no table; listFile_SelectedIndexChanged later points it at
        ' the chosen order list.
        sourceUtente = New BindingSource(utente.GetDataSet(), "")

        listGenere.DataSource = sourceGenere
        listMarca.DataSource = sourceMarca

        data.DataSource = sourceData
        datacliente.DataSource = sourceUtente

        listGenere.DisplayMember = "Genere"
        ' visualizzaGenere keeps the Genere_Marca rows whose Marca equals the argument, so with
        ' "(..Tutti..)" the genre list shows the rows paired with that entry; the brand call below
        ' works the same way on Genere.
        Call visualizzaGenere("(..Tutti..)")
        listMarca.DisplayMember = "Marca"
        Call visualizzaMarca("(..Tutti..)")

        listProdotti.SelectedIndex = 0

        mainform.adattaGriglia()
        lblBenvenuto.Text = "Ciao, " & setting.nome

        Dim i, j As Integer
        With data
            ' The grid must already be bound, or it has no rows. Each product key in column 1 is
            ' looked up in Giudizi; on a match, items 1 and 3 of that row go into cells 7 and 8,
            ' and when no match is found (-1) the row is left as it is.
            For i = 0 To .Rows.Count - 1
                j = preferenzeProdotti.trovaProdotto("Giudizi", .Rows(i).Cells(1).Value)
                If j <> -1 Then
                    .Rows(i).Cells(7).Value = preferenzeProdotti.GetTables("Giudizi").Rows(j).Item(1)
                    .Rows(i).Cells(8).Value = preferenzeProdotti.GetTables("Giudizi").Rows(j).Item(3)
                End If
            Next
        End With

        infodata.TextAlign = ContentAlignment.MiddleRight

        ' The mail setting is read once here; the per-list send item also needs a selected list.
        posta = setting.posta

        InviaToolStripButton.Enabled = posta

        InviaToolStripMenuItem.Enabled = posta

    End Sub

#End Region

#Region "Barra di Ricerca Listbox dei generi e marche"

    Private Sub visualizzaGenere(ByVal str As String)
        ' The genre chosen before stays chosen in the filtered list, as the click handlers read it.
        Dim scelto As String = listGenere.Text
        ' Doubling each quote keeps the filter literal valid, e.g. "L'Ape" becomes 'L''Ape' inside
        ' the expression.
        str = str.Replace("'", "''")
        sourceGenere.Filter = "Marca = '" & str & "'"
        sourceGenere.Sort = "Genere"
        ' FindStringExact returns -1 when the earlier genre is no longer in the filtered list, and
        ' that clears the selection.
        listGenere.SelectedIndex = listGenere.FindStringExact(scelto)
    End Sub

    Private Sub visualizzaMarca(ByVal str As String)
        ' Same as visualizzaGenere with the roles swapped: the saved brand is reselected if it is
        ' still listed after filtering on Genere.
        Dim scelto As String = listMarca.Text
        str = str.Replace("'", "''")
        sourceMarca.Filter = "Genere = '" & str & "'"
        sourceMarca.Sort = "Marca"
        listMarca.SelectedIndex = listMarca.FindStringExact(scelto)
    End Sub

    ''' <summary>
    ''' flat tells which list narrowed the other: 0 for neither, 1 when a genre was picked first, -1
    ''' when a brand was picked first.
    ''' </summary>
    Private Sub listGenere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listGenere.Click
        If listGenere.Text = "(..Tutti..)" Then
            ' Passing "(..Tutti..)" brings back the full brand list, and the brand already chosen
            ' stays selected if it is still there.
            Call visualizzaMarca(listGenere.Text)
            If listMarca.Text = "(..Tutti..)" Then
                sourceData.RemoveFilter()
                flat = 0
            Else
                ' The genre is reset but a brand is still chosen, so products are filtered on that
                ' brand alone and flat keeps its value.
                sourceData.Filter = "Marca = '" & listMarca.Text.Replace("'", "''") & "'"
            End If
            Exit Sub
        End If
        ' Example: after a brand click flat is -1 and the genre list holds only that brand's
        ' genres, so clicking a genre filters on both. With flat 0 or 1 the genre leads: the brand
        ' list is narrowed to it and products are filtered on the genre only.
        Select Case flat
            Case 0, 1
                flat = 1
                Call visualizzaMarca(listGenere.Text)
                sourceData.Filter = "Genere = '" & listGenere.Text.Replace("'", "''") & "'"
            Case Else
                sourceData.Filter = "Genere = '" & listGenere.Text.Replace("'", "''") & "' and Marca = '" & listMarca.Text.Replace("'", "''") & "'"
        End Select
        ' The filter change would otherwise leave a highlighted row that the user did not click.
        data.ClearSelection()
    End Sub

    Private Sub listMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listMarca.Click
        ' Mirror of listGenere_Click: here a brand picked first sets flat to -1 and narrows the
        ' genre list.
        If listMarca.Text = "(..Tutti..)" Then
            Call visualizzaGenere(listMarca.Text)
            If listGenere.Text = "(..Tutti..)" Then
                sourceData.RemoveFilter()
                flat = 0
            Else
                sourceData.Filter = "Genere = '" & listGenere.Text.Replace("'", "''") & "'"
            End If
            Exit Sub
        End If
        Select Case flat
            Case -1, 0
                flat = -1
                Call visualizzaGenere(listMarca.Text)
                sourceData.Filter = "Marca = '" & listMarca.Text.Replace("'", "''") & "'"
            Case Else
                sourceData.Filter = "Genere = '" & listGenere.Text.Replace("'", "''") & "' and Marca = '" & listMarca.Text.Replace("'", "''") & "'"
        End Select
        data.ClearSelection()
    End Sub

#End Region

#Region "Barra di Ricerca DataGrid Prodotti"


    ' Utilizza il ToolTip per mostrare il testo 
    Private Sub txtCerca_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCerca.MouseHover
        ' The delays are set on the shared ToolTip1, so they also apply to the listFile and
        ' listWeb tips.
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.ReshowDelay = 1500
    End Sub

    ' Cambiamenti nella barra di ricerca 
    Private Sub txtCerca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCerca.TextChanged
        Dim testo As String = txtCerca.Text.Replace("'", "''")
        ' Product and genre match anywhere in the text, brand only at its start: typing "pa" finds
        ' a product "Pane" but only brands beginning with "pa".
        sourceData.Filter = "Prodotto like '*" & testo & "*' or Marca like '" & testo & "*' or Genere like '*" & testo & "*'"

        ' Azzera la lista Genere e la lista Marca
        listGenere.ClearSelected()
        ' Clearing the two list selections leaves flat unchanged.
        listMarca.ClearSelected()
        data.ClearSelection()

    End Sub


#End Region

#Region "Menu Autome"

    Private Sub NuovaOrdinazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovaOrdinazioneToolStripMenuItem.Click
        NuovaOrdinazione.ShowDialog()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        If modifica = False Then End
        Dim risp As Integer
        risp = MsgBox("Vuoi salvare le modifiche prima di uscire?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Salvare")
        If risp = vbYes Then
            utente.salvaDataset()
            preferenzeProdotti.salvaGiudizi()
        End If

        End
    End Sub

#End Region

#Region "Eventi Legati alla tabella Listbox delle Ordinazioni"


    ' Cerca di vedere con il Tolltip il contenuto della lista, dove di quanto ammonta 
    Private Sub listFile_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listFile.MouseMove
        ' IndexFromPoint gives ListBox.NoMatches (-1) when the pointer is below the last item.
        Dim indicelist As Integer = listFile.IndexFromPoint(New Point(e.X, e.Y))

        If indicelist < 0 Then
            ToolTip1.SetToolTip(Me.listFile, "Contiene le tue ordinazioni")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' tot holds one total per listFile item, at the same index.
        ToolTip1.SetToolTip(Me.listFile, "Il totale della lista " & listFile.Items(indicelist).ToString & " è " & tot(indicelist))

        If indicelist <> ListBox.NoMatches Then
            Me.Cursor = Cursors.Hand
        End If

    End Sub

    'Ripulisce il toolTip e riporta il cursore allo chiaro  
    Private Sub listFile_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listFile.MouseLeave
        ToolTip1.RemoveAll()
        Me.Cursor = Cursors.Default
    End Sub

    ' Effettua il click del elemento selezionato della lista
    Private Sub listFile_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listFile.MouseClick
        ' A right click selects the item under the pointer, which raises SelectedIndexChanged and
        ' opens that list just as a left click would.
        If e.Button = MouseButtons.Right Then
            Dim indice As Integer = listFile.IndexFromPoint(e.X, e.Y)
            If indice <> ListBox.NoMatches Then listFile.SetSelected(indice, True)
        End If
    End Sub

    Private Sub listFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listFile.SelectedIndexChanged

        Dim seleziona_lista As Boolean = True

        ' Text is empty when nothing is selected, e.g. after ClearSelected in the delete and web
        ' handlers.
        If listFile.Text = "" Then
            seleziona_lista = False
        End If

        StampaToolStripMenuItem1.Enabled = seleziona_lista

        SplitContainer3.Panel2Collapsed = Not seleziona_lista

        EliminaToolStripMenuItem.Enabled = seleziona_lista

        AnteprimaDiStampaToolStripMenuItem1.Enabled = seleziona_lista

        ' Sending also needs the mail option from the settings.
        InviaToolStripMenuItem1.Enabled = seleziona_lista And setting.posta

        EsportaToolStripButton.Enabled = seleziona_lista

        EliminaToolStripButton.Enabled = seleziona_lista

        StampaToolStripButton.Enabled = seleziona_lista

        ' Se non è stato selezionato non c'è bisogno di entrare nel CiclListFile

        If seleziona_lista = False Then Exit Sub

        ' Si ha bisogno di recuperare l'indece per poter identificare dove si trova la tabella
        Dim i As Integer

        ' Serve per identificare il totale i cui si trova il link

        For i = 0 To listFile.Items.Count - 1
            ' The first selected index is used both as the table's position in utente and as the
            ' index into tot, so listFile must stay in the same order as utente's tables.
            If listFile.GetSelected(i) Then Exit For
        Next

        ' With prodotti False, the info menu item no longer opens Form2 for a product row.
        prodotti = False
        listProdotti.ClearSelected()
        ' Trova la posizione della tabella all'interno del dataset
        sourceUtente.DataMember = utente.GetTables(i).TableName
        ' The grid makes the columns of the list's table when its data source is set again.
        datacliente.DataSource = Nothing
        datacliente.DataSource = sourceUtente

        ' The sort is set after the rebinding so that it applies to the newly chosen table.
        sourceUtente.Sort = "Genere"
        ' Setting lblTot raises lblTot_TextChanged, which checks the total against the spending
        ' limit.
        lblTot.Text = tot(i)

        mainform.adattaGrigliaUtente()

        datacliente.ClearSelection()

        listWeb.ClearSelected()
        Web.Visible = False
        datacliente.Visible = True

        ToolStrip1.Visible = False

        Dim riga As Long
        ' Here the table is found by name; above it was found by position, and both give the same
        ' table while the orders agree.
        riga = utente.GetTables(listFile.Text).Rows.Count

        infodata.Text = "La lista dei prodotti mutuabili contiene " & riga & " prodotti."

        ' -1 means no product row is chosen, so the info command will not open ripristina1 until a
        ' row is clicked.
        indiceProdotto = -1


    End Sub


#End Region

#Region "Menu Principali"

    ' Salva le modifiche effettuate nei datasets
    ' Non viene gestito un tabella alla volta
    ' Salva tutti i datasets
    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        utente.salvaDataset()
        preferenzeProdotti.salvaGiudizi()
        ' After a save nothing is pending, so closing or Esci exits without asking.
        modifica = False
    End Sub

    ' Esporta la tabella del cliente.
    ' Se non è stato selezionato il prodotto esporta l'intero lista
    Private Sub EsportaToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles EsportaToolStripMenuItem.DropDownItemClicked
        Dim riga() As String
        Dim i As Integer
        Me.Cursor = Cursors.WaitCursor


        ' prende l'indice del elemento selezionato 
        For i = 0 To EsportaToolStripMenuItem.DropDownItems.Count - 1
            ' The highlighted drop-down item gives the index of the list to export and of its
            ' total.
            If EsportaToolStripMenuItem.DropDownItems(i).Selected Then Exit For
        Next

        ' chiude il menu di File
        FileToolStripMenuItem.HideDropDown()
        ' creaReport gets four empty strings in riga.
        ReDim Preserve riga(3)
        riga(0) = ""
        riga(1) = ""
        riga(2) = ""
        riga(3) = ""

        utente.creaReport(utente.GetTables(i).TableName, riga, tot(i))
        ' This flag makes SaveFile_FileOk write the report to the chosen file.
        reportUtenteProdotti = True
        Form9.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Menu di Setting"

    Private Sub ImpostazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostazioniToolStripMenuItem.Click
        ' The button caption is set before the modal dialog opens, so it shows "Annulla".
        Form6.btmAnnulla.Text = "Annulla"
        Form6.ShowDialog()
    End Sub

#End Region

#Region "Funzione del menu Tabella"

    Private Sub NuovaOrdinazioneToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovaOrdinazioneToolStripMenuItem1.Click
        NuovaOrdinazione.ShowDialog()
        ' These Form2 controls are enabled only after the NuovaOrdinazione dialog has closed.
        Form2.cmbList.Enabled = True
        Form2.btmAnn.Enabled = True
        Form2.Button1.Enabled = True
    End Sub

    ' Elimina una tabella
    ' Prende l'indece che poi serve sia per i Generice che le quantita
    Private Sub EliminaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminaToolStripMenuItem.Click
        ' The table is removed by name, then one index removes the matching entry from listFile
        ' and from each of the three menus, which hold the lists in the same order.
        utente.eliminaTabella(listFile.Text)
        Dim i As Integer = listFile.Items.IndexOf(listFile.Text)
        listFile.Items.RemoveAt(i)
        AggiungiToolStripMenuItem.DropDownItems.RemoveAt(i)
        StampaToolStripMenuItem.DropDownItems.RemoveAt(i)
        EsportaToolStripMenuItem.DropDownItems.RemoveAt(i)

        listFile.ClearSelected()
        ' aggiornaTot gets the index of the list just removed, after every collection has dropped
        ' its entry.
        aggiornaTot(i)
        ' The deletion counts as an unsaved change until the next save.
        modifica = True
    End Sub

    Private Sub OttieniInformazioniToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OttieniInformazioniToolStripMenuItem1.Click
        Form2.ShowDialog()
    End Sub
    Private Sub menuTabellaSetting(ByVal b As Boolean)
        OttieniInformazioniToolStripMenuItem.Enabled = b
        GiudizioToolStripMenuItem.Enabled = b
    End Sub

#End Region


#Region "Menu Tabella File -odataGridUtente-"
    ' Cerca di controllare se è stato selezionato un prodotto se si attiva il menuToolStrip

    Private Sub data_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles data.LostFocus
        OttieniInformazioniToolStripButton.Enabled = False
    End Sub

    Private Sub data_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles data.MouseClick
        Dim dg As DataGridView.HitTestInfo = data.HitTest(e.X, e.Y)
        ' HitTest gives -1 for a click outside the rows, e.g. on a header; the selection then
        ' stays cleared and indiceProdotto marks no product.
        indiceProdotto = dg.RowIndex
        data.ClearSelection()

        If indiceProdotto < 0 Then Exit Sub
        data.Rows(indiceProdotto).Selected = True

        If e.Button = MouseButtons.Right Then
            ' The context menu opens only on a right click, at the click point and over the row
            ' just selected.
            menuTabella.Show(data, New Point(e.X, e.Y))
        End If
        ' The info button stays enabled only while the grid has focus; data_LostFocus turns it off
        ' again.
        OttieniInformazioniToolStripButton.Enabled = True

    End Sub

    ' Eventi che funzionano con il doppio click
    Private Sub data_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles data.MouseDoubleClick

        ' Mi trovo la cella dove è stato premuto
        Dim dg As DataGridView.HitTestInfo = data.HitTest(e.X, e.Y)
        indiceProdotto = dg.RowIndex

        ' Esce se non è stato selezionata nessuna cella
        If indiceProdotto < 0 Then Exit Sub

        ' Only a double click on a data row opens Form2; indiceProdotto keeps the row that was
        ' hit.
        Form2.ShowDialog()

    End Sub

#End Region

    Private Sub AggiungiToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles AggiungiToolStripMenuItem.DropDownItemClicked
        ' Risponde al click del menu dove è stato scelto la tabella da memorizare.
        Dim listaMenu As ToolStripItemCollection
        listaMenu = AggiungiToolStripMenuItem.DropDownItems

        ' Trova l'indece del testo che è stato premuto nel menu.
        listFi = listFile.Items.IndexOf(e.ClickedItem.Text)
        ' The list's index comes from the clicked item's text and is stored in both listFi and
        ' last.
        last = listFi

        ' Prende l'indece che che rappresenta la lista dove va aggiunto il pordotto selezionato

        Try
            With Form5
                .Text = AggiungiToolStripMenuItem.DropDownItems(listFi).Text
                ' With no current cell, CurrentCellAddress.Y is -1 and Rows(-1) throws; the Catch
                ' turns that into the "no product selected" message.
                .Label1.Text = "Quanti " & data.Rows(data.CurrentCellAddress.Y).Cells(2).Value & " vuoi aggiungere"
                .ShowDialog()
            End With
        Catch
            MsgBox("Non hai selezionato nessun prodotto.", MsgBoxStyle.Information, "Info")
        End Try

    End Sub

#Region "Salvataggio del file"

    Private Sub SaveFile_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFile.FileOk

        ' An empty file name means there is nothing to write, so the dialog closes without
        ' exporting.
        If SaveFile.FileName = "" Then Exit Sub
        Try
            ' Any export failure is treated as the file being open, and the save dialog stays open
            ' so another name can be chosen.
            If reportUtenteProdotti = True Then utente.esportaReport(SaveFile.FileName)

        Catch ex As Exception
            MsgBox("Il file è aperto. Inpossiile sovrascrivere.", MsgBoxStyle.Exclamation, "Info")
            e.Cancel = True
        End Try
    End Sub

#End Region

    Private Sub OttieniInformazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OttieniInformazioniToolStripMenuItem.Click
        ' Both checks run, so when both are true Form2 and ripristina1 open one after the other.
        If prodotti = True Then Form2.ShowDialog()
        If listFile.SelectedIndex <> -1 AndAlso indiceProdotto <> -1 Then
            ripristina1.ShowDialog()
        End If
    End Sub

#Region "Menu Stampa"

    Private Sub StampaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Dim riga() As String
        ReDim Preserve riga(3)
        riga(0) = ""
        riga(1) = ""
        riga(2) = ""
        riga(3) = ""

        listFi = listFile.SelectedIndex

        ' The table is taken by its name and the total by the selected index.
        utente.creaReport(utente.GetTables(listFile.Text).TableName, riga, tot(listFi))
        Me.Cursor = Cursors.Default
        Form8.ShowDialog()

    End Sub

    ' Crea il report 
    ' Prima cosa da fare bisogna identificare che tabella
    ' nel caso ci siano delle selezione nella listFile vuole dire che un tabella è aperta 
    ' e va al di la di quello che ce ricerca
    Private Sub StampaToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StampaToolStripMenuItem.DropDownItemClicked
        Dim riga() As String
        ReDim Preserve riga(3)
        riga(0) = ""
        riga(1) = ""
        riga(2) = ""
        riga(3) = ""

        ' The clicked item's text names the table, and its position in listFile gives the total.
        listFi = listFile.Items.IndexOf(e.ClickedItem.Text)
        utente.creaReport(e.ClickedItem.Text, riga, tot(listFi))
        Form8.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AnteprimaDiStampaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnteprimaDiStampaToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        ' The wait cursor stays until the preview dialog closes.
        localreport.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Eventi Legati alla tabella Listbox e WebBrowser"

    ' Ritorna alla tabella del prodotto
    Private Sub listWeb_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listWeb.MouseLeave
        Me.Cursor = Cursors.Default

    End Sub

    ' Effettua il collegamento   
    Private Sub listWeb_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listWeb.MouseMove
        ' internet holds one address per listWeb item, and the tooltip shows the address for the
        ' item under the pointer.
        Dim indicelist As Integer = listWeb.IndexFromPoint(New Point(e.X, e.Y))

        If indicelist <> ListBox.NoMatches Then
            Me.Cursor = Cursors.Hand
            ToolTip1.SetToolTip(Me.listWeb, internet(indicelist))
        End If
        If indicelist = ListBox.NoMatches Then
            Me.Cursor = Cursors.Default
            ToolTip1.RemoveAll()
        End If

    End Sub

    ' Permette a navigare nel WebBrowser
    Private Sub listWeb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listWeb.SelectedIndexChanged
        Dim indice As Int16

        ' An empty Text means the selection was just cleared, e.g. by
        ' listFile_SelectedIndexChanged, so the browser is not opened.
        If listWeb.Text = "" Then Exit Sub

        prodotti = False
        listProdotti.ClearSelected()

        listFile.ClearSelected()
        datacliente.Visible = False
        Web.Visible = True
        ' Switching to the browser hides the left panel with the product lists and the order grid.
        SplitContainer2.Panel1Collapsed = True

        indice = listWeb.Items.IndexOf(listWeb.Text)
        ' An empty address is filled in the first time for the positions 0 to 3, then kept in
        ' internet, so later visits and the tooltip reuse it.
        If internet(indice) = "" Then
            Select Case indice
                Case 0
                    internet(indice) = "http://www.celiachia.it"
                Case 1
                    internet(indice) = "http://www.sito-ricette.example"
                Case 2
                    internet(indice) = "http://it.groups.yahoo.com/group/celiachia/"
                Case 3
                    internet(indice) = "http://www.google.it"
            End Select
            Web.Navigate(internet(indice))
        Else
            Web.Navigate(internet(indice))
        End If


        ' The navigation bar is shown only while the browser is visible; clienteProdotti and the
        ' order list hide it again.
        ToolStrip1.Visible = True
        SplitContainer3.Panel2Collapsed = True
        data.Visible = False

    End Sub

#End Region

#Region "accesso ToolStrip Web"

    Private Sub IndietroToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndietroToolStripButton.Click
        Web.GoBack()
    End Sub

    Private Sub HomeToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomeToolStripButton.Click
        Web.Navigate("http:\\www.celiachia.it")
    End Sub

#End Region

#Region "Salva Preferenze di un Prodotto"

    Private Sub AzzeraToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AzzeraToolStripMenuItem1.Click
        Dim index As Integer
        Dim prodotto As String
        Dim riga(2) As String
        Dim pos As Point

        pos = data.CurrentCellAddress
        index = pos.Y

        ' The judgment in cell 7 is kept and the two other fields are saved empty, so
        ' aggiungiGiudizi stores only the judgment for this product.
        With data.Rows(index).Cells
            riga(0) = .Item(7).Value
            riga(1) = ""
            riga(2) = ""

            prodotto = data.Rows(index).Cells(1).Value
            ' The product is looked up in Giudizi by the key in column 1.
            index = preferenzeProdotti.trovaProdotto("Giudizi", prodotto)
            preferenzeProdotti.aggiungiGiudizi(prodotto, riga)
            .Item(8).Value = ""
            ' Cells 8 and 9 are cleared in the grid to match the emptied fields.
            .Item(9).Value = ""
            modifica = True
        End With
    End Sub

#End Region

#Region "Longer Notification"


    Private Sub lblTot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTot.TextChanged
        ' Example: with totSpesa 100 and lblTot "120,50", the warning is shown, the total turns
        ' red and Timer starts the blinking.
        If CDec(lblTot.Text) > totSpesa Then
            lblSpesa.Text = "Hai superato l'importo mutuabile che per te è fissato in " & totSpesa & " euro"
            lblTot.ForeColor = Color.Red
            Timer.Enabled = True
        End If

        ' At or under the limit, both timers stop and the warning text is cleared.
        If CDec(lblTot.Text) <= totSpesa Then
            lblSpesa.Text = ""
            Timer.Enabled = False
            lblTot.ForeColor = Color.Black
            Timer1.Enabled = False
        End If
        ' txtTotspesa follows the total only while lblinfospesa shows some text.
        If lblinfospesa.Text = "" Then Exit Sub
        txtTotspesa.Text = lblTot.Text
    End Sub

    ''' <summary>
    ''' Timer and Timer1 hand control to each other: one shows lblSpesa and the other hides it, so
    ''' the warning blinks until the total falls back to the limit.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        lblSpesa.Visible = True
        Timer1.Enabled = True
        Timer.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblSpesa.Visible = False
        Timer1.Enabled = False
        Timer.Enabled = True
    End Sub

#End Region


#Region "Invia per Posta Elettronica"

    Private Sub InviaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InviaToolStripMenuItem.Click
        Form7.listAllega.Text = ""
        Form7.ShowDialog()
    End Sub

    Private Sub go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles go.Click
        Web.Navigate(txtIndirizzo.Text)

        If txtIndirizzo.Text.Contains("://") = True Then Exit Sub
        txtIndirizzo.Text = "http://" & txtIndirizzo.Text
    End Sub

#End Region

#Region "swich Prodotti/Cliente"

    'Effettua lo swich imposta l'interfaccia utente in modalita Prodotti o Cliente 
    Sub clienteProdotti(ByVal prodotti As Boolean)
        ' The parameter hides the prodotti field, and its value is stored in swich, which picks
        ' the key column when a judgment is saved.
        GiudizioToolStripMenuItem.Enabled = prodotti
        StampaToolStripMenuItem1.Enabled = Not prodotti
        OttieniInformazioniToolStripMenuItem.Enabled = prodotti
        AnteprimaDiStampaToolStripMenuItem1.Enabled = Not prodotti
        EliminaToolStripMenuItem.Enabled = Not prodotti

        SplitContainer2.Panel1Collapsed = Not prodotti
        SplitContainer3.Panel2Collapsed = prodotti

        ' These two lines run last, so both items end up disabled whatever the argument is.
        OttieniInformazioniToolStripMenuItem.Enabled = False
        GiudizioToolStripMenuItem.Enabled = False

        Web.Visible = False
        data.Visible = True

        swich = prodotti
        data.ClearSelection()
        ToolStrip1.Visible = False
    End Sub

#End Region

#Region "Funzione MenuHelp"

    Private Sub InformazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformazioniToolStripMenuItem.Click
        Informazioni.ShowDialog()

    End Sub

    Private Sub ContattiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContattiToolStripMenuItem.Click
        Contatti.ShowDialog()
    End Sub

#End Region

#Region "accesso a Giudizio"

    Private Sub GiudizioToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles GiudizioToolStripMenuItem.DropDownItemClicked
        Dim pr As Int16
        Dim giudi(2) As String
        Dim colum As Int16
        ' The product key is read from column 1 when swich is True and from column 0 otherwise.
        If swich Then colum = 1
        giudi(0) = e.ClickedItem.Text
        ' Choosing "Nessuno" saves an empty judgment, which clears the earlier one.
        If giudi(0) = "Nessuno" Then giudi(0) = ""
        ' pr is the row of this product in Prodotti, and item 8 of that row is saved as the
        ' judgment's third field.
        pr = celiachia.trovaProdottoCeliachia("Prodotti", data.Rows(indiceProdotto).Cells(colum).Value)
        giudi(1) = ""
        giudi(2) = celiachia.GetTables("Prodotti").Rows(pr).Item(8).ToString
        preferenzeProdotti.aggiungiGiudizi(data.Rows(indiceProdotto).Cells(colum).Value, giudi)
        ' Cell 7 is updated at once, so the grid matches what is saved without reloading.
        data.Rows(indiceProdotto).Cells(7).Value = giudi(0)
        modifica = True
    End Sub

    Private Sub GiudizioToolStripMenuItem1_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles GiudizioToolStripMenuItem1.DropDownItemClicked
        ' The second judgment menu calls the same handler, so both menus save in the same way.
        GiudizioToolStripMenuItem_DropDownItemClicked(sender, e)
    End Sub

#End Region

    Private Sub NuovoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripButton.Click
        ' Modal like the menu commands, which could not show the form while it is open.
        NuovaOrdinazione.ShowDialog()
    End Sub

End Class
