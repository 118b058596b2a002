<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btmEsporta = New System.Windows.Forms.Button()
        Me.btmAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Esporta la lista in un file PDF."
        '
        'btmEsporta
        '
        Me.btmEsporta.Location = New System.Drawing.Point(168, 75)
        Me.btmEsporta.Name = "btmEsporta"
        Me.btmEsporta.Size = New System.Drawing.Size(75, 23)
        Me.btmEsporta.TabIndex = 0
        Me.btmEsporta.Text = "&Esporta"
        Me.btmEsporta.UseVisualStyleBackColor = True
        '
        'btmAnnulla
        '
        Me.btmAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmAnnulla.Location = New System.Drawing.Point(42, 75)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.btmAnnulla.TabIndex = 1
        Me.btmAnnulla.Text = "&Annulla"
        Me.btmAnnulla.UseVisualStyleBackColor = True
        '
        'Form9
        '
        Me.AcceptButton = Me.btmEsporta
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmAnnulla
        Me.ClientSize = New System.Drawing.Size(284, 114)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.btmEsporta)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form9"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esporta"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btmEsporta As System.Windows.Forms.Button
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
End Class
