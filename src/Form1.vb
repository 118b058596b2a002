' Designer-generated partial form: the constructor calls InitializeComponent, and Dispose frees
' the components container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit dispose releases the container, and only if it was created; calling
        ' Dispose on Nothing would throw.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False, so the base form always does its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InviaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents listProdotti As System.Windows.Forms.ListBox
    Friend WithEvents btmNuovoProdotto As System.Windows.Forms.Button

    Dim mainform As MainForm
    Dim giudizio As Integer
    ''' <summary>
    ''' Upper bound 3 gives four slots, which must match the four initializer entries or the code
    ''' won't compile.
    ''' </summary>
    Private internet() As String = New String(3) {"http://www.celiachia.it", "http://www.ricette-senza-glutine.example", "http://it.groups.yahoo.com/group/celiachia/", "http://www.google.it"}
    Dim prodotti As Boolean
End Class
