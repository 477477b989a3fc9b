Partial Class fRicDAA
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ssMenu = New System.Windows.Forms.StatusStrip
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnStampa = New System.Windows.Forms.Button
        Me.btnSalva = New System.Windows.Forms.Button
        Me.btnGenera = New System.Windows.Forms.Button
        Me.btnRileggi = New System.Windows.Forms.Button
        Me.btnApri = New System.Windows.Forms.Button
        Me.btnNuovo = New System.Windows.Forms.Button
        Me.btnIndietro = New System.Windows.Forms.Button
        Me.btnAvanti = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pMovimenti = New System.Windows.Forms.Panel
        Me.tcDAA = New System.Windows.Forms.TabControl
        Me.tpDati1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbTipoMessaggio = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.tbARCRiferimento = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.tbNumeroProgressivoDAA = New System.Windows.Forms.TextBox
        Me.cbResponsabileTrasporto = New System.Windows.Forms.ComboBox
        Me.ckFlagInvioDifferito = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbTipoDestinazione = New System.Windows.Forms.ComboBox
        Me.tpDati2 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.tbDestinazioneCodiceUfficio = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.tbLuogoDestinazioneCitta = New System.Windows.Forms.TextBox
        Me.tbLuogoDestinazioneCAP = New System.Windows.Forms.TextBox
        Me.tbLuogoDestinazioneNumeroCivico = New System.Windows.Forms.TextBox
        Me.tbLuogoDestinazioneIndirizzo = New System.Windows.Forms.TextBox
        Me.tbLuogoDestinazioneDenominazione = New System.Windows.Forms.TextBox
        Me.tbLuogoDestinazioneCodiceIdentificativo = New System.Windows.Forms.TextBox
        Me.cbLuogoDestinazioneLinguaDescrizioni = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.tbDestinatarioCitta = New System.Windows.Forms.TextBox
        Me.tbDestinatarioCAP = New System.Windows.Forms.TextBox
        Me.tbDestinatarioNumeroCivico = New System.Windows.Forms.TextBox
        Me.tbDestinatarioIndirizzo = New System.Windows.Forms.TextBox
        Me.tbDestinatarioDenominazione = New System.Windows.Forms.TextBox
        Me.tbDestinatarioCodiceIdentificativo = New System.Windows.Forms.TextBox
        Me.cbDestinatarioLinguaDescrizioni = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.tpDati3 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbEsitoGlobaleRicezione = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.dtpDataArrivoProdotti = New System.Windows.Forms.DateTimePicker
        Me.Label69 = New System.Windows.Forms.Label
        Me.tbRicevimentoInformazioni = New System.Windows.Forms.TextBox
        Me.cbLinguaRicevimentoInformazioni = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.tpDati9 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnSalvaDettagliDAA = New System.Windows.Forms.Button
        Me.cbIndicatoreCaloEccedenza = New System.Windows.Forms.ComboBox
        Me.tbQuantitaRifiutataAccettata = New System.Windows.Forms.TextBox
        Me.tbCaloEccedenzaRilevati = New System.Windows.Forms.TextBox
        Me.tbProgressivoDAAUnivoco = New System.Windows.Forms.TextBox
        Me.cbCodiceProdottoCPA = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.dgvDettagliNotaRicevimento = New System.Windows.Forms.DataGridView
        Me.ProgressivoDAA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnMotiviInsoddisfazione = New System.Windows.Forms.DataGridViewButtonColumn
        Me.IndicatoreCaloEccedenza = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CaloEccedenzaRilevati = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceProdottoAccisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantitaRifiutataAccettata = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MotiviInsoddisfazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pRecordTesta = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.tbSezioneDoganale = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbProgressivoInterchange = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbCartellaDestinazione = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbNumeroRecord = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbNomeFlusso = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbCodiceUA = New System.Windows.Forms.TextBox
        Me.pParametri = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbDenominazione = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbProgressivoSede = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbCodiceAccisa = New System.Windows.Forms.TextBox
        Me.tbCodiceFiscale = New System.Windows.Forms.TextBox
        Me.dtpDataElaborazione = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbCauzioneDisponibile = New System.Windows.Forms.Label
        Me.tbCauzioneDisponibile = New System.Windows.Forms.TextBox
        Me.dtpDataFine = New System.Windows.Forms.DateTimePicker
        Me.lbDataFine = New System.Windows.Forms.Label
        Me.dtpDataInizio = New System.Windows.Forms.DateTimePicker
        Me.lbDataInizio = New System.Windows.Forms.Label
        Me.lbAiuto = New System.Windows.Forms.Label
        Me.ssMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        Me.tcDAA.SuspendLayout()
        Me.tpDati1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpDati2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tpDati3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpDati9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgvDettagliNotaRicevimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRecordTesta.SuspendLayout()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 590)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(746, 22)
        Me.ssMenu.TabIndex = 5
        Me.ssMenu.Text = "StatusStrip1"
        '
        'tssAiuto
        '
        Me.tssAiuto.Margin = New System.Windows.Forms.Padding(2, 0, 2, 1)
        Me.tssAiuto.Name = "tssAiuto"
        Me.tssAiuto.Size = New System.Drawing.Size(0, 0)
        Me.tssAiuto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssOperazione
        '
        Me.tssOperazione.Margin = New System.Windows.Forms.Padding(0, 0, 2, 1)
        Me.tssOperazione.Name = "tssOperazione"
        Me.tssOperazione.Size = New System.Drawing.Size(121, 21)
        Me.tssOperazione.Spring = True
        Me.tssOperazione.Text = "ToolStripStatusLabel1"
        '
        'tssServer
        '
        Me.tssServer.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.tssServer.Name = "tssServer"
        Me.tssServer.Size = New System.Drawing.Size(121, 20)
        Me.tssServer.Text = "ToolStripStatusLabel1"
        '
        'tssAzienda
        '
        Me.tssAzienda.IsLink = True
        Me.tssAzienda.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.tssAzienda.Name = "tssAzienda"
        Me.tssAzienda.Size = New System.Drawing.Size(121, 20)
        Me.tssAzienda.Text = "ToolStripStatusLabel1"
        '
        'tssStampante
        '
        Me.tssStampante.IsLink = True
        Me.tssStampante.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.tssStampante.Name = "tssStampante"
        Me.tssStampante.Size = New System.Drawing.Size(121, 20)
        Me.tssStampante.Text = "ToolStripStatusLabel1"
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(381, 557)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(69, 29)
        Me.btnStampa.TabIndex = 35
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(306, 557)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(69, 29)
        Me.btnSalva.TabIndex = 33
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(231, 557)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(69, 29)
        Me.btnGenera.TabIndex = 34
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(156, 557)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(69, 29)
        Me.btnRileggi.TabIndex = 32
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(79, 557)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(69, 29)
        Me.btnApri.TabIndex = 31
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(4, 557)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(69, 29)
        Me.btnNuovo.TabIndex = 30
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(596, 557)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(69, 29)
        Me.btnIndietro.TabIndex = 37
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(671, 557)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(69, 29)
        Me.btnAvanti.TabIndex = 36
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pMovimenti)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Location = New System.Drawing.Point(3, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 486)
        Me.Panel2.TabIndex = 38
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.tcDAA)
        Me.pMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(740, 486)
        Me.pMovimenti.TabIndex = 10
        '
        'tcDAA
        '
        Me.tcDAA.Controls.Add(Me.tpDati1)
        Me.tcDAA.Controls.Add(Me.tpDati2)
        Me.tcDAA.Controls.Add(Me.tpDati3)
        Me.tcDAA.Controls.Add(Me.tpDati9)
        Me.tcDAA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDAA.Location = New System.Drawing.Point(0, 0)
        Me.tcDAA.Margin = New System.Windows.Forms.Padding(2)
        Me.tcDAA.Name = "tcDAA"
        Me.tcDAA.SelectedIndex = 0
        Me.tcDAA.Size = New System.Drawing.Size(740, 486)
        Me.tcDAA.TabIndex = 0
        '
        'tpDati1
        '
        Me.tpDati1.Controls.Add(Me.GroupBox2)
        Me.tpDati1.Location = New System.Drawing.Point(4, 22)
        Me.tpDati1.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati1.Name = "tpDati1"
        Me.tpDati1.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati1.Size = New System.Drawing.Size(732, 460)
        Me.tpDati1.TabIndex = 0
        Me.tpDati1.Text = "Testata"
        Me.tpDati1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTipoMessaggio)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.tbARCRiferimento)
        Me.GroupBox2.Controls.Add(Me.Label110)
        Me.GroupBox2.Controls.Add(Me.tbNumeroProgressivoDAA)
        Me.GroupBox2.Controls.Add(Me.cbResponsabileTrasporto)
        Me.GroupBox2.Controls.Add(Me.ckFlagInvioDifferito)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cbTipoDestinazione)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 21)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(687, 171)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Testata"
        '
        'cbTipoMessaggio
        '
        Me.cbTipoMessaggio.FormattingEnabled = True
        Me.cbTipoMessaggio.Location = New System.Drawing.Point(487, 18)
        Me.cbTipoMessaggio.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTipoMessaggio.Name = "cbTipoMessaggio"
        Me.cbTipoMessaggio.Size = New System.Drawing.Size(197, 21)
        Me.cbTipoMessaggio.TabIndex = 14
        Me.cbTipoMessaggio.Tag = "T014"
        Me.cbTipoMessaggio.Visible = False
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(401, 20)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(81, 13)
        Me.Label111.TabIndex = 13
        Me.Label111.Text = "Tipo messaggio"
        Me.Label111.Visible = False
        '
        'tbARCRiferimento
        '
        Me.tbARCRiferimento.Location = New System.Drawing.Point(102, 20)
        Me.tbARCRiferimento.Margin = New System.Windows.Forms.Padding(2)
        Me.tbARCRiferimento.MaxLength = 21
        Me.tbARCRiferimento.Name = "tbARCRiferimento"
        Me.tbARCRiferimento.Size = New System.Drawing.Size(293, 20)
        Me.tbARCRiferimento.TabIndex = 12
        Me.tbARCRiferimento.Tag = ""
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(10, 23)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(91, 13)
        Me.Label110.TabIndex = 11
        Me.Label110.Text = "ARC di riferimento"
        '
        'tbNumeroProgressivoDAA
        '
        Me.tbNumeroProgressivoDAA.Location = New System.Drawing.Point(276, 85)
        Me.tbNumeroProgressivoDAA.Margin = New System.Windows.Forms.Padding(2)
        Me.tbNumeroProgressivoDAA.MaxLength = 2
        Me.tbNumeroProgressivoDAA.Name = "tbNumeroProgressivoDAA"
        Me.tbNumeroProgressivoDAA.Size = New System.Drawing.Size(76, 20)
        Me.tbNumeroProgressivoDAA.TabIndex = 8
        Me.tbNumeroProgressivoDAA.Tag = "NUM"
        '
        'cbResponsabileTrasporto
        '
        Me.cbResponsabileTrasporto.FormattingEnabled = True
        Me.cbResponsabileTrasporto.Location = New System.Drawing.Point(154, 136)
        Me.cbResponsabileTrasporto.Margin = New System.Windows.Forms.Padding(2)
        Me.cbResponsabileTrasporto.Name = "cbResponsabileTrasporto"
        Me.cbResponsabileTrasporto.Size = New System.Drawing.Size(269, 21)
        Me.cbResponsabileTrasporto.TabIndex = 6
        Me.cbResponsabileTrasporto.Tag = "T016"
        Me.cbResponsabileTrasporto.Visible = False
        '
        'ckFlagInvioDifferito
        '
        Me.ckFlagInvioDifferito.AutoSize = True
        Me.ckFlagInvioDifferito.Location = New System.Drawing.Point(502, 137)
        Me.ckFlagInvioDifferito.Margin = New System.Windows.Forms.Padding(2)
        Me.ckFlagInvioDifferito.Name = "ckFlagInvioDifferito"
        Me.ckFlagInvioDifferito.Size = New System.Drawing.Size(119, 17)
        Me.ckFlagInvioDifferito.TabIndex = 5
        Me.ckFlagInvioDifferito.Text = "Flag di invio differito"
        Me.ckFlagInvioDifferito.UseVisualStyleBackColor = True
        Me.ckFlagInvioDifferito.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 138)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(132, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Responsabile del trasporto"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 88)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(235, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Numero progressivo DAA per l'ARC di riferimento"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 55)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tipo destinazione"
        Me.Label5.Visible = False
        '
        'cbTipoDestinazione
        '
        Me.cbTipoDestinazione.FormattingEnabled = True
        Me.cbTipoDestinazione.Location = New System.Drawing.Point(102, 53)
        Me.cbTipoDestinazione.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTipoDestinazione.Name = "cbTipoDestinazione"
        Me.cbTipoDestinazione.Size = New System.Drawing.Size(440, 21)
        Me.cbTipoDestinazione.TabIndex = 0
        Me.cbTipoDestinazione.Tag = "T015"
        Me.cbTipoDestinazione.Visible = False
        '
        'tpDati2
        '
        Me.tpDati2.Controls.Add(Me.GroupBox10)
        Me.tpDati2.Controls.Add(Me.GroupBox9)
        Me.tpDati2.Controls.Add(Me.GroupBox7)
        Me.tpDati2.Location = New System.Drawing.Point(4, 22)
        Me.tpDati2.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati2.Name = "tpDati2"
        Me.tpDati2.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati2.Size = New System.Drawing.Size(732, 460)
        Me.tpDati2.TabIndex = 1
        Me.tpDati2.Text = "Spedizione/Destinatario"
        Me.tpDati2.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.tbDestinazioneCodiceUfficio)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 305)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(341, 51)
        Me.GroupBox10.TabIndex = 21
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Ufficio di destinazione"
        '
        'tbDestinazioneCodiceUfficio
        '
        Me.tbDestinazioneCodiceUfficio.Location = New System.Drawing.Point(84, 27)
        Me.tbDestinazioneCodiceUfficio.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinazioneCodiceUfficio.MaxLength = 8
        Me.tbDestinazioneCodiceUfficio.Name = "tbDestinazioneCodiceUfficio"
        Me.tbDestinazioneCodiceUfficio.Size = New System.Drawing.Size(105, 20)
        Me.tbDestinazioneCodiceUfficio.TabIndex = 16
        Me.tbDestinazioneCodiceUfficio.Tag = ""
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(10, 29)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 13)
        Me.Label52.TabIndex = 15
        Me.Label52.Text = "Codice ufficio"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.tbLuogoDestinazioneCitta)
        Me.GroupBox9.Controls.Add(Me.tbLuogoDestinazioneCAP)
        Me.GroupBox9.Controls.Add(Me.tbLuogoDestinazioneNumeroCivico)
        Me.GroupBox9.Controls.Add(Me.tbLuogoDestinazioneIndirizzo)
        Me.GroupBox9.Controls.Add(Me.tbLuogoDestinazioneDenominazione)
        Me.GroupBox9.Controls.Add(Me.tbLuogoDestinazioneCodiceIdentificativo)
        Me.GroupBox9.Controls.Add(Me.cbLuogoDestinazioneLinguaDescrizioni)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 153)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(721, 139)
        Me.GroupBox9.TabIndex = 20
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Luogo di destinazione (consegna)"
        '
        'tbLuogoDestinazioneCitta
        '
        Me.tbLuogoDestinazioneCitta.Location = New System.Drawing.Point(276, 86)
        Me.tbLuogoDestinazioneCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneCitta.MaxLength = 50
        Me.tbLuogoDestinazioneCitta.Name = "tbLuogoDestinazioneCitta"
        Me.tbLuogoDestinazioneCitta.Size = New System.Drawing.Size(441, 20)
        Me.tbLuogoDestinazioneCitta.TabIndex = 15
        Me.tbLuogoDestinazioneCitta.Tag = ""
        '
        'tbLuogoDestinazioneCAP
        '
        Me.tbLuogoDestinazioneCAP.Location = New System.Drawing.Point(154, 86)
        Me.tbLuogoDestinazioneCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneCAP.MaxLength = 10
        Me.tbLuogoDestinazioneCAP.Name = "tbLuogoDestinazioneCAP"
        Me.tbLuogoDestinazioneCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbLuogoDestinazioneCAP.TabIndex = 14
        Me.tbLuogoDestinazioneCAP.Tag = ""
        '
        'tbLuogoDestinazioneNumeroCivico
        '
        Me.tbLuogoDestinazioneNumeroCivico.Location = New System.Drawing.Point(665, 63)
        Me.tbLuogoDestinazioneNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneNumeroCivico.MaxLength = 11
        Me.tbLuogoDestinazioneNumeroCivico.Name = "tbLuogoDestinazioneNumeroCivico"
        Me.tbLuogoDestinazioneNumeroCivico.Size = New System.Drawing.Size(52, 20)
        Me.tbLuogoDestinazioneNumeroCivico.TabIndex = 13
        Me.tbLuogoDestinazioneNumeroCivico.Tag = ""
        '
        'tbLuogoDestinazioneIndirizzo
        '
        Me.tbLuogoDestinazioneIndirizzo.Location = New System.Drawing.Point(154, 63)
        Me.tbLuogoDestinazioneIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneIndirizzo.MaxLength = 65
        Me.tbLuogoDestinazioneIndirizzo.Name = "tbLuogoDestinazioneIndirizzo"
        Me.tbLuogoDestinazioneIndirizzo.Size = New System.Drawing.Size(410, 20)
        Me.tbLuogoDestinazioneIndirizzo.TabIndex = 12
        Me.tbLuogoDestinazioneIndirizzo.Tag = ""
        '
        'tbLuogoDestinazioneDenominazione
        '
        Me.tbLuogoDestinazioneDenominazione.Location = New System.Drawing.Point(154, 41)
        Me.tbLuogoDestinazioneDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneDenominazione.MaxLength = 182
        Me.tbLuogoDestinazioneDenominazione.Name = "tbLuogoDestinazioneDenominazione"
        Me.tbLuogoDestinazioneDenominazione.Size = New System.Drawing.Size(563, 20)
        Me.tbLuogoDestinazioneDenominazione.TabIndex = 11
        Me.tbLuogoDestinazioneDenominazione.Tag = ""
        '
        'tbLuogoDestinazioneCodiceIdentificativo
        '
        Me.tbLuogoDestinazioneCodiceIdentificativo.Location = New System.Drawing.Point(154, 17)
        Me.tbLuogoDestinazioneCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneCodiceIdentificativo.MaxLength = 18
        Me.tbLuogoDestinazioneCodiceIdentificativo.Name = "tbLuogoDestinazioneCodiceIdentificativo"
        Me.tbLuogoDestinazioneCodiceIdentificativo.Size = New System.Drawing.Size(175, 20)
        Me.tbLuogoDestinazioneCodiceIdentificativo.TabIndex = 10
        Me.tbLuogoDestinazioneCodiceIdentificativo.Tag = ""
        '
        'cbLuogoDestinazioneLinguaDescrizioni
        '
        Me.cbLuogoDestinazioneLinguaDescrizioni.FormattingEnabled = True
        Me.cbLuogoDestinazioneLinguaDescrizioni.Location = New System.Drawing.Point(154, 109)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Name = "cbLuogoDestinazioneLinguaDescrizioni"
        Me.cbLuogoDestinazioneLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbLuogoDestinazioneLinguaDescrizioni.TabIndex = 9
        Me.cbLuogoDestinazioneLinguaDescrizioni.Tag = "T001"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 113)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 13)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Lingua descrizioni"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(243, 89)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "Città"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(577, 66)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(75, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "Numero civico"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 89)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(28, 13)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "CAP"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 43)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 13)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Denominazione"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(10, 66)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 13)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Indirizzo"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 20)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(102, 13)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Codice identificativo"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.tbDestinatarioCitta)
        Me.GroupBox7.Controls.Add(Me.tbDestinatarioCAP)
        Me.GroupBox7.Controls.Add(Me.tbDestinatarioNumeroCivico)
        Me.GroupBox7.Controls.Add(Me.tbDestinatarioIndirizzo)
        Me.GroupBox7.Controls.Add(Me.tbDestinatarioDenominazione)
        Me.GroupBox7.Controls.Add(Me.tbDestinatarioCodiceIdentificativo)
        Me.GroupBox7.Controls.Add(Me.cbDestinatarioLinguaDescrizioni)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(721, 134)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Destinatario della merce (Mittente del Rapporto di Ricezione/Esportazione)"
        '
        'tbDestinatarioCitta
        '
        Me.tbDestinatarioCitta.Location = New System.Drawing.Point(276, 87)
        Me.tbDestinatarioCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCitta.MaxLength = 50
        Me.tbDestinatarioCitta.Name = "tbDestinatarioCitta"
        Me.tbDestinatarioCitta.Size = New System.Drawing.Size(441, 20)
        Me.tbDestinatarioCitta.TabIndex = 15
        Me.tbDestinatarioCitta.Tag = ""
        '
        'tbDestinatarioCAP
        '
        Me.tbDestinatarioCAP.Location = New System.Drawing.Point(154, 87)
        Me.tbDestinatarioCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCAP.MaxLength = 10
        Me.tbDestinatarioCAP.Name = "tbDestinatarioCAP"
        Me.tbDestinatarioCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbDestinatarioCAP.TabIndex = 14
        Me.tbDestinatarioCAP.Tag = ""
        '
        'tbDestinatarioNumeroCivico
        '
        Me.tbDestinatarioNumeroCivico.Location = New System.Drawing.Point(654, 64)
        Me.tbDestinatarioNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioNumeroCivico.MaxLength = 11
        Me.tbDestinatarioNumeroCivico.Name = "tbDestinatarioNumeroCivico"
        Me.tbDestinatarioNumeroCivico.Size = New System.Drawing.Size(63, 20)
        Me.tbDestinatarioNumeroCivico.TabIndex = 13
        Me.tbDestinatarioNumeroCivico.Tag = ""
        '
        'tbDestinatarioIndirizzo
        '
        Me.tbDestinatarioIndirizzo.Location = New System.Drawing.Point(154, 64)
        Me.tbDestinatarioIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioIndirizzo.MaxLength = 65
        Me.tbDestinatarioIndirizzo.Name = "tbDestinatarioIndirizzo"
        Me.tbDestinatarioIndirizzo.Size = New System.Drawing.Size(410, 20)
        Me.tbDestinatarioIndirizzo.TabIndex = 12
        Me.tbDestinatarioIndirizzo.Tag = ""
        '
        'tbDestinatarioDenominazione
        '
        Me.tbDestinatarioDenominazione.Location = New System.Drawing.Point(154, 41)
        Me.tbDestinatarioDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioDenominazione.MaxLength = 182
        Me.tbDestinatarioDenominazione.Name = "tbDestinatarioDenominazione"
        Me.tbDestinatarioDenominazione.Size = New System.Drawing.Size(563, 20)
        Me.tbDestinatarioDenominazione.TabIndex = 11
        Me.tbDestinatarioDenominazione.Tag = ""
        '
        'tbDestinatarioCodiceIdentificativo
        '
        Me.tbDestinatarioCodiceIdentificativo.Location = New System.Drawing.Point(154, 18)
        Me.tbDestinatarioCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCodiceIdentificativo.MaxLength = 18
        Me.tbDestinatarioCodiceIdentificativo.Name = "tbDestinatarioCodiceIdentificativo"
        Me.tbDestinatarioCodiceIdentificativo.Size = New System.Drawing.Size(175, 20)
        Me.tbDestinatarioCodiceIdentificativo.TabIndex = 10
        Me.tbDestinatarioCodiceIdentificativo.Tag = ""
        '
        'cbDestinatarioLinguaDescrizioni
        '
        Me.cbDestinatarioLinguaDescrizioni.FormattingEnabled = True
        Me.cbDestinatarioLinguaDescrizioni.Location = New System.Drawing.Point(154, 110)
        Me.cbDestinatarioLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbDestinatarioLinguaDescrizioni.Name = "cbDestinatarioLinguaDescrizioni"
        Me.cbDestinatarioLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbDestinatarioLinguaDescrizioni.TabIndex = 9
        Me.cbDestinatarioLinguaDescrizioni.Tag = "T001"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 114)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(91, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Lingua descrizioni"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(243, 89)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 13)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Città"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(566, 67)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 13)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Numero civico"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 89)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 13)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "CAP"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 44)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Denominazione"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 67)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Indirizzo"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 20)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(102, 13)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Codice identificativo"
        '
        'tpDati3
        '
        Me.tpDati3.Controls.Add(Me.GroupBox3)
        Me.tpDati3.Location = New System.Drawing.Point(4, 22)
        Me.tpDati3.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati3.Name = "tpDati3"
        Me.tpDati3.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati3.Size = New System.Drawing.Size(732, 460)
        Me.tpDati3.TabIndex = 2
        Me.tpDati3.Text = "Nota ricevimento"
        Me.tpDati3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.cbEsitoGlobaleRicezione)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.dtpDataArrivoProdotti)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.tbRicevimentoInformazioni)
        Me.GroupBox3.Controls.Add(Me.cbLinguaRicevimentoInformazioni)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 13)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(724, 138)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Nota di Ricevimento / Esportazione  "
        '
        'cbEsitoGlobaleRicezione
        '
        Me.cbEsitoGlobaleRicezione.FormattingEnabled = True
        Me.cbEsitoGlobaleRicezione.Location = New System.Drawing.Point(152, 40)
        Me.cbEsitoGlobaleRicezione.Margin = New System.Windows.Forms.Padding(2)
        Me.cbEsitoGlobaleRicezione.Name = "cbEsitoGlobaleRicezione"
        Me.cbEsitoGlobaleRicezione.Size = New System.Drawing.Size(467, 21)
        Me.cbEsitoGlobaleRicezione.TabIndex = 33
        Me.cbEsitoGlobaleRicezione.Tag = "T023"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 43)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(137, 13)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "Esito globale della ricezione"
        '
        'dtpDataArrivoProdotti
        '
        Me.dtpDataArrivoProdotti.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataArrivoProdotti.Location = New System.Drawing.Point(152, 16)
        Me.dtpDataArrivoProdotti.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpDataArrivoProdotti.Name = "dtpDataArrivoProdotti"
        Me.dtpDataArrivoProdotti.Size = New System.Drawing.Size(102, 20)
        Me.dtpDataArrivoProdotti.TabIndex = 31
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 20)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(125, 13)
        Me.Label69.TabIndex = 30
        Me.Label69.Text = "Data di arrivo dei prodotti"
        '
        'tbRicevimentoInformazioni
        '
        Me.tbRicevimentoInformazioni.Location = New System.Drawing.Point(152, 63)
        Me.tbRicevimentoInformazioni.Margin = New System.Windows.Forms.Padding(2)
        Me.tbRicevimentoInformazioni.MaxLength = 350
        Me.tbRicevimentoInformazioni.Name = "tbRicevimentoInformazioni"
        Me.tbRicevimentoInformazioni.Size = New System.Drawing.Size(568, 20)
        Me.tbRicevimentoInformazioni.TabIndex = 26
        Me.tbRicevimentoInformazioni.Tag = ""
        '
        'cbLinguaRicevimentoInformazioni
        '
        Me.cbLinguaRicevimentoInformazioni.FormattingEnabled = True
        Me.cbLinguaRicevimentoInformazioni.Location = New System.Drawing.Point(152, 108)
        Me.cbLinguaRicevimentoInformazioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaRicevimentoInformazioni.Name = "cbLinguaRicevimentoInformazioni"
        Me.cbLinguaRicevimentoInformazioni.Size = New System.Drawing.Size(269, 21)
        Me.cbLinguaRicevimentoInformazioni.TabIndex = 23
        Me.cbLinguaRicevimentoInformazioni.Tag = "T001"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 112)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Lingua informazioni"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 65)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(115, 13)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "Informazioni aggiuntive"
        '
        'tpDati9
        '
        Me.tpDati9.Controls.Add(Me.GroupBox4)
        Me.tpDati9.Controls.Add(Me.dgvDettagliNotaRicevimento)
        Me.tpDati9.Location = New System.Drawing.Point(4, 22)
        Me.tpDati9.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati9.Name = "tpDati9"
        Me.tpDati9.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati9.Size = New System.Drawing.Size(732, 460)
        Me.tpDati9.TabIndex = 8
        Me.tpDati9.Text = "Dettagli Nota"
        Me.tpDati9.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.btnSalvaDettagliDAA)
        Me.GroupBox4.Controls.Add(Me.cbIndicatoreCaloEccedenza)
        Me.GroupBox4.Controls.Add(Me.tbQuantitaRifiutataAccettata)
        Me.GroupBox4.Controls.Add(Me.tbCaloEccedenzaRilevati)
        Me.GroupBox4.Controls.Add(Me.tbProgressivoDAAUnivoco)
        Me.GroupBox4.Controls.Add(Me.cbCodiceProdottoCPA)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.GroupBox4.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(727, 154)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dettagli della Nota di Ricevimento / Esportazione"
        '
        'btnSalvaDettagliDAA
        '
        Me.btnSalvaDettagliDAA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaDettagliDAA.Location = New System.Drawing.Point(653, 118)
        Me.btnSalvaDettagliDAA.Name = "btnSalvaDettagliDAA"
        Me.btnSalvaDettagliDAA.Size = New System.Drawing.Size(69, 29)
        Me.btnSalvaDettagliDAA.TabIndex = 45
        Me.btnSalvaDettagliDAA.Text = "Salva"
        Me.btnSalvaDettagliDAA.UseVisualStyleBackColor = True
        '
        'cbIndicatoreCaloEccedenza
        '
        Me.cbIndicatoreCaloEccedenza.FormattingEnabled = True
        Me.cbIndicatoreCaloEccedenza.Location = New System.Drawing.Point(195, 41)
        Me.cbIndicatoreCaloEccedenza.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIndicatoreCaloEccedenza.Name = "cbIndicatoreCaloEccedenza"
        Me.cbIndicatoreCaloEccedenza.Size = New System.Drawing.Size(269, 21)
        Me.cbIndicatoreCaloEccedenza.TabIndex = 34
        Me.cbIndicatoreCaloEccedenza.Tag = "T024"
        '
        'tbQuantitaRifiutataAccettata
        '
        Me.tbQuantitaRifiutataAccettata.Location = New System.Drawing.Point(195, 123)
        Me.tbQuantitaRifiutataAccettata.Margin = New System.Windows.Forms.Padding(2)
        Me.tbQuantitaRifiutataAccettata.MaxLength = 17
        Me.tbQuantitaRifiutataAccettata.Name = "tbQuantitaRifiutataAccettata"
        Me.tbQuantitaRifiutataAccettata.Size = New System.Drawing.Size(175, 20)
        Me.tbQuantitaRifiutataAccettata.TabIndex = 28
        Me.tbQuantitaRifiutataAccettata.Tag = "DEC"
        '
        'tbCaloEccedenzaRilevati
        '
        Me.tbCaloEccedenzaRilevati.Location = New System.Drawing.Point(195, 68)
        Me.tbCaloEccedenzaRilevati.Margin = New System.Windows.Forms.Padding(2)
        Me.tbCaloEccedenzaRilevati.MaxLength = 17
        Me.tbCaloEccedenzaRilevati.Name = "tbCaloEccedenzaRilevati"
        Me.tbCaloEccedenzaRilevati.Size = New System.Drawing.Size(175, 20)
        Me.tbCaloEccedenzaRilevati.TabIndex = 26
        Me.tbCaloEccedenzaRilevati.Tag = "DEC"
        '
        'tbProgressivoDAAUnivoco
        '
        Me.tbProgressivoDAAUnivoco.Location = New System.Drawing.Point(195, 16)
        Me.tbProgressivoDAAUnivoco.Margin = New System.Windows.Forms.Padding(2)
        Me.tbProgressivoDAAUnivoco.MaxLength = 3
        Me.tbProgressivoDAAUnivoco.Name = "tbProgressivoDAAUnivoco"
        Me.tbProgressivoDAAUnivoco.Size = New System.Drawing.Size(62, 20)
        Me.tbProgressivoDAAUnivoco.TabIndex = 24
        Me.tbProgressivoDAAUnivoco.Tag = "NUM"
        '
        'cbCodiceProdottoCPA
        '
        Me.cbCodiceProdottoCPA.FormattingEnabled = True
        Me.cbCodiceProdottoCPA.Location = New System.Drawing.Point(195, 94)
        Me.cbCodiceProdottoCPA.Margin = New System.Windows.Forms.Padding(2)
        Me.cbCodiceProdottoCPA.Name = "cbCodiceProdottoCPA"
        Me.cbCodiceProdottoCPA.Size = New System.Drawing.Size(269, 21)
        Me.cbCodiceProdottoCPA.TabIndex = 23
        Me.cbCodiceProdottoCPA.Tag = "T012"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 126)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Quantità rifiutata /accettata"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 97)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(149, 13)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Codice prodotto accise (CPA) "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 42)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(153, 13)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Indicatore di calo o eccedenza"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 71)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(126, 13)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Calo o eccedenza rilevati"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 19)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(182, 13)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "Progressivo dettagli del DAA univoco"
        '
        'dgvDettagliNotaRicevimento
        '
        Me.dgvDettagliNotaRicevimento.AllowUserToAddRows = False
        Me.dgvDettagliNotaRicevimento.AllowUserToDeleteRows = False
        Me.dgvDettagliNotaRicevimento.AllowUserToResizeRows = False
        Me.dgvDettagliNotaRicevimento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDettagliNotaRicevimento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDettagliNotaRicevimento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoDAA, Me.btnMotiviInsoddisfazione, Me.IndicatoreCaloEccedenza, Me.CaloEccedenzaRilevati, Me.CodiceProdottoAccisa, Me.QuantitaRifiutataAccettata, Me.MotiviInsoddisfazione})
        Me.dgvDettagliNotaRicevimento.Location = New System.Drawing.Point(5, 183)
        Me.dgvDettagliNotaRicevimento.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvDettagliNotaRicevimento.MultiSelect = False
        Me.dgvDettagliNotaRicevimento.Name = "dgvDettagliNotaRicevimento"
        Me.dgvDettagliNotaRicevimento.ReadOnly = True
        Me.dgvDettagliNotaRicevimento.RowTemplate.Height = 24
        Me.dgvDettagliNotaRicevimento.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDettagliNotaRicevimento.Size = New System.Drawing.Size(726, 275)
        Me.dgvDettagliNotaRicevimento.TabIndex = 3
        '
        'ProgressivoDAA
        '
        Me.ProgressivoDAA.HeaderText = "Progr."
        Me.ProgressivoDAA.Name = "ProgressivoDAA"
        Me.ProgressivoDAA.ReadOnly = True
        '
        'btnMotiviInsoddisfazione
        '
        Me.btnMotiviInsoddisfazione.HeaderText = ""
        Me.btnMotiviInsoddisfazione.Name = "btnMotiviInsoddisfazione"
        Me.btnMotiviInsoddisfazione.ReadOnly = True
        Me.btnMotiviInsoddisfazione.Text = "Motivi"
        Me.btnMotiviInsoddisfazione.UseColumnTextForButtonValue = True
        '
        'IndicatoreCaloEccedenza
        '
        Me.IndicatoreCaloEccedenza.HeaderText = "Indicatore"
        Me.IndicatoreCaloEccedenza.Name = "IndicatoreCaloEccedenza"
        Me.IndicatoreCaloEccedenza.ReadOnly = True
        '
        'CaloEccedenzaRilevati
        '
        Me.CaloEccedenzaRilevati.HeaderText = "Calo/Eccedenza"
        Me.CaloEccedenzaRilevati.Name = "CaloEccedenzaRilevati"
        Me.CaloEccedenzaRilevati.ReadOnly = True
        '
        'CodiceProdottoAccisa
        '
        Me.CodiceProdottoAccisa.HeaderText = "Prodotto"
        Me.CodiceProdottoAccisa.Name = "CodiceProdottoAccisa"
        Me.CodiceProdottoAccisa.ReadOnly = True
        '
        'QuantitaRifiutataAccettata
        '
        Me.QuantitaRifiutataAccettata.HeaderText = "Quantità"
        Me.QuantitaRifiutataAccettata.Name = "QuantitaRifiutataAccettata"
        Me.QuantitaRifiutataAccettata.ReadOnly = True
        '
        'MotiviInsoddisfazione
        '
        Me.MotiviInsoddisfazione.HeaderText = "MotiviInsoddisfazione"
        Me.MotiviInsoddisfazione.Name = "MotiviInsoddisfazione"
        Me.MotiviInsoddisfazione.ReadOnly = True
        Me.MotiviInsoddisfazione.Visible = False
        '
        'pRecordTesta
        '
        Me.pRecordTesta.Controls.Add(Me.Label23)
        Me.pRecordTesta.Controls.Add(Me.tbSezioneDoganale)
        Me.pRecordTesta.Controls.Add(Me.Label13)
        Me.pRecordTesta.Controls.Add(Me.tbProgressivoInterchange)
        Me.pRecordTesta.Controls.Add(Me.Label10)
        Me.pRecordTesta.Controls.Add(Me.tbCartellaDestinazione)
        Me.pRecordTesta.Controls.Add(Me.Label7)
        Me.pRecordTesta.Controls.Add(Me.Label8)
        Me.pRecordTesta.Controls.Add(Me.tbNumeroRecord)
        Me.pRecordTesta.Controls.Add(Me.Label4)
        Me.pRecordTesta.Controls.Add(Me.tbNomeFlusso)
        Me.pRecordTesta.Controls.Add(Me.Label3)
        Me.pRecordTesta.Controls.Add(Me.tbCodiceUA)
        Me.pRecordTesta.Location = New System.Drawing.Point(0, 0)
        Me.pRecordTesta.Name = "pRecordTesta"
        Me.pRecordTesta.Size = New System.Drawing.Size(638, 336)
        Me.pRecordTesta.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(24, 197)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 13)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Codice sezione doganale"
        '
        'tbSezioneDoganale
        '
        Me.tbSezioneDoganale.Location = New System.Drawing.Point(161, 194)
        Me.tbSezioneDoganale.MaxLength = 6
        Me.tbSezioneDoganale.Name = "tbSezioneDoganale"
        Me.tbSezioneDoganale.Size = New System.Drawing.Size(60, 20)
        Me.tbSezioneDoganale.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Progressivo interchange"
        '
        'tbProgressivoInterchange
        '
        Me.tbProgressivoInterchange.Location = New System.Drawing.Point(161, 120)
        Me.tbProgressivoInterchange.MaxLength = 2
        Me.tbProgressivoInterchange.Name = "tbProgressivoInterchange"
        Me.tbProgressivoInterchange.Size = New System.Drawing.Size(38, 20)
        Me.tbProgressivoInterchange.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Cartella destinazione"
        '
        'tbCartellaDestinazione
        '
        Me.tbCartellaDestinazione.Location = New System.Drawing.Point(161, 84)
        Me.tbCartellaDestinazione.Name = "tbCartellaDestinazione"
        Me.tbCartellaDestinazione.Size = New System.Drawing.Size(325, 20)
        Me.tbCartellaDestinazione.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(231, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(255, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Dati riepilogativi flusso Interchange"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Numero record"
        '
        'tbNumeroRecord
        '
        Me.tbNumeroRecord.Location = New System.Drawing.Point(161, 231)
        Me.tbNumeroRecord.Name = "tbNumeroRecord"
        Me.tbNumeroRecord.ReadOnly = True
        Me.tbNumeroRecord.Size = New System.Drawing.Size(47, 20)
        Me.tbNumeroRecord.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Nome del flusso"
        '
        'tbNomeFlusso
        '
        Me.tbNomeFlusso.Location = New System.Drawing.Point(161, 157)
        Me.tbNomeFlusso.Name = "tbNomeFlusso"
        Me.tbNomeFlusso.ReadOnly = True
        Me.tbNomeFlusso.Size = New System.Drawing.Size(191, 20)
        Me.tbNomeFlusso.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Codice Utente Abilitato"
        '
        'tbCodiceUA
        '
        Me.tbCodiceUA.Location = New System.Drawing.Point(161, 48)
        Me.tbCodiceUA.MaxLength = 4
        Me.tbCodiceUA.Name = "tbCodiceUA"
        Me.tbCodiceUA.Size = New System.Drawing.Size(60, 20)
        Me.tbCodiceUA.TabIndex = 1
        '
        'pParametri
        '
        Me.pParametri.Controls.Add(Me.GroupBox1)
        Me.pParametri.Location = New System.Drawing.Point(0, 0)
        Me.pParametri.Name = "pParametri"
        Me.pParametri.Size = New System.Drawing.Size(683, 287)
        Me.pParametri.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.tbDenominazione)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.tbProgressivoSede)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.tbCodiceAccisa)
        Me.GroupBox1.Controls.Add(Me.tbCodiceFiscale)
        Me.GroupBox1.Controls.Add(Me.dtpDataElaborazione)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lbCauzioneDisponibile)
        Me.GroupBox1.Controls.Add(Me.tbCauzioneDisponibile)
        Me.GroupBox1.Controls.Add(Me.dtpDataFine)
        Me.GroupBox1.Controls.Add(Me.lbDataFine)
        Me.GroupBox1.Controls.Add(Me.dtpDataInizio)
        Me.GroupBox1.Controls.Add(Me.lbDataInizio)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(683, 287)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 197)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Denominazione"
        '
        'tbDenominazione
        '
        Me.tbDenominazione.Location = New System.Drawing.Point(119, 194)
        Me.tbDenominazione.MaxLength = 40
        Me.tbDenominazione.Name = "tbDenominazione"
        Me.tbDenominazione.Size = New System.Drawing.Size(233, 20)
        Me.tbDenominazione.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 238)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Progressivo sede"
        '
        'tbProgressivoSede
        '
        Me.tbProgressivoSede.Location = New System.Drawing.Point(119, 235)
        Me.tbProgressivoSede.MaxLength = 3
        Me.tbProgressivoSede.Name = "tbProgressivoSede"
        Me.tbProgressivoSede.Size = New System.Drawing.Size(60, 20)
        Me.tbProgressivoSede.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(374, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Codice fiscale/Partita IVA"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(374, 238)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Codice accisa soggetto"
        '
        'tbCodiceAccisa
        '
        Me.tbCodiceAccisa.Location = New System.Drawing.Point(509, 235)
        Me.tbCodiceAccisa.MaxLength = 13
        Me.tbCodiceAccisa.Name = "tbCodiceAccisa"
        Me.tbCodiceAccisa.Size = New System.Drawing.Size(147, 20)
        Me.tbCodiceAccisa.TabIndex = 15
        '
        'tbCodiceFiscale
        '
        Me.tbCodiceFiscale.Location = New System.Drawing.Point(509, 194)
        Me.tbCodiceFiscale.MaxLength = 16
        Me.tbCodiceFiscale.Name = "tbCodiceFiscale"
        Me.tbCodiceFiscale.Size = New System.Drawing.Size(147, 20)
        Me.tbCodiceFiscale.TabIndex = 11
        '
        'dtpDataElaborazione
        '
        Me.dtpDataElaborazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataElaborazione.Location = New System.Drawing.Point(119, 19)
        Me.dtpDataElaborazione.Name = "dtpDataElaborazione"
        Me.dtpDataElaborazione.Size = New System.Drawing.Size(108, 20)
        Me.dtpDataElaborazione.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Data elaborazione"
        '
        'lbCauzioneDisponibile
        '
        Me.lbCauzioneDisponibile.AutoSize = True
        Me.lbCauzioneDisponibile.Location = New System.Drawing.Point(15, 144)
        Me.lbCauzioneDisponibile.Name = "lbCauzioneDisponibile"
        Me.lbCauzioneDisponibile.Size = New System.Drawing.Size(103, 13)
        Me.lbCauzioneDisponibile.TabIndex = 6
        Me.lbCauzioneDisponibile.Text = "Cauzione disponibile"
        '
        'tbCauzioneDisponibile
        '
        Me.tbCauzioneDisponibile.Location = New System.Drawing.Point(119, 141)
        Me.tbCauzioneDisponibile.Name = "tbCauzioneDisponibile"
        Me.tbCauzioneDisponibile.Size = New System.Drawing.Size(108, 20)
        Me.tbCauzioneDisponibile.TabIndex = 7
        '
        'dtpDataFine
        '
        Me.dtpDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFine.Location = New System.Drawing.Point(119, 98)
        Me.dtpDataFine.Name = "dtpDataFine"
        Me.dtpDataFine.Size = New System.Drawing.Size(108, 20)
        Me.dtpDataFine.TabIndex = 5
        '
        'lbDataFine
        '
        Me.lbDataFine.AutoSize = True
        Me.lbDataFine.Location = New System.Drawing.Point(14, 104)
        Me.lbDataFine.Name = "lbDataFine"
        Me.lbDataFine.Size = New System.Drawing.Size(50, 13)
        Me.lbDataFine.TabIndex = 4
        Me.lbDataFine.Text = "Data fine"
        '
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(119, 58)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(108, 20)
        Me.dtpDataInizio.TabIndex = 3
        '
        'lbDataInizio
        '
        Me.lbDataInizio.AutoSize = True
        Me.lbDataInizio.Location = New System.Drawing.Point(14, 64)
        Me.lbDataInizio.Name = "lbDataInizio"
        Me.lbDataInizio.Size = New System.Drawing.Size(56, 13)
        Me.lbDataInizio.TabIndex = 2
        Me.lbDataInizio.Text = "Data inizio"
        '
        'lbAiuto
        '
        Me.lbAiuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAiuto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbAiuto.Location = New System.Drawing.Point(4, 490)
        Me.lbAiuto.Name = "lbAiuto"
        Me.lbAiuto.Size = New System.Drawing.Size(736, 60)
        Me.lbAiuto.TabIndex = 43
        Me.lbAiuto.Text = "Label33"
        '
        'fRicDAA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 612)
        Me.Controls.Add(Me.lbAiuto)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnStampa)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.btnGenera)
        Me.Controls.Add(Me.btnRileggi)
        Me.Controls.Add(Me.btnApri)
        Me.Controls.Add(Me.btnNuovo)
        Me.Controls.Add(Me.ssMenu)
        Me.Name = "fRicDAA"
        Me.Text = "fRicDAA"
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pMovimenti.ResumeLayout(False)
        Me.tcDAA.ResumeLayout(False)
        Me.tpDati1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpDati2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tpDati3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tpDati9.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dgvDettagliNotaRicevimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.pParametri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
