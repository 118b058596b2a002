''' <summary>
''' Aggiunge a una lista un prodotto che non è nel catalogo: il suo codice è uno spazio.
''' </summary>
Public Class nuovoProdotto

    Private Sub nuovoProdotto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no order list there is nowhere to add the product, so the form closes at once.
        If Form1.listFile.Items.Count = 0 Then
            MsgBox("Crea prima una nuova ordinazione dal menu File.", MsgBoxStyle.Information, "Info")
            Me.Close()
            Exit Sub
        End If
        cmbList.Items.Clear()
        For Each lista As Object In Form1.listFile.Items
            cmbList.Items.Add(lista)
        Next
        ' The check above guarantees at least one item, so index 0 exists.
        cmbList.SelectedIndex = 0
        txtNome.Text = ""
        txtPeso.Text = ""
        txtMarca.Text = ""
        txtGenere.Text = ""
        txtPrezzo.Text = ""
        numero.Value = 1
    End Sub

    Private Sub btmOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmOk.Click
        ' Or evaluates every operand, which does no harm since each is a plain text comparison.
        If txtNome.Text = "" Or txtPeso.Text = "" Or txtMarca.Text = "" Or txtGenere.Text = "" Or txtPrezzo.Text = "" Then
            MsgBox("Bisogna compilare tutti i campi.", MsgBoxStyle.Exclamation, "Info")
            Exit Sub
        End If
        ' IsNumeric parses with the current culture, so the system settings decide whether a comma
        ' or a point counts as the decimal separator.
        If Not IsNumeric(txtPrezzo.Text) Then
            MsgBox("Il prezzo deve essere un numero, con la virgola tra le cifre intere e decimali.", MsgBoxStyle.Exclamation, "Info")
            Exit Sub
        End If
        ' True: il prodotto è cercato per nome, perché tutti i prodotti aggiunti hanno il codice " ".
        utente.aggiungiProdotto(cmbList.Text, {" ", txtNome.Text, txtPeso.Text, txtMarca.Text, txtGenere.Text, txtPrezzo.Text}, True, CInt(numero.Value))
        ' The list's total is found by its position in Form1's list, which cmbList copied in the
        ' same order on load.
        Form1.txtTotspesa.Text = tot(Form1.listFile.Items.IndexOf(cmbList.Text))
        Form1.lblinfospesa.Text = "Nell'ordinazione " & cmbList.Text
        Form1.Label8.Text = "il totale attualmente è:"
        Me.Close()
    End Sub

    Private Sub btmAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        Me.Close()
    End Sub

End Class
