Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>


''' <summary>
''' Runs the program's code as the program joins it: on one UI thread (My.Forms keeps one default
''' instance per thread), with the catalogue stand-in on loopback and its files in a folder of its own.
''' Dialogs and message boxes are answered by steps that a timer runs while they are open.
''' </summary>
Public Module Programma
    Private ui As Thread
    Private invoker As Control
    Private ReadOnly passi As New Queue(Of KeyValuePair(Of Func(Of Boolean), Action))
    Public ReadOnly Messaggi As New List(Of String)
    Private catalogo As Process

    ''' <summary>The program's default form instances (My.Forms) on the UI thread.</summary>
    Friend ReadOnly Property Forms As Global.Celiachia.My.MyProject.MyForms
        Get
            Return Global.Celiachia.My.MyProject.Forms
        End Get
    End Property

    Private Sub Prepara()
        Dim porta As Integer = PortaLibera()
        Dim cartella As String = AppDomain.CurrentDomain.BaseDirectory
        catalogo = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(cartella, "Catalogo.exe") & """ " & porta) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        catalogo.StandardOutput.ReadLine()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & porta)
        Dim pronto As New ManualResetEvent(False)
        ui = New Thread(Sub()
                            invoker = New Control()
                            invoker.CreateControl()
                            Dim h = invoker.Handle
                            Dim timer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                            AddHandler timer.Tick, AddressOf Passo
                            ' An error in an event handler, which ends the program, fails the test.
                            AddHandler Application.ThreadException, Sub(s, ev) erroreDelPasso = ev.Exception
                            pronto.Set()
                            Application.Run()
                        End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        pronto.WaitOne()
    End Sub

    ''' <summary>Stops the UI thread and the stand-in, so the test host can end.</summary>
    Public Sub Chiudi()
        If ui Is Nothing Then Return
        catalogo.Kill()
        invoker.BeginInvoke(New Action(AddressOf Application.ExitThread))
        ui.Join(5000)
    End Sub

    Public Function PortaLibera() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        PortaLibera = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Runs azione on the UI thread; every step queued meanwhile must have run.</summary>
    Public Sub Esegui(ByVal azione As Action)
        SyncLock passi
            If ui Is Nothing Then Prepara()
        End SyncLock
        Dim errore As Exception = Nothing
        invoker.Invoke(New Action(Sub()
                                      Try
                                          azione()
                                          Attendi(Function() passi.Count = 0 And inCorso = 0)
                                          If erroreDelPasso IsNot Nothing Then Throw erroreDelPasso
                                      Catch ex As Exception
                                          errore = ex
                                      Finally
                                          passi.Clear()
                                          erroreDelPasso = Nothing
                                      End Try
                                  End Sub))
        If errore IsNot Nothing Then Throw New Exception(errore.Message, errore)
    End Sub

    Private attesa As Date = Date.MaxValue
    Private inCorso As Integer
    Private erroreDelPasso As Exception

    ''' <summary>Runs the first step once it can; a dialog left open for 15 seconds, with no step that can run, is closed, so a test fails instead of hanging.</summary>
    Private Sub Passo(ByVal sender As Object, ByVal e As EventArgs)
        If passi.Count > 0 AndAlso passi.Peek().Key.Invoke() Then
            attesa = Date.MaxValue
            ' Run after the tick, so that a dialog the step opens still gets its own steps.
            Dim azione = passi.Dequeue().Value
            inCorso += 1
            invoker.BeginInvoke(New Action(Sub()
                                               Try
                                                   azione()
                                               Catch ex As Exception
                                                   erroreDelPasso = ex
                                               Finally
                                                   inCorso -= 1
                                               End Try
                                           End Sub))
        ElseIf passi.Count = 0 And Not Application.OpenForms.Cast(Of Form).Any(Function(x) x.Modal) Then
            attesa = Date.MaxValue
        ElseIf erroreDelPasso IsNot Nothing And inCorso = 0 Then
            ' A step that failed leaves its dialog open.
            Interrompi()
        ElseIf attesa = Date.MaxValue Then
            attesa = Date.Now.AddSeconds(15)
        ElseIf Date.Now > attesa Then
            Interrompi()
        End If
    End Sub

    ''' <summary>Closes the open dialogs; the text of a message box among them goes into Messaggi.</summary>
    Private Sub Interrompi()
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
            If f.GetType().Name = "MessageBoxForm" Then Messaggi.Add(Testo(f))
            f.DialogResult = DialogResult.Abort
        Next
    End Sub

    Private Function Testo(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>Once condizione holds (a dialog is open), azione runs.</summary>
    Public Sub Quando(ByVal condizione As Func(Of Boolean), ByVal azione As Action)
        passi.Enqueue(New KeyValuePair(Of Func(Of Boolean), Action)(condizione, azione))
    End Sub

    Public Sub Quando(ByVal dialogo As Form, ByVal azione As Action)
        Quando(Function() dialogo.Visible, azione)
    End Sub

    ''' <summary>The next message box is read into Messaggi and answered with risposta.</summary>
    Public Sub Rispondi(Optional ByVal risposta As DialogResult = DialogResult.OK)
        Dim box As Form = Nothing
        Quando(Function()
                   box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                   Return box IsNot Nothing
               End Function,
               Sub()
                   Messaggi.Add(Testo(box))
                   box.DialogResult = risposta
               End Sub)
    End Sub

    ''' <summary>A common dialog of Mono's (print, save) is answered by clicking its button.</summary>
    Public Sub PremiNelDialogo(ByVal dialogo As CommonDialog, ByVal pulsante As String, Optional ByVal prima As Action = Nothing)
        Dim campo = Function(nome As String, tipo As Type) tipo.GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
        Quando(Function()
                   Dim f = CType(campo("form", GetType(CommonDialog)).GetValue(dialogo), Form)
                   Return f IsNot Nothing AndAlso f.Visible
               End Function,
               Sub()
                   If prima IsNot Nothing Then prima()
                   Dim tipo = dialogo.GetType()
                   Do While campo(pulsante, tipo) Is Nothing
                       tipo = tipo.BaseType
                   Loop
                   CType(campo(pulsante, tipo).GetValue(dialogo), Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Pumps messages until condizione holds, at most ten seconds.</summary>
    Public Sub Attendi(ByVal condizione As Func(Of Boolean))
        Dim fine = Date.Now.AddSeconds(10)
        Do Until condizione() OrElse Date.Now > fine
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        If Not condizione() Then Throw New TimeoutException("Nessun passo dopo 10 secondi")
    End Sub

    ''' <summary>
    ''' Starts the program in a new folder as SplashScreen1 does. With a user, setting.xml is
    ''' written first, so Form1 opens with the catalogue; without, Form6 opens.
    ''' </summary>
    Public Sub Avvia(Optional ByVal nome As String = "Mario", Optional ByVal sesso As String = "Uomo", Optional ByVal nascita As Date = #3/10/1980#, Optional ByVal cartella As String = Nothing)
        If Forms.Form1 IsNot Nothing AndAlso Forms.Form1.Visible Then Forms.Form1.Hide()
        Forms.Form1 = Nothing
        Environment.CurrentDirectory = If(cartella, Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "celiachia-" & Guid.NewGuid().ToString("N"))).FullName)
        setting = New Settaggi
        If nome IsNot Nothing And cartella Is Nothing Then
            setting = New Settaggi With {.nome = nome, .cognome = "Rossi", .sesso = sesso, .data = nascita, .posta = True, .indirizzo = "mario@example.org"}
            esistesettaggi()
            scrivisettaggi()
        End If
        Forms.SplashScreen1.Show()
        Attendi(Function() Not Forms.SplashScreen1.Visible)
    End Sub
End Module

''' <summary>All tests share the program's UI thread, one at a time; at the end it stops.</summary>
<CollectionDefinition("Programma")>
Public Class ProgrammaCollezione
    Implements ICollectionFixture(Of Chiusura)
End Class

Public Class Chiusura
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Chiudi()
    End Sub
End Class

''' <summary>Mouse and click events raised on the program's controls as a user's would be.</summary>
Public Module Mouse
    Private Sub Evento(ByVal controllo As Control, ByVal metodo As String, ByVal argomento As EventArgs)
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controllo, {argomento})
    End Sub

    ''' <summary>A click on a button as a user makes it: first on the tab that holds it.</summary>
    Public Sub Premi(ByVal pulsante As Button)
        Dim c As Control = pulsante
        Do Until c Is Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        Loop
        pulsante.PerformClick()
    End Sub

    Public Sub Clic(ByVal controllo As Control)
        Evento(controllo, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A click on a cell of the grid: it becomes the current cell, then the grid gets the mouse click.</summary>
    Public Sub ClicCella(ByVal griglia As DataGridView, ByVal riga As Integer, Optional ByVal doppio As Boolean = False)
        griglia.CurrentCell = griglia.Rows(riga).Cells(2)
        Dim r = griglia.GetCellDisplayRectangle(2, riga, False)
        Evento(griglia, If(doppio, "OnMouseDoubleClick", "OnMouseClick"), New MouseEventArgs(MouseButtons.Left, If(doppio, 2, 1), r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
    End Sub
End Module

Public Module Documenti
    ''' <summary>The text of a PDF file, as pdftotext (poppler-utils) reads it.</summary>
    Public Function TestoPdf(ByVal file As String) As String
        Dim p = Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        TestoPdf = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
    End Function
End Module

''' <summary>A loopback SMTP peer that keeps every message it receives.</summary>
Public Class PeerSmtp
    Private ReadOnly server As New TcpListener(IPAddress.Loopback, 0)
    Public ReadOnly Ricevuti As New List(Of String)
    Public ReadOnly Porta As Integer

    Public Sub New()
        server.Start()
        Porta = CType(server.LocalEndpoint, IPEndPoint).Port
        Dim t As New Thread(AddressOf Servi) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Servi()
        Do
            Using c = server.AcceptTcpClient(), s = c.GetStream()
                Dim r As New StreamReader(s)
                Dim w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                w.WriteLine("220 localhost")
                Do
                    Dim riga = r.ReadLine()
                    If riga Is Nothing Then Exit Do
                    Select Case riga.Split(" "c)(0).ToUpperInvariant()
                        Case "DATA"
                            w.WriteLine("354 avanti")
                            Dim testo As New Text.StringBuilder
                            Do
                                riga = r.ReadLine()
                                If riga = "." Then Exit Do
                                testo.AppendLine(riga)
                            Loop
                            SyncLock Ricevuti
                                Ricevuti.Add(testo.ToString())
                            End SyncLock
                            w.WriteLine("250 ok")
                        Case "QUIT"
                            w.WriteLine("221 ciao")
                            Exit Do
                        Case Else
                            w.WriteLine("250 ok")
                    End Select
                Loop
            End Using
        Loop
    End Sub
End Class
