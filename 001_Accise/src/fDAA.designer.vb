Partial Class fDAA
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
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
        Me.gbDocumentoBusiness = New System.Windows.Forms.GroupBox
        Me.btnCercaDocumento = New System.Windows.Forms.Button
        Me.tbNumeroDocumento = New System.Windows.Forms.TextBox
        Me.tbSerieDocumento = New System.Windows.Forms.TextBox
        Me.tbAnnoDocumento = New System.Windows.Forms.TextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.cbTipoDocumento = New System.Windows.Forms.ComboBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.tbSpeditoreCitta = New System.Windows.Forms.TextBox
        Me.tbSpeditoreCAP = New System.Windows.Forms.TextBox
        Me.tbSpeditoreNumeroCivico = New System.Windows.Forms.TextBox
        Me.tbSpeditoreIndirizzo = New System.Windows.Forms.TextBox
        Me.tbSpeditoreDenominazione = New System.Windows.Forms.TextBox
        Me.tbSpeditoreCodiceIdentificativo = New System.Windows.Forms.TextBox
        Me.cbSpeditoreLinguaDescrizioni = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbTipoMessaggio = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.tbIdentificativoLocaleDAA = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.tbDurataTrasporto = New System.Windows.Forms.TextBox
        Me.cbUmDurataTrasporto = New System.Windows.Forms.ComboBox
        Me.cbResponsabileTrasporto = New System.Windows.Forms.ComboBox
        Me.ckFlagInvioDifferito = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbTipoDestinazione = New System.Windows.Forms.ComboBox
        Me.tpDati2 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.tbAutoritaCodiceUfficio = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.tbSpedizioneCodiceUfficio = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.tbLuogoSpedizioneCitta = New System.Windows.Forms.TextBox
        Me.tbLuogoSpedizioneCAP = New System.Windows.Forms.TextBox
        Me.tbLuogoSpedizioneNumeroCivico = New System.Windows.Forms.TextBox
        Me.tbLuogoSpedizioneIndirizzo = New System.Windows.Forms.TextBox
        Me.tbLuogoSpedizioneDenominazione = New System.Windows.Forms.TextBox
        Me.tbLuogoSpedizioneCodiceIdentificativo = New System.Windows.Forms.TextBox
        Me.cbLuogoSpedizioneLinguaDescrizioni = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.tpDati3 = New System.Windows.Forms.TabPage
        Me.btnRicopiaDestinatario = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbDestinatarioCodiceStatoMembro = New System.Windows.Forms.ComboBox
        Me.tbDestinatarioCertificatoEsenzione = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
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
        Me.tpDati4 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.tbTrasportatoreCitta = New System.Windows.Forms.TextBox
        Me.tbTrasportatoreCAP = New System.Windows.Forms.TextBox
        Me.tbTrasportatoreNumeroCivico = New System.Windows.Forms.TextBox
        Me.tbTrasportatoreIndirizzo = New System.Windows.Forms.TextBox
        Me.tbTrasportatoreDenominazione = New System.Windows.Forms.TextBox
        Me.tbTrasportatorePartitaIVA = New System.Windows.Forms.TextBox
        Me.cbTrasportatoreLinguaDescrizioni = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.tbAziendaTrasportoCitta = New System.Windows.Forms.TextBox
        Me.tbAziendaTrasportoCAP = New System.Windows.Forms.TextBox
        Me.tbAziendaTrasportoNumeroCivico = New System.Windows.Forms.TextBox
        Me.tbAziendaTrasportoIndirizzo = New System.Windows.Forms.TextBox
        Me.tbAziendaTrasportoDenominazione = New System.Windows.Forms.TextBox
        Me.tbAziendaTrasportoPartitaIVA = New System.Windows.Forms.TextBox
        Me.cbAziendaTrasportoLinguaDescrizioni = New System.Windows.Forms.ComboBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.cbTrasportoCodiceModalita = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.tpDati5 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.tbGaranziaProprietarioImportoCauzione = New System.Windows.Forms.TextBox
        Me.cbGaranziaProprietarioTipologia = New System.Windows.Forms.ComboBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.tbGaranziaProprietarioCodiceConto = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.tbGaranziaTrasportatoreImportoCauzione = New System.Windows.Forms.TextBox
        Me.cbGaranziaTrasportatoreTipologia = New System.Windows.Forms.ComboBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.tbGaranziaTrasportatoreCodiceConto = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.tbGaranziaDestinatarioImportoCauzione = New System.Windows.Forms.TextBox
        Me.cbGaranziaDestinatarioTipologia = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.tbGaranziaDestinatarioCodiceConto = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.tbGaranziaSpeditoreImportoCauzione = New System.Windows.Forms.TextBox
        Me.cbGaranziaSpeditoreTipologia = New System.Windows.Forms.ComboBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.tbGaranziaSpeditoreCodiceConto = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.cbGaranziaCodiceTipologia = New System.Windows.Forms.ComboBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.cbDAATipologiaSpeditore = New System.Windows.Forms.ComboBox
        Me.dtpDAAOraSpedizione = New System.Windows.Forms.DateTimePicker
        Me.dtpDAADataSpedizione = New System.Windows.Forms.DateTimePicker
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.dtpDAADataFattura = New System.Windows.Forms.DateTimePicker
        Me.Label69 = New System.Windows.Forms.Label
        Me.tbDAANumeroFattura = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.tpDati6 = New System.Windows.Forms.TabPage
        Me.dgvGaranti = New System.Windows.Forms.DataGridView
        Me.ProgressivoGaranti = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceAccisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PartitaIVA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Denominazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Indirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroCivico = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CAP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Citta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaDescrizioni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpDati7 = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.tbTrasportoProgressivo = New System.Windows.Forms.TextBox
        Me.tbTrasportoIdentificativoUnita = New System.Windows.Forms.TextBox
        Me.cbTrasportoUnita = New System.Windows.Forms.ComboBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.tbTrasportoIdentificazioneSigilli = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.cbTrasportoLinguaInformazioniAggiuntive = New System.Windows.Forms.ComboBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.tbTrasportoInformazioniAggiuntive = New System.Windows.Forms.TextBox
        Me.cbTrasportoLinguaInformazioniSigilli = New System.Windows.Forms.ComboBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.tbTrasportoInformazioniSigilli = New System.Windows.Forms.TextBox
        Me.btnSalvaTrasporto = New System.Windows.Forms.Button
        Me.dgvTrasporto = New System.Windows.Forms.DataGridView
        Me.ProgressivoTrasporto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitaTrasporto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdentificativoUnitaTrasporto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdentificazioneCommercialeSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InformazioniSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InformazioniAggiuntive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaInformazioniAggiuntive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvDAU = New System.Windows.Forms.DataGridView
        Me.ProgressivoDAU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DAUImportazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpDati8 = New System.Windows.Forms.TabPage
        Me.dgvCertificati = New System.Windows.Forms.DataGridView
        Me.ProgressivoCertificati = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescrizioneDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RiferimentoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpDati9 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.lbIstruzioni = New System.Windows.Forms.Label
        Me.btnSalvaDettagliDAA = New System.Windows.Forms.Button
        Me.txtProgressivoDAA = New System.Windows.Forms.TextBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.cbPaeseTerzoOrigine = New System.Windows.Forms.ComboBox
        Me.cbZonaColtivazione = New System.Windows.Forms.ComboBox
        Me.cbCategoriaVino = New System.Windows.Forms.ComboBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.cbLinguaAltreInformazioni = New System.Windows.Forms.ComboBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.tbAltreInformazioni = New System.Windows.Forms.TextBox
        Me.cbLinguaMarchioProdotti = New System.Windows.Forms.ComboBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.tbMarchioProdotti = New System.Windows.Forms.TextBox
        Me.cbLinguaDescrizioneCommerciale = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.tbDescrizioneCommerciale = New System.Windows.Forms.TextBox
        Me.tbProdotto_AAMS = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.tbDimensioniProduttore = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.cbLinguaDenominazioneOrigine = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.tbDenominazioneOrigine = New System.Windows.Forms.TextBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.cbLinguaContrassegnoFiscale = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.tbContrassegnoFiscale = New System.Windows.Forms.TextBox
        Me.ckUsoContrassegnoFiscale = New System.Windows.Forms.CheckBox
        Me.tbGradoPlato = New System.Windows.Forms.TextBox
        Me.Label200 = New System.Windows.Forms.Label
        Me.tbGradoAlcolico = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.tbDensita = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.tbPesoNetto = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.tbPesoLordo = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.tbQuantita = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.btnCercaProdotto = New System.Windows.Forms.Button
        Me.tbProdotto_CADD = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.tbProdotto_TARIC = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.tbProdotto_NC = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.tbProdotto_CPA = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.dgvDettagliDAA = New System.Windows.Forms.DataGridView
        Me.ProgressivoDAA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnImballaggi = New System.Windows.Forms.DataGridViewButtonColumn
        Me.btnTrattamentiVino = New System.Windows.Forms.DataGridViewButtonColumn
        Me.CodiceCPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceNC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantita = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PesoLordo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PesoNetto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Densita = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GradoAlcolico = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GradoPlato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContrassegnoFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaContrassegnoFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsoContrassegnoFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DenominazioneOrigine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaDenominazioneOrigine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DimensioniProduttore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceTARIC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceCADD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceAAMS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescrizioneCommerciale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaDescrizioneCommerciale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MarchioProdotti = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaMarchioProdotti = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CategoriaVino = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ZonaColtivazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaeseTerzoOrigine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AltreInformazioni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaAltreInformazioni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Imballaggi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrattamentiVino = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.tbTrasportoInformazioniAggiuntiveC067 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067 = New System.Windows.Forms.ComboBox
        Me.ssMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        Me.tcDAA.SuspendLayout()
        Me.tpDati1.SuspendLayout()
        Me.gbDocumentoBusiness.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpDati2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpDati3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tpDati4.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.tpDati5.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.tpDati6.SuspendLayout()
        CType(Me.dgvGaranti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDati7.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.dgvTrasporto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDAU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDati8.SuspendLayout()
        CType(Me.dgvCertificati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDati9.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.dgvDettagliDAA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 444)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(754, 22)
        Me.ssMenu.TabIndex = 4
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
        Me.btnStampa.Location = New System.Drawing.Point(387, 415)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(69, 29)
        Me.btnStampa.TabIndex = 29
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(312, 415)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(69, 29)
        Me.btnSalva.TabIndex = 27
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenera.Location = New System.Drawing.Point(237, 415)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(69, 29)
        Me.btnGenera.TabIndex = 28
        Me.btnGenera.Text = "Genera"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'btnRileggi
        '
        Me.btnRileggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRileggi.Location = New System.Drawing.Point(162, 415)
        Me.btnRileggi.Name = "btnRileggi"
        Me.btnRileggi.Size = New System.Drawing.Size(69, 29)
        Me.btnRileggi.TabIndex = 26
        Me.btnRileggi.Text = "Rileggi"
        Me.btnRileggi.UseVisualStyleBackColor = True
        '
        'btnApri
        '
        Me.btnApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApri.Location = New System.Drawing.Point(85, 415)
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(69, 29)
        Me.btnApri.TabIndex = 25
        Me.btnApri.Text = "Apri"
        Me.btnApri.UseVisualStyleBackColor = True
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(10, 415)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(69, 29)
        Me.btnNuovo.TabIndex = 24
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(608, 415)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(69, 29)
        Me.btnIndietro.TabIndex = 23
        Me.btnIndietro.Text = "Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(683, 415)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(69, 29)
        Me.btnAvanti.TabIndex = 22
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pMovimenti)
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Location = New System.Drawing.Point(10, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(742, 409)
        Me.Panel2.TabIndex = 30
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.tcDAA)
        Me.pMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(742, 409)
        Me.pMovimenti.TabIndex = 10
        '
        'tcDAA
        '
        Me.tcDAA.Controls.Add(Me.tpDati1)
        Me.tcDAA.Controls.Add(Me.tpDati2)
        Me.tcDAA.Controls.Add(Me.tpDati3)
        Me.tcDAA.Controls.Add(Me.tpDati4)
        Me.tcDAA.Controls.Add(Me.tpDati5)
        Me.tcDAA.Controls.Add(Me.tpDati6)
        Me.tcDAA.Controls.Add(Me.tpDati7)
        Me.tcDAA.Controls.Add(Me.tpDati8)
        Me.tcDAA.Controls.Add(Me.tpDati9)
        Me.tcDAA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDAA.Location = New System.Drawing.Point(0, 0)
        Me.tcDAA.Margin = New System.Windows.Forms.Padding(2)
        Me.tcDAA.Name = "tcDAA"
        Me.tcDAA.SelectedIndex = 0
        Me.tcDAA.Size = New System.Drawing.Size(742, 409)
        Me.tcDAA.TabIndex = 0
        '
        'tpDati1
        '
        Me.tpDati1.Controls.Add(Me.gbDocumentoBusiness)
        Me.tpDati1.Controls.Add(Me.GroupBox3)
        Me.tpDati1.Controls.Add(Me.GroupBox2)
        Me.tpDati1.Location = New System.Drawing.Point(4, 22)
        Me.tpDati1.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati1.Name = "tpDati1"
        Me.tpDati1.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati1.Size = New System.Drawing.Size(734, 383)
        Me.tpDati1.TabIndex = 0
        Me.tpDati1.Text = "Testata"
        Me.tpDati1.UseVisualStyleBackColor = True
        '
        'gbDocumentoBusiness
        '
        Me.gbDocumentoBusiness.Controls.Add(Me.btnCercaDocumento)
        Me.gbDocumentoBusiness.Controls.Add(Me.tbNumeroDocumento)
        Me.gbDocumentoBusiness.Controls.Add(Me.tbSerieDocumento)
        Me.gbDocumentoBusiness.Controls.Add(Me.tbAnnoDocumento)
        Me.gbDocumentoBusiness.Controls.Add(Me.Label115)
        Me.gbDocumentoBusiness.Controls.Add(Me.Label114)
        Me.gbDocumentoBusiness.Controls.Add(Me.Label113)
        Me.gbDocumentoBusiness.Controls.Add(Me.cbTipoDocumento)
        Me.gbDocumentoBusiness.Controls.Add(Me.Label112)
        Me.gbDocumentoBusiness.Location = New System.Drawing.Point(4, 5)
        Me.gbDocumentoBusiness.Margin = New System.Windows.Forms.Padding(2)
        Me.gbDocumentoBusiness.Name = "gbDocumentoBusiness"
        Me.gbDocumentoBusiness.Padding = New System.Windows.Forms.Padding(2)
        Me.gbDocumentoBusiness.Size = New System.Drawing.Size(687, 58)
        Me.gbDocumentoBusiness.TabIndex = 0
        Me.gbDocumentoBusiness.TabStop = False
        Me.gbDocumentoBusiness.Text = "Documento Business"
        '
        'btnCercaDocumento
        '
        Me.btnCercaDocumento.Location = New System.Drawing.Point(620, 18)
        Me.btnCercaDocumento.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCercaDocumento.Name = "btnCercaDocumento"
        Me.btnCercaDocumento.Size = New System.Drawing.Size(56, 29)
        Me.btnCercaDocumento.TabIndex = 22
        Me.btnCercaDocumento.Text = "Cerca"
        Me.btnCercaDocumento.UseVisualStyleBackColor = True
        '
        'tbNumeroDocumento
        '
        Me.tbNumeroDocumento.Location = New System.Drawing.Point(548, 24)
        Me.tbNumeroDocumento.Margin = New System.Windows.Forms.Padding(2)
        Me.tbNumeroDocumento.MaxLength = 7
        Me.tbNumeroDocumento.Name = "tbNumeroDocumento"
        Me.tbNumeroDocumento.Size = New System.Drawing.Size(55, 20)
        Me.tbNumeroDocumento.TabIndex = 21
        Me.tbNumeroDocumento.Tag = "NUM"
        '
        'tbSerieDocumento
        '
        Me.tbSerieDocumento.Location = New System.Drawing.Point(451, 24)
        Me.tbSerieDocumento.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSerieDocumento.MaxLength = 1
        Me.tbSerieDocumento.Name = "tbSerieDocumento"
        Me.tbSerieDocumento.Size = New System.Drawing.Size(33, 20)
        Me.tbSerieDocumento.TabIndex = 20
        Me.tbSerieDocumento.Tag = ""
        '
        'tbAnnoDocumento
        '
        Me.tbAnnoDocumento.Location = New System.Drawing.Point(328, 24)
        Me.tbAnnoDocumento.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAnnoDocumento.MaxLength = 4
        Me.tbAnnoDocumento.Name = "tbAnnoDocumento"
        Me.tbAnnoDocumento.Size = New System.Drawing.Size(55, 20)
        Me.tbAnnoDocumento.TabIndex = 19
        Me.tbAnnoDocumento.Tag = "NUM"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(500, 25)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(44, 13)
        Me.Label115.TabIndex = 18
        Me.Label115.Text = "Numero"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(417, 25)
        Me.Label114.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(31, 13)
        Me.Label114.TabIndex = 17
        Me.Label114.Text = "Serie"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(293, 25)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(32, 13)
        Me.Label113.TabIndex = 16
        Me.Label113.Text = "Anno"
        '
        'cbTipoDocumento
        '
        Me.cbTipoDocumento.FormattingEnabled = True
        Me.cbTipoDocumento.Items.AddRange(New Object() {"D.D.T. Emesso", "Fattura immediata emessa"})
        Me.cbTipoDocumento.Location = New System.Drawing.Point(102, 24)
        Me.cbTipoDocumento.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTipoDocumento.Name = "cbTipoDocumento"
        Me.cbTipoDocumento.Size = New System.Drawing.Size(169, 21)
        Me.cbTipoDocumento.TabIndex = 15
        Me.cbTipoDocumento.Tag = ""
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(10, 25)
        Me.Label112.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(84, 13)
        Me.Label112.TabIndex = 14
        Me.Label112.Text = "Tipo documento"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tbSpeditoreCitta)
        Me.GroupBox3.Controls.Add(Me.tbSpeditoreCAP)
        Me.GroupBox3.Controls.Add(Me.tbSpeditoreNumeroCivico)
        Me.GroupBox3.Controls.Add(Me.tbSpeditoreIndirizzo)
        Me.GroupBox3.Controls.Add(Me.tbSpeditoreDenominazione)
        Me.GroupBox3.Controls.Add(Me.tbSpeditoreCodiceIdentificativo)
        Me.GroupBox3.Controls.Add(Me.cbSpeditoreLinguaDescrizioni)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 215)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(687, 149)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Speditore"
        '
        'tbSpeditoreCitta
        '
        Me.tbSpeditoreCitta.Location = New System.Drawing.Point(276, 93)
        Me.tbSpeditoreCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpeditoreCitta.MaxLength = 50
        Me.tbSpeditoreCitta.Name = "tbSpeditoreCitta"
        Me.tbSpeditoreCitta.Size = New System.Drawing.Size(344, 20)
        Me.tbSpeditoreCitta.TabIndex = 15
        Me.tbSpeditoreCitta.Tag = ""
        '
        'tbSpeditoreCAP
        '
        Me.tbSpeditoreCAP.Location = New System.Drawing.Point(154, 93)
        Me.tbSpeditoreCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpeditoreCAP.MaxLength = 10
        Me.tbSpeditoreCAP.Name = "tbSpeditoreCAP"
        Me.tbSpeditoreCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbSpeditoreCAP.TabIndex = 14
        Me.tbSpeditoreCAP.Tag = ""
        '
        'tbSpeditoreNumeroCivico
        '
        Me.tbSpeditoreNumeroCivico.Location = New System.Drawing.Point(556, 71)
        Me.tbSpeditoreNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpeditoreNumeroCivico.MaxLength = 11
        Me.tbSpeditoreNumeroCivico.Name = "tbSpeditoreNumeroCivico"
        Me.tbSpeditoreNumeroCivico.Size = New System.Drawing.Size(63, 20)
        Me.tbSpeditoreNumeroCivico.TabIndex = 13
        Me.tbSpeditoreNumeroCivico.Tag = ""
        '
        'tbSpeditoreIndirizzo
        '
        Me.tbSpeditoreIndirizzo.Location = New System.Drawing.Point(154, 71)
        Me.tbSpeditoreIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpeditoreIndirizzo.MaxLength = 65
        Me.tbSpeditoreIndirizzo.Name = "tbSpeditoreIndirizzo"
        Me.tbSpeditoreIndirizzo.Size = New System.Drawing.Size(304, 20)
        Me.tbSpeditoreIndirizzo.TabIndex = 12
        Me.tbSpeditoreIndirizzo.Tag = ""
        '
        'tbSpeditoreDenominazione
        '
        Me.tbSpeditoreDenominazione.Location = New System.Drawing.Point(154, 48)
        Me.tbSpeditoreDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpeditoreDenominazione.MaxLength = 182
        Me.tbSpeditoreDenominazione.Name = "tbSpeditoreDenominazione"
        Me.tbSpeditoreDenominazione.Size = New System.Drawing.Size(466, 20)
        Me.tbSpeditoreDenominazione.TabIndex = 11
        Me.tbSpeditoreDenominazione.Tag = ""
        '
        'tbSpeditoreCodiceIdentificativo
        '
        Me.tbSpeditoreCodiceIdentificativo.Location = New System.Drawing.Point(154, 24)
        Me.tbSpeditoreCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpeditoreCodiceIdentificativo.MaxLength = 18
        Me.tbSpeditoreCodiceIdentificativo.Name = "tbSpeditoreCodiceIdentificativo"
        Me.tbSpeditoreCodiceIdentificativo.Size = New System.Drawing.Size(175, 20)
        Me.tbSpeditoreCodiceIdentificativo.TabIndex = 10
        Me.tbSpeditoreCodiceIdentificativo.Tag = ""
        '
        'cbSpeditoreLinguaDescrizioni
        '
        Me.cbSpeditoreLinguaDescrizioni.FormattingEnabled = True
        Me.cbSpeditoreLinguaDescrizioni.Location = New System.Drawing.Point(154, 116)
        Me.cbSpeditoreLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSpeditoreLinguaDescrizioni.Name = "cbSpeditoreLinguaDescrizioni"
        Me.cbSpeditoreLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbSpeditoreLinguaDescrizioni.TabIndex = 9
        Me.cbSpeditoreLinguaDescrizioni.Tag = "T001"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 120)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Lingua descrizioni"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(243, 96)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "Città"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(468, 73)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Numero civico"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 96)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(28, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "CAP"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 50)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Denominazione"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 73)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Indirizzo"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 27)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Codice identificativo"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTipoMessaggio)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.tbIdentificativoLocaleDAA)
        Me.GroupBox2.Controls.Add(Me.Label110)
        Me.GroupBox2.Controls.Add(Me.tbDurataTrasporto)
        Me.GroupBox2.Controls.Add(Me.cbUmDurataTrasporto)
        Me.GroupBox2.Controls.Add(Me.cbResponsabileTrasporto)
        Me.GroupBox2.Controls.Add(Me.ckFlagInvioDifferito)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cbTipoDestinazione)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 66)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(687, 144)
        Me.GroupBox2.TabIndex = 1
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
        '
        'tbIdentificativoLocaleDAA
        '
        Me.tbIdentificativoLocaleDAA.Location = New System.Drawing.Point(220, 20)
        Me.tbIdentificativoLocaleDAA.Margin = New System.Windows.Forms.Padding(2)
        Me.tbIdentificativoLocaleDAA.MaxLength = 22
        Me.tbIdentificativoLocaleDAA.Name = "tbIdentificativoLocaleDAA"
        Me.tbIdentificativoLocaleDAA.Size = New System.Drawing.Size(175, 20)
        Me.tbIdentificativoLocaleDAA.TabIndex = 12
        Me.tbIdentificativoLocaleDAA.Tag = ""
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(10, 23)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(205, 13)
        Me.Label110.TabIndex = 11
        Me.Label110.Text = "Numero identificativo locale del Draft DAA"
        '
        'tbDurataTrasporto
        '
        Me.tbDurataTrasporto.Location = New System.Drawing.Point(544, 84)
        Me.tbDurataTrasporto.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDurataTrasporto.MaxLength = 2
        Me.tbDurataTrasporto.Name = "tbDurataTrasporto"
        Me.tbDurataTrasporto.Size = New System.Drawing.Size(76, 20)
        Me.tbDurataTrasporto.TabIndex = 8
        Me.tbDurataTrasporto.Tag = "NUM"
        '
        'cbUmDurataTrasporto
        '
        Me.cbUmDurataTrasporto.FormattingEnabled = True
        Me.cbUmDurataTrasporto.Location = New System.Drawing.Point(210, 84)
        Me.cbUmDurataTrasporto.Margin = New System.Windows.Forms.Padding(2)
        Me.cbUmDurataTrasporto.Name = "cbUmDurataTrasporto"
        Me.cbUmDurataTrasporto.Size = New System.Drawing.Size(211, 21)
        Me.cbUmDurataTrasporto.TabIndex = 7
        Me.cbUmDurataTrasporto.Tag = "T002"
        '
        'cbResponsabileTrasporto
        '
        Me.cbResponsabileTrasporto.FormattingEnabled = True
        Me.cbResponsabileTrasporto.Location = New System.Drawing.Point(154, 117)
        Me.cbResponsabileTrasporto.Margin = New System.Windows.Forms.Padding(2)
        Me.cbResponsabileTrasporto.Name = "cbResponsabileTrasporto"
        Me.cbResponsabileTrasporto.Size = New System.Drawing.Size(269, 21)
        Me.cbResponsabileTrasporto.TabIndex = 6
        Me.cbResponsabileTrasporto.Tag = "T016"
        '
        'ckFlagInvioDifferito
        '
        Me.ckFlagInvioDifferito.AutoSize = True
        Me.ckFlagInvioDifferito.Location = New System.Drawing.Point(502, 118)
        Me.ckFlagInvioDifferito.Margin = New System.Windows.Forms.Padding(2)
        Me.ckFlagInvioDifferito.Name = "ckFlagInvioDifferito"
        Me.ckFlagInvioDifferito.Size = New System.Drawing.Size(119, 17)
        Me.ckFlagInvioDifferito.TabIndex = 5
        Me.ckFlagInvioDifferito.Text = "Flag di invio differito"
        Me.ckFlagInvioDifferito.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 119)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(132, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Responsabile del trasporto"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(438, 86)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Durata del trasporto"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 86)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Unità di misura della durata del trasporto"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
