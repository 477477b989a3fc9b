Partial Class fDAA
    Inherits System.Windows.Forms.Form


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.GroupBox20.Controls.Add(Me.tbProdotto_TARIC)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Controls.Add(Me.tbProdotto_NC)
        Me.GroupBox20.Controls.Add(Me.Label88)
        Me.GroupBox20.Controls.Add(Me.tbProdotto_CPA)
        Me.GroupBox20.Controls.Add(Me.Label89)
        Me.GroupBox20.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox20.Size = New System.Drawing.Size(729, 324)
        Me.GroupBox20.TabIndex = 4
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Dettagli del DAA"
        '
        'lbIstruzioni
        '
        Me.lbIstruzioni.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbIstruzioni.Location = New System.Drawing.Point(5, 286)
        Me.lbIstruzioni.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbIstruzioni.Name = "lbIstruzioni"
        Me.lbIstruzioni.Size = New System.Drawing.Size(641, 29)
        Me.lbIstruzioni.TabIndex = 46
        Me.lbIstruzioni.Text = "Istruzioni"
        '
        'btnSalvaDettagliDAA
        '
        Me.btnSalvaDettagliDAA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaDettagliDAA.Location = New System.Drawing.Point(652, 285)
        Me.btnSalvaDettagliDAA.Name = "btnSalvaDettagliDAA"
        Me.btnSalvaDettagliDAA.Size = New System.Drawing.Size(69, 29)
        Me.btnSalvaDettagliDAA.TabIndex = 45
        Me.btnSalvaDettagliDAA.Text = "Salva"
        Me.btnSalvaDettagliDAA.UseVisualStyleBackColor = True
        '
        'txtProgressivoDAA
        '
        Me.txtProgressivoDAA.Location = New System.Drawing.Point(684, 20)
        Me.txtProgressivoDAA.MaxLength = 5
        Me.txtProgressivoDAA.Name = "txtProgressivoDAA"
        Me.txtProgressivoDAA.ReadOnly = True
        Me.txtProgressivoDAA.Size = New System.Drawing.Size(43, 20)
        Me.txtProgressivoDAA.TabIndex = 44
        Me.txtProgressivoDAA.Tag = "I"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label109)
        Me.GroupBox23.Controls.Add(Me.cbPaeseTerzoOrigine)
        Me.GroupBox23.Controls.Add(Me.cbZonaColtivazione)
        Me.GroupBox23.Controls.Add(Me.cbCategoriaVino)
        Me.GroupBox23.Controls.Add(Me.Label108)
        Me.GroupBox23.Controls.Add(Me.Label105)
        Me.GroupBox23.Controls.Add(Me.cbLinguaAltreInformazioni)
        Me.GroupBox23.Controls.Add(Me.Label106)
        Me.GroupBox23.Controls.Add(Me.Label107)
        Me.GroupBox23.Controls.Add(Me.tbAltreInformazioni)
        Me.GroupBox23.Location = New System.Drawing.Point(5, 219)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox23.Size = New System.Drawing.Size(722, 63)
        Me.GroupBox23.TabIndex = 34
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Vino"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(5, 41)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(86, 13)
        Me.Label109.TabIndex = 36
        Me.Label109.Text = "Altre informazioni"
        '
        'cbPaeseTerzoOrigine
        '
        Me.cbPaeseTerzoOrigine.FormattingEnabled = True
        Me.cbPaeseTerzoOrigine.Location = New System.Drawing.Point(600, 15)
        Me.cbPaeseTerzoOrigine.Margin = New System.Windows.Forms.Padding(2)
        Me.cbPaeseTerzoOrigine.Name = "cbPaeseTerzoOrigine"
        Me.cbPaeseTerzoOrigine.Size = New System.Drawing.Size(120, 21)
        Me.cbPaeseTerzoOrigine.TabIndex = 35
        Me.cbPaeseTerzoOrigine.Tag = "T005"
        '
        'cbZonaColtivazione
        '
        Me.cbZonaColtivazione.FormattingEnabled = True
        Me.cbZonaColtivazione.Location = New System.Drawing.Point(361, 15)
        Me.cbZonaColtivazione.Margin = New System.Windows.Forms.Padding(2)
        Me.cbZonaColtivazione.Name = "cbZonaColtivazione"
        Me.cbZonaColtivazione.Size = New System.Drawing.Size(120, 21)
        Me.cbZonaColtivazione.TabIndex = 34
        Me.cbZonaColtivazione.Tag = "T019"
        '
        'cbCategoriaVino
        '
        Me.cbCategoriaVino.FormattingEnabled = True
        Me.cbCategoriaVino.Location = New System.Drawing.Point(85, 15)
        Me.cbCategoriaVino.Margin = New System.Windows.Forms.Padding(2)
        Me.cbCategoriaVino.Name = "cbCategoriaVino"
        Me.cbCategoriaVino.Size = New System.Drawing.Size(175, 21)
        Me.cbCategoriaVino.TabIndex = 33
        Me.cbCategoriaVino.Tag = "T018"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(262, 18)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(91, 13)
        Me.Label108.TabIndex = 32
        Me.Label108.Text = "Zona coltivazione"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(487, 18)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(108, 13)
        Me.Label105.TabIndex = 30
        Me.Label105.Text = "Paese terzo di origine"
        '
        'cbLinguaAltreInformazioni
        '
        Me.cbLinguaAltreInformazioni.FormattingEnabled = True
        Me.cbLinguaAltreInformazioni.Location = New System.Drawing.Point(600, 38)
        Me.cbLinguaAltreInformazioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaAltreInformazioni.Name = "cbLinguaAltreInformazioni"
        Me.cbLinguaAltreInformazioni.Size = New System.Drawing.Size(120, 21)
        Me.cbLinguaAltreInformazioni.TabIndex = 29
        Me.cbLinguaAltreInformazioni.Tag = "T001"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(554, 41)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(39, 13)
        Me.Label106.TabIndex = 28
        Me.Label106.Text = "Lingua"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(5, 18)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(75, 13)
        Me.Label107.TabIndex = 27
        Me.Label107.Text = "Categoria vino"
        '
        'tbAltreInformazioni
        '
        Me.tbAltreInformazioni.Location = New System.Drawing.Point(98, 40)
        Me.tbAltreInformazioni.MaxLength = 350
        Me.tbAltreInformazioni.Name = "tbAltreInformazioni"
        Me.tbAltreInformazioni.Size = New System.Drawing.Size(452, 20)
        Me.tbAltreInformazioni.TabIndex = 26
        Me.tbAltreInformazioni.Tag = "I"
        '
        'cbLinguaMarchioProdotti
        '
        Me.cbLinguaMarchioProdotti.FormattingEnabled = True
        Me.cbLinguaMarchioProdotti.Location = New System.Drawing.Point(570, 195)
        Me.cbLinguaMarchioProdotti.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaMarchioProdotti.Name = "cbLinguaMarchioProdotti"
        Me.cbLinguaMarchioProdotti.Size = New System.Drawing.Size(157, 21)
        Me.cbLinguaMarchioProdotti.TabIndex = 43
        Me.cbLinguaMarchioProdotti.Tag = "T001"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(523, 197)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(39, 13)
        Me.Label103.TabIndex = 42
        Me.Label103.Text = "Lingua"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(10, 196)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(100, 13)
        Me.Label104.TabIndex = 41
        Me.Label104.Text = "Marchio dei prodotti"
        '
        'tbMarchioProdotti
        '
        Me.tbMarchioProdotti.Location = New System.Drawing.Point(138, 193)
        Me.tbMarchioProdotti.MaxLength = 350
        Me.tbMarchioProdotti.Name = "tbMarchioProdotti"
        Me.tbMarchioProdotti.Size = New System.Drawing.Size(372, 20)
        Me.tbMarchioProdotti.TabIndex = 40
        Me.tbMarchioProdotti.Tag = "I"
        '
        'cbLinguaDescrizioneCommerciale
        '
        Me.cbLinguaDescrizioneCommerciale.FormattingEnabled = True
        Me.cbLinguaDescrizioneCommerciale.Location = New System.Drawing.Point(570, 169)
        Me.cbLinguaDescrizioneCommerciale.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaDescrizioneCommerciale.Name = "cbLinguaDescrizioneCommerciale"
        Me.cbLinguaDescrizioneCommerciale.Size = New System.Drawing.Size(157, 21)
        Me.cbLinguaDescrizioneCommerciale.TabIndex = 39
        Me.cbLinguaDescrizioneCommerciale.Tag = "T001"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(523, 171)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(39, 13)
        Me.Label101.TabIndex = 38
        Me.Label101.Text = "Lingua"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(10, 170)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(124, 13)
        Me.Label102.TabIndex = 37
        Me.Label102.Text = "Descrizione commerciale"
        '
        'tbDescrizioneCommerciale
        '
        Me.tbDescrizioneCommerciale.Location = New System.Drawing.Point(138, 167)
        Me.tbDescrizioneCommerciale.MaxLength = 350
        Me.tbDescrizioneCommerciale.Name = "tbDescrizioneCommerciale"
        Me.tbDescrizioneCommerciale.Size = New System.Drawing.Size(372, 20)
        Me.tbDescrizioneCommerciale.TabIndex = 36
        Me.tbDescrizioneCommerciale.Tag = "I"
        '
        'tbProdotto_AAMS
        '
        Me.tbProdotto_AAMS.Location = New System.Drawing.Point(562, 20)
        Me.tbProdotto_AAMS.MaxLength = 5
        Me.tbProdotto_AAMS.Name = "tbProdotto_AAMS"
        Me.tbProdotto_AAMS.Size = New System.Drawing.Size(43, 20)
        Me.tbProdotto_AAMS.TabIndex = 35
        Me.tbProdotto_AAMS.Tag = "I"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(442, 24)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(115, 13)
        Me.Label100.TabIndex = 34
        Me.Label100.Text = "Codice prodotto AAMS"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.tbDimensioniProduttore)
        Me.GroupBox22.Controls.Add(Me.Label99)
        Me.GroupBox22.Controls.Add(Me.cbLinguaDenominazioneOrigine)
        Me.GroupBox22.Controls.Add(Me.Label97)
        Me.GroupBox22.Controls.Add(Me.Label98)
        Me.GroupBox22.Controls.Add(Me.tbDenominazioneOrigine)
        Me.GroupBox22.Location = New System.Drawing.Point(5, 120)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox22.Size = New System.Drawing.Size(722, 37)
        Me.GroupBox22.TabIndex = 33
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Denominazione di origine"
        '
        'tbDimensioniProduttore
        '
        Me.tbDimensioniProduttore.Location = New System.Drawing.Point(638, 15)
        Me.tbDimensioniProduttore.MaxLength = 15
        Me.tbDimensioniProduttore.Name = "tbDimensioniProduttore"
        Me.tbDimensioniProduttore.Size = New System.Drawing.Size(80, 20)
        Me.tbDimensioniProduttore.TabIndex = 31
        Me.tbDimensioniProduttore.Tag = "NUM"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(518, 18)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(109, 13)
        Me.Label99.TabIndex = 30
        Me.Label99.Text = "Dimensioni produttore"
        '
        'cbLinguaDenominazioneOrigine
        '
        Me.cbLinguaDenominazioneOrigine.FormattingEnabled = True
        Me.cbLinguaDenominazioneOrigine.Location = New System.Drawing.Point(385, 14)
        Me.cbLinguaDenominazioneOrigine.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaDenominazioneOrigine.Name = "cbLinguaDenominazioneOrigine"
        Me.cbLinguaDenominazioneOrigine.Size = New System.Drawing.Size(120, 21)
        Me.cbLinguaDenominazioneOrigine.TabIndex = 29
        Me.cbLinguaDenominazioneOrigine.Tag = "T001"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(341, 18)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(39, 13)
        Me.Label97.TabIndex = 28
        Me.Label97.Text = "Lingua"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(5, 18)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(62, 13)
        Me.Label98.TabIndex = 27
        Me.Label98.Text = "Descrizione"
        '
        'tbDenominazioneOrigine
        '
        Me.tbDenominazioneOrigine.Location = New System.Drawing.Point(73, 15)
        Me.tbDenominazioneOrigine.MaxLength = 350
        Me.tbDenominazioneOrigine.Name = "tbDenominazioneOrigine"
        Me.tbDenominazioneOrigine.Size = New System.Drawing.Size(256, 20)
        Me.tbDenominazioneOrigine.TabIndex = 26
        Me.tbDenominazioneOrigine.Tag = "I"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.cbLinguaContrassegnoFiscale)
        Me.GroupBox21.Controls.Add(Me.Label96)
        Me.GroupBox21.Controls.Add(Me.Label95)
        Me.GroupBox21.Controls.Add(Me.tbContrassegnoFiscale)
        Me.GroupBox21.Controls.Add(Me.ckUsoContrassegnoFiscale)
        Me.GroupBox21.Location = New System.Drawing.Point(5, 74)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox21.Size = New System.Drawing.Size(722, 37)
        Me.GroupBox21.TabIndex = 32
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Contrassegno fiscale"
        '
        'cbLinguaContrassegnoFiscale
        '
        Me.cbLinguaContrassegnoFiscale.FormattingEnabled = True
        Me.cbLinguaContrassegnoFiscale.Location = New System.Drawing.Point(561, 14)
        Me.cbLinguaContrassegnoFiscale.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaContrassegnoFiscale.Name = "cbLinguaContrassegnoFiscale"
        Me.cbLinguaContrassegnoFiscale.Size = New System.Drawing.Size(157, 21)
        Me.cbLinguaContrassegnoFiscale.TabIndex = 29
        Me.cbLinguaContrassegnoFiscale.Tag = "T001"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(518, 16)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(39, 13)
        Me.Label96.TabIndex = 28
        Me.Label96.Text = "Lingua"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(182, 16)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 13)
        Me.Label95.TabIndex = 27
        Me.Label95.Text = "Descrizione"
        '
        'tbContrassegnoFiscale
        '
        Me.tbContrassegnoFiscale.Location = New System.Drawing.Point(249, 14)
        Me.tbContrassegnoFiscale.MaxLength = 350
        Me.tbContrassegnoFiscale.Name = "tbContrassegnoFiscale"
        Me.tbContrassegnoFiscale.Size = New System.Drawing.Size(256, 20)
        Me.tbContrassegnoFiscale.TabIndex = 26
        Me.tbContrassegnoFiscale.Tag = "I"
        '
        'ckUsoContrassegnoFiscale
        '
        Me.ckUsoContrassegnoFiscale.AutoSize = True
        Me.ckUsoContrassegnoFiscale.Location = New System.Drawing.Point(6, 15)
        Me.ckUsoContrassegnoFiscale.Margin = New System.Windows.Forms.Padding(2)
        Me.ckUsoContrassegnoFiscale.Name = "ckUsoContrassegnoFiscale"
        Me.ckUsoContrassegnoFiscale.Size = New System.Drawing.Size(145, 17)
        Me.ckUsoContrassegnoFiscale.TabIndex = 0
        Me.ckUsoContrassegnoFiscale.Text = "Uso contrassegno fiscale"
        Me.ckUsoContrassegnoFiscale.UseVisualStyleBackColor = True
        '
        'tbGradoPlato
        '
        Me.tbGradoPlato.Location = New System.Drawing.Point(678, 48)
        Me.tbGradoPlato.MaxLength = 6
        Me.tbGradoPlato.Name = "tbGradoPlato"
        Me.tbGradoPlato.Size = New System.Drawing.Size(49, 20)
        Me.tbGradoPlato.TabIndex = 31
        Me.tbGradoPlato.Tag = "DEC"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(622, 50)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(47, 13)
        Me.Label200.TabIndex = 30
        Me.Label200.Text = "Gr. plato"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbGradoAlcolico
        '
        Me.tbGradoAlcolico.Location = New System.Drawing.Point(556, 50)
        Me.tbGradoAlcolico.MaxLength = 6
        Me.tbGradoAlcolico.Name = "tbGradoAlcolico"
        Me.tbGradoAlcolico.Size = New System.Drawing.Size(49, 20)
        Me.tbGradoAlcolico.TabIndex = 29
        Me.tbGradoAlcolico.Tag = "DEC"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(490, 52)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(60, 13)
        Me.Label94.TabIndex = 28
        Me.Label94.Text = "Gr. alcolico"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbDensita
        '
        Me.tbDensita.Location = New System.Drawing.Point(434, 50)
        Me.tbDensita.MaxLength = 6
        Me.tbDensita.Name = "tbDensita"
        Me.tbDensita.Size = New System.Drawing.Size(49, 20)
        Me.tbDensita.TabIndex = 27
        Me.tbDensita.Tag = "DEC"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(386, 52)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(43, 13)
        Me.Label90.TabIndex = 26
        Me.Label90.Text = "Densità"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbPesoNetto
        '
        Me.tbPesoNetto.Location = New System.Drawing.Point(317, 50)
        Me.tbPesoNetto.MaxLength = 16
        Me.tbPesoNetto.Name = "tbPesoNetto"
        Me.tbPesoNetto.Size = New System.Drawing.Size(62, 20)
        Me.tbPesoNetto.TabIndex = 25
        Me.tbPesoNetto.Tag = "DEC"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(254, 52)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(58, 13)
        Me.Label91.TabIndex = 24
        Me.Label91.Text = "Peso netto"
        '
        'tbPesoLordo
        '
        Me.tbPesoLordo.Location = New System.Drawing.Point(185, 50)
        Me.tbPesoLordo.MaxLength = 16
        Me.tbPesoLordo.Name = "tbPesoLordo"
        Me.tbPesoLordo.Size = New System.Drawing.Size(60, 20)
        Me.tbPesoLordo.TabIndex = 23
        Me.tbPesoLordo.Tag = "DEC"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(128, 52)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(57, 13)
        Me.Label92.TabIndex = 22
        Me.Label92.Text = "Peso lordo"
        '
        'tbQuantita
        '
        Me.tbQuantita.Location = New System.Drawing.Point(56, 50)
        Me.tbQuantita.MaxLength = 16
        Me.tbQuantita.Name = "tbQuantita"
        Me.tbQuantita.Size = New System.Drawing.Size(66, 20)
        Me.tbQuantita.TabIndex = 21
        Me.tbQuantita.Tag = "DEC"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(5, 52)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(47, 13)
        Me.Label93.TabIndex = 20
        Me.Label93.Text = "Quantità"
        '
        'btnCercaProdotto
        '
        Me.btnCercaProdotto.Location = New System.Drawing.Point(348, 18)
        Me.btnCercaProdotto.Name = "btnCercaProdotto"
        Me.btnCercaProdotto.Size = New System.Drawing.Size(45, 22)
        Me.btnCercaProdotto.TabIndex = 19
        Me.btnCercaProdotto.Text = "Cerca"
        Me.btnCercaProdotto.UseVisualStyleBackColor = True
        '
        'tbProdotto_CADD
        '
        Me.tbProdotto_CADD.Location = New System.Drawing.Point(306, 20)
        Me.tbProdotto_CADD.MaxLength = 4
        Me.tbProdotto_CADD.Name = "tbProdotto_CADD"
        Me.tbProdotto_CADD.Size = New System.Drawing.Size(37, 20)
        Me.tbProdotto_CADD.TabIndex = 18
        Me.tbProdotto_CADD.Tag = "I"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(268, 23)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(37, 13)
        Me.Label86.TabIndex = 17
        Me.Label86.Text = "CADD"
        '
        'tbProdotto_TARIC
        '
        Me.tbProdotto_TARIC.Location = New System.Drawing.Point(228, 20)
        Me.tbProdotto_TARIC.MaxLength = 2
        Me.tbProdotto_TARIC.Name = "tbProdotto_TARIC"
        Me.tbProdotto_TARIC.Size = New System.Drawing.Size(37, 20)
        Me.tbProdotto_TARIC.TabIndex = 16
        Me.tbProdotto_TARIC.Tag = "NUM"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(188, 23)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(39, 13)
        Me.Label87.TabIndex = 15
        Me.Label87.Text = "TARIC"
        '
        'tbProdotto_NC
        '
        Me.tbProdotto_NC.Location = New System.Drawing.Point(117, 20)
        Me.tbProdotto_NC.MaxLength = 8
        Me.tbProdotto_NC.Name = "tbProdotto_NC"
        Me.tbProdotto_NC.Size = New System.Drawing.Size(67, 20)
        Me.tbProdotto_NC.TabIndex = 14
        Me.tbProdotto_NC.Tag = "I"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(92, 23)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(22, 13)
        Me.Label88.TabIndex = 13
        Me.Label88.Text = "NC"
        '
        'tbProdotto_CPA
        '
        Me.tbProdotto_CPA.Location = New System.Drawing.Point(42, 20)
        Me.tbProdotto_CPA.MaxLength = 4
        Me.tbProdotto_CPA.Name = "tbProdotto_CPA"
        Me.tbProdotto_CPA.Size = New System.Drawing.Size(43, 20)
        Me.tbProdotto_CPA.TabIndex = 12
        Me.tbProdotto_CPA.Tag = "I"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(5, 23)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(28, 13)
        Me.Label89.TabIndex = 11
        Me.Label89.Text = "CPA"
        '
        'dgvDettagliDAA
        '
        Me.dgvDettagliDAA.AllowUserToAddRows = False
        Me.dgvDettagliDAA.AllowUserToResizeRows = False
        Me.dgvDettagliDAA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDettagliDAA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDettagliDAA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoDAA, Me.btnImballaggi, Me.btnTrattamentiVino, Me.CodiceCPA, Me.CodiceNC, Me.Quantita, Me.PesoLordo, Me.PesoNetto, Me.Densita, Me.GradoAlcolico, Me.GradoPlato, Me.ContrassegnoFiscale, Me.LinguaContrassegnoFiscale, Me.UsoContrassegnoFiscale, Me.DenominazioneOrigine, Me.LinguaDenominazioneOrigine, Me.DimensioniProduttore, Me.CodiceTARIC, Me.CodiceCADD, Me.CodiceAAMS, Me.DescrizioneCommerciale, Me.LinguaDescrizioneCommerciale, Me.MarchioProdotti, Me.LinguaMarchioProdotti, Me.CategoriaVino, Me.ZonaColtivazione, Me.PaeseTerzoOrigine, Me.AltreInformazioni, Me.LinguaAltreInformazioni, Me.Imballaggi, Me.TrattamentiVino})
        Me.dgvDettagliDAA.Location = New System.Drawing.Point(5, 328)
        Me.dgvDettagliDAA.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvDettagliDAA.MultiSelect = False
        Me.dgvDettagliDAA.Name = "dgvDettagliDAA"
        Me.dgvDettagliDAA.ReadOnly = True
        Me.dgvDettagliDAA.RowTemplate.Height = 24
        Me.dgvDettagliDAA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDettagliDAA.Size = New System.Drawing.Size(726, 50)
        Me.dgvDettagliDAA.TabIndex = 3
        '
        'ProgressivoDAA
        '
        Me.ProgressivoDAA.HeaderText = "Progr."
        Me.ProgressivoDAA.Name = "ProgressivoDAA"
        Me.ProgressivoDAA.ReadOnly = True
        '
        'btnImballaggi
        '
        Me.btnImballaggi.HeaderText = ""
        Me.btnImballaggi.Name = "btnImballaggi"
        Me.btnImballaggi.ReadOnly = True
        Me.btnImballaggi.Text = "Imballaggi"
        Me.btnImballaggi.UseColumnTextForButtonValue = True
        '
        'btnTrattamentiVino
        '
        Me.btnTrattamentiVino.HeaderText = ""
        Me.btnTrattamentiVino.Name = "btnTrattamentiVino"
        Me.btnTrattamentiVino.ReadOnly = True
        Me.btnTrattamentiVino.Text = "Trattamenti vino"
        Me.btnTrattamentiVino.UseColumnTextForButtonValue = True
        '
        'CodiceCPA
        '
        Me.CodiceCPA.HeaderText = "CPA"
        Me.CodiceCPA.Name = "CodiceCPA"
        Me.CodiceCPA.ReadOnly = True
        '
        'CodiceNC
        '
        Me.CodiceNC.HeaderText = "Codice NC"
        Me.CodiceNC.Name = "CodiceNC"
        Me.CodiceNC.ReadOnly = True
        '
        'Quantita
        '
        Me.Quantita.HeaderText = "Quantità"
        Me.Quantita.Name = "Quantita"
        Me.Quantita.ReadOnly = True
        '
        'PesoLordo
        '
        Me.PesoLordo.HeaderText = "P. Lordo"
        Me.PesoLordo.Name = "PesoLordo"
        Me.PesoLordo.ReadOnly = True
        '
        'PesoNetto
        '
        Me.PesoNetto.HeaderText = "P. Netto"
        Me.PesoNetto.Name = "PesoNetto"
        Me.PesoNetto.ReadOnly = True
        '
        'Densita
        '
        Me.Densita.HeaderText = "Densità"
        Me.Densita.Name = "Densita"
        Me.Densita.ReadOnly = True
        '
        'GradoAlcolico
        '
        Me.GradoAlcolico.HeaderText = "G. Alcolico"
        Me.GradoAlcolico.Name = "GradoAlcolico"
        Me.GradoAlcolico.ReadOnly = True
        '
        'GradoPlato
        '
        Me.GradoPlato.HeaderText = "G. Plato"
        Me.GradoPlato.Name = "GradoPlato"
        Me.GradoPlato.ReadOnly = True
        '
        'ContrassegnoFiscale
        '
        Me.ContrassegnoFiscale.HeaderText = "Contrassegno"
        Me.ContrassegnoFiscale.Name = "ContrassegnoFiscale"
        Me.ContrassegnoFiscale.ReadOnly = True
        '
        'LinguaContrassegnoFiscale
        '
        Me.LinguaContrassegnoFiscale.HeaderText = "L. Contrassegno"
        Me.LinguaContrassegnoFiscale.Name = "LinguaContrassegnoFiscale"
        Me.LinguaContrassegnoFiscale.ReadOnly = True
        '
        'UsoContrassegnoFiscale
        '
        Me.UsoContrassegnoFiscale.HeaderText = "Uso Contrassegno"
        Me.UsoContrassegnoFiscale.Name = "UsoContrassegnoFiscale"
        Me.UsoContrassegnoFiscale.ReadOnly = True
        '
        'DenominazioneOrigine
        '
        Me.DenominazioneOrigine.HeaderText = "Denominazione origine"
        Me.DenominazioneOrigine.Name = "DenominazioneOrigine"
        Me.DenominazioneOrigine.ReadOnly = True
        '
        'LinguaDenominazioneOrigine
        '
        Me.LinguaDenominazioneOrigine.HeaderText = "L. Denominazione"
        Me.LinguaDenominazioneOrigine.Name = "LinguaDenominazioneOrigine"
        Me.LinguaDenominazioneOrigine.ReadOnly = True
        '
        'DimensioniProduttore
        '
        Me.DimensioniProduttore.HeaderText = "Dimensioni"
        Me.DimensioniProduttore.Name = "DimensioniProduttore"
        Me.DimensioniProduttore.ReadOnly = True
        '
        'CodiceTARIC
        '
        Me.CodiceTARIC.HeaderText = "TARIC"
        Me.CodiceTARIC.Name = "CodiceTARIC"
        Me.CodiceTARIC.ReadOnly = True
        '
        'CodiceCADD
        '
        Me.CodiceCADD.HeaderText = "CADD"
        Me.CodiceCADD.Name = "CodiceCADD"
        Me.CodiceCADD.ReadOnly = True
        '
        'CodiceAAMS
        '
        Me.CodiceAAMS.HeaderText = "AAMS"
        Me.CodiceAAMS.Name = "CodiceAAMS"
        Me.CodiceAAMS.ReadOnly = True
        '
        'DescrizioneCommerciale
        '
        Me.DescrizioneCommerciale.HeaderText = "Descrizione comm."
        Me.DescrizioneCommerciale.Name = "DescrizioneCommerciale"
        Me.DescrizioneCommerciale.ReadOnly = True
        '
        'LinguaDescrizioneCommerciale
        '
        Me.LinguaDescrizioneCommerciale.HeaderText = "L. Descrizione"
        Me.LinguaDescrizioneCommerciale.Name = "LinguaDescrizioneCommerciale"
        Me.LinguaDescrizioneCommerciale.ReadOnly = True
        '
        'MarchioProdotti
        '
        Me.MarchioProdotti.HeaderText = "Marchio prodotti"
        Me.MarchioProdotti.Name = "MarchioProdotti"
        Me.MarchioProdotti.ReadOnly = True
        '
        'LinguaMarchioProdotti
        '
        Me.LinguaMarchioProdotti.HeaderText = "L. Marchio"
        Me.LinguaMarchioProdotti.Name = "LinguaMarchioProdotti"
        Me.LinguaMarchioProdotti.ReadOnly = True
        '
        'CategoriaVino
        '
        Me.CategoriaVino.HeaderText = "Categoria vino"
        Me.CategoriaVino.Name = "CategoriaVino"
        Me.CategoriaVino.ReadOnly = True
        '
        'ZonaColtivazione
        '
        Me.ZonaColtivazione.HeaderText = "Zona coltivazione"
        Me.ZonaColtivazione.Name = "ZonaColtivazione"
        Me.ZonaColtivazione.ReadOnly = True
        '
        'PaeseTerzoOrigine
        '
        Me.PaeseTerzoOrigine.HeaderText = "Paese terzo di origine"
        Me.PaeseTerzoOrigine.Name = "PaeseTerzoOrigine"
        Me.PaeseTerzoOrigine.ReadOnly = True
        '
        'AltreInformazioni
        '
        Me.AltreInformazioni.HeaderText = "Altre informazioni"
        Me.AltreInformazioni.Name = "AltreInformazioni"
        Me.AltreInformazioni.ReadOnly = True
        '
        'LinguaAltreInformazioni
        '
        Me.LinguaAltreInformazioni.HeaderText = "L. informazioni"
        Me.LinguaAltreInformazioni.Name = "LinguaAltreInformazioni"
        Me.LinguaAltreInformazioni.ReadOnly = True
        '
        'Imballaggi
        '
        Me.Imballaggi.HeaderText = "Imballaggi"
        Me.Imballaggi.Name = "Imballaggi"
        Me.Imballaggi.ReadOnly = True
        Me.Imballaggi.Visible = False
        '
        'TrattamentiVino
        '
        Me.TrattamentiVino.HeaderText = "Trattamenti"
        Me.TrattamentiVino.Name = "TrattamentiVino"
        Me.TrattamentiVino.ReadOnly = True
        Me.TrattamentiVino.Visible = False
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Cauzione disponibile"
        Me.Label12.Visible = False
        '
        'tbCauzioneDisponibile
        '
        Me.tbCauzioneDisponibile.Location = New System.Drawing.Point(119, 141)
        Me.tbCauzioneDisponibile.Name = "tbCauzioneDisponibile"
        Me.tbCauzioneDisponibile.Size = New System.Drawing.Size(108, 20)
        Me.tbCauzioneDisponibile.TabIndex = 7
        Me.tbCauzioneDisponibile.Visible = False
        '
        'dtpDataFine
        '
        Me.dtpDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFine.Location = New System.Drawing.Point(119, 98)
        Me.dtpDataFine.Name = "dtpDataFine"
        Me.dtpDataFine.Size = New System.Drawing.Size(108, 20)
        Me.dtpDataFine.TabIndex = 5
        Me.dtpDataFine.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Data fine"
        Me.Label2.Visible = False
        '
        'dtpDataInizio
        '
        Me.dtpDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInizio.Location = New System.Drawing.Point(119, 58)
        Me.dtpDataInizio.Name = "dtpDataInizio"
        Me.dtpDataInizio.Size = New System.Drawing.Size(108, 20)
        Me.dtpDataInizio.TabIndex = 3
        Me.dtpDataInizio.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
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
        'tbTrasportoInformazioniAggiuntiveC067
        '
        Me.tbTrasportoInformazioniAggiuntiveC067.Location = New System.Drawing.Point(153, 52)
        Me.tbTrasportoInformazioniAggiuntiveC067.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportoInformazioniAggiuntiveC067.MaxLength = 182
        Me.tbTrasportoInformazioniAggiuntiveC067.Name = "tbTrasportoInformazioniAggiuntiveC067"
        Me.tbTrasportoInformazioniAggiuntiveC067.Size = New System.Drawing.Size(360, 20)
        Me.tbTrasportoInformazioniAggiuntiveC067.TabIndex = 17
        Me.tbTrasportoInformazioniAggiuntiveC067.Tag = ""
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(10, 55)
        Me.Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(115, 13)
        Me.Label123.TabIndex = 27
        Me.Label123.Text = "Informazioni aggiuntive"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(517, 55)
        Me.Label124.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(39, 13)
        Me.Label124.TabIndex = 28
        Me.Label124.Text = "Lingua"
        '
        'cbLinguaTrasportoInformazioniAggiuntiveC067
        '
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.FormattingEnabled = True
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Location = New System.Drawing.Point(560, 52)
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Name = "cbLinguaTrasportoInformazioniAggiuntiveC067"
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Size = New System.Drawing.Size(163, 21)
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.TabIndex = 18
        Me.cbLinguaTrasportoInformazioniAggiuntiveC067.Tag = "T001"
        '
        'fDAA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 466)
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
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "fDAA"
        Me.Text = "fDAA"
        Me.ssMenu.ResumeLayout(False)
        Me.ssMenu.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pMovimenti.ResumeLayout(False)
        Me.tcDAA.ResumeLayout(False)
        Me.tpDati1.ResumeLayout(False)
        Me.gbDocumentoBusiness.ResumeLayout(False)
        Me.gbDocumentoBusiness.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpDati2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tpDati3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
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
        Me.tpDati5.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.tpDati6.ResumeLayout(False)
        CType(Me.dgvGaranti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDati7.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.dgvTrasporto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDAU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDati8.ResumeLayout(False)
        CType(Me.dgvCertificati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDati9.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.dgvDettagliDAA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pParametri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pRecordTesta.ResumeLayout(False)
        Me.pRecordTesta.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
