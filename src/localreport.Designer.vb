<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class localreport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Me.OrdinazioneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ordine = New Celiachia.ordine
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer
        Me.btmChiudi = New System.Windows.Forms.Button
        Me.btmStampa = New System.Windows.Forms.Button
        Me.elenco = New System.Windows.Forms.ComboBox
        Me.chcNome = New System.Windows.Forms.CheckBox
        Me.chcData = New System.Windows.Forms.CheckBox
        Me.mese = New System.Windows.Forms.ComboBox
        CType(Me.OrdinazioneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ordine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OrdinazioneBindingSource
        '
        Me.OrdinazioneBindingSource.DataMember = "Ordinazione"
        Me.OrdinazioneBindingSource.DataSource = Me.ordine
        '
        'ordine
        '
        Me.ordine.DataSetName = "ordine"
        Me.ordine.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        ReportDataSource1.Name = "ordine_Ordinazione"
        ReportDataSource1.Value = Me.OrdinazioneBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Celiachia.Report1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 31)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowExportButton = False
        Me.ReportViewer1.ShowPrintButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(795, 565)
        Me.ReportViewer1.TabIndex = 0
        '
        'btmChiudi
        '
        Me.btmChiudi.Location = New System.Drawing.Point(12, 2)
        Me.btmChiudi.Name = "btmChiudi"
        Me.btmChiudi.Size = New System.Drawing.Size(75, 23)
        Me.btmChiudi.TabIndex = 1
        Me.btmChiudi.Text = "&Chiudi"
        Me.btmChiudi.UseVisualStyleBackColor = True
        '
        'btmStampa
        '
        Me.btmStampa.Location = New System.Drawing.Point(93, 2)
        Me.btmStampa.Name = "btmStampa"
        Me.btmStampa.Size = New System.Drawing.Size(75, 23)
        Me.btmStampa.TabIndex = 2
        Me.btmStampa.Text = "&Stampa"
        Me.btmStampa.UseVisualStyleBackColor = True
        '
        'elenco
        '
        Me.elenco.FormattingEnabled = True
        Me.elenco.Location = New System.Drawing.Point(185, 4)
        Me.elenco.Name = "elenco"
        Me.elenco.Size = New System.Drawing.Size(121, 21)
        Me.elenco.TabIndex = 3
        '
        'chcNome
        '
        Me.chcNome.AutoSize = True
        Me.chcNome.Location = New System.Drawing.Point(313, 8)
        Me.chcNome.Name = "chcNome"
        Me.chcNome.Size = New System.Drawing.Size(103, 17)
        Me.chcNome.TabIndex = 4
        Me.chcNome.Text = "Visualizza Nome"
        Me.chcNome.UseVisualStyleBackColor = True
        '
        'chcData
        '
        Me.chcData.AutoSize = True
        Me.chcData.Location = New System.Drawing.Point(423, 7)
        Me.chcData.Name = "chcData"
        Me.chcData.Size = New System.Drawing.Size(133, 17)
        Me.chcData.TabIndex = 5
        Me.chcData.Text = "Visualizza data Ricetta"
        Me.chcData.UseVisualStyleBackColor = True
        '
        'mese
        '
        Me.mese.FormattingEnabled = True
        Me.mese.Items.AddRange(New Object() {"gennaio", "febbraio", "marzo", "aprile", "maggio", "giugno", "luglio", "agosto", "settembre", "ottobre", "novembre", "dicembre"})
        Me.mese.Location = New System.Drawing.Point(562, 2)
        Me.mese.Name = "mese"
        Me.mese.Size = New System.Drawing.Size(121, 21)
        Me.mese.TabIndex = 6
        '
        'localreport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 581)
        Me.Controls.Add(Me.mese)
        Me.Controls.Add(Me.chcData)
        Me.Controls.Add(Me.chcNome)
        Me.Controls.Add(Me.elenco)
        Me.Controls.Add(Me.btmStampa)
        Me.Controls.Add(Me.btmChiudi)
        Me.Controls.Add(Me.ReportViewer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "localreport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anteprima di Stampa"
        CType(Me.OrdinazioneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ordine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents OrdinazioneBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ordine As Celiachia.ordine
    Friend WithEvents btmChiudi As System.Windows.Forms.Button
    Friend WithEvents btmStampa As System.Windows.Forms.Button
    Friend WithEvents elenco As System.Windows.Forms.ComboBox
    Friend WithEvents chcNome As System.Windows.Forms.CheckBox
    Friend WithEvents chcData As System.Windows.Forms.CheckBox
    Friend WithEvents mese As System.Windows.Forms.ComboBox
End Class
