<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Informazioni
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
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblVersione = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.btmOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNome.Location = New System.Drawing.Point(12, 15)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(300, 24)
        Me.lblNome.TabIndex = 1
        '
        'lblVersione
        '
        Me.lblVersione.Location = New System.Drawing.Point(12, 50)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(300, 18)
        Me.lblVersione.TabIndex = 2
        '
        'lblCopyright
        '
        Me.lblCopyright.Location = New System.Drawing.Point(12, 75)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(300, 18)
        Me.lblCopyright.TabIndex = 3
        '
        'btmOk
        '
        Me.btmOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmOk.Location = New System.Drawing.Point(237, 105)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(75, 23)
        Me.btmOk.TabIndex = 0
        Me.btmOk.Text = "&OK"
        Me.btmOk.UseVisualStyleBackColor = True
        '
        'Informazioni
        '
        Me.AcceptButton = Me.btmOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmOk
        Me.ClientSize = New System.Drawing.Size(324, 140)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersione)
        Me.Controls.Add(Me.lblNome)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Informazioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblVersione As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents btmOk As System.Windows.Forms.Button
End Class
