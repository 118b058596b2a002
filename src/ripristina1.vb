''' <summary>
''' Shows one row of Form1.datacliente in a dialog and lets the user step through the rows, change
''' the quantity or price, or delete the row. The current row position is kept in index, and
''' aggiorna copies that row's cells into the labels. Saving a quantity sends only the difference
''' from qntiniziale, which is the quantity as loaded or last saved. After each save, price change
''' or delete, Form1's total labels are refreshed from tot for the order selected in Form1.listFile.
''' </summary>
Public Class ripristina1
    ''' <summary>
    ''' Button1 sends numQuantità minus this value, so it must be reset after every save. For
    ''' example, loaded 3, set to 5, sends 2.
    ''' </summary>
    Dim qntiniziale As Integer
    Dim index As Integer
    Private Sub ripristina1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        index = indiceProdotto
        ' A value of -1 means no row is chosen, so the form closes before aggiorna can read a row
        ' that does not exist.
        If index = -1 Then
            Me.Close()
            Exit Sub
        End If
        btmAnn.Text = "&Elimina"
        aggiorna()
        ' This stores the order's position in listFile, which btmAnn_Click later uses to recompute
        ' the total after a delete.
        last = Form1.listFile.Items.IndexOf(Form1.listFile.Text)
    End Sub
    Private Sub btmSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmSucc.Click
        Form1.datacliente.Rows(index).Selected = False
        index = index + 1
        Dim num As Object
        Try
            ' Reading the next row works as the bounds check. Past the last row the access throws,
            ' so index steps back and the last row stays selected.
            num = Form1.datacliente.Rows(index).Cells(2).Value
        Catch
            index = index - 1
            Form1.datacliente.Rows(index).Selected = True
            Exit Sub
        End Try
        Form1.datacliente.Rows(index).Selected = True
        aggiorna()
    End Sub
    Private Sub aggiorna()
        Dim pos As Integer = 1
        With Form1.datacliente.Rows(index).Cells
            ' Setting the value raises ValueChanged, which enables Button1. The last line of
            ' aggiorna disables it again, so only a change made by the user allows saving.
            numQuantità.Value = .Item(6).Value
            qntiniziale = .Item(6).Value
            ' The unit price in cell 5 is multiplied by the quantity, so 2.5 with 4 shows "10
            ' per (4)".
            lblPrezzoA.Text = .Item(5).Value * numQuantità.Value & "     per (" & numQuantità.Value & ")"
            Me.Text = Form1.datacliente.Rows(index).Cells(1).Value
            lblNome.Text = .Item(1).Value
            lblNomeA.Text = .Item(1).Value
            lblMarcaA.Text = .Item(3).Value
            lblMarca.Text = .Item(3).Value
            lblMarca1.Text = .Item(3).Value
            txtNuovoPrezzo.Text = ""
            Try
                lblPeso.Text = .Item(2).Value & " g"
            Catch
                lblPeso.Text = ""
            End Try
            Try
                lblGenere.Text = .Item(4).Value
            Catch
                lblGenere.Text = ""
            End Try

            ' The row is looked up by cell 0 in the Prodotti table. If reading column 6 of the
            ' result fails, the row's own price in cell 5 is shown instead.
            pos = celiachia.trovaProdottoCeliachia("Prodotti", .Item(0).Value)
            Try
                txtVecchioPrezzo.Text = celiachia.GetTables("Prodotti").Rows(pos).Item(6)
            Catch
                txtVecchioPrezzo.Text = .Item(5).Value
            End Try
        End With
        Button1.Enabled = False
    End Sub

    Private Sub btmAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        Me.Close()
        Form1.ProgressBar1.Value = 0
    End Sub

    Private Sub btmPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmPre.Click
        Form1.datacliente.Rows(index).Selected = False
        index = index - 1
        ' The index is clamped at 0 so the first row stays current, without relying on an
        ' exception.
        If index < 0 Then index = 0
        aggiorna()
        Form1.datacliente.Rows(index).Selected = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' When cell 0 holds a single space, cells 1, 2, 3 and 5 go to modificaQuantitàAggiunti.
        ' Any other row sends all six cells to aggiungiProdotto, along with the quantity
        ' difference.
        If (Form1.datacliente.Rows(index).Cells(0).Value = " ") Then
            With Form1.datacliente.Rows(index).Cells
                Dim prod() As String = {.Item(1).Value, .Item(2).Value, .Item(3).Value, .Item(5).Value}
                utente.modificaQuantitàAggiunti(Form1.listFile.Text, prod, numQuantità.Value - qntiniziale)
            End With
        Else
            With Form1.datacliente.Rows(index).Cells
                Dim prod() As String = {.Item(0).Value, .Item(1).Value, .Item(2).Value, .Item(3).Value, .Item(4).Value, .Item(5).Value}
                utente.aggiungiProdotto(Form1.listFile.Text, prod, False, numQuantità.Value - qntiniziale)
            End With
        End If
        ' The baseline moves up, so a second click sends only the further change.
        qntiniziale = numQuantità.Value
        Dim pos As Short = Form1.listFile.Items.IndexOf(Form1.listFile.Text)
        Form1.txtTotspesa.Text = tot(pos)
        Form1.lblinfospesa.Text = "Nell'ordinazione " & Form1.listFile.Text
        Form1.Label8.Text = "il totale attualmente è:"
        Form1.lblTot.Text = tot(pos)
        ' Updating last means a later delete shows the total for this same order.
        last = pos
    End Sub

    Private Sub numQuantità_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numQuantità.ValueChanged
        lblPrezzoA.Text = Form1.datacliente.Rows(index).Cells(5).Value * numQuantità.Value & "     per (" & numQuantità.Value & ")"
        Button1.Enabled = True
    End Sub

    Private Sub btmAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnn.Click
        ' This uses the same single-space test as Button1_Click. Such rows are identified by four
        ' cells; other rows are identified by cell 0 alone.
        If (Form1.datacliente.Rows(index).Cells(0).Value = " ") Then
            Dim prod(3) As String
            With Form1.datacliente.Rows(index).Cells
                prod(0) = .Item(1).Value
                prod(1) = .Item(2).Value
                prod(2) = .Item(3).Value
                prod(3) = .Item(5).Value
            End With
            utente.eliminaProdotto(Form1.listFile.Text, prod)
        Else
            utente.eliminaProdotto(Form1.listFile.Text, Form1.datacliente.Rows(index).Cells(0).Value)
        End If
        Form1.ProgressBar1.Value = 0
        Me.Close()
        ' The total is taken from last, the order position saved at load or at the most recent
        ' quantity save.
        Form1.txtTotspesa.Text = tot(last)
        Form1.lblinfospesa.Text = "Nell'ordinazione " & Form1.listFile.Text
        Form1.Label8.Text = "il totale attualmente è:"
        Form1.lblTot.Text = tot(last)
    End Sub

    Private Sub btmModificaPrezzo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmModificaPrezzo.Click
        ' Dots, semicolons and colons all become commas, so "2.50" becomes "2,50".
        txtNuovoPrezzo.Text = txtNuovoPrezzo.Text.Replace(".", ",")
        txtNuovoPrezzo.Text = txtNuovoPrezzo.Text.Replace(";", ",")
        txtNuovoPrezzo.Text = txtNuovoPrezzo.Text.Replace(":", ",")
        Try
            ' If the text does not convert, the method exits without saving. The separator hint
            ' appears only when the text contains no comma.
            Dim x As Integer = txtNuovoPrezzo.Text
        Catch ex As Exception
            If txtNuovoPrezzo.Text.IndexOf(",") < 0 Then MsgBox("Il saparatore tra le cifre intere e decimali deve essere la virgola.", MsgBoxStyle.Information, "Info")
            ' A price that is not a number is not saved.
            Exit Sub
        End Try
        utente.aggiornaPrezzo(Form1.listFile.Text, Form1.datacliente.Rows(index).Cells(1).Value, txtNuovoPrezzo.Text)
        Dim pos As Short = Form1.listFile.Items.IndexOf(Form1.listFile.Text)
        Form1.txtTotspesa.Text = tot(pos)
        Form1.lblinfospesa.Text = "Nell'ordinazione " & Form1.listFile.Text
        Form1.Label8.Text = "il totale attualmente è:"
        Form1.lblTot.Text = tot(pos)
        ' The new price is multiplied by the quantity, so the shown amount follows the edited
        ' price rather than cell 5.
        lblPrezzoA.Text = CDbl(txtNuovoPrezzo.Text) * numQuantità.Value & "     per (" & numQuantità.Value & ")"
    End Sub

    Private Sub txtNuovoPrezzo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNuovoPrezzo.TextChanged
        ' Because aggiorna clears this box, the price button starts out disabled for every loaded
        ' row.
        If txtNuovoPrezzo.Text = "" Then
            btmModificaPrezzo.Enabled = False
        Else
            btmModificaPrezzo.Enabled = True
        End If
    End Sub
End Class
