<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NuovaOrdinazione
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.btmOk = New System.Windows.Forms.Button
        Me.btmAnnulla = New System.Windows.Forms.Button
        Me.txtOrdinazione = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome della nuova ordinazione:"
        '
        'btmOk
        '
        Me.btmOk.Location = New System.Drawing.Point(154, 84)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(75, 23)
        Me.btmOk.TabIndex = 2
        Me.btmOk.Text = "&Ok"
        Me.btmOk.UseVisualStyleBackColor = True
        '
        'btmAnnulla
        '
        Me.btmAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmAnnulla.Location = New System.Drawing.Point(45, 84)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.btmAnnulla.TabIndex = 1
        Me.btmAnnulla.Text = "&Annulla"
        Me.btmAnnulla.UseVisualStyleBackColor = True
        '
        'txtOrdinazione
        '
        Me.txtOrdinazione.Location = New System.Drawing.Point(26, 40)
        Me.txtOrdinazione.Name = "txtOrdinazione"
        Me.txtOrdinazione.Size = New System.Drawing.Size(223, 20)
        Me.txtOrdinazione.TabIndex = 0
        '
        'NuovaOrdinazione
        '
        Me.AcceptButton = Me.btmOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmAnnulla
        Me.ClientSize = New System.Drawing.Size(274, 119)
        Me.Controls.Add(Me.txtOrdinazione)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NuovaOrdinazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova Ordinazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btmOk As System.Windows.Forms.Button
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
    Friend WithEvents txtOrdinazione As System.Windows.Forms.TextBox
End Class
