Partial Class fDAA
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata con Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'tbAziendaTrasportoPartitaIVA
        '
        Me.tbAziendaTrasportoPartitaIVA.Tag = ""
        '
        'cbAziendaTrasportoLinguaDescrizioni
        '
        Me.cbAziendaTrasportoLinguaDescrizioni.FormattingEnabled = True
        Me.cbAziendaTrasportoLinguaDescrizioni.Location = New System.Drawing.Point(152, 108)
        Me.cbAziendaTrasportoLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAziendaTrasportoLinguaDescrizioni.Name = "cbAziendaTrasportoLinguaDescrizioni"
        Me.cbAziendaTrasportoLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbAziendaTrasportoLinguaDescrizioni.TabIndex = 23
        Me.cbAziendaTrasportoLinguaDescrizioni.Tag = "T001"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 112)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(91, 13)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "Lingua descrizioni"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(241, 88)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(28, 13)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "Città"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(574, 65)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(75, 13)
        Me.Label56.TabIndex = 20
        Me.Label56.Text = "Numero civico"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 88)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(28, 13)
        Me.Label57.TabIndex = 19
        Me.Label57.Text = "CAP"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 42)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(80, 13)
        Me.Label58.TabIndex = 18
        Me.Label58.Text = "Denominazione"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 65)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(45, 13)
        Me.Label59.TabIndex = 17
        Me.Label59.Text = "Indirizzo"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 19)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(57, 13)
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
        Me.GroupBox11.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Size = New System.Drawing.Size(732, 76)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Trasporto"
        '
        'cbTrasportoCodiceModalita
        '
        Me.cbTrasportoCodiceModalita.FormattingEnabled = True
        Me.cbTrasportoCodiceModalita.Location = New System.Drawing.Point(152, 27)
        Me.cbTrasportoCodiceModalita.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTrasportoCodiceModalita.Name = "cbTrasportoCodiceModalita"
        Me.cbTrasportoCodiceModalita.Size = New System.Drawing.Size(228, 21)
        Me.cbTrasportoCodiceModalita.TabIndex = 16
        Me.cbTrasportoCodiceModalita.Tag = "T008"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(10, 29)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(102, 13)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "Modalità di trasporto"
        '
        'tpDati5
        '
        Me.tpDati5.Controls.Add(Me.GroupBox15)
        Me.tpDati5.Controls.Add(Me.GroupBox14)
        Me.tpDati5.Location = New System.Drawing.Point(4, 22)
        Me.tpDati5.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati5.Name = "tpDati5"
        Me.tpDati5.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati5.Size = New System.Drawing.Size(734, 383)
        Me.tpDati5.TabIndex = 4
        Me.tpDati5.Text = "DAA elettronico"
        Me.tpDati5.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.GroupBox19)
        Me.GroupBox15.Controls.Add(Me.GroupBox18)
        Me.GroupBox15.Controls.Add(Me.GroupBox17)
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox15.Controls.Add(Me.cbGaranziaCodiceTipologia)
        Me.GroupBox15.Controls.Add(Me.Label75)
        Me.GroupBox15.Location = New System.Drawing.Point(5, 120)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox15.Size = New System.Drawing.Size(727, 257)
        Me.GroupBox15.TabIndex = 35
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Garanzia di circolazione"
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.Controls.Add(Me.tbGaranziaProprietarioImportoCauzione)
        Me.GroupBox19.Controls.Add(Me.cbGaranziaProprietarioTipologia)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Controls.Add(Me.Label84)
        Me.GroupBox19.Controls.Add(Me.tbGaranziaProprietarioCodiceConto)
        Me.GroupBox19.Controls.Add(Me.Label85)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 202)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox19.Size = New System.Drawing.Size(704, 44)
        Me.GroupBox19.TabIndex = 37
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Proprietario"
        '
        'tbGaranziaProprietarioImportoCauzione
        '
        Me.tbGaranziaProprietarioImportoCauzione.Location = New System.Drawing.Point(616, 20)
        Me.tbGaranziaProprietarioImportoCauzione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaProprietarioImportoCauzione.MaxLength = 15
        Me.tbGaranziaProprietarioImportoCauzione.Name = "tbGaranziaProprietarioImportoCauzione"
        Me.tbGaranziaProprietarioImportoCauzione.Size = New System.Drawing.Size(86, 20)
        Me.tbGaranziaProprietarioImportoCauzione.TabIndex = 35
        Me.tbGaranziaProprietarioImportoCauzione.Tag = "VAL"
        '
        'cbGaranziaProprietarioTipologia
        '
        Me.cbGaranziaProprietarioTipologia.FormattingEnabled = True
        Me.cbGaranziaProprietarioTipologia.Location = New System.Drawing.Point(63, 20)
        Me.cbGaranziaProprietarioTipologia.Margin = New System.Windows.Forms.Padding(2)
        Me.cbGaranziaProprietarioTipologia.Name = "cbGaranziaProprietarioTipologia"
        Me.cbGaranziaProprietarioTipologia.Size = New System.Drawing.Size(98, 21)
        Me.cbGaranziaProprietarioTipologia.TabIndex = 34
        Me.cbGaranziaProprietarioTipologia.Tag = "T003"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(470, 22)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(137, 13)
        Me.Label83.TabIndex = 30
        Me.Label83.Text = "Importo garanzia impegnato"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(9, 22)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(50, 13)
        Me.Label84.TabIndex = 29
        Me.Label84.Text = "Tipologia"
        '
        'tbGaranziaProprietarioCodiceConto
        '
        Me.tbGaranziaProprietarioCodiceConto.Location = New System.Drawing.Point(296, 20)
        Me.tbGaranziaProprietarioCodiceConto.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaProprietarioCodiceConto.MaxLength = 17
        Me.tbGaranziaProprietarioCodiceConto.Name = "tbGaranziaProprietarioCodiceConto"
        Me.tbGaranziaProprietarioCodiceConto.Size = New System.Drawing.Size(156, 20)
        Me.tbGaranziaProprietarioCodiceConto.TabIndex = 26
        Me.tbGaranziaProprietarioCodiceConto.Tag = ""
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(224, 22)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(70, 13)
        Me.Label85.TabIndex = 25
        Me.Label85.Text = "Codice conto"
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.tbGaranziaTrasportatoreImportoCauzione)
        Me.GroupBox18.Controls.Add(Me.cbGaranziaTrasportatoreTipologia)
        Me.GroupBox18.Controls.Add(Me.Label77)
        Me.GroupBox18.Controls.Add(Me.Label78)
        Me.GroupBox18.Controls.Add(Me.tbGaranziaTrasportatoreCodiceConto)
        Me.GroupBox18.Controls.Add(Me.Label81)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 149)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox18.Size = New System.Drawing.Size(704, 44)
        Me.GroupBox18.TabIndex = 38
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Trasportatore"
        '
        'tbGaranziaTrasportatoreImportoCauzione
        '
        Me.tbGaranziaTrasportatoreImportoCauzione.Location = New System.Drawing.Point(616, 20)
        Me.tbGaranziaTrasportatoreImportoCauzione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaTrasportatoreImportoCauzione.MaxLength = 15
        Me.tbGaranziaTrasportatoreImportoCauzione.Name = "tbGaranziaTrasportatoreImportoCauzione"
        Me.tbGaranziaTrasportatoreImportoCauzione.Size = New System.Drawing.Size(86, 20)
        Me.tbGaranziaTrasportatoreImportoCauzione.TabIndex = 35
        Me.tbGaranziaTrasportatoreImportoCauzione.Tag = "VAL"
        '
        'cbGaranziaTrasportatoreTipologia
        '
        Me.cbGaranziaTrasportatoreTipologia.FormattingEnabled = True
        Me.cbGaranziaTrasportatoreTipologia.Location = New System.Drawing.Point(63, 20)
        Me.cbGaranziaTrasportatoreTipologia.Margin = New System.Windows.Forms.Padding(2)
        Me.cbGaranziaTrasportatoreTipologia.Name = "cbGaranziaTrasportatoreTipologia"
        Me.cbGaranziaTrasportatoreTipologia.Size = New System.Drawing.Size(98, 21)
        Me.cbGaranziaTrasportatoreTipologia.TabIndex = 34
        Me.cbGaranziaTrasportatoreTipologia.Tag = "T003"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(470, 22)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(140, 13)
        Me.Label77.TabIndex = 30
        Me.Label77.Text = "Importo cauzione impegnato"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(9, 22)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(50, 13)
        Me.Label78.TabIndex = 29
        Me.Label78.Text = "Tipologia"
        '
        'tbGaranziaTrasportatoreCodiceConto
        '
        Me.tbGaranziaTrasportatoreCodiceConto.Location = New System.Drawing.Point(296, 20)
        Me.tbGaranziaTrasportatoreCodiceConto.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaTrasportatoreCodiceConto.MaxLength = 17
        Me.tbGaranziaTrasportatoreCodiceConto.Name = "tbGaranziaTrasportatoreCodiceConto"
        Me.tbGaranziaTrasportatoreCodiceConto.Size = New System.Drawing.Size(156, 20)
        Me.tbGaranziaTrasportatoreCodiceConto.TabIndex = 26
        Me.tbGaranziaTrasportatoreCodiceConto.Tag = ""
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(224, 22)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(70, 13)
        Me.Label81.TabIndex = 25
        Me.Label81.Text = "Codice conto"
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox17.Controls.Add(Me.tbGaranziaDestinatarioImportoCauzione)
        Me.GroupBox17.Controls.Add(Me.cbGaranziaDestinatarioTipologia)
        Me.GroupBox17.Controls.Add(Me.Label73)
        Me.GroupBox17.Controls.Add(Me.Label74)
        Me.GroupBox17.Controls.Add(Me.tbGaranziaDestinatarioCodiceConto)
        Me.GroupBox17.Controls.Add(Me.Label76)
        Me.GroupBox17.Location = New System.Drawing.Point(9, 97)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox17.Size = New System.Drawing.Size(704, 44)
        Me.GroupBox17.TabIndex = 37
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Destinatario"
        '
        'tbGaranziaDestinatarioImportoCauzione
        '
        Me.tbGaranziaDestinatarioImportoCauzione.Location = New System.Drawing.Point(616, 20)
        Me.tbGaranziaDestinatarioImportoCauzione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaDestinatarioImportoCauzione.MaxLength = 15
        Me.tbGaranziaDestinatarioImportoCauzione.Name = "tbGaranziaDestinatarioImportoCauzione"
        Me.tbGaranziaDestinatarioImportoCauzione.Size = New System.Drawing.Size(86, 20)
        Me.tbGaranziaDestinatarioImportoCauzione.TabIndex = 35
        Me.tbGaranziaDestinatarioImportoCauzione.Tag = "VAL"
        '
        'cbGaranziaDestinatarioTipologia
        '
        Me.cbGaranziaDestinatarioTipologia.FormattingEnabled = True
        Me.cbGaranziaDestinatarioTipologia.Location = New System.Drawing.Point(63, 20)
        Me.cbGaranziaDestinatarioTipologia.Margin = New System.Windows.Forms.Padding(2)
        Me.cbGaranziaDestinatarioTipologia.Name = "cbGaranziaDestinatarioTipologia"
        Me.cbGaranziaDestinatarioTipologia.Size = New System.Drawing.Size(98, 21)
        Me.cbGaranziaDestinatarioTipologia.TabIndex = 34
        Me.cbGaranziaDestinatarioTipologia.Tag = "T003"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(470, 22)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(140, 13)
        Me.Label73.TabIndex = 30
        Me.Label73.Text = "Importo cauzione impegnato"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(9, 22)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(50, 13)
        Me.Label74.TabIndex = 29
        Me.Label74.Text = "Tipologia"
        '
        'tbGaranziaDestinatarioCodiceConto
        '
        Me.tbGaranziaDestinatarioCodiceConto.Location = New System.Drawing.Point(296, 20)
        Me.tbGaranziaDestinatarioCodiceConto.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaDestinatarioCodiceConto.MaxLength = 17
        Me.tbGaranziaDestinatarioCodiceConto.Name = "tbGaranziaDestinatarioCodiceConto"
        Me.tbGaranziaDestinatarioCodiceConto.Size = New System.Drawing.Size(156, 20)
        Me.tbGaranziaDestinatarioCodiceConto.TabIndex = 26
        Me.tbGaranziaDestinatarioCodiceConto.Tag = ""
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(224, 22)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(70, 13)
        Me.Label76.TabIndex = 25
        Me.Label76.Text = "Codice conto"
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.tbGaranziaSpeditoreImportoCauzione)
        Me.GroupBox16.Controls.Add(Me.cbGaranziaSpeditoreTipologia)
        Me.GroupBox16.Controls.Add(Me.Label79)
        Me.GroupBox16.Controls.Add(Me.Label80)
        Me.GroupBox16.Controls.Add(Me.tbGaranziaSpeditoreCodiceConto)
        Me.GroupBox16.Controls.Add(Me.Label82)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 45)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox16.Size = New System.Drawing.Size(704, 44)
        Me.GroupBox16.TabIndex = 36
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Speditore"
        '
        'tbGaranziaSpeditoreImportoCauzione
        '
        Me.tbGaranziaSpeditoreImportoCauzione.Location = New System.Drawing.Point(616, 20)
        Me.tbGaranziaSpeditoreImportoCauzione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaSpeditoreImportoCauzione.MaxLength = 15
        Me.tbGaranziaSpeditoreImportoCauzione.Name = "tbGaranziaSpeditoreImportoCauzione"
        Me.tbGaranziaSpeditoreImportoCauzione.Size = New System.Drawing.Size(86, 20)
        Me.tbGaranziaSpeditoreImportoCauzione.TabIndex = 35
        Me.tbGaranziaSpeditoreImportoCauzione.Tag = "VAL"
        '
        'cbGaranziaSpeditoreTipologia
        '
        Me.cbGaranziaSpeditoreTipologia.FormattingEnabled = True
        Me.cbGaranziaSpeditoreTipologia.Location = New System.Drawing.Point(63, 20)
        Me.cbGaranziaSpeditoreTipologia.Margin = New System.Windows.Forms.Padding(2)
        Me.cbGaranziaSpeditoreTipologia.Name = "cbGaranziaSpeditoreTipologia"
        Me.cbGaranziaSpeditoreTipologia.Size = New System.Drawing.Size(98, 21)
        Me.cbGaranziaSpeditoreTipologia.TabIndex = 34
        Me.cbGaranziaSpeditoreTipologia.Tag = "T003"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(470, 22)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(140, 13)
        Me.Label79.TabIndex = 30
        Me.Label79.Text = "Importo cauzione impegnato"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(9, 22)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(50, 13)
        Me.Label80.TabIndex = 29
        Me.Label80.Text = "Tipologia"
        '
        'tbGaranziaSpeditoreCodiceConto
        '
        Me.tbGaranziaSpeditoreCodiceConto.Location = New System.Drawing.Point(296, 20)
        Me.tbGaranziaSpeditoreCodiceConto.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGaranziaSpeditoreCodiceConto.MaxLength = 17
        Me.tbGaranziaSpeditoreCodiceConto.Name = "tbGaranziaSpeditoreCodiceConto"
        Me.tbGaranziaSpeditoreCodiceConto.Size = New System.Drawing.Size(156, 20)
        Me.tbGaranziaSpeditoreCodiceConto.TabIndex = 26
        Me.tbGaranziaSpeditoreCodiceConto.Tag = ""
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(224, 22)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(70, 13)
        Me.Label82.TabIndex = 25
        Me.Label82.Text = "Codice conto"
        '
        'cbGaranziaCodiceTipologia
        '
        Me.cbGaranziaCodiceTipologia.FormattingEnabled = True
        Me.cbGaranziaCodiceTipologia.Location = New System.Drawing.Point(182, 20)
        Me.cbGaranziaCodiceTipologia.Margin = New System.Windows.Forms.Padding(2)
        Me.cbGaranziaCodiceTipologia.Name = "cbGaranziaCodiceTipologia"
        Me.cbGaranziaCodiceTipologia.Size = New System.Drawing.Size(304, 21)
        Me.cbGaranziaCodiceTipologia.TabIndex = 34
        Me.cbGaranziaCodiceTipologia.Tag = "T007"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(9, 22)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(117, 13)
        Me.Label75.TabIndex = 29
        Me.Label75.Text = "Codice tipologia garanti"
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.cbDAATipologiaSpeditore)
        Me.GroupBox14.Controls.Add(Me.dtpDAAOraSpedizione)
        Me.GroupBox14.Controls.Add(Me.dtpDAADataSpedizione)
        Me.GroupBox14.Controls.Add(Me.Label72)
        Me.GroupBox14.Controls.Add(Me.Label71)
        Me.GroupBox14.Controls.Add(Me.Label70)
        Me.GroupBox14.Controls.Add(Me.dtpDAADataFattura)
        Me.GroupBox14.Controls.Add(Me.Label69)
        Me.GroupBox14.Controls.Add(Me.tbDAANumeroFattura)
        Me.GroupBox14.Controls.Add(Me.Label68)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox14.Size = New System.Drawing.Size(727, 110)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "DAA elettronico"
        '
        'cbDAATipologiaSpeditore
        '
        Me.cbDAATipologiaSpeditore.FormattingEnabled = True
        Me.cbDAATipologiaSpeditore.Location = New System.Drawing.Point(231, 50)
        Me.cbDAATipologiaSpeditore.Margin = New System.Windows.Forms.Padding(2)
        Me.cbDAATipologiaSpeditore.Name = "cbDAATipologiaSpeditore"
        Me.cbDAATipologiaSpeditore.Size = New System.Drawing.Size(304, 21)
        Me.cbDAATipologiaSpeditore.TabIndex = 34
        Me.cbDAATipologiaSpeditore.Tag = "T017"
        '
        'dtpDAAOraSpedizione
        '
        Me.dtpDAAOraSpedizione.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpDAAOraSpedizione.Location = New System.Drawing.Point(459, 78)
        Me.dtpDAAOraSpedizione.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpDAAOraSpedizione.Name = "dtpDAAOraSpedizione"
        Me.dtpDAAOraSpedizione.Size = New System.Drawing.Size(76, 20)
        Me.dtpDAAOraSpedizione.TabIndex = 33
        '
        'dtpDAADataSpedizione
        '
        Me.dtpDAADataSpedizione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDAADataSpedizione.Location = New System.Drawing.Point(117, 78)
        Me.dtpDAADataSpedizione.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpDAADataSpedizione.Name = "dtpDAADataSpedizione"
        Me.dtpDAADataSpedizione.Size = New System.Drawing.Size(102, 20)
        Me.dtpDAADataSpedizione.TabIndex = 32
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(366, 79)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(77, 13)
        Me.Label72.TabIndex = 31
        Me.Label72.Text = "Ora spedizione"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(9, 79)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(83, 13)
        Me.Label71.TabIndex = 30
        Me.Label71.Text = "Data spedizione"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(9, 53)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(213, 13)
        Me.Label70.TabIndex = 29
        Me.Label70.Text = "Tipologia speditore (Oigine della spedizione)"
        '
        'dtpDAADataFattura
        '
        Me.dtpDAADataFattura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDAADataFattura.Location = New System.Drawing.Point(626, 21)
        Me.dtpDAADataFattura.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpDAADataFattura.Name = "dtpDAADataFattura"
        Me.dtpDAADataFattura.Size = New System.Drawing.Size(102, 20)
        Me.dtpDAADataFattura.TabIndex = 28
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(468, 24)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(151, 13)
        Me.Label69.TabIndex = 27
        Me.Label69.Text = "Data fattura o altro documento"
        '
        'tbDAANumeroFattura
        '
        Me.tbDAANumeroFattura.Location = New System.Drawing.Point(182, 21)
        Me.tbDAANumeroFattura.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDAANumeroFattura.MaxLength = 35
        Me.tbDAANumeroFattura.Name = "tbDAANumeroFattura"
        Me.tbDAANumeroFattura.Size = New System.Drawing.Size(275, 20)
        Me.tbDAANumeroFattura.TabIndex = 26
        Me.tbDAANumeroFattura.Tag = ""
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(9, 24)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(165, 13)
        Me.Label68.TabIndex = 25
        Me.Label68.Text = "Numero fattura o altro documento"
        '
        'tpDati6
        '
        Me.tpDati6.Controls.Add(Me.dgvGaranti)
        Me.tpDati6.Location = New System.Drawing.Point(4, 22)
        Me.tpDati6.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati6.Name = "tpDati6"
        Me.tpDati6.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati6.Size = New System.Drawing.Size(734, 383)
        Me.tpDati6.TabIndex = 5
        Me.tpDati6.Text = "Garanti"
        Me.tpDati6.UseVisualStyleBackColor = True
        '
        'dgvGaranti
        '
        Me.dgvGaranti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGaranti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoGaranti, Me.CodiceAccisa, Me.PartitaIVA, Me.Denominazione, Me.Indirizzo, Me.NumeroCivico, Me.CAP, Me.Citta, Me.LinguaDescrizioni})
        Me.dgvGaranti.Location = New System.Drawing.Point(4, 125)
        Me.dgvGaranti.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvGaranti.Name = "dgvGaranti"
        Me.dgvGaranti.RowTemplate.Height = 24
        Me.dgvGaranti.Size = New System.Drawing.Size(725, 243)
        Me.dgvGaranti.TabIndex = 0
        Me.dgvGaranti.Visible = False
        '
        'ProgressivoGaranti
        '
        Me.ProgressivoGaranti.HeaderText = "Progr."
        Me.ProgressivoGaranti.Name = "ProgressivoGaranti"
        '
        'CodiceAccisa
        '
        Me.CodiceAccisa.HeaderText = "Cod.Accisa"
        Me.CodiceAccisa.Name = "CodiceAccisa"
        '
        'PartitaIVA
        '
        Me.PartitaIVA.HeaderText = "P.IVA"
        Me.PartitaIVA.Name = "PartitaIVA"
        '
        'Denominazione
        '
        Me.Denominazione.HeaderText = "Denominazione"
        Me.Denominazione.Name = "Denominazione"
        '
        'Indirizzo
        '
        Me.Indirizzo.HeaderText = "Indirizzo"
        Me.Indirizzo.Name = "Indirizzo"
        '
        'NumeroCivico
        '
        Me.NumeroCivico.HeaderText = "N.Civico"
        Me.NumeroCivico.Name = "NumeroCivico"
        '
        'CAP
        '
        Me.CAP.HeaderText = "CAP"
        Me.CAP.Name = "CAP"
        '
        'Citta
        '
        Me.Citta.HeaderText = "Città"
        Me.Citta.Name = "Citta"
        '
        'LinguaDescrizioni
        '
        Me.LinguaDescrizioni.HeaderText = "Lingua"
        Me.LinguaDescrizioni.Name = "LinguaDescrizioni"
        '
        'tpDati7
        '
        Me.tpDati7.Controls.Add(Me.GroupBox24)
        Me.tpDati7.Controls.Add(Me.dgvDAU)
        Me.tpDati7.Location = New System.Drawing.Point(4, 22)
        Me.tpDati7.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati7.Name = "tpDati7"
        Me.tpDati7.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati7.Size = New System.Drawing.Size(734, 383)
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
        Me.GroupBox24.Location = New System.Drawing.Point(5, 100)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox24.Size = New System.Drawing.Size(726, 275)
        Me.GroupBox24.TabIndex = 3
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Dettagli trasporto"
        '
        'tbTrasportoProgressivo
        '
        Me.tbTrasportoProgressivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTrasportoProgressivo.Location = New System.Drawing.Point(605, 14)
        Me.tbTrasportoProgressivo.MaxLength = 5
        Me.tbTrasportoProgressivo.Name = "tbTrasportoProgressivo"
        Me.tbTrasportoProgressivo.ReadOnly = True
        Me.tbTrasportoProgressivo.Size = New System.Drawing.Size(43, 20)
        Me.tbTrasportoProgressivo.TabIndex = 58
        Me.tbTrasportoProgressivo.Tag = "I"
        '
        'tbTrasportoIdentificativoUnita
        '
        Me.tbTrasportoIdentificativoUnita.Location = New System.Drawing.Point(479, 48)
        Me.tbTrasportoIdentificativoUnita.MaxLength = 35
        Me.tbTrasportoIdentificativoUnita.Name = "tbTrasportoIdentificativoUnita"
        Me.tbTrasportoIdentificativoUnita.Size = New System.Drawing.Size(242, 20)
        Me.tbTrasportoIdentificativoUnita.TabIndex = 57
        Me.tbTrasportoIdentificativoUnita.Tag = "I"
        '
        'cbTrasportoUnita
        '
        Me.cbTrasportoUnita.FormattingEnabled = True
        Me.cbTrasportoUnita.Location = New System.Drawing.Point(98, 48)
        Me.cbTrasportoUnita.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTrasportoUnita.Name = "cbTrasportoUnita"
        Me.cbTrasportoUnita.Size = New System.Drawing.Size(182, 21)
        Me.cbTrasportoUnita.TabIndex = 56
        Me.cbTrasportoUnita.Tag = "T009"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(300, 50)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(173, 13)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = "Identificativo delle unità di trasporto"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(4, 50)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(87, 13)
        Me.Label121.TabIndex = 54
        Me.Label121.Text = "Unità di trasporto"
        '
        'tbTrasportoIdentificazioneSigilli
        '
        Me.tbTrasportoIdentificazioneSigilli.Location = New System.Drawing.Point(194, 72)
        Me.tbTrasportoIdentificazioneSigilli.MaxLength = 35
        Me.tbTrasportoIdentificazioneSigilli.Name = "tbTrasportoIdentificazioneSigilli"
        Me.tbTrasportoIdentificazioneSigilli.Size = New System.Drawing.Size(372, 20)
        Me.tbTrasportoIdentificazioneSigilli.TabIndex = 53
        Me.tbTrasportoIdentificazioneSigilli.Tag = "I"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(4, 75)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(181, 13)
        Me.Label120.TabIndex = 52
        Me.Label120.Text = "Identificazione commerciale dei sigilli "
        '
        'cbTrasportoLinguaInformazioniAggiuntive
        '
        Me.cbTrasportoLinguaInformazioniAggiuntive.FormattingEnabled = True
        Me.cbTrasportoLinguaInformazioniAggiuntive.Location = New System.Drawing.Point(565, 125)
        Me.cbTrasportoLinguaInformazioniAggiuntive.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTrasportoLinguaInformazioniAggiuntive.Name = "cbTrasportoLinguaInformazioniAggiuntive"
        Me.cbTrasportoLinguaInformazioniAggiuntive.Size = New System.Drawing.Size(157, 21)
        Me.cbTrasportoLinguaInformazioniAggiuntive.TabIndex = 51
        Me.cbTrasportoLinguaInformazioniAggiuntive.Tag = "T001"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(518, 128)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(39, 13)
        Me.Label116.TabIndex = 50
        Me.Label116.Text = "Lingua"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(4, 128)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(115, 13)
        Me.Label117.TabIndex = 49
        Me.Label117.Text = "Informazioni aggiuntive"
        '
        'tbTrasportoInformazioniAggiuntive
        '
        Me.tbTrasportoInformazioniAggiuntive.Location = New System.Drawing.Point(133, 125)
        Me.tbTrasportoInformazioniAggiuntive.MaxLength = 350
        Me.tbTrasportoInformazioniAggiuntive.Name = "tbTrasportoInformazioniAggiuntive"
        Me.tbTrasportoInformazioniAggiuntive.Size = New System.Drawing.Size(372, 20)
        Me.tbTrasportoInformazioniAggiuntive.TabIndex = 48
        Me.tbTrasportoInformazioniAggiuntive.Tag = "I"
        '
        'cbTrasportoLinguaInformazioniSigilli
        '
        Me.cbTrasportoLinguaInformazioniSigilli.FormattingEnabled = True
        Me.cbTrasportoLinguaInformazioniSigilli.Location = New System.Drawing.Point(565, 99)
        Me.cbTrasportoLinguaInformazioniSigilli.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTrasportoLinguaInformazioniSigilli.Name = "cbTrasportoLinguaInformazioniSigilli"
        Me.cbTrasportoLinguaInformazioniSigilli.Size = New System.Drawing.Size(157, 21)
        Me.cbTrasportoLinguaInformazioniSigilli.TabIndex = 47
        Me.cbTrasportoLinguaInformazioniSigilli.Tag = "T001"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(518, 102)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(39, 13)
        Me.Label118.TabIndex = 46
        Me.Label118.Text = "Lingua"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(4, 102)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(106, 13)
        Me.Label119.TabIndex = 45
        Me.Label119.Text = "Informazioni sui sigilli "
        '
        'tbTrasportoInformazioniSigilli
        '
        Me.tbTrasportoInformazioniSigilli.Location = New System.Drawing.Point(133, 99)
        Me.tbTrasportoInformazioniSigilli.MaxLength = 350
        Me.tbTrasportoInformazioniSigilli.Name = "tbTrasportoInformazioniSigilli"
        Me.tbTrasportoInformazioniSigilli.Size = New System.Drawing.Size(372, 20)
        Me.tbTrasportoInformazioniSigilli.TabIndex = 44
        Me.tbTrasportoInformazioniSigilli.Tag = "I"
        '
        'btnSalvaTrasporto
        '
        Me.btnSalvaTrasporto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaTrasporto.Location = New System.Drawing.Point(663, 12)
        Me.btnSalvaTrasporto.Name = "btnSalvaTrasporto"
        Me.btnSalvaTrasporto.Size = New System.Drawing.Size(58, 22)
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
        Me.dgvTrasporto.Location = New System.Drawing.Point(5, 154)
        Me.dgvTrasporto.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvTrasporto.Name = "dgvTrasporto"
        Me.dgvTrasporto.RowTemplate.Height = 24
        Me.dgvTrasporto.Size = New System.Drawing.Size(718, 116)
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
        Me.dgvDAU.Location = New System.Drawing.Point(5, 9)
        Me.dgvDAU.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvDAU.Name = "dgvDAU"
        Me.dgvDAU.RowTemplate.Height = 24
        Me.dgvDAU.Size = New System.Drawing.Size(721, 79)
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
        'tpDati8
        '
        Me.tpDati8.Controls.Add(Me.dgvCertificati)
        Me.tpDati8.Location = New System.Drawing.Point(4, 22)
        Me.tpDati8.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati8.Name = "tpDati8"
        Me.tpDati8.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati8.Size = New System.Drawing.Size(734, 383)
        Me.tpDati8.TabIndex = 7
        Me.tpDati8.Text = "Certificati"
        Me.tpDati8.UseVisualStyleBackColor = True
        '
        'dgvCertificati
        '
        Me.dgvCertificati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCertificati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoCertificati, Me.DescrizioneDocumento, Me.LinguaDocumento, Me.RiferimentoDocumento, Me.LinguaRiferimento})
        Me.dgvCertificati.Location = New System.Drawing.Point(4, 119)
        Me.dgvCertificati.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvCertificati.Name = "dgvCertificati"
        Me.dgvCertificati.RowTemplate.Height = 24
        Me.dgvCertificati.Size = New System.Drawing.Size(730, 154)
        Me.dgvCertificati.TabIndex = 2
        Me.dgvCertificati.Visible = False
        '
        'ProgressivoCertificati
        '
        Me.ProgressivoCertificati.HeaderText = "Progr"
        Me.ProgressivoCertificati.Name = "ProgressivoCertificati"
        '
        'DescrizioneDocumento
        '
        Me.DescrizioneDocumento.HeaderText = "Documento"
        Me.DescrizioneDocumento.Name = "DescrizioneDocumento"
        '
        'LinguaDocumento
        '
        Me.LinguaDocumento.HeaderText = "L. Documento"
        Me.LinguaDocumento.Name = "LinguaDocumento"
        '
        'RiferimentoDocumento
        '
        Me.RiferimentoDocumento.HeaderText = "Riferimento"
        Me.RiferimentoDocumento.Name = "RiferimentoDocumento"
        '
        'LinguaRiferimento
        '
        Me.LinguaRiferimento.HeaderText = "L. Riferimento"
        Me.LinguaRiferimento.Name = "LinguaRiferimento"
        '
        'tpDati9
        '
        Me.tpDati9.Controls.Add(Me.GroupBox20)
        Me.tpDati9.Controls.Add(Me.dgvDettagliDAA)
        Me.tpDati9.Location = New System.Drawing.Point(4, 22)
        Me.tpDati9.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati9.Name = "tpDati9"
        Me.tpDati9.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati9.Size = New System.Drawing.Size(734, 383)
        Me.tpDati9.TabIndex = 8
        Me.tpDati9.Text = "Dettagli DAA"
        Me.tpDati9.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.lbIstruzioni)
        Me.GroupBox20.Controls.Add(Me.btnSalvaDettagliDAA)
        Me.GroupBox20.Controls.Add(Me.txtProgressivoDAA)
        Me.GroupBox20.Controls.Add(Me.GroupBox23)
        Me.GroupBox20.Controls.Add(Me.cbLinguaMarchioProdotti)
        Me.GroupBox20.Controls.Add(Me.Label103)
        Me.GroupBox20.Controls.Add(Me.Label104)
        Me.GroupBox20.Controls.Add(Me.tbMarchioProdotti)
        Me.GroupBox20.Controls.Add(Me.cbLinguaDescrizioneCommerciale)
        Me.GroupBox20.Controls.Add(Me.Label101)
        Me.GroupBox20.Controls.Add(Me.Label102)
        Me.GroupBox20.Controls.Add(Me.tbDescrizioneCommerciale)
        Me.GroupBox20.Controls.Add(Me.tbProdotto_AAMS)
        Me.GroupBox20.Controls.Add(Me.Label100)
        Me.GroupBox20.Controls.Add(Me.GroupBox22)
        Me.GroupBox20.Controls.Add(Me.GroupBox21)
        Me.GroupBox20.Controls.Add(Me.tbGradoPlato)
        Me.GroupBox20.Controls.Add(Me.Label200)
        Me.GroupBox20.Controls.Add(Me.tbGradoAlcolico)
        Me.GroupBox20.Controls.Add(Me.Label94)
        Me.GroupBox20.Controls.Add(Me.tbDensita)
        Me.GroupBox20.Controls.Add(Me.Label90)
        Me.GroupBox20.Controls.Add(Me.tbPesoNetto)
        Me.GroupBox20.Controls.Add(Me.Label91)
        Me.GroupBox20.Controls.Add(Me.tbPesoLordo)
        Me.GroupBox20.Controls.Add(Me.Label92)
        Me.GroupBox20.Controls.Add(Me.tbQuantita)
        Me.GroupBox20.Controls.Add(Me.Label93)
        Me.GroupBox20.Controls.Add(Me.btnCercaProdotto)
        Me.GroupBox20.Controls.Add(Me.tbProdotto_CADD)
        Me.GroupBox20.Controls.Add(Me.Label86)
    End Sub

End Class
