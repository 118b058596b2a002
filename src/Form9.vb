''' <summary>
''' Offers to export a report as PDF. The export button points Form1's shared save dialog at PDF
''' files and shows it. Closing the form either way resets the reportUtenteProdotti flag.
''' </summary>
Public Class Form9

    Private Sub btmEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmEsporta.Click
        ' SaveFile_FileOk del Form1 scrive il file con esportaReport.
        Form1.SaveFile.Filter = "File PDF (*.pdf)|*.pdf"
        Form1.SaveFile.DefaultExt = "pdf"
        Form1.SaveFile.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btmAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        Me.Close()
    End Sub

    Private Sub Form9_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        reportUtenteProdotti = False
    End Sub

End Class
