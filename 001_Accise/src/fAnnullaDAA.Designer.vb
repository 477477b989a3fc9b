Partial Class fAnnullaDAA
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ssMenu = New System.Windows.Forms.StatusStrip()
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnGenera = New System.Windows.Forms.Button()
        Me.btnRileggi = New System.Windows.Forms.Button()
        Me.btnApri = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pMovimenti = New System.Windows.Forms.Panel()
        Me.tcDAA = New System.Windows.Forms.TabControl()
        Me.tpDati1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbMotivoAnnullamento = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbNumeroARC = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbProgressivoDAA = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pRecordTesta = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tbSezioneDoganale = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbProgressivoInterchange = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbCartellaDestinazione = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbNumeroRecord = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbNomeFlusso = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbCodiceUA = New System.Windows.Forms.TextBox()
        Me.pParametri = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbDenominazione = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbProgressivoSede = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbCodiceAccisa = New System.Windows.Forms.TextBox()
        Me.tbCodiceFiscale = New System.Windows.Forms.TextBox()
        Me.dtpDataElaborazione = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbCauzioneDisponibile = New System.Windows.Forms.Label()
        Me.tbCauzioneDisponibile = New System.Windows.Forms.TextBox()
        Me.dtpDataFine = New System.Windows.Forms.DateTimePicker()
        Me.lbDataFine = New System.Windows.Forms.Label()
        Me.dtpDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.lbDataInizio = New System.Windows.Forms.Label()
        Me.MotiviInsoddisfazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantitaRifiutataAccettata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceProdottoAccisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaloEccedenzaRilevati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndicatoreCaloEccedenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnMotiviInsoddisfazione = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ProgressivoDAA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbCodiceProdottoCPA = New System.Windows.Forms.ComboBox()
        Me.tbProgressivoDAAUnivoco = New System.Windows.Forms.TextBox()
        Me.tbCaloEccedenzaRilevati = New System.Windows.Forms.TextBox()
        Me.tbQuantitaRifiutataAccettata = New System.Windows.Forms.TextBox()
        Me.cbIndicatoreCaloEccedenza = New System.Windows.Forms.ComboBox()
        Me.btnSalvaDettagliDAA = New System.Windows.Forms.Button()
        Me.cbTipoDestinazione = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ckFlagInvioDifferito = New System.Windows.Forms.CheckBox()
        Me.cbResponsabileTrasporto = New System.Windows.Forms.ComboBox()
        Me.tbNumeroProgressivoDAA = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.tbARCRiferimento = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cbTipoMessaggio = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cbDestinatarioLinguaDescrizioni = New System.Windows.Forms.ComboBox()
        Me.tbDestinatarioCodiceIdentificativo = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioDenominazione = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioIndirizzo = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioNumeroCivico = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioCAP = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioCitta = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cbLuogoDestinazioneLinguaDescrizioni = New System.Windows.Forms.ComboBox()
        Me.tbLuogoDestinazioneCodiceIdentificativo = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneDenominazione = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneIndirizzo = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneNumeroCivico = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneCAP = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneCitta = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.tbDestinazioneCodiceUfficio = New System.Windows.Forms.TextBox()
        Me.lbAiuto = New System.Windows.Forms.Label()
        Me.tbInformazioniAggiuntive = New System.Windows.Forms.TextBox()
        Me.cbLinguaInformazioniAggiuntive = New System.Windows.Forms.ComboBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ssMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        Me.tcDAA.SuspendLayout()
        Me.tpDati1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 487)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(996, 22)
        Me.ssMenu.TabIndex = 6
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
        Me.tssOperazione.Size = New System.Drawing.Size(154, 21)
        Me.tssOperazione.Spring = True
        Me.tssOperazione.Text = "ToolStripStatusLabel1"
        '
        'tssServer
        '
        Me.tssServer.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.tssServer.Name = "tssServer"
        Me.tssServer.Size = New System.Drawing.Size(154, 20)
        Me.tssServer.Text = "ToolStripStatusLabel1"
        '
        'tssAzienda
        '
        Me.tssAzienda.IsLink = True
        Me.tssAzienda.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.tssAzienda.Name = "tssAzienda"
        Me.tssAzienda.Size = New System.Drawing.Size(154, 20)
        Me.tssAzienda.Text = "ToolStripStatusLabel1"
        '
        'tssStampante
        '
        Me.tssStampante.IsLink = True
        Me.tssStampante.Margin = New System.Windows.Forms.Padding(0, 0, 5, 2)
        Me.tssStampante.Name = "tssStampante"
        Me.tssStampante.Size = New System.Drawing.Size(154, 20)
        Me.tssStampante.Text = "ToolStripStatusLabel1"
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(792, 447)
        Me.btnIndietro.Margin = New System.Windows.Forms.Padding(4)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(92, 36)
        Me.btnIndietro.TabIndex = 45
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(892, 447)
        Me.btnAvanti.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(92, 36)
        Me.btnAvanti.TabIndex = 44
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(507, 447)
        Me.btnStampa.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(92, 36)
        Me.btnStampa.TabIndex = 43
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(407, 447)
        Me.btnSalva.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(92, 36)
        Me.btnSalva.TabIndex = 41
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(307, 447)
        Me.btnGenera.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(92, 36)
        Me.btnGenera.TabIndex = 42
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(207, 447)
        Me.btnRileggi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(92, 36)
        Me.btnRileggi.TabIndex = 40
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(104, 447)
        Me.btnApri.Margin = New System.Windows.Forms.Padding(4)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(92, 36)
        Me.btnApri.TabIndex = 39
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(4, 447)
        Me.btnNuovo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(92, 36)
        Me.btnNuovo.TabIndex = 38
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pMovimenti)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(983, 353)
        Me.Panel2.TabIndex = 46
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.tcDAA)
        Me.pMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.pMovimenti.Margin = New System.Windows.Forms.Padding(4)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(983, 353)
        Me.pMovimenti.TabIndex = 10
        '
        'tcDAA
        '
        Me.tcDAA.Controls.Add(Me.tpDati1)
        Me.tcDAA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDAA.Location = New System.Drawing.Point(0, 0)
        Me.tcDAA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tcDAA.Name = "tcDAA"
        Me.tcDAA.SelectedIndex = 0
        Me.tcDAA.Size = New System.Drawing.Size(983, 353)
        Me.tcDAA.TabIndex = 1
        '
        'tpDati1
        '
        Me.tpDati1.Controls.Add(Me.GroupBox2)
        Me.tpDati1.Location = New System.Drawing.Point(4, 25)
        Me.tpDati1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati1.Name = "tpDati1"
        Me.tpDati1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati1.Size = New System.Drawing.Size(975, 324)
        Me.tpDati1.TabIndex = 0
        Me.tpDati1.Text = "Testata"
        Me.tpDati1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tbInformazioniAggiuntive)
        Me.GroupBox2.Controls.Add(Me.cbLinguaInformazioniAggiuntive)
        Me.GroupBox2.Controls.Add(Me.Label133)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.cbMotivoAnnullamento)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.tbNumeroARC)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.tbProgressivoDAA)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 26)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(916, 210)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Testata"
        '
        'cbMotivoAnnullamento
        '
        Me.cbMotivoAnnullamento.FormattingEnabled = True
        Me.cbMotivoAnnullamento.Location = New System.Drawing.Point(166, 56)
        Me.cbMotivoAnnullamento.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbMotivoAnnullamento.Name = "cbMotivoAnnullamento"
        Me.cbMotivoAnnullamento.Size = New System.Drawing.Size(389, 24)
        Me.cbMotivoAnnullamento.TabIndex = 3
        Me.cbMotivoAnnullamento.Tag = "T011"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Motivo annullamento"
        '
        'tbNumeroARC
        '
        Me.tbNumeroARC.Location = New System.Drawing.Point(166, 25)
        Me.tbNumeroARC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbNumeroARC.MaxLength = 21
        Me.tbNumeroARC.Name = "tbNumeroARC"
        Me.tbNumeroARC.Size = New System.Drawing.Size(389, 22)
        Me.tbNumeroARC.TabIndex = 1
        Me.tbNumeroARC.Tag = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ARC di riferimento"
        '
        'tbProgressivoDAA
        '
        Me.tbProgressivoDAA.Location = New System.Drawing.Point(359, 160)
        Me.tbProgressivoDAA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbProgressivoDAA.MaxLength = 5
        Me.tbProgressivoDAA.Name = "tbProgressivoDAA"
        Me.tbProgressivoDAA.Size = New System.Drawing.Size(100, 22)
        Me.tbProgressivoDAA.TabIndex = 9
        Me.tbProgressivoDAA.Tag = "NUM"
        Me.tbProgressivoDAA.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 163)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(317, 17)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Numero progressivo DAA per l'ARC di riferimento"
        Me.Label14.Visible = False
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
        Me.pRecordTesta.Margin = New System.Windows.Forms.Padding(4)
        Me.pRecordTesta.Name = "pRecordTesta"
        Me.pRecordTesta.Size = New System.Drawing.Size(851, 414)
        Me.pRecordTesta.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(32, 242)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(167, 17)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Codice sezione doganale"
        '
        'tbSezioneDoganale
        '
        Me.tbSezioneDoganale.Location = New System.Drawing.Point(215, 239)
        Me.tbSezioneDoganale.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSezioneDoganale.MaxLength = 6
        Me.tbSezioneDoganale.Name = "tbSezioneDoganale"
        Me.tbSezioneDoganale.Size = New System.Drawing.Size(79, 22)
        Me.tbSezioneDoganale.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 154)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 17)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Progressivo interchange"
        '
        'tbProgressivoInterchange
        '
        Me.tbProgressivoInterchange.Location = New System.Drawing.Point(215, 148)
        Me.tbProgressivoInterchange.Margin = New System.Windows.Forms.Padding(4)
        Me.tbProgressivoInterchange.MaxLength = 2
        Me.tbProgressivoInterchange.Name = "tbProgressivoInterchange"
        Me.tbProgressivoInterchange.Size = New System.Drawing.Size(49, 22)
        Me.tbProgressivoInterchange.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(32, 107)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Cartella destinazione"
        '
        'tbCartellaDestinazione
        '
        Me.tbCartellaDestinazione.Location = New System.Drawing.Point(215, 103)
        Me.tbCartellaDestinazione.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCartellaDestinazione.Name = "tbCartellaDestinazione"
        Me.tbCartellaDestinazione.Size = New System.Drawing.Size(432, 22)
        Me.tbCartellaDestinazione.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(308, 20)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(311, 25)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Dati riepilogativi flusso Interchange"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 288)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Numero record"
        '
        'tbNumeroRecord
        '
        Me.tbNumeroRecord.Location = New System.Drawing.Point(215, 284)
        Me.tbNumeroRecord.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNumeroRecord.Name = "tbNumeroRecord"
        Me.tbNumeroRecord.ReadOnly = True
        Me.tbNumeroRecord.Size = New System.Drawing.Size(61, 22)
        Me.tbNumeroRecord.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 197)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Nome del flusso"
        '
        'tbNomeFlusso
        '
        Me.tbNomeFlusso.Location = New System.Drawing.Point(215, 193)
        Me.tbNomeFlusso.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNomeFlusso.Name = "tbNomeFlusso"
        Me.tbNomeFlusso.ReadOnly = True
        Me.tbNomeFlusso.Size = New System.Drawing.Size(253, 22)
        Me.tbNomeFlusso.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 63)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(151, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Codice Utente Abilitato"
        '
        'tbCodiceUA
        '
        Me.tbCodiceUA.Location = New System.Drawing.Point(215, 59)
        Me.tbCodiceUA.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCodiceUA.MaxLength = 4
        Me.tbCodiceUA.Name = "tbCodiceUA"
        Me.tbCodiceUA.Size = New System.Drawing.Size(79, 22)
        Me.tbCodiceUA.TabIndex = 2
        '
        'pParametri
        '
        Me.pParametri.Controls.Add(Me.GroupBox1)
        Me.pParametri.Location = New System.Drawing.Point(0, 0)
        Me.pParametri.Margin = New System.Windows.Forms.Padding(4)
        Me.pParametri.Name = "pParametri"
        Me.pParametri.Size = New System.Drawing.Size(911, 353)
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
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(911, 353)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 242)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 17)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Denominazione"
        '
        'tbDenominazione
        '
        Me.tbDenominazione.Location = New System.Drawing.Point(159, 239)
        Me.tbDenominazione.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDenominazione.MaxLength = 40
        Me.tbDenominazione.Name = "tbDenominazione"
        Me.tbDenominazione.Size = New System.Drawing.Size(309, 22)
        Me.tbDenominazione.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 293)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 17)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Progressivo sede"
        '
        'tbProgressivoSede
        '
        Me.tbProgressivoSede.Location = New System.Drawing.Point(159, 289)
        Me.tbProgressivoSede.Margin = New System.Windows.Forms.Padding(4)
        Me.tbProgressivoSede.MaxLength = 3
        Me.tbProgressivoSede.Name = "tbProgressivoSede"
        Me.tbProgressivoSede.Size = New System.Drawing.Size(79, 22)
        Me.tbProgressivoSede.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(499, 242)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Codice fiscale/Partita IVA"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(499, 293)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(154, 17)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Codice accisa soggetto"
        '
        'tbCodiceAccisa
        '
        Me.tbCodiceAccisa.Location = New System.Drawing.Point(679, 289)
        Me.tbCodiceAccisa.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCodiceAccisa.MaxLength = 13
        Me.tbCodiceAccisa.Name = "tbCodiceAccisa"
        Me.tbCodiceAccisa.Size = New System.Drawing.Size(195, 22)
        Me.tbCodiceAccisa.TabIndex = 15
        '
        'tbCodiceFiscale
        '
        Me.tbCodiceFiscale.Location = New System.Drawing.Point(679, 239)
        Me.tbCodiceFiscale.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCodiceFiscale.MaxLength = 16
        Me.tbCodiceFiscale.Name = "tbCodiceFiscale"
        Me.tbCodiceFiscale.Size = New System.Drawing.Size(195, 22)
        Me.tbCodiceFiscale.TabIndex = 11
        '
        'dtpDataElaborazione
        '
        Me.dtpDataElaborazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataElaborazione.Location = New System.Drawing.Point(159, 23)
        Me.dtpDataElaborazione.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDataElaborazione.Name = "dtpDataElaborazione"
        Me.dtpDataElaborazione.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataElaborazione.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 31)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(124, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Data elaborazione"
        '
        'lbCauzioneDisponibile
        '
        Me.lbCauzioneDisponibile.AutoSize = True
        Me.lbCauzioneDisponibile.Location = New System.Drawing.Point(20, 177)
        Me.lbCauzioneDisponibile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCauzioneDisponibile.Name = "lbCauzioneDisponibile"
        Me.lbCauzioneDisponibile.Size = New System.Drawing.Size(138, 17)
        Me.lbCauzioneDisponibile.TabIndex = 6
        Me.lbCauzioneDisponibile.Text = "Cauzione disponibile"
        '
        'tbCauzioneDisponibile
        '
        Me.tbCauzioneDisponibile.Location = New System.Drawing.Point(159, 174)
        Me.tbCauzioneDisponibile.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCauzioneDisponibile.Name = "tbCauzioneDisponibile"
        Me.tbCauzioneDisponibile.Size = New System.Drawing.Size(143, 22)
        Me.tbCauzioneDisponibile.TabIndex = 7
        '
        'dtpDataFine
        '
        Me.dtpDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFine.Location = New System.Drawing.Point(159, 121)
        Me.dtpDataFine.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDataFine.Name = "dtpDataFine"
        Me.dtpDataFine.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataFine.TabIndex = 3
        '
        'lbDataFine
        '
        Me.lbDataFine.AutoSize = True
        Me.lbDataFine.Location = New System.Drawing.Point(19, 128)
        Me.lbDataFine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbDataFine.Name = "lbDataFine"
        Me.lbDataFine.Size = New System.Drawing.Size(65, 17)
        Me.lbDataFine.TabIndex = 2
        Me.lbDataFine.Text = "Data fine"
        '
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(159, 71)
        Me.dtpDataInizio.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataInizio.TabIndex = 3
        '
        'lbDataInizio
        '
        Me.lbDataInizio.AutoSize = True
        Me.lbDataInizio.Location = New System.Drawing.Point(19, 79)
        Me.lbDataInizio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbDataInizio.Name = "lbDataInizio"
        Me.lbDataInizio.Size = New System.Drawing.Size(74, 17)
        Me.lbDataInizio.TabIndex = 2
        Me.lbDataInizio.Text = "Data inizio"
        '
        'MotiviInsoddisfazione
        '
        Me.MotiviInsoddisfazione.HeaderText = "MotiviInsoddisfazione"
        Me.MotiviInsoddisfazione.Name = "MotiviInsoddisfazione"
        Me.MotiviInsoddisfazione.ReadOnly = True
        Me.MotiviInsoddisfazione.Visible = False
        '
        'QuantitaRifiutataAccettata
        '
        Me.QuantitaRifiutataAccettata.HeaderText = "Quantità"
        Me.QuantitaRifiutataAccettata.Name = "QuantitaRifiutataAccettata"
        Me.QuantitaRifiutataAccettata.ReadOnly = True
        '
        'CodiceProdottoAccisa
        '
        Me.CodiceProdottoAccisa.HeaderText = "Prodotto"
        Me.CodiceProdottoAccisa.Name = "CodiceProdottoAccisa"
        Me.CodiceProdottoAccisa.ReadOnly = True
        '
        'CaloEccedenzaRilevati
        '
        Me.CaloEccedenzaRilevati.HeaderText = "Calo/Eccedenza"
        Me.CaloEccedenzaRilevati.Name = "CaloEccedenzaRilevati"
        Me.CaloEccedenzaRilevati.ReadOnly = True
        '
        'IndicatoreCaloEccedenza
        '
        Me.IndicatoreCaloEccedenza.HeaderText = "Indicatore"
        Me.IndicatoreCaloEccedenza.Name = "IndicatoreCaloEccedenza"
        Me.IndicatoreCaloEccedenza.ReadOnly = True
        '
        'btnMotiviInsoddisfazione
        '
        Me.btnMotiviInsoddisfazione.HeaderText = ""
        Me.btnMotiviInsoddisfazione.Name = "btnMotiviInsoddisfazione"
        Me.btnMotiviInsoddisfazione.ReadOnly = True
        Me.btnMotiviInsoddisfazione.Text = "Motivi"
        Me.btnMotiviInsoddisfazione.UseColumnTextForButtonValue = True
        '
        'ProgressivoDAA
        '
        Me.ProgressivoDAA.HeaderText = "Progr."
        Me.ProgressivoDAA.Name = "ProgressivoDAA"
        Me.ProgressivoDAA.ReadOnly = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(11, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(241, 17)
        Me.Label27.TabIndex = 16
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 87)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(166, 17)
        Me.Label26.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(200, 17)
        Me.Label25.TabIndex = 18
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(11, 119)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(197, 17)
        Me.Label22.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 155)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(179, 17)
        Me.Label19.TabIndex = 22
        '
        'cbCodiceProdottoCPA
        '
        Me.cbCodiceProdottoCPA.FormattingEnabled = True
        Me.cbCodiceProdottoCPA.Location = New System.Drawing.Point(260, 116)
        Me.cbCodiceProdottoCPA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbCodiceProdottoCPA.Name = "cbCodiceProdottoCPA"
        Me.cbCodiceProdottoCPA.Size = New System.Drawing.Size(357, 24)
        Me.cbCodiceProdottoCPA.TabIndex = 23
        Me.cbCodiceProdottoCPA.Tag = "T012"
        '
        'tbProgressivoDAAUnivoco
        '
        Me.tbProgressivoDAAUnivoco.Location = New System.Drawing.Point(260, 20)
        Me.tbProgressivoDAAUnivoco.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbProgressivoDAAUnivoco.MaxLength = 3
        Me.tbProgressivoDAAUnivoco.Name = "tbProgressivoDAAUnivoco"
        Me.tbProgressivoDAAUnivoco.Size = New System.Drawing.Size(81, 22)
        Me.tbProgressivoDAAUnivoco.TabIndex = 24
        Me.tbProgressivoDAAUnivoco.Tag = "NUM"
        '
        'tbCaloEccedenzaRilevati
        '
        Me.tbCaloEccedenzaRilevati.Location = New System.Drawing.Point(260, 84)
        Me.tbCaloEccedenzaRilevati.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbCaloEccedenzaRilevati.MaxLength = 17
        Me.tbCaloEccedenzaRilevati.Name = "tbCaloEccedenzaRilevati"
        Me.tbCaloEccedenzaRilevati.Size = New System.Drawing.Size(232, 22)
        Me.tbCaloEccedenzaRilevati.TabIndex = 26
        Me.tbCaloEccedenzaRilevati.Tag = "DEC"
        '
        'tbQuantitaRifiutataAccettata
        '
        Me.tbQuantitaRifiutataAccettata.Location = New System.Drawing.Point(260, 151)
        Me.tbQuantitaRifiutataAccettata.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbQuantitaRifiutataAccettata.MaxLength = 17
        Me.tbQuantitaRifiutataAccettata.Name = "tbQuantitaRifiutataAccettata"
        Me.tbQuantitaRifiutataAccettata.Size = New System.Drawing.Size(232, 22)
        Me.tbQuantitaRifiutataAccettata.TabIndex = 28
        Me.tbQuantitaRifiutataAccettata.Tag = "DEC"
        '
        'cbIndicatoreCaloEccedenza
        '
        Me.cbIndicatoreCaloEccedenza.FormattingEnabled = True
        Me.cbIndicatoreCaloEccedenza.Location = New System.Drawing.Point(260, 50)
        Me.cbIndicatoreCaloEccedenza.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbIndicatoreCaloEccedenza.Name = "cbIndicatoreCaloEccedenza"
        Me.cbIndicatoreCaloEccedenza.Size = New System.Drawing.Size(357, 24)
        Me.cbIndicatoreCaloEccedenza.TabIndex = 34
        Me.cbIndicatoreCaloEccedenza.Tag = "T024"
        '
        'btnSalvaDettagliDAA
        '
        Me.btnSalvaDettagliDAA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaDettagliDAA.Location = New System.Drawing.Point(871, 145)
        Me.btnSalvaDettagliDAA.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalvaDettagliDAA.Name = "btnSalvaDettagliDAA"
        Me.btnSalvaDettagliDAA.Size = New System.Drawing.Size(92, 36)
        Me.btnSalvaDettagliDAA.TabIndex = 45
        Me.btnSalvaDettagliDAA.Text = "Salva"
        Me.btnSalvaDettagliDAA.UseVisualStyleBackColor = True
        '
        'cbTipoDestinazione
        '
        Me.cbTipoDestinazione.FormattingEnabled = True
        Me.cbTipoDestinazione.Location = New System.Drawing.Point(136, 65)
        Me.cbTipoDestinazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTipoDestinazione.Name = "cbTipoDestinazione"
        Me.cbTipoDestinazione.Size = New System.Drawing.Size(585, 24)
        Me.cbTipoDestinazione.TabIndex = 0
        Me.cbTipoDestinazione.Tag = "T015"
        Me.cbTipoDestinazione.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(317, 17)
        Me.Label15.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 170)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(178, 17)
        Me.Label16.TabIndex = 4
        Me.Label16.Visible = False
        '
        'ckFlagInvioDifferito
        '
        Me.ckFlagInvioDifferito.AutoSize = True
        Me.ckFlagInvioDifferito.Location = New System.Drawing.Point(669, 169)
        Me.ckFlagInvioDifferito.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ckFlagInvioDifferito.Name = "ckFlagInvioDifferito"
        Me.ckFlagInvioDifferito.Size = New System.Drawing.Size(156, 21)
        Me.ckFlagInvioDifferito.TabIndex = 5
        Me.ckFlagInvioDifferito.Text = "Flag di invio differito"
        Me.ckFlagInvioDifferito.UseVisualStyleBackColor = True
        Me.ckFlagInvioDifferito.Visible = False
        '
        'cbResponsabileTrasporto
        '
        Me.cbResponsabileTrasporto.FormattingEnabled = True
        Me.cbResponsabileTrasporto.Location = New System.Drawing.Point(205, 167)
        Me.cbResponsabileTrasporto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbResponsabileTrasporto.Name = "cbResponsabileTrasporto"
        Me.cbResponsabileTrasporto.Size = New System.Drawing.Size(357, 24)
        Me.cbResponsabileTrasporto.TabIndex = 6
        Me.cbResponsabileTrasporto.Tag = "T016"
        Me.cbResponsabileTrasporto.Visible = False
        '
        'tbNumeroProgressivoDAA
        '
        Me.tbNumeroProgressivoDAA.Location = New System.Drawing.Point(368, 105)
        Me.tbNumeroProgressivoDAA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbNumeroProgressivoDAA.MaxLength = 5
        Me.tbNumeroProgressivoDAA.Name = "tbNumeroProgressivoDAA"
        Me.tbNumeroProgressivoDAA.Size = New System.Drawing.Size(100, 22)
        Me.tbNumeroProgressivoDAA.TabIndex = 8
        Me.tbNumeroProgressivoDAA.Tag = "NUM"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(13, 28)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(122, 17)
        Me.Label110.TabIndex = 11
        '
        'tbARCRiferimento
        '
        Me.tbARCRiferimento.Location = New System.Drawing.Point(136, 25)
        Me.tbARCRiferimento.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbARCRiferimento.MaxLength = 21
        Me.tbARCRiferimento.Name = "tbARCRiferimento"
        Me.tbARCRiferimento.Size = New System.Drawing.Size(389, 22)
        Me.tbARCRiferimento.TabIndex = 12
        Me.tbARCRiferimento.Tag = ""
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(535, 25)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(108, 17)
        Me.Label111.TabIndex = 13
        Me.Label111.Visible = False
        '
        'cbTipoMessaggio
        '
        Me.cbTipoMessaggio.FormattingEnabled = True
        Me.cbTipoMessaggio.Location = New System.Drawing.Point(649, 22)
        Me.cbTipoMessaggio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTipoMessaggio.Name = "cbTipoMessaggio"
        Me.cbTipoMessaggio.Size = New System.Drawing.Size(261, 24)
        Me.cbTipoMessaggio.TabIndex = 14
        Me.cbTipoMessaggio.Tag = "T014"
        Me.cbTipoMessaggio.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(13, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(133, 17)
        Me.Label42.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(13, 82)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 17)
        Me.Label41.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(13, 54)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(106, 17)
        Me.Label40.TabIndex = 4
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 110)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 17)
        Me.Label39.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(755, 82)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(97, 17)
        Me.Label38.TabIndex = 6
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(324, 110)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 17)
        Me.Label37.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 140)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(122, 17)
        Me.Label36.TabIndex = 8
        '
        'cbDestinatarioLinguaDescrizioni
        '
        Me.cbDestinatarioLinguaDescrizioni.FormattingEnabled = True
        Me.cbDestinatarioLinguaDescrizioni.Location = New System.Drawing.Point(205, 135)
        Me.cbDestinatarioLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbDestinatarioLinguaDescrizioni.Name = "cbDestinatarioLinguaDescrizioni"
        Me.cbDestinatarioLinguaDescrizioni.Size = New System.Drawing.Size(357, 24)
        Me.cbDestinatarioLinguaDescrizioni.TabIndex = 9
        Me.cbDestinatarioLinguaDescrizioni.Tag = "T001"
        '
        'tbDestinatarioCodiceIdentificativo
        '
        Me.tbDestinatarioCodiceIdentificativo.Location = New System.Drawing.Point(205, 22)
        Me.tbDestinatarioCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioCodiceIdentificativo.MaxLength = 18
        Me.tbDestinatarioCodiceIdentificativo.Name = "tbDestinatarioCodiceIdentificativo"
        Me.tbDestinatarioCodiceIdentificativo.Size = New System.Drawing.Size(232, 22)
        Me.tbDestinatarioCodiceIdentificativo.TabIndex = 10
        Me.tbDestinatarioCodiceIdentificativo.Tag = ""
        '
        'tbDestinatarioDenominazione
        '
        Me.tbDestinatarioDenominazione.Location = New System.Drawing.Point(205, 50)
        Me.tbDestinatarioDenominazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioDenominazione.MaxLength = 182
        Me.tbDestinatarioDenominazione.Name = "tbDestinatarioDenominazione"
        Me.tbDestinatarioDenominazione.Size = New System.Drawing.Size(749, 22)
        Me.tbDestinatarioDenominazione.TabIndex = 11
        Me.tbDestinatarioDenominazione.Tag = ""
        '
        'tbDestinatarioIndirizzo
        '
        Me.tbDestinatarioIndirizzo.Location = New System.Drawing.Point(205, 79)
        Me.tbDestinatarioIndirizzo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioIndirizzo.MaxLength = 65
        Me.tbDestinatarioIndirizzo.Name = "tbDestinatarioIndirizzo"
        Me.tbDestinatarioIndirizzo.Size = New System.Drawing.Size(545, 22)
        Me.tbDestinatarioIndirizzo.TabIndex = 12
        Me.tbDestinatarioIndirizzo.Tag = ""
        '
        'tbDestinatarioNumeroCivico
        '
        Me.tbDestinatarioNumeroCivico.Location = New System.Drawing.Point(872, 79)
        Me.tbDestinatarioNumeroCivico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioNumeroCivico.MaxLength = 11
        Me.tbDestinatarioNumeroCivico.Name = "tbDestinatarioNumeroCivico"
        Me.tbDestinatarioNumeroCivico.Size = New System.Drawing.Size(83, 22)
        Me.tbDestinatarioNumeroCivico.TabIndex = 13
        Me.tbDestinatarioNumeroCivico.Tag = ""
        '
        'tbDestinatarioCAP
        '
        Me.tbDestinatarioCAP.Location = New System.Drawing.Point(205, 107)
        Me.tbDestinatarioCAP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioCAP.MaxLength = 10
        Me.tbDestinatarioCAP.Name = "tbDestinatarioCAP"
        Me.tbDestinatarioCAP.Size = New System.Drawing.Size(83, 22)
        Me.tbDestinatarioCAP.TabIndex = 14
        Me.tbDestinatarioCAP.Tag = ""
        '
        'tbDestinatarioCitta
        '
        Me.tbDestinatarioCitta.Location = New System.Drawing.Point(368, 107)
        Me.tbDestinatarioCitta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioCitta.MaxLength = 50
        Me.tbDestinatarioCitta.Name = "tbDestinatarioCitta"
        Me.tbDestinatarioCitta.Size = New System.Drawing.Size(587, 22)
        Me.tbDestinatarioCitta.TabIndex = 15
        Me.tbDestinatarioCitta.Tag = ""
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(13, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(133, 17)
        Me.Label51.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 81)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 17)
        Me.Label50.TabIndex = 3
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(13, 53)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(106, 17)
        Me.Label49.TabIndex = 4
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 110)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(35, 17)
        Me.Label48.TabIndex = 5
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(769, 81)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 17)
        Me.Label47.TabIndex = 6
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(324, 110)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 17)
        Me.Label46.TabIndex = 7
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(13, 139)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(122, 17)
        Me.Label45.TabIndex = 8
        '
        'cbLuogoDestinazioneLinguaDescrizioni
        '
        Me.cbLuogoDestinazioneLinguaDescrizioni.FormattingEnabled = True
        Me.cbLuogoDestinazioneLinguaDescrizioni.Location = New System.Drawing.Point(205, 134)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Name = "cbLuogoDestinazioneLinguaDescrizioni"
        Me.cbLuogoDestinazioneLinguaDescrizioni.Size = New System.Drawing.Size(357, 24)
        Me.cbLuogoDestinazioneLinguaDescrizioni.TabIndex = 9
        Me.cbLuogoDestinazioneLinguaDescrizioni.Tag = "T001"
        '
        'tbLuogoDestinazioneCodiceIdentificativo
        '
        Me.tbLuogoDestinazioneCodiceIdentificativo.Location = New System.Drawing.Point(205, 21)
        Me.tbLuogoDestinazioneCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneCodiceIdentificativo.MaxLength = 18
        Me.tbLuogoDestinazioneCodiceIdentificativo.Name = "tbLuogoDestinazioneCodiceIdentificativo"
        Me.tbLuogoDestinazioneCodiceIdentificativo.Size = New System.Drawing.Size(232, 22)
        Me.tbLuogoDestinazioneCodiceIdentificativo.TabIndex = 10
        Me.tbLuogoDestinazioneCodiceIdentificativo.Tag = ""
        '
        'tbLuogoDestinazioneDenominazione
        '
        Me.tbLuogoDestinazioneDenominazione.Location = New System.Drawing.Point(205, 50)
        Me.tbLuogoDestinazioneDenominazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneDenominazione.MaxLength = 182
        Me.tbLuogoDestinazioneDenominazione.Name = "tbLuogoDestinazioneDenominazione"
        Me.tbLuogoDestinazioneDenominazione.Size = New System.Drawing.Size(749, 22)
        Me.tbLuogoDestinazioneDenominazione.TabIndex = 11
        Me.tbLuogoDestinazioneDenominazione.Tag = ""
        '
        'tbLuogoDestinazioneIndirizzo
        '
        Me.tbLuogoDestinazioneIndirizzo.Location = New System.Drawing.Point(205, 78)
        Me.tbLuogoDestinazioneIndirizzo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneIndirizzo.MaxLength = 65
        Me.tbLuogoDestinazioneIndirizzo.Name = "tbLuogoDestinazioneIndirizzo"
        Me.tbLuogoDestinazioneIndirizzo.Size = New System.Drawing.Size(545, 22)
        Me.tbLuogoDestinazioneIndirizzo.TabIndex = 12
        Me.tbLuogoDestinazioneIndirizzo.Tag = ""
        '
        'tbLuogoDestinazioneNumeroCivico
        '
        Me.tbLuogoDestinazioneNumeroCivico.Location = New System.Drawing.Point(887, 78)
        Me.tbLuogoDestinazioneNumeroCivico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneNumeroCivico.MaxLength = 11
        Me.tbLuogoDestinazioneNumeroCivico.Name = "tbLuogoDestinazioneNumeroCivico"
        Me.tbLuogoDestinazioneNumeroCivico.Size = New System.Drawing.Size(68, 22)
        Me.tbLuogoDestinazioneNumeroCivico.TabIndex = 13
        Me.tbLuogoDestinazioneNumeroCivico.Tag = ""
        '
        'tbLuogoDestinazioneCAP
        '
        Me.tbLuogoDestinazioneCAP.Location = New System.Drawing.Point(205, 106)
        Me.tbLuogoDestinazioneCAP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneCAP.MaxLength = 10
        Me.tbLuogoDestinazioneCAP.Name = "tbLuogoDestinazioneCAP"
        Me.tbLuogoDestinazioneCAP.Size = New System.Drawing.Size(83, 22)
        Me.tbLuogoDestinazioneCAP.TabIndex = 14
        Me.tbLuogoDestinazioneCAP.Tag = ""
        '
        'tbLuogoDestinazioneCitta
        '
        Me.tbLuogoDestinazioneCitta.Location = New System.Drawing.Point(368, 106)
        Me.tbLuogoDestinazioneCitta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneCitta.MaxLength = 50
        Me.tbLuogoDestinazioneCitta.Name = "tbLuogoDestinazioneCitta"
        Me.tbLuogoDestinazioneCitta.Size = New System.Drawing.Size(587, 22)
        Me.tbLuogoDestinazioneCitta.TabIndex = 15
        Me.tbLuogoDestinazioneCitta.Tag = ""
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(13, 36)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 17)
        Me.Label52.TabIndex = 15
        '
        'tbDestinazioneCodiceUfficio
        '
        Me.tbDestinazioneCodiceUfficio.Location = New System.Drawing.Point(112, 33)
        Me.tbDestinazioneCodiceUfficio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinazioneCodiceUfficio.MaxLength = 8
        Me.tbDestinazioneCodiceUfficio.Name = "tbDestinazioneCodiceUfficio"
        Me.tbDestinazioneCodiceUfficio.Size = New System.Drawing.Size(139, 22)
        Me.tbDestinazioneCodiceUfficio.TabIndex = 16
        Me.tbDestinazioneCodiceUfficio.Tag = ""
        '
        'lbAiuto
        '
        Me.lbAiuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAiuto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbAiuto.Location = New System.Drawing.Point(7, 358)
        Me.lbAiuto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbAiuto.Name = "lbAiuto"
        Me.lbAiuto.Size = New System.Drawing.Size(975, 86)
        Me.lbAiuto.TabIndex = 47
        Me.lbAiuto.Text = "Label33"
        '
        'tbInformazioniAggiuntive
        '
        Me.tbInformazioniAggiuntive.Location = New System.Drawing.Point(166, 91)
        Me.tbInformazioniAggiuntive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbInformazioniAggiuntive.MaxLength = 350
        Me.tbInformazioniAggiuntive.Name = "tbInformazioniAggiuntive"
        Me.tbInformazioniAggiuntive.Size = New System.Drawing.Size(699, 22)
        Me.tbInformazioniAggiuntive.TabIndex = 0
        Me.tbInformazioniAggiuntive.Tag = ""
        '
        'cbLinguaInformazioniAggiuntive
        '
        Me.cbLinguaInformazioniAggiuntive.FormattingEnabled = True
        Me.cbLinguaInformazioniAggiuntive.Location = New System.Drawing.Point(166, 124)
        Me.cbLinguaInformazioniAggiuntive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbLinguaInformazioniAggiuntive.Name = "cbLinguaInformazioniAggiuntive"
        Me.cbLinguaInformazioniAggiuntive.Size = New System.Drawing.Size(357, 24)
        Me.cbLinguaInformazioniAggiuntive.TabIndex = 7
        Me.cbLinguaInformazioniAggiuntive.Tag = "T001"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(10, 127)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(131, 17)
        Me.Label133.TabIndex = 6
        Me.Label133.Text = "Lingua informazioni"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 94)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(153, 17)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Informazioni aggiuntive"
        '
        'fAnnullaDAA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 509)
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
        Me.Name = "fAnnullaDAA"
        Me.Text = "Annullamento DAA"
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pMovimenti.ResumeLayout(False)
        Me.tcDAA.ResumeLayout(False)
        Me.tpDati1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.pParametri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
