' Stand-in for Microsoft.Reporting.WinForms (ReportViewer), which no package registry serves here.
' It reads the embedded RDLC report (parameters, data sets, text boxes, a table), fills it with the
' parameters and the rows of the data sources that the program hands it, lays the page out plainly
' and shows it (ReportViewer), writes it as PDF (PDFsharp) or as EMF pages (Render "image").
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D
Imports System.Text
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Public Delegate Function CreateStreamCallback(ByVal name As String, ByVal extension As String, ByVal encoding As Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream

''' <summary>
''' Warning has no members here, unlike the library's Warning, which carries a code, message,
''' severity and the object concerned; the warnings returned are always empty.
''' </summary>
Public Class Warning
End Class

''' <summary>
''' This holds a single string value, unlike the library's ReportParameter, which keeps a collection
''' of values and a visibility flag.
''' </summary>
Public Class ReportParameter
    Public Property Name As String
    Public Property Value As String

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class

''' <summary>
''' Only a parameterless constructor exists here; the library's class can also take the name and
''' value in its constructor.
''' </summary>
Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object
End Class

Public Class ReportViewer
    Inherits UserControl

    Public ReadOnly Property LocalReport As New LocalReport
    ''' <summary>
    ''' These flags are stored but change nothing, since this control draws no toolbar, unlike the
    ''' library's viewer, whose toolbar buttons they show or hide.
    ''' </summary>
    Public Property ShowExportButton As Boolean = True
    Public Property ShowPrintButton As Boolean = True
    Private pagine As List(Of Pagina)

    Public Sub New()
        AutoScroll = True
        BackColor = Color.Gray
        DoubleBuffered = True
    End Sub

    Public Sub RefreshReport()
        pagine = LocalReport.Impagina(Nothing)
        Dim alto As Integer = 10
        For Each p In pagine
            alto += CInt(p.Altezza * 96 / 72) + 10
        Next
        If pagine.Count > 0 Then AutoScrollMinSize = New Size(CInt(pagine(0).Larghezza * 96 / 72) + 20, alto)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If pagine Is Nothing Then Return
        Dim y As Single = 10
        For Each p In pagine
            Dim stato = e.Graphics.Save()
            e.Graphics.TranslateTransform(10 + AutoScrollPosition.X, y + AutoScrollPosition.Y)
            e.Graphics.ScaleTransform(96.0F / 72, 96.0F / 72)
            e.Graphics.FillRectangle(Brushes.White, 0, 0, p.Larghezza, p.Altezza)
            For Each c In p.Celle
                Using f As New Font(FontFamily.GenericSansSerif, c.Corpo, If(c.Grassetto, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.World),
                      riga As New StringFormat(StringFormatFlags.NoWrap) With {.Trimming = StringTrimming.EllipsisCharacter}
                    e.Graphics.DrawString(c.Testo, f, Brushes.Black, New RectangleF(c.X, c.Y, c.Larghezza, c.Altezza + c.Corpo), riga)
                End Using
            Next
            e.Graphics.Restore(stato)
            y += p.Altezza * 96 / 72 + 10
        Next
    End Sub
End Class

''' <summary>Text of the page, in points from the page's top left corner.</summary>
Friend Class Cella
    Public X, Y, Larghezza, Altezza, Corpo As Single
    Public Testo As String
    Public Grassetto As Boolean
End Class

Friend Class Pagina
    Public Larghezza, Altezza As Single
    Public Celle As New List(Of Cella)
End Class

Public Class LocalReport
    Public Property ReportEmbeddedResource As String

    Shared Sub New()
        ' Fonts for the PDF come with PDFsharp; it finds none of its own on Linux.
        PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfSharp.Snippets.Font.FailsafeFontResolver()
    End Sub

    Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    Private ReadOnly valori As New Dictionary(Of String, String)

    Private Function Definizione() As XElement
        For Each a In AppDomain.CurrentDomain.GetAssemblies()
            If a.IsDynamic Then Continue For
            Dim s = a.GetManifestResourceStream(ReportEmbeddedResource)
            If s IsNot Nothing Then
                Using s
                    Return XElement.Load(s)
                End Using
            End If
        Next
        Throw New InvalidOperationException("The report definition '" & ReportEmbeddedResource & "' has not been specified")
    End Function

    Private Shared Function Figli(ByVal e As XElement, ByVal nome As String) As IEnumerable(Of XElement)
        Return e.Elements().Where(Function(x) x.Name.LocalName = nome)
    End Function

    Private Shared Function Figlio(ByVal e As XElement, ByVal nome As String) As XElement
        Return If(e Is Nothing, Nothing, Figli(e, nome).FirstOrDefault())
    End Function

    Private Shared Function Testo(ByVal e As XElement, ByVal nome As String) As String
        Dim f = Figlio(e, nome)
        Return If(f Is Nothing, Nothing, f.Value)
    End Function

    Public Sub SetParameters(ByVal parametri As IEnumerable(Of ReportParameter))
        Dim dichiarati = Definizione().Descendants().Where(Function(x) x.Name.LocalName = "ReportParameter").Select(Function(x) x.Attribute("Name").Value).ToList()
        For Each p In parametri
            If Not dichiarati.Contains(p.Name) Then
                Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
            End If
        Next
        For Each p In parametri
            valori(p.Name) = p.Value
        Next
    End Sub

    ''' <summary>Lengths such as 2.5cm, 1in, 10pt or 20mm, in points.</summary>
    Private Shared Function Punti(ByVal misura As String, ByVal predefinito As Single) As Single
        If String.IsNullOrEmpty(misura) Then Return predefinito
        misura = misura.Trim()
        Dim unita = misura.Substring(misura.Length - 2).ToLowerInvariant()
        Dim n = Single.Parse(misura.Substring(0, misura.Length - 2), Globalization.CultureInfo.InvariantCulture)
        Select Case unita
            Case "in" : Return n * 72
            Case "cm" : Return n * 72 / 2.54F
            Case "mm" : Return n * 72 / 25.4F
            Case Else : Return n
        End Select
    End Function

    ''' <summary>Text box values: a literal, or an expression of quoted strings, Parameters!X.Value and Fields!X.Value joined with &amp;.</summary>
    Private Function Valuta(ByVal espressione As String, ByVal riga As Object, ByVal campi As Dictionary(Of String, String)) As String
        If espressione Is Nothing Then Return ""
        If Not espressione.StartsWith("=") Then Return espressione
        Dim risultato As New StringBuilder
        For Each parte In espressione.Substring(1).Split("&"c)
            parte = parte.Trim()
            If parte.StartsWith("""") Then
                risultato.Append(parte.Trim(""""c))
            ElseIf parte.StartsWith("Parameters!") Then
                Dim v As String = Nothing
                valori.TryGetValue(parte.Substring(11).Replace(".Value", ""), v)
                risultato.Append(v)
            ElseIf parte.StartsWith("Fields!") AndAlso riga IsNot Nothing Then
                Dim campo = parte.Substring(7).Replace(".Value", "")
                If campi.ContainsKey(campo) Then campo = campi(campo)
                Dim pd = TypeDescriptor.GetProperties(riga).Find(campo, True)
                If pd IsNot Nothing Then risultato.Append(Convert.ToString(pd.GetValue(riga)))
            End If
        Next
        Return risultato.ToString()
    End Function

    Private Function Righe(ByVal nome As String) As IEnumerable
        For Each ds In DataSources
            If ds.Name = nome Then
                Dim v = ds.Value
                If TypeOf v Is IListSource Then v = DirectCast(v, IListSource).GetList()
                Return DirectCast(v, IEnumerable)
            End If
        Next
        ' A data set with no matching source gives no rows here, whereas the library stops with an
        ' error saying no data source instance was supplied.
        Return New Object() {}
    End Function

    ''' <summary>Lays the report out in pages; the page size and margins come from deviceInfo, else from the report.</summary>
    Friend Function Impagina(ByVal deviceInfo As String) As List(Of Pagina)
        Dim rdl = Definizione()
        Dim info = If(String.IsNullOrEmpty(deviceInfo), Nothing, XElement.Parse(deviceInfo))
        Dim misura = Function(nomeInfo As String, nomeRdl As String, predefinito As Single) Punti(If(Testo(info, nomeInfo), Testo(rdl, nomeRdl)), predefinito)
        Dim larghezza = misura("PageWidth", "PageWidth", 612), altezza = misura("PageHeight", "PageHeight", 792)
        Dim sopra = misura("MarginTop", "TopMargin", 36), sinistra = misura("MarginLeft", "LeftMargin", 36)
        Dim utile = altezza - sopra - misura("MarginBottom", "BottomMargin", 36)
        Dim celle As New List(Of Cella)

        Dim aggiungi = Sub(tb As XElement, x As Single, y As Single, w As Single, h As Single, riga As Object, campi As Dictionary(Of String, String))
                           Dim stile = Figlio(tb, "Style")
                           celle.Add(New Cella With {.X = x, .Y = y, .Larghezza = w, .Altezza = h,
                               .Testo = Valuta(Testo(tb, "Value"), riga, campi),
                               .Corpo = Punti(Testo(stile, "FontSize"), 10),
                               .Grassetto = Testo(stile, "FontWeight") = "Bold"})
                       End Sub

        Dim corpo = Figlio(Figlio(rdl, "Body"), "ReportItems")
        For Each voce In If(corpo Is Nothing, New XElement() {}, corpo.Elements())
            Dim x = Punti(Testo(voce, "Left"), 0), y = Punti(Testo(voce, "Top"), 0)
            If voce.Name.LocalName = "Textbox" Then
                aggiungi(voce, x, y, Punti(Testo(voce, "Width"), 144), Punti(Testo(voce, "Height"), 14), Nothing, Nothing)
            ElseIf voce.Name.LocalName = "Table" Then
                Dim nomeDati = Testo(voce, "DataSetName")
                Dim campi As New Dictionary(Of String, String)
                For Each ds In rdl.Descendants().Where(Function(d) d.Name.LocalName = "DataSet" AndAlso CStr(d.Attribute("Name")) = nomeDati)
                    For Each f In ds.Descendants().Where(Function(d) d.Name.LocalName = "Field")
                        campi(f.Attribute("Name").Value) = Testo(f, "DataField")
                    Next
                Next
                Dim larghezze = Figli(Figlio(voce, "TableColumns"), "TableColumn").Select(Function(c) Punti(Testo(c, "Width"), 72)).ToList()
                Dim riga = Sub(tr As XElement, dati As Object)
                               Dim h = Punti(Testo(tr, "Height"), 14)
                               ' A row that would cross the page's end starts on the next page.
                               If y Mod utile + h > utile Then y += utile - y Mod utile
                               Dim cx = x, i = 0
                               For Each tc In Figli(Figlio(tr, "TableCells"), "TableCell")
                                   Dim tb = Figlio(Figlio(tc, "ReportItems"), "Textbox")
                                   If tb IsNot Nothing Then aggiungi(tb, cx, y, larghezze(i), h, dati, campi)
                                   cx += larghezze(i)
                                   i += 1
                               Next
                               y += h
                           End Sub
                For Each tr In Figli(Figlio(Figlio(voce, "Header"), "TableRows"), "TableRow")
                    riga(tr, Nothing)
                Next
                For Each dati In Righe(nomeDati)
                    For Each tr In Figli(Figlio(Figlio(voce, "Details"), "TableRows"), "TableRow")
                        riga(tr, dati)
                    Next
                Next
            End If
        Next

        Dim pagine As New List(Of Pagina)
        For Each c In celle
            Dim n = CInt(Math.Floor(c.Y / utile))
            While pagine.Count <= n
                pagine.Add(New Pagina With {.Larghezza = larghezza, .Altezza = altezza})
            End While
            c.Y = c.Y - n * utile + sopra
            c.X += sinistra
            pagine(n).Celle.Add(c)
        Next
        If pagine.Count = 0 Then pagine.Add(New Pagina With {.Larghezza = larghezza, .Altezza = altezza})
        Return pagine
    End Function

    ''' <summary>
    ''' The format argument is ignored and the result is always PDF, unlike the library, which
    ''' renders the format asked for, such as Excel or Word.
    ''' </summary>
    Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
        Dim doc As New PdfDocument
        For Each p In Impagina(deviceInfo)
            Dim pagina = doc.AddPage()
            pagina.Width = XUnit.FromPoint(p.Larghezza)
            pagina.Height = XUnit.FromPoint(p.Altezza)
            Using g = XGraphics.FromPdfPage(pagina)
                For Each c In p.Celle
                    Dim f As New XFont("Segoe WP", c.Corpo, If(c.Grassetto, XFontStyleEx.Bold, XFontStyleEx.Regular))
                    g.DrawString(c.Testo, f, XBrushes.Black, New XPoint(c.X, c.Y + c.Corpo))
                Next
            End Using
        Next
        Using ms As New MemoryStream
            doc.Save(ms, False)
            mimeType = "application/pdf"
            fileNameExtension = "pdf"
            streams = New String() {}
            warnings = New Warning() {}
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>One EMF page per stream; the text is written as filled polygons of its glyph outlines.</summary>
    Public Sub Render(ByVal format As String, ByVal deviceInfo As String, ByVal createStream As CreateStreamCallback, ByRef warnings As Warning())
        ' The format is ignored here too: the pages are always EMF, and deviceInfo only sets the
        ' page size and margins, whatever output format it names.
        Dim n = 0
        For Each p In Impagina(deviceInfo)
            Dim s = createStream("pagina" & n, ".emf", Nothing, "image/x-emf", True)
            Emf.Scrivi(s, p)
            n += 1
        Next
        warnings = New Warning() {}
    End Sub
End Class

''' <summary>A plain enhanced metafile: header, fill mode, a black brush, one polypolygon per text, end.</summary>
Friend Module Emf
    ' Device units of 1/100 inch.
    Private Const Scala As Single = 100.0F / 72

    Friend Sub Scrivi(ByVal s As Stream, ByVal p As Pagina)
        Dim corpo As New MemoryStream
        Dim w As New BinaryWriter(corpo)
        Dim record = Sub(tipo As Integer, dati As Integer())
                         w.Write(tipo)
                         w.Write(8 + dati.Length * 4)
                         For Each d In dati
                             w.Write(d)
                         Next
                     End Sub
        Dim numeroRecord = 5
        record(19, {1}) ' EMR_SETPOLYFILLMODE: ALTERNATE, for the holes of the glyphs
        record(39, {1, 0, 0, 0}) ' EMR_CREATEBRUSHINDIRECT: brush 1, solid black
        record(37, {1}) ' EMR_SELECTOBJECT
        For Each c In p.Celle
            If String.IsNullOrEmpty(c.Testo) Then Continue For
            Using percorso As New GraphicsPath
                percorso.AddString(c.Testo, FontFamily.GenericSansSerif, If(c.Grassetto, 1, 0), c.Corpo, New PointF(c.X, c.Y), StringFormat.GenericTypographic)
                percorso.Flatten()
                ' One polygon per figure of the outline; a figure of fewer than 3 points fills nothing.
                Dim punti = percorso.PathPoints, tipi = percorso.PathTypes
                Dim figure As New List(Of List(Of PointF))
                For i = 0 To tipi.Length - 1
                    If (tipi(i) And 7) = 0 Then figure.Add(New List(Of PointF))
                    figure(figure.Count - 1).Add(punti(i))
                Next
                figure.RemoveAll(Function(f) f.Count < 3)
                If figure.Count = 0 Then Continue For
                Dim dati As New List(Of Integer) From {0, 0, CInt(p.Larghezza * Scala), CInt(p.Altezza * Scala), figure.Count, figure.Sum(Function(f) f.Count)}
                dati.AddRange(figure.Select(Function(f) f.Count))
                For Each pt In figure.SelectMany(Function(f) f)
                    dati.Add(CInt(pt.X * Scala))
                    dati.Add(CInt(pt.Y * Scala))
                Next
                record(8, dati.ToArray()) ' EMR_POLYPOLYGON
                numeroRecord += 1
            End Using
        Next
        record(14, {0, 16, 20}) ' EMR_EOF
        Dim larghezza = CInt(p.Larghezza * Scala), altezza = CInt(p.Altezza * Scala)
        Dim h As New BinaryWriter(s)
        h.Write(1) : h.Write(88) ' EMR_HEADER
        h.Write(0) : h.Write(0) : h.Write(larghezza) : h.Write(altezza) ' bounds
        h.Write(0) : h.Write(0) : h.Write(CInt(larghezza * 25.4)) : h.Write(CInt(altezza * 25.4)) ' frame, 0.01 mm
        h.Write(&H464D4520) : h.Write(&H10000) : h.Write(CInt(88 + corpo.Length)) : h.Write(numeroRecord)
        h.Write(CShort(2)) : h.Write(CShort(0)) ' handles, reserved
        h.Write(0) : h.Write(0) : h.Write(0) ' description, palette
        h.Write(larghezza) : h.Write(altezza) ' device in pixels
        h.Write(CInt(larghezza * 0.254)) : h.Write(CInt(altezza * 0.254)) ' device in millimetres
        corpo.WriteTo(s)
        h.Flush()
    End Sub
End Module
