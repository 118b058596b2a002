Imports System.Net.Mail
Imports System.Net

Public Class Contatti
    Dim cl As SmtpClient 'l'oggetto client per la connessione alla posta elettronica
    Private Sub btmChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmChiudi.Click
        Me.Close()
    End Sub

    Private Sub btmInvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmInvia.Click
        ' A field holding only spaces counts as filled.
        If txtOggetto.Text = "" Or txtMess.Text = "" Then
            MsgBox("Il campo oggetto e il messaggio sono vuoti.", MsgBoxStyle.Information)
        Else
            Dim messaggio As MailMessage
            Try
                messaggio = New MailMessage(setting.indirizzo, "contatti@mail.example", txtOggetto.Text, txtMess.Text)
                messaggio.DeliveryNotificationOptions = DeliveryNotificationOptions.OnSuccess 'funzione non disponibile per tutti gli smtp
            Catch
                ' A sender address or text that MailMessage rejects ends the click and leaves the
                ' window open.
                MsgBox("L'indirizzo di posta elettronica non è stato inserito correttamente nelle impostazioni.", MsgBoxStyle.Exclamation, "Info")
                Exit Sub
            End Try
            ' The window closes once the message is sent; if sending fails it stays open, so the
            ' user can retry.
            Try
                cl.Send(messaggio)
                Me.Close()
            Catch 'nel caso l'invio non sia riuscito
                MsgBox("Ci sono prolemi con l'invio del messaggio di posta. Verificare la connessione o le impostazioni dell'account.", MsgBoxStyle.Exclamation, "Info")
            End Try
        End If
    End Sub

    Private Sub Contatti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Created on Load, so the client exists before any send.
        cl = New SmtpClient("smtp.mail.example")
        cl.Credentials = New NetworkCredential("contatti@mail.example", "<SMTP_PASSWORD>")

    End Sub
End Class
