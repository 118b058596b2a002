<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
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
        Me.numero = New System.Windows.Forms.NumericUpDown
        Me.btmAnnulla = New System.Windows.Forms.Button
        Me.btmOk = New System.Windows.Forms.Button
        CType(Me.numero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(9, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "l"
        '
        'numero
        '
        Me.numero.Location = New System.Drawing.Point(86, 61)
        Me.numero.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numero.Name = "numero"
        Me.numero.Size = New System.Drawing.Size(112, 20)
        Me.numero.TabIndex = 5
        Me.numero.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btmAnnulla
        '
        Me.btmAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmAnnulla.Location = New System.Drawing.Point(42, 105)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.btmAnnulla.TabIndex = 6
        Me.btmAnnulla.Text = "&Annulla"
        Me.btmAnnulla.UseVisualStyleBackColor = True
        '
        'btmOk
        '
        Me.btmOk.Location = New System.Drawing.Point(168, 105)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(75, 23)
        Me.btmOk.TabIndex = 7
        Me.btmOk.Text = "&Ok"
        Me.btmOk.UseVisualStyleBackColor = True
        '
        'Form10
        '
        Me.AcceptButton = Me.btmOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmAnnulla
        Me.ClientSize = New System.Drawing.Size(284, 144)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.numero)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form10"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.numero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numero As System.Windows.Forms.NumericUpDown
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
    Friend WithEvents btmOk As System.Windows.Forms.Button
End Class
