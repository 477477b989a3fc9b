<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordMovimenti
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
        Me.components = New System.ComponentModel.Container
        Me.pbConferma = New System.Windows.Forms.PictureBox
        Me.pbAnnulla = New System.Windows.Forms.PictureBox
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tbTipoRecord = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbProgessivoRecord = New System.Windows.Forms.TextBox
        Me.cbTipoRichiesta = New System.Windows.Forms.ComboBox
        Me.dtpDataDocumento = New System.Windows.Forms.DateTimePicker
        Me.dtpDataSpedizione = New System.Windows.Forms.DateTimePicker
        Me.tbProdotto_CPA = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnCercaProdotto = New System.Windows.Forms.Button
        Me.tbmm_codart = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbProdotto_CADD = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbProdotto_TARIC = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbProdotto_NC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbQta_Lt_Idrati = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbTipoStoccaggio = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbVolumeConfezioni = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbNumeroConfezioni = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbTipoDocumento = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbProgressivoDettagliDAA = New System.Windows.Forms.TextBox
        Me.tbNumLocaleDAA = New System.Windows.Forms.TextBox
        Me.tbNumProgressivoDAA = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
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
        Me.tbAccisaIntestatario = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbSiglaCEE = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbTipoMovimentazione = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbCausaleMovimentazione = New System.Windows.Forms.ComboBox
        Me.tbNote = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbtm_conto = New System.Windows.Forms.TextBox
        Me.tban_descr1 = New System.Windows.Forms.TextBox
        Me.tbQta_Lt_Anidri = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tbNumeroDAS = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.cbPosizioneFiscale = New System.Windows.Forms.ComboBox
        Me.tbAccisaErariale = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.lbAiuto = New System.Windows.Forms.Label
        Me.tbEttogrado = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tbGradoAlcolico = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbUfficioRegistro = New System.Windows.Forms.ComboBox
        Me.cbTipoRegistro = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.tbNumProtocollo = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.tbAnnoProtocollo = New System.Windows.Forms.TextBox
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbConferma
        '
        Me.pbConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbConferma.Image = My.Resources.Resources.imgCheck48
        Me.pbConferma.Location = New System.Drawing.Point(816, 551)
        Me.pbConferma.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pbConferma.Name = "pbConferma"
        Me.pbConferma.Size = New System.Drawing.Size(64, 59)
        Me.pbConferma.TabIndex = 48
        Me.pbConferma.TabStop = False
        '
        'pbAnnulla
        '
        Me.pbAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnnulla.Image = My.Resources.Resources.imgElimina48
        Me.pbAnnulla.Location = New System.Drawing.Point(729, 551)
        Me.pbAnnulla.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pbAnnulla.Name = "pbAnnulla"
        Me.pbAnnulla.Size = New System.Drawing.Size(64, 59)
        Me.pbAnnulla.TabIndex = 47
        Me.pbAnnulla.TabStop = False
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'tbTipoRecord
        '
        Me.tbTipoRecord.Location = New System.Drawing.Point(436, 15)
        Me.tbTipoRecord.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTipoRecord.Name = "tbTipoRecord"
        Me.tbTipoRecord.ReadOnly = True
        Me.tbTipoRecord.Size = New System.Drawing.Size(55, 22)
        Me.tbTipoRecord.TabIndex = 3
        Me.tbTipoRecord.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(568, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(347, 18)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tipo record"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data riferimento"
        '
        'tbProgessivoRecord
        '
        Me.tbProgessivoRecord.Location = New System.Drawing.Point(803, 22)
        Me.tbProgessivoRecord.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProgessivoRecord.Name = "tbProgessivoRecord"
        Me.tbProgessivoRecord.ReadOnly = True
        Me.tbProgessivoRecord.Size = New System.Drawing.Size(55, 22)
        Me.tbProgessivoRecord.TabIndex = 9
        Me.tbProgessivoRecord.TabStop = False
        '
        'cbTipoRichiesta
        '
        Me.cbTipoRichiesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoRichiesta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRichiesta.FormattingEnabled = True
        Me.cbTipoRichiesta.Location = New System.Drawing.Point(648, 15)
        Me.cbTipoRichiesta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoRichiesta.Name = "cbTipoRichiesta"
        Me.cbTipoRichiesta.Size = New System.Drawing.Size(231, 24)
        Me.cbTipoRichiesta.TabIndex = 5
        Me.cbTipoRichiesta.Tag = "ICAD"
        '
        'dtpDataDocumento
        '
        Me.dtpDataDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDataDocumento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataDocumento.Location = New System.Drawing.Point(721, 23)
        Me.dtpDataDocumento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDataDocumento.Name = "dtpDataDocumento"
        Me.dtpDataDocumento.Size = New System.Drawing.Size(139, 22)
        Me.dtpDataDocumento.TabIndex = 5
        Me.dtpDataDocumento.Tag = "I"
        '
        'dtpDataSpedizione
        '
        Me.dtpDataSpedizione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataSpedizione.Location = New System.Drawing.Point(129, 15)
        Me.dtpDataSpedizione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDataSpedizione.Name = "dtpDataSpedizione"
        Me.dtpDataSpedizione.Size = New System.Drawing.Size(127, 22)
        Me.dtpDataSpedizione.TabIndex = 1
        Me.dtpDataSpedizione.Tag = "ICAD"
        '
        'tbProdotto_CPA
        '
        Me.tbProdotto_CPA.Location = New System.Drawing.Point(51, 23)
        Me.tbProdotto_CPA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProdotto_CPA.MaxLength = 4
        Me.tbProdotto_CPA.Name = "tbProdotto_CPA"
        Me.tbProdotto_CPA.Size = New System.Drawing.Size(56, 22)
        Me.tbProdotto_CPA.TabIndex = 1
        Me.tbProdotto_CPA.Tag = "I"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 27)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "CPA"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnCercaProdotto)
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
        Me.GroupBox1.Location = New System.Drawing.Point(16, 111)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(873, 69)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Prodotto"
        '
        'btnCercaProdotto
        '
        Me.btnCercaProdotto.Location = New System.Drawing.Point(456, 22)
        Me.btnCercaProdotto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCercaProdotto.Name = "btnCercaProdotto"
        Me.btnCercaProdotto.Size = New System.Drawing.Size(60, 27)
        Me.btnCercaProdotto.TabIndex = 10
        Me.btnCercaProdotto.Text = "Cerca"
        Me.btnCercaProdotto.UseVisualStyleBackColor = True
        '
        'tbmm_codart
        '
        Me.tbmm_codart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbmm_codart.Location = New System.Drawing.Point(632, 23)
        Me.tbmm_codart.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbmm_codart.MaxLength = 18
        Me.tbmm_codart.Name = "tbmm_codart"
        Me.tbmm_codart.ReadOnly = True
        Me.tbmm_codart.Size = New System.Drawing.Size(232, 22)
        Me.tbmm_codart.TabIndex = 9
        Me.tbmm_codart.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(532, 27)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Codice interno"
        '
        'tbProdotto_CADD
        '
        Me.tbProdotto_CADD.Location = New System.Drawing.Point(403, 23)
        Me.tbProdotto_CADD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProdotto_CADD.MaxLength = 2
        Me.tbProdotto_CADD.Name = "tbProdotto_CADD"
        Me.tbProdotto_CADD.Size = New System.Drawing.Size(48, 22)
        Me.tbProdotto_CADD.TabIndex = 7
        Me.tbProdotto_CADD.Tag = "I"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(352, 27)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "CADD"
        '
        'tbProdotto_TARIC
        '
        Me.tbProdotto_TARIC.Location = New System.Drawing.Point(299, 23)
        Me.tbProdotto_TARIC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProdotto_TARIC.MaxLength = 2
        Me.tbProdotto_TARIC.Name = "tbProdotto_TARIC"
        Me.tbProdotto_TARIC.Size = New System.Drawing.Size(48, 22)
        Me.tbProdotto_TARIC.TabIndex = 5
        Me.tbProdotto_TARIC.Tag = "I"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(245, 27)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "TARIC"
        '
        'tbProdotto_NC
        '
        Me.tbProdotto_NC.Location = New System.Drawing.Point(151, 23)
        Me.tbProdotto_NC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProdotto_NC.MaxLength = 8
        Me.tbProdotto_NC.Name = "tbProdotto_NC"
        Me.tbProdotto_NC.Size = New System.Drawing.Size(88, 22)
        Me.tbProdotto_NC.TabIndex = 3
        Me.tbProdotto_NC.Tag = "I"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(117, 27)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "NC"
        '
        'tbQta_Lt_Idrati
        '
        Me.tbQta_Lt_Idrati.Location = New System.Drawing.Point(117, 199)
        Me.tbQta_Lt_Idrati.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbQta_Lt_Idrati.MaxLength = 10
        Me.tbQta_Lt_Idrati.Name = "tbQta_Lt_Idrati"
        Me.tbQta_Lt_Idrati.Size = New System.Drawing.Size(88, 22)
        Me.tbQta_Lt_Idrati.TabIndex = 9
        Me.tbQta_Lt_Idrati.Tag = "I"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 202)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 17)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Litri idrati"
        '
        'cbTipoStoccaggio
        '
        Me.cbTipoStoccaggio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoStoccaggio.FormattingEnabled = True
        Me.cbTipoStoccaggio.Location = New System.Drawing.Point(117, 244)
        Me.cbTipoStoccaggio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoStoccaggio.Name = "cbTipoStoccaggio"
        Me.cbTipoStoccaggio.Size = New System.Drawing.Size(311, 24)
        Me.cbTipoStoccaggio.TabIndex = 17
        Me.cbTipoStoccaggio.Tag = "I"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 247)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 17)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Stoccaggio"
        '
        'tbVolumeConfezioni
        '
        Me.tbVolumeConfezioni.Location = New System.Drawing.Point(585, 242)
        Me.tbVolumeConfezioni.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbVolumeConfezioni.MaxLength = 7
        Me.tbVolumeConfezioni.Name = "tbVolumeConfezioni"
        Me.tbVolumeConfezioni.Size = New System.Drawing.Size(60, 22)
        Me.tbVolumeConfezioni.TabIndex = 19
        Me.tbVolumeConfezioni.Tag = "I"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(456, 247)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 17)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Volume confezioni"
        '
        'tbNumeroConfezioni
        '
        Me.tbNumeroConfezioni.Location = New System.Drawing.Point(743, 242)
        Me.tbNumeroConfezioni.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumeroConfezioni.MaxLength = 7
        Me.tbNumeroConfezioni.Name = "tbNumeroConfezioni"
        Me.tbNumeroConfezioni.Size = New System.Drawing.Size(59, 22)
        Me.tbNumeroConfezioni.TabIndex = 21
        Me.tbNumeroConfezioni.Tag = "I"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(665, 247)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 17)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Confezioni"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 27)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Tipo"
        '
        'cbTipoDocumento
        '
        Me.cbTipoDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoDocumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoDocumento.FormattingEnabled = True
        Me.cbTipoDocumento.Location = New System.Drawing.Point(64, 23)
        Me.cbTipoDocumento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoDocumento.Name = "cbTipoDocumento"
        Me.cbTipoDocumento.Size = New System.Drawing.Size(155, 24)
        Me.cbTipoDocumento.TabIndex = 1
        Me.cbTipoDocumento.Tag = "ICAD"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tbProgressivoDettagliDAA)
        Me.GroupBox2.Controls.Add(Me.tbNumLocaleDAA)
        Me.GroupBox2.Controls.Add(Me.tbNumProgressivoDAA)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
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
        Me.GroupBox2.Location = New System.Drawing.Point(17, 277)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(863, 129)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Documento"
        '
        'tbProgressivoDettagliDAA
        '
        Me.tbProgressivoDettagliDAA.Location = New System.Drawing.Point(749, 57)
        Me.tbProgressivoDettagliDAA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbProgressivoDettagliDAA.MaxLength = 3
        Me.tbProgressivoDettagliDAA.Name = "tbProgressivoDettagliDAA"
        Me.tbProgressivoDettagliDAA.Size = New System.Drawing.Size(60, 22)
        Me.tbProgressivoDettagliDAA.TabIndex = 22
        Me.tbProgressivoDettagliDAA.Tag = "ICAD"
        '
        'tbNumLocaleDAA
        '
        Me.tbNumLocaleDAA.Location = New System.Drawing.Point(369, 57)
        Me.tbNumLocaleDAA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumLocaleDAA.MaxLength = 22
        Me.tbNumLocaleDAA.Name = "tbNumLocaleDAA"
        Me.tbNumLocaleDAA.Size = New System.Drawing.Size(280, 22)
        Me.tbNumLocaleDAA.TabIndex = 21
        Me.tbNumLocaleDAA.Tag = "ICAD"
        '
        'tbNumProgressivoDAA
        '
        Me.tbNumProgressivoDAA.Location = New System.Drawing.Point(107, 57)
        Me.tbNumProgressivoDAA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumProgressivoDAA.MaxLength = 2
        Me.tbNumProgressivoDAA.Name = "tbNumProgressivoDAA"
        Me.tbNumProgressivoDAA.Size = New System.Drawing.Size(60, 22)
        Me.tbNumProgressivoDAA.TabIndex = 20
        Me.tbNumProgressivoDAA.Tag = "ICAD"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(251, 60)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(112, 17)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "Draft locale DAA"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(673, 60)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 17)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "Riga DAA"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(19, 60)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(79, 17)
        Me.Label41.TabIndex = 17
        Me.Label41.Text = "Progr. DAA"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(756, 101)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 17)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Riga"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(575, 101)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 17)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Numero"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(460, 101)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 17)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Serie"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(319, 101)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 17)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Anno"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(204, 101)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 17)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Tipo"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(19, 101)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(155, 17)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Rif. documento interno:"
        '
        'tbmm_riga
        '
        Me.tbmm_riga.Location = New System.Drawing.Point(801, 97)
        Me.tbmm_riga.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbmm_riga.Name = "tbmm_riga"
        Me.tbmm_riga.ReadOnly = True
        Me.tbmm_riga.Size = New System.Drawing.Size(59, 22)
        Me.tbmm_riga.TabIndex = 16
        Me.tbmm_riga.TabStop = False
        '
        'tbtm_numdoc
        '
        Me.tbtm_numdoc.Location = New System.Drawing.Point(641, 97)
        Me.tbtm_numdoc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbtm_numdoc.Name = "tbtm_numdoc"
        Me.tbtm_numdoc.ReadOnly = True
        Me.tbtm_numdoc.Size = New System.Drawing.Size(73, 22)
        Me.tbtm_numdoc.TabIndex = 14
        Me.tbtm_numdoc.TabStop = False
        '
        'tbtm_serie
        '
        Me.tbtm_serie.Location = New System.Drawing.Point(509, 97)
        Me.tbtm_serie.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbtm_serie.MaxLength = 1
        Me.tbtm_serie.Name = "tbtm_serie"
        Me.tbtm_serie.ReadOnly = True
        Me.tbtm_serie.Size = New System.Drawing.Size(36, 22)
        Me.tbtm_serie.TabIndex = 12
        Me.tbtm_serie.TabStop = False
        '
        'tbtm_anno
        '
        Me.tbtm_anno.Location = New System.Drawing.Point(369, 97)
        Me.tbtm_anno.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbtm_anno.MaxLength = 4
        Me.tbtm_anno.Name = "tbtm_anno"
        Me.tbtm_anno.ReadOnly = True
        Me.tbtm_anno.Size = New System.Drawing.Size(59, 22)
        Me.tbtm_anno.TabIndex = 10
        Me.tbtm_anno.TabStop = False
        '
        'tbtm_tipork
        '
        Me.tbtm_tipork.Location = New System.Drawing.Point(249, 97)
        Me.tbtm_tipork.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbtm_tipork.MaxLength = 4
        Me.tbtm_tipork.Name = "tbtm_tipork"
        Me.tbtm_tipork.ReadOnly = True
        Me.tbtm_tipork.Size = New System.Drawing.Size(36, 22)
        Me.tbtm_tipork.TabIndex = 8
        Me.tbtm_tipork.TabStop = False
        '
        'tbNumeroDocumento
        '
        Me.tbNumeroDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNumeroDocumento.Location = New System.Drawing.Point(323, 23)
        Me.tbNumeroDocumento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumeroDocumento.MaxLength = 21
        Me.tbNumeroDocumento.Name = "tbNumeroDocumento"
        Me.tbNumeroDocumento.Size = New System.Drawing.Size(280, 22)
        Me.tbNumeroDocumento.TabIndex = 3
        Me.tbNumeroDocumento.Tag = "ICAD"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(251, 27)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 17)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Numero"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(673, 27)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 17)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Data"
        '
        'tbAccisaIntestatario
        '
        Me.tbAccisaIntestatario.Location = New System.Drawing.Point(129, 480)
        Me.tbAccisaIntestatario.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAccisaIntestatario.MaxLength = 16
        Me.tbAccisaIntestatario.Name = "tbAccisaIntestatario"
        Me.tbAccisaIntestatario.Size = New System.Drawing.Size(144, 22)
        Me.tbAccisaIntestatario.TabIndex = 34
        Me.tbAccisaIntestatario.Tag = "I"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 482)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 17)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Codice accisa"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(283, 482)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 17)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Stato estero"
        '
        'cbSiglaCEE
        '
        Me.cbSiglaCEE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSiglaCEE.FormattingEnabled = True
        Me.cbSiglaCEE.Location = New System.Drawing.Point(376, 480)
        Me.cbSiglaCEE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbSiglaCEE.Name = "cbSiglaCEE"
        Me.cbSiglaCEE.Size = New System.Drawing.Size(155, 24)
        Me.cbSiglaCEE.TabIndex = 36
        Me.cbSiglaCEE.Tag = "I"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 450)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 17)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Tipo movimentazione"
        '
        'cbTipoMovimentazione
        '
        Me.cbTipoMovimentazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMovimentazione.FormattingEnabled = True
        Me.cbTipoMovimentazione.Location = New System.Drawing.Point(180, 446)
        Me.cbTipoMovimentazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoMovimentazione.Name = "cbTipoMovimentazione"
        Me.cbTipoMovimentazione.Size = New System.Drawing.Size(224, 24)
        Me.cbTipoMovimentazione.TabIndex = 30
        Me.cbTipoMovimentazione.Tag = "IC"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(413, 450)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(165, 17)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "Causale movimentazione"
        '
        'cbCausaleMovimentazione
        '
        Me.cbCausaleMovimentazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCausaleMovimentazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCausaleMovimentazione.FormattingEnabled = True
        Me.cbCausaleMovimentazione.Location = New System.Drawing.Point(588, 446)
        Me.cbCausaleMovimentazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbCausaleMovimentazione.Name = "cbCausaleMovimentazione"
        Me.cbCausaleMovimentazione.Size = New System.Drawing.Size(291, 24)
        Me.cbCausaleMovimentazione.TabIndex = 32
        Me.cbCausaleMovimentazione.Tag = "I"
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(77, 514)
        Me.tbNote.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(801, 22)
        Me.tbNote.TabIndex = 41
        Me.tbNote.Tag = "CDI"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(24, 517)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 17)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Note"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(764, 25)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 17)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Riga"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(552, 482)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 17)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "Conto"
        '
        'tbtm_conto
        '
        Me.tbtm_conto.Location = New System.Drawing.Point(607, 480)
        Me.tbtm_conto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbtm_conto.Name = "tbtm_conto"
        Me.tbtm_conto.ReadOnly = True
        Me.tbtm_conto.Size = New System.Drawing.Size(73, 22)
        Me.tbtm_conto.TabIndex = 38
        Me.tbtm_conto.TabStop = False
        '
        'tban_descr1
        '
        Me.tban_descr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tban_descr1.Location = New System.Drawing.Point(689, 480)
        Me.tban_descr1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tban_descr1.Name = "tban_descr1"
        Me.tban_descr1.ReadOnly = True
        Me.tban_descr1.Size = New System.Drawing.Size(189, 22)
        Me.tban_descr1.TabIndex = 39
        Me.tban_descr1.TabStop = False
        '
        'tbQta_Lt_Anidri
        '
        Me.tbQta_Lt_Anidri.Location = New System.Drawing.Point(316, 199)
        Me.tbQta_Lt_Anidri.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbQta_Lt_Anidri.MaxLength = 10
        Me.tbQta_Lt_Anidri.Name = "tbQta_Lt_Anidri"
        Me.tbQta_Lt_Anidri.Size = New System.Drawing.Size(88, 22)
        Me.tbQta_Lt_Anidri.TabIndex = 11
        Me.tbQta_Lt_Anidri.Tag = "I"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(244, 202)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 17)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Litri anidri"
        '
        'tbNumeroDAS
        '
        Me.tbNumeroDAS.Location = New System.Drawing.Point(129, 414)
        Me.tbNumeroDAS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumeroDAS.MaxLength = 21
        Me.tbNumeroDAS.Name = "tbNumeroDAS"
        Me.tbNumeroDAS.Size = New System.Drawing.Size(237, 22)
        Me.tbNumeroDAS.TabIndex = 24
        Me.tbNumeroDAS.Tag = "ICAD"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(24, 418)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(90, 17)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "Numero DAS"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(388, 418)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 17)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "Pos. fiscale"
        '
        'cbPosizioneFiscale
        '
        Me.cbPosizioneFiscale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPosizioneFiscale.FormattingEnabled = True
        Me.cbPosizioneFiscale.Location = New System.Drawing.Point(477, 414)
        Me.cbPosizioneFiscale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbPosizioneFiscale.Name = "cbPosizioneFiscale"
        Me.cbPosizioneFiscale.Size = New System.Drawing.Size(224, 24)
        Me.cbPosizioneFiscale.TabIndex = 26
        Me.cbPosizioneFiscale.Tag = "IC"
        '
        'tbAccisaErariale
        '
        Me.tbAccisaErariale.Location = New System.Drawing.Point(791, 414)
        Me.tbAccisaErariale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAccisaErariale.MaxLength = 10
        Me.tbAccisaErariale.Name = "tbAccisaErariale"
        Me.tbAccisaErariale.Size = New System.Drawing.Size(88, 22)
        Me.tbAccisaErariale.TabIndex = 28
        Me.tbAccisaErariale.Tag = "I"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(728, 418)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 17)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "Accisa"
        '
        'lbAiuto
        '
        Me.lbAiuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAiuto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbAiuto.Location = New System.Drawing.Point(28, 546)
        Me.lbAiuto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbAiuto.Name = "lbAiuto"
        Me.lbAiuto.Size = New System.Drawing.Size(679, 74)
        Me.lbAiuto.TabIndex = 42
        Me.lbAiuto.Text = "Label33"
        '
        'tbEttogrado
        '
        Me.tbEttogrado.Location = New System.Drawing.Point(527, 199)
        Me.tbEttogrado.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbEttogrado.MaxLength = 17
        Me.tbEttogrado.Name = "tbEttogrado"
        Me.tbEttogrado.Size = New System.Drawing.Size(115, 22)
        Me.tbEttogrado.TabIndex = 13
        Me.tbEttogrado.Tag = "I"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(455, 202)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 17)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "Ettogradi"
        '
        'tbGradoAlcolico
        '
        Me.tbGradoAlcolico.Location = New System.Drawing.Point(800, 199)
        Me.tbGradoAlcolico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbGradoAlcolico.MaxLength = 8
        Me.tbGradoAlcolico.Name = "tbGradoAlcolico"
        Me.tbGradoAlcolico.Size = New System.Drawing.Size(88, 22)
        Me.tbGradoAlcolico.TabIndex = 15
        Me.tbGradoAlcolico.Tag = "I"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(661, 202)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(134, 17)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Grado plato/alcolico"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.cbUfficioRegistro)
        Me.GroupBox3.Controls.Add(Me.cbTipoRegistro)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.tbNumProtocollo)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.tbAnnoProtocollo)
        Me.GroupBox3.Controls.Add(Me.tbProgessivoRecord)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 42)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(872, 62)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dati registro"
        '
        'cbUfficioRegistro
        '
        Me.cbUfficioRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUfficioRegistro.FormattingEnabled = True
        Me.cbUfficioRegistro.Location = New System.Drawing.Point(343, 22)
        Me.cbUfficioRegistro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbUfficioRegistro.Name = "cbUfficioRegistro"
        Me.cbUfficioRegistro.Size = New System.Drawing.Size(167, 24)
        Me.cbUfficioRegistro.TabIndex = 3
        '
        'cbTipoRegistro
        '
        Me.cbTipoRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRegistro.FormattingEnabled = True
        Me.cbTipoRegistro.Location = New System.Drawing.Point(51, 22)
        Me.cbTipoRegistro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoRegistro.Name = "cbTipoRegistro"
        Me.cbTipoRegistro.Size = New System.Drawing.Size(235, 24)
        Me.cbTipoRegistro.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(7, 25)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 17)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Tipo"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(292, 25)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(47, 17)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Ufficio"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(624, 25)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 17)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "Protocollo"
        '
        'tbNumProtocollo
        '
        Me.tbNumProtocollo.Location = New System.Drawing.Point(697, 22)
        Me.tbNumProtocollo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNumProtocollo.MaxLength = 10
        Me.tbNumProtocollo.Name = "tbNumProtocollo"
        Me.tbNumProtocollo.Size = New System.Drawing.Size(65, 22)
        Me.tbNumProtocollo.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(517, 25)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 17)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Anno"
        '
        'tbAnnoProtocollo
        '
        Me.tbAnnoProtocollo.Location = New System.Drawing.Point(561, 22)
        Me.tbAnnoProtocollo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAnnoProtocollo.MaxLength = 4
        Me.tbAnnoProtocollo.Name = "tbAnnoProtocollo"
        Me.tbAnnoProtocollo.Size = New System.Drawing.Size(57, 22)
        Me.tbAnnoProtocollo.TabIndex = 5
        '
        'fRecordMovimenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 626)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tbGradoAlcolico)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.tbEttogrado)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.lbAiuto)
        Me.Controls.Add(Me.tbAccisaErariale)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.cbPosizioneFiscale)
        Me.Controls.Add(Me.tbNumeroDAS)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.tbQta_Lt_Anidri)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.tban_descr1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.tbtm_conto)
        Me.Controls.Add(Me.tbNote)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cbCausaleMovimentazione)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cbTipoMovimentazione)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cbSiglaCEE)
        Me.Controls.Add(Me.tbAccisaIntestatario)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.tbNumeroConfezioni)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tbVolumeConfezioni)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbTipoStoccaggio)
        Me.Controls.Add(Me.tbQta_Lt_Idrati)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbTipoRecord)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTipoRichiesta)
        Me.Controls.Add(Me.dtpDataSpedizione)
        Me.Controls.Add(Me.pbConferma)
        Me.Controls.Add(Me.pbAnnulla)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(901, 580)
        Me.Name = "fRecordMovimenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordMovimenti"
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbConferma As System.Windows.Forms.PictureBox
    Friend WithEvents pbAnnulla As System.Windows.Forms.PictureBox
    Protected Friend WithEvents BS As System.Windows.Forms.BindingSource
    Protected Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents tbTipoRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbProgessivoRecord As System.Windows.Forms.TextBox
    Friend WithEvents cbTipoRichiesta As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDataDocumento As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataSpedizione As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbProdotto_CADD As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_TARIC As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_NC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbProdotto_CPA As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbmm_codart As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbTipoDocumento As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroConfezioni As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbVolumeConfezioni As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbTipoStoccaggio As System.Windows.Forms.ComboBox
    Friend WithEvents tbQta_Lt_Idrati As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbCausaleMovimentazione As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbTipoMovimentazione As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbSiglaCEE As System.Windows.Forms.ComboBox
    Friend WithEvents tbAccisaIntestatario As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroDocumento As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbmm_riga As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_numdoc As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_serie As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_anno As System.Windows.Forms.TextBox
    Friend WithEvents tbtm_tipork As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tbtm_conto As System.Windows.Forms.TextBox
    Friend WithEvents tban_descr1 As System.Windows.Forms.TextBox
    Friend WithEvents tbQta_Lt_Anidri As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tbAccisaErariale As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cbPosizioneFiscale As System.Windows.Forms.ComboBox
    Friend WithEvents tbNumeroDAS As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnCercaProdotto As System.Windows.Forms.Button
    Friend WithEvents lbAiuto As System.Windows.Forms.Label
    Friend WithEvents tbGradoAlcolico As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tbEttogrado As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbNumProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tbAnnoProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents cbUfficioRegistro As System.Windows.Forms.ComboBox
    Friend WithEvents cbTipoRegistro As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoDettagliDAA As System.Windows.Forms.TextBox
    Friend WithEvents tbNumLocaleDAA As System.Windows.Forms.TextBox
    Friend WithEvents tbNumProgressivoDAA As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
End Class
