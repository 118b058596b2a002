' Keeps a DataSet of order tables, each with eight fixed product columns, plus a Giudizi table
' keyed by product code. It edits that set while keeping a running total per order table in the
' shared tot array, indexed by the table's position in data.Tables. Methods that add, change or
' delete order rows move that total by the difference they cause and set the shared modifica flag.
' Most of them also write a status line and run the progress bar on Form1. The class also saves
' the set as XML and fills the local report's Ordinazione table and parameters. It exports the
' report to a PDF file, or through export to per-page temp files that Print hands to a
' PrintDocument, and dispose then closes them.
Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Imports Microsoft.Reporting.WinForms
Imports System.Text

Public Class DataTabelle

    ''' <summary>
    ''' Index of the next page PrintPage draws; only export resets it to 0, so each Print needs its
    ''' own export first.
    ''' </summary>
    Dim m_currentPageIndex As Int16 = 0
    Private data As DataSet
    ''' <summary>
    ''' One open stream per rendered page, filled by CreateStream during export; Nothing before the
    ''' first export and after dispose.
    ''' </summary>
    Private m_streams As List(Of Stream)
    ''' <summary>
    ''' Italian month names indexed by month minus one, used for the report's date text.
    ''' </summary>
    Dim mesi() As String = {"gennaio", "febbraio", "marzo", "aprile", "maggio", "giugno", "luglio", "agosto", "settembre", "ottobre", "novembre", "dicembre"}

    Sub New(ByVal file As String)
        data = New DataSet
        data.ReadXml(file)
    End Sub

    Sub New(ByVal file As XmlTextReader)
        data = New DataSet
        data.ReadXml(file)
    End Sub

    Sub New()
        data = New DataSet
    End Sub

    ''' <summary>
    ''' Keeps the given DataSet itself, so changes made here are seen through the caller's reference
    ''' too.
    ''' </summary>
    Sub New(ByVal dataset As DataSet)
        data = dataset
    End Sub

    Sub New(ByVal xml As XmlReader)
        data = New DataSet
        data.ReadXml(xml)
    End Sub

#Region "Modifica Dataset"

    ''' <summary>
    ''' The other methods address these columns by position: 1 name, 2 weight, 3 brand, 5 price, 6
    ''' quantity, 7 total. The new table lands last in data.Tables, and tot gains a matching last
    ''' slot starting at 0.
    ''' </summary>
    Public Sub aggiungiTabella(ByVal nomeTabella As String)

        Dim i As Integer
        Dim tabella As New DataTable(nomeTabella)
        With tabella

            .Columns.Add("Codice Prodotto", Type.GetType("System.String"))
            .Columns.Add("Nome Prodotto", Type.GetType("System.String"))
            .Columns.Add("Peso", Type.GetType("System.String"))
            .Columns.Add("Marca", Type.GetType("System.String"))
            .Columns.Add("Genere", Type.GetType("System.String"))
            .Columns.Add("Prezzo", Type.GetType("System.Decimal"))
            .Columns.Add("Quantità", Type.GetType("System.Int32"))
            .Columns.Add("Totale", Type.GetType("System.Decimal"))

        End With
        data.Tables.Add(tabella)
        Dim tmp() As Decimal
        tmp = tot.Clone
        ' ReDim to the old length makes one more element: with two totals, the loop copies tot(0)
        ' and tot(1) back and tot(2) is set to 0.
        ReDim tot(tmp.Length)
        For i = 0 To tmp.Length - 1
            tot(i) = tmp(i)
        Next i
        tot(tmp.Length) = 0

    End Sub

    Public Sub eliminaTabella(ByVal nomeTabella As String)
        data.Tables(nomeTabella).Clear()
        data.Tables.Remove(nomeTabella)
    End Sub

    Public Sub aggiungiTabellaGiudizi()

        Dim tabella As New DataTable("Giudizi")
        With tabella
            .Columns.Add("Codice_Prodotto", Type.GetType("System.String"))
            .Columns.Add("Giudizio", Type.GetType("System.String"))
            .Columns.Add("Contatore", Type.GetType("System.String"))
            .Columns.Add("Ultimo_Acquisto", Type.GetType("System.String"))
        End With
        data.Tables.Add(tabella)

    End Sub

    ''' <summary>
    ''' Inserts or overwrites the Giudizi row for codice, found by exact code through trovaProdotto.
    ''' giudizi(0), (1) and (2) fill Giudizio, Contatore and Ultimo_Acquisto, so the array needs at
    ''' least three items.
    ''' </summary>
    Public Sub aggiungiGiudizi(ByVal codice As String, ByVal giudizi() As String)
        Dim indice As Integer = trovaProdotto("Giudizi", codice)
        Dim Riga As DataRow
        Dim tabella As DataTable = data.Tables("Giudizi")
        If indice = -1 Then
            Riga = tabella.NewRow
            Riga.Item("Codice_Prodotto") = codice
            Riga.Item("Giudizio") = giudizi(0)
            Riga.Item("Contatore") = giudizi(1)
            Riga.Item("Ultimo_Acquisto") = giudizi(2)
            tabella.Rows.Add(Riga)
        Else
            With tabella.Rows(indice)
                .Item(1) = giudizi(0)
                .Item(2) = giudizi(1)
                .Item(3) = giudizi(2)
            End With

        End If

        tabella = Nothing

    End Sub

    ''' <summary>
    ''' For each row of the caller's table, the value in column 1 is compared with each Giudizi
    ''' code, and the first match fills columns 7, 8 and 9 of that row. The table therefore needs at
    ''' least ten columns, and rows without a match are left unchanged. An exception in one row
    ''' shows a message box, and the loop goes on with the next row.
    ''' </summary>
    Public Sub aggiungiGiudizi(ByVal Tabella As DataTable)

        Dim j As Integer
        Dim i As Integer
        Dim tabella1 As DataTable = data.Tables("Giudizi")
        For j = 0 To Tabella.Rows.Count - 1
            Try
                For i = 0 To tabella1.Rows.Count - 1
                    If Tabella.Rows(j).Item(1) = tabella1.Rows(i).Item(0) Then
                        Tabella.Rows(j).Item(7) = tabella1.Rows(i).Item(1)
                        Tabella.Rows(j).Item(8) = tabella1.Rows(i).Item(2)
                        Tabella.Rows(j).Item(9) = tabella1.Rows(i).Item(3)
                        Exit For
                    End If
                Next i
            Catch
                MsgBox("Aiuto")
            End Try
        Next j

        tabella1 = Nothing

    End Sub

    ''' <summary>
    ''' prodotto holds code, name, Peso, Marca, Genere and price as strings in that order, and the
    ''' price is converted with CDec in the current culture.
    ''' </summary>
    Public Sub aggiungiProdotto(ByVal nomeTabella As String, ByVal prodotto() As String, ByVal flat As Boolean, ByVal numero As Integer)

        Dim flag As Integer = 1
        Dim i As Integer
        Dim indice As Integer
        Dim somma As Decimal

        If flat = False Then
            flag = 0
        End If

        ' With flat True the lookup key is the name, prodotto(1), in column 1; otherwise the code,
        ' prodotto(0), in column 0.
        indice = trovaProdotto(nomeTabella, prodotto(flag), flag)

        Dim tabella As DataTable = data.Tables(nomeTabella)

        ' A new row gets Totale = numero × price, and the same amount goes to tot: price 2.5 and
        ' numero 4 give Totale 10 and add 10.
        If indice = -1 Then
            Dim row As DataRow = tabella.NewRow
            row.Item("Codice Prodotto") = prodotto(0)
            row.Item("Nome Prodotto") = prodotto(1)
            row.Item("Peso") = prodotto(2)
            row.Item("Marca") = prodotto(3)
            row.Item("Genere") = prodotto(4)
            row.Item("Prezzo") = CDec(prodotto(5))
            row.Item("Totale") = numero * CDec(prodotto(5))
            row.Item("Quantità") = numero
            tabella.Rows.Add(row)
            somma = numero * CDec(prodotto(5))
        Else
            ' An existing row keeps its stored price, not prodotto(5). Example: price 2.5,
            ' quantity 2 and numero 3 give quantity 5 and Totale 12.5, and tot rises by 7.5.
            With tabella.Rows(indice)
                .Item(6) += numero
                .Item(7) = .Item(5) * .Item(6)
                somma = .Item(5) * numero
            End With

        End If
        tabella = Nothing

        i = data.Tables.IndexOf(nomeTabella)
        tot(i) += somma

        Form1.txtDescrizione.Text = "Done. Aggiunto " & prodotto(1) & " alla lista " & nomeTabella & "."

        ' Steps the bar from 0 to 100 in one go, so its Maximum must be at least 100.
        For i = 0 To 100
            Form1.ProgressBar1.Value = i
        Next

        modifica = True

    End Sub

    Public Sub modificaQuantitàAggiunti(ByVal nomeTabella As String, ByVal info() As String, ByVal numero As Integer)

        Dim i As Integer
        Dim indice As Integer
        Dim somma As Decimal

        Dim tabella As DataTable = data.Tables(nomeTabella)
        For i = 0 To tabella.Rows.Count - 1
            ' The row is identified by name, weight, brand and price matching info(0) to info(3),
            ' and And evaluates all four tests. A match is needed: without one, i ends at
            ' Rows.Count and the access below throws.
            If tabella.Rows(i).Item(1) = info(0) And tabella.Rows(i).Item(2) = info(1) And tabella.Rows(i).Item(3) = info(2) And tabella.Rows(i).Item(5) = info(3) Then
                Exit For
            End If
        Next i
        tabella = Nothing

        ' The quantity change times the stored price is exactly how far tot moves, so a negative
        ' numero lowers both the row and the total.
        With data.Tables(nomeTabella).Rows(i)
            .Item(6) += numero
            .Item(7) = .Item(5) * .Item(6)
            somma = .Item(5) * numero
        End With

        indice = data.Tables.IndexOf(nomeTabella)
        tot(indice) += somma

        Form1.txtDescrizione.Text = "Done. Aggiunto " & info(1) & " alla lista " & nomeTabella & "."

        For i = 0 To 100
            Form1.ProgressBar1.Value = i
        Next

        modifica = True

    End Sub

    ''' <summary>
    ''' Finds the first row whose name contains nome as a substring. With no match, index stays -1
    ''' and Rows(-1) throws.
    ''' </summary>
    Public Sub aggiornaPrezzo(ByVal nomeTabella As String, ByVal nome As String, ByVal nuovoPrezzo As String)

        Dim index As Integer = -1
        Dim i As Integer, indice As Integer
        Dim tabella As DataTable = data.Tables(nomeTabella)
        For i = 0 To tabella.Rows.Count - 1
            If tabella.Rows(i).Item(1).ToString.Contains(nome) Then
                index = i
                Exit For
            End If
        Next

        tabella = Nothing
        indice = data.Tables.IndexOf(nomeTabella)
        With data.Tables(nomeTabella).Rows(index)
            ' The old Totale leaves tot before the new one is added, so tot changes only by the
            ' difference: quantity 4 going from price 2 to 3 removes 8 and adds 12.
            tot(indice) -= .Item(7)
            ' nuovoPrezzo is a String converted at run time for the multiplication, so it must
            ' parse as a number in the current culture.
            .Item(7) = nuovoPrezzo * .Item(6)
            .Item(5) = nuovoPrezzo
            tot(indice) += .Item(7)
        End With

        modifica = True

    End Sub

    ''' <summary>
    ''' Adds prezzo to the table's total without touching any row, then shows the new total on
    ''' Form1.
    ''' </summary>
    Public Sub aggiornaPrezzoAggiungi(ByVal nomeTabella As String, ByVal prezzo As String)
        Dim indice As Integer

        indice = data.Tables.IndexOf(nomeTabella)
        tot(indice) += prezzo
        Form1.txtTotspesa.Text = tot(indice)
        Form1.lblinfospesa.Text = "Nell'ordinazione " & Form1.listFile.Text
        Form1.Label8.Text = "il totale attualmente è:"
        Form1.lblTot.Text = tot(indice)

    End Sub

    ''' <summary>
    ''' Scans rows in order and returns the first index whose column colonna, as text, equals
    ''' codice, or -1. Column 0 (the code) is the default, and aggiungiProdotto passes 1 to search
    ''' by name.
    ''' </summary>
    Public Function trovaProdotto(ByVal nomeTabella As String, ByVal codice As String, Optional ByVal colonna As Integer = 0) As Integer
        Dim i As Integer
        Dim tabella As DataTable = data.Tables(nomeTabella)
        For i = 0 To tabella.Rows.Count - 1
            ' The whole value must match, so "12" does not find "112".
            If tabella.Rows(i).Item(colonna).ToString = codice Then
                Return i
            End If
        Next i
        tabella = Nothing
        Return -1
    End Function
    ''' <summary>
    ''' Like trovaProdotto but fixed to column 1 with a substring test, so the first name containing
    ''' codice wins. With no return type declared, the index comes back as Object.
    ''' </summary>
    Public Function trovaProdottoCeliachia(ByVal nomeTabella As String, ByVal codice As String)
        Dim i As Integer
        Dim tabella As DataTable = data.Tables(nomeTabella)
        For i = 0 To tabella.Rows.Count - 1
            If tabella.Rows(i).Item(1).ToString.Contains(codice) Then
                Return i
            End If
        Next i
        tabella = Nothing
        Return -1
    End Function
    ''' <summary>
    ''' Returns the position that also indexes tot, or -1 when no TableName matches.
    ''' </summary>
    Public Function trovaTabella(ByVal nomeTabella As String) As Integer

        Dim i As Integer
        For i = 0 To data.Tables.Count - 1
            If data.Tables(i).TableName = nomeTabella Then
                Return i
            End If
        Next i
        Return -1

    End Function

    ''' <summary>
    ''' An absent code changes nothing. The status text reads the row before Delete, because Item
    ''' cannot read a deleted row.
    ''' </summary>
    Public Sub eliminaProdotto(ByVal nomeTabella As String, ByVal codice As String)

        Dim indice As Integer = trovaProdotto(nomeTabella, codice)
        If indice = -1 Then
            Exit Sub
        End If
        Dim i As Integer = data.Tables.IndexOf(nomeTabella)

        With data.Tables(nomeTabella).Rows(indice)
            tot(i) -= CDec(.Item(7))
            Form1.txtDescrizione.Text = "Done. Eliminato " & .Item(1) & " dall'ordinazione " & nomeTabella & "."
            ' A row added since the last AcceptChanges is removed at once; any other row stays in
            ' Rows, marked Deleted, until changes are accepted.
            .Delete()
        End With

        Form1.lblTot.Text = tot(i)

        modifica = True

        For indice = 0 To 100
            Form1.ProgressBar1.Value = indice
        Next

    End Sub

    ''' <summary>
    ''' Uses the same four-field match as modificaQuantitàAggiunti, with the same need for a match,
    ''' then updates tot and the labels as the code-based overload does.
    ''' </summary>
    Public Sub eliminaProdotto(ByVal nomeTabella As String, ByVal info() As String)

        Dim i As Integer
        Dim index As Integer = data.Tables.IndexOf(nomeTabella)
        Dim tabella As DataTable = data.Tables(nomeTabella)
        For i = 0 To tabella.Rows.Count - 1
            If tabella.Rows(i).Item(1) = info(0) And tabella.Rows(i).Item(2) = info(1) And tabella.Rows(i).Item(3) = info(2) And tabella.Rows(i).Item(5) = info(3) Then
                Exit For
            End If
        Next i
        tabella = Nothing

        With data.Tables(nomeTabella).Rows(i)
            tot(index) -= CDec(.Item(7))
            Form1.txtDescrizione.Text = "Done. Eliminato " & .Item(1) & " dall'ordinazione " & nomeTabella & "."
            .Delete()
        End With

        Form1.lblTot.Text = tot(index)

        modifica = True

        For i = 0 To 100
            Form1.ProgressBar1.Value = i
        Next

    End Sub

    Public Sub annullaAggiunta(ByVal nomeTabella As String, ByVal codice As String)

        ' The row is read first inside the Try, so an absent code reaches the message before tot
        ' or any row changes.
        Dim indice As Integer = trovaProdotto(nomeTabella, codice)
        Dim index As Integer = data.Tables.IndexOf(nomeTabella)
        Dim prodotto As DataRow = Nothing

        Try
            ' A code not in the order gives -1, and the row access throws into the message below.
            prodotto = data.Tables(nomeTabella).Rows(indice)
            Form1.txtDescrizione.Text = "Done. Annullato l'aggiunta del prodotto " & prodotto.Item(1) & " all'ordinazione " & nomeTabella & "."
            For indice = 0 To 100
                Form1.ProgressBar1.Value = indice
            Next
            tot(index) -= CDec(prodotto.Item(7))
            prodotto.Delete()
        Catch
            MsgBox("Il prodotto non è stato aggiunto alla lista.", MsgBoxStyle.Exclamation, "Info")
        End Try

        prodotto = Nothing
        ' Set whether or not the row was found.
        modifica = True

    End Sub

#End Region

#Region "Esportare file"
    ''' <summary>
    ''' Writes every table in the set, not just one, to Celiachia.xml in the salva folder.
    ''' </summary>
    Public Sub salvaDataset()
        data.WriteXml(salva & "\Celiachia.xml")
    End Sub

    ''' <summary>
    ''' Also writes the whole set, including any order tables it holds, but to Giudizi.xml.
    ''' </summary>
    Public Sub salvaGiudizi()
        data.WriteXml(salva & "\Giudizi.xml")
    End Sub

#End Region

#Region "Informazioni Tabella"

    ''' <summary>
    ''' Both overloads hand out the set's own DataTable, so edits through it bypass tot.
    ''' </summary>
    Public Function GetTables(ByVal nomeTabella As String) As DataTable
        Return data.Tables(nomeTabella)
    End Function

    Public Function GetTables(ByVal index As Integer) As DataTable
        Return data.Tables(index)
    End Function

    Public Function GetDataSet() As DataSet
        Return data
    End Function

    ''' <summary>
    ''' ReadXml into a set that already has tables adds the file's tables and rows to it, and tot is
    ''' not resized here.
    ''' </summary>
    Public Sub leggereFileXML(ByVal file As String)
        ' Read through a stream: as a URI, a backslash in the name would be taken for a folder.
        Using lettore As New StreamReader(file)
            data.ReadXml(lettore)
        End Using
    End Sub

