' Loads the shared data at startup and lays out the two grids on Form1. connetti makes up to
' eleven attempts to build Module1.celiachia from an XML reader over a remote page. If every
' attempt fails, it shows a message, tries to mail the collected errors and ends the application.
' Otherwise it loads the ratings and user datasets from XML files under Module1.salva, creating
' defaults when they cannot be read. It then calls aggiornaMenu with each user table's name and
' sums a total per table. adattaGriglia and adattaGrigliaUtente apply the same column layout, with
' the user grid's columns one index lower.
Imports System.Xml
Imports System.Net.Mail
Public Class MainForm
    ''' <summary>
    ''' The reader is kept as a field so that the Catch block can close whatever a failed attempt
    ''' left open.
    ''' </summary>
    Dim read As XmlReader
    Sub connetti()
        Dim errore As String
        ' Holds eleven messages, indices 0 to 10, one per attempt, stored at the attempt's own
        ' index i.
        Dim salva(10) As String
        errore = "Sono stati effettuati 11 tentativi di connessione al database con i seguenti errori:" + vbNewLine + vbNewLine
        Dim i As Int16 = 0
        For i = 0 To 10
            Try
                read = XmlReader.Create("http://www.zenvanix.example/PROGRAMMAdatabase.aspx")
                Module1.celiachia = New DataTabelle(read)
                read.Close()
                Exit For
            Catch ex As Exception
                ' A reader left open by a failed parse is closed before the next attempt.
                If read IsNot Nothing Then read.Close()
                SplashScreen1.Close()
                salva(i) = ex.Message
            End Try
        Next i
        ' A successful attempt leaves the loop through Exit For with i between 0 and 10; only when
        ' all eleven attempts fail does the For end with i = 11.
        If i = 11 Then
            MsgBox("Errore nel collegamento al database. O manca la connessione ad internet o ci sono problemi con l'accesso al database! L'applicazione verrà chiusa.")
            For i = 0 To salva.Length - 1
                ' Numbers attempts from 1, so the first line reads "1° tentativo di connessione: "
                ' followed by the first error message.
                errore += CStr(i + 1) + "° tentativo di connessione: " + salva(i) + vbNewLine + vbNewLine
            Next
            ' Whether or not the mail is sent, End then terminates the application, so nothing
            ' after this block runs.
            Try
                Module1.cl = New SmtpClient("smtp.zenvanix.example")
                cl.Credentials = New System.Net.NetworkCredential("contatti@zenvanix.example", "SMTP_PASSWORD_PLACEHOLDER")
                Dim m As MailMessage = New MailMessage("contatti@zenvanix.example", "contatti@zenvanix.example", "Errore di connessione al server", errore)
                m.Priority = MailPriority.High
                cl.Send(m)
            Catch ex As Exception
                End
            End Try

            End

        End If
        Module1.utente = New DataTabelle
        Module1.preferenzeProdotti = New DataTabelle

        leggisettaggi()
        Try
            ' If Giudizi.xml cannot be read, a new Giudizi table is added and saved straight away.
            preferenzeProdotti.leggereFileXML(Module1.salva + "\Giudizi.xml")
        Catch ex As Exception
            preferenzeProdotti.aggiungiTabellaGiudizi()
            preferenzeProdotti.salvaGiudizi()

        End Try
        Try
            utente.leggereFileXML(Module1.salva + "\Celiachia.xml")
        Catch ex As Exception
            ' When Celiachia.xml cannot be read, the empty dataset is saved and tot gets a single
            ' zero element. The method then returns before the totals loop, so no table is
            ' processed.
            Module1.utente.salvaDataset()
            Module1.tot = New Decimal(0) {}
            Exit Sub

        End Try
        ' A readable Giudizi.xml that lacks the Giudizi table gets one added in memory only;
        ' unlike the failure path above, it is not saved here.
        If preferenzeProdotti.trovaTabella("Giudizi") = -1 Then
            preferenzeProdotti.aggiungiTabellaGiudizi()

        End If
        ' Sizes tot to one element per user table: with 3 tables, New Decimal(2) {} has indices 0
        ' to 2, matching t in the loop below.
        Module1.tot = New Decimal(utente.GetDataSet.Tables.Count - 1) {}
        With utente.GetDataSet
            For t As Integer = 0 To .Tables.Count - 1
                aggiornaMenu(.Tables(t).TableName)

                For j = 0 To .Tables(t).Rows.Count - 1
                    With .Tables(t).Rows(j)
                        ' Columns 5 and 7 are rewritten with a comma as decimal separator, so
                        ' "2.50" becomes "2,50". Column 7 is then converted implicitly to Decimal
                        ' and added to its table's total, so every row must hold a number there.
                        .Item(5) = CStr(.Item(5)).Replace(".", ",")
                        .Item(7) = CStr(.Item(7)).Replace(".", ",")
                        Module1.tot(t) += .Item(7)

                    End With
                Next
            Next
        End With

    End Sub

    Sub adattaGriglia()
        ' Hides columns 0, 1 and 9 and sets sizing and alignment by index, so the bound table
        ' needs at least ten columns.
        With Form1.data
            .RowHeadersWidth = 20
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(9).Visible = False
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    Sub adattaGrigliaUtente()
        ' Uses the same layout as adattaGriglia shifted down one index, with only column 0 hidden;
        ' the grid needs at least eight columns.
        With Form1.datacliente
            .RowHeadersWidth = 20
            .Columns(0).Visible = False
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub
End Class
