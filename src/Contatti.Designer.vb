<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Contatti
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
    'Può essere modificata nella finestra di progettazione.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtMess = New System.Windows.Forms.TextBox
        Me.txtOggetto = New System.Windows.Forms.TextBox
        Me.btmInvia = New System.Windows.Forms.Button
        Me.btmChiudi = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtMess
        '
        Me.txtMess.Location = New System.Drawing.Point(15, 60)
        Me.txtMess.Multiline = True
        Me.txtMess.Name = "txtMess"
        Me.txtMess.Size = New System.Drawing.Size(402, 237)
        Me.txtMess.TabIndex = 1
        '
        'txtOggetto
        '
        Me.txtOggetto.Location = New System.Drawing.Point(75, 34)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(343, 20)
        Me.txtOggetto.TabIndex = 0
        '
        'btmInvia
        '
        Me.btmInvia.Location = New System.Drawing.Point(246, 312)
        Me.btmInvia.Name = "btmInvia"
        Me.btmInvia.Size = New System.Drawing.Size(75, 23)
        Me.btmInvia.TabIndex = 2
        Me.btmInvia.Text = "&Invia"
        Me.btmInvia.UseVisualStyleBackColor = True
        '
        'btmChiudi
        '
        Me.btmChiudi.Location = New System.Drawing.Point(103, 312)
        Me.btmChiudi.Name = "btmChiudi"
        Me.btmChiudi.Size = New System.Drawing.Size(75, 23)
        Me.btmChiudi.TabIndex = 3
        Me.btmChiudi.Text = "&Chiudi"
        Me.btmChiudi.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(413, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Vuoi mandare un messaggio chiudere informazioni, segnalare problemi o suggerimenti" & _
            "?"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Oggetto:"
        '
        'Contatti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 344)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btmChiudi)
        Me.Controls.Add(Me.btmInvia)
        Me.Controls.Add(Me.txtOggetto)
        Me.Controls.Add(Me.txtMess)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Contatti"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contatti"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMess As System.Windows.Forms.TextBox
    Friend WithEvents txtOggetto As System.Windows.Forms.TextBox
    Friend WithEvents btmInvia As System.Windows.Forms.Button
    Friend WithEvents btmChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