#End Region

#Region "Report"
    ''' <summary>
    ''' Copies the eight columns of utente's table by position into the report's Ordinazione table,
    ''' then sets six parameters. These are the date, four header values from info(0) to info(3),
    ''' and totale as Somma.
    ''' </summary>
    Public Sub creaReport(ByVal tabella As String, ByVal info() As String, ByVal totale As String)

        Dim indice As Integer
        localreport.ordine.Ordinazione.Rows.Clear()
        With utente.GetTables(tabella)
            For indice = 0 To .Rows.Count - 1
                Dim row As DataRow = .Rows(indice)
                localreport.ordine.Ordinazione.AddOrdinazioneRow(row(0), row(1), row(2), row(3), row(4), row(5), row(6), row(7))
            Next
        End With
        ' This local Date hides the data field for the rest of the method, so data below is
        ' today's date, not the DataSet.
        Dim data As Date
        data = Date.Today

        ' Builds day, Italian month name and year: month 3 picks mesi(2), "marzo".
        Dim rp1 As New ReportParameter("data", data.Day & " " & mesi(data.Month - 1) & " " & data.Year)
        Dim rp2 As New ReportParameter("intNome", info(0))
        Dim rp3 As New ReportParameter("Nome", info(1))
        Dim rp4 As New ReportParameter("intRicetta", info(2))
        Dim rp5 As New ReportParameter("Ricetta", info(3))
        Dim rp6 As New ReportParameter("Somma", totale)
        Dim rps() As ReportParameter = New ReportParameter() {rp1, rp2, rp3, rp4, rp5, rp6}
        localreport.ReportViewer1.LocalReport.SetParameters(rps)

    End Sub

    Public Sub esportaReport(ByVal path As String)

        Dim warnings() As Warning = Nothing
        Dim streamIds() As String = Nothing
        Dim mimeType As String = Nothing
        Dim filenameExtension As String = Nothing

        Dim deviceInfo As String = _
        "<DeviceInfo>" & vbCrLf & _
        "  <OutputFormat>PDF</OutputFormat>" & vbCrLf & _
        "  <PageWidth>8.5in</PageWidth>" & vbCrLf & _
        "  <PageHeight>11in</PageHeight>" & vbCrLf & _
        "  <MarginTop>0.25in</MarginTop>" & vbCrLf & _
        "  <MarginLeft>0.4in</MarginLeft>" & vbCrLf & _
        "  <MarginRight>0.4in</MarginRight>" & vbCrLf & _
        "  <MarginBottom>0.25in</MarginBottom>" & vbCrLf & _
        "</DeviceInfo>"

        ' The whole PDF comes back as one byte array. FileMode.Create replaces any existing file
        ' at path.
        Dim bytes() As Byte = localreport.ReportViewer1.LocalReport.Render( _
            "PDF", deviceInfo, mimeType, deviceInfo, filenameExtension, streamIds, warnings)
        Using fs As System.IO.FileStream = New System.IO.FileStream(path, System.IO.FileMode.Create)
            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Sets the same header parameters as creaReport, without Somma and without refilling the
    ''' Ordinazione rows.
    ''' </summary>
    Public Sub modificaReport(ByVal info() As String)

        Dim data As Date = Date.Today
        Dim mese As Int16 = data.Month - 1

        Dim rp1 As New ReportParameter("data", data.Day & " " & mesi(mese) & " " & data.Year)
        Dim rp2 As New ReportParameter("intNome", info(0))
        Dim rp3 As New ReportParameter("Nome", info(1))
        Dim rp4 As New ReportParameter("intRicetta", info(2))
        Dim rp5 As New ReportParameter("Ricetta", info(3))
        Dim rps() As ReportParameter = New ReportParameter() {rp1, rp2, rp3, rp4, rp5}
        localreport.ReportViewer1.LocalReport.SetParameters(rps)

    End Sub

    ''' <summary>
    ''' Called by Render during export for each page. Every stream goes into m_streams so PrintPage
    ''' can read it later.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, _
      ByVal fileNameExtension As String, ByVal encoding As Encoding, _
      ByVal mimeType As String, ByVal willSeek As Boolean) As Stream

        ' One file per page, numbered from 0, as every stream stays open until dispose.
        Dim nomeFile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), setting.cognome & m_streams.Count)
        ' FileMode.Create overwrites page files an earlier export left under the same name.
        Dim stream As Stream = New FileStream(nomeFile & fileNameExtension, _
           FileMode.Create)
        m_streams.Add(stream)
        Return stream

    End Function

    ''' <summary>
    ''' Must run before Print, which only reads m_streams; it also resets the page index.
    ''' </summary>
    Public Sub export()

        m_currentPageIndex = 0
        Dim warnings() As Warning = Nothing
        Dim deviceInfo As String = "<DeviceInfo>" _
           & "  <OutputFormat>EMF</OutputFormat>" _
           & "  <PageWidth>8.5in</PageWidth>" _
           & "  <PageHeight>11in</PageHeight>" _
           & "  <MarginTop>0.25in</MarginTop>" _
           & "  <MarginLeft>0.25in</MarginLeft>" _
           & "  <MarginRight>0.25in</MarginRight>" _
           & "  <MarginBottom>0.25in</MarginBottom>" _
           & "</DeviceInfo>"

        ' Streams of an earlier export that was never disposed are closed first.
        If m_streams IsNot Nothing Then dispose()
        m_streams = New List(Of Stream)()
        localreport.ReportViewer1.LocalReport.Render("image", deviceInfo, _
           AddressOf CreateStream, warnings)

        Dim s As Stream
        ' Writing leaves each stream at its end, and position 0 lets Metafile read the page from
        ' the start.
        For Each s In m_streams
            s.Position = 0
        Next s

    End Sub

    ''' <summary>
    ''' Each call draws the current stream as a Metafile over the full page bounds, then advances.
    ''' With 3 pages, the index reaches 3 after the third call and HasMorePages turns False, ending
    ''' the job.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        Dim pageImage As New Metafile(m_streams(m_currentPageIndex))
        ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        pageImage.Dispose()
        m_currentPageIndex += 1
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)

    End Sub

    ''' <summary>
    ''' Returns silently when export produced no pages. An invalid printer setting shows a message
    ''' and prints nothing.
    ''' </summary>
    Public Sub Print(ByVal settings As PrinterSettings)

        If (m_streams Is Nothing) OrElse (m_streams.Count = 0) Then
            Exit Sub
        End If

        Dim printDoc As New PrintDocument()
        printDoc.PrinterSettings = settings
        If Not printDoc.PrinterSettings.IsValid Then
            Dim msg As String = String.Format( _
               "Can't find printer ""{0}"".", "PDFCreator")
            MsgBox(msg)
            Return
        End If

        AddHandler printDoc.PrintPage, AddressOf PrintPage
        printDoc.Print()

    End Sub

    ''' <summary>
    ''' Closes every page stream and drops the list; the temp files remain on disk. m_streams must
    ''' not be Nothing here, which export checks before calling.
    ''' </summary>
    Public Sub dispose()

        For Each s As Stream In m_streams
            s.Close()
        Next s
        m_streams = Nothing

    End Sub
#End Region


End Class
