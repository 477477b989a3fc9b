Partial Class fDAA
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label5.Location = New System.Drawing.Point(8, 55)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tipo destinazione"
        '
        'cbTipoDestinazione
        '
        Me.cbTipoDestinazione.FormattingEnabled = True
        Me.cbTipoDestinazione.Location = New System.Drawing.Point(102, 53)
        Me.cbTipoDestinazione.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTipoDestinazione.Name = "cbTipoDestinazione"
        Me.cbTipoDestinazione.Size = New System.Drawing.Size(440, 21)
        Me.cbTipoDestinazione.TabIndex = 0
        Me.cbTipoDestinazione.Tag = "T015"
        '
        'tpDati2
        '
        Me.tpDati2.Controls.Add(Me.GroupBox6)
        Me.tpDati2.Controls.Add(Me.GroupBox5)
        Me.tpDati2.Controls.Add(Me.GroupBox4)
        Me.tpDati2.Location = New System.Drawing.Point(4, 22)
        Me.tpDati2.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati2.Name = "tpDati2"
        Me.tpDati2.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati2.Size = New System.Drawing.Size(734, 383)
        Me.tpDati2.TabIndex = 1
        Me.tpDati2.Text = "Spedizione"
        Me.tpDati2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.tbAutoritaCodiceUfficio)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Location = New System.Drawing.Point(365, 142)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(326, 51)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Autorità fiscale competente sul luogo di spedizione"
        '
        'tbAutoritaCodiceUfficio
        '
        Me.tbAutoritaCodiceUfficio.Location = New System.Drawing.Point(84, 27)
        Me.tbAutoritaCodiceUfficio.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAutoritaCodiceUfficio.MaxLength = 8
        Me.tbAutoritaCodiceUfficio.Name = "tbAutoritaCodiceUfficio"
        Me.tbAutoritaCodiceUfficio.Size = New System.Drawing.Size(105, 20)
        Me.tbAutoritaCodiceUfficio.TabIndex = 16
        Me.tbAutoritaCodiceUfficio.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 29)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 13)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "Codice ufficio"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tbSpedizioneCodiceUfficio)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 142)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(341, 51)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ufficio di spedizione (solo importazione)"
        '
        'tbSpedizioneCodiceUfficio
        '
        Me.tbSpedizioneCodiceUfficio.Location = New System.Drawing.Point(84, 27)
        Me.tbSpedizioneCodiceUfficio.Margin = New System.Windows.Forms.Padding(2)
        Me.tbSpedizioneCodiceUfficio.MaxLength = 8
        Me.tbSpedizioneCodiceUfficio.Name = "tbSpedizioneCodiceUfficio"
        Me.tbSpedizioneCodiceUfficio.Size = New System.Drawing.Size(105, 20)
        Me.tbSpedizioneCodiceUfficio.TabIndex = 16
        Me.tbSpedizioneCodiceUfficio.Tag = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 29)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 13)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "Codice ufficio"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tbLuogoSpedizioneCitta)
        Me.GroupBox4.Controls.Add(Me.tbLuogoSpedizioneCAP)
        Me.GroupBox4.Controls.Add(Me.tbLuogoSpedizioneNumeroCivico)
        Me.GroupBox4.Controls.Add(Me.tbLuogoSpedizioneIndirizzo)
        Me.GroupBox4.Controls.Add(Me.tbLuogoSpedizioneDenominazione)
        Me.GroupBox4.Controls.Add(Me.tbLuogoSpedizioneCodiceIdentificativo)
        Me.GroupBox4.Controls.Add(Me.cbLuogoSpedizioneLinguaDescrizioni)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(685, 139)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Luogo di spedizione"
        '
        'tbLuogoSpedizioneCitta
        '
        Me.tbLuogoSpedizioneCitta.Location = New System.Drawing.Point(276, 86)
        Me.tbLuogoSpedizioneCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoSpedizioneCitta.MaxLength = 50
        Me.tbLuogoSpedizioneCitta.Name = "tbLuogoSpedizioneCitta"
        Me.tbLuogoSpedizioneCitta.Size = New System.Drawing.Size(405, 20)
        Me.tbLuogoSpedizioneCitta.TabIndex = 15
        Me.tbLuogoSpedizioneCitta.Tag = ""
        '
        'tbLuogoSpedizioneCAP
        '
        Me.tbLuogoSpedizioneCAP.Location = New System.Drawing.Point(154, 86)
        Me.tbLuogoSpedizioneCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoSpedizioneCAP.MaxLength = 10
        Me.tbLuogoSpedizioneCAP.Name = "tbLuogoSpedizioneCAP"
        Me.tbLuogoSpedizioneCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbLuogoSpedizioneCAP.TabIndex = 14
        Me.tbLuogoSpedizioneCAP.Tag = ""
        '
        'tbLuogoSpedizioneNumeroCivico
        '
        Me.tbLuogoSpedizioneNumeroCivico.Location = New System.Drawing.Point(618, 63)
        Me.tbLuogoSpedizioneNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoSpedizioneNumeroCivico.MaxLength = 11
        Me.tbLuogoSpedizioneNumeroCivico.Name = "tbLuogoSpedizioneNumeroCivico"
        Me.tbLuogoSpedizioneNumeroCivico.Size = New System.Drawing.Size(63, 20)
        Me.tbLuogoSpedizioneNumeroCivico.TabIndex = 13
        Me.tbLuogoSpedizioneNumeroCivico.Tag = ""
        '
        'tbLuogoSpedizioneIndirizzo
        '
        Me.tbLuogoSpedizioneIndirizzo.Location = New System.Drawing.Point(154, 63)
        Me.tbLuogoSpedizioneIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoSpedizioneIndirizzo.MaxLength = 65
        Me.tbLuogoSpedizioneIndirizzo.Name = "tbLuogoSpedizioneIndirizzo"
        Me.tbLuogoSpedizioneIndirizzo.Size = New System.Drawing.Size(361, 20)
        Me.tbLuogoSpedizioneIndirizzo.TabIndex = 12
        Me.tbLuogoSpedizioneIndirizzo.Tag = ""
        '
        'tbLuogoSpedizioneDenominazione
        '
        Me.tbLuogoSpedizioneDenominazione.Location = New System.Drawing.Point(154, 41)
        Me.tbLuogoSpedizioneDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoSpedizioneDenominazione.MaxLength = 182
        Me.tbLuogoSpedizioneDenominazione.Name = "tbLuogoSpedizioneDenominazione"
        Me.tbLuogoSpedizioneDenominazione.Size = New System.Drawing.Size(528, 20)
        Me.tbLuogoSpedizioneDenominazione.TabIndex = 11
        Me.tbLuogoSpedizioneDenominazione.Tag = ""
        '
        'tbLuogoSpedizioneCodiceIdentificativo
        '
        Me.tbLuogoSpedizioneCodiceIdentificativo.Location = New System.Drawing.Point(154, 17)
        Me.tbLuogoSpedizioneCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoSpedizioneCodiceIdentificativo.MaxLength = 18
        Me.tbLuogoSpedizioneCodiceIdentificativo.Name = "tbLuogoSpedizioneCodiceIdentificativo"
        Me.tbLuogoSpedizioneCodiceIdentificativo.Size = New System.Drawing.Size(175, 20)
        Me.tbLuogoSpedizioneCodiceIdentificativo.TabIndex = 10
        Me.tbLuogoSpedizioneCodiceIdentificativo.Tag = ""
        '
        'cbLuogoSpedizioneLinguaDescrizioni
        '
        Me.cbLuogoSpedizioneLinguaDescrizioni.FormattingEnabled = True
        Me.cbLuogoSpedizioneLinguaDescrizioni.Location = New System.Drawing.Point(154, 109)
        Me.cbLuogoSpedizioneLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLuogoSpedizioneLinguaDescrizioni.Name = "cbLuogoSpedizioneLinguaDescrizioni"
        Me.cbLuogoSpedizioneLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbLuogoSpedizioneLinguaDescrizioni.TabIndex = 9
        Me.cbLuogoSpedizioneLinguaDescrizioni.Tag = "T001"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 113)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(91, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Lingua descrizioni"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(243, 89)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Città"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(530, 66)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Numero civico"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 96)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "CAP"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 43)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 13)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Denominazione"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 66)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Indirizzo"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 20)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(102, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Codice identificativo"
        '
        'tpDati3
        '
        Me.tpDati3.Controls.Add(Me.btnRicopiaDestinatario)
        Me.tpDati3.Controls.Add(Me.GroupBox8)
        Me.tpDati3.Controls.Add(Me.GroupBox7)
        Me.tpDati3.Controls.Add(Me.GroupBox10)
        Me.tpDati3.Controls.Add(Me.GroupBox9)
        Me.tpDati3.Location = New System.Drawing.Point(4, 22)
        Me.tpDati3.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati3.Name = "tpDati3"
        Me.tpDati3.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati3.Size = New System.Drawing.Size(734, 383)
        Me.tpDati3.TabIndex = 2
        Me.tpDati3.Text = "Destinatario/Luogo Destinazione"
        Me.tpDati3.UseVisualStyleBackColor = True
        '
        'btnRicopiaDestinatario
        '
        Me.btnRicopiaDestinatario.Location = New System.Drawing.Point(299, 201)
        Me.btnRicopiaDestinatario.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRicopiaDestinatario.Name = "btnRicopiaDestinatario"
        Me.btnRicopiaDestinatario.Size = New System.Drawing.Size(152, 29)
        Me.btnRicopiaDestinatario.TabIndex = 22
        Me.btnRicopiaDestinatario.Text = "Ricopia destinatario"
        Me.btnRicopiaDestinatario.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.cbDestinatarioCodiceStatoMembro)
        Me.GroupBox8.Controls.Add(Me.tbDestinatarioCertificatoEsenzione)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Location = New System.Drawing.Point(4, 143)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(726, 51)
        Me.GroupBox8.TabIndex = 21
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Informazioni aggiuntive identificazione destinatario (solo se esente)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(223, 29)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(214, 13)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "Numero di Serie del Certificato di esenzione "
        '
        'cbDestinatarioCodiceStatoMembro
        '
        Me.cbDestinatarioCodiceStatoMembro.FormattingEnabled = True
        Me.cbDestinatarioCodiceStatoMembro.Location = New System.Drawing.Point(120, 27)
        Me.cbDestinatarioCodiceStatoMembro.Margin = New System.Windows.Forms.Padding(2)
        Me.cbDestinatarioCodiceStatoMembro.Name = "cbDestinatarioCodiceStatoMembro"
        Me.cbDestinatarioCodiceStatoMembro.Size = New System.Drawing.Size(98, 21)
        Me.cbDestinatarioCodiceStatoMembro.TabIndex = 17
        Me.cbDestinatarioCodiceStatoMembro.Tag = "T004"
        '
        'tbDestinatarioCertificatoEsenzione
        '
        Me.tbDestinatarioCertificatoEsenzione.Location = New System.Drawing.Point(438, 27)
        Me.tbDestinatarioCertificatoEsenzione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCertificatoEsenzione.MaxLength = 255
        Me.tbDestinatarioCertificatoEsenzione.Name = "tbDestinatarioCertificatoEsenzione"
        Me.tbDestinatarioCertificatoEsenzione.Size = New System.Drawing.Size(284, 20)
        Me.tbDestinatarioCertificatoEsenzione.TabIndex = 16
        Me.tbDestinatarioCertificatoEsenzione.Tag = ""
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 29)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(106, 13)
        Me.Label43.TabIndex = 15
        Me.Label43.Text = "Codice stato membro"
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
        Me.GroupBox7.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(726, 134)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Destinatario"
        '
        'tbDestinatarioCitta
        '
        Me.tbDestinatarioCitta.Location = New System.Drawing.Point(276, 87)
        Me.tbDestinatarioCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCitta.MaxLength = 50
        Me.tbDestinatarioCitta.Name = "tbDestinatarioCitta"
        Me.tbDestinatarioCitta.Size = New System.Drawing.Size(446, 20)
        Me.tbDestinatarioCitta.TabIndex = 15
        Me.tbDestinatarioCitta.Tag = ""
        '
        'tbDestinatarioCAP
        '
        Me.tbDestinatarioCAP.Location = New System.Drawing.Point(154, 87)
        Me.tbDestinatarioCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCAP.MaxLength = 10
        Me.tbDestinatarioCAP.Name = "tbDestinatarioCAP"
        Me.tbDestinatarioCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbDestinatarioCAP.TabIndex = 14
        Me.tbDestinatarioCAP.Tag = ""
        '
        'tbDestinatarioNumeroCivico
        '
        Me.tbDestinatarioNumeroCivico.Location = New System.Drawing.Point(659, 64)
        Me.tbDestinatarioNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioNumeroCivico.MaxLength = 11
        Me.tbDestinatarioNumeroCivico.Name = "tbDestinatarioNumeroCivico"
        Me.tbDestinatarioNumeroCivico.Size = New System.Drawing.Size(63, 20)
        Me.tbDestinatarioNumeroCivico.TabIndex = 13
        Me.tbDestinatarioNumeroCivico.Tag = ""
        '
        'tbDestinatarioIndirizzo
        '
        Me.tbDestinatarioIndirizzo.Location = New System.Drawing.Point(154, 64)
        Me.tbDestinatarioIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioIndirizzo.MaxLength = 65
        Me.tbDestinatarioIndirizzo.Name = "tbDestinatarioIndirizzo"
        Me.tbDestinatarioIndirizzo.Size = New System.Drawing.Size(361, 20)
        Me.tbDestinatarioIndirizzo.TabIndex = 12
        Me.tbDestinatarioIndirizzo.Tag = ""
        '
        'tbDestinatarioDenominazione
        '
        Me.tbDestinatarioDenominazione.Location = New System.Drawing.Point(154, 41)
        Me.tbDestinatarioDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioDenominazione.MaxLength = 182
        Me.tbDestinatarioDenominazione.Name = "tbDestinatarioDenominazione"
        Me.tbDestinatarioDenominazione.Size = New System.Drawing.Size(569, 20)
        Me.tbDestinatarioDenominazione.TabIndex = 11
        Me.tbDestinatarioDenominazione.Tag = ""
        '
        'tbDestinatarioCodiceIdentificativo
        '
        Me.tbDestinatarioCodiceIdentificativo.Location = New System.Drawing.Point(154, 18)
        Me.tbDestinatarioCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinatarioCodiceIdentificativo.MaxLength = 18
        Me.tbDestinatarioCodiceIdentificativo.Name = "tbDestinatarioCodiceIdentificativo"
        Me.tbDestinatarioCodiceIdentificativo.Size = New System.Drawing.Size(175, 20)
        Me.tbDestinatarioCodiceIdentificativo.TabIndex = 10
        Me.tbDestinatarioCodiceIdentificativo.Tag = ""
        '
        'cbDestinatarioLinguaDescrizioni
        '
        Me.cbDestinatarioLinguaDescrizioni.FormattingEnabled = True
        Me.cbDestinatarioLinguaDescrizioni.Location = New System.Drawing.Point(154, 110)
        Me.cbDestinatarioLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbDestinatarioLinguaDescrizioni.Name = "cbDestinatarioLinguaDescrizioni"
        Me.cbDestinatarioLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbDestinatarioLinguaDescrizioni.TabIndex = 9
        Me.cbDestinatarioLinguaDescrizioni.Tag = "T001"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 114)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(91, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Lingua descrizioni"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(243, 89)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 13)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Città"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(572, 67)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 13)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Numero civico"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 89)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 13)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "CAP"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 44)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Denominazione"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 67)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Indirizzo"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 20)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(102, 13)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Codice identificativo"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.tbDestinazioneCodiceUfficio)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 410)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(341, 51)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Ufficio di destinazione (solo esportazione)"
        '
        'tbDestinazioneCodiceUfficio
        '
        Me.tbDestinazioneCodiceUfficio.Location = New System.Drawing.Point(84, 27)
        Me.tbDestinazioneCodiceUfficio.Margin = New System.Windows.Forms.Padding(2)
        Me.tbDestinazioneCodiceUfficio.MaxLength = 8
        Me.tbDestinazioneCodiceUfficio.Name = "tbDestinazioneCodiceUfficio"
        Me.tbDestinazioneCodiceUfficio.Size = New System.Drawing.Size(105, 20)
        Me.tbDestinazioneCodiceUfficio.TabIndex = 16
        Me.tbDestinazioneCodiceUfficio.Tag = ""
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(10, 29)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 13)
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
        Me.GroupBox9.Location = New System.Drawing.Point(4, 234)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(727, 139)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Luogo di destinazione (consegna)"
        '
        'tbLuogoDestinazioneCitta
        '
        Me.tbLuogoDestinazioneCitta.Location = New System.Drawing.Point(276, 86)
        Me.tbLuogoDestinazioneCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneCitta.MaxLength = 50
        Me.tbLuogoDestinazioneCitta.Name = "tbLuogoDestinazioneCitta"
        Me.tbLuogoDestinazioneCitta.Size = New System.Drawing.Size(447, 20)
        Me.tbLuogoDestinazioneCitta.TabIndex = 15
        Me.tbLuogoDestinazioneCitta.Tag = ""
        '
        'tbLuogoDestinazioneCAP
        '
        Me.tbLuogoDestinazioneCAP.Location = New System.Drawing.Point(154, 86)
        Me.tbLuogoDestinazioneCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneCAP.MaxLength = 10
        Me.tbLuogoDestinazioneCAP.Name = "tbLuogoDestinazioneCAP"
        Me.tbLuogoDestinazioneCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbLuogoDestinazioneCAP.TabIndex = 14
        Me.tbLuogoDestinazioneCAP.Tag = ""
        '
        'tbLuogoDestinazioneNumeroCivico
        '
        Me.tbLuogoDestinazioneNumeroCivico.Location = New System.Drawing.Point(665, 63)
        Me.tbLuogoDestinazioneNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneNumeroCivico.MaxLength = 11
        Me.tbLuogoDestinazioneNumeroCivico.Name = "tbLuogoDestinazioneNumeroCivico"
        Me.tbLuogoDestinazioneNumeroCivico.Size = New System.Drawing.Size(58, 20)
        Me.tbLuogoDestinazioneNumeroCivico.TabIndex = 13
        Me.tbLuogoDestinazioneNumeroCivico.Tag = ""
        '
        'tbLuogoDestinazioneIndirizzo
        '
        Me.tbLuogoDestinazioneIndirizzo.Location = New System.Drawing.Point(154, 63)
        Me.tbLuogoDestinazioneIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneIndirizzo.MaxLength = 65
        Me.tbLuogoDestinazioneIndirizzo.Name = "tbLuogoDestinazioneIndirizzo"
        Me.tbLuogoDestinazioneIndirizzo.Size = New System.Drawing.Size(410, 20)
        Me.tbLuogoDestinazioneIndirizzo.TabIndex = 12
        Me.tbLuogoDestinazioneIndirizzo.Tag = ""
        '
        'tbLuogoDestinazioneDenominazione
        '
        Me.tbLuogoDestinazioneDenominazione.Location = New System.Drawing.Point(154, 41)
        Me.tbLuogoDestinazioneDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneDenominazione.MaxLength = 182
        Me.tbLuogoDestinazioneDenominazione.Name = "tbLuogoDestinazioneDenominazione"
        Me.tbLuogoDestinazioneDenominazione.Size = New System.Drawing.Size(570, 20)
        Me.tbLuogoDestinazioneDenominazione.TabIndex = 11
        Me.tbLuogoDestinazioneDenominazione.Tag = ""
        '
        'tbLuogoDestinazioneCodiceIdentificativo
        '
        Me.tbLuogoDestinazioneCodiceIdentificativo.Location = New System.Drawing.Point(154, 17)
        Me.tbLuogoDestinazioneCodiceIdentificativo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbLuogoDestinazioneCodiceIdentificativo.MaxLength = 18
        Me.tbLuogoDestinazioneCodiceIdentificativo.Name = "tbLuogoDestinazioneCodiceIdentificativo"
        Me.tbLuogoDestinazioneCodiceIdentificativo.Size = New System.Drawing.Size(175, 20)
        Me.tbLuogoDestinazioneCodiceIdentificativo.TabIndex = 10
        Me.tbLuogoDestinazioneCodiceIdentificativo.Tag = ""
        '
        'cbLuogoDestinazioneLinguaDescrizioni
        '
        Me.cbLuogoDestinazioneLinguaDescrizioni.FormattingEnabled = True
        Me.cbLuogoDestinazioneLinguaDescrizioni.Location = New System.Drawing.Point(154, 109)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Name = "cbLuogoDestinazioneLinguaDescrizioni"
        Me.cbLuogoDestinazioneLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbLuogoDestinazioneLinguaDescrizioni.TabIndex = 9
        Me.cbLuogoDestinazioneLinguaDescrizioni.Tag = "T001"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 113)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 13)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Lingua descrizioni"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(243, 89)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "Città"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(577, 66)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(75, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "Numero civico"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 89)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(28, 13)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "CAP"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 43)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 13)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Denominazione"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(10, 66)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 13)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Indirizzo"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 20)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(102, 13)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Codice identificativo"
        '
        'tpDati4
        '
        Me.tpDati4.Controls.Add(Me.GroupBox13)
        Me.tpDati4.Controls.Add(Me.GroupBox12)
        Me.tpDati4.Controls.Add(Me.GroupBox11)
        Me.tpDati4.Location = New System.Drawing.Point(4, 22)
        Me.tpDati4.Margin = New System.Windows.Forms.Padding(2)
        Me.tpDati4.Name = "tpDati4"
        Me.tpDati4.Padding = New System.Windows.Forms.Padding(2)
        Me.tpDati4.Size = New System.Drawing.Size(734, 383)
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
        Me.GroupBox13.Location = New System.Drawing.Point(4, 234)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox13.Size = New System.Drawing.Size(732, 138)
        Me.GroupBox13.TabIndex = 30
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Primo trasportatore"
        '
        'tbTrasportatoreCitta
        '
        Me.tbTrasportatoreCitta.Location = New System.Drawing.Point(274, 85)
        Me.tbTrasportatoreCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportatoreCitta.MaxLength = 50
        Me.tbTrasportatoreCitta.Name = "tbTrasportatoreCitta"
        Me.tbTrasportatoreCitta.Size = New System.Drawing.Size(452, 20)
        Me.tbTrasportatoreCitta.TabIndex = 29
        Me.tbTrasportatoreCitta.Tag = ""
        '
        'tbTrasportatoreCAP
        '
        Me.tbTrasportatoreCAP.Location = New System.Drawing.Point(152, 85)
        Me.tbTrasportatoreCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportatoreCAP.MaxLength = 10
        Me.tbTrasportatoreCAP.Name = "tbTrasportatoreCAP"
        Me.tbTrasportatoreCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbTrasportatoreCAP.TabIndex = 28
        Me.tbTrasportatoreCAP.Tag = ""
        '
        'tbTrasportatoreNumeroCivico
        '
        Me.tbTrasportatoreNumeroCivico.Location = New System.Drawing.Point(663, 63)
        Me.tbTrasportatoreNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportatoreNumeroCivico.MaxLength = 11
        Me.tbTrasportatoreNumeroCivico.Name = "tbTrasportatoreNumeroCivico"
        Me.tbTrasportatoreNumeroCivico.Size = New System.Drawing.Size(63, 20)
        Me.tbTrasportatoreNumeroCivico.TabIndex = 27
        Me.tbTrasportatoreNumeroCivico.Tag = ""
        '
        'tbTrasportatoreIndirizzo
        '
        Me.tbTrasportatoreIndirizzo.Location = New System.Drawing.Point(152, 63)
        Me.tbTrasportatoreIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportatoreIndirizzo.MaxLength = 65
        Me.tbTrasportatoreIndirizzo.Name = "tbTrasportatoreIndirizzo"
        Me.tbTrasportatoreIndirizzo.Size = New System.Drawing.Size(410, 20)
        Me.tbTrasportatoreIndirizzo.TabIndex = 26
        Me.tbTrasportatoreIndirizzo.Tag = ""
        '
        'tbTrasportatoreDenominazione
        '
        Me.tbTrasportatoreDenominazione.Location = New System.Drawing.Point(152, 40)
        Me.tbTrasportatoreDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportatoreDenominazione.MaxLength = 182
        Me.tbTrasportatoreDenominazione.Name = "tbTrasportatoreDenominazione"
        Me.tbTrasportatoreDenominazione.Size = New System.Drawing.Size(575, 20)
        Me.tbTrasportatoreDenominazione.TabIndex = 25
        Me.tbTrasportatoreDenominazione.Tag = ""
        '
        'tbTrasportatorePartitaIVA
        '
        Me.tbTrasportatorePartitaIVA.Location = New System.Drawing.Point(152, 16)
        Me.tbTrasportatorePartitaIVA.Margin = New System.Windows.Forms.Padding(2)
        Me.tbTrasportatorePartitaIVA.MaxLength = 35
        Me.tbTrasportatorePartitaIVA.Name = "tbTrasportatorePartitaIVA"
        Me.tbTrasportatorePartitaIVA.Size = New System.Drawing.Size(175, 20)
        Me.tbTrasportatorePartitaIVA.TabIndex = 24
        Me.tbTrasportatorePartitaIVA.Tag = ""
        '
        'cbTrasportatoreLinguaDescrizioni
        '
        Me.cbTrasportatoreLinguaDescrizioni.FormattingEnabled = True
        Me.cbTrasportatoreLinguaDescrizioni.Location = New System.Drawing.Point(152, 108)
        Me.cbTrasportatoreLinguaDescrizioni.Margin = New System.Windows.Forms.Padding(2)
        Me.cbTrasportatoreLinguaDescrizioni.Name = "cbTrasportatoreLinguaDescrizioni"
        Me.cbTrasportatoreLinguaDescrizioni.Size = New System.Drawing.Size(269, 21)
        Me.cbTrasportatoreLinguaDescrizioni.TabIndex = 23
        Me.cbTrasportatoreLinguaDescrizioni.Tag = "T001"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 112)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(91, 13)
        Me.Label61.TabIndex = 22
        Me.Label61.Text = "Lingua descrizioni"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(241, 88)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(28, 13)
        Me.Label62.TabIndex = 21
        Me.Label62.Text = "Città"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(574, 65)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 13)
        Me.Label63.TabIndex = 20
        Me.Label63.Text = "Numero civico"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 88)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(28, 13)
        Me.Label64.TabIndex = 19
        Me.Label64.Text = "CAP"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 42)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(80, 13)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "Denominazione"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 65)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 13)
        Me.Label66.TabIndex = 17
        Me.Label66.Text = "Indirizzo"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 19)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(57, 13)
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
        Me.GroupBox12.Location = New System.Drawing.Point(4, 87)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Size = New System.Drawing.Size(732, 138)
        Me.GroupBox12.TabIndex = 17
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Azienda di trasporto"
        '
        'tbAziendaTrasportoCitta
        '
        Me.tbAziendaTrasportoCitta.Location = New System.Drawing.Point(274, 85)
        Me.tbAziendaTrasportoCitta.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAziendaTrasportoCitta.MaxLength = 50
        Me.tbAziendaTrasportoCitta.Name = "tbAziendaTrasportoCitta"
        Me.tbAziendaTrasportoCitta.Size = New System.Drawing.Size(452, 20)
        Me.tbAziendaTrasportoCitta.TabIndex = 29
        Me.tbAziendaTrasportoCitta.Tag = ""
        '
        'tbAziendaTrasportoCAP
        '
        Me.tbAziendaTrasportoCAP.Location = New System.Drawing.Point(152, 85)
        Me.tbAziendaTrasportoCAP.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAziendaTrasportoCAP.MaxLength = 10
        Me.tbAziendaTrasportoCAP.Name = "tbAziendaTrasportoCAP"
        Me.tbAziendaTrasportoCAP.Size = New System.Drawing.Size(63, 20)
        Me.tbAziendaTrasportoCAP.TabIndex = 28
        Me.tbAziendaTrasportoCAP.Tag = ""
        '
        'tbAziendaTrasportoNumeroCivico
        '
        Me.tbAziendaTrasportoNumeroCivico.Location = New System.Drawing.Point(663, 63)
        Me.tbAziendaTrasportoNumeroCivico.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAziendaTrasportoNumeroCivico.MaxLength = 11
        Me.tbAziendaTrasportoNumeroCivico.Name = "tbAziendaTrasportoNumeroCivico"
        Me.tbAziendaTrasportoNumeroCivico.Size = New System.Drawing.Size(63, 20)
        Me.tbAziendaTrasportoNumeroCivico.TabIndex = 27
        Me.tbAziendaTrasportoNumeroCivico.Tag = ""
        '
        'tbAziendaTrasportoIndirizzo
        '
        Me.tbAziendaTrasportoIndirizzo.Location = New System.Drawing.Point(152, 63)
        Me.tbAziendaTrasportoIndirizzo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAziendaTrasportoIndirizzo.MaxLength = 65
        Me.tbAziendaTrasportoIndirizzo.Name = "tbAziendaTrasportoIndirizzo"
        Me.tbAziendaTrasportoIndirizzo.Size = New System.Drawing.Size(410, 20)
        Me.tbAziendaTrasportoIndirizzo.TabIndex = 26
        Me.tbAziendaTrasportoIndirizzo.Tag = ""
        '
        'tbAziendaTrasportoDenominazione
        '
        Me.tbAziendaTrasportoDenominazione.Location = New System.Drawing.Point(152, 40)
        Me.tbAziendaTrasportoDenominazione.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAziendaTrasportoDenominazione.MaxLength = 182
        Me.tbAziendaTrasportoDenominazione.Name = "tbAziendaTrasportoDenominazione"
        Me.tbAziendaTrasportoDenominazione.Size = New System.Drawing.Size(575, 20)
        Me.tbAziendaTrasportoDenominazione.TabIndex = 25
        Me.tbAziendaTrasportoDenominazione.Tag = ""
        '
        'tbAziendaTrasportoPartitaIVA
        '
        Me.tbAziendaTrasportoPartitaIVA.Location = New System.Drawing.Point(152, 16)
        Me.tbAziendaTrasportoPartitaIVA.Margin = New System.Windows.Forms.Padding(2)
        Me.tbAziendaTrasportoPartitaIVA.MaxLength = 35
        Me.tbAziendaTrasportoPartitaIVA.Name = "tbAziendaTrasportoPartitaIVA"
        Me.tbAziendaTrasportoPartitaIVA.Size = New System.Drawing.Size(175, 20)
        Me.tbAziendaTrasportoPartitaIVA.TabIndex = 24
    End Sub

End Class
