' Holds the shared state that the forms read and write directly: data tables, binding sources, one
' total per user list, and report and print flags. It also saves the user's settings as XML in the
' salva folder and reads them back. esistesettaggi creates that folder and reports whether
' setting.xml exists, leggisettaggi replaces setting with the file's contents, and scrivisettaggi
' writes setting back. calcolaEtà turns the stored birth date and sex into the monthly amount
' totSpesa. aggiornaTot keeps tot aligned with the lists after one is removed, and
' aggiornaContatore stamps printed products and saves their ratings.
Imports System.Net.Mail
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports Celiachia.localreport
Imports Celiachia.Settaggi
Imports System.Windows.Forms

Module Module1

#Region "Variabili di tipo Globale"

    Public cl As SmtpClient
    Public mess As MailMessage

    Public celiachia As DataTabelle
    Public utente As DataTabelle
    Public sourceData As BindingSource
    Public sourceGenere As BindingSource
    Public sourceMarca As BindingSource
    Public sourceUtente As BindingSource
    ''' <summary>
    ''' One total per user list, in the same order as the entries of Form1.listFile; localreport
    ''' looks totals up by that position.
    ''' </summary>
    Public tot() As Decimal
    Public reportUtenteProdotti As Boolean = False
    Public modifica As Boolean = False

    Public preferenzeProdotti As DataTabelle
    Public listFi As Int32

    Dim formPrincipale As MainForm
    Public directoryFileMail As String 'directory dove andare a prendere i file da mandare per posta elettronica
    Public indiceProdotto As Int64
    Public inizio As Boolean 'questa costante è inizializzata
    ' a TRUE all'avvio dell'applicazzione ùper prendere le informazioni per la statistica.
    Public posta As Boolean
    Public flat As Integer 'flat viene utilizzato nei report per dire all'utente cosa stampare o cosa non stampare. Quando è ad 1 (un) allora tutti
    'gli elementi nel report della statistica vengono stampati, quando è zero viene stampato solo il messaggio di errore (NESSUN VALORE TROVATO...)
    Public table As DataTable
    Public item As Integer
    Public stampa As Boolean
    Public stampa1 As Boolean
    Public totSpesa As Decimal

#End Region

#Region "Variabili private solo di questo modulo"
    'gestione dei settaggi dell'applicazione(NOME, DATA DIRECTORY BAK)
    Public salva As String = System.IO.Path.GetPathRoot("Al Diavolo la farina") + "File"
