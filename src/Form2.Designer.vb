<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container
        Me.btmOk = New System.Windows.Forms.Button
        Me.btmSucc = New System.Windows.Forms.Button
        Me.btmPre = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btmAnn = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblPrezzoA = New System.Windows.Forms.Label
        Me.lblMarcaA = New System.Windows.Forms.Label
        Me.lblNomeA = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbList = New System.Windows.Forms.ComboBox
        Me.numQuantità = New System.Windows.Forms.NumericUpDown
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblMarca1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblGiudizio = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblUltimo = New System.Windows.Forms.Label
        Me.lblGenere = New System.Windows.Forms.Label
        Me.lblPeso = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMarca = New System.Windows.Forms.Label
        Me.lblNome = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.visualizza = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage3.SuspendLayout()
        CType(Me.numQuantità, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btmOk
        '
        Me.btmOk.Location = New System.Drawing.Point(314, 364)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(74, 25)
        Me.btmOk.TabIndex = 1
        Me.btmOk.Text = "&Chiudi"
        Me.btmOk.UseVisualStyleBackColor = True
        '
        'btmSucc
        '
        Me.btmSucc.Location = New System.Drawing.Point(114, 366)
        Me.btmSucc.Name = "btmSucc"
        Me.btmSucc.Size = New System.Drawing.Size(96, 23)
        Me.btmSucc.TabIndex = 3
        Me.btmSucc.Text = "Successivo >"
        Me.btmSucc.UseVisualStyleBackColor = True
        '
        'btmPre
        '
        Me.btmPre.Location = New System.Drawing.Point(12, 366)
        Me.btmPre.Name = "btmPre"
        Me.btmPre.Size = New System.Drawing.Size(96, 23)
        Me.btmPre.TabIndex = 4
        Me.btmPre.Text = "< Precedente"
        Me.btmPre.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btmAnn)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.lblPrezzoA)
        Me.TabPage3.Controls.Add(Me.lblMarcaA)
        Me.TabPage3.Controls.Add(Me.lblNomeA)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.cmbList)
        Me.TabPage3.Controls.Add(Me.numQuantità)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(381, 309)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Aggiungi a spesa"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btmAnn
        '
        Me.btmAnn.Location = New System.Drawing.Point(246, 128)
        Me.btmAnn.Name = "btmAnn"
        Me.btmAnn.Size = New System.Drawing.Size(99, 23)
        Me.btmAnn.TabIndex = 14
        Me.btmAnn.Text = "&Annulla"
        Me.btmAnn.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(246, 86)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "&Aggiungi a spesa"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(137, 195)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 12)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Ordinazione:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(35, 195)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 12)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Quantità:"
        '
        'lblPrezzoA
        '
        Me.lblPrezzoA.AutoSize = True
        Me.lblPrezzoA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrezzoA.Location = New System.Drawing.Point(95, 132)
        Me.lblPrezzoA.Name = "lblPrezzoA"
        Me.lblPrezzoA.Size = New System.Drawing.Size(38, 13)
        Me.lblPrezzoA.TabIndex = 10
        Me.lblPrezzoA.Text = "Nome:"
        '
        'lblMarcaA
        '
        Me.lblMarcaA.AutoSize = True
        Me.lblMarcaA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarcaA.Location = New System.Drawing.Point(95, 98)
        Me.lblMarcaA.Name = "lblMarcaA"
        Me.lblMarcaA.Size = New System.Drawing.Size(38, 13)
        Me.lblMarcaA.TabIndex = 9
        Me.lblMarcaA.Text = "Nome:"
        '
        'lblNomeA
        '
        Me.lblNomeA.AutoSize = True
        Me.lblNomeA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeA.Location = New System.Drawing.Point(95, 64)
        Me.lblNomeA.Name = "lblNomeA"
        Me.lblNomeA.Size = New System.Drawing.Size(38, 13)
        Me.lblNomeA.TabIndex = 8
        Me.lblNomeA.Text = "Nome:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(30, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 12)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Prezzo:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(33, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Marca:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(36, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Nome:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(164, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Vuoi aggiungere questo prodotto:"
        '
        'cmbList
        '
        Me.cmbList.FormattingEnabled = True
        Me.cmbList.Location = New System.Drawing.Point(139, 221)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(148, 21)
        Me.cmbList.TabIndex = 1
        '
        'numQuantità
        '
        Me.numQuantità.Location = New System.Drawing.Point(37, 221)
        Me.numQuantità.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numQuantità.Name = "numQuantità"
        Me.numQuantità.Size = New System.Drawing.Size(50, 20)
        Me.numQuantità.TabIndex = 0
        Me.numQuantità.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblMarca1)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.lblGiudizio)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.lblUltimo)
        Me.TabPage2.Controls.Add(Me.lblGenere)
        Me.TabPage2.Controls.Add(Me.lblPeso)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.lblMarca)
        Me.TabPage2.Controls.Add(Me.lblNome)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(381, 309)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Sommario"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblMarca1
        '
        Me.lblMarca1.AutoSize = True
        Me.lblMarca1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarca1.Location = New System.Drawing.Point(122, 205)
        Me.lblMarca1.Name = "lblMarca1"
        Me.lblMarca1.Size = New System.Drawing.Size(14, 15)
        Me.lblMarca1.TabIndex = 16
        Me.lblMarca1.Text = "a"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(71, 205)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 15)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Marca:"
        '
        'lblGiudizio
        '
        Me.lblGiudizio.AutoSize = True
        Me.lblGiudizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiudizio.Location = New System.Drawing.Point(278, 205)
        Me.lblGiudizio.Name = "lblGiudizio"
        Me.lblGiudizio.Size = New System.Drawing.Size(0, 15)
        Me.lblGiudizio.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(222, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Giudizio:"
        '
        'lblUltimo
        '
        Me.lblUltimo.AutoSize = True
        Me.lblUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimo.Location = New System.Drawing.Point(122, 259)
        Me.lblUltimo.Name = "lblUltimo"
        Me.lblUltimo.Size = New System.Drawing.Size(14, 15)
        Me.lblUltimo.TabIndex = 9
        Me.lblUltimo.Text = "a"
        '
        'lblGenere
        '
        Me.lblGenere.AutoSize = True
        Me.lblGenere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenere.Location = New System.Drawing.Point(122, 223)
        Me.lblGenere.Name = "lblGenere"
        Me.lblGenere.Size = New System.Drawing.Size(14, 15)
        Me.lblGenere.TabIndex = 8
        Me.lblGenere.Text = "a"
        '
        'lblPeso
        '
        Me.lblPeso.AutoSize = True
        Me.lblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeso.Location = New System.Drawing.Point(122, 241)
        Me.lblPeso.Name = "lblPeso"
        Me.lblPeso.Size = New System.Drawing.Size(14, 15)
        Me.lblPeso.TabIndex = 7
        Me.lblPeso.Text = "a"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(78, 241)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Peso:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 259)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Ultimo acquisto:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 223)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Genere:"
        '
        'lblMarca
        '
        Me.lblMarca.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarca.Location = New System.Drawing.Point(85, 68)
        Me.lblMarca.Name = "lblMarca"
        Me.lblMarca.Size = New System.Drawing.Size(208, 25)
        Me.lblMarca.TabIndex = 2
        Me.lblMarca.Text = "a"
        Me.lblMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Location = New System.Drawing.Point(33, 39)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(314, 20)
        Me.lblNome.TabIndex = 1
        Me.lblNome.Text = "s"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(389, 335)
        Me.TabControl1.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 4000
        Me.ToolTip1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'visualizza
        '
        Me.visualizza.Interval = 5000
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 398)
        Me.Controls.Add(Me.btmPre)
        Me.Controls.Add(Me.btmSucc)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.numQuantità, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btmOk As System.Windows.Forms.Button
    Friend WithEvents btmSucc As System.Windows.Forms.Button
    Friend WithEvents btmPre As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btmAnn As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblPrezzoA As System.Windows.Forms.Label
    Friend WithEvents lblMarcaA As System.Windows.Forms.Label
    Friend WithEvents lblNomeA As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbList As System.Windows.Forms.ComboBox
    Friend WithEvents numQuantità As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblMarca1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblGiudizio As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblUltimo As System.Windows.Forms.Label
    Friend WithEvents lblGenere As System.Windows.Forms.Label
    Friend WithEvents lblPeso As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMarca As System.Windows.Forms.Label
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents visualizza As System.Windows.Forms.Timer
End Class
