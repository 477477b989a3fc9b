Partial Class fAccise
    Inherits System.Windows.Forms.Form


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fAccise))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ssMenu = New System.Windows.Forms.StatusStrip
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel
        Me.dtpDataInizio = New System.Windows.Forms.DateTimePicker
        Me.dtpDataFine = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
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
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbCauzioneDisponibile = New System.Windows.Forms.TextBox
        Me.pParametri = New System.Windows.Forms.Panel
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbNumProtocollo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbAnnoProtocollo = New System.Windows.Forms.TextBox
        Me.cbUfficioRegistro = New System.Windows.Forms.ComboBox
        Me.cbTipoRegistro = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnGenera = New System.Windows.Forms.Button
        Me.btnAvanti = New System.Windows.Forms.Button
        Me.TTinfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.pMovimenti = New System.Windows.Forms.Panel
        Me.dgMovimenti = New System.Windows.Forms.DataGridView
        Me.BSMovimenti = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNMovimenti = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BNMovimentiCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BNMovimentiMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BNMovimentiPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BNMovimentiSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BNMovimentiMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BNMovimentiAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiModifica = New System.Windows.Forms.ToolStripButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pGaranzie = New System.Windows.Forms.Panel
        Me.dgGaranzie = New System.Windows.Forms.DataGridView
        Me.DataRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoRecordG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoRichiestaG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportoImpegnato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportoSvincolato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportoProvvedimentiAccettati = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportoProvvedimentiScaduti = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportoDisponibile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CoGarante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BSGaranzie = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNGaranzie = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BNGaranzieAggiungi = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.bniGaranzieModifica = New System.Windows.Forms.ToolStripButton
        Me.bniGaranzieRicalcola = New System.Windows.Forms.ToolStripButton
        Me.btnIndietro = New System.Windows.Forms.Button
        Me.btnNuovo = New System.Windows.Forms.Button
        Me.btnApri = New System.Windows.Forms.Button
        Me.btnRileggi = New System.Windows.Forms.Button
        Me.btnSalva = New System.Windows.Forms.Button
        Me.btnStampa = New System.Windows.Forms.Button
        Me.DataSpedizione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProgressivoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_CPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_NC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_TARIC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_CADD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qta_lt_idrati = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoStoccaggio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VolumeConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroDDT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SiglaCEE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccisaIntestatario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CausaleMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumProgressivoDAA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumLocaleDAA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProgressivoDettagliDAA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ssMenu.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pParametri.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimenti.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pGaranzie.SuspendLayout()
        CType(Me.dgGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNGaranzie.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 475)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(883, 22)
        Me.ssMenu.TabIndex = 3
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
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(159, 71)
        Me.dtpDataInizio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataInizio.TabIndex = 3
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 79)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Data inizio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 128)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Data fine"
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
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpDataInizio)
        Me.GroupBox1.Controls.Add(Me.Label1)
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
        '
        'tbCauzioneDisponibile
        '
        Me.tbCauzioneDisponibile.Location = New System.Drawing.Point(159, 174)
        Me.tbCauzioneDisponibile.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCauzioneDisponibile.Name = "tbCauzioneDisponibile"
        Me.tbCauzioneDisponibile.Size = New System.Drawing.Size(143, 22)
        Me.tbCauzioneDisponibile.TabIndex = 7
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
        Me.tbSezioneDoganale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbSezioneDoganale.MaxLength = 6
        Me.tbSezioneDoganale.Name = "tbSezioneDoganale"
        Me.tbSezioneDoganale.Size = New System.Drawing.Size(79, 22)
        Me.tbSezioneDoganale.TabIndex = 5
        Me.TTinfo.SetToolTip(Me.tbSezioneDoganale, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
                " inoltrati nella stessa data")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 154)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 17)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Progressivo interchange"
        '
        'tbProgressivoInterchange
        '
        Me.tbProgressivoInterchange.Location = New System.Drawing.Point(215, 148)
        Me.tbProgressivoInterchange.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProgressivoInterchange.MaxLength = 2
        Me.tbProgressivoInterchange.Name = "tbProgressivoInterchange"
        Me.tbProgressivoInterchange.Size = New System.Drawing.Size(49, 22)
        Me.tbProgressivoInterchange.TabIndex = 3
        Me.TTinfo.SetToolTip(Me.tbProgressivoInterchange, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
                " inoltrati nella stessa data")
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
        Me.tbNumeroRecord.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Nome del flusso"
        '
        'tbNomeFlusso
        '
        Me.tbNomeFlusso.Location = New System.Drawing.Point(215, 193)
        Me.tbNomeFlusso.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNomeFlusso.Name = "tbNomeFlusso"
        Me.tbNomeFlusso.ReadOnly = True
        Me.tbNomeFlusso.Size = New System.Drawing.Size(253, 22)
        Me.tbNomeFlusso.TabIndex = 4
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
        Me.tbCodiceUA.TabIndex = 1
        '
        'GroupBox2
        '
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
        Me.GroupBox2.Size = New System.Drawing.Size(863, 68)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati registro"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(720, 31)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 17)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Protocollo"
        '
        'tbNumProtocollo
        '
        Me.tbNumProtocollo.Location = New System.Drawing.Point(800, 27)
        Me.tbNumProtocollo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumProtocollo.MaxLength = 10
        Me.tbNumProtocollo.Name = "tbNumProtocollo"
        Me.tbNumProtocollo.Size = New System.Drawing.Size(87, 22)
        Me.tbNumProtocollo.TabIndex = 26
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(605, 31)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 17)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Anno"
        '
        'tbAnnoProtocollo
        '
        Me.tbAnnoProtocollo.Location = New System.Drawing.Point(656, 27)
        Me.tbAnnoProtocollo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAnnoProtocollo.MaxLength = 4
        Me.tbAnnoProtocollo.Name = "tbAnnoProtocollo"
        Me.tbAnnoProtocollo.Size = New System.Drawing.Size(57, 22)
        Me.tbAnnoProtocollo.TabIndex = 24
        '
        'cbUfficioRegistro
        '
        Me.cbUfficioRegistro.FormattingEnabled = True
        Me.cbUfficioRegistro.Location = New System.Drawing.Point(395, 27)
        Me.cbUfficioRegistro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbUfficioRegistro.Name = "cbUfficioRegistro"
        Me.cbUfficioRegistro.Size = New System.Drawing.Size(195, 24)
        Me.cbUfficioRegistro.TabIndex = 20
        '
        'cbTipoRegistro
        '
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
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(311, 431)
        Me.btnGenera.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(92, 36)
        Me.btnGenera.TabIndex = 19
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(768, 431)
        Me.btnAvanti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(92, 36)
        Me.btnAvanti.TabIndex = 1
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'TTinfo
        '
        Me.TTinfo.IsBalloon = True
        Me.TTinfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTinfo.ToolTipTitle = "Accise telematiche"
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.dgMovimenti)
        Me.pMovimenti.Controls.Add(Me.BNMovimenti)
        Me.pMovimenti.Controls.Add(Me.GroupBox2)
        Me.pMovimenti.Location = New System.Drawing.Point(40, 71)
        Me.pMovimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(863, 416)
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
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataSpedizione, Me.ProgressivoRecord, Me.TipoRecord, Me.TipoRichiesta, Me.Prodotto_CPA, Me.Prodotto_NC, Me.Prodotto_TARIC, Me.Prodotto_CADD, Me.Qta_lt_idrati, Me.TipoStoccaggio, Me.VolumeConfezioni, Me.NumeroConfezioni, Me.TipoDocumento, Me.NumeroDocumento, Me.NumeroDDT, Me.DataDocumento, Me.Cliente, Me.SiglaCEE, Me.AccisaIntestatario, Me.TipoMovimentazione, Me.CausaleMovimentazione, Me.NumProgressivoDAA, Me.NumLocaleDAA, Me.ProgressivoDettagliDAA})
        Me.BSMovimenti.DataSource = GetType(Accise.tmpMovimenti)
        Me.dgMovimenti.DataSource = Me.BSMovimenti
        Me.dgMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimenti.Location = New System.Drawing.Point(0, 95)
        Me.dgMovimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.RowTemplate.Height = 24
        Me.dgMovimenti.Size = New System.Drawing.Size(863, 321)
        Me.dgMovimenti.TabIndex = 2
        '
        'BNMovimenti
        '
        Me.BNMovimenti.AddNewItem = Nothing
        Me.BNMovimenti.BindingSource = Me.BSMovimenti
        Me.BNMovimenti.CountItem = Me.BNMovimentiCountItem
        Me.BNMovimenti.DeleteItem = Nothing
        Me.BNMovimenti.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BNMovimentiMoveFirstItem, Me.BNMovimentiMovePreviousItem, Me.BNMovimentiSeparator, Me.BNMovimentiPositionItem, Me.BNMovimentiCountItem, Me.BNMovimentiSeparator1, Me.BNMovimentiMoveNextItem, Me.BNMovimentiMoveLastItem, Me.BNMovimentiSeparator2, Me.BNMovimentiAddNewItem, Me.BNMovimentiDeleteItem, Me.BNMovimentiModifica})
        Me.BNMovimenti.Location = New System.Drawing.Point(0, 68)
        Me.BNMovimenti.MoveFirstItem = Me.BNMovimentiMoveFirstItem
        Me.BNMovimenti.MoveLastItem = Me.BNMovimentiMoveLastItem
        Me.BNMovimenti.MoveNextItem = Me.BNMovimentiMoveNextItem
        Me.BNMovimenti.MovePreviousItem = Me.BNMovimentiMovePreviousItem
        Me.BNMovimenti.Name = "BNMovimenti"
        Me.BNMovimenti.PositionItem = Me.BNMovimentiPositionItem
        Me.BNMovimenti.Size = New System.Drawing.Size(863, 27)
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
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Controls.Add(Me.pMovimenti)
        Me.Panel2.Controls.Add(Me.pGaranzie)
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Location = New System.Drawing.Point(8, 15)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(860, 402)
        Me.Panel2.TabIndex = 11
        '
        'pGaranzie
        '
        Me.pGaranzie.Controls.Add(Me.dgGaranzie)
        Me.pGaranzie.Controls.Add(Me.BNGaranzie)
        Me.pGaranzie.Location = New System.Drawing.Point(81, 73)
        Me.pGaranzie.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pGaranzie.Name = "pGaranzie"
        Me.pGaranzie.Size = New System.Drawing.Size(775, 256)
        Me.pGaranzie.TabIndex = 11
        '
        'dgGaranzie
        '
        Me.dgGaranzie.AllowUserToAddRows = False
        Me.dgGaranzie.AllowUserToResizeRows = False
        Me.dgGaranzie.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGaranzie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgGaranzie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGaranzie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataRiferimento, Me.TipoRecordG, Me.TipoRichiestaG, Me.ImportoImpegnato, Me.ImportoSvincolato, Me.ImportoProvvedimentiAccettati, Me.ImportoProvvedimentiScaduti, Me.ImportoDisponibile, Me.CoGarante, Me.Note})
        Me.BSGaranzie.DataSource = GetType(Accise.tmpGaranzie)
        Me.dgGaranzie.DataSource = Me.BSGaranzie
        Me.dgGaranzie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGaranzie.Location = New System.Drawing.Point(0, 27)
        Me.dgGaranzie.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgGaranzie.Name = "dgGaranzie"
        Me.dgGaranzie.RowTemplate.Height = 24
        Me.dgGaranzie.Size = New System.Drawing.Size(775, 229)
        Me.dgGaranzie.TabIndex = 2
        '
        'DataRiferimento
        '
        Me.DataRiferimento.DataPropertyName = "DataRiferimento"
        Me.DataRiferimento.HeaderText = "Data Rif."
        Me.DataRiferimento.Name = "DataRiferimento"
        '
        'TipoRecordG
        '
        Me.TipoRecordG.DataPropertyName = "TipoRecord"
        Me.TipoRecordG.HeaderText = "Tipo Rec."
        Me.TipoRecordG.Name = "TipoRecordG"
        '
        'TipoRichiestaG
        '
        Me.TipoRichiestaG.DataPropertyName = "TipoRichiesta"
        Me.TipoRichiestaG.HeaderText = "Rich."
        Me.TipoRichiestaG.Name = "TipoRichiestaG"
        '
        'ImportoImpegnato
        '
        Me.ImportoImpegnato.DataPropertyName = "ImportoImpegnato"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ImportoImpegnato.DefaultCellStyle = DataGridViewCellStyle3
        Me.ImportoImpegnato.HeaderText = "Impegnato"
        Me.ImportoImpegnato.Name = "ImportoImpegnato"
        '
        'ImportoSvincolato
        '
        Me.ImportoSvincolato.DataPropertyName = "ImportoSvincolato"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.ImportoSvincolato.DefaultCellStyle = DataGridViewCellStyle4
        Me.ImportoSvincolato.HeaderText = "Svincolato"
        Me.ImportoSvincolato.Name = "ImportoSvincolato"
        '
        'ImportoProvvedimentiAccettati
        '
        Me.ImportoProvvedimentiAccettati.DataPropertyName = "ImportoProvvedimentiAccettati"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.ImportoProvvedimentiAccettati.DefaultCellStyle = DataGridViewCellStyle5
        Me.ImportoProvvedimentiAccettati.HeaderText = "Accettati"
        Me.ImportoProvvedimentiAccettati.Name = "ImportoProvvedimentiAccettati"
        '
        'ImportoProvvedimentiScaduti
        '
        Me.ImportoProvvedimentiScaduti.DataPropertyName = "ImportoProvvedimentiScaduti"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        Me.ImportoProvvedimentiScaduti.DefaultCellStyle = DataGridViewCellStyle6
        Me.ImportoProvvedimentiScaduti.HeaderText = "Scaduti"
        Me.ImportoProvvedimentiScaduti.Name = "ImportoProvvedimentiScaduti"
        '
        'ImportoDisponibile
        '
        Me.ImportoDisponibile.DataPropertyName = "ImportoDisponibile"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.ImportoDisponibile.DefaultCellStyle = DataGridViewCellStyle7
        Me.ImportoDisponibile.HeaderText = "Disponibile"
        Me.ImportoDisponibile.Name = "ImportoDisponibile"
        '
        'CoGarante
        '
        Me.CoGarante.DataPropertyName = "CoGarante"
        Me.CoGarante.HeaderText = "CoGarante"
        Me.CoGarante.Name = "CoGarante"
        '
        'Note
        '
        Me.Note.DataPropertyName = "Note"
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        '
        'BSGaranzie
        '
        '
        'BNGaranzie
        '
        Me.BNGaranzie.AddNewItem = Nothing
        Me.BNGaranzie.BindingSource = Me.BSGaranzie
        Me.BNGaranzie.CountItem = Me.ToolStripLabel1
        Me.BNGaranzie.DeleteItem = Nothing
        Me.BNGaranzie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator3, Me.BNGaranzieAggiungi, Me.ToolStripButton1, Me.bniGaranzieModifica, Me.bniGaranzieRicalcola})
        Me.BNGaranzie.Location = New System.Drawing.Point(0, 0)
        Me.BNGaranzie.MoveFirstItem = Me.ToolStripButton2
        Me.BNGaranzie.MoveLastItem = Me.ToolStripButton5
        Me.BNGaranzie.MoveNextItem = Me.ToolStripButton4
        Me.BNGaranzie.MovePreviousItem = Me.ToolStripButton3
        Me.BNGaranzie.Name = "BNGaranzie"
        Me.BNGaranzie.PositionItem = Me.ToolStripTextBox1
        Me.BNGaranzie.Size = New System.Drawing.Size(775, 27)
        Me.BNGaranzie.TabIndex = 1
        Me.BNGaranzie.Text = "BindingNavigator1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel1.Text = "of {0}"
        Me.ToolStripLabel1.ToolTipText = "Numero totale elementi"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton2.Text = "Move first"
        Me.ToolStripButton2.ToolTipText = "Primo"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton3.Text = "Move previous"
        Me.ToolStripButton3.ToolTipText = "Precedente"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleName = "Position"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripTextBox1.Text = "0"
        Me.ToolStripTextBox1.ToolTipText = "Posizione corrente"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton4.Text = "Prossimo"
        Me.ToolStripButton4.ToolTipText = "Successivo"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton5.Text = "Ultimo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BNGaranzieAggiungi
        '
        Me.BNGaranzieAggiungi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNGaranzieAggiungi.Image = CType(resources.GetObject("BNGaranzieAggiungi.Image"), System.Drawing.Image)
        Me.BNGaranzieAggiungi.Name = "BNGaranzieAggiungi"
        Me.BNGaranzieAggiungi.RightToLeftAutoMirrorImage = True
        Me.BNGaranzieAggiungi.Size = New System.Drawing.Size(23, 24)
        Me.BNGaranzieAggiungi.Text = "Add new"
        Me.BNGaranzieAggiungi.ToolTipText = "Aggiungi"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton1.Text = "Delete"
        Me.ToolStripButton1.ToolTipText = "Cancella"
        '
        'bniGaranzieModifica
        '
        Me.bniGaranzieModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniGaranzieModifica.Image = My.Resources.Resources.imgEdit16
        Me.bniGaranzieModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bniGaranzieModifica.Name = "bniGaranzieModifica"
        Me.bniGaranzieModifica.Size = New System.Drawing.Size(23, 24)
        Me.bniGaranzieModifica.Text = "ToolStripButton7"
        Me.bniGaranzieModifica.ToolTipText = "Modifica"
        '
        'bniGaranzieRicalcola
        '
        Me.bniGaranzieRicalcola.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniGaranzieRicalcola.Image = My.Resources.Resources.imgRileggi16
        Me.bniGaranzieRicalcola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bniGaranzieRicalcola.Name = "bniGaranzieRicalcola"
        Me.bniGaranzieRicalcola.Size = New System.Drawing.Size(23, 24)
        Me.bniGaranzieRicalcola.Text = "ToolStripButton1"
        Me.bniGaranzieRicalcola.ToolTipText = "Ricalcola importo disponibile"
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(668, 431)
        Me.btnIndietro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(92, 36)
        Me.btnIndietro.TabIndex = 12
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(8, 431)
        Me.btnNuovo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(92, 36)
        Me.btnNuovo.TabIndex = 13
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(108, 431)
        Me.btnApri.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(92, 36)
        Me.btnApri.TabIndex = 14
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(211, 431)
        Me.btnRileggi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(92, 36)
        Me.btnRileggi.TabIndex = 15
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(411, 431)
        Me.btnSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(92, 36)
        Me.btnSalva.TabIndex = 16
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(511, 431)
        Me.btnStampa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(92, 36)
        Me.btnStampa.TabIndex = 21
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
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
        'NumProgressivoDAA
        '
        Me.NumProgressivoDAA.DataPropertyName = "NumProgressivoDAA"
        Me.NumProgressivoDAA.HeaderText = "Prog.DAA"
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
        'fAccise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(883, 497)
        Me.Controls.Add(Me.btnStampa)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.btnGenera)
        Me.Controls.Add(Me.btnRileggi)
        Me.Controls.Add(Me.btnApri)
        Me.Controls.Add(Me.btnNuovo)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.ssMenu)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(887, 528)
        Me.Name = "fAccise"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Titolo"
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pParametri.ResumeLayout(False)
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pMovimenti.ResumeLayout(False)
        Me.pMovimenti.PerformLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimenti.ResumeLayout(False)
        Me.BNMovimenti.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pGaranzie.ResumeLayout(False)
        Me.pGaranzie.PerformLayout()
        CType(Me.dgGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNGaranzie.ResumeLayout(False)
        Me.BNGaranzie.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
