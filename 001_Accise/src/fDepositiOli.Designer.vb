<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fDepositiOli
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fDepositiOli))
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel2 = New System.Windows.Forms.Panel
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
        Me.pMovimenti = New System.Windows.Forms.Panel
        Me.dgMovimenti = New System.Windows.Forms.DataGridView
        Me.DataSpedizione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProgressivoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_CPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_NC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_TARIC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prodotto_CADD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qta_Kg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoStoccaggio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QtaConfezione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SiglaCEE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccisaIntestatario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CausaleMovimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BSMovimenti = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNMovimenti = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BNMovimentiCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BNMovimentiDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BNMovimentiPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BNMovimentiSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BNMovimentiMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BNMovimentiAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BNMovimentiModifica = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbNumProtocollo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbAnnoProtocollo = New System.Windows.Forms.TextBox
        Me.cbUfficio = New System.Windows.Forms.ComboBox
        Me.cbTipoRegistro = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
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
        Me.BNGaranzie = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BNGaranzieAggiungi = New System.Windows.Forms.ToolStripButton
        Me.bniGaranzieModifica = New System.Windows.Forms.ToolStripButton
        Me.bniGaranzieRicalcola = New System.Windows.Forms.ToolStripButton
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
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbCauzioneDisponibile = New System.Windows.Forms.TextBox
        Me.dtpDataFine = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpDataInizio = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.ssMenu = New System.Windows.Forms.StatusStrip
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel
        Me.BSGaranzie = New System.Windows.Forms.BindingSource(Me.components)
        Me.TTinfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnStampa = New System.Windows.Forms.Button
        Me.btnSalva = New System.Windows.Forms.Button
        Me.btnGenera = New System.Windows.Forms.Button
        Me.btnRileggi = New System.Windows.Forms.Button
        Me.btnApri = New System.Windows.Forms.Button
        Me.btnNuovo = New System.Windows.Forms.Button
        Me.btnIndietro = New System.Windows.Forms.Button
        Me.btnAvanti = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimenti.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pGaranzie.SuspendLayout()
        CType(Me.dgGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNGaranzie.SuspendLayout()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ssMenu.SuspendLayout()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Controls.Add(Me.pMovimenti)
        Me.Panel2.Controls.Add(Me.pGaranzie)
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Location = New System.Drawing.Point(6, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(702, 327)
        Me.Panel2.TabIndex = 12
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
        Me.pRecordTesta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pRecordTesta.Location = New System.Drawing.Point(0, 0)
        Me.pRecordTesta.Name = "pRecordTesta"
        Me.pRecordTesta.Size = New System.Drawing.Size(702, 327)
        Me.pRecordTesta.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(24, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 13)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Codice sezione doganale"
        '
        'tbSezioneDoganale
        '
        Me.tbSezioneDoganale.Location = New System.Drawing.Point(161, 195)
        Me.tbSezioneDoganale.MaxLength = 6
        Me.tbSezioneDoganale.Name = "tbSezioneDoganale"
        Me.tbSezioneDoganale.Size = New System.Drawing.Size(60, 20)
        Me.tbSezioneDoganale.TabIndex = 5
        Me.TTinfo.SetToolTip(Me.tbSezioneDoganale, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
                " inoltrati nella stessa data")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Progressivo interchange"
        '
        'tbProgressivoInterchange
        '
        Me.tbProgressivoInterchange.Location = New System.Drawing.Point(161, 121)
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
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.dgMovimenti)
        Me.pMovimenti.Controls.Add(Me.BNMovimenti)
        Me.pMovimenti.Controls.Add(Me.GroupBox2)
        Me.pMovimenti.Location = New System.Drawing.Point(30, 188)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(581, 208)
        Me.pMovimenti.TabIndex = 10
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AutoGenerateColumns = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataSpedizione, Me.ProgressivoRecord, Me.TipoRecord, Me.TipoRichiesta, Me.Prodotto_CPA, Me.Prodotto_NC, Me.Prodotto_TARIC, Me.Prodotto_CADD, Me.Qta_Kg, Me.TipoStoccaggio, Me.QtaConfezione, Me.NumeroConfezioni, Me.TipoDocumento, Me.NumeroDocumento, Me.DataDocumento, Me.SiglaCEE, Me.AccisaIntestatario, Me.TipoMovimentazione, Me.CausaleMovimentazione})
        Me.BSMovimenti.DataSource = GetType(Accise.tmpMovimentoB)
        Me.dgMovimenti.DataSource = Me.BSMovimenti
        Me.dgMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimenti.Location = New System.Drawing.Point(0, 80)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.Size = New System.Drawing.Size(581, 128)
        Me.dgMovimenti.TabIndex = 2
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
        'Qta_Kg
        '
        Me.Qta_Kg.DataPropertyName = "Qta_Kg"
        Me.Qta_Kg.HeaderText = "Qta Kg"
        Me.Qta_Kg.Name = "Qta_Kg"
        '
        'TipoStoccaggio
        '
        Me.TipoStoccaggio.DataPropertyName = "TipoStoccaggio"
        Me.TipoStoccaggio.HeaderText = "Stoc."
        Me.TipoStoccaggio.Name = "TipoStoccaggio"
        '
        'QtaConfezione
        '
        Me.QtaConfezione.DataPropertyName = "QtaConfezione"
        Me.QtaConfezione.HeaderText = "Qta Conf."
        Me.QtaConfezione.Name = "QtaConfezione"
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
        'DataDocumento
        '
        Me.DataDocumento.DataPropertyName = "DataDocumento"
        Me.DataDocumento.HeaderText = "Data Doc."
        Me.DataDocumento.Name = "DataDocumento"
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
        'BNMovimenti
        '
        Me.BNMovimenti.AddNewItem = Nothing
        Me.BNMovimenti.BindingSource = Me.BSMovimenti
        Me.BNMovimenti.CountItem = Me.BNMovimentiCountItem
        Me.BNMovimenti.DeleteItem = Me.BNMovimentiDeleteItem
        Me.BNMovimenti.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BNMovimentiMoveFirstItem, Me.BNMovimentiMovePreviousItem, Me.BNMovimentiSeparator, Me.BNMovimentiPositionItem, Me.BNMovimentiCountItem, Me.BNMovimentiSeparator1, Me.BNMovimentiMoveNextItem, Me.BNMovimentiMoveLastItem, Me.BNMovimentiSeparator2, Me.BNMovimentiAddNewItem, Me.BNMovimentiDeleteItem, Me.BNMovimentiModifica})
        Me.BNMovimenti.Location = New System.Drawing.Point(0, 55)
        Me.BNMovimenti.MoveFirstItem = Me.BNMovimentiMoveFirstItem
        Me.BNMovimenti.MoveLastItem = Me.BNMovimentiMoveLastItem
        Me.BNMovimenti.MoveNextItem = Me.BNMovimentiMoveNextItem
        Me.BNMovimenti.MovePreviousItem = Me.BNMovimentiMovePreviousItem
        Me.BNMovimenti.Name = "BNMovimenti"
        Me.BNMovimenti.PositionItem = Me.BNMovimentiPositionItem
        Me.BNMovimenti.Size = New System.Drawing.Size(581, 25)
        Me.BNMovimenti.TabIndex = 1
        Me.BNMovimenti.Text = "BindingNavigator1"
        '
        'BNMovimentiCountItem
        '
        Me.BNMovimentiCountItem.Name = "BNMovimentiCountItem"
        Me.BNMovimentiCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BNMovimentiCountItem.Text = "of {0}"
        Me.BNMovimentiCountItem.ToolTipText = "Numero totale elementi"
        '
        'BNMovimentiDeleteItem
        '
        Me.BNMovimentiDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiDeleteItem.Image = CType(resources.GetObject("BNMovimentiDeleteItem.Image"), System.Drawing.Image)
        Me.BNMovimentiDeleteItem.Name = "BNMovimentiDeleteItem"
        Me.BNMovimentiDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiDeleteItem.Text = "Delete"
        Me.BNMovimentiDeleteItem.ToolTipText = "Cancella"
        '
        'BNMovimentiMoveFirstItem
        '
        Me.BNMovimentiMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMoveFirstItem.Image = CType(resources.GetObject("BNMovimentiMoveFirstItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMoveFirstItem.Name = "BNMovimentiMoveFirstItem"
        Me.BNMovimentiMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiMoveFirstItem.Text = "Move first"
        Me.BNMovimentiMoveFirstItem.ToolTipText = "Primo"
        '
        'BNMovimentiMovePreviousItem
        '
        Me.BNMovimentiMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMovePreviousItem.Image = CType(resources.GetObject("BNMovimentiMovePreviousItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMovePreviousItem.Name = "BNMovimentiMovePreviousItem"
        Me.BNMovimentiMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiMovePreviousItem.Text = "Move previous"
        Me.BNMovimentiMovePreviousItem.ToolTipText = "Precedente"
        '
        'BNMovimentiSeparator
        '
        Me.BNMovimentiSeparator.Name = "BNMovimentiSeparator"
        Me.BNMovimentiSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BNMovimentiPositionItem
        '
        Me.BNMovimentiPositionItem.AccessibleName = "Position"
        Me.BNMovimentiPositionItem.AutoSize = False
        Me.BNMovimentiPositionItem.Name = "BNMovimentiPositionItem"
        Me.BNMovimentiPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BNMovimentiPositionItem.Text = "0"
        Me.BNMovimentiPositionItem.ToolTipText = "Posizione corrente"
        '
        'BNMovimentiSeparator1
        '
        Me.BNMovimentiSeparator1.Name = "BNMovimentiSeparator1"
        Me.BNMovimentiSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BNMovimentiMoveNextItem
        '
        Me.BNMovimentiMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMoveNextItem.Image = CType(resources.GetObject("BNMovimentiMoveNextItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMoveNextItem.Name = "BNMovimentiMoveNextItem"
        Me.BNMovimentiMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiMoveNextItem.Text = "Move next"
        Me.BNMovimentiMoveNextItem.ToolTipText = "Successivo"
        '
        'BNMovimentiMoveLastItem
        '
        Me.BNMovimentiMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiMoveLastItem.Image = CType(resources.GetObject("BNMovimentiMoveLastItem.Image"), System.Drawing.Image)
        Me.BNMovimentiMoveLastItem.Name = "BNMovimentiMoveLastItem"
        Me.BNMovimentiMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiMoveLastItem.Text = "Move last"
        Me.BNMovimentiMoveLastItem.ToolTipText = "Ultimo"
        '
        'BNMovimentiSeparator2
        '
        Me.BNMovimentiSeparator2.Name = "BNMovimentiSeparator2"
        Me.BNMovimentiSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BNMovimentiAddNewItem
        '
        Me.BNMovimentiAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiAddNewItem.Image = CType(resources.GetObject("BNMovimentiAddNewItem.Image"), System.Drawing.Image)
        Me.BNMovimentiAddNewItem.Name = "BNMovimentiAddNewItem"
        Me.BNMovimentiAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BNMovimentiAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiAddNewItem.Text = "Add new"
        Me.BNMovimentiAddNewItem.ToolTipText = "Aggiungi"
        '
        'BNMovimentiModifica
        '
        Me.BNMovimentiModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNMovimentiModifica.Image = My.Resources.Resources.imgEdit16
        Me.BNMovimentiModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNMovimentiModifica.Name = "BNMovimentiModifica"
        Me.BNMovimentiModifica.Size = New System.Drawing.Size(23, 22)
        Me.BNMovimentiModifica.Text = "ToolStripButton1"
        Me.BNMovimentiModifica.ToolTipText = "Modifica"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.tbNumProtocollo)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.tbAnnoProtocollo)
        Me.GroupBox2.Controls.Add(Me.cbUfficio)
        Me.GroupBox2.Controls.Add(Me.cbTipoRegistro)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(581, 55)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati registro"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(527, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Protocollo"
        '
        'tbNumProtocollo
        '
        Me.tbNumProtocollo.Location = New System.Drawing.Point(587, 22)
        Me.tbNumProtocollo.MaxLength = 10
        Me.tbNumProtocollo.Name = "tbNumProtocollo"
        Me.tbNumProtocollo.Size = New System.Drawing.Size(105, 20)
        Me.tbNumProtocollo.TabIndex = 26
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(441, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Anno"
        '
        'tbAnnoProtocollo
        '
        Me.tbAnnoProtocollo.Location = New System.Drawing.Point(479, 22)
        Me.tbAnnoProtocollo.MaxLength = 4
        Me.tbAnnoProtocollo.Name = "tbAnnoProtocollo"
        Me.tbAnnoProtocollo.Size = New System.Drawing.Size(44, 20)
        Me.tbAnnoProtocollo.TabIndex = 24
        '
        'cbUfficio
        '
        Me.cbUfficio.FormattingEnabled = True
        Me.cbUfficio.Location = New System.Drawing.Point(287, 22)
        Me.cbUfficio.Name = "cbUfficio"
        Me.cbUfficio.Size = New System.Drawing.Size(147, 21)
        Me.cbUfficio.TabIndex = 20
        '
        'cbTipoRegistro
        '
        Me.cbTipoRegistro.FormattingEnabled = True
        Me.cbTipoRegistro.Location = New System.Drawing.Point(40, 22)
        Me.cbTipoRegistro.Name = "cbTipoRegistro"
        Me.cbTipoRegistro.Size = New System.Drawing.Size(195, 21)
        Me.cbTipoRegistro.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Tipo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(244, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Ufficio"
        '
        'pGaranzie
        '
        Me.pGaranzie.Controls.Add(Me.dgGaranzie)
        Me.pGaranzie.Controls.Add(Me.BNGaranzie)
        Me.pGaranzie.Location = New System.Drawing.Point(61, 59)
        Me.pGaranzie.Name = "pGaranzie"
        Me.pGaranzie.Size = New System.Drawing.Size(581, 208)
        Me.pGaranzie.TabIndex = 11
        Me.pGaranzie.Visible = False
        '
        'dgGaranzie
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGaranzie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgGaranzie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGaranzie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataRiferimento, Me.TipoRecordG, Me.TipoRichiestaG, Me.ImportoImpegnato, Me.ImportoSvincolato, Me.ImportoProvvedimentiAccettati, Me.ImportoProvvedimentiScaduti, Me.ImportoDisponibile, Me.CoGarante, Me.Note})
        Me.dgGaranzie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGaranzie.Location = New System.Drawing.Point(0, 25)
        Me.dgGaranzie.Name = "dgGaranzie"
        Me.dgGaranzie.Size = New System.Drawing.Size(581, 183)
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ImportoImpegnato.DefaultCellStyle = DataGridViewCellStyle2
        Me.ImportoImpegnato.HeaderText = "Impegnato"
        Me.ImportoImpegnato.Name = "ImportoImpegnato"
        '
        'ImportoSvincolato
        '
        Me.ImportoSvincolato.DataPropertyName = "ImportoSvincolato"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.ImportoSvincolato.DefaultCellStyle = DataGridViewCellStyle3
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
        'BNGaranzie
        '
        Me.BNGaranzie.AddNewItem = Nothing
        Me.BNGaranzie.CountItem = Me.ToolStripLabel1
        Me.BNGaranzie.DeleteItem = Me.ToolStripButton1
        Me.BNGaranzie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator3, Me.BNGaranzieAggiungi, Me.ToolStripButton1, Me.bniGaranzieModifica, Me.bniGaranzieRicalcola})
        Me.BNGaranzie.Location = New System.Drawing.Point(0, 0)
        Me.BNGaranzie.MoveFirstItem = Me.ToolStripButton2
        Me.BNGaranzie.MoveLastItem = Me.ToolStripButton5
        Me.BNGaranzie.MoveNextItem = Me.ToolStripButton4
        Me.BNGaranzie.MovePreviousItem = Me.ToolStripButton3
        Me.BNGaranzie.Name = "BNGaranzie"
        Me.BNGaranzie.PositionItem = Me.ToolStripTextBox1
        Me.BNGaranzie.Size = New System.Drawing.Size(581, 25)
        Me.BNGaranzie.TabIndex = 1
        Me.BNGaranzie.Text = "BindingNavigator1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel1.Text = "of {0}"
        Me.ToolStripLabel1.ToolTipText = "Numero totale elementi"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Delete"
        Me.ToolStripButton1.ToolTipText = "Cancella"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Move first"
        Me.ToolStripButton2.ToolTipText = "Primo"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Move previous"
        Me.ToolStripButton3.ToolTipText = "Precedente"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleName = "Position"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(50, 23)
        Me.ToolStripTextBox1.Text = "0"
        Me.ToolStripTextBox1.ToolTipText = "Posizione corrente"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Prossimo"
        Me.ToolStripButton4.ToolTipText = "Successivo"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Ultimo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BNGaranzieAggiungi
        '
        Me.BNGaranzieAggiungi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNGaranzieAggiungi.Image = CType(resources.GetObject("BNGaranzieAggiungi.Image"), System.Drawing.Image)
        Me.BNGaranzieAggiungi.Name = "BNGaranzieAggiungi"
        Me.BNGaranzieAggiungi.RightToLeftAutoMirrorImage = True
        Me.BNGaranzieAggiungi.Size = New System.Drawing.Size(23, 22)
        Me.BNGaranzieAggiungi.Text = "Add new"
        Me.BNGaranzieAggiungi.ToolTipText = "Aggiungi"
        '
        'bniGaranzieModifica
        '
        Me.bniGaranzieModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniGaranzieModifica.Image = My.Resources.Resources.imgEdit16
        Me.bniGaranzieModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bniGaranzieModifica.Name = "bniGaranzieModifica"
        Me.bniGaranzieModifica.Size = New System.Drawing.Size(23, 22)
        Me.bniGaranzieModifica.Text = "ToolStripButton7"
        Me.bniGaranzieModifica.ToolTipText = "Modifica"
        '
        'bniGaranzieRicalcola
        '
        Me.bniGaranzieRicalcola.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniGaranzieRicalcola.Image = My.Resources.Resources.imgRileggi16
        Me.bniGaranzieRicalcola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bniGaranzieRicalcola.Name = "bniGaranzieRicalcola"
        Me.bniGaranzieRicalcola.Size = New System.Drawing.Size(23, 22)
        Me.bniGaranzieRicalcola.Text = "ToolStripButton1"
        Me.bniGaranzieRicalcola.ToolTipText = "Ricalcola importo disponibile"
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
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.tbCauzioneDisponibile)
        Me.GroupBox1.Controls.Add(Me.dtpDataFine)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpDataInizio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(683, 287)
        Me.GroupBox1.TabIndex = 0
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Cauzione disponibile"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Data fine"
        '
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(119, 58)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(108, 20)
        Me.dtpDataInizio.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Data inizio"
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 382)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(714, 22)
        Me.ssMenu.TabIndex = 13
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
        'TTinfo
        '
        Me.TTinfo.IsBalloon = True
        Me.TTinfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTinfo.ToolTipTitle = "Accise telematiche"
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(385, 350)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(69, 29)
        Me.btnStampa.TabIndex = 29
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(310, 350)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(69, 29)
        Me.btnSalva.TabIndex = 27
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(235, 350)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(69, 29)
        Me.btnGenera.TabIndex = 28
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(160, 350)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(69, 29)
        Me.btnRileggi.TabIndex = 26
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(83, 350)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(69, 29)
        Me.btnApri.TabIndex = 25
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(8, 350)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(69, 29)
        Me.btnNuovo.TabIndex = 24
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(560, 350)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(69, 29)
        Me.btnIndietro.TabIndex = 23
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(635, 350)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(69, 29)
        Me.btnAvanti.TabIndex = 22
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'fDepositiOli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 404)
        Me.Controls.Add(Me.btnStampa)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.btnGenera)
        Me.Controls.Add(Me.btnRileggi)
        Me.Controls.Add(Me.btnApri)
        Me.Controls.Add(Me.btnNuovo)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.ssMenu)
        Me.Controls.Add(Me.Panel2)
        Me.MinimumSize = New System.Drawing.Size(730, 440)
        Me.Name = "fDepositiOli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fDepositiOli"
        Me.Panel2.ResumeLayout(False)
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.pMovimenti.ResumeLayout(False)
        Me.pMovimenti.PerformLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimenti.ResumeLayout(False)
        Me.BNMovimenti.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pGaranzie.ResumeLayout(False)
        Me.pGaranzie.PerformLayout()
        CType(Me.dgGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNGaranzie.ResumeLayout(False)
        Me.BNGaranzie.PerformLayout()
        Me.pParametri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pMovimenti As System.Windows.Forms.Panel
    Friend WithEvents dgMovimenti As System.Windows.Forms.DataGridView
    Friend WithEvents BNMovimenti As System.Windows.Forms.BindingNavigator
    Friend WithEvents BNMovimentiCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BNMovimentiDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNMovimentiPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BNMovimentiSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNMovimentiMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNMovimentiAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents pGaranzie As System.Windows.Forms.Panel
    Friend WithEvents dgGaranzie As System.Windows.Forms.DataGridView
    Friend WithEvents DataRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRecordG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRichiestaG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoImpegnato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoSvincolato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoProvvedimentiAccettati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoProvvedimentiScaduti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoDisponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoGarante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BNGaranzie As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNGaranzieAggiungi As System.Windows.Forms.ToolStripButton
    Friend WithEvents bniGaranzieModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents bniGaranzieRicalcola As System.Windows.Forms.ToolStripButton
    Friend WithEvents pRecordTesta As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbNumProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbAnnoProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents cbUfficio As System.Windows.Forms.ComboBox
    Friend WithEvents cbTipoRegistro As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoInterchange As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbCartellaDestinazione As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbNomeFlusso As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceUA As System.Windows.Forms.TextBox
    Friend WithEvents pParametri As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoSede As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceAccisa As System.Windows.Forms.TextBox
    Friend WithEvents tbCodiceFiscale As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataElaborazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbCauzioneDisponibile As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BSMovimenti As System.Windows.Forms.BindingSource
    Friend WithEvents ssMenu As System.Windows.Forms.StatusStrip
    Friend WithEvents tssAiuto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssOperazione As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssServer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssAzienda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssStampante As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BSGaranzie As System.Windows.Forms.BindingSource
    Friend WithEvents TTinfo As System.Windows.Forms.ToolTip
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnGenera As System.Windows.Forms.Button
    Friend WithEvents btnRileggi As System.Windows.Forms.Button
    Friend WithEvents btnApri As System.Windows.Forms.Button
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents DataSpedizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressivoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRichiesta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_CPA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_NC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_TARIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_CADD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta_Kg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoStoccaggio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtaConfezione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroConfezioni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SiglaCEE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccisaIntestatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoMovimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CausaleMovimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbSezioneDoganale As System.Windows.Forms.TextBox
End Class
