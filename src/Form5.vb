''' <summary>
''' Dialog that adds the product on Form1's grid row indiceProdotto to the order named by menu item
''' listFi, in the quantity chosen in numero. On OK it then refreshes Form1's total and labels and
''' closes, so both indices must be set before OK is pressed.
''' </summary>
Public Class Form5

    Private Sub btmAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click

        Me.Close()

    End Sub

    Private Sub btmOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmOk.Click
        Dim i As Integer = indiceProdotto
        ' Only columns 1 to 6 are passed; column 0 is skipped. An empty weight or genre is passed as "".
        Dim prodotto() As String = {Form1.data.Rows(i).Cells(1).Value, Form1.data.Rows(i).Cells(2).Value, Form1.data.Rows(i).Cells(3).Value.ToString, Form1.data.Rows(i).Cells(4).Value, Form1.data.Rows(i).Cells(5).Value.ToString, Form1.data.Rows(i).Cells(6).Value}
        ' The order is identified by the drop-down item's text, and the quantity is the numeric
        ' value converted to Integer.
        utente.aggiungiProdotto(Form1.AggiungiToolStripMenuItem.DropDownItems(listFi).Text, prodotto, False, CInt(numero.Value))
        Form1.data.ClearSelection()
        ' The total is looked up by where that same order name sits in listFile.
        Form1.txtTotspesa.Text = tot(Form1.listFile.Items.IndexOf(Form1.AggiungiToolStripMenuItem.DropDownItems(listFi).Text))
        Form1.lblinfospesa.Text = "Nell'ordinazione " & Form1.AggiungiToolStripMenuItem.DropDownItems(listFi).Text
        Form1.Label8.Text = "il totale attualmente è:"

        Me.Close()

    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each time the dialog opens, the quantity starts at 1.
        numero.Value = 1

    End Sub
End Class
