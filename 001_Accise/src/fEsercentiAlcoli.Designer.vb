Partial Class fEsercentiAlcoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEsercentiAlcoli))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BSMovimentoE = New System.Windows.Forms.BindingSource(Me.components)
        Me.ssMenu = New System.Windows.Forms.StatusStrip()
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BSMovimentoG = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSMovimentoD = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSGaranzie = New System.Windows.Forms.BindingSource(Me.components)
        Me.TTinfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbProgressivoInterchange = New System.Windows.Forms.TextBox()
        Me.tbSezioneDoganale = New System.Windows.Forms.TextBox()
        Me.BSMovimentoR = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSMovimenti = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnGenera = New System.Windows.Forms.Button()
        Me.btnRileggi = New System.Windows.Forms.Button()
        Me.btnApri = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pMovimenti = New System.Windows.Forms.Panel()
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.BNMovimenti = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BNMovimentiCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BNMovimentiDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BNMovimentiPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BNMovimentiSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNMovimentiMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNMovimentiAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiModifica = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiRicalcola = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbRigaRegistro = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbNumProtocollo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbAnnoProtocollo = New System.Windows.Forms.TextBox()
        Me.cbUfficioRegistro = New System.Windows.Forms.ComboBox()
        Me.cbTipoRegistro = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pRecordTesta = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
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
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbCauzioneDisponibile = New System.Windows.Forms.TextBox()
        Me.dtpDataFine = New System.Windows.Forms.DateTimePicker()
        Me.lbDataFine = New System.Windows.Forms.Label()
        Me.dtpDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.lbDataInizio = New System.Windows.Forms.Label()
        Me.pMovimentiG = New System.Windows.Forms.Panel()
        Me.gvMovimentiG = New System.Windows.Forms.DataGridView()
        Me.dgvGDataRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGProgressivoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGTipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGTipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGTipoContrassegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGTaglioContrassegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGSerieContrassegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGLottoDa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGLottoA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGCausaleMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGNumeroContrassegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BNMovimentiG = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.BNGElimina = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNGAggiungi = New System.Windows.Forms.ToolStripButton()
        Me.BNGModifica = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbNumeroProtocolloG = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbAnnoProtocolloG = New System.Windows.Forms.TextBox()
        Me.cbUfficioG = New System.Windows.Forms.ComboBox()
        Me.cbTipoRegistroG = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DataSpedizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressivoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_CPA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_NC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_TARIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_CADD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta_lt_idrati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoStoccaggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SiglaCEE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccisaIntestatario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CausaleMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PosizioneFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccisaErariale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumProgressivoDAA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumLocaleDAA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressivoDettagliDAA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BSMovimentoE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssMenu.SuspendLayout()
        CType(Me.BSMovimentoG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimentoD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimentoR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimenti.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pMovimentiG.SuspendLayout()
        CType(Me.gvMovimentiG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimentiG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimentiG.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BSMovimentoE
        '
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 475)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(992, 22)
        Me.ssMenu.TabIndex = 7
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
        'BSMovimentoG
        '
        '
        'BSMovimentoD
        '
        '
        'BSGaranzie
        '
        '
        'TTinfo
        '
        Me.TTinfo.IsBalloon = True
        Me.TTinfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTinfo.ToolTipTitle = "Accise telematiche"
        '
        'tbProgressivoInterchange
        '
        Me.tbProgressivoInterchange.Location = New System.Drawing.Point(215, 149)
        Me.tbProgressivoInterchange.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProgressivoInterchange.MaxLength = 2
        Me.tbProgressivoInterchange.Name = "tbProgressivoInterchange"
        Me.tbProgressivoInterchange.Size = New System.Drawing.Size(49, 22)
        Me.tbProgressivoInterchange.TabIndex = 2
        Me.TTinfo.SetToolTip(Me.tbProgressivoInterchange, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
        " inoltrati nella stessa data")
        '
        'tbSezioneDoganale
        '
        Me.tbSezioneDoganale.Location = New System.Drawing.Point(215, 242)
        Me.tbSezioneDoganale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbSezioneDoganale.MaxLength = 6
        Me.tbSezioneDoganale.Name = "tbSezioneDoganale"
        Me.tbSezioneDoganale.Size = New System.Drawing.Size(79, 22)
        Me.tbSezioneDoganale.TabIndex = 4
        Me.TTinfo.SetToolTip(Me.tbSezioneDoganale, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
        " inoltrati nella stessa data")
        '
        'BSMovimentoR
        '
        '
        'BSMovimenti
        '
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(517, 431)
        Me.btnStampa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(92, 36)
        Me.btnStampa.TabIndex = 37
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(417, 431)
        Me.btnSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(92, 36)
        Me.btnSalva.TabIndex = 35
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(317, 431)
        Me.btnGenera.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(92, 36)
        Me.btnGenera.TabIndex = 36
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(217, 431)
        Me.btnRileggi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(92, 36)
        Me.btnRileggi.TabIndex = 34
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(115, 431)
        Me.btnApri.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(92, 36)
        Me.btnApri.TabIndex = 33
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(15, 431)
        Me.btnNuovo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(92, 36)
        Me.btnNuovo.TabIndex = 32
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(791, 431)
        Me.btnIndietro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(92, 36)
        Me.btnIndietro.TabIndex = 31
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(891, 431)
        Me.btnAvanti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(92, 36)
        Me.btnAvanti.TabIndex = 30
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
        Me.Panel2.Controls.Add(Me.pMovimentiG)
        Me.Panel2.Location = New System.Drawing.Point(7, 15)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(976, 402)
        Me.Panel2.TabIndex = 38
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.dgMovimenti)
        Me.pMovimenti.Controls.Add(Me.BNMovimenti)
        Me.pMovimenti.Controls.Add(Me.GroupBox2)
        Me.pMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.pMovimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(952, 416)
        Me.pMovimenti.TabIndex = 10
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AllowUserToAddRows = False
        Me.dgMovimenti.AllowUserToResizeRows = False
        Me.dgMovimenti.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataSpedizione, Me.ProgressivoRecord, Me.TipoRecord, Me.TipoRichiesta, Me.Prodotto_CPA, Me.Prodotto_NC, Me.Prodotto_TARIC, Me.Prodotto_CADD, Me.Qta_lt_idrati, Me.TipoStoccaggio, Me.VolumeConfezioni, Me.NumeroConfezioni, Me.TipoDocumento, Me.NumeroDocumento, Me.NumeroDDT, Me.DataDocumento, Me.Cliente, Me.SiglaCEE, Me.AccisaIntestatario, Me.TipoMovimentazione, Me.CausaleMovimentazione, Me.PosizioneFiscale, Me.AccisaErariale, Me.NumProgressivoDAA, Me.NumLocaleDAA, Me.ProgressivoDettagliDAA})
        Me.BSMovimenti.DataSource = GetType(Accise.tmpMovimenti)
        Me.dgMovimenti.DataSource = Me.BSMovimenti
        Me.dgMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimenti.Location = New System.Drawing.Point(0, 95)
        Me.dgMovimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.RowTemplate.Height = 24
        Me.dgMovimenti.Size = New System.Drawing.Size(952, 321)
        Me.dgMovimenti.TabIndex = 2
        '
        'BNMovimenti
        '
        Me.BNMovimenti.AddNewItem = Nothing
        Me.BNMovimenti.BindingSource = Me.BSMovimenti
        Me.BNMovimenti.CountItem = Me.BNMovimentiCountItem
        Me.BNMovimenti.DeleteItem = Me.BNMovimentiDeleteItem
        Me.BNMovimenti.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BNMovimentiMoveFirstItem, Me.BNMovimentiMovePreviousItem, Me.BNMovimentiSeparator, Me.BNMovimentiPositionItem, Me.BNMovimentiCountItem, Me.BNMovimentiSeparator1, Me.BNMovimentiMoveNextItem, Me.BNMovimentiMoveLastItem, Me.BNMovimentiSeparator2, Me.BNMovimentiAddNewItem, Me.BNMovimentiDeleteItem, Me.BNMovimentiModifica, Me.BNMovimentiRicalcola})
        Me.BNMovimenti.Location = New System.Drawing.Point(0, 68)
        Me.BNMovimenti.MoveFirstItem = Me.BNMovimentiMoveFirstItem
        Me.BNMovimenti.MoveLastItem = Me.BNMovimentiMoveLastItem
        Me.BNMovimenti.MoveNextItem = Me.BNMovimentiMoveNextItem
        Me.BNMovimenti.MovePreviousItem = Me.BNMovimentiMovePreviousItem
        Me.BNMovimenti.Name = "BNMovimenti"
        Me.BNMovimenti.PositionItem = Me.BNMovimentiPositionItem
        Me.BNMovimenti.Size = New System.Drawing.Size(952, 27)
        Me.BNMovimenti.TabIndex = 1
        Me.BNMovimenti.Text = "BindingNavigator1"
        '
        'BNMovimentiCountItem
        '
        Me.BNMovimentiCountItem.Name = "BNMovimentiCountItem"
        Me.BNMovimentiCountItem.Size = New System.Drawing.Size(45, 24)
        Me.BNMovimentiCountItem.Text = "of {0}"
        Me.BNMovimentiCountItem.ToolTipText = "Numero totale elementi"
        '
        'BNMovimentiDeleteItem
        '
        Me.BNMovimentiDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiDeleteItem.Image = CType(resources.GetObject("BNMovimentiDeleteItem.Image"), System.Drawing.Image)
        Me.BNMovimentiDeleteItem.Name = "BNMovimentiDeleteItem"
        Me.BNMovimentiDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiDeleteItem.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiDeleteItem.Text = "Delete"
        Me.BNMovimentiDeleteItem.ToolTipText = "Cancella"
        '
        'BNMovimentiMoveFirstItem
        '
        Me.BNMovimentiMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMoveFirstItem.Image = CType(resources.GetObject("BNMovimentiMoveFirstItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMoveFirstItem.Name = "BNMovimentiMoveFirstItem"
        Me.BNMovimentiMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMoveFirstItem.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiMoveFirstItem.Text = "Move first"
        Me.BNMovimentiMoveFirstItem.ToolTipText = "Primo"
        '
        'BNMovimentiMovePreviousItem
        '
        Me.BNMovimentiMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMovePreviousItem.Image = CType(resources.GetObject("BNMovimentiMovePreviousItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMovePreviousItem.Name = "BNMovimentiMovePreviousItem"
        Me.BNMovimentiMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMovePreviousItem.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiMovePreviousItem.Text = "Move previous"
        Me.BNMovimentiMovePreviousItem.ToolTipText = "Precedente"
        '
        'BNMovimentiSeparator
        '
        Me.BNMovimentiSeparator.Name = "BNMovimentiSeparator"
        Me.BNMovimentiSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'BNMovimentiPositionItem
        '
        Me.BNMovimentiPositionItem.AccessibleName = "Position"
        Me.BNMovimentiPositionItem.AutoSize = False
        Me.BNMovimentiPositionItem.Name = "BNMovimentiPositionItem"
        Me.BNMovimentiPositionItem.Size = New System.Drawing.Size(65, 27)
        Me.BNMovimentiPositionItem.Text = "0"
        Me.BNMovimentiPositionItem.ToolTipText = "Posizione corrente"
        '
        'BNMovimentiSeparator1
        '
        Me.BNMovimentiSeparator1.Name = "BNMovimentiSeparator1"
        Me.BNMovimentiSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BNMovimentiMoveNextItem
        '
        Me.BNMovimentiMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMoveNextItem.Image = CType(resources.GetObject("BNMovimentiMoveNextItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMoveNextItem.Name = "BNMovimentiMoveNextItem"
        Me.BNMovimentiMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMoveNextItem.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiMoveNextItem.Text = "Move next"
        Me.BNMovimentiMoveNextItem.ToolTipText = "Successivo"
        '
        'BNMovimentiMoveLastItem
        '
        Me.BNMovimentiMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMoveLastItem.Image = CType(resources.GetObject("BNMovimentiMoveLastItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMoveLastItem.Name = "BNMovimentiMoveLastItem"
        Me.BNMovimentiMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMoveLastItem.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiMoveLastItem.Text = "Move last"
        Me.BNMovimentiMoveLastItem.ToolTipText = "Ultimo"
        '
        'BNMovimentiSeparator2
        '
        Me.BNMovimentiSeparator2.Name = "BNMovimentiSeparator2"
        Me.BNMovimentiSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BNMovimentiAddNewItem
        '
        Me.BNMovimentiAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiAddNewItem.Image = CType(resources.GetObject("BNMovimentiAddNewItem.Image"), System.Drawing.Image)
        Me.BNMovimentiAddNewItem.Name = "BNMovimentiAddNewItem"
        Me.BNMovimentiAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiAddNewItem.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiAddNewItem.Text = "Add new"
        Me.BNMovimentiAddNewItem.ToolTipText = "Aggiungi"
        '
        'BNMovimentiModifica
        '
        Me.BNMovimentiModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiModifica.Image = My.Resources.Resources.imgEdit16
        Me.BNMovimentiModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNMovimentiModifica.Name = "BNMovimentiModifica"
        Me.BNMovimentiModifica.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiModifica.Text = "ToolStripButton1"
        Me.BNMovimentiModifica.ToolTipText = "Modifica"
        '
        'BNMovimentiRicalcola
        '
        Me.BNMovimentiRicalcola.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiRicalcola.Image = My.Resources.Resources.imgRileggi16
        Me.BNMovimentiRicalcola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNMovimentiRicalcola.Name = "BNMovimentiRicalcola"
        Me.BNMovimentiRicalcola.Size = New System.Drawing.Size(23, 24)
        Me.BNMovimentiRicalcola.Text = "ToolStripButton1"
        Me.BNMovimentiRicalcola.ToolTipText = "Rinumera movimenti"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.tbRigaRegistro)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.tbNumProtocollo)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.tbAnnoProtocollo)
        Me.GroupBox2.Controls.Add(Me.cbUfficioRegistro)
        Me.GroupBox2.Controls.Add(Me.cbTipoRegistro)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(952, 68)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati registro"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(859, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 17)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Riga"
        '
        'tbRigaRegistro
        '
        Me.tbRigaRegistro.Location = New System.Drawing.Point(909, 27)
        Me.tbRigaRegistro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbRigaRegistro.MaxLength = 5
        Me.tbRigaRegistro.Name = "tbRigaRegistro"
        Me.tbRigaRegistro.Size = New System.Drawing.Size(57, 22)
        Me.tbRigaRegistro.TabIndex = 28
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(687, 31)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 17)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Protocollo"
        '
        'tbNumProtocollo
        '
        Me.tbNumProtocollo.Location = New System.Drawing.Point(767, 27)
        Me.tbNumProtocollo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumProtocollo.MaxLength = 10
        Me.tbNumProtocollo.Name = "tbNumProtocollo"
        Me.tbNumProtocollo.Size = New System.Drawing.Size(87, 22)
        Me.tbNumProtocollo.TabIndex = 26
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(572, 31)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 17)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Anno"
        '
        'tbAnnoProtocollo
        '
        Me.tbAnnoProtocollo.Location = New System.Drawing.Point(623, 27)
        Me.tbAnnoProtocollo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAnnoProtocollo.MaxLength = 4
        Me.tbAnnoProtocollo.Name = "tbAnnoProtocollo"
        Me.tbAnnoProtocollo.Size = New System.Drawing.Size(57, 22)
        Me.tbAnnoProtocollo.TabIndex = 24
        '
        'cbUfficioRegistro
        '
        Me.cbUfficioRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUfficioRegistro.FormattingEnabled = True
        Me.cbUfficioRegistro.Location = New System.Drawing.Point(395, 27)
        Me.cbUfficioRegistro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbUfficioRegistro.Name = "cbUfficioRegistro"
        Me.cbUfficioRegistro.Size = New System.Drawing.Size(167, 24)
        Me.cbUfficioRegistro.TabIndex = 20
        '
        'cbTipoRegistro
        '
        Me.cbTipoRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRegistro.FormattingEnabled = True
        Me.cbTipoRegistro.Location = New System.Drawing.Point(53, 27)
        Me.cbTipoRegistro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoRegistro.Name = "cbTipoRegistro"
        Me.cbTipoRegistro.Size = New System.Drawing.Size(265, 24)
        Me.cbTipoRegistro.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 31)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 17)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Tipo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(337, 33)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 17)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Ufficio"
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
        Me.pRecordTesta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pRecordTesta.Name = "pRecordTesta"
        Me.pRecordTesta.Size = New System.Drawing.Size(851, 414)
        Me.pRecordTesta.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(32, 249)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(167, 17)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Codice sezione doganale"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 155)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 17)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Progressivo interchange"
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
        Me.tbCartellaDestinazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCartellaDestinazione.Name = "tbCartellaDestinazione"
        Me.tbCartellaDestinazione.Size = New System.Drawing.Size(432, 22)
        Me.tbCartellaDestinazione.TabIndex = 1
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
        Me.Label8.Location = New System.Drawing.Point(32, 289)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Numero record"
        '
        'tbNumeroRecord
        '
        Me.tbNumeroRecord.Location = New System.Drawing.Point(215, 284)
        Me.tbNumeroRecord.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumeroRecord.Name = "tbNumeroRecord"
        Me.tbNumeroRecord.ReadOnly = True
        Me.tbNumeroRecord.Size = New System.Drawing.Size(61, 22)
        Me.tbNumeroRecord.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 202)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Nome del flusso"
        '
        'tbNomeFlusso
        '
        Me.tbNomeFlusso.Location = New System.Drawing.Point(215, 198)
        Me.tbNomeFlusso.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNomeFlusso.Name = "tbNomeFlusso"
        Me.tbNomeFlusso.ReadOnly = True
        Me.tbNomeFlusso.Size = New System.Drawing.Size(253, 22)
        Me.tbNomeFlusso.TabIndex = 3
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
        Me.tbCodiceUA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCodiceUA.MaxLength = 4
        Me.tbCodiceUA.Name = "tbCodiceUA"
        Me.tbCodiceUA.Size = New System.Drawing.Size(79, 22)
        Me.tbCodiceUA.TabIndex = 0
        '
        'pParametri
        '
        Me.pParametri.Controls.Add(Me.GroupBox1)
        Me.pParametri.Location = New System.Drawing.Point(0, 0)
        Me.pParametri.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.tbCauzioneDisponibile)
        Me.GroupBox1.Controls.Add(Me.dtpDataFine)
        Me.GroupBox1.Controls.Add(Me.lbDataFine)
        Me.GroupBox1.Controls.Add(Me.dtpDataInizio)
        Me.GroupBox1.Controls.Add(Me.lbDataInizio)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(911, 353)
        Me.GroupBox1.TabIndex = 0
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
        Me.tbDenominazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        Me.tbProgressivoSede.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        Me.tbCodiceAccisa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCodiceAccisa.MaxLength = 13
        Me.tbCodiceAccisa.Name = "tbCodiceAccisa"
        Me.tbCodiceAccisa.Size = New System.Drawing.Size(195, 22)
        Me.tbCodiceAccisa.TabIndex = 15
        '
        'tbCodiceFiscale
        '
        Me.tbCodiceFiscale.Location = New System.Drawing.Point(679, 239)
        Me.tbCodiceFiscale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCodiceFiscale.MaxLength = 16
        Me.tbCodiceFiscale.Name = "tbCodiceFiscale"
        Me.tbCodiceFiscale.Size = New System.Drawing.Size(195, 22)
        Me.tbCodiceFiscale.TabIndex = 11
        '
        'dtpDataElaborazione
        '
        Me.dtpDataElaborazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataElaborazione.Location = New System.Drawing.Point(159, 23)
        Me.dtpDataElaborazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 177)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(138, 17)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Cauzione disponibile"
        Me.Label12.Visible = False
        '
        'tbCauzioneDisponibile
        '
        Me.tbCauzioneDisponibile.Location = New System.Drawing.Point(159, 174)
        Me.tbCauzioneDisponibile.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCauzioneDisponibile.Name = "tbCauzioneDisponibile"
        Me.tbCauzioneDisponibile.Size = New System.Drawing.Size(143, 22)
        Me.tbCauzioneDisponibile.TabIndex = 7
        Me.tbCauzioneDisponibile.Visible = False
        '
        'dtpDataFine
        '
        Me.dtpDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFine.Location = New System.Drawing.Point(159, 121)
        Me.dtpDataFine.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDataFine.Name = "dtpDataFine"
        Me.dtpDataFine.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataFine.TabIndex = 5
        '
        'lbDataFine
        '
        Me.lbDataFine.AutoSize = True
        Me.lbDataFine.Location = New System.Drawing.Point(19, 128)
        Me.lbDataFine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbDataFine.Name = "lbDataFine"
        Me.lbDataFine.Size = New System.Drawing.Size(65, 17)
        Me.lbDataFine.TabIndex = 4
        Me.lbDataFine.Text = "Data fine"
        '
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(159, 71)
        Me.dtpDataInizio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        'pMovimentiG
        '
        Me.pMovimentiG.Controls.Add(Me.gvMovimentiG)
        Me.pMovimentiG.Controls.Add(Me.BNMovimentiG)
        Me.pMovimentiG.Controls.Add(Me.GroupBox3)
        Me.pMovimentiG.Location = New System.Drawing.Point(0, 0)
        Me.pMovimentiG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pMovimentiG.Name = "pMovimentiG"
        Me.pMovimentiG.Size = New System.Drawing.Size(863, 416)
        Me.pMovimentiG.TabIndex = 14
        '
        'gvMovimentiG
        '
        Me.gvMovimentiG.AllowUserToAddRows = False
        Me.gvMovimentiG.AllowUserToResizeRows = False
        Me.gvMovimentiG.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvMovimentiG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gvMovimentiG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvMovimentiG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvGDataRiferimento, Me.dgvGProgressivoRecord, Me.dgvGTipoRecord, Me.dgvGTipoRichiesta, Me.dgvGTipoContrassegni, Me.dgvGTaglioContrassegni, Me.dgvGSerieContrassegni, Me.dgvGLottoDa, Me.dgvGLottoA, Me.dgvGCausaleMovimentazione, Me.dgvGNumeroContrassegni, Me.dgvGNote})
        Me.BSMovimentoG.DataSource = GetType(Accise.tmpMovimentoG)
        Me.gvMovimentiG.DataSource = Me.BSMovimentoG
        Me.gvMovimentiG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvMovimentiG.Location = New System.Drawing.Point(0, 95)
        Me.gvMovimentiG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gvMovimentiG.Name = "gvMovimentiG"
        Me.gvMovimentiG.Size = New System.Drawing.Size(863, 321)
        Me.gvMovimentiG.TabIndex = 2
        '
        'dgvGDataRiferimento
        '
        Me.dgvGDataRiferimento.DataPropertyName = "DataRiferimento"
        Me.dgvGDataRiferimento.HeaderText = "Data Rif."
        Me.dgvGDataRiferimento.Name = "dgvGDataRiferimento"
        '
        'dgvGProgressivoRecord
        '
        Me.dgvGProgressivoRecord.DataPropertyName = "ProgressivoRecord"
        Me.dgvGProgressivoRecord.HeaderText = "Progr."
        Me.dgvGProgressivoRecord.Name = "dgvGProgressivoRecord"
        '
        'dgvGTipoRecord
        '
        Me.dgvGTipoRecord.DataPropertyName = "TipoRecord"
        Me.dgvGTipoRecord.HeaderText = "Tipo Rec."
        Me.dgvGTipoRecord.Name = "dgvGTipoRecord"
        '
        'dgvGTipoRichiesta
        '
        Me.dgvGTipoRichiesta.DataPropertyName = "TipoRichiesta"
        Me.dgvGTipoRichiesta.HeaderText = "Rich."
        Me.dgvGTipoRichiesta.Name = "dgvGTipoRichiesta"
        '
        'dgvGTipoContrassegni
        '
        Me.dgvGTipoContrassegni.DataPropertyName = "TipoContrassegni"
        Me.dgvGTipoContrassegni.HeaderText = "Tipo Contr."
        Me.dgvGTipoContrassegni.Name = "dgvGTipoContrassegni"
        '
        'dgvGTaglioContrassegni
        '
        Me.dgvGTaglioContrassegni.DataPropertyName = "TaglioContrassegni"
        Me.dgvGTaglioContrassegni.HeaderText = "Taglio"
        Me.dgvGTaglioContrassegni.Name = "dgvGTaglioContrassegni"
        '
        'dgvGSerieContrassegni
        '
        Me.dgvGSerieContrassegni.DataPropertyName = "SerieContrassegni"
        Me.dgvGSerieContrassegni.HeaderText = "Serie"
        Me.dgvGSerieContrassegni.Name = "dgvGSerieContrassegni"
        '
        'dgvGLottoDa
        '
        Me.dgvGLottoDa.DataPropertyName = "LottoDa"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvGLottoDa.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvGLottoDa.HeaderText = "Da lotto"
        Me.dgvGLottoDa.Name = "dgvGLottoDa"
        '
        'dgvGLottoA
        '
        Me.dgvGLottoA.DataPropertyName = "LottoA"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvGLottoA.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvGLottoA.HeaderText = "A Lotto"
        Me.dgvGLottoA.Name = "dgvGLottoA"
        '
        'dgvGCausaleMovimentazione
        '
        Me.dgvGCausaleMovimentazione.DataPropertyName = "CausaleMovimentazione"
        Me.dgvGCausaleMovimentazione.HeaderText = "Causale"
        Me.dgvGCausaleMovimentazione.Name = "dgvGCausaleMovimentazione"
        '
        'dgvGNumeroContrassegni
        '
        Me.dgvGNumeroContrassegni.DataPropertyName = "NumeroContrassegni"
        Me.dgvGNumeroContrassegni.HeaderText = "Numero"
        Me.dgvGNumeroContrassegni.Name = "dgvGNumeroContrassegni"
        '
        'dgvGNote
        '
        Me.dgvGNote.DataPropertyName = "Note"
        Me.dgvGNote.HeaderText = "Note"
        Me.dgvGNote.Name = "dgvGNote"
        '
        'BNMovimentiG
        '
        Me.BNMovimentiG.AddNewItem = Nothing
        Me.BNMovimentiG.BindingSource = Me.BSMovimentoG
        Me.BNMovimentiG.CountItem = Me.ToolStripLabel4
        Me.BNMovimentiG.DeleteItem = Me.BNGElimina
        Me.BNMovimentiG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton23, Me.ToolStripButton24, Me.ToolStripSeparator10, Me.ToolStripTextBox4, Me.ToolStripLabel4, Me.ToolStripSeparator11, Me.ToolStripButton25, Me.ToolStripButton26, Me.ToolStripSeparator12, Me.BNGAggiungi, Me.BNGElimina, Me.BNGModifica})
        Me.BNMovimentiG.Location = New System.Drawing.Point(0, 68)
        Me.BNMovimentiG.MoveFirstItem = Me.ToolStripButton23
        Me.BNMovimentiG.MoveLastItem = Me.ToolStripButton26
        Me.BNMovimentiG.MoveNextItem = Me.ToolStripButton25
        Me.BNMovimentiG.MovePreviousItem = Me.ToolStripButton24
        Me.BNMovimentiG.Name = "BNMovimentiG"
        Me.BNMovimentiG.PositionItem = Me.ToolStripTextBox4
        Me.BNMovimentiG.Size = New System.Drawing.Size(863, 27)
        Me.BNMovimentiG.TabIndex = 1
        Me.BNMovimentiG.Text = "BindingNavigator1"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel4.Text = "of {0}"
        Me.ToolStripLabel4.ToolTipText = "Numero totale elementi"
        '
        'BNGElimina
        '
        Me.BNGElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNGElimina.Image = CType(resources.GetObject("BNGElimina.Image"), System.Drawing.Image)
        Me.BNGElimina.Name = "BNGElimina"
        Me.BNGElimina.RightToLeftAutoMirrorImage = True
        Me.BNGElimina.Size = New System.Drawing.Size(23, 24)
        Me.BNGElimina.Text = "Delete"
        Me.BNGElimina.ToolTipText = "Cancella"
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton23.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton23.Text = "Move first"
        Me.ToolStripButton23.ToolTipText = "Primo"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton24.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton24.Text = "Move previous"
        Me.ToolStripButton24.ToolTipText = "Precedente"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.AccessibleName = "Position"
        Me.ToolStripTextBox4.AutoSize = False
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripTextBox4.Text = "0"
        Me.ToolStripTextBox4.ToolTipText = "Posizione corrente"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton25.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton25.Text = "Move next"
        Me.ToolStripButton25.ToolTipText = "Successivo"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton26.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton26.Text = "Move last"
        Me.ToolStripButton26.ToolTipText = "Ultimo"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        '
        'BNGAggiungi
        '
        Me.BNGAggiungi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNGAggiungi.Image = CType(resources.GetObject("BNGAggiungi.Image"), System.Drawing.Image)
        Me.BNGAggiungi.Name = "BNGAggiungi"
        Me.BNGAggiungi.RightToLeftAutoMirrorImage = True
        Me.BNGAggiungi.Size = New System.Drawing.Size(23, 24)
        Me.BNGAggiungi.Text = "Add new"
        Me.BNGAggiungi.ToolTipText = "Aggiungi"
        '
        'BNGModifica
        '
        Me.BNGModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNGModifica.Image = My.Resources.Resources.imgEdit16
        Me.BNGModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNGModifica.Name = "BNGModifica"
        Me.BNGModifica.Size = New System.Drawing.Size(23, 24)
        Me.BNGModifica.Text = "ToolStripButton1"
        Me.BNGModifica.ToolTipText = "Modifica"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.tbNumeroProtocolloG)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.tbAnnoProtocolloG)
        Me.GroupBox3.Controls.Add(Me.cbUfficioG)
        Me.GroupBox3.Controls.Add(Me.cbTipoRegistroG)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(863, 68)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dati registro"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(720, 31)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 17)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Protocollo"
        '
        'tbNumeroProtocolloG
        '
        Me.tbNumeroProtocolloG.Location = New System.Drawing.Point(800, 27)
        Me.tbNumeroProtocolloG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumeroProtocolloG.MaxLength = 10
        Me.tbNumeroProtocolloG.Name = "tbNumeroProtocolloG"
        Me.tbNumeroProtocolloG.Size = New System.Drawing.Size(87, 22)
        Me.tbNumeroProtocolloG.TabIndex = 26
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(605, 31)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 17)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Anno"
        '
        'tbAnnoProtocolloG
        '
        Me.tbAnnoProtocolloG.Location = New System.Drawing.Point(656, 27)
        Me.tbAnnoProtocolloG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAnnoProtocolloG.MaxLength = 4
        Me.tbAnnoProtocolloG.Name = "tbAnnoProtocolloG"
        Me.tbAnnoProtocolloG.Size = New System.Drawing.Size(57, 22)
        Me.tbAnnoProtocolloG.TabIndex = 24
        '
        'cbUfficioG
        '
        Me.cbUfficioG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUfficioG.FormattingEnabled = True
        Me.cbUfficioG.Location = New System.Drawing.Point(395, 27)
        Me.cbUfficioG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbUfficioG.Name = "cbUfficioG"
        Me.cbUfficioG.Size = New System.Drawing.Size(195, 24)
        Me.cbUfficioG.TabIndex = 20
        '
        'cbTipoRegistroG
        '
        Me.cbTipoRegistroG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRegistroG.FormattingEnabled = True
        Me.cbTipoRegistroG.Location = New System.Drawing.Point(53, 27)
        Me.cbTipoRegistroG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoRegistroG.Name = "cbTipoRegistroG"
        Me.cbTipoRegistroG.Size = New System.Drawing.Size(265, 24)
        Me.cbTipoRegistroG.TabIndex = 22
        Me.cbTipoRegistroG.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 31)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 17)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Tipo"
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(337, 33)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 17)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Ufficio"
        '
        'DataSpedizione
        '
        Me.DataSpedizione.DataPropertyName = "DataSpedizione"
        Me.DataSpedizione.HeaderText = "Data Rif."
        Me.DataSpedizione.Name = "DataSpedizione"
        '
        'ProgressivoRecord
        '
        Me.ProgressivoRecord.DataPropertyName = "ProgressivoRecord"
        Me.ProgressivoRecord.HeaderText = "Progr."
        Me.ProgressivoRecord.Name = "ProgressivoRecord"
        '
        'TipoRecord
        '
        Me.TipoRecord.DataPropertyName = "TipoRecord"
        Me.TipoRecord.HeaderText = "Tipo Rec."
        Me.TipoRecord.Name = "TipoRecord"
        '
        'TipoRichiesta
        '
        Me.TipoRichiesta.DataPropertyName = "TipoRichiesta"
        Me.TipoRichiesta.HeaderText = "Rich."
        Me.TipoRichiesta.Name = "TipoRichiesta"
        '
        'Prodotto_CPA
        '
        Me.Prodotto_CPA.DataPropertyName = "Prodotto_CPA"
        Me.Prodotto_CPA.HeaderText = "CPA"
        Me.Prodotto_CPA.Name = "Prodotto_CPA"
        '
        'Prodotto_NC
        '
        Me.Prodotto_NC.DataPropertyName = "Prodotto_NC"
        Me.Prodotto_NC.HeaderText = "NC"
        Me.Prodotto_NC.Name = "Prodotto_NC"
        '
        'Prodotto_TARIC
        '
        Me.Prodotto_TARIC.DataPropertyName = "Prodotto_TARIC"
        Me.Prodotto_TARIC.HeaderText = "TARIC"
        Me.Prodotto_TARIC.Name = "Prodotto_TARIC"
        '
        'Prodotto_CADD
        '
        Me.Prodotto_CADD.DataPropertyName = "Prodotto_CADD"
        Me.Prodotto_CADD.HeaderText = "CADD"
        Me.Prodotto_CADD.Name = "Prodotto_CADD"
        '
        'Qta_lt_idrati
        '
        Me.Qta_lt_idrati.DataPropertyName = "Qta_lt_idrati"
        Me.Qta_lt_idrati.HeaderText = "Litri"
        Me.Qta_lt_idrati.Name = "Qta_lt_idrati"
        '
        'TipoStoccaggio
        '
        Me.TipoStoccaggio.DataPropertyName = "TipoStoccaggio"
        Me.TipoStoccaggio.HeaderText = "Stoc."
        Me.TipoStoccaggio.Name = "TipoStoccaggio"
        '
        'VolumeConfezioni
        '
        Me.VolumeConfezioni.DataPropertyName = "VolumeConfezioni"
        Me.VolumeConfezioni.HeaderText = "Vol. Conf."
        Me.VolumeConfezioni.Name = "VolumeConfezioni"
        '
        'NumeroConfezioni
        '
        Me.NumeroConfezioni.DataPropertyName = "NumeroConfezioni"
        Me.NumeroConfezioni.HeaderText = "Num. Conf."
        Me.NumeroConfezioni.Name = "NumeroConfezioni"
        '
        'TipoDocumento
        '
        Me.TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.TipoDocumento.HeaderText = "Tipo Doc."
        Me.TipoDocumento.Name = "TipoDocumento"
        '
        'NumeroDocumento
        '
        Me.NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.NumeroDocumento.HeaderText = "Num. Doc."
        Me.NumeroDocumento.Name = "NumeroDocumento"
        '
        'NumeroDDT
        '
        Me.NumeroDDT.DataPropertyName = "tm_numdoc"
        Me.NumeroDDT.HeaderText = "DDT"
        Me.NumeroDDT.Name = "NumeroDDT"
        '
        'DataDocumento
        '
        Me.DataDocumento.DataPropertyName = "DataDocumento"
        Me.DataDocumento.HeaderText = "Data Doc."
        Me.DataDocumento.Name = "DataDocumento"
        '
        'Cliente
        '
        Me.Cliente.DataPropertyName = "an_descr1"
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        '
        'SiglaCEE
        '
        Me.SiglaCEE.DataPropertyName = "SiglaCEE"
        Me.SiglaCEE.HeaderText = "Stato"
        Me.SiglaCEE.Name = "SiglaCEE"
        '
        'AccisaIntestatario
        '
        Me.AccisaIntestatario.DataPropertyName = "AccisaIntestatario"
        Me.AccisaIntestatario.HeaderText = "Cod. Accisa"
        Me.AccisaIntestatario.Name = "AccisaIntestatario"
        '
        'TipoMovimentazione
        '
        Me.TipoMovimentazione.DataPropertyName = "TipoMovimentazione"
        Me.TipoMovimentazione.HeaderText = "Tipo Mov."
        Me.TipoMovimentazione.Name = "TipoMovimentazione"
        '
        'CausaleMovimentazione
        '
        Me.CausaleMovimentazione.DataPropertyName = "CausaleMovimentazione"
        Me.CausaleMovimentazione.HeaderText = "Causale Mov."
        Me.CausaleMovimentazione.Name = "CausaleMovimentazione"
        '
        'PosizioneFiscale
        '
        Me.PosizioneFiscale.DataPropertyName = "PosizioneFiscale"
        Me.PosizioneFiscale.HeaderText = "Pos.Fiscale"
        Me.PosizioneFiscale.Name = "PosizioneFiscale"
        '
        'AccisaErariale
        '
        Me.AccisaErariale.HeaderText = "Accisa"
        Me.AccisaErariale.Name = "AccisaErariale"
        '
        'NumProgressivoDAA
        '
        Me.NumProgressivoDAA.DataPropertyName = "NumProgressivoDAA"
        Me.NumProgressivoDAA.HeaderText = "Prog. DAA"
        Me.NumProgressivoDAA.Name = "NumProgressivoDAA"
        '
        'NumLocaleDAA
        '
        Me.NumLocaleDAA.DataPropertyName = "NumLocaleDAA"
        Me.NumLocaleDAA.HeaderText = "Draft DAA"
        Me.NumLocaleDAA.Name = "NumLocaleDAA"
        '
        'ProgressivoDettagliDAA
        '
        Me.ProgressivoDettagliDAA.DataPropertyName = "ProgressivoDettagliDAA"
        Me.ProgressivoDettagliDAA.HeaderText = "Riga DAA"
        Me.ProgressivoDettagliDAA.Name = "ProgressivoDettagliDAA"
        '
        'fEsercentiAlcoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 497)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnStampa)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.btnGenera)
        Me.Controls.Add(Me.btnRileggi)
        Me.Controls.Add(Me.btnApri)
        Me.Controls.Add(Me.btnNuovo)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.ssMenu)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(1007, 531)
        Me.Name = "fEsercentiAlcoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fEsercentiAlcoli"
        CType(Me.BSMovimentoE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        CType(Me.BSMovimentoG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimentoD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimentoR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pMovimenti.ResumeLayout(False)
        Me.pMovimenti.PerformLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimenti.ResumeLayout(False)
        Me.BNMovimenti.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.pParametri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pMovimentiG.ResumeLayout(False)
        Me.pMovimentiG.PerformLayout()
        CType(Me.gvMovimentiG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimentiG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimentiG.ResumeLayout(False)
        Me.BNMovimentiG.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
