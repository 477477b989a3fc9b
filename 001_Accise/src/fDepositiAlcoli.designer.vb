Partial Class fDepositiAlcoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fDepositiAlcoli))
        DataGridViewCellStyle26 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle27 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle28 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle29 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle30 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle31 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle24 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle25 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ssMenu = New System.Windows.Forms.StatusStrip()
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BSGaranzie = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSMovimenti = New System.Windows.Forms.BindingSource(Me.components)
        Me.TTinfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbProgressivoInterchange = New System.Windows.Forms.TextBox()
        Me.tbSezioneDoganale = New System.Windows.Forms.TextBox()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnGenera = New System.Windows.Forms.Button()
        Me.btnRileggi = New System.Windows.Forms.Button()
        Me.btnApri = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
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
        Me.BSMovimentoG = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNMovimentiG = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNGAggiungi = New System.Windows.Forms.ToolStripButton()
        Me.BNGElimina = New System.Windows.Forms.ToolStripButton()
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
        Me.pMovimentiE = New System.Windows.Forms.Panel()
        Me.gvMovimentiE = New System.Windows.Forms.DataGridView()
        Me.dgvETipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvETipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEAnnoRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEPeriodoRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEAccisaDebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvECreditiRiaccrediti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEStorniMerceResa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvETotaleAccisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEImputazioneTributi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSMovimentoE = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNMovimentiE = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNEAggiungi = New System.Windows.Forms.ToolStripButton()
        Me.BNEElimina = New System.Windows.Forms.ToolStripButton()
        Me.BNEModifica = New System.Windows.Forms.ToolStripButton()
        Me.BNERicalcola = New System.Windows.Forms.ToolStripButton()
        Me.pMovimentiD = New System.Windows.Forms.Panel()
        Me.gvMovimentiD = New System.Windows.Forms.DataGridView()
        Me.dgvDTipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDTipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDAnnoRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDPeriodoRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDCodiceUfficio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvNumeroProtocollo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDDataProvvedimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDImportoComplessivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDImportoScontato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDImputazioneTributi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSMovimentoD = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNMovimentiD = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNDAggiungi = New System.Windows.Forms.ToolStripButton()
        Me.BNDElimina = New System.Windows.Forms.ToolStripButton()
        Me.BNDModifica = New System.Windows.Forms.ToolStripButton()
        Me.BNDRicalcola = New System.Windows.Forms.ToolStripButton()
        Me.pMovimenti = New System.Windows.Forms.Panel()
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.BNMovimenti = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BNMovimentiCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BNMovimentiMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BNMovimentiPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BNMovimentiSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNMovimentiMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNMovimentiAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BNMovimentiModifica = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbNumProtocollo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbAnnoProtocollo = New System.Windows.Forms.TextBox()
        Me.cbUfficioRegistro = New System.Windows.Forms.ComboBox()
        Me.cbTipoRegistro = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pGaranzie = New System.Windows.Forms.Panel()
        Me.dgGaranzie = New System.Windows.Forms.DataGridView()
        Me.DataRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFTipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFTipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoImpegnato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoSvincolato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoProvvedimentiAccettati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoProvvedimentiScaduti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDisponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoGarante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BNGaranzie = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNGaranzieAggiungi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.bniGaranzieModifica = New System.Windows.Forms.ToolStripButton()
        Me.bniGaranzieRicalcola = New System.Windows.Forms.ToolStripButton()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pMovimentiR = New System.Windows.Forms.Panel()
        Me.gvMovimentiR = New System.Windows.Forms.DataGridView()
        Me.dgvRDataRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRTipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRTipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRAnnoRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRPeriodoRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRMaggiorTributiDovuti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRSanzioneMinima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRPercentualeRiduzione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvImportoSanzione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRTassoLegale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRGiorniInteressi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRImportoInteressi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvrImputazioneTributi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSMovimentoR = New System.Windows.Forms.BindingSource(Me.components)
        Me.BNMovimentiR = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.BNRAggiungi = New System.Windows.Forms.ToolStripButton()
        Me.BNRElimina = New System.Windows.Forms.ToolStripButton()
        Me.BNRModifica = New System.Windows.Forms.ToolStripButton()
        Me.BNRRicalcola = New System.Windows.Forms.ToolStripButton()
        Me.DataSpedizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressivoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceUfficio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnoProtocollo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroProtocollo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoRichiesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_CPA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_NC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_TARIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prodotto_CADD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta_lt_idrati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta_Lt_Anidri = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ettogrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoStoccaggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroConfezioni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.ssMenu.SuspendLayout()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.pMovimentiG.SuspendLayout()
        CType(Me.gvMovimentiG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimentoG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimentiG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimentiG.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pMovimentiE.SuspendLayout()
        CType(Me.gvMovimentiE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimentoE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimentiE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimentiE.SuspendLayout()
        Me.pMovimentiD.SuspendLayout()
        CType(Me.gvMovimentiD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimentoD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimentiD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimentiD.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimenti.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pGaranzie.SuspendLayout()
        CType(Me.dgGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNGaranzie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNGaranzie.SuspendLayout()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pMovimentiR.SuspendLayout()
        CType(Me.gvMovimentiR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMovimentoR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNMovimentiR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNMovimentiR.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 475)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(952, 22)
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
        'TTinfo
        '
        Me.TTinfo.IsBalloon = True
        Me.TTinfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTinfo.ToolTipTitle = "Accise telematiche"
        '
        'tbProgressivoInterchange
        '
        Me.tbProgressivoInterchange.Location = New System.Drawing.Point(215, 153)
        Me.tbProgressivoInterchange.Margin = New System.Windows.Forms.Padding(4)
        Me.tbProgressivoInterchange.MaxLength = 2
        Me.tbProgressivoInterchange.Name = "tbProgressivoInterchange"
        Me.tbProgressivoInterchange.Size = New System.Drawing.Size(49, 22)
        Me.tbProgressivoInterchange.TabIndex = 2
        Me.TTinfo.SetToolTip(Me.tbProgressivoInterchange, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
                " inoltrati nella stessa data")
        '
        'tbSezioneDoganale
        '
        Me.tbSezioneDoganale.Location = New System.Drawing.Point(215, 250)
        Me.tbSezioneDoganale.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSezioneDoganale.MaxLength = 6
        Me.tbSezioneDoganale.Name = "tbSezioneDoganale"
        Me.tbSezioneDoganale.Size = New System.Drawing.Size(79, 22)
        Me.tbSezioneDoganale.TabIndex = 4
        Me.TTinfo.SetToolTip(Me.tbSezioneDoganale, "Indica il progressivo da attribuire al file per distinguere i diversi interchange" & _
                " inoltrati nella stessa data")
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(515, 431)
        Me.btnStampa.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(92, 36)
        Me.btnStampa.TabIndex = 29
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(415, 431)
        Me.btnSalva.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(92, 36)
        Me.btnSalva.TabIndex = 27
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(315, 431)
        Me.btnGenera.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(92, 36)
        Me.btnGenera.TabIndex = 28
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(215, 431)
        Me.btnRileggi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(92, 36)
        Me.btnRileggi.TabIndex = 26
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(112, 431)
        Me.btnApri.Margin = New System.Windows.Forms.Padding(4)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(92, 36)
        Me.btnApri.TabIndex = 25
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(12, 431)
        Me.btnNuovo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(92, 36)
        Me.btnNuovo.TabIndex = 24
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(748, 431)
        Me.btnIndietro.Margin = New System.Windows.Forms.Padding(4)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(92, 36)
        Me.btnIndietro.TabIndex = 23
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(848, 431)
        Me.btnAvanti.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(92, 36)
        Me.btnAvanti.TabIndex = 22
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Controls.Add(Me.pMovimentiG)
        Me.Panel2.Controls.Add(Me.pMovimentiE)
        Me.Panel2.Controls.Add(Me.pMovimentiD)
        Me.Panel2.Controls.Add(Me.pMovimenti)
        Me.Panel2.Controls.Add(Me.pGaranzie)
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Controls.Add(Me.pMovimentiR)
        Me.Panel2.Location = New System.Drawing.Point(8, 9)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(936, 402)
        Me.Panel2.TabIndex = 30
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
        Me.Label23.Location = New System.Drawing.Point(32, 256)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(167, 17)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Codice sezione doganale"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 159)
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
        Me.tbCartellaDestinazione.Margin = New System.Windows.Forms.Padding(4)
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
        Me.Label8.Location = New System.Drawing.Point(32, 304)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Numero record"
        '
        'tbNumeroRecord
        '
        Me.tbNumeroRecord.Location = New System.Drawing.Point(215, 300)
        Me.tbNumeroRecord.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNumeroRecord.Name = "tbNumeroRecord"
        Me.tbNumeroRecord.ReadOnly = True
        Me.tbNumeroRecord.Size = New System.Drawing.Size(61, 22)
        Me.tbNumeroRecord.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 206)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Nome del flusso"
        '
        'tbNomeFlusso
        '
        Me.tbNomeFlusso.Location = New System.Drawing.Point(215, 202)
        Me.tbNomeFlusso.Margin = New System.Windows.Forms.Padding(4)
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
        Me.tbCodiceUA.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCodiceUA.MaxLength = 4
        Me.tbCodiceUA.Name = "tbCodiceUA"
        Me.tbCodiceUA.Size = New System.Drawing.Size(79, 22)
        Me.tbCodiceUA.TabIndex = 0
        '
        'pMovimentiG
        '
        Me.pMovimentiG.Controls.Add(Me.gvMovimentiG)
        Me.pMovimentiG.Controls.Add(Me.BNMovimentiG)
        Me.pMovimentiG.Controls.Add(Me.GroupBox3)
        Me.pMovimentiG.Location = New System.Drawing.Point(0, 0)
        Me.pMovimentiG.Margin = New System.Windows.Forms.Padding(4)
        Me.pMovimentiG.Name = "pMovimentiG"
        Me.pMovimentiG.Size = New System.Drawing.Size(863, 416)
        Me.pMovimentiG.TabIndex = 14
        '
        'gvMovimentiG
        '
        Me.gvMovimentiG.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvMovimentiG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gvMovimentiG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvMovimentiG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvGDataRiferimento, Me.dgvGProgressivoRecord, Me.dgvGTipoRecord, Me.dgvGTipoRichiesta, Me.dgvGTipoContrassegni, Me.dgvGTaglioContrassegni, Me.dgvGSerieContrassegni, Me.dgvGLottoDa, Me.dgvGLottoA, Me.dgvGCausaleMovimentazione, Me.dgvGNumeroContrassegni, Me.dgvGNote})
        Me.BSMovimentoG.DataSource = GetType(Accise.tmpMovimentoG)
        Me.gvMovimentiG.DataSource = Me.BSMovimentoG
        Me.gvMovimentiG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvMovimentiG.Location = New System.Drawing.Point(0, 95)
        Me.gvMovimentiG.Margin = New System.Windows.Forms.Padding(4)
        Me.gvMovimentiG.Name = "gvMovimentiG"
        Me.gvMovimentiG.RowTemplate.Height = 24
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
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvGLottoDa.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvGLottoDa.HeaderText = "Da lotto"
        Me.dgvGLottoDa.Name = "dgvGLottoDa"
        '
        'dgvGLottoA
        '
        Me.dgvGLottoA.DataPropertyName = "LottoA"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvGLottoA.DefaultCellStyle = DataGridViewCellStyle23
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
        Me.BNMovimentiG.DeleteItem = Nothing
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
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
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
        Me.tbNumeroProtocolloG.Margin = New System.Windows.Forms.Padding(4)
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
        Me.tbAnnoProtocolloG.Margin = New System.Windows.Forms.Padding(4)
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
        Me.cbUfficioG.Margin = New System.Windows.Forms.Padding(4)
        Me.cbUfficioG.Name = "cbUfficioG"
        Me.cbUfficioG.Size = New System.Drawing.Size(195, 24)
        Me.cbUfficioG.TabIndex = 20
        '
        'cbTipoRegistroG
        '
        Me.cbTipoRegistroG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRegistroG.FormattingEnabled = True
        Me.cbTipoRegistroG.Location = New System.Drawing.Point(53, 27)
        Me.cbTipoRegistroG.Margin = New System.Windows.Forms.Padding(4)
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
        'pMovimentiE
        '
        Me.pMovimentiE.Controls.Add(Me.gvMovimentiE)
        Me.pMovimentiE.Controls.Add(Me.BNMovimentiE)
        Me.pMovimentiE.Location = New System.Drawing.Point(103, 92)
        Me.pMovimentiE.Margin = New System.Windows.Forms.Padding(4)
        Me.pMovimentiE.Name = "pMovimentiE"
        Me.pMovimentiE.Size = New System.Drawing.Size(775, 256)
        Me.pMovimentiE.TabIndex = 13
        '
        'gvMovimentiE
        '
        Me.gvMovimentiE.AutoGenerateColumns = False
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvMovimentiE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.gvMovimentiE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvMovimentiE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvETipoRecord, Me.dgvETipoRichiesta, Me.dgvEAnnoRiferimento, Me.dgvEPeriodoRiferimento, Me.dgvEAccisaDebito, Me.dgvECreditiRiaccrediti, Me.dgvEStorniMerceResa, Me.dgvETotaleAccisa, Me.dgvEImputazioneTributi, Me.DataGridViewTextBoxColumn20})
        Me.BSMovimentoE.DataSource = GetType(Accise.tmpMovimentoE)
        Me.gvMovimentiE.DataSource = Me.BSMovimentoE
        Me.gvMovimentiE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvMovimentiE.Location = New System.Drawing.Point(0, 27)
        Me.gvMovimentiE.Margin = New System.Windows.Forms.Padding(4)
        Me.gvMovimentiE.Name = "gvMovimentiE"
        Me.gvMovimentiE.RowTemplate.Height = 24
        Me.gvMovimentiE.Size = New System.Drawing.Size(775, 229)
        Me.gvMovimentiE.TabIndex = 2
        '
        'dgvETipoRecord
        '
        Me.dgvETipoRecord.DataPropertyName = "TipoRecord"
        Me.dgvETipoRecord.HeaderText = "Tipo Rec."
        Me.dgvETipoRecord.Name = "dgvETipoRecord"
        '
        'dgvETipoRichiesta
        '
        Me.dgvETipoRichiesta.DataPropertyName = "TipoRichiesta"
        Me.dgvETipoRichiesta.HeaderText = "Rich."
        Me.dgvETipoRichiesta.Name = "dgvETipoRichiesta"
        '
        'dgvEAnnoRiferimento
        '
        Me.dgvEAnnoRiferimento.DataPropertyName = "AnnoRiferimento"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.NullValue = Nothing
        Me.dgvEAnnoRiferimento.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvEAnnoRiferimento.HeaderText = "Anno"
        Me.dgvEAnnoRiferimento.Name = "dgvEAnnoRiferimento"
        '
        'dgvEPeriodoRiferimento
        '
        Me.dgvEPeriodoRiferimento.DataPropertyName = "PeriodoRiferimento"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        Me.dgvEPeriodoRiferimento.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgvEPeriodoRiferimento.HeaderText = "Periodo"
        Me.dgvEPeriodoRiferimento.Name = "dgvEPeriodoRiferimento"
        '
        'dgvEAccisaDebito
        '
        Me.dgvEAccisaDebito.DataPropertyName = "AccisaDebito"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        Me.dgvEAccisaDebito.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgvEAccisaDebito.HeaderText = "Accisa"
        Me.dgvEAccisaDebito.Name = "dgvEAccisaDebito"
        '
        'dgvECreditiRiaccrediti
        '
        Me.dgvECreditiRiaccrediti.DataPropertyName = "CreditiRiaccrediti"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N2"
        Me.dgvECreditiRiaccrediti.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgvECreditiRiaccrediti.HeaderText = "Cred.Riacc."
        Me.dgvECreditiRiaccrediti.Name = "dgvECreditiRiaccrediti"
        '
        'dgvEStorniMerceResa
        '
        Me.dgvEStorniMerceResa.DataPropertyName = "StorniMerceResa"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N2"
        Me.dgvEStorniMerceResa.DefaultCellStyle = DataGridViewCellStyle31
        Me.dgvEStorniMerceResa.HeaderText = "Storni"
        Me.dgvEStorniMerceResa.Name = "dgvEStorniMerceResa"
        '
        'dgvETotaleAccisa
        '
        Me.dgvETotaleAccisa.DataPropertyName = "TotaleAccisa"
        DataGridViewCellStyle2.Format = "N2"
        Me.dgvETotaleAccisa.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvETotaleAccisa.HeaderText = "Saldo"
        Me.dgvETotaleAccisa.Name = "dgvETotaleAccisa"
        '
        'dgvEImputazioneTributi
        '
        Me.dgvEImputazioneTributi.DataPropertyName = "ImputazioneTributi"
        Me.dgvEImputazioneTributi.HeaderText = "Tributo"
        Me.dgvEImputazioneTributi.Name = "dgvEImputazioneTributi"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Note"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'BNMovimentiE
        '
        Me.BNMovimentiE.AddNewItem = Nothing
        Me.BNMovimentiE.BindingSource = Me.BSMovimentoE
        Me.BNMovimentiE.CountItem = Me.ToolStripLabel3
        Me.BNMovimentiE.DeleteItem = Nothing
        Me.BNMovimentiE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton15, Me.ToolStripButton16, Me.ToolStripSeparator7, Me.ToolStripTextBox3, Me.ToolStripLabel3, Me.ToolStripSeparator8, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripSeparator9, Me.BNEAggiungi, Me.BNEElimina, Me.BNEModifica, Me.BNERicalcola})
        Me.BNMovimentiE.Location = New System.Drawing.Point(0, 0)
        Me.BNMovimentiE.MoveFirstItem = Me.ToolStripButton15
        Me.BNMovimentiE.MoveLastItem = Me.ToolStripButton18
        Me.BNMovimentiE.MoveNextItem = Me.ToolStripButton17
        Me.BNMovimentiE.MovePreviousItem = Me.ToolStripButton16
        Me.BNMovimentiE.Name = "BNMovimentiE"
        Me.BNMovimentiE.PositionItem = Me.ToolStripTextBox3
        Me.BNMovimentiE.Size = New System.Drawing.Size(775, 27)
        Me.BNMovimentiE.TabIndex = 1
        Me.BNMovimentiE.Text = "BindingNavigator1"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel3.Text = "of {0}"
        Me.ToolStripLabel3.ToolTipText = "Numero totale elementi"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton15.Text = "Move first"
        Me.ToolStripButton15.ToolTipText = "Primo"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton16.Text = "Move previous"
        Me.ToolStripButton16.ToolTipText = "Precedente"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.AccessibleName = "Position"
        Me.ToolStripTextBox3.AutoSize = False
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripTextBox3.Text = "0"
        Me.ToolStripTextBox3.ToolTipText = "Posizione corrente"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton17.Text = "Prossimo"
        Me.ToolStripButton17.ToolTipText = "Successivo"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton18.Text = "Ultimo"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'BNEAggiungi
        '
        Me.BNEAggiungi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNEAggiungi.Image = CType(resources.GetObject("BNEAggiungi.Image"), System.Drawing.Image)
        Me.BNEAggiungi.Name = "BNEAggiungi"
        Me.BNEAggiungi.RightToLeftAutoMirrorImage = True
        Me.BNEAggiungi.Size = New System.Drawing.Size(23, 24)
        Me.BNEAggiungi.Text = "Add new"
        Me.BNEAggiungi.ToolTipText = "Aggiungi"
        '
        'BNEElimina
        '
        Me.BNEElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNEElimina.Image = CType(resources.GetObject("BNEElimina.Image"), System.Drawing.Image)
        Me.BNEElimina.Name = "BNEElimina"
        Me.BNEElimina.RightToLeftAutoMirrorImage = True
        Me.BNEElimina.Size = New System.Drawing.Size(23, 24)
        Me.BNEElimina.Text = "Delete"
        Me.BNEElimina.ToolTipText = "Cancella"
        '
        'BNEModifica
        '
        Me.BNEModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNEModifica.Image = My.Resources.Resources.imgEdit16
        Me.BNEModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNEModifica.Name = "BNEModifica"
        Me.BNEModifica.Size = New System.Drawing.Size(23, 24)
        Me.BNEModifica.Text = "ToolStripButton7"
        Me.BNEModifica.ToolTipText = "Modifica"
        '
        'BNERicalcola
        '
        Me.BNERicalcola.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNERicalcola.Image = My.Resources.Resources.imgRileggi16
        Me.BNERicalcola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNERicalcola.Name = "BNERicalcola"
        Me.BNERicalcola.Size = New System.Drawing.Size(23, 24)
        Me.BNERicalcola.Text = "ToolStripButton1"
        Me.BNERicalcola.ToolTipText = "Ricalcola importo disponibile"
        '
        'pMovimentiD
        '
        Me.pMovimentiD.Controls.Add(Me.gvMovimentiD)
        Me.pMovimentiD.Controls.Add(Me.BNMovimentiD)
        Me.pMovimentiD.Location = New System.Drawing.Point(92, 82)
        Me.pMovimentiD.Margin = New System.Windows.Forms.Padding(4)
        Me.pMovimentiD.Name = "pMovimentiD"
        Me.pMovimentiD.Size = New System.Drawing.Size(775, 256)
        Me.pMovimentiD.TabIndex = 12
        '
        'gvMovimentiD
        '
        Me.gvMovimentiD.AutoGenerateColumns = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvMovimentiD.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gvMovimentiD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvMovimentiD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvDTipoRecord, Me.dgvDTipoRichiesta, Me.dgvDAnnoRiferimento, Me.dgvDPeriodoRiferimento, Me.dgvDCodiceUfficio, Me.dgvNumeroProtocollo, Me.dgvDDataProvvedimento, Me.dgvDImportoComplessivo, Me.dgvDImportoScontato, Me.dgvDImputazioneTributi, Me.DataGridViewTextBoxColumn10})
        Me.BSMovimentoD.DataSource = GetType(Accise.tmpMovimentoD)
        Me.gvMovimentiD.DataSource = Me.BSMovimentoD
        Me.gvMovimentiD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvMovimentiD.Location = New System.Drawing.Point(0, 27)
        Me.gvMovimentiD.Margin = New System.Windows.Forms.Padding(4)
        Me.gvMovimentiD.Name = "gvMovimentiD"
        Me.gvMovimentiD.RowTemplate.Height = 24
        Me.gvMovimentiD.Size = New System.Drawing.Size(775, 229)
        Me.gvMovimentiD.TabIndex = 2
        '
        'dgvDTipoRecord
        '
        Me.dgvDTipoRecord.DataPropertyName = "TipoRecord"
        Me.dgvDTipoRecord.HeaderText = "Tipo Rec."
        Me.dgvDTipoRecord.Name = "dgvDTipoRecord"
        '
        'dgvDTipoRichiesta
        '
        Me.dgvDTipoRichiesta.DataPropertyName = "TipoRichiesta"
        Me.dgvDTipoRichiesta.HeaderText = "Rich."
        Me.dgvDTipoRichiesta.Name = "dgvDTipoRichiesta"
        '
        'dgvDAnnoRiferimento
        '
        Me.dgvDAnnoRiferimento.DataPropertyName = "AnnoRiferimento"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = Nothing
        Me.dgvDAnnoRiferimento.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDAnnoRiferimento.HeaderText = "Anno"
        Me.dgvDAnnoRiferimento.Name = "dgvDAnnoRiferimento"
        '
        'dgvDPeriodoRiferimento
        '
        Me.dgvDPeriodoRiferimento.DataPropertyName = "PeriodoRiferimento"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        Me.dgvDPeriodoRiferimento.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvDPeriodoRiferimento.HeaderText = "Periodo"
        Me.dgvDPeriodoRiferimento.Name = "dgvDPeriodoRiferimento"
        '
        'dgvDCodiceUfficio
        '
        Me.dgvDCodiceUfficio.DataPropertyName = "CodiceUfficio"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvDCodiceUfficio.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvDCodiceUfficio.HeaderText = "Ufficio"
        Me.dgvDCodiceUfficio.Name = "dgvDCodiceUfficio"
        '
        'dgvNumeroProtocollo
        '
        Me.dgvNumeroProtocollo.DataPropertyName = "NumeroProtocollo"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        Me.dgvNumeroProtocollo.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvNumeroProtocollo.HeaderText = "Protocollo"
        Me.dgvNumeroProtocollo.Name = "dgvNumeroProtocollo"
        '
        'dgvDDataProvvedimento
        '
        Me.dgvDDataProvvedimento.DataPropertyName = "DataProvvedimento"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.dgvDDataProvvedimento.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvDDataProvvedimento.HeaderText = "Data"
        Me.dgvDDataProvvedimento.Name = "dgvDDataProvvedimento"
        '
        'dgvDImportoComplessivo
        '
        Me.dgvDImportoComplessivo.DataPropertyName = "ImportoComplessivo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.dgvDImportoComplessivo.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvDImportoComplessivo.HeaderText = "Importo"
        Me.dgvDImportoComplessivo.Name = "dgvDImportoComplessivo"
        '
        'dgvDImportoScontato
        '
        Me.dgvDImportoScontato.DataPropertyName = "ImportoScontato"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        Me.dgvDImportoScontato.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvDImportoScontato.HeaderText = "Scontato"
        Me.dgvDImportoScontato.Name = "dgvDImportoScontato"
        '
        'dgvDImputazioneTributi
        '
        Me.dgvDImputazioneTributi.DataPropertyName = "ImputazioneTributi"
        Me.dgvDImputazioneTributi.HeaderText = "Tributo"
        Me.dgvDImputazioneTributi.Name = "dgvDImputazioneTributi"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Note"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'BNMovimentiD
        '
        Me.BNMovimentiD.AddNewItem = Nothing
        Me.BNMovimentiD.BindingSource = Me.BSMovimentoD
        Me.BNMovimentiD.CountItem = Me.ToolStripLabel2
        Me.BNMovimentiD.DeleteItem = Nothing
        Me.BNMovimentiD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator4, Me.ToolStripTextBox2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripSeparator6, Me.BNDAggiungi, Me.BNDElimina, Me.BNDModifica, Me.BNDRicalcola})
        Me.BNMovimentiD.Location = New System.Drawing.Point(0, 0)
        Me.BNMovimentiD.MoveFirstItem = Me.ToolStripButton7
        Me.BNMovimentiD.MoveLastItem = Me.ToolStripButton10
        Me.BNMovimentiD.MoveNextItem = Me.ToolStripButton9
        Me.BNMovimentiD.MovePreviousItem = Me.ToolStripButton8
        Me.BNMovimentiD.Name = "BNMovimentiD"
        Me.BNMovimentiD.PositionItem = Me.ToolStripTextBox2
        Me.BNMovimentiD.Size = New System.Drawing.Size(775, 27)
        Me.BNMovimentiD.TabIndex = 1
        Me.BNMovimentiD.Text = "BindingNavigator1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel2.Text = "of {0}"
        Me.ToolStripLabel2.ToolTipText = "Numero totale elementi"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton7.Text = "Move first"
        Me.ToolStripButton7.ToolTipText = "Primo"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton8.Text = "Move previous"
        Me.ToolStripButton8.ToolTipText = "Precedente"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.AccessibleName = "Position"
        Me.ToolStripTextBox2.AutoSize = False
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripTextBox2.Text = "0"
        Me.ToolStripTextBox2.ToolTipText = "Posizione corrente"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton9.Text = "Prossimo"
        Me.ToolStripButton9.ToolTipText = "Successivo"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton10.Text = "Ultimo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'BNDAggiungi
        '
        Me.BNDAggiungi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNDAggiungi.Image = CType(resources.GetObject("BNDAggiungi.Image"), System.Drawing.Image)
        Me.BNDAggiungi.Name = "BNDAggiungi"
        Me.BNDAggiungi.RightToLeftAutoMirrorImage = True
        Me.BNDAggiungi.Size = New System.Drawing.Size(23, 24)
        Me.BNDAggiungi.Text = "Add new"
        Me.BNDAggiungi.ToolTipText = "Aggiungi"
        '
        'BNDElimina
        '
        Me.BNDElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNDElimina.Image = CType(resources.GetObject("BNDElimina.Image"), System.Drawing.Image)
        Me.BNDElimina.Name = "BNDElimina"
        Me.BNDElimina.RightToLeftAutoMirrorImage = True
        Me.BNDElimina.Size = New System.Drawing.Size(23, 24)
        Me.BNDElimina.Text = "Delete"
        Me.BNDElimina.ToolTipText = "Cancella"
        '
        'BNDModifica
        '
        Me.BNDModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNDModifica.Image = My.Resources.Resources.imgEdit16
        Me.BNDModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNDModifica.Name = "BNDModifica"
        Me.BNDModifica.Size = New System.Drawing.Size(23, 24)
        Me.BNDModifica.Text = "ToolStripButton7"
        Me.BNDModifica.ToolTipText = "Modifica"
        '
        'BNDRicalcola
        '
        Me.BNDRicalcola.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNDRicalcola.Image = My.Resources.Resources.imgRileggi16
        Me.BNDRicalcola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNDRicalcola.Name = "BNDRicalcola"
        Me.BNDRicalcola.Size = New System.Drawing.Size(23, 24)
        Me.BNDRicalcola.Text = "ToolStripButton1"
        Me.BNDRicalcola.ToolTipText = "Ricalcola importo disponibile"
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.dgMovimenti)
        Me.pMovimenti.Controls.Add(Me.BNMovimenti)
        Me.pMovimenti.Controls.Add(Me.GroupBox2)
        Me.pMovimenti.Location = New System.Drawing.Point(40, 71)
        Me.pMovimenti.Margin = New System.Windows.Forms.Padding(4)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(863, 416)
        Me.pMovimenti.TabIndex = 10
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AutoGenerateColumns = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataSpedizione, Me.ProgressivoRecord, Me.TipoRegistro, Me.CodiceUfficio, Me.AnnoProtocollo, Me.NumeroProtocollo, Me.TipoRecord, Me.TipoRichiesta, Me.Prodotto_CPA, Me.Prodotto_NC, Me.Prodotto_TARIC, Me.Prodotto_CADD, Me.Qta_lt_idrati, Me.Qta_Lt_Anidri, Me.Ettogrado, Me.TipoStoccaggio, Me.VolumeConfezioni, Me.NumeroConfezioni, Me.TipoDocumento, Me.NumeroDocumento, Me.NumeroDAS, Me.NumeroDDT, Me.DataDocumento, Me.Cliente, Me.SiglaCEE, Me.AccisaIntestatario, Me.TipoMovimentazione, Me.CausaleMovimentazione, Me.PosizioneFiscale, Me.AccisaErariale, Me.NumProgressivoDAA, Me.NumLocaleDAA, Me.ProgressivoDettagliDAA})
        Me.BSMovimenti.DataSource = GetType(Accise.tmpMovimenti)
        Me.dgMovimenti.DataSource = Me.BSMovimenti
        Me.dgMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimenti.Location = New System.Drawing.Point(0, 95)
        Me.dgMovimenti.Margin = New System.Windows.Forms.Padding(4)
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
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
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
        Me.tbNumProtocollo.Margin = New System.Windows.Forms.Padding(4)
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
        Me.tbAnnoProtocollo.Margin = New System.Windows.Forms.Padding(4)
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
        Me.cbUfficioRegistro.Margin = New System.Windows.Forms.Padding(4)
        Me.cbUfficioRegistro.Name = "cbUfficioRegistro"
        Me.cbUfficioRegistro.Size = New System.Drawing.Size(195, 24)
        Me.cbUfficioRegistro.TabIndex = 20
        '
        'cbTipoRegistro
        '
        Me.cbTipoRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRegistro.FormattingEnabled = True
        Me.cbTipoRegistro.Location = New System.Drawing.Point(53, 27)
        Me.cbTipoRegistro.Margin = New System.Windows.Forms.Padding(4)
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
        'pGaranzie
        '
        Me.pGaranzie.Controls.Add(Me.dgGaranzie)
        Me.pGaranzie.Controls.Add(Me.BNGaranzie)
        Me.pGaranzie.Location = New System.Drawing.Point(81, 73)
        Me.pGaranzie.Margin = New System.Windows.Forms.Padding(4)
        Me.pGaranzie.Name = "pGaranzie"
        Me.pGaranzie.Size = New System.Drawing.Size(775, 256)
        Me.pGaranzie.TabIndex = 11
        '
        'dgGaranzie
        '
        Me.dgGaranzie.AutoGenerateColumns = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGaranzie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgGaranzie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGaranzie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataRiferimento, Me.dgvFTipoRecord, Me.dgvFTipoRichiesta, Me.ImportoImpegnato, Me.ImportoSvincolato, Me.ImportoProvvedimentiAccettati, Me.ImportoProvvedimentiScaduti, Me.ImportoDisponibile, Me.CoGarante, Me.dgvFNote})
        Me.BSGaranzie.DataSource = GetType(Accise.tmpGaranzie)
        Me.dgGaranzie.DataSource = Me.BSGaranzie
        Me.dgGaranzie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGaranzie.Location = New System.Drawing.Point(0, 27)
        Me.dgGaranzie.Margin = New System.Windows.Forms.Padding(4)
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
        'dgvFTipoRecord
        '
        Me.dgvFTipoRecord.DataPropertyName = "TipoRecord"
        Me.dgvFTipoRecord.HeaderText = "Tipo Rec."
        Me.dgvFTipoRecord.Name = "dgvFTipoRecord"
        '
        'dgvFTipoRichiesta
        '
        Me.dgvFTipoRichiesta.DataPropertyName = "TipoRichiesta"
        Me.dgvFTipoRichiesta.HeaderText = "Rich."
        Me.dgvFTipoRichiesta.Name = "dgvFTipoRichiesta"
        '
        'ImportoImpegnato
        '
        Me.ImportoImpegnato.DataPropertyName = "ImportoImpegnato"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.ImportoImpegnato.DefaultCellStyle = DataGridViewCellStyle14
        Me.ImportoImpegnato.HeaderText = "Impegnato"
        Me.ImportoImpegnato.Name = "ImportoImpegnato"
        '
        'ImportoSvincolato
        '
        Me.ImportoSvincolato.DataPropertyName = "ImportoSvincolato"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        Me.ImportoSvincolato.DefaultCellStyle = DataGridViewCellStyle15
        Me.ImportoSvincolato.HeaderText = "Svincolato"
        Me.ImportoSvincolato.Name = "ImportoSvincolato"
        '
        'ImportoProvvedimentiAccettati
        '
        Me.ImportoProvvedimentiAccettati.DataPropertyName = "ImportoProvvedimentiAccettati"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        Me.ImportoProvvedimentiAccettati.DefaultCellStyle = DataGridViewCellStyle16
        Me.ImportoProvvedimentiAccettati.HeaderText = "Accettati"
        Me.ImportoProvvedimentiAccettati.Name = "ImportoProvvedimentiAccettati"
        '
        'ImportoProvvedimentiScaduti
        '
        Me.ImportoProvvedimentiScaduti.DataPropertyName = "ImportoProvvedimentiScaduti"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        Me.ImportoProvvedimentiScaduti.DefaultCellStyle = DataGridViewCellStyle17
        Me.ImportoProvvedimentiScaduti.HeaderText = "Scaduti"
        Me.ImportoProvvedimentiScaduti.Name = "ImportoProvvedimentiScaduti"
        '
        'ImportoDisponibile
        '
        Me.ImportoDisponibile.DataPropertyName = "ImportoDisponibile"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        Me.ImportoDisponibile.DefaultCellStyle = DataGridViewCellStyle18
        Me.ImportoDisponibile.HeaderText = "Disponibile"
        Me.ImportoDisponibile.Name = "ImportoDisponibile"
        '
        'CoGarante
        '
        Me.CoGarante.DataPropertyName = "CoGarante"
        Me.CoGarante.HeaderText = "CoGarante"
        Me.CoGarante.Name = "CoGarante"
        '
        'dgvFNote
        '
        Me.dgvFNote.DataPropertyName = "Note"
        Me.dgvFNote.HeaderText = "Note"
        Me.dgvFNote.Name = "dgvFNote"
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
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.tbCauzioneDisponibile)
        Me.GroupBox1.Controls.Add(Me.dtpDataFine)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpDataInizio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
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
        Me.dtpDataFine.TabIndex = 5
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
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(159, 71)
        Me.dtpDataInizio.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataInizio.TabIndex = 3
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
        'pMovimentiR
        '
        Me.pMovimentiR.Controls.Add(Me.gvMovimentiR)
        Me.pMovimentiR.Controls.Add(Me.BNMovimentiR)
        Me.pMovimentiR.Location = New System.Drawing.Point(113, 102)
        Me.pMovimentiR.Margin = New System.Windows.Forms.Padding(4)
        Me.pMovimentiR.Name = "pMovimentiR"
        Me.pMovimentiR.Size = New System.Drawing.Size(775, 256)
        Me.pMovimentiR.TabIndex = 15
        '
        'gvMovimentiR
        '
        Me.gvMovimentiR.AutoGenerateColumns = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvMovimentiR.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.gvMovimentiR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvMovimentiR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvRDataRiferimento, Me.dgvRTipoRecord, Me.dgvRTipoRichiesta, Me.dgvRAnnoRiferimento, Me.dgvRPeriodoRiferimento, Me.dgvRMaggiorTributiDovuti, Me.dgvRSanzioneMinima, Me.dgvRPercentualeRiduzione, Me.dgvImportoSanzione, Me.dgvRTassoLegale, Me.dgvRGiorniInteressi, Me.dgvRImportoInteressi, Me.dgvrImputazioneTributi, Me.dgvRNote})
        Me.BSMovimentoR.DataSource = GetType(Accise.tmpMovimentoR)
        Me.gvMovimentiR.DataSource = Me.BSMovimentoR
        Me.gvMovimentiR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvMovimentiR.Location = New System.Drawing.Point(0, 27)
        Me.gvMovimentiR.Margin = New System.Windows.Forms.Padding(4)
        Me.gvMovimentiR.Name = "gvMovimentiR"
        Me.gvMovimentiR.RowTemplate.Height = 24
        Me.gvMovimentiR.Size = New System.Drawing.Size(775, 229)
        Me.gvMovimentiR.TabIndex = 2
        '
        'dgvRDataRiferimento
        '
        Me.dgvRDataRiferimento.DataPropertyName = "DataRiferimento"
        Me.dgvRDataRiferimento.HeaderText = "Data Rif."
        Me.dgvRDataRiferimento.Name = "dgvRDataRiferimento"
        '
        'dgvRTipoRecord
        '
        Me.dgvRTipoRecord.DataPropertyName = "TipoRecord"
        Me.dgvRTipoRecord.HeaderText = "Tipo Rec."
        Me.dgvRTipoRecord.Name = "dgvRTipoRecord"
        '
        'dgvRTipoRichiesta
        '
        Me.dgvRTipoRichiesta.DataPropertyName = "TipoRichiesta"
        Me.dgvRTipoRichiesta.HeaderText = "Rich."
        Me.dgvRTipoRichiesta.Name = "dgvRTipoRichiesta"
        '
        'dgvRAnnoRiferimento
        '
        Me.dgvRAnnoRiferimento.DataPropertyName = "AnnoRiferimento"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.NullValue = Nothing
        Me.dgvRAnnoRiferimento.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvRAnnoRiferimento.HeaderText = "Anno"
        Me.dgvRAnnoRiferimento.Name = "dgvRAnnoRiferimento"
        '
        'dgvRPeriodoRiferimento
        '
        Me.dgvRPeriodoRiferimento.DataPropertyName = "PeriodoRiferimento"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        Me.dgvRPeriodoRiferimento.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgvRPeriodoRiferimento.HeaderText = "Periodo"
        Me.dgvRPeriodoRiferimento.Name = "dgvRPeriodoRiferimento"
        '
        'dgvRMaggiorTributiDovuti
        '
        Me.dgvRMaggiorTributiDovuti.DataPropertyName = "MaggioriTributiDovuti"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        Me.dgvRMaggiorTributiDovuti.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvRMaggiorTributiDovuti.HeaderText = "Tributi"
        Me.dgvRMaggiorTributiDovuti.Name = "dgvRMaggiorTributiDovuti"
        '
        'dgvRSanzioneMinima
        '
        Me.dgvRSanzioneMinima.DataPropertyName = "SanzioneMinima"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        Me.dgvRSanzioneMinima.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvRSanzioneMinima.HeaderText = "Sanzione"
        Me.dgvRSanzioneMinima.Name = "dgvRSanzioneMinima"
        '
        'dgvRPercentualeRiduzione
        '
        Me.dgvRPercentualeRiduzione.DataPropertyName = "PercentualeRiduzione"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        Me.dgvRPercentualeRiduzione.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgvRPercentualeRiduzione.HeaderText = "Perc.Rid."
        Me.dgvRPercentualeRiduzione.Name = "dgvRPercentualeRiduzione"
        '
        'dgvImportoSanzione
        '
        Me.dgvImportoSanzione.DataPropertyName = "ImportoSanzione"
        Me.dgvImportoSanzione.HeaderText = "Importo"
        Me.dgvImportoSanzione.Name = "dgvImportoSanzione"
        '
        'dgvRTassoLegale
        '
        Me.dgvRTassoLegale.DataPropertyName = "TassoLegale"
        Me.dgvRTassoLegale.HeaderText = "Tasso"
        Me.dgvRTassoLegale.Name = "dgvRTassoLegale"
        '
        'dgvRGiorniInteressi
        '
        Me.dgvRGiorniInteressi.DataPropertyName = "GiorniInteressi"
        Me.dgvRGiorniInteressi.HeaderText = "Giorni"
        Me.dgvRGiorniInteressi.Name = "dgvRGiorniInteressi"
        '
        'dgvRImportoInteressi
        '
        Me.dgvRImportoInteressi.DataPropertyName = "InteressiDovuti"
        Me.dgvRImportoInteressi.HeaderText = "Interessi"
        Me.dgvRImportoInteressi.Name = "dgvRImportoInteressi"
        '
        'dgvrImputazioneTributi
        '
        Me.dgvrImputazioneTributi.DataPropertyName = "ImputazioneTributi"
        Me.dgvrImputazioneTributi.HeaderText = "Imp.Tributi"
        Me.dgvrImputazioneTributi.Name = "dgvrImputazioneTributi"
        '
        'dgvRNote
        '
        Me.dgvRNote.DataPropertyName = "Note"
        Me.dgvRNote.HeaderText = "Note"
        Me.dgvRNote.Name = "dgvRNote"
        '
        'BNMovimentiR
        '
        Me.BNMovimentiR.AddNewItem = Nothing
        Me.BNMovimentiR.BindingSource = Me.BSMovimentoR
        Me.BNMovimentiR.CountItem = Me.ToolStripLabel5
        Me.BNMovimentiR.DeleteItem = Nothing
        Me.BNMovimentiR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripSeparator13, Me.ToolStripTextBox5, Me.ToolStripLabel5, Me.ToolStripSeparator14, Me.ToolStripButton32, Me.ToolStripButton33, Me.ToolStripSeparator15, Me.BNRAggiungi, Me.BNRElimina, Me.BNRModifica, Me.BNRRicalcola})
        Me.BNMovimentiR.Location = New System.Drawing.Point(0, 0)
        Me.BNMovimentiR.MoveFirstItem = Me.ToolStripButton30
        Me.BNMovimentiR.MoveLastItem = Me.ToolStripButton33
        Me.BNMovimentiR.MoveNextItem = Me.ToolStripButton32
        Me.BNMovimentiR.MovePreviousItem = Me.ToolStripButton31
        Me.BNMovimentiR.Name = "BNMovimentiR"
        Me.BNMovimentiR.PositionItem = Me.ToolStripTextBox5
        Me.BNMovimentiR.Size = New System.Drawing.Size(775, 27)
        Me.BNMovimentiR.TabIndex = 1
        Me.BNMovimentiR.Text = "BindingNavigator1"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel5.Text = "of {0}"
        Me.ToolStripLabel5.ToolTipText = "Numero totale elementi"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.Image = CType(resources.GetObject("ToolStripButton30.Image"), System.Drawing.Image)
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton30.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton30.Text = "Move first"
        Me.ToolStripButton30.ToolTipText = "Primo"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.Image = CType(resources.GetObject("ToolStripButton31.Image"), System.Drawing.Image)
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton31.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton31.Text = "Move previous"
        Me.ToolStripButton31.ToolTipText = "Precedente"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.AccessibleName = "Position"
        Me.ToolStripTextBox5.AutoSize = False
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripTextBox5.Text = "0"
        Me.ToolStripTextBox5.ToolTipText = "Posizione corrente"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.Image = CType(resources.GetObject("ToolStripButton32.Image"), System.Drawing.Image)
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton32.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton32.Text = "Prossimo"
        Me.ToolStripButton32.ToolTipText = "Successivo"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton33.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton33.Text = "Ultimo"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 27)
        '
        'BNRAggiungi
        '
        Me.BNRAggiungi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNRAggiungi.Image = CType(resources.GetObject("BNRAggiungi.Image"), System.Drawing.Image)
        Me.BNRAggiungi.Name = "BNRAggiungi"
        Me.BNRAggiungi.RightToLeftAutoMirrorImage = True
        Me.BNRAggiungi.Size = New System.Drawing.Size(23, 24)
        Me.BNRAggiungi.Text = "Add new"
        Me.BNRAggiungi.ToolTipText = "Aggiungi"
        '
        'BNRElimina
        '
        Me.BNRElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNRElimina.Image = CType(resources.GetObject("BNRElimina.Image"), System.Drawing.Image)
        Me.BNRElimina.Name = "BNRElimina"
        Me.BNRElimina.RightToLeftAutoMirrorImage = True
        Me.BNRElimina.Size = New System.Drawing.Size(23, 24)
        Me.BNRElimina.Text = "Delete"
        Me.BNRElimina.ToolTipText = "Cancella"
        '
        'BNRModifica
        '
        Me.BNRModifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNRModifica.Image = My.Resources.Resources.imgEdit16
        Me.BNRModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNRModifica.Name = "BNRModifica"
        Me.BNRModifica.Size = New System.Drawing.Size(23, 24)
        Me.BNRModifica.Text = "ToolStripButton7"
        Me.BNRModifica.ToolTipText = "Modifica"
        '
        'BNRRicalcola
        '
        Me.BNRRicalcola.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BNRRicalcola.Image = My.Resources.Resources.imgRileggi16
        Me.BNRRicalcola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNRRicalcola.Name = "BNRRicalcola"
        Me.BNRRicalcola.Size = New System.Drawing.Size(23, 24)
        Me.BNRRicalcola.Text = "ToolStripButton1"
        Me.BNRRicalcola.ToolTipText = "Ricalcola importo disponibile"
        Me.BNRRicalcola.Visible = False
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
        'TipoRegistro
        '
        Me.TipoRegistro.DataPropertyName = "TipoRegistro"
        Me.TipoRegistro.HeaderText = "Registro"
        Me.TipoRegistro.Name = "TipoRegistro"
        '
        'CodiceUfficio
        '
        Me.CodiceUfficio.DataPropertyName = "CodiceUfficio"
        Me.CodiceUfficio.HeaderText = "Ufficio"
        Me.CodiceUfficio.Name = "CodiceUfficio"
        '
        'AnnoProtocollo
        '
        Me.AnnoProtocollo.DataPropertyName = "AnnoProtocollo"
        Me.AnnoProtocollo.HeaderText = "Anno pr."
        Me.AnnoProtocollo.Name = "AnnoProtocollo"
        '
        'NumeroProtocollo
        '
        Me.NumeroProtocollo.DataPropertyName = "NumeroProtocollo"
        Me.NumeroProtocollo.HeaderText = "Num.Pr."
        Me.NumeroProtocollo.Name = "NumeroProtocollo"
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
        'Qta_Lt_Anidri
        '
        Me.Qta_Lt_Anidri.DataPropertyName = "Qta_Lt_Anidri"
        Me.Qta_Lt_Anidri.HeaderText = "Litri Anidri"
        Me.Qta_Lt_Anidri.Name = "Qta_Lt_Anidri"
        '
        'Ettogrado
        '
        Me.Ettogrado.DataPropertyName = "Ettogrado"
        Me.Ettogrado.HeaderText = "Ettogrado"
        Me.Ettogrado.Name = "Ettogrado"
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
        'NumeroDAS
        '
        Me.NumeroDAS.DataPropertyName = "NumeroDAS"
        Me.NumeroDAS.HeaderText = "DAS"
        Me.NumeroDAS.Name = "NumeroDAS"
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
        Me.AccisaErariale.DataPropertyName = "AccisaErariale"
        Me.AccisaErariale.HeaderText = "Accisa"
        Me.AccisaErariale.Name = "AccisaErariale"
        '
        'NumProgressivoDAA
        '
        Me.NumProgressivoDAA.DataPropertyName = "NumProgressivoDAA"
        Me.NumProgressivoDAA.HeaderText = "Progr. DAA"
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
        'fDepositiAlcoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 497)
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
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(967, 531)
        Me.Name = "fDepositiAlcoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fDepositiAlcoli"
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        CType(Me.BSGaranzie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.pMovimentiG.ResumeLayout(False)
        Me.pMovimentiG.PerformLayout()
        CType(Me.gvMovimentiG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimentoG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimentiG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimentiG.ResumeLayout(False)
        Me.BNMovimentiG.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pMovimentiE.ResumeLayout(False)
        Me.pMovimentiE.PerformLayout()
        CType(Me.gvMovimentiE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimentoE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimentiE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimentiE.ResumeLayout(False)
        Me.BNMovimentiE.PerformLayout()
        Me.pMovimentiD.ResumeLayout(False)
        Me.pMovimentiD.PerformLayout()
        CType(Me.gvMovimentiD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimentoD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimentiD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimentiD.ResumeLayout(False)
        Me.BNMovimentiD.PerformLayout()
        Me.pMovimenti.ResumeLayout(False)
        Me.pMovimenti.PerformLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.pMovimentiR.ResumeLayout(False)
        Me.pMovimentiR.PerformLayout()
        CType(Me.gvMovimentiR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMovimentoR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNMovimentiR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNMovimentiR.ResumeLayout(False)
        Me.BNMovimentiR.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
