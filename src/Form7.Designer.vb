<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.btmInvia = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDest = New System.Windows.Forms.TextBox()
        Me.txtOggetto = New System.Windows.Forms.TextBox()
        Me.listAllega = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chcRicetta = New System.Windows.Forms.CheckBox()
        Me.mese = New System.Windows.Forms.DomainUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(12, 119)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(543, 241)
        Me.txtBody.TabIndex = 5
        '
        'btmInvia
        '
        Me.btmInvia.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btmInvia.Location = New System.Drawing.Point(12, 14)
        Me.btmInvia.Name = "btmInvia"
        Me.btmInvia.Size = New System.Drawing.Size(52, 77)
        Me.btmInvia.TabIndex = 6
        Me.btmInvia.Text = "&Invia"
        Me.btmInvia.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(111, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "A:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(76, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Oggetto:"
        '
        'txtDest
        '
        Me.txtDest.Location = New System.Drawing.Point(134, 14)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(421, 20)
        Me.txtDest.TabIndex = 0
        '
        'txtOggetto
        '
        Me.txtOggetto.Location = New System.Drawing.Point(134, 42)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(421, 20)
        Me.txtOggetto.TabIndex = 1
        '
        'listAllega
        '
        Me.listAllega.FormattingEnabled = True
        Me.listAllega.Location = New System.Drawing.Point(134, 73)
        Me.listAllega.Name = "listAllega"
        Me.listAllega.Size = New System.Drawing.Size(121, 21)
        Me.listAllega.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(84, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Allega:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(239, 366)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "&Chiudi"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chcRicetta
        '
        Me.chcRicetta.AutoSize = True
        Me.chcRicetta.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chcRicetta.Location = New System.Drawing.Point(262, 75)
        Me.chcRicetta.Name = "chcRicetta"
        Me.chcRicetta.Size = New System.Drawing.Size(167, 19)
        Me.chcRicetta.TabIndex = 3
        Me.chcRicetta.Text = "Mostra mese della ricetta"
        Me.chcRicetta.UseVisualStyleBackColor = True
        '
        'mese
        '
        Me.mese.Items.Add("gennaio")
        Me.mese.Items.Add("febbraio")
        Me.mese.Items.Add("marzo")
        Me.mese.Items.Add("aprile")
        Me.mese.Items.Add("maggio")
        Me.mese.Items.Add("giugno")
        Me.mese.Items.Add("luglio")
        Me.mese.Items.Add("agosto")
        Me.mese.Items.Add("settembre")
        Me.mese.Items.Add("ottobre")
        Me.mese.Items.Add("novembre")
        Me.mese.Items.Add("dicembre")
        Me.mese.Location = New System.Drawing.Point(435, 74)
        Me.mese.Name = "mese"
        Me.mese.Size = New System.Drawing.Size(120, 20)
        Me.mese.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Messaggio:"
        '
        'Form7
        '
        Me.AcceptButton = Me.btmInvia
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 390)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.mese)
        Me.Controls.Add(Me.chcRicetta)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.listAllega)
        Me.Controls.Add(Me.txtOggetto)
        Me.Controls.Add(Me.txtDest)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btmInvia)
        Me.Controls.Add(Me.txtBody)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form7"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invia e-mail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents btmInvia As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDest As System.Windows.Forms.TextBox
    Friend WithEvents txtOggetto As System.Windows.Forms.TextBox
    Friend WithEvents listAllega As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chcRicetta As System.Windows.Forms.CheckBox
    Friend WithEvents mese As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
