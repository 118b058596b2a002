<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.numero = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btmOk = New System.Windows.Forms.Button()
        Me.btmAnnulla = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.numero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numero
        '
        Me.numero.Location = New System.Drawing.Point(106, 64)
        Me.numero.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numero.Name = "numero"
        Me.numero.Size = New System.Drawing.Size(112, 20)
        Me.numero.TabIndex = 0
        Me.numero.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(9, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "l"
        '
        'btmOk
        '
        Me.btmOk.Location = New System.Drawing.Point(187, 107)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(75, 23)
        Me.btmOk.TabIndex = 2
        Me.btmOk.Text = "&Ok"
        Me.btmOk.UseVisualStyleBackColor = True
        '
        'btmAnnulla
        '
        Me.btmAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmAnnulla.Location = New System.Drawing.Point(62, 107)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.btmAnnulla.TabIndex = 1
        Me.btmAnnulla.Text = "&Annulla"
        Me.btmAnnulla.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "all'ordinazione?"
        '
        'Form5
        '
        Me.AcceptButton = Me.btmOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmAnnulla
        Me.ClientSize = New System.Drawing.Size(324, 142)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numero)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form5"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.numero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents numero As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btmOk As System.Windows.Forms.Button
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
