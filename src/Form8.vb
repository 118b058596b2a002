Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Il report della lista listFi è già stato preparato da creaReport.
        Label1.Text = "Vuoi stampare la lista " & utente.GetTables(listFi).TableName & "?"
    End Sub

    Private Sub btmStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmStampa.Click
        ' Stampa come il pulsante Stampa dell'anteprima.
        localreport.btmStampa_Click(sender, e)
        Me.Close()
    End Sub

    Private Sub btmAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        Me.Close()
    End Sub

End Class
