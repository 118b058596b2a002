<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Guida
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtGuida = New System.Windows.Forms.TextBox()
        Me.btmChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtGuida
        '
        Me.txtGuida.Location = New System.Drawing.Point(12, 12)
        Me.txtGuida.Multiline = True
        Me.txtGuida.Name = "txtGuida"
        Me.txtGuida.ReadOnly = True
        Me.txtGuida.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGuida.Size = New System.Drawing.Size(460, 300)
        Me.txtGuida.TabIndex = 1
        Me.txtGuida.Text = "Benvenuto in Al Diavolo la Farina, il programma che aiuta il celiaco a ordinare i prodotti senza glutine." & vbCrLf & vbCrLf & _
            "Registrazione: inserisci nome, cognome, data di nascita, sesso e, se vuoi inviare le liste per posta, il tuo indirizzo e-mail. Dall'età e dal sesso il programma calcola l'importo mensile mutuabile. Puoi cambiare questi dati da Modifica > Impostazioni." & vbCrLf & vbCrLf & _
            "Catalogo: all'avvio il programma scarica l'elenco dei prodotti senza glutine. Scegli un genere o una marca nelle liste a sinistra, o scrivi nella casella Cerca, per filtrare i prodotti; ""(..Tutti..)"" li mostra di nuovo tutti." & vbCrLf & vbCrLf & _
            "Ordinazioni: crea una lista da File > Nuova ordinazione, poi aggiungi i prodotti con il menu del tasto destro sulla tabella o con un doppio clic. ""Aggiungi Nuovo Prodotto"" inserisce un prodotto che non è nel catalogo. Con il tasto destro sulla lista puoi cambiare le quantità, il prezzo o eliminare un prodotto." & vbCrLf & vbCrLf & _
            "Tetto di spesa: se il totale di una lista supera l'importo mutuabile diventa rosso e compare un avviso." & vbCrLf & vbCrLf & _
            "Stampa, esportazione e posta: dal menu File puoi vedere l'anteprima di stampa, stampare una lista, esportarla in un file PDF o inviarla per posta elettronica." & vbCrLf & vbCrLf & _
            "Ricorda di salvare con File > Salva: le liste e i giudizi sui prodotti vengono ritrovati al prossimo avvio."
        '
        'btmChiudi
        '
        Me.btmChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmChiudi.Location = New System.Drawing.Point(397, 322)
        Me.btmChiudi.Name = "btmChiudi"
        Me.btmChiudi.Size = New System.Drawing.Size(75, 23)
        Me.btmChiudi.TabIndex = 0
        Me.btmChiudi.Text = "&Chiudi"
        Me.btmChiudi.UseVisualStyleBackColor = True
        '
        'Guida
        '
        Me.AcceptButton = Me.btmChiudi
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmChiudi
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.Controls.Add(Me.btmChiudi)
        Me.Controls.Add(Me.txtGuida)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Guida"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Guida"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtGuida As System.Windows.Forms.TextBox
    Friend WithEvents btmChiudi As System.Windows.Forms.Button
End Class
