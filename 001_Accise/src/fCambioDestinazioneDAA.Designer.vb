Partial Class fCambioDestinazioneDAA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ssMenu = New System.Windows.Forms.StatusStrip()
        Me.tssAiuto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssOperazione = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssServer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssAzienda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssStampante = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.tcDAA = New System.Windows.Forms.TabControl()
        Me.tpDati1 = New System.Windows.Forms.TabPage()
        Me.gbDocumentoBusiness = New System.Windows.Forms.GroupBox()
        Me.tbARCRiferimento = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dtpDAADataFattura = New System.Windows.Forms.DateTimePicker()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.tbDAANumeroFattura = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.tbDurataTrasporto = New System.Windows.Forms.TextBox()
        Me.cbUmDurataTrasporto = New System.Windows.Forms.ComboBox()
        Me.cbResponsabileTrasporto = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbTipoDestinazione = New System.Windows.Forms.ComboBox()
        Me.tpDati3 = New System.Windows.Forms.TabPage()
        Me.btnRicopiaDestinatario = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.tbDestinatarioCitta = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioCAP = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioNumeroCivico = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioIndirizzo = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioDenominazione = New System.Windows.Forms.TextBox()
        Me.tbDestinatarioCodiceIdentificativo = New System.Windows.Forms.TextBox()
        Me.cbDestinatarioLinguaDescrizioni = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.tbDestinazioneCodiceUfficio = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.tbLuogoDestinazioneCitta = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneCAP = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneNumeroCivico = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneIndirizzo = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneDenominazione = New System.Windows.Forms.TextBox()
        Me.tbLuogoDestinazioneCodiceIdentificativo = New System.Windows.Forms.TextBox()
        Me.cbLuogoDestinazioneLinguaDescrizioni = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.tpDati4 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.tbTrasportatoreCitta = New System.Windows.Forms.TextBox()
        Me.tbTrasportatoreCAP = New System.Windows.Forms.TextBox()
        Me.tbTrasportatoreNumeroCivico = New System.Windows.Forms.TextBox()
        Me.tbTrasportatoreIndirizzo = New System.Windows.Forms.TextBox()
        Me.tbTrasportatoreDenominazione = New System.Windows.Forms.TextBox()
        Me.tbTrasportatorePartitaIVA = New System.Windows.Forms.TextBox()
        Me.cbTrasportatoreLinguaDescrizioni = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.tbAziendaTrasportoCitta = New System.Windows.Forms.TextBox()
        Me.tbAziendaTrasportoCAP = New System.Windows.Forms.TextBox()
        Me.tbAziendaTrasportoNumeroCivico = New System.Windows.Forms.TextBox()
        Me.tbAziendaTrasportoIndirizzo = New System.Windows.Forms.TextBox()
        Me.tbAziendaTrasportoDenominazione = New System.Windows.Forms.TextBox()
        Me.tbAziendaTrasportoPartitaIVA = New System.Windows.Forms.TextBox()
        Me.cbAziendaTrasportoLinguaDescrizioni = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.cbTrasportoCodiceModalita = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tpDati7 = New System.Windows.Forms.TabPage()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.tbTrasportoProgressivo = New System.Windows.Forms.TextBox()
        Me.tbTrasportoIdentificativoUnita = New System.Windows.Forms.TextBox()
        Me.cbTrasportoUnita = New System.Windows.Forms.ComboBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.tbTrasportoIdentificazioneSigilli = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.cbTrasportoLinguaInformazioniAggiuntive = New System.Windows.Forms.ComboBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.tbTrasportoInformazioniAggiuntive = New System.Windows.Forms.TextBox()
        Me.cbTrasportoLinguaInformazioniSigilli = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.tbTrasportoInformazioniSigilli = New System.Windows.Forms.TextBox()
        Me.btnSalvaTrasporto = New System.Windows.Forms.Button()
        Me.dgvTrasporto = New System.Windows.Forms.DataGridView()
        Me.ProgressivoTrasporto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitaTrasporto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdentificativoUnitaTrasporto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdentificazioneCommercialeSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InformazioniSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinguaSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InformazioniAggiuntive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinguaInformazioniAggiuntive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDAU = New System.Windows.Forms.DataGridView()
        Me.ProgressivoDAU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DAUImportazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067 = New System.Windows.Forms.ComboBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.tbTrasportoInformazioniAggiuntiveC067 = New System.Windows.Forms.TextBox()
        Me.ssMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pMovimenti.SuspendLayout()
        Me.tcDAA.SuspendLayout()
        Me.tpDati1.SuspendLayout()
        Me.gbDocumentoBusiness.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpDati3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tpDati4.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.tpDati7.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.dgvTrasporto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDAU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pParametri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pRecordTesta.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssMenu
        '
        Me.ssMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAiuto, Me.tssOperazione, Me.tssServer, Me.tssAzienda, Me.tssStampante})
        Me.ssMenu.Location = New System.Drawing.Point(0, 552)
        Me.ssMenu.Name = "ssMenu"
        Me.ssMenu.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.ssMenu.ShowItemToolTips = True
        Me.ssMenu.Size = New System.Drawing.Size(1005, 22)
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
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(511, 507)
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
        Me.btnSalva.Location = New System.Drawing.Point(411, 507)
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
        Me.btnGenera.Location = New System.Drawing.Point(311, 507)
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
        Me.btnRileggi.Location = New System.Drawing.Point(208, 507)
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
        Me.btnApri.Location = New System.Drawing.Point(108, 507)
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
        Me.btnNuovo.Location = New System.Drawing.Point(8, 507)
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
        Me.btnIndietro.Location = New System.Drawing.Point(805, 507)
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
        Me.btnAvanti.Location = New System.Drawing.Point(905, 507)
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
        Me.Panel2.Controls.Add(Me.pParametri)
        Me.Panel2.Controls.Add(Me.pRecordTesta)
        Me.Panel2.Location = New System.Drawing.Point(8, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(989, 503)
        Me.Panel2.TabIndex = 38
        '
        'pMovimenti
        '
        Me.pMovimenti.Controls.Add(Me.tcDAA)
        Me.pMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.pMovimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pMovimenti.Name = "pMovimenti"
        Me.pMovimenti.Size = New System.Drawing.Size(989, 503)
        Me.pMovimenti.TabIndex = 10
        '
        'tcDAA
        '
        Me.tcDAA.Controls.Add(Me.tpDati1)
        Me.tcDAA.Controls.Add(Me.tpDati3)
        Me.tcDAA.Controls.Add(Me.tpDati4)
        Me.tcDAA.Controls.Add(Me.tpDati7)
        Me.tcDAA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDAA.Location = New System.Drawing.Point(0, 0)
        Me.tcDAA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tcDAA.Name = "tcDAA"
        Me.tcDAA.SelectedIndex = 0
        Me.tcDAA.Size = New System.Drawing.Size(989, 503)
        Me.tcDAA.TabIndex = 0
        '
        'tpDati1
        '
        Me.tpDati1.Controls.Add(Me.gbDocumentoBusiness)
        Me.tpDati1.Controls.Add(Me.GroupBox2)
        Me.tpDati1.Location = New System.Drawing.Point(4, 25)
        Me.tpDati1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati1.Name = "tpDati1"
        Me.tpDati1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati1.Size = New System.Drawing.Size(981, 474)
        Me.tpDati1.TabIndex = 0
        Me.tpDati1.Text = "Testata"
        Me.tpDati1.UseVisualStyleBackColor = True
        '
        'gbDocumentoBusiness
        '
        Me.gbDocumentoBusiness.Controls.Add(Me.tbARCRiferimento)
        Me.gbDocumentoBusiness.Controls.Add(Me.Label113)
        Me.gbDocumentoBusiness.Location = New System.Drawing.Point(5, 6)
        Me.gbDocumentoBusiness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbDocumentoBusiness.Name = "gbDocumentoBusiness"
        Me.gbDocumentoBusiness.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbDocumentoBusiness.Size = New System.Drawing.Size(916, 71)
        Me.gbDocumentoBusiness.TabIndex = 0
        Me.gbDocumentoBusiness.TabStop = False
        Me.gbDocumentoBusiness.Text = "DAA da modificare"
        '
        'tbARCRiferimento
        '
        Me.tbARCRiferimento.Location = New System.Drawing.Point(155, 28)
        Me.tbARCRiferimento.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbARCRiferimento.MaxLength = 21
        Me.tbARCRiferimento.Name = "tbARCRiferimento"
        Me.tbARCRiferimento.Size = New System.Drawing.Size(349, 22)
        Me.tbARCRiferimento.TabIndex = 19
        Me.tbARCRiferimento.Tag = ""
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(13, 32)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(122, 17)
        Me.Label113.TabIndex = 16
        Me.Label113.Text = "ARC di riferimento"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtpDAADataFattura)
        Me.GroupBox2.Controls.Add(Me.Label69)
        Me.GroupBox2.Controls.Add(Me.tbDAANumeroFattura)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.tbDurataTrasporto)
        Me.GroupBox2.Controls.Add(Me.cbUmDurataTrasporto)
        Me.GroupBox2.Controls.Add(Me.cbResponsabileTrasporto)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cbTipoDestinazione)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 81)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(916, 177)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Testata"
        '
        'dtpDAADataFattura
        '
        Me.dtpDAADataFattura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDAADataFattura.Location = New System.Drawing.Point(771, 145)
        Me.dtpDAADataFattura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDAADataFattura.Name = "dtpDAADataFattura"
        Me.dtpDAADataFattura.Size = New System.Drawing.Size(135, 22)
        Me.dtpDAADataFattura.TabIndex = 32
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(565, 149)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(201, 17)
        Me.Label69.TabIndex = 31
        Me.Label69.Text = "Data fattura o altro documento"
        '
        'tbDAANumeroFattura
        '
        Me.tbDAANumeroFattura.Location = New System.Drawing.Point(235, 145)
        Me.tbDAANumeroFattura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDAANumeroFattura.MaxLength = 35
        Me.tbDAANumeroFattura.Name = "tbDAANumeroFattura"
        Me.tbDAANumeroFattura.Size = New System.Drawing.Size(319, 22)
        Me.tbDAANumeroFattura.TabIndex = 30
        Me.tbDAANumeroFattura.Tag = ""
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(13, 149)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(221, 17)
        Me.Label68.TabIndex = 29
        Me.Label68.Text = "Numero fattura o altro documento"
        '
        'tbDurataTrasporto
        '
        Me.tbDurataTrasporto.Location = New System.Drawing.Point(725, 70)
        Me.tbDurataTrasporto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDurataTrasporto.MaxLength = 2
        Me.tbDurataTrasporto.Name = "tbDurataTrasporto"
        Me.tbDurataTrasporto.Size = New System.Drawing.Size(100, 22)
        Me.tbDurataTrasporto.TabIndex = 8
        Me.tbDurataTrasporto.Tag = "NUM"
        '
        'cbUmDurataTrasporto
        '
        Me.cbUmDurataTrasporto.FormattingEnabled = True
        Me.cbUmDurataTrasporto.Location = New System.Drawing.Point(280, 70)
        Me.cbUmDurataTrasporto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbUmDurataTrasporto.Name = "cbUmDurataTrasporto"
        Me.cbUmDurataTrasporto.Size = New System.Drawing.Size(280, 24)
        Me.cbUmDurataTrasporto.TabIndex = 7
        Me.cbUmDurataTrasporto.Tag = "T002"
        '
        'cbResponsabileTrasporto
        '
        Me.cbResponsabileTrasporto.FormattingEnabled = True
        Me.cbResponsabileTrasporto.Location = New System.Drawing.Point(205, 110)
        Me.cbResponsabileTrasporto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbResponsabileTrasporto.Name = "cbResponsabileTrasporto"
        Me.cbResponsabileTrasporto.Size = New System.Drawing.Size(357, 24)
        Me.cbResponsabileTrasporto.TabIndex = 6
        Me.cbResponsabileTrasporto.Tag = "T016"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(178, 17)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Responsabile del trasporto"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(584, 73)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 17)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Durata del trasporto"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(265, 17)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Unità di misura della durata del trasporto"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tipo destinazione"
        '
        'cbTipoDestinazione
        '
        Me.cbTipoDestinazione.FormattingEnabled = True
        Me.cbTipoDestinazione.Location = New System.Drawing.Point(136, 32)
        Me.cbTipoDestinazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTipoDestinazione.Name = "cbTipoDestinazione"
        Me.cbTipoDestinazione.Size = New System.Drawing.Size(585, 24)
        Me.cbTipoDestinazione.TabIndex = 0
        Me.cbTipoDestinazione.Tag = "T015"
        '
        'tpDati3
        '
        Me.tpDati3.Controls.Add(Me.btnRicopiaDestinatario)
        Me.tpDati3.Controls.Add(Me.GroupBox7)
        Me.tpDati3.Controls.Add(Me.GroupBox10)
        Me.tpDati3.Controls.Add(Me.GroupBox9)
        Me.tpDati3.Location = New System.Drawing.Point(4, 25)
        Me.tpDati3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati3.Name = "tpDati3"
        Me.tpDati3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati3.Size = New System.Drawing.Size(981, 474)
        Me.tpDati3.TabIndex = 2
        Me.tpDati3.Text = "Destinatario/Luogo Destinazione"
        Me.tpDati3.UseVisualStyleBackColor = True
        '
        'btnRicopiaDestinatario
        '
        Me.btnRicopiaDestinatario.Location = New System.Drawing.Point(399, 191)
        Me.btnRicopiaDestinatario.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRicopiaDestinatario.Name = "btnRicopiaDestinatario"
        Me.btnRicopiaDestinatario.Size = New System.Drawing.Size(203, 36)
        Me.btnRicopiaDestinatario.TabIndex = 22
        Me.btnRicopiaDestinatario.Text = "Ricopia destinatario"
        Me.btnRicopiaDestinatario.UseVisualStyleBackColor = True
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
        Me.GroupBox7.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(968, 165)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Destinatario"
        '
        'tbDestinatarioCitta
        '
        Me.tbDestinatarioCitta.Location = New System.Drawing.Point(368, 107)
        Me.tbDestinatarioCitta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioCitta.MaxLength = 50
        Me.tbDestinatarioCitta.Name = "tbDestinatarioCitta"
        Me.tbDestinatarioCitta.Size = New System.Drawing.Size(593, 22)
        Me.tbDestinatarioCitta.TabIndex = 15
        Me.tbDestinatarioCitta.Tag = ""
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
        'tbDestinatarioNumeroCivico
        '
        Me.tbDestinatarioNumeroCivico.Location = New System.Drawing.Point(879, 79)
        Me.tbDestinatarioNumeroCivico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioNumeroCivico.MaxLength = 11
        Me.tbDestinatarioNumeroCivico.Name = "tbDestinatarioNumeroCivico"
        Me.tbDestinatarioNumeroCivico.Size = New System.Drawing.Size(83, 22)
        Me.tbDestinatarioNumeroCivico.TabIndex = 13
        Me.tbDestinatarioNumeroCivico.Tag = ""
        '
        'tbDestinatarioIndirizzo
        '
        Me.tbDestinatarioIndirizzo.Location = New System.Drawing.Point(205, 79)
        Me.tbDestinatarioIndirizzo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioIndirizzo.MaxLength = 65
        Me.tbDestinatarioIndirizzo.Name = "tbDestinatarioIndirizzo"
        Me.tbDestinatarioIndirizzo.Size = New System.Drawing.Size(480, 22)
        Me.tbDestinatarioIndirizzo.TabIndex = 12
        Me.tbDestinatarioIndirizzo.Tag = ""
        '
        'tbDestinatarioDenominazione
        '
        Me.tbDestinatarioDenominazione.Location = New System.Drawing.Point(205, 50)
        Me.tbDestinatarioDenominazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinatarioDenominazione.MaxLength = 182
        Me.tbDestinatarioDenominazione.Name = "tbDestinatarioDenominazione"
        Me.tbDestinatarioDenominazione.Size = New System.Drawing.Size(757, 22)
        Me.tbDestinatarioDenominazione.TabIndex = 11
        Me.tbDestinatarioDenominazione.Tag = ""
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
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 140)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(122, 17)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Lingua descrizioni"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(324, 110)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 17)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Città"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(763, 82)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(97, 17)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Numero civico"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 110)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 17)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "CAP"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(13, 54)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(106, 17)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Denominazione"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(13, 82)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 17)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Indirizzo"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(13, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(133, 17)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Codice identificativo"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.tbDestinazioneCodiceUfficio)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 409)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Size = New System.Drawing.Size(623, 55)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Ufficio di destinazione (solo esportazione)"
        '
        'tbDestinazioneCodiceUfficio
        '
        Me.tbDestinazioneCodiceUfficio.Location = New System.Drawing.Point(393, 22)
        Me.tbDestinazioneCodiceUfficio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbDestinazioneCodiceUfficio.MaxLength = 8
        Me.tbDestinazioneCodiceUfficio.Name = "tbDestinazioneCodiceUfficio"
        Me.tbDestinazioneCodiceUfficio.Size = New System.Drawing.Size(139, 22)
        Me.tbDestinazioneCodiceUfficio.TabIndex = 16
        Me.tbDestinazioneCodiceUfficio.Tag = ""
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(295, 25)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 17)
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
        Me.GroupBox9.Location = New System.Drawing.Point(5, 239)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox9.Size = New System.Drawing.Size(969, 171)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Luogo di destinazione (consegna)"
        '
        'tbLuogoDestinazioneCitta
        '
        Me.tbLuogoDestinazioneCitta.Location = New System.Drawing.Point(368, 106)
        Me.tbLuogoDestinazioneCitta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneCitta.MaxLength = 50
        Me.tbLuogoDestinazioneCitta.Name = "tbLuogoDestinazioneCitta"
        Me.tbLuogoDestinazioneCitta.Size = New System.Drawing.Size(595, 22)
        Me.tbLuogoDestinazioneCitta.TabIndex = 15
        Me.tbLuogoDestinazioneCitta.Tag = ""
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
        'tbLuogoDestinazioneNumeroCivico
        '
        Me.tbLuogoDestinazioneNumeroCivico.Location = New System.Drawing.Point(887, 78)
        Me.tbLuogoDestinazioneNumeroCivico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneNumeroCivico.MaxLength = 11
        Me.tbLuogoDestinazioneNumeroCivico.Name = "tbLuogoDestinazioneNumeroCivico"
        Me.tbLuogoDestinazioneNumeroCivico.Size = New System.Drawing.Size(76, 22)
        Me.tbLuogoDestinazioneNumeroCivico.TabIndex = 13
        Me.tbLuogoDestinazioneNumeroCivico.Tag = ""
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
        'tbLuogoDestinazioneDenominazione
        '
        Me.tbLuogoDestinazioneDenominazione.Location = New System.Drawing.Point(205, 50)
        Me.tbLuogoDestinazioneDenominazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbLuogoDestinazioneDenominazione.MaxLength = 182
        Me.tbLuogoDestinazioneDenominazione.Name = "tbLuogoDestinazioneDenominazione"
        Me.tbLuogoDestinazioneDenominazione.Size = New System.Drawing.Size(759, 22)
        Me.tbLuogoDestinazioneDenominazione.TabIndex = 11
        Me.tbLuogoDestinazioneDenominazione.Tag = ""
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
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(13, 139)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(122, 17)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Lingua descrizioni"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(324, 110)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 17)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "Città"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(769, 81)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 17)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "Numero civico"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 110)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(35, 17)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "CAP"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(13, 53)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(106, 17)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Denominazione"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 81)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 17)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Indirizzo"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(13, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(133, 17)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Codice identificativo"
        '
        'tpDati4
        '
        Me.tpDati4.Controls.Add(Me.GroupBox13)
        Me.tpDati4.Controls.Add(Me.GroupBox12)
        Me.tpDati4.Controls.Add(Me.GroupBox11)
        Me.tpDati4.Location = New System.Drawing.Point(4, 25)
        Me.tpDati4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati4.Name = "tpDati4"
        Me.tpDati4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati4.Size = New System.Drawing.Size(981, 474)
        Me.tpDati4.TabIndex = 3
        Me.tpDati4.Text = "Trasporto"
        Me.tpDati4.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.tbTrasportatoreCitta)
        Me.GroupBox13.Controls.Add(Me.tbTrasportatoreCAP)
        Me.GroupBox13.Controls.Add(Me.tbTrasportatoreNumeroCivico)
        Me.GroupBox13.Controls.Add(Me.tbTrasportatoreIndirizzo)
        Me.GroupBox13.Controls.Add(Me.tbTrasportatoreDenominazione)
        Me.GroupBox13.Controls.Add(Me.tbTrasportatorePartitaIVA)
        Me.GroupBox13.Controls.Add(Me.cbTrasportatoreLinguaDescrizioni)
        Me.GroupBox13.Controls.Add(Me.Label61)
        Me.GroupBox13.Controls.Add(Me.Label62)
        Me.GroupBox13.Controls.Add(Me.Label63)
        Me.GroupBox13.Controls.Add(Me.Label64)
        Me.GroupBox13.Controls.Add(Me.Label65)
        Me.GroupBox13.Controls.Add(Me.Label66)
        Me.GroupBox13.Controls.Add(Me.Label67)
        Me.GroupBox13.Location = New System.Drawing.Point(5, 297)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(976, 170)
        Me.GroupBox13.TabIndex = 30
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Primo trasportatore"
        '
        'tbTrasportatoreCitta
        '
        Me.tbTrasportatoreCitta.Location = New System.Drawing.Point(365, 105)
        Me.tbTrasportatoreCitta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportatoreCitta.MaxLength = 50
        Me.tbTrasportatoreCitta.Name = "tbTrasportatoreCitta"
        Me.tbTrasportatoreCitta.Size = New System.Drawing.Size(601, 22)
        Me.tbTrasportatoreCitta.TabIndex = 29
        Me.tbTrasportatoreCitta.Tag = ""
        '
        'tbTrasportatoreCAP
        '
        Me.tbTrasportatoreCAP.Location = New System.Drawing.Point(203, 105)
        Me.tbTrasportatoreCAP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportatoreCAP.MaxLength = 10
        Me.tbTrasportatoreCAP.Name = "tbTrasportatoreCAP"
        Me.tbTrasportatoreCAP.Size = New System.Drawing.Size(83, 22)
        Me.tbTrasportatoreCAP.TabIndex = 28
        Me.tbTrasportatoreCAP.Tag = ""
        '
        'tbTrasportatoreNumeroCivico
        '
        Me.tbTrasportatoreNumeroCivico.Location = New System.Drawing.Point(884, 78)
        Me.tbTrasportatoreNumeroCivico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportatoreNumeroCivico.MaxLength = 11
        Me.tbTrasportatoreNumeroCivico.Name = "tbTrasportatoreNumeroCivico"
        Me.tbTrasportatoreNumeroCivico.Size = New System.Drawing.Size(83, 22)
        Me.tbTrasportatoreNumeroCivico.TabIndex = 27
        Me.tbTrasportatoreNumeroCivico.Tag = ""
        '
        'tbTrasportatoreIndirizzo
        '
        Me.tbTrasportatoreIndirizzo.Location = New System.Drawing.Point(203, 78)
        Me.tbTrasportatoreIndirizzo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportatoreIndirizzo.MaxLength = 65
        Me.tbTrasportatoreIndirizzo.Name = "tbTrasportatoreIndirizzo"
        Me.tbTrasportatoreIndirizzo.Size = New System.Drawing.Size(545, 22)
        Me.tbTrasportatoreIndirizzo.TabIndex = 26
        Me.tbTrasportatoreIndirizzo.Tag = ""
        '
        'tbTrasportatoreDenominazione
        '
        Me.tbTrasportatoreDenominazione.Location = New System.Drawing.Point(203, 49)
        Me.tbTrasportatoreDenominazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportatoreDenominazione.MaxLength = 182
        Me.tbTrasportatoreDenominazione.Name = "tbTrasportatoreDenominazione"
        Me.tbTrasportatoreDenominazione.Size = New System.Drawing.Size(765, 22)
        Me.tbTrasportatoreDenominazione.TabIndex = 25
        Me.tbTrasportatoreDenominazione.Tag = ""
        '
        'tbTrasportatorePartitaIVA
        '
        Me.tbTrasportatorePartitaIVA.Location = New System.Drawing.Point(203, 20)
        Me.tbTrasportatorePartitaIVA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportatorePartitaIVA.MaxLength = 35
        Me.tbTrasportatorePartitaIVA.Name = "tbTrasportatorePartitaIVA"
        Me.tbTrasportatorePartitaIVA.Size = New System.Drawing.Size(232, 22)
        Me.tbTrasportatorePartitaIVA.TabIndex = 24
        Me.tbTrasportatorePartitaIVA.Tag = ""
        '
        'cbTrasportatoreLinguaDescrizioni
        '
        Me.cbTrasportatoreLinguaDescrizioni.FormattingEnabled = True
        Me.cbTrasportatoreLinguaDescrizioni.Location = New System.Drawing.Point(203, 133)
        Me.cbTrasportatoreLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTrasportatoreLinguaDescrizioni.Name = "cbTrasportatoreLinguaDescrizioni"
        Me.cbTrasportatoreLinguaDescrizioni.Size = New System.Drawing.Size(357, 24)
        Me.cbTrasportatoreLinguaDescrizioni.TabIndex = 23
        Me.cbTrasportatoreLinguaDescrizioni.Tag = "T001"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(11, 138)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(122, 17)
        Me.Label61.TabIndex = 22
        Me.Label61.Text = "Lingua descrizioni"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(321, 108)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(36, 17)
        Me.Label62.TabIndex = 21
        Me.Label62.Text = "Città"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(765, 80)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(97, 17)
        Me.Label63.TabIndex = 20
        Me.Label63.Text = "Numero civico"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(11, 108)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(35, 17)
        Me.Label64.TabIndex = 19
        Me.Label64.Text = "CAP"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(11, 52)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(106, 17)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "Denominazione"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(11, 80)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(60, 17)
        Me.Label66.TabIndex = 17
        Me.Label66.Text = "Indirizzo"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(11, 23)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(74, 17)
        Me.Label67.TabIndex = 16
        Me.Label67.Text = "Partita IVA"
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.tbAziendaTrasportoCitta)
        Me.GroupBox12.Controls.Add(Me.tbAziendaTrasportoCAP)
        Me.GroupBox12.Controls.Add(Me.tbAziendaTrasportoNumeroCivico)
        Me.GroupBox12.Controls.Add(Me.tbAziendaTrasportoIndirizzo)
        Me.GroupBox12.Controls.Add(Me.tbAziendaTrasportoDenominazione)
        Me.GroupBox12.Controls.Add(Me.tbAziendaTrasportoPartitaIVA)
        Me.GroupBox12.Controls.Add(Me.cbAziendaTrasportoLinguaDescrizioni)
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.Label55)
        Me.GroupBox12.Controls.Add(Me.Label56)
        Me.GroupBox12.Controls.Add(Me.Label57)
        Me.GroupBox12.Controls.Add(Me.Label58)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.Label60)
        Me.GroupBox12.Location = New System.Drawing.Point(5, 129)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(976, 170)
        Me.GroupBox12.TabIndex = 17
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Azienda di trasporto"
        '
        'tbAziendaTrasportoCitta
        '
        Me.tbAziendaTrasportoCitta.Location = New System.Drawing.Point(365, 105)
        Me.tbAziendaTrasportoCitta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAziendaTrasportoCitta.MaxLength = 50
        Me.tbAziendaTrasportoCitta.Name = "tbAziendaTrasportoCitta"
        Me.tbAziendaTrasportoCitta.Size = New System.Drawing.Size(601, 22)
        Me.tbAziendaTrasportoCitta.TabIndex = 29
        Me.tbAziendaTrasportoCitta.Tag = ""
        '
        'tbAziendaTrasportoCAP
        '
        Me.tbAziendaTrasportoCAP.Location = New System.Drawing.Point(203, 105)
        Me.tbAziendaTrasportoCAP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAziendaTrasportoCAP.MaxLength = 10
        Me.tbAziendaTrasportoCAP.Name = "tbAziendaTrasportoCAP"
        Me.tbAziendaTrasportoCAP.Size = New System.Drawing.Size(83, 22)
        Me.tbAziendaTrasportoCAP.TabIndex = 28
        Me.tbAziendaTrasportoCAP.Tag = ""
        '
        'tbAziendaTrasportoNumeroCivico
        '
        Me.tbAziendaTrasportoNumeroCivico.Location = New System.Drawing.Point(884, 78)
        Me.tbAziendaTrasportoNumeroCivico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAziendaTrasportoNumeroCivico.MaxLength = 11
        Me.tbAziendaTrasportoNumeroCivico.Name = "tbAziendaTrasportoNumeroCivico"
        Me.tbAziendaTrasportoNumeroCivico.Size = New System.Drawing.Size(83, 22)
        Me.tbAziendaTrasportoNumeroCivico.TabIndex = 27
        Me.tbAziendaTrasportoNumeroCivico.Tag = ""
        '
        'tbAziendaTrasportoIndirizzo
        '
        Me.tbAziendaTrasportoIndirizzo.Location = New System.Drawing.Point(203, 78)
        Me.tbAziendaTrasportoIndirizzo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAziendaTrasportoIndirizzo.MaxLength = 65
        Me.tbAziendaTrasportoIndirizzo.Name = "tbAziendaTrasportoIndirizzo"
        Me.tbAziendaTrasportoIndirizzo.Size = New System.Drawing.Size(545, 22)
        Me.tbAziendaTrasportoIndirizzo.TabIndex = 26
        Me.tbAziendaTrasportoIndirizzo.Tag = ""
        '
        'tbAziendaTrasportoDenominazione
        '
        Me.tbAziendaTrasportoDenominazione.Location = New System.Drawing.Point(203, 49)
        Me.tbAziendaTrasportoDenominazione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAziendaTrasportoDenominazione.MaxLength = 182
        Me.tbAziendaTrasportoDenominazione.Name = "tbAziendaTrasportoDenominazione"
        Me.tbAziendaTrasportoDenominazione.Size = New System.Drawing.Size(765, 22)
        Me.tbAziendaTrasportoDenominazione.TabIndex = 25
        Me.tbAziendaTrasportoDenominazione.Tag = ""
        '
        'tbAziendaTrasportoPartitaIVA
        '
        Me.tbAziendaTrasportoPartitaIVA.Location = New System.Drawing.Point(203, 20)
        Me.tbAziendaTrasportoPartitaIVA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAziendaTrasportoPartitaIVA.MaxLength = 35
        Me.tbAziendaTrasportoPartitaIVA.Name = "tbAziendaTrasportoPartitaIVA"
        Me.tbAziendaTrasportoPartitaIVA.Size = New System.Drawing.Size(232, 22)
        Me.tbAziendaTrasportoPartitaIVA.TabIndex = 24
        Me.tbAziendaTrasportoPartitaIVA.Tag = ""
        '
        'cbAziendaTrasportoLinguaDescrizioni
        '
        Me.cbAziendaTrasportoLinguaDescrizioni.FormattingEnabled = True
        Me.cbAziendaTrasportoLinguaDescrizioni.Location = New System.Drawing.Point(203, 133)
        Me.cbAziendaTrasportoLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbAziendaTrasportoLinguaDescrizioni.Name = "cbAziendaTrasportoLinguaDescrizioni"
        Me.cbAziendaTrasportoLinguaDescrizioni.Size = New System.Drawing.Size(357, 24)
        Me.cbAziendaTrasportoLinguaDescrizioni.TabIndex = 23
        Me.cbAziendaTrasportoLinguaDescrizioni.Tag = "T001"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(11, 138)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(122, 17)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "Lingua descrizioni"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(321, 108)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(36, 17)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "Città"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(765, 80)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(97, 17)
        Me.Label56.TabIndex = 20
        Me.Label56.Text = "Numero civico"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(11, 108)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 17)
        Me.Label57.TabIndex = 19
        Me.Label57.Text = "CAP"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(11, 52)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(106, 17)
        Me.Label58.TabIndex = 18
        Me.Label58.Text = "Denominazione"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(11, 80)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 17)
        Me.Label59.TabIndex = 17
        Me.Label59.Text = "Indirizzo"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(11, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(74, 17)
        Me.Label60.TabIndex = 16
        Me.Label60.Text = "Partita IVA"
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.cbLinguaTrasportoInformazioniAggiuntiveC067)
        Me.GroupBox11.Controls.Add(Me.Label124)
        Me.GroupBox11.Controls.Add(Me.Label123)
        Me.GroupBox11.Controls.Add(Me.tbTrasportoInformazioniAggiuntiveC067)
        Me.GroupBox11.Controls.Add(Me.cbTrasportoCodiceModalita)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(976, 120)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Trasporto"
        '
        'cbTrasportoCodiceModalita
        '
        Me.cbTrasportoCodiceModalita.FormattingEnabled = True
        Me.cbTrasportoCodiceModalita.Location = New System.Drawing.Point(213, 33)
        Me.cbTrasportoCodiceModalita.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTrasportoCodiceModalita.Name = "cbTrasportoCodiceModalita"
        Me.cbTrasportoCodiceModalita.Size = New System.Drawing.Size(357, 24)
        Me.cbTrasportoCodiceModalita.TabIndex = 16
        Me.cbTrasportoCodiceModalita.Tag = "T008"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(13, 36)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(184, 17)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "Codice modalità di trasporto"
        '
        'tpDati7
        '
        Me.tpDati7.Controls.Add(Me.GroupBox24)
        Me.tpDati7.Controls.Add(Me.dgvDAU)
        Me.tpDati7.Location = New System.Drawing.Point(4, 25)
        Me.tpDati7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati7.Name = "tpDati7"
        Me.tpDati7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpDati7.Size = New System.Drawing.Size(981, 474)
        Me.tpDati7.TabIndex = 6
        Me.tpDati7.Text = "Dettagli trasporto "
        Me.tpDati7.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.tbTrasportoProgressivo)
        Me.GroupBox24.Controls.Add(Me.tbTrasportoIdentificativoUnita)
        Me.GroupBox24.Controls.Add(Me.cbTrasportoUnita)
        Me.GroupBox24.Controls.Add(Me.Label122)
        Me.GroupBox24.Controls.Add(Me.Label121)
        Me.GroupBox24.Controls.Add(Me.tbTrasportoIdentificazioneSigilli)
        Me.GroupBox24.Controls.Add(Me.Label120)
        Me.GroupBox24.Controls.Add(Me.cbTrasportoLinguaInformazioniAggiuntive)
        Me.GroupBox24.Controls.Add(Me.Label116)
        Me.GroupBox24.Controls.Add(Me.Label117)
        Me.GroupBox24.Controls.Add(Me.tbTrasportoInformazioniAggiuntive)
        Me.GroupBox24.Controls.Add(Me.cbTrasportoLinguaInformazioniSigilli)
        Me.GroupBox24.Controls.Add(Me.Label118)
        Me.GroupBox24.Controls.Add(Me.Label119)
        Me.GroupBox24.Controls.Add(Me.tbTrasportoInformazioniSigilli)
        Me.GroupBox24.Controls.Add(Me.btnSalvaTrasporto)
        Me.GroupBox24.Controls.Add(Me.dgvTrasporto)
        Me.GroupBox24.Location = New System.Drawing.Point(7, 123)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox24.Size = New System.Drawing.Size(968, 338)
        Me.GroupBox24.TabIndex = 3
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Dettagli trasporto"
        '
        'tbTrasportoProgressivo
        '
        Me.tbTrasportoProgressivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTrasportoProgressivo.Location = New System.Drawing.Point(807, 17)
        Me.tbTrasportoProgressivo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTrasportoProgressivo.MaxLength = 5
        Me.tbTrasportoProgressivo.Name = "tbTrasportoProgressivo"
        Me.tbTrasportoProgressivo.Size = New System.Drawing.Size(56, 22)
        Me.tbTrasportoProgressivo.TabIndex = 58
        Me.tbTrasportoProgressivo.Tag = "I"
        '
        'tbTrasportoIdentificativoUnita
        '
        Me.tbTrasportoIdentificativoUnita.Location = New System.Drawing.Point(639, 59)
        Me.tbTrasportoIdentificativoUnita.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTrasportoIdentificativoUnita.MaxLength = 35
        Me.tbTrasportoIdentificativoUnita.Name = "tbTrasportoIdentificativoUnita"
        Me.tbTrasportoIdentificativoUnita.Size = New System.Drawing.Size(321, 22)
        Me.tbTrasportoIdentificativoUnita.TabIndex = 57
        Me.tbTrasportoIdentificativoUnita.Tag = "I"
        '
        'cbTrasportoUnita
        '
        Me.cbTrasportoUnita.FormattingEnabled = True
        Me.cbTrasportoUnita.Location = New System.Drawing.Point(131, 59)
        Me.cbTrasportoUnita.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTrasportoUnita.Name = "cbTrasportoUnita"
        Me.cbTrasportoUnita.Size = New System.Drawing.Size(241, 24)
        Me.cbTrasportoUnita.TabIndex = 56
        Me.cbTrasportoUnita.Tag = "T009"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(400, 62)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(231, 17)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = "Identificativo delle unità di trasporto"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(5, 62)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(117, 17)
        Me.Label121.TabIndex = 54
        Me.Label121.Text = "Unità di trasporto"
        '
        'tbTrasportoIdentificazioneSigilli
        '
        Me.tbTrasportoIdentificazioneSigilli.Location = New System.Drawing.Point(259, 89)
        Me.tbTrasportoIdentificazioneSigilli.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTrasportoIdentificazioneSigilli.MaxLength = 35
        Me.tbTrasportoIdentificazioneSigilli.Name = "tbTrasportoIdentificazioneSigilli"
        Me.tbTrasportoIdentificazioneSigilli.Size = New System.Drawing.Size(495, 22)
        Me.tbTrasportoIdentificazioneSigilli.TabIndex = 53
        Me.tbTrasportoIdentificazioneSigilli.Tag = "I"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(5, 92)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(242, 17)
        Me.Label120.TabIndex = 52
        Me.Label120.Text = "Identificazione commerciale dei sigilli "
        '
        'cbTrasportoLinguaInformazioniAggiuntive
        '
        Me.cbTrasportoLinguaInformazioniAggiuntive.FormattingEnabled = True
        Me.cbTrasportoLinguaInformazioniAggiuntive.Location = New System.Drawing.Point(753, 154)
        Me.cbTrasportoLinguaInformazioniAggiuntive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTrasportoLinguaInformazioniAggiuntive.Name = "cbTrasportoLinguaInformazioniAggiuntive"
        Me.cbTrasportoLinguaInformazioniAggiuntive.Size = New System.Drawing.Size(208, 24)
        Me.cbTrasportoLinguaInformazioniAggiuntive.TabIndex = 51
        Me.cbTrasportoLinguaInformazioniAggiuntive.Tag = "T001"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(691, 158)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(51, 17)
        Me.Label116.TabIndex = 50
        Me.Label116.Text = "Lingua"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(5, 158)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(153, 17)
        Me.Label117.TabIndex = 49
        Me.Label117.Text = "Informazioni aggiuntive"
        '
        'tbTrasportoInformazioniAggiuntive
        '
        Me.tbTrasportoInformazioniAggiuntive.Location = New System.Drawing.Point(177, 154)
        Me.tbTrasportoInformazioniAggiuntive.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTrasportoInformazioniAggiuntive.MaxLength = 350
        Me.tbTrasportoInformazioniAggiuntive.Name = "tbTrasportoInformazioniAggiuntive"
        Me.tbTrasportoInformazioniAggiuntive.Size = New System.Drawing.Size(495, 22)
        Me.tbTrasportoInformazioniAggiuntive.TabIndex = 48
        Me.tbTrasportoInformazioniAggiuntive.Tag = "I"
        '
        'cbTrasportoLinguaInformazioniSigilli
        '
        Me.cbTrasportoLinguaInformazioniSigilli.FormattingEnabled = True
        Me.cbTrasportoLinguaInformazioniSigilli.Location = New System.Drawing.Point(753, 122)
        Me.cbTrasportoLinguaInformazioniSigilli.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTrasportoLinguaInformazioniSigilli.Name = "cbTrasportoLinguaInformazioniSigilli"
        Me.cbTrasportoLinguaInformazioniSigilli.Size = New System.Drawing.Size(208, 24)
        Me.cbTrasportoLinguaInformazioniSigilli.TabIndex = 47
        Me.cbTrasportoLinguaInformazioniSigilli.Tag = "T001"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(691, 126)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(51, 17)
        Me.Label118.TabIndex = 46
        Me.Label118.Text = "Lingua"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(5, 126)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(144, 17)
        Me.Label119.TabIndex = 45
        Me.Label119.Text = "Informazioni sui sigilli "
        '
        'tbTrasportoInformazioniSigilli
        '
        Me.tbTrasportoInformazioniSigilli.Location = New System.Drawing.Point(177, 122)
        Me.tbTrasportoInformazioniSigilli.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTrasportoInformazioniSigilli.MaxLength = 350
        Me.tbTrasportoInformazioniSigilli.Name = "tbTrasportoInformazioniSigilli"
        Me.tbTrasportoInformazioniSigilli.Size = New System.Drawing.Size(495, 22)
        Me.tbTrasportoInformazioniSigilli.TabIndex = 44
        Me.tbTrasportoInformazioniSigilli.Tag = "I"
        '
        'btnSalvaTrasporto
        '
        Me.btnSalvaTrasporto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaTrasporto.Location = New System.Drawing.Point(884, 15)
        Me.btnSalvaTrasporto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSalvaTrasporto.Name = "btnSalvaTrasporto"
        Me.btnSalvaTrasporto.Size = New System.Drawing.Size(77, 27)
        Me.btnSalvaTrasporto.TabIndex = 2
        Me.btnSalvaTrasporto.Text = "Salva"
        Me.btnSalvaTrasporto.UseVisualStyleBackColor = True
        '
        'dgvTrasporto
        '
        Me.dgvTrasporto.AllowUserToAddRows = False
        Me.dgvTrasporto.AllowUserToResizeRows = False
        Me.dgvTrasporto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTrasporto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoTrasporto, Me.UnitaTrasporto, Me.IdentificativoUnitaTrasporto, Me.IdentificazioneCommercialeSigilli, Me.InformazioniSigilli, Me.LinguaSigilli, Me.InformazioniAggiuntive, Me.LinguaInformazioniAggiuntive})
        Me.dgvTrasporto.Location = New System.Drawing.Point(7, 190)
        Me.dgvTrasporto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dgvTrasporto.Name = "dgvTrasporto"
        Me.dgvTrasporto.RowTemplate.Height = 24
        Me.dgvTrasporto.Size = New System.Drawing.Size(957, 143)
        Me.dgvTrasporto.TabIndex = 1
        '
        'ProgressivoTrasporto
        '
        Me.ProgressivoTrasporto.HeaderText = "Progr."
        Me.ProgressivoTrasporto.Name = "ProgressivoTrasporto"
        '
        'UnitaTrasporto
        '
        Me.UnitaTrasporto.HeaderText = "Un.Trasporto"
        Me.UnitaTrasporto.Name = "UnitaTrasporto"
        '
        'IdentificativoUnitaTrasporto
        '
        Me.IdentificativoUnitaTrasporto.HeaderText = "Identificativo"
        Me.IdentificativoUnitaTrasporto.Name = "IdentificativoUnitaTrasporto"
        '
        'IdentificazioneCommercialeSigilli
        '
        Me.IdentificazioneCommercialeSigilli.HeaderText = "Sigilli"
        Me.IdentificazioneCommercialeSigilli.Name = "IdentificazioneCommercialeSigilli"
        '
        'InformazioniSigilli
        '
        Me.InformazioniSigilli.HeaderText = "Informazioni"
        Me.InformazioniSigilli.Name = "InformazioniSigilli"
        '
        'LinguaSigilli
        '
        Me.LinguaSigilli.HeaderText = "L. Sigilli "
        Me.LinguaSigilli.Name = "LinguaSigilli"
        '
        'InformazioniAggiuntive
        '
        Me.InformazioniAggiuntive.HeaderText = "Inf. Aggiuntive"
        Me.InformazioniAggiuntive.Name = "InformazioniAggiuntive"
        '
        'LinguaInformazioniAggiuntive
        '
        Me.LinguaInformazioniAggiuntive.HeaderText = "L. Aggiuntive"
        Me.LinguaInformazioniAggiuntive.Name = "LinguaInformazioniAggiuntive"
        '
        'dgvDAU
        '
        Me.dgvDAU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDAU.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoDAU, Me.DAUImportazione})
        Me.dgvDAU.Location = New System.Drawing.Point(7, 11)
        Me.dgvDAU.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dgvDAU.Name = "dgvDAU"
        Me.dgvDAU.RowTemplate.Height = 24
        Me.dgvDAU.Size = New System.Drawing.Size(961, 97)
        Me.dgvDAU.TabIndex = 2
        Me.dgvDAU.Visible = False
        '
        'ProgressivoDAU
        '
        Me.ProgressivoDAU.HeaderText = "Progr"
        Me.ProgressivoDAU.Name = "ProgressivoDAU"
        '
        'DAUImportazione
        '
        Me.DAUImportazione.HeaderText = "Codice identificativo del DAU di importazione"
        Me.DAUImportazione.Name = "DAUImportazione"
        Me.DAUImportazione.Width = 500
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
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpDataInizio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
        Me.dtpDataFine.Visible = False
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
        Me.Label2.Visible = False
        '
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(159, 71)
        Me.dtpDataInizio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(143, 22)
        Me.dtpDataInizio.TabIndex = 3
        Me.dtpDataInizio.Visible = False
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
        Me.Label1.Visible = False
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
        'cbLinguaTrasportoInformazioniAggiuntiveC067
        '
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.FormattingEnabled = True
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Location = New System.Drawing.Point(213, 91)
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Name = "cbLinguaTrasportoInformazioniAggiuntiveC067"
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Size = New System.Drawing.Size(216, 24)
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.TabIndex = 30
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Tag = "T001"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(13, 94)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(163, 17)
        Me.Label124.TabIndex = 32
        Me.Label124.Text = "Lingua informazioni agg."
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(13, 68)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(153, 17)
        Me.Label123.TabIndex = 31
        Me.Label123.Text = "Informazioni aggiuntive"
        '
        'tbTrasportoInformazioniAggiuntiveC067
        '
        Me.tbTrasportoInformazioniAggiuntiveC067.Location = New System.Drawing.Point(213, 65)
        Me.tbTrasportoInformazioniAggiuntiveC067.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbTrasportoInformazioniAggiuntiveC067.MaxLength = 350
        Me.tbTrasportoInformazioniAggiuntiveC067.Name = "tbTrasportoInformazioniAggiuntiveC067"
        Me.tbTrasportoInformazioniAggiuntiveC067.Size = New System.Drawing.Size(755, 22)
        Me.tbTrasportoInformazioniAggiuntiveC067.TabIndex = 29
        Me.tbTrasportoInformazioniAggiuntiveC067.Tag = ""
        '
        'fCambioDestinazioneDAA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 574)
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
        Me.Name = "fCambioDestinazioneDAA"
        Me.Text = "fCambioDestinazioneDAA"
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pMovimenti.ResumeLayout(False)
        Me.tcDAA.ResumeLayout(False)
        Me.tpDati1.ResumeLayout(False)
        Me.gbDocumentoBusiness.ResumeLayout(False)
        Me.gbDocumentoBusiness.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpDati3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.tpDati4.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.tpDati7.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.dgvTrasporto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDAU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pParametri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
