' Sends an email from the form's fields and can attach a PDF report built from one table of
' utente's data set. Load resets the state, creates the SMTP client and lists the table names.
' Picking a table or changing the month rebuilds the report through creaReport using the shared
' info array. Invia only builds the message and closes the form, and the actual send runs in
' FormClosed unless chiudi is set.
Imports System.Net.Mail
Imports System.Net
Imports System.IO
Public Class Form7
    ''' <summary>
    ''' While True, mese_SelectedItemChanged exits at once, so clearing mese during Load builds no
    ''' report.
    ''' </summary>
    Private start As Boolean = True
    Private chiudi As Boolean = False
    ''' <summary>
    ''' Report header passed to creaReport: slots 0–1 hold the name label and value, slots 2–3 the
    ''' month label and value, which are empty strings when chcRicetta is unchecked.
    ''' </summary>
    Private info() As String = {"", "", "", ""}
    Private index As Integer
    Private allegato As Attachment
    Private Sub btmInvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmInvia.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Create the message.
            mess = New MailMessage(setting.indirizzo, txtDest.Text, txtOggetto.Text, txtBody.Text)
            mess.Priority = MailPriority.High

            ' Closing raises FormClosed, which does the sending; no mail leaves this handler.
            Me.Close()

        Catch
            MsgBox("L'indirizzo di posta elettronica del destinatario non è stato inserito correttamente.", MsgBoxStyle.Critical, "Info")
            Me.Cursor = Cursors.Default
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' chiudi, set by the Chiudi button, skips sending. It is set again after one attempt. Without a
    ''' message built by Invia, as when the window's close box is used, nothing is sent.
    ''' </summary>
    Private Sub Form7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If chiudi Or mess Is Nothing Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If Not listAllega.Text = "" Then
            Dim path As String = IO.Path.GetTempPath()

            ' The file is named after setting.cognome inside the temp folder, so each send
            ' overwrites the previous file of the same name.
            path = IO.Path.Combine(path, setting.cognome & ".pdf")

            ' Writes the report last built by creaReport to the file before it is attached.
            utente.esportaReport(path)

            allegato = New Attachment(path)

            mess.Attachments.Add(allegato)
        End If
        Try
            cl.Send(mess)
            MsgBox("Messaggio di posta inviato!", MsgBoxStyle.Information, "Info")
        Catch
            MsgBox("Ci sono prolemi con l'invio del messaggio di posta. Verificare la connessione o le impostazioni dell'account.", MsgBoxStyle.Exclamation, "Info")
        End Try
        chiudi = True
        Me.Cursor = Cursors.Default
        If Not listAllega.Text = "" Then
            ' Releases the temp PDF held by the attachment; aggiornaContatore then runs whether or
            ' not the send succeeded.
            allegato.Dispose()

            aggiornaContatore(listAllega.Text)

        End If
    End Sub

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        listAllega.Items.Clear()
        ' Clearing the message means a close without Invia sends nothing.
        mess = Nothing
        cl = New SmtpClient("smtp.posta.example")

        Dim basicAuthenticationInfo As New NetworkCredential("contatti@posta.example", "PASSWORD_PLACEHOLDER")
        cl.Credentials = basicAuthenticationInfo
        chcRicetta.Checked = False
        mese.Text = ""
        mese.Enabled = False
        chcRicetta.Enabled = False
        txtBody.Text = ""
        ' Adds one entry per table, in the data set's table order.
        For i As Integer = 0 To utente.GetDataSet().Tables.Count - 1
            listAllega.Items.Add(utente.GetTables(i).TableName)
        Next
        start = False
        Me.Cursor = Cursors.Default
        chiudi = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        chiudi = True
        Me.Close()
    End Sub

    Private Sub chcRicetta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chcRicetta.CheckedChanged
        If chcRicetta.Checked = False Then
            mese.Enabled = False
            mese.Text = ""

        Else
            mese.Enabled = True
            ' Month 1–12 minus one gives a zero-based item index, so March (3) selects item 2.
            mese.Text = CStr(mese.Items(My.Computer.Clock.LocalTime.Month - 1))
        End If
        ' Called directly so the report is rebuilt even when the toggle leaves mese's text
        ' unchanged.
        mese_SelectedItemChanged(sender, e)
    End Sub

    Private Sub listAllega_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listAllega.SelectedIndexChanged
        If listAllega.Text = "" Then
            chcRicetta.Enabled = False
        Else
            chcRicetta.Enabled = True
        End If
        Me.Cursor = Cursors.WaitCursor
        ' The table's position in the data set also indexes tot for the total shown in the report.
        index = utente.GetDataSet().Tables.IndexOf(listAllega.Text)

        info(0) = "Nome:"
        info(1) = setting.nome & " " & setting.cognome
        ' info(2) and info(3) keep their last month values here, so the rebuilt report still
        ' carries the current month choice.
        utente.creaReport(listAllega.Text, info, CStr(tot(index)))
        Me.Cursor = Cursors.Default
        ' A newly built report re-arms sending on close after an earlier Chiudi or send attempt.
        chiudi = False
    End Sub

    Private Sub mese_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mese.SelectedItemChanged
        If start Or listAllega.Text = "" Then Exit Sub
        If chcRicetta.Checked Then
            info(2) = "Ricetta del mese di:"
            info(3) = mese.Text
        Else
            info(2) = ""
            info(3) = ""
        End If
        utente.creaReport(listAllega.Text, info, CStr(tot(index)))

    End Sub

    ''' <summary>
    ''' The combo box is editable, so this also fires for typed text, not only for list picks; text
    ''' that names no list builds no report.
    ''' </summary>
    Private Sub listAllega_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listAllega.TextChanged
        If listAllega.Text = "" Then
            ' Unchecking fires chcRicetta_CheckedChanged, which clears mese; the rebuild it then
            ' calls exits because the text is empty.
            chcRicetta.Checked = False
        ElseIf utente.GetDataSet().Tables.Contains(listAllega.Text) Then
            Me.Cursor = Cursors.WaitCursor
            index = utente.GetDataSet().Tables.IndexOf(listAllega.Text)

            info(0) = "Nome:"
            info(1) = setting.nome & " " & setting.cognome
            utente.creaReport(listAllega.Text, info, CStr(tot(index)))
            Me.Cursor = Cursors.Default
            chiudi = False
        End If
    End Sub
End Class
