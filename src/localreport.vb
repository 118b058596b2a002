' Shows one user list as a report in ReportViewer1 and prints it. On load, a list already selected
' in Form1.listFile is built at once; otherwise elenco is filled with every list name and choosing
' one builds it. Each build stores the list's position in listFi and passes that list's total from
' tot. The two check boxes and the month box rewrite the header fields through report. Printing
' exports and prints utente, then aggiornaContatore marks the printed products of the table at
' listFi.
Imports System.Windows.Forms
Imports Celiachia.Form1
Imports Celiachia.Module1

Public Class localreport

    Private Sub localreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        chcNome.Checked = False
        chcData.Checked = False
        mese.Enabled = False

        ' Month minus one maps months 1 to 12 onto items 0 to 11, so mese must hold the twelve
        ' months in order.
        mese.Text = mese.Items(My.Computer.Clock.LocalTime.Month - 1)

        If Form1.listFile.SelectedIndex <> -1 Then
            elenco.Visible = False

            ' Four empty fields build the report with no name line and no month line.
            Dim campi(3) As String
            campi(0) = ""
            campi(1) = ""
            campi(2) = ""
            campi(3) = ""
            ' The total is found by the list's position in listFile, so tot must stay in the same
            ' order as those items. Stampa stamps the products of the list listFi.
            listFi = Form1.listFile.SelectedIndex
            utente.creaReport(Form1.listFile.Text, campi, tot(Form1.listFile.Items.IndexOf(Form1.listFile.Text)))
        Else

            elenco.Items.Clear()
            elenco.Visible = True
            Dim j As Int16
            For j = 0 To Form1.listFile.Items.Count - 1 Step 1
                elenco.Items.Add(Form1.listFile.Items(j))
            Next

            ' With no lists, Items(0) throws and the form closes. Otherwise, setting Text can
            ' raise elenco_SelectedIndexChanged, which builds the first list's report.
            Try
                elenco.Text = elenco.Items(0)
            Catch ex As Exception
                Me.Close()
                Exit Sub
            End Try

        End If

        ReportViewer1.RefreshReport()
    End Sub

    Private Sub btmChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmChiudi.Click
        Me.Close()
    End Sub

    Friend Sub btmStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmStampa.Click
        Me.Cursor = Cursors.WaitCursor
        ' The print dialog belongs to Form1, and its PrinterSettings are passed straight to
        ' utente.Print.
        Dim quali As DialogResult = Form1.Print.ShowDialog()
        If quali = Windows.Forms.DialogResult.OK Then
            Try
                utente.export()
                utente.Print(Form1.Print.PrinterSettings)
                utente.dispose()
                ' A failure in any of these four calls, not only in printing, shows the printer
                ' message.
                aggiornaContatore(utente.GetTables(listFi).TableName)
            Catch
                MsgBox("La stampante non è accesa o raggiungibile.", MsgBoxStyle.Exclamation, "Stampa")
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub elenco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elenco.SelectedIndexChanged
        ' elenco was filled from listFile in the same order, so this index is also the list's
        ' index in tot. Text matching no item gives -1, and tot(-1) throws.
        Dim i As Integer = elenco.Items.IndexOf(elenco.Text)

        Dim campi(3) As String
        campi(0) = ""
        campi(1) = ""
        campi(2) = ""
        campi(3) = ""

        listFi = i
        utente.creaReport(elenco.Text, campi, tot(i))

        ReportViewer1.RefreshReport()
        chcNome.Enabled = True
        chcData.Enabled = True
    End Sub

    Private Sub report()
        Dim campi(4) As String

        If chcNome.Checked Then
            campi(0) = "Nome:"
            campi(1) = setting.nome + " " + setting.cognome
        Else
            campi(0) = ""
            campi(1) = ""
        End If

        If chcData.Checked Then
            campi(2) = "Ricetta del mese di:"
            campi(3) = mese.Text
        Else
            campi(2) = ""
            campi(3) = ""
        End If

        utente.modificaReport(campi)
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub chcData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chcData.CheckedChanged
        If chcData.Checked = False Then
            mese.Enabled = False
        Else
            mese.Enabled = True
            ' Checking the box again always resets the month to the current one.
            mese.Text = mese.Items(My.Computer.Clock.LocalTime.Month - 1)
        End If

        report()

    End Sub

    Private Sub mese_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mese.SelectedIndexChanged

        ' Month changes are ignored while the date box is unchecked, including the assignment made
        ' during load.
        If chcData.Checked = False Then
            Exit Sub
        End If
        report()

    End Sub

    Private Sub chcNome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chcNome.CheckedChanged
        report()
    End Sub
End Class