#End Region

    Public temp As String
    Public setting As New Settaggi

    ''' <summary>
    ''' Four amounts, one per age band, picked by calcolaEtà; index 3 is the only place uomo and
    ''' donna differ.
    ''' </summary>
    Public uomo() As Decimal = {45, 62, 94, 140}
    Public donna() As Decimal = {45, 62, 94, 99}

    'posta elettronica 19/aprile.2006
    Public prov() As String = {"smtp.albacom.net", "out.aliceposta.it", "smtp.aruba.it", "mail.clubnet.tin.it", "smtp.tiscali.it", "smtp.fastwebnet.it", "mail.galactica.it", "mail.inwind.it", "smtp.infinito", "mail.interfree.it", "mail.jumpy.it", "smtp.katamail.com", "mail.libero.it", "mail.monrif.net", "relay.poste.it", "mail.supereva.it", "mail.tin.it", "smtp.tin.it", "smtp.tiscali.it", "out.virgilio.it", "smtp.mail.yahoo.it"}
    Public estensioni() As String = {"@albacom.it", "@alice.it", "@aruba.it", "", "@tiscali.it", "@fastwebnet.it", "@galactica.it", "@inwind.it", "@infinito.it", "@interfree.it", "@jumpy.it", "@kataweb.it", "@libero", "@galactica.it", "@poste.it", "@supereva.it", "@tin.it", "@tin.it", "@tiscali.it", "@virgilio.it", "@yahoo.it"}
    Public last As Short = -1
    Public swich As Boolean = True
    Sub scrivisettaggi()
        'Questa funzione viene usata per salvare i settaggi dell'applicazione all'interno del file setting.xml

        'AGGIORNA FILE XML CON LE NUOVE MODIFICHE
        Dim scrittore As StreamWriter

        ' The whole setting object is serialized, so every public member of Settaggi lands in the
        ' file.
        Dim serializer As New XmlSerializer(GetType(Settaggi))
        ' Append is False, so each save overwrites setting.xml completely rather than adding to
        ' it.
        scrittore = New StreamWriter(salva + "\setting.xml", False)

        serializer.Serialize(scrittore, setting)

        ' Closing flushes the writer; without it the XML on disk could be cut short.
        scrittore.Close()

    End Sub

    Public Sub leggisettaggi()

        Dim leggitore As StreamReader
        Dim deserializer As New XmlSerializer(GetType(Settaggi))
        ' The reader is opened outside the Try, so a missing setting.xml throws here;
        ' esistesettaggi reports that case.
        leggitore = New StreamReader(salva + "\setting.xml")

        Try
            ' The deserialized object replaces setting outright, and Finally closes the reader
            ' even when the XML cannot be parsed.
            setting = DirectCast(deserializer.Deserialize(leggitore), Settaggi)
        Finally
            leggitore.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Creating the folder here means scrivisettaggi can write on first run. The function returns
    ''' True only when setting.xml is already present.
    ''' </summary>
    Function esistesettaggi() As Boolean
        If My.Computer.FileSystem.DirectoryExists(salva) = False Then
            My.Computer.FileSystem.CreateDirectory(salva)
        End If
        If My.Computer.FileSystem.FileExists(salva + "\setting.xml") = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Removes element i from tot and shifts later elements down one place. For example, tot = {10,
    ''' 20, 30} with i = 1 is copied to temp and resized to two slots. The first loop then sets
    ''' tot(0) = 10 and the second sets tot(1) = temp(2) = 30. i must lie between 0 and the last
    ''' index.
    ''' </summary>
    Public Sub aggiornaTot(ByVal i As Integer)
        Dim j As Integer

        Dim temp() As Decimal = tot.Clone
        ' ReDim without Preserve clears tot, so both loops must refill every slot from temp.
        ReDim tot(tot.Length - 2)
        For j = 0 To i - 1 Step 1
            tot(j) = temp(j)
        Next
        For j = i To tot.Length - 1 Step 1
            Try
                tot(j) = temp(j + 1)
            Catch
                Exit For
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Every product in Prodotti is compared with every row of the user's table nomeTabella. A
    ''' product matches when its column 1 equals the row's column 0. For each match it stamps
    ''' today's GMT date into column 8 and hands column 7 and that date to aggiungiGiudizi, keyed by
    ''' column 1. Ratings are saved once after the loops.
    ''' </summary>
    Public Sub aggiornaContatore(ByVal nomeTabella As String)
        Dim temp(3) As String
        Dim prendi As System.Data.DataTable
        Dim j, k As Integer
        ' adattaGriglia at the end runs on this newly created MainForm instance.
        formPrincipale = New MainForm
        prendi = celiachia.GetTables("Prodotti")
        For j = 0 To prendi.Rows.Count - 1
            For k = 0 To utente.GetTables(nomeTabella).Rows.Count - 1 Step 1
                If prendi.Rows(j).Item(1) = utente.GetTables(nomeTabella).Rows(k)(0) Then
                    ' The date is written before column 8 is read two lines below, so temp(2)
                    ' carries the new date.
                    prendi.Rows(j)(8) = My.Computer.Clock.GmtTime.ToLongDateString
                    temp(0) = prendi.Rows(j).Item(7).ToString
                    temp(1) = ""
                    temp(2) = prendi.Rows(j).Item(8).ToString
                    preferenzeProdotti.aggiungiGiudizi(prendi.Rows(j).Item(1), temp)
                End If
            Next
        Next
        prendi = Nothing
        ' Saving once after both loops writes all matched products in one pass.
        preferenzeProdotti.salvaGiudizi()
        formPrincipale.adattaGriglia()
    End Sub

    ''' <summary>
    ''' The age is the difference in years, minus one if this year's birthday is still ahead. For
    ''' example, a year gap of 24 with birth month 6, day 15, and today month 6, day 10 gives 23.
    ''' </summary>
    Sub calcolaEtà()
        Dim età As Integer

        età = My.Computer.Clock.LocalTime.Year - setting.data.Year

        If My.Computer.Clock.LocalTime.Month < setting.data.Month Then

            età = età - 1

        End If

        If My.Computer.Clock.LocalTime.Month = setting.data.Month And My.Computer.Clock.LocalTime.Day < setting.data.Day Then

            età = età - 1

        End If

        If My.Computer.Clock.LocalTime.Month - setting.data.Month = 0 And My.Computer.Clock.LocalTime.Day - setting.data.Day = 0 Then
            MsgBox("Buon Compleanno " & setting.nome & " per i tuoi " & età & " anni!", MsgBoxStyle.Information, "Compleanno")

        End If

        ' Monthly allowance by age: 0 or 1 gives 45, up to 4 gives 62, up to 10 gives 94, above 10
        ' gives 140 for a man and 99 for a woman. A negative age, from a birth date in the future,
        ' falls into the up-to-4 band.
        Dim importi() As Decimal = uomo
        ' Only the exact text "Donna" selects the women's amounts; any other value of sesso uses
        ' uomo.
        If setting.sesso = "Donna" Then importi = donna
        Select Case età
            Case 1, 0
                totSpesa = importi(0)
            Case Is <= 4
                totSpesa = importi(1)
            Case Is <= 10
                totSpesa = importi(2)
            Case Is > 10
                totSpesa = importi(3)
        End Select

    End Sub
    ''' Questo metodo viene usato per aggiornare il menu 
    'presente nella form1
    Sub aggiornaMenu(ByVal nomeMenu As String)
        ' Adds the list name to listFile and as an entry in three menus.
        Dim NewMenuItem As New ToolStripMenuItem(nomeMenu)

        ' listFile receives only the text, appended at the end, matching the position the new
        ' list's total must take in tot.
        Form1.listFile.Items.Add(NewMenuItem.Text)
        Form1.AggiungiToolStripMenuItem.DropDownItems.Add(NewMenuItem)


        ' A fresh item is needed for each menu, because adding one ToolStripMenuItem to a second
        ' DropDownItems collection removes it from the first.
        NewMenuItem = New ToolStripMenuItem(nomeMenu)
        Form1.StampaToolStripMenuItem.DropDownItems.Add(NewMenuItem)


        NewMenuItem = New ToolStripMenuItem(nomeMenu)
        Form1.EsportaToolStripMenuItem.DropDownItems.Add(NewMenuItem)


    End Sub

End Module

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' One shared instance, wrapped by Synchronized so its members can be used from several
        ''' threads.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Saves only when the project enables saving My.Settings on exit.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' Double-checked locking attaches the Shutdown handler at most once, even when
               ' Default is first read from several threads together.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""C:\Celiachia\Celiachia1.mdb""")>  _
        Public ReadOnly Property Celiachia1ConnectionString() As String
            Get
                ' The value is read by property name and falls back to the DefaultSettingValue
                ' when configuration supplies none; being application-scoped, it cannot be set at
                ' run time.
                Return CType(Me("Celiachia1ConnectionString"),String)
            End Get
        End Property
    End Class
End Namespace
