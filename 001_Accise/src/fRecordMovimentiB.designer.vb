<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordMovimentiB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tban_descr1 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbtm_conto = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.tbNote = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbSiglaCEE = New System.Windows.Forms.ComboBox
        Me.tbAccisaIntestatario = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbNumeroDAS = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbmm_riga = New System.Windows.Forms.TextBox
        Me.tbtm_numdoc = New System.Windows.Forms.TextBox
        Me.tbtm_serie = New System.Windows.Forms.TextBox
        Me.tbtm_anno = New System.Windows.Forms.TextBox
        Me.tbtm_tipork = New System.Windows.Forms.TextBox
        Me.tbNumeroDocumento = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbTipoDocumento = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtpDataDocumento = New System.Windows.Forms.DateTimePicker
        Me.tbNumeroConfezioni = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbQtaConfezione = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cbTipoStoccaggio = New System.Windows.Forms.ComboBox
        Me.tbQta_Kg = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tbmm_codart = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbProdotto_CADD = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbProdotto_TARIC = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbProdotto_NC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbProdotto_CPA = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbTipoRecord = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbProgessivoRecord = New System.Windows.Forms.TextBox
        Me.cbTipoRichiesta = New System.Windows.Forms.ComboBox
        Me.dtpDataSpedizione = New System.Windows.Forms.DateTimePicker
        Me.pbConferma = New System.Windows.Forms.PictureBox
        Me.pbAnnulla = New System.Windows.Forms.PictureBox
        Me.tbQta_Litri = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tbDensitaKgLt = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbTipoMovimentazione = New System.Windows.Forms.ComboBox
        Me.cbCausaleMovimentazione = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbPosizioneFiscale = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Movimentazione prodotti alcolici"
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'tban_descr1
        '
        Me.tban_descr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tban_descr1.Location = New System.Drawing.Point(596, 247)
        Me.tban_descr1.Name = "tban_descr1"
        Me.tban_descr1.ReadOnly = True
        Me.tban_descr1.Size = New System.Drawing.Size(150, 20)
        Me.tban_descr1.TabIndex = 28
        Me.tban_descr1.TabStop = False
        Me.tban_descr1.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(493, 250)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Conto"
        Me.Label28.Visible = False
        '
        'tbtm_conto
        '
        Me.tbtm_conto.Location = New System.Drawing.Point(534, 247)
        Me.tbtm_conto.Name = "tbtm_conto"
        Me.tbtm_conto.ReadOnly = True
        Me.tbtm_conto.Size = New System.Drawing.Size(56, 20)
        Me.tbtm_conto.TabIndex = 27
        Me.tbtm_conto.TabStop = False
        Me.tbtm_conto.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(213, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Riga"
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(59, 353)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(609, 20)
        Me.tbNote.TabIndex = 31
        Me.tbNote.Tag = "CD"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(19, 356)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Note"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(374, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Stato estero"
        '
        'cbSiglaCEE
        '
        Me.cbSiglaCEE.FormattingEnabled = True
        Me.cbSiglaCEE.Location = New System.Drawing.Point(444, 247)
        Me.cbSiglaCEE.Name = "cbSiglaCEE"
        Me.cbSiglaCEE.Size = New System.Drawing.Size(159, 21)
        Me.cbSiglaCEE.TabIndex = 25
        Me.cbSiglaCEE.Tag = "I"
        '
        'tbAccisaIntestatario
        '
        Me.tbAccisaIntestatario.Location = New System.Drawing.Point(127, 247)
        Me.tbAccisaIntestatario.MaxLength = 30
        Me.tbAccisaIntestatario.Name = "tbAccisaIntestatario"
        Me.tbAccisaIntestatario.Size = New System.Drawing.Size(237, 20)
        Me.tbAccisaIntestatario.TabIndex = 23
        Me.tbAccisaIntestatario.Tag = "I"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 250)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Mittente/Destinatario"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tbNumeroDAS)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.tbmm_riga)
        Me.GroupBox2.Controls.Add(Me.tbtm_numdoc)
        Me.GroupBox2.Controls.Add(Me.tbtm_serie)
        Me.GroupBox2.Controls.Add(Me.tbtm_anno)
        Me.GroupBox2.Controls.Add(Me.tbtm_tipork)
        Me.GroupBox2.Controls.Add(Me.tbNumeroDocumento)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cbTipoDocumento)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.dtpDataDocumento)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 157)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(654, 79)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Documento"
        '
        'tbNumeroDAS
        '
        Me.tbNumeroDAS.Location = New System.Drawing.Point(320, 46)
        Me.tbNumeroDAS.MaxLength = 21
        Me.tbNumeroDAS.Name = "tbNumeroDAS"
        Me.tbNumeroDAS.Size = New System.Drawing.Size(191, 20)
        Me.tbNumeroDAS.TabIndex = 7
        Me.tbNumeroDAS.Tag = "ICAD"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(187, 49)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(131, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Numero del DAS collettivo"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(567, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Riga"
        Me.Label27.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(431, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Numero"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(345, 75)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 13)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Serie"
        Me.Label25.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(239, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 13)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Anno"
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(153, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Tipo"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Rif. documento interno:"
        Me.Label22.Visible = False
        '
        'tbmm_riga
        '
        Me.tbmm_riga.Location = New System.Drawing.Point(601, 72)
        Me.tbmm_riga.Name = "tbmm_riga"
        Me.tbmm_riga.ReadOnly = True
        Me.tbmm_riga.Size = New System.Drawing.Size(45, 20)
        Me.tbmm_riga.TabIndex = 16
        Me.tbmm_riga.TabStop = False
        Me.tbmm_riga.Visible = False
        '
        'tbtm_numdoc
        '
        Me.tbtm_numdoc.Location = New System.Drawing.Point(481, 72)
        Me.tbtm_numdoc.Name = "tbtm_numdoc"
        Me.tbtm_numdoc.ReadOnly = True
        Me.tbtm_numdoc.Size = New System.Drawing.Size(56, 20)
        Me.tbtm_numdoc.TabIndex = 14
        Me.tbtm_numdoc.TabStop = False
        Me.tbtm_numdoc.Visible = False
        '
        'tbtm_serie
        '
        Me.tbtm_serie.Location = New System.Drawing.Point(382, 72)
        Me.tbtm_serie.MaxLength = 1
        Me.tbtm_serie.Name = "tbtm_serie"
        Me.tbtm_serie.ReadOnly = True
        Me.tbtm_serie.Size = New System.Drawing.Size(28, 20)
        Me.tbtm_serie.TabIndex = 12
        Me.tbtm_serie.TabStop = False
        Me.tbtm_serie.Visible = False
        '
        'tbtm_anno
        '
        Me.tbtm_anno.Location = New System.Drawing.Point(277, 72)
        Me.tbtm_anno.MaxLength = 4
        Me.tbtm_anno.Name = "tbtm_anno"
        Me.tbtm_anno.ReadOnly = True
        Me.tbtm_anno.Size = New System.Drawing.Size(45, 20)
        Me.tbtm_anno.TabIndex = 10
        Me.tbtm_anno.TabStop = False
        Me.tbtm_anno.Visible = False
        '
        'tbtm_tipork
        '
        Me.tbtm_tipork.Location = New System.Drawing.Point(187, 72)
        Me.tbtm_tipork.MaxLength = 4
        Me.tbtm_tipork.Name = "tbtm_tipork"
        Me.tbtm_tipork.ReadOnly = True
        Me.tbtm_tipork.Size = New System.Drawing.Size(28, 20)
        Me.tbtm_tipork.TabIndex = 8
        Me.tbtm_tipork.TabStop = False
        Me.tbtm_tipork.Visible = False
        '
        'tbNumeroDocumento
        '
        Me.tbNumeroDocumento.Location = New System.Drawing.Point(320, 19)
        Me.tbNumeroDocumento.MaxLength = 21
        Me.tbNumeroDocumento.Name = "tbNumeroDocumento"
        Me.tbNumeroDocumento.Size = New System.Drawing.Size(191, 20)
        Me.tbNumeroDocumento.TabIndex = 3
        Me.tbNumeroDocumento.Tag = "ICAD"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(268, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Numero"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(515, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Data"
        '
        'cbTipoDocumento
        '
        Me.cbTipoDocumento.FormattingEnabled = True
        Me.cbTipoDocumento.Location = New System.Drawing.Point(40, 19)
        Me.cbTipoDocumento.Name = "cbTipoDocumento"
        Me.cbTipoDocumento.Size = New System.Drawing.Size(222, 21)
        Me.cbTipoDocumento.TabIndex = 1
        Me.cbTipoDocumento.Tag = "ICAD"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Tipo"
        '
        'dtpDataDocumento
        '
        Me.dtpDataDocumento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataDocumento.Location = New System.Drawing.Point(551, 19)
        Me.dtpDataDocumento.Name = "dtpDataDocumento"
        Me.dtpDataDocumento.Size = New System.Drawing.Size(95, 20)
        Me.dtpDataDocumento.TabIndex = 5
        Me.dtpDataDocumento.Tag = "I"
        '
        'tbNumeroConfezioni
        '
        Me.tbNumeroConfezioni.Location = New System.Drawing.Point(565, 134)
        Me.tbNumeroConfezioni.MaxLength = 7
        Me.tbNumeroConfezioni.Name = "tbNumeroConfezioni"
        Me.tbNumeroConfezioni.Size = New System.Drawing.Size(45, 20)
        Me.tbNumeroConfezioni.TabIndex = 20
        Me.tbNumeroConfezioni.Tag = "I"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(507, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Confezioni"
        '
        'tbQtaConfezione
        '
        Me.tbQtaConfezione.Location = New System.Drawing.Point(411, 134)
        Me.tbQtaConfezione.MaxLength = 8
        Me.tbQtaConfezione.Name = "tbQtaConfezione"
        Me.tbQtaConfezione.Size = New System.Drawing.Size(46, 20)
        Me.tbQtaConfezione.TabIndex = 18
        Me.tbQtaConfezione.Tag = "I"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(314, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Quant. confezione"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Stoccaggio"
        '
        'cbTipoStoccaggio
        '
        Me.cbTipoStoccaggio.FormattingEnabled = True
        Me.cbTipoStoccaggio.Location = New System.Drawing.Point(86, 131)
        Me.cbTipoStoccaggio.Name = "cbTipoStoccaggio"
        Me.cbTipoStoccaggio.Size = New System.Drawing.Size(186, 21)
        Me.cbTipoStoccaggio.TabIndex = 16
        Me.cbTipoStoccaggio.Tag = "I"
        '
        'tbQta_Kg
        '
        Me.tbQta_Kg.Location = New System.Drawing.Point(86, 100)
        Me.tbQta_Kg.MaxLength = 15
        Me.tbQta_Kg.Name = "tbQta_Kg"
        Me.tbQta_Kg.Size = New System.Drawing.Size(89, 20)
        Me.tbQta_Kg.TabIndex = 10
        Me.tbQta_Kg.Tag = "I"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Quant. Kg"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.tbmm_codart)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.tbProdotto_CADD)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.tbProdotto_TARIC)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.tbProdotto_NC)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.tbProdotto_CPA)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(655, 56)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Prodotto"
        '
        'tbmm_codart
        '
        Me.tbmm_codart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbmm_codart.Location = New System.Drawing.Point(474, 19)
        Me.tbmm_codart.MaxLength = 18
        Me.tbmm_codart.Name = "tbmm_codart"
        Me.tbmm_codart.ReadOnly = True
        Me.tbmm_codart.Size = New System.Drawing.Size(175, 20)
        Me.tbmm_codart.TabIndex = 9
        Me.tbmm_codart.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(393, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Codice interno"
        '
        'tbProdotto_CADD
        '
        Me.tbProdotto_CADD.Location = New System.Drawing.Point(337, 19)
        Me.tbProdotto_CADD.MaxLength = 2
        Me.tbProdotto_CADD.Name = "tbProdotto_CADD"
        Me.tbProdotto_CADD.Size = New System.Drawing.Size(37, 20)
        Me.tbProdotto_CADD.TabIndex = 7
        Me.tbProdotto_CADD.Tag = "I"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(294, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "CADD"
        '
        'tbProdotto_TARIC
        '
        Me.tbProdotto_TARIC.Location = New System.Drawing.Point(243, 19)
        Me.tbProdotto_TARIC.MaxLength = 2
        Me.tbProdotto_TARIC.Name = "tbProdotto_TARIC"
        Me.tbProdotto_TARIC.Size = New System.Drawing.Size(37, 20)
        Me.tbProdotto_TARIC.TabIndex = 5
        Me.tbProdotto_TARIC.Tag = "I"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(200, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "TARIC"
        '
        'tbProdotto_NC
        '
        Me.tbProdotto_NC.Location = New System.Drawing.Point(123, 19)
        Me.tbProdotto_NC.MaxLength = 8
        Me.tbProdotto_NC.Name = "tbProdotto_NC"
        Me.tbProdotto_NC.Size = New System.Drawing.Size(67, 20)
        Me.tbProdotto_NC.TabIndex = 3
        Me.tbProdotto_NC.Tag = "I"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(95, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "NC"
        '
        'tbProdotto_CPA
        '
        Me.tbProdotto_CPA.Location = New System.Drawing.Point(40, 19)
        Me.tbProdotto_CPA.MaxLength = 4
        Me.tbProdotto_CPA.Name = "tbProdotto_CPA"
        Me.tbProdotto_CPA.Size = New System.Drawing.Size(43, 20)
        Me.tbProdotto_CPA.TabIndex = 1
        Me.tbProdotto_CPA.Tag = "I"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "CPA"
        '
        'tbTipoRecord
        '
        Me.tbTipoRecord.Location = New System.Drawing.Point(369, 12)
        Me.tbTipoRecord.Name = "tbTipoRecord"
        Me.tbTipoRecord.ReadOnly = True
        Me.tbTipoRecord.Size = New System.Drawing.Size(42, 20)
        Me.tbTipoRecord.TabIndex = 5
        Me.tbTipoRecord.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(427, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(302, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tipo record"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data riferimento"
        '
        'tbProgessivoRecord
        '
        Me.tbProgessivoRecord.Location = New System.Drawing.Point(248, 12)
        Me.tbProgessivoRecord.Name = "tbProgessivoRecord"
        Me.tbProgessivoRecord.ReadOnly = True
        Me.tbProgessivoRecord.Size = New System.Drawing.Size(45, 20)
        Me.tbProgessivoRecord.TabIndex = 3
        Me.tbProgessivoRecord.TabStop = False
        '
        'cbTipoRichiesta
        '
        Me.cbTipoRichiesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoRichiesta.BackColor = System.Drawing.SystemColors.Window
        Me.cbTipoRichiesta.FormattingEnabled = True
        Me.cbTipoRichiesta.Location = New System.Drawing.Point(487, 12)
        Me.cbTipoRichiesta.Name = "cbTipoRichiesta"
        Me.cbTipoRichiesta.Size = New System.Drawing.Size(181, 21)
        Me.cbTipoRichiesta.TabIndex = 7
        Me.cbTipoRichiesta.Tag = "ICAD"
        '
        'dtpDataSpedizione
        '
        Me.dtpDataSpedizione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataSpedizione.Location = New System.Drawing.Point(98, 12)
        Me.dtpDataSpedizione.Name = "dtpDataSpedizione"
        Me.dtpDataSpedizione.Size = New System.Drawing.Size(96, 20)
        Me.dtpDataSpedizione.TabIndex = 1
        Me.dtpDataSpedizione.Tag = "ICAD"
        '
        'pbConferma
        '
        Me.pbConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbConferma.Image = Global.Accise.My.Resources.Resources.imgCheck48
        Me.pbConferma.Location = New System.Drawing.Point(620, 378)
        Me.pbConferma.Name = "pbConferma"
        Me.pbConferma.Size = New System.Drawing.Size(48, 48)
        Me.pbConferma.TabIndex = 81
        Me.pbConferma.TabStop = False
        '
        'pbAnnulla
        '
        Me.pbAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnnulla.Image = Global.Accise.My.Resources.Resources.imgElimina48
        Me.pbAnnulla.Location = New System.Drawing.Point(555, 378)
        Me.pbAnnulla.Name = "pbAnnulla"
        Me.pbAnnulla.Size = New System.Drawing.Size(48, 48)
        Me.pbAnnulla.TabIndex = 80
        Me.pbAnnulla.TabStop = False
        '
        'tbQta_Litri
        '
        Me.tbQta_Litri.Location = New System.Drawing.Point(325, 100)
        Me.tbQta_Litri.MaxLength = 15
        Me.tbQta_Litri.Name = "tbQta_Litri"
        Me.tbQta_Litri.Size = New System.Drawing.Size(94, 20)
        Me.tbQta_Litri.TabIndex = 12
        Me.tbQta_Litri.Tag = "I"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(241, 103)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(78, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "Quant. lt. a 15°"
        '
        'tbDensitaKgLt
        '
        Me.tbDensitaKgLt.Location = New System.Drawing.Point(565, 100)
        Me.tbDensitaKgLt.MaxLength = 6
        Me.tbDensitaKgLt.Name = "tbDensitaKgLt"
        Me.tbDensitaKgLt.Size = New System.Drawing.Size(71, 20)
        Me.tbDensitaKgLt.TabIndex = 14
        Me.tbDensitaKgLt.Tag = "I"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(482, 103)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Densità a 15°"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Causale"
        '
        'cbTipoMovimentazione
        '
        Me.cbTipoMovimentazione.FormattingEnabled = True
        Me.cbTipoMovimentazione.Location = New System.Drawing.Point(72, 19)
        Me.cbTipoMovimentazione.Name = "cbTipoMovimentazione"
        Me.cbTipoMovimentazione.Size = New System.Drawing.Size(233, 21)
        Me.cbTipoMovimentazione.TabIndex = 1
        Me.cbTipoMovimentazione.Tag = "IC"
        '
        'cbCausaleMovimentazione
        '
        Me.cbCausaleMovimentazione.FormattingEnabled = True
        Me.cbCausaleMovimentazione.Location = New System.Drawing.Point(72, 46)
        Me.cbCausaleMovimentazione.Name = "cbCausaleMovimentazione"
        Me.cbCausaleMovimentazione.Size = New System.Drawing.Size(574, 21)
        Me.cbCausaleMovimentazione.TabIndex = 5
        Me.cbCausaleMovimentazione.Tag = "I"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Tipo"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbPosizioneFiscale)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.cbCausaleMovimentazione)
        Me.GroupBox3.Controls.Add(Me.cbTipoMovimentazione)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 273)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(654, 73)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Movimentazione"
        '
        'cbPosizioneFiscale
        '
        Me.cbPosizioneFiscale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPosizioneFiscale.FormattingEnabled = True
        Me.cbPosizioneFiscale.Location = New System.Drawing.Point(391, 19)
        Me.cbPosizioneFiscale.Name = "cbPosizioneFiscale"
        Me.cbPosizioneFiscale.Size = New System.Drawing.Size(255, 21)
        Me.cbPosizioneFiscale.TabIndex = 3
        Me.cbPosizioneFiscale.Tag = "I"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(333, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Posizione"
        '
        'fRecordMovimentiB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 438)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tbDensitaKgLt)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.tbQta_Litri)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.tban_descr1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.tbtm_conto)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.tbNote)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cbSiglaCEE)
        Me.Controls.Add(Me.tbAccisaIntestatario)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.tbNumeroConfezioni)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tbQtaConfezione)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbTipoStoccaggio)
        Me.Controls.Add(Me.tbQta_Kg)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbTipoRecord)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbProgessivoRecord)
        Me.Controls.Add(Me.cbTipoRichiesta)
        Me.Controls.Add(Me.dtpDataSpedizione)
        Me.Controls.Add(Me.pbConferma)
        Me.Controls.Add(Me.pbAnnulla)
        Me.Name = "fRecordMovimentiB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordMovimentiB"
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents TT As System.Windows.Forms.ToolTip
    Protected Friend WithEvents BS As System.Windows.Forms.BindingSource
    Protected Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents tban_descr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tbtm_conto As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbSiglaCEE As System.Windows.Forms.ComboBox
    Friend WithEvents tbAccisaIntestatario As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tbmm_riga As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_numdoc As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_serie As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_anno As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_tipork As System.Windows.Forms.TextBox
    Friend WithEvents tbNumeroDocumento As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbTipoDocumento As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtpDataDocumento As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbNumeroConfezioni As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbQtaConfezione As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbTipoStoccaggio As System.Windows.Forms.ComboBox
    Friend WithEvents tbQta_Kg As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbmm_codart As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_CADD As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_TARIC As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_NC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_CPA As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbTipoRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbProgessivoRecord As System.Windows.Forms.TextBox
    Friend WithEvents cbTipoRichiesta As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDataSpedizione As System.Windows.Forms.DateTimePicker
    Friend WithEvents pbConferma As System.Windows.Forms.PictureBox
    Friend WithEvents pbAnnulla As System.Windows.Forms.PictureBox
    Friend WithEvents tbQta_Litri As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tbDensitaKgLt As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroDAS As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPosizioneFiscale As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbCausaleMovimentazione As System.Windows.Forms.ComboBox
    Friend WithEvents cbTipoMovimentazione As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
