''' <summary>
''' Creates a new, uniquely named order: `trovaTabella` returning anything other than -1 means the
''' name is taken. Otherwise a table is added to `utente`, the menus are updated, and the new
''' position is recorded in `last`.
''' </summary>
Public Class NuovaOrdinazione

    Private Sub btmAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btmOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmOk.Click
        Dim indice As Int32, str As String = txtOrdinazione.Text
        indice = utente.trovaTabella(str)
        If indice <> -1 Then
            MsgBox("Il nome è già stato scelto per un'altra ordinazione.", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        ' Closing a modal form does not stop this handler, so the lines below still run before
        ' `ShowDialog` returns.
        Me.Close()
        utente.aggiungiTabella(str)
        aggiornaMenu(str)
        ' This finds the name only if `aggiornaMenu` has added it to `listFile`; otherwise
        ' `IndexOf` gives -1.
        last = Form1.listFile.Items.IndexOf(str)
    End Sub

    Private Sub NuovaOrdinazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box is cleared on each load, so an earlier name is not offered again.
        txtOrdinazione.Text = ""
    End Sub

End Class
