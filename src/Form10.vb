' Edits the quantity of the product selected in `Form1`'s grid and sends only the change to
' `utente`. `Load` reads the current quantity from cell 6 of row `indiceProdotto`, and OK passes
' the new value minus that baseline. For example, 3 changed to 5 sends +2. Afterwards it refreshes
' `Form1`'s total labels from `tot` for the current order.
Option Explicit On

Public Class Form10
    Dim qntiniziale As Integer
    Dim i As Int16

    Private Sub btmOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmOk.Click
        Dim last As Int16
        ' This uses the same single-space test as `Form1`'s delete handler to choose how the row
        ' is identified.
        If Form1.datacliente.Rows(indiceProdotto).Cells(0).Value = " " Then
            With Form1.datacliente.Rows(indiceProdotto).Cells
                utente.modificaQuantitàAggiunti(Form1.listFile.Text, {.Item(1).Value, .Item(2).Value, .Item(3).Value, .Item(5).Value}, numero.Value - qntiniziale)
            End With
        Else
            With Form1.datacliente.Rows(indiceProdotto).Cells
                ' Other rows are passed with all six cells and `False`, along with the quantity
                ' difference.
                utente.aggiungiProdotto(Form1.listFile.Text, {.Item(0).Value, .Item(1).Value, .Item(2).Value, .Item(3).Value, .Item(4).Value, .Item(5).Value}, False, numero.Value - qntiniziale)
            End With
        End If
        ' Keeps the baseline equal to what has just been applied.
        qntiniziale = numero.Value
        ' `last` is the order's position in `listFile`, which is how `tot` is indexed.
        last = Form1.listFile.Items.IndexOf(Form1.listFile.Text)
        Form1.txtTotspesa.Text = tot(last)
        Form1.lblinfospesa.Text = "Nell'ordinazione " & Form1.listFile.Text
        Form1.Label8.Text = "il totale attualmente è:"
        Form1.lblTot.Text = tot(last)
        ' This publishes the order's position to the module-level `last` for other code to read.
        Module1.last = last
        Me.Close()
    End Sub

    Private Sub btmAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        Me.Close()
    End Sub

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Form1.datacliente
            i = indiceProdotto
            qntiniziale = CInt(.Rows(i).Cells(6).Value)
            numero.Value = qntiniziale
        End With
    End Sub

End Class
