<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordMovimentiR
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbImportoSanzione = New System.Windows.Forms.TextBox()
        Me.tbPercentualeRiduzione = New System.Windows.Forms.TextBox()
        Me.tbSanzioneMinima = New System.Windows.Forms.TextBox()
        Me.tbMaggioriTributiDovuti = New System.Windows.Forms.TextBox()
        Me.tbTassoLegale = New System.Windows.Forms.TextBox()
        Me.tbGiorniInteressi = New System.Windows.Forms.TextBox()
        Me.tbInteressiDovuti = New System.Windows.Forms.TextBox()
        Me.tbAnnoRiferimento = New System.Windows.Forms.TextBox()
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbNote = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbTipoRecord = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTipoRichiesta = New System.Windows.Forms.ComboBox()
        Me.dtpDataRiferimento = New System.Windows.Forms.DateTimePicker()
        Me.pbConferma = New System.Windows.Forms.PictureBox()
        Me.pbAnnulla = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbPeriodoRiferimento = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbImportoInteressi = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbImputazioneTributi = New System.Windows.Forms.ComboBox()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Garanzia sulla circolazione"
        '
        'tbImportoSanzione
        '
        Me.tbImportoSanzione.Location = New System.Drawing.Point(397, 120)
        Me.tbImportoSanzione.MaxLength = 15
        Me.tbImportoSanzione.Name = "tbImportoSanzione"
        Me.tbImportoSanzione.Size = New System.Drawing.Size(116, 20)
        Me.tbImportoSanzione.TabIndex = 17
        Me.tbImportoSanzione.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbImportoSanzione, "Codice fiscale del co-garante")
        '
        'tbPercentualeRiduzione
        '
        Me.tbPercentualeRiduzione.Location = New System.Drawing.Point(97, 120)
        Me.tbPercentualeRiduzione.MaxLength = 6
        Me.tbPercentualeRiduzione.Name = "tbPercentualeRiduzione"
        Me.tbPercentualeRiduzione.Size = New System.Drawing.Size(63, 20)
        Me.tbPercentualeRiduzione.TabIndex = 15
        Me.tbPercentualeRiduzione.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbPercentualeRiduzione, "Codice fiscale del co-garante")
        '
        'tbSanzioneMinima
        '
        Me.tbSanzioneMinima.Location = New System.Drawing.Point(397, 83)
        Me.tbSanzioneMinima.MaxLength = 15
        Me.tbSanzioneMinima.Name = "tbSanzioneMinima"
        Me.tbSanzioneMinima.Size = New System.Drawing.Size(116, 20)
        Me.tbSanzioneMinima.TabIndex = 13
        Me.tbSanzioneMinima.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbSanzioneMinima, "Codice fiscale del co-garante")
        '
        'tbMaggioriTributiDovuti
        '
        Me.tbMaggioriTributiDovuti.Location = New System.Drawing.Point(97, 83)
        Me.tbMaggioriTributiDovuti.MaxLength = 15
        Me.tbMaggioriTributiDovuti.Name = "tbMaggioriTributiDovuti"
        Me.tbMaggioriTributiDovuti.Size = New System.Drawing.Size(116, 20)
        Me.tbMaggioriTributiDovuti.TabIndex = 11
        Me.tbMaggioriTributiDovuti.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbMaggioriTributiDovuti, "Codice fiscale del co-garante")
        '
        'tbTassoLegale
        '
        Me.tbTassoLegale.Location = New System.Drawing.Point(97, 157)
        Me.tbTassoLegale.MaxLength = 6
        Me.tbTassoLegale.Name = "tbTassoLegale"
        Me.tbTassoLegale.Size = New System.Drawing.Size(63, 20)
        Me.tbTassoLegale.TabIndex = 19
        Me.tbTassoLegale.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbTassoLegale, "Codice fiscale del co-garante")
        '
        'tbGiorniInteressi
        '
        Me.tbGiorniInteressi.Location = New System.Drawing.Point(397, 157)
        Me.tbGiorniInteressi.MaxLength = 4
        Me.tbGiorniInteressi.Name = "tbGiorniInteressi"
        Me.tbGiorniInteressi.Size = New System.Drawing.Size(63, 20)
        Me.tbGiorniInteressi.TabIndex = 21
        Me.tbGiorniInteressi.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbGiorniInteressi, "Codice fiscale del co-garante")
        '
        'tbInteressiDovuti
        '
        Me.tbInteressiDovuti.Location = New System.Drawing.Point(97, 193)
        Me.tbInteressiDovuti.MaxLength = 15
        Me.tbInteressiDovuti.Name = "tbInteressiDovuti"
        Me.tbInteressiDovuti.Size = New System.Drawing.Size(116, 20)
        Me.tbInteressiDovuti.TabIndex = 23
        Me.tbInteressiDovuti.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbInteressiDovuti, "Codice fiscale del co-garante")
        '
        'tbAnnoRiferimento
        '
        Me.tbAnnoRiferimento.Location = New System.Drawing.Point(97, 49)
        Me.tbAnnoRiferimento.MaxLength = 4
        Me.tbAnnoRiferimento.Name = "tbAnnoRiferimento"
        Me.tbAnnoRiferimento.Size = New System.Drawing.Size(50, 20)
        Me.tbAnnoRiferimento.TabIndex = 7
        Me.tbAnnoRiferimento.Tag = "ICAD"
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(297, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Importo sanzione"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Perc. riduzione"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(297, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Sanzione minima"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Tributi dovuti"
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(77, 230)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(558, 20)
        Me.tbNote.TabIndex = 27
        Me.tbNote.Tag = "C"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 233)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Note"
        '
        'tbTipoRecord
        '
        Me.tbTipoRecord.Location = New System.Drawing.Point(279, 15)
        Me.tbTipoRecord.Name = "tbTipoRecord"
        Me.tbTipoRecord.ReadOnly = True
        Me.tbTipoRecord.Size = New System.Drawing.Size(42, 20)
        Me.tbTipoRecord.TabIndex = 3
        Me.tbTipoRecord.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(332, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tipo record"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data riferimento"
        '
        'cbTipoRichiesta
        '
        Me.cbTipoRichiesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoRichiesta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRichiesta.FormattingEnabled = True
        Me.cbTipoRichiesta.Location = New System.Drawing.Point(397, 15)
        Me.cbTipoRichiesta.Name = "cbTipoRichiesta"
        Me.cbTipoRichiesta.Size = New System.Drawing.Size(238, 21)
        Me.cbTipoRichiesta.TabIndex = 5
        Me.cbTipoRichiesta.Tag = "ICAD"
        '
        'dtpDataRiferimento
        '
        Me.dtpDataRiferimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataRiferimento.Location = New System.Drawing.Point(97, 16)
        Me.dtpDataRiferimento.Name = "dtpDataRiferimento"
        Me.dtpDataRiferimento.Size = New System.Drawing.Size(96, 20)
        Me.dtpDataRiferimento.TabIndex = 1
        Me.dtpDataRiferimento.Tag = "ICAD"
        '
        'pbConferma
        '
        Me.pbConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbConferma.Image = My.Resources.Resources.imgCheck48
        Me.pbConferma.Location = New System.Drawing.Point(587, 269)
        Me.pbConferma.Name = "pbConferma"
        Me.pbConferma.Size = New System.Drawing.Size(48, 47)
        Me.pbConferma.TabIndex = 70
        Me.pbConferma.TabStop = False
        '
        'pbAnnulla
        '
        Me.pbAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnnulla.Image = My.Resources.Resources.imgElimina48
        Me.pbAnnulla.Location = New System.Drawing.Point(522, 269)
        Me.pbAnnulla.Name = "pbAnnulla"
        Me.pbAnnulla.Size = New System.Drawing.Size(48, 47)
        Me.pbAnnulla.TabIndex = 69
        Me.pbAnnulla.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Anno riferimento"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(332, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Periodo"
        '
        'cbPeriodoRiferimento
        '
        Me.cbPeriodoRiferimento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPeriodoRiferimento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPeriodoRiferimento.FormattingEnabled = True
        Me.cbPeriodoRiferimento.Location = New System.Drawing.Point(397, 48)
        Me.cbPeriodoRiferimento.Name = "cbPeriodoRiferimento"
        Me.cbPeriodoRiferimento.Size = New System.Drawing.Size(238, 21)
        Me.cbPeriodoRiferimento.TabIndex = 9
        Me.cbPeriodoRiferimento.Tag = "ICAD"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Tasso legale"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(297, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Giorni per interessi"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbImportoInteressi
        '
        Me.lbImportoInteressi.AutoSize = True
        Me.lbImportoInteressi.Location = New System.Drawing.Point(10, 196)
        Me.lbImportoInteressi.Name = "lbImportoInteressi"
        Me.lbImportoInteressi.Size = New System.Drawing.Size(83, 13)
        Me.lbImportoInteressi.TabIndex = 22
        Me.lbImportoInteressi.Text = "Importo interessi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(298, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Imputazione tributi"
        '
        'cbImputazioneTributi
        '
        Me.cbImputazioneTributi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbImputazioneTributi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbImputazioneTributi.FormattingEnabled = True
        Me.cbImputazioneTributi.Location = New System.Drawing.Point(396, 193)
        Me.cbImputazioneTributi.Name = "cbImputazioneTributi"
        Me.cbImputazioneTributi.Size = New System.Drawing.Size(238, 21)
        Me.cbImputazioneTributi.TabIndex = 25
        Me.cbImputazioneTributi.Tag = "ICAD"
        '
        'fRecordMovimentiR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 330)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cbImputazioneTributi)
        Me.Controls.Add(Me.tbInteressiDovuti)
        Me.Controls.Add(Me.lbImportoInteressi)
        Me.Controls.Add(Me.tbGiorniInteressi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbTassoLegale)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbPeriodoRiferimento)
        Me.Controls.Add(Me.tbAnnoRiferimento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbImportoSanzione)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbPercentualeRiduzione)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbSanzioneMinima)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbMaggioriTributiDovuti)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbNote)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.tbTipoRecord)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTipoRichiesta)
        Me.Controls.Add(Me.dtpDataRiferimento)
        Me.Controls.Add(Me.pbConferma)
        Me.Controls.Add(Me.pbAnnulla)
        Me.MinimumSize = New System.Drawing.Size(660, 366)
        Me.Name = "fRecordMovimentiR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordMovimentiR"
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents TT As System.Windows.Forms.ToolTip
    Protected Friend WithEvents BS As System.Windows.Forms.BindingSource
    Protected Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPeriodoRiferimento As System.Windows.Forms.ComboBox
    Friend WithEvents tbAnnoRiferimento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbImportoSanzione As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbPercentualeRiduzione As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbSanzioneMinima As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbMaggioriTributiDovuti As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbTipoRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTipoRichiesta As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDataRiferimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents pbConferma As System.Windows.Forms.PictureBox
    Friend WithEvents pbAnnulla As System.Windows.Forms.PictureBox
    Friend WithEvents tbTassoLegale As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbImputazioneTributi As System.Windows.Forms.ComboBox
    Friend WithEvents tbInteressiDovuti As System.Windows.Forms.TextBox
    Friend WithEvents lbImportoInteressi As System.Windows.Forms.Label
    Friend WithEvents tbGiorniInteressi As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
