Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.txtDescrizione = New System.Windows.Forms.ToolStripStatusLabel()
        Me.saparatore = New System.Windows.Forms.ToolStripStatusLabel()
        Me.infodata = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovaOrdinazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.InviaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AnteprimaDiStampaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OttieniInformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiudizioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NessunoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsufficienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SufficienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuonoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiscretoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OttimoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContattiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.listProdotti = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblinfospesa = New System.Windows.Forms.Label()
        Me.txtTotspesa = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.listWeb = New System.Windows.Forms.ListBox()
        Me.lblBenvenuto = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.listFile = New System.Windows.Forms.ListBox()
        Me.menuLista = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuovaOrdinazioneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InviaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.AnteprimaDiStampaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EliminaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCerca = New System.Windows.Forms.TextBox()
        Me.listMarca = New System.Windows.Forms.ListBox()
        Me.listGenere = New System.Windows.Forms.ListBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.datacliente = New System.Windows.Forms.DataGridView()
        Me.Web = New System.Windows.Forms.WebBrowser()
        Me.data = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.IndietroToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HomeToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.txtIndirizzo = New System.Windows.Forms.ToolStripTextBox()
        Me.go = New System.Windows.Forms.ToolStripButton()
        Me.btmNuovoProdotto = New System.Windows.Forms.Button()
        Me.lblSpesa = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.NuovoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EliminaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SalvaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AnteprimaDiStampaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StampaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.InviaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EsportaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OttieniInformazioniToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OttieniInformazioniToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificaQuantitàDaAcquistareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.EliminaDallaListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTabella = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OttieniInformazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzzeraToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiudizioToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NessunoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsufficienteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SufficienteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiscretoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuonoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OttimoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AggiungiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.Print = New System.Windows.Forms.PrintDialog()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.menuLista.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.datacliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.menuTabella.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar1, Me.txtDescrizione, Me.saparatore, Me.infodata})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 652)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(1176, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'txtDescrizione
        '
        Me.txtDescrizione.ActiveLinkColor = System.Drawing.SystemColors.Control
        Me.txtDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.txtDescrizione.LinkColor = System.Drawing.SystemColors.Control
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(0, 17)
        '
        'saparatore
        '
        Me.saparatore.Name = "saparatore"
        Me.saparatore.Size = New System.Drawing.Size(310, 17)
        Me.saparatore.Text = "                                                                                                     "
        '
        'infodata
        '
        Me.infodata.Name = "infodata"
        Me.infodata.Size = New System.Drawing.Size(111, 17)
        Me.infodata.Text = "ToolStripStatusLabel1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ModificaToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1176, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovaOrdinazioneToolStripMenuItem, Me.SalvaToolStripMenuItem, Me.ToolStripSeparator1, Me.InviaToolStripMenuItem, Me.EsportaToolStripMenuItem, Me.ToolStripSeparator2, Me.AnteprimaDiStampaToolStripMenuItem, Me.StampaToolStripMenuItem, Me.ToolStripSeparator3, Me.OttieniInformazioniToolStripMenuItem, Me.GiudizioToolStripMenuItem, Me.ToolStripSeparator4, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NuovaOrdinazioneToolStripMenuItem
        '
        Me.NuovaOrdinazioneToolStripMenuItem.Name = "NuovaOrdinazioneToolStripMenuItem"
        Me.NuovaOrdinazioneToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.NuovaOrdinazioneToolStripMenuItem.Text = "Nuova ordinazione..."
        '
        'SalvaToolStripMenuItem
        '
        Me.SalvaToolStripMenuItem.Name = "SalvaToolStripMenuItem"
        Me.SalvaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.SalvaToolStripMenuItem.Text = "Salva"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(192, 6)
        '
        'InviaToolStripMenuItem
        '
        Me.InviaToolStripMenuItem.Name = "InviaToolStripMenuItem"
        Me.InviaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.InviaToolStripMenuItem.Text = "&Invia..."
        '
        'EsportaToolStripMenuItem
        '
        Me.EsportaToolStripMenuItem.Name = "EsportaToolStripMenuItem"
        Me.EsportaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.EsportaToolStripMenuItem.Text = "Esporta"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
        '
        'AnteprimaDiStampaToolStripMenuItem
        '
        Me.AnteprimaDiStampaToolStripMenuItem.Name = "AnteprimaDiStampaToolStripMenuItem"
        Me.AnteprimaDiStampaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.AnteprimaDiStampaToolStripMenuItem.Text = "Anteprima di stampa..."
        '
        'StampaToolStripMenuItem
        '
        Me.StampaToolStripMenuItem.Name = "StampaToolStripMenuItem"
        Me.StampaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.StampaToolStripMenuItem.Text = "Stampa"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'OttieniInformazioniToolStripMenuItem
        '
        Me.OttieniInformazioniToolStripMenuItem.Enabled = False
        Me.OttieniInformazioniToolStripMenuItem.Name = "OttieniInformazioniToolStripMenuItem"
        Me.OttieniInformazioniToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.OttieniInformazioniToolStripMenuItem.Text = "Ottieni Informazioni..."
        '
        'GiudizioToolStripMenuItem
        '
        Me.GiudizioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NessunoToolStripMenuItem, Me.InsufficienteToolStripMenuItem, Me.SufficienteToolStripMenuItem, Me.BuonoToolStripMenuItem, Me.DiscretoToolStripMenuItem, Me.OttimoToolStripMenuItem})
        Me.GiudizioToolStripMenuItem.Enabled = False
        Me.GiudizioToolStripMenuItem.Name = "GiudizioToolStripMenuItem"
        Me.GiudizioToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GiudizioToolStripMenuItem.Text = "Giudizio"
        '
        'NessunoToolStripMenuItem
        '
        Me.NessunoToolStripMenuItem.Name = "NessunoToolStripMenuItem"
        Me.NessunoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.NessunoToolStripMenuItem.Text = "Nessuno"
        '
        'InsufficienteToolStripMenuItem
        '
        Me.InsufficienteToolStripMenuItem.Name = "InsufficienteToolStripMenuItem"
        Me.InsufficienteToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.InsufficienteToolStripMenuItem.Text = "Insufficiente"
        '
        'SufficienteToolStripMenuItem
        '
        Me.SufficienteToolStripMenuItem.Name = "SufficienteToolStripMenuItem"
        Me.SufficienteToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SufficienteToolStripMenuItem.Text = "Sufficiente"
        '
        'BuonoToolStripMenuItem
        '
        Me.BuonoToolStripMenuItem.Name = "BuonoToolStripMenuItem"
        Me.BuonoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.BuonoToolStripMenuItem.Text = "Discreto"
        '
        'DiscretoToolStripMenuItem
        '
        Me.DiscretoToolStripMenuItem.Name = "DiscretoToolStripMenuItem"
        Me.DiscretoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DiscretoToolStripMenuItem.Text = "Buono"
        '
        'OttimoToolStripMenuItem
        '
        Me.OttimoToolStripMenuItem.Name = "OttimoToolStripMenuItem"
        Me.OttimoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.OttimoToolStripMenuItem.Text = "Ottimo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(192, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ModificaToolStripMenuItem
        '
        Me.ModificaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostazioniToolStripMenuItem})
        Me.ModificaToolStripMenuItem.Name = "ModificaToolStripMenuItem"
        Me.ModificaToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.ModificaToolStripMenuItem.Text = "&Modifica"
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        Me.ImpostazioniToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ImpostazioniToolStripMenuItem.Text = "Impostazioni..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContattiToolStripMenuItem, Me.ToolStripSeparator6, Me.InformazioniToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "&?"
        '
        'ContattiToolStripMenuItem
        '
        Me.ContattiToolStripMenuItem.Name = "ContattiToolStripMenuItem"
        Me.ContattiToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ContattiToolStripMenuItem.Text = "&Comunicazioni"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(153, 6)
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.InformazioniToolStripMenuItem.Text = "&Informazioni..."
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1176, 603)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1176, 628)
        Me.ToolStripContainer1.TabIndex = 2
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip2)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.SplitContainer1.Panel1.Controls.Add(Me.listProdotti)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblinfospesa)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtTotspesa)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblBenvenuto)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.listFile)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1176, 603)
        Me.SplitContainer1.SplitterDistance = 192
        Me.SplitContainer1.TabIndex = 0
        '
        'listProdotti
        '
        Me.listProdotti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listProdotti.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.listProdotti.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listProdotti.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listProdotti.FormattingEnabled = True
        Me.listProdotti.ItemHeight = 21
        Me.listProdotti.Items.AddRange(New Object() {"Elenco Prodotti"})
        Me.listProdotti.Location = New System.Drawing.Point(18, 58)
        Me.listProdotti.Name = "listProdotti"
        Me.listProdotti.Size = New System.Drawing.Size(137, 21)
        Me.listProdotti.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.listProdotti, "Cliccando visualizza l'elenco dei prodotti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mutuabili che puoi aggiungere alle tue" & _
                " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ordinazioni ")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 581)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 15)
        Me.Label8.TabIndex = 12
        '
        'lblinfospesa
        '
        Me.lblinfospesa.AutoSize = True
        Me.lblinfospesa.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfospesa.Location = New System.Drawing.Point(16, 565)
        Me.lblinfospesa.Name = "lblinfospesa"
        Me.lblinfospesa.Size = New System.Drawing.Size(0, 15)
        Me.lblinfospesa.TabIndex = 11
        '
        'txtTotspesa
        '
        Me.txtTotspesa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotspesa.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtTotspesa.Location = New System.Drawing.Point(56, 611)
        Me.txtTotspesa.Name = "txtTotspesa"
        Me.txtTotspesa.ReadOnly = True
        Me.txtTotspesa.Size = New System.Drawing.Size(64, 20)
        Me.txtTotspesa.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.listWeb)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 123)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 21)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Contatti Web"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'listWeb
        '
        Me.listWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listWeb.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.listWeb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listWeb.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listWeb.FormattingEnabled = True
        Me.listWeb.IntegralHeight = False
        Me.listWeb.ItemHeight = 18
        Me.listWeb.Items.AddRange(New Object() {"->Ass. Italiana Celiachia", "-> Al Diavolo la Farina", "-> Forum", "-> Web"})
        Me.listWeb.Location = New System.Drawing.Point(3, 32)
        Me.listWeb.Name = "listWeb"
        Me.listWeb.Size = New System.Drawing.Size(164, 85)
        Me.listWeb.TabIndex = 6
        '
        'lblBenvenuto
        '
        Me.lblBenvenuto.AutoSize = True
        Me.lblBenvenuto.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenvenuto.Location = New System.Drawing.Point(12, 19)
        Me.lblBenvenuto.Name = "lblBenvenuto"
        Me.lblBenvenuto.Size = New System.Drawing.Size(43, 15)
        Me.lblBenvenuto.TabIndex = 7
        Me.lblBenvenuto.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 21)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Ordinazioni"
        '
        'listFile
        '
        Me.listFile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listFile.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.listFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listFile.ContextMenuStrip = Me.menuLista
        Me.listFile.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listFile.FormattingEnabled = True
        Me.listFile.ItemHeight = 18
        Me.listFile.Location = New System.Drawing.Point(29, 278)
        Me.listFile.Name = "listFile"
        Me.listFile.Size = New System.Drawing.Size(136, 378)
        Me.listFile.TabIndex = 1
        '
        'menuLista
        '
        Me.menuLista.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovaOrdinazioneToolStripMenuItem1, Me.InviaToolStripMenuItem1, Me.ToolStripSeparator9, Me.AnteprimaDiStampaToolStripMenuItem1, Me.StampaToolStripMenuItem1, Me.ToolStripSeparator7, Me.EliminaToolStripMenuItem})
        Me.menuLista.Name = "menuLista"
        Me.menuLista.Size = New System.Drawing.Size(189, 126)
        '
        'NuovaOrdinazioneToolStripMenuItem1
        '
        Me.NuovaOrdinazioneToolStripMenuItem1.Name = "NuovaOrdinazioneToolStripMenuItem1"
        Me.NuovaOrdinazioneToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.NuovaOrdinazioneToolStripMenuItem1.Text = "&Nuova Ordinazione..."
        '
        'InviaToolStripMenuItem1
        '
        Me.InviaToolStripMenuItem1.Enabled = False
        Me.InviaToolStripMenuItem1.Name = "InviaToolStripMenuItem1"
        Me.InviaToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.InviaToolStripMenuItem1.Text = "&Invia..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(185, 6)
        '
        'AnteprimaDiStampaToolStripMenuItem1
        '
        Me.AnteprimaDiStampaToolStripMenuItem1.Enabled = False
        Me.AnteprimaDiStampaToolStripMenuItem1.Name = "AnteprimaDiStampaToolStripMenuItem1"
        Me.AnteprimaDiStampaToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.AnteprimaDiStampaToolStripMenuItem1.Text = "&Anteprima di stampa"
        '
        'StampaToolStripMenuItem1
        '
        Me.StampaToolStripMenuItem1.Enabled = False
        Me.StampaToolStripMenuItem1.Name = "StampaToolStripMenuItem1"
        Me.StampaToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.StampaToolStripMenuItem1.Text = "&Stampa"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(185, 6)
        '
        'EliminaToolStripMenuItem
        '
        Me.EliminaToolStripMenuItem.Enabled = False
        Me.EliminaToolStripMenuItem.Name = "EliminaToolStripMenuItem"
        Me.EliminaToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EliminaToolStripMenuItem.Text = "&Elimina"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtCerca)
        Me.SplitContainer2.Panel1.Controls.Add(Me.listMarca)
        Me.SplitContainer2.Panel1.Controls.Add(Me.listGenere)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(980, 603)
        Me.SplitContainer2.SplitterDistance = 190
        Me.SplitContainer2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(496, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(480, 19)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Marca"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(836, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 25)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Cerca"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(487, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Genere"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCerca
        '
        Me.txtCerca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCerca.Location = New System.Drawing.Point(836, 3)
        Me.txtCerca.Name = "txtCerca"
        Me.txtCerca.Size = New System.Drawing.Size(140, 20)
        Me.txtCerca.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtCerca, "Facilita la ricerca. Visualizza i prodotti che contengono nel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nome o nella marca o nel genere il" & _
                " testo che hai scritto")
        '
        'listMarca
        '
        Me.listMarca.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listMarca.FormattingEnabled = True
        Me.listMarca.Location = New System.Drawing.Point(496, 71)
        Me.listMarca.Name = "listMarca"
        Me.listMarca.Size = New System.Drawing.Size(480, 121)
        Me.listMarca.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.listMarca, "Facilita la ricerca dei prodotti che vuoi inserire in una ordinazione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliccando su una delle marche, verranno visua" & _
                "lizzati solo " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "i prodotti e i generi alimentari prodotti da essa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'listGenere
        '
        Me.listGenere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listGenere.FormattingEnabled = True
        Me.listGenere.Location = New System.Drawing.Point(2, 71)
        Me.listGenere.Name = "listGenere"
        Me.listGenere.Size = New System.Drawing.Size(488, 121)
        Me.listGenere.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.listGenere, "Facilita la ricerca dei prodotti che vuoi inserire in una ordinazione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliccando su uno dei generi alimentari, verr" & _
                "anno visualizzati solo " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "i prodotti e le marche associati ad esso" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.datacliente)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Web)
        Me.SplitContainer3.Panel1.Controls.Add(Me.data)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.SplitContainer3.Panel2.Controls.Add(Me.btmNuovoProdotto)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblSpesa)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblTot)
        Me.SplitContainer3.Size = New System.Drawing.Size(980, 409)
        Me.SplitContainer3.SplitterDistance = 340
        Me.SplitContainer3.TabIndex = 0
        '
        'datacliente
        '
        Me.datacliente.AllowUserToAddRows = False
        Me.datacliente.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.datacliente.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.datacliente.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.datacliente.ColumnHeadersHeight = 27
        Me.datacliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.datacliente.DefaultCellStyle = DataGridViewCellStyle11
        Me.datacliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.datacliente.Location = New System.Drawing.Point(0, 0)
        Me.datacliente.Name = "datacliente"
        Me.datacliente.ReadOnly = True
        Me.datacliente.RowTemplate.Height = 24
        Me.datacliente.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.datacliente.Size = New System.Drawing.Size(980, 340)
        Me.datacliente.TabIndex = 4
        Me.datacliente.Visible = False
        '
        'Web
        '
        Me.Web.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Web.Location = New System.Drawing.Point(0, 0)
        Me.Web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(980, 340)
        Me.Web.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Web, "Contiene le ordinazioni")
        Me.Web.Visible = False
        '
        'data
        '
        Me.data.AllowUserToAddRows = False
        Me.data.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.data.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlLightLight
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.data.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.data.ColumnHeadersHeight = 27
        Me.data.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.data.DefaultCellStyle = DataGridViewCellStyle3
        Me.data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.data.Location = New System.Drawing.Point(0, 0)
        Me.data.Name = "data"
        Me.data.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.data.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.data.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.data.RowTemplate.Height = 24
        Me.data.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.data.Size = New System.Drawing.Size(980, 340)
        Me.data.TabIndex = 1
        Me.data.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndietroToolStripButton, Me.HomeToolStripButton, Me.txtIndirizzo, Me.go})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(980, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'IndietroToolStripButton
        '
        Me.IndietroToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.IndietroToolStripButton.Image = CType(resources.GetObject("IndietroToolStripButton.Image"), System.Drawing.Image)
        Me.IndietroToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IndietroToolStripButton.Name = "IndietroToolStripButton"
        Me.IndietroToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.IndietroToolStripButton.Text = "< Indietro"
        '
        'HomeToolStripButton
        '
        Me.HomeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HomeToolStripButton.Image = CType(resources.GetObject("HomeToolStripButton.Image"), System.Drawing.Image)
        Me.HomeToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HomeToolStripButton.Name = "HomeToolStripButton"
        Me.HomeToolStripButton.Size = New System.Drawing.Size(38, 22)
        Me.HomeToolStripButton.Text = "Home"
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(350, 25)
        '
        'go
        '
        Me.go.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.go.Image = CType(resources.GetObject("go.Image"), System.Drawing.Image)
        Me.go.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.go.Name = "go"
        Me.go.Size = New System.Drawing.Size(49, 22)
        Me.go.Text = "Refresh"
        '
        'btmNuovoProdotto
        '
        Me.btmNuovoProdotto.Location = New System.Drawing.Point(417, 9)
        Me.btmNuovoProdotto.Name = "btmNuovoProdotto"
        Me.btmNuovoProdotto.Size = New System.Drawing.Size(147, 33)
        Me.btmNuovoProdotto.TabIndex = 3
        Me.btmNuovoProdotto.Text = "Aggiungi Nuovo Prodotto"
        Me.ToolTip1.SetToolTip(Me.btmNuovoProdotto, "Consente di inserire nella propria ordinazione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prodotti non ancora presenti nell'elenco.")
        Me.btmNuovoProdotto.UseVisualStyleBackColor = True
        '
        'lblSpesa
        '
        Me.lblSpesa.AutoSize = True
        Me.lblSpesa.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpesa.ForeColor = System.Drawing.Color.Red
        Me.lblSpesa.Location = New System.Drawing.Point(270, 48)
        Me.lblSpesa.Name = "lblSpesa"
        Me.lblSpesa.Size = New System.Drawing.Size(0, 19)
        Me.lblSpesa.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 18)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Il totale di questa ordinazione è:"
        '
        'lblTot
        '
        Me.lblTot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTot.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.Location = New System.Drawing.Point(225, 7)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(62, 24)
        Me.lblTot.TabIndex = 0
        Me.lblTot.Text = "0"
        Me.lblTot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoToolStripButton, Me.EliminaToolStripButton, Me.SalvaToolStripButton, Me.AnteprimaDiStampaToolStripButton, Me.StampaToolStripButton, Me.InviaToolStripButton, Me.EsportaToolStripButton, Me.toolStripSeparator, Me.OttieniInformazioniToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(193, 25)
        Me.ToolStrip2.TabIndex = 0
        '
        'NuovoToolStripButton
        '
        Me.NuovoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NuovoToolStripButton.Image = CType(resources.GetObject("NuovoToolStripButton.Image"), System.Drawing.Image)
        Me.NuovoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NuovoToolStripButton.Name = "NuovoToolStripButton"
        Me.NuovoToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NuovoToolStripButton.Text = "&Nuovo"
        Me.NuovoToolStripButton.ToolTipText = "Nuova Ordinazione"
        '
        'EliminaToolStripButton
        '
        Me.EliminaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EliminaToolStripButton.Enabled = False
        Me.EliminaToolStripButton.Image = CType(resources.GetObject("EliminaToolStripButton.Image"), System.Drawing.Image)
        Me.EliminaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EliminaToolStripButton.Name = "EliminaToolStripButton"
        Me.EliminaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EliminaToolStripButton.ToolTipText = "Elimina l'Ordinazione Selezionata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'SalvaToolStripButton
        '
        Me.SalvaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SalvaToolStripButton.Image = CType(resources.GetObject("SalvaToolStripButton.Image"), System.Drawing.Image)
        Me.SalvaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalvaToolStripButton.Name = "SalvaToolStripButton"
        Me.SalvaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SalvaToolStripButton.Text = "&Salva"
        '
        'AnteprimaDiStampaToolStripButton
        '
        Me.AnteprimaDiStampaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnteprimaDiStampaToolStripButton.Image = CType(resources.GetObject("AnteprimaDiStampaToolStripButton.Image"), System.Drawing.Image)
        Me.AnteprimaDiStampaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AnteprimaDiStampaToolStripButton.Name = "AnteprimaDiStampaToolStripButton"
        Me.AnteprimaDiStampaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AnteprimaDiStampaToolStripButton.ToolTipText = "Anteprima di stampa"
        '
        'StampaToolStripButton
        '
        Me.StampaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StampaToolStripButton.Enabled = False
        Me.StampaToolStripButton.Image = CType(resources.GetObject("StampaToolStripButton.Image"), System.Drawing.Image)
        Me.StampaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaToolStripButton.Name = "StampaToolStripButton"
        Me.StampaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.StampaToolStripButton.Text = "&Stampa"
        Me.StampaToolStripButton.ToolTipText = "Stampa l'Ordinazione selezionata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'InviaToolStripButton
        '
        Me.InviaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.InviaToolStripButton.Image = CType(resources.GetObject("InviaToolStripButton.Image"), System.Drawing.Image)
        Me.InviaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InviaToolStripButton.Name = "InviaToolStripButton"
        Me.InviaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.InviaToolStripButton.Text = "ToolStripButton4"
        Me.InviaToolStripButton.ToolTipText = "Invia tramite posta elettronica"
        '
        'EsportaToolStripButton
        '
        Me.EsportaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EsportaToolStripButton.Enabled = False
        Me.EsportaToolStripButton.Image = CType(resources.GetObject("EsportaToolStripButton.Image"), System.Drawing.Image)
        Me.EsportaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EsportaToolStripButton.Name = "EsportaToolStripButton"
        Me.EsportaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EsportaToolStripButton.Text = "ToolStripButton5"
        Me.EsportaToolStripButton.ToolTipText = "Esporta in .pdf l'Ordinazione selezionata"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'OttieniInformazioniToolStripButton
        '
        Me.OttieniInformazioniToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OttieniInformazioniToolStripButton.Enabled = False
        Me.OttieniInformazioniToolStripButton.Image = CType(resources.GetObject("OttieniInformazioniToolStripButton.Image"), System.Drawing.Image)
        Me.OttieniInformazioniToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OttieniInformazioniToolStripButton.Name = "OttieniInformazioniToolStripButton"
        Me.OttieniInformazioniToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OttieniInformazioniToolStripButton.Text = "&Taglia"
        Me.OttieniInformazioniToolStripButton.ToolTipText = "Ottieni le informazioni sul prodotto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OttieniInformazioniToolStripMenuItem2, Me.ModificaQuantitàDaAcquistareToolStripMenuItem, Me.ToolStripSeparator8, Me.EliminaDallaListaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(236, 76)
        '
        'OttieniInformazioniToolStripMenuItem2
        '
        Me.OttieniInformazioniToolStripMenuItem2.Name = "OttieniInformazioniToolStripMenuItem2"
        Me.OttieniInformazioniToolStripMenuItem2.Size = New System.Drawing.Size(235, 22)
        Me.OttieniInformazioniToolStripMenuItem2.Text = "&Informazioni sul prodotto..."
        '
        'ModificaQuantitàDaAcquistareToolStripMenuItem
        '
        Me.ModificaQuantitàDaAcquistareToolStripMenuItem.Name = "ModificaQuantitàDaAcquistareToolStripMenuItem"
        Me.ModificaQuantitàDaAcquistareToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.ModificaQuantitàDaAcquistareToolStripMenuItem.Text = "&Modifica quantità da acquistare"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(232, 6)
        '
        'EliminaDallaListaToolStripMenuItem
        '
        Me.EliminaDallaListaToolStripMenuItem.Name = "EliminaDallaListaToolStripMenuItem"
        Me.EliminaDallaListaToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.EliminaDallaListaToolStripMenuItem.Text = "&Elimina dalla lista"
        '
        'menuTabella
        '
        Me.menuTabella.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OttieniInformazioniToolStripMenuItem1, Me.AzzeraToolStripMenuItem1, Me.GiudizioToolStripMenuItem1, Me.ToolStripSeparator5, Me.AggiungiToolStripMenuItem})
        Me.menuTabella.Name = "menuTabella"
        Me.menuTabella.Size = New System.Drawing.Size(231, 98)
        '
        'OttieniInformazioniToolStripMenuItem1
        '
        Me.OttieniInformazioniToolStripMenuItem1.Name = "OttieniInformazioniToolStripMenuItem1"
        Me.OttieniInformazioniToolStripMenuItem1.Size = New System.Drawing.Size(230, 22)
        Me.OttieniInformazioniToolStripMenuItem1.Text = "Informazioni sul prodotto..."
        '
        'AzzeraToolStripMenuItem1
        '
        Me.AzzeraToolStripMenuItem1.Name = "AzzeraToolStripMenuItem1"
        Me.AzzeraToolStripMenuItem1.Size = New System.Drawing.Size(230, 22)
        Me.AzzeraToolStripMenuItem1.Text = "&Cancella data 'Ultimo Acquisto'"
        '
        'GiudizioToolStripMenuItem1
        '
        Me.GiudizioToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NessunoToolStripMenuItem1, Me.InsufficienteToolStripMenuItem1, Me.SufficienteToolStripMenuItem1, Me.DiscretoToolStripMenuItem1, Me.BuonoToolStripMenuItem1, Me.OttimoToolStripMenuItem1})
        Me.GiudizioToolStripMenuItem1.Name = "GiudizioToolStripMenuItem1"
        Me.GiudizioToolStripMenuItem1.Size = New System.Drawing.Size(230, 22)
        Me.GiudizioToolStripMenuItem1.Text = "Giudizio"
        '
        'NessunoToolStripMenuItem1
        '
        Me.NessunoToolStripMenuItem1.Name = "NessunoToolStripMenuItem1"
        Me.NessunoToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.NessunoToolStripMenuItem1.Text = "Nessuno"
        '
        'InsufficienteToolStripMenuItem1
        '
        Me.InsufficienteToolStripMenuItem1.Name = "InsufficienteToolStripMenuItem1"
        Me.InsufficienteToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.InsufficienteToolStripMenuItem1.Text = "Insufficiente"
        '
        'SufficienteToolStripMenuItem1
        '
        Me.SufficienteToolStripMenuItem1.Name = "SufficienteToolStripMenuItem1"
        Me.SufficienteToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.SufficienteToolStripMenuItem1.Text = "Sufficiente"
        '
        'DiscretoToolStripMenuItem1
        '
        Me.DiscretoToolStripMenuItem1.Name = "DiscretoToolStripMenuItem1"
        Me.DiscretoToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.DiscretoToolStripMenuItem1.Text = "Discreto"
        '
        'BuonoToolStripMenuItem1
        '
        Me.BuonoToolStripMenuItem1.Name = "BuonoToolStripMenuItem1"
        Me.BuonoToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.BuonoToolStripMenuItem1.Text = "Buono"
        '
        'OttimoToolStripMenuItem1
        '
        Me.OttimoToolStripMenuItem1.Name = "OttimoToolStripMenuItem1"
        Me.OttimoToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.OttimoToolStripMenuItem1.Text = "Ottimo"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(227, 6)
        '
        'AggiungiToolStripMenuItem
        '
        Me.AggiungiToolStripMenuItem.Name = "AggiungiToolStripMenuItem"
        Me.AggiungiToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.AggiungiToolStripMenuItem.Text = "Aggiungi"
        '
        'Print
        '
        Me.Print.UseEXDialog = True
        '
        'Timer
        '
        Me.Timer.Interval = 500
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(1176, 674)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Al Diavolo la Farina"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.menuLista.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.datacliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.menuTabella.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
