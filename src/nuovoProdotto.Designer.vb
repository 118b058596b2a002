<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nuovoProdotto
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
        Me.cmbList = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPeso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGenere = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numero = New System.Windows.Forms.NumericUpDown()
        Me.btmOk = New System.Windows.Forms.Button()
        Me.btmAnnulla = New System.Windows.Forms.Button()
        CType(Me.numero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.Text = "Ordinazione:"
        '
        'cmbList
        '
        Me.cmbList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbList.Location = New System.Drawing.Point(106, 20)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(180, 20)
        Me.cmbList.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.Text = "Nome:"
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(106, 48)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(180, 20)
        Me.txtNome.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.Text = "Peso (g):"
        '
        'txtPeso
        '
        Me.txtPeso.Location = New System.Drawing.Point(106, 76)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(180, 20)
        Me.txtPeso.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.Text = "Marca:"
        '
        'txtMarca
        '
        Me.txtMarca.Location = New System.Drawing.Point(106, 104)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(180, 20)
        Me.txtMarca.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.Text = "Genere:"
        '
        'txtGenere
        '
        Me.txtGenere.Location = New System.Drawing.Point(106, 132)
        Me.txtGenere.Name = "txtGenere"
        Me.txtGenere.Size = New System.Drawing.Size(180, 20)
        Me.txtGenere.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.Text = "Prezzo:"
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Location = New System.Drawing.Point(106, 160)
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(180, 20)
        Me.txtPrezzo.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 191)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.Text = "Quantità:"
        '
        'numero
        '
        Me.numero.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numero.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numero.Location = New System.Drawing.Point(106, 188)
        Me.numero.Name = "numero"
        Me.numero.Size = New System.Drawing.Size(180, 20)
        Me.numero.TabIndex = 6
        Me.numero.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btmOk
        '
        Me.btmOk.Location = New System.Drawing.Point(211, 226)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(75, 23)
        Me.btmOk.TabIndex = 7
        Me.btmOk.Text = "&Ok"
        Me.btmOk.UseVisualStyleBackColor = True
        '
        'btmAnnulla
        '
        Me.btmAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmAnnulla.Location = New System.Drawing.Point(106, 226)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.btmAnnulla.TabIndex = 8
        Me.btmAnnulla.Text = "&Annulla"
        Me.btmAnnulla.UseVisualStyleBackColor = True
        '
        'nuovoProdotto
        '
        Me.AcceptButton = Me.btmOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmAnnulla
        Me.ClientSize = New System.Drawing.Size(310, 266)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.cmbList)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPeso)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMarca)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtGenere)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPrezzo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.numero)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "nuovoProdotto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiungi Nuovo Prodotto"
        CType(Me.numero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbList As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMarca As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGenere As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numero As System.Windows.Forms.NumericUpDown
    Friend WithEvents btmOk As System.Windows.Forms.Button
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
End Class
