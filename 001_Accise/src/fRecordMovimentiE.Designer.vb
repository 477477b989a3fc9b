<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordMovimentiE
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
        Me.components = New System.ComponentModel.Container()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbTotaleAccisa = New System.Windows.Forms.TextBox()
        Me.tbStorniMerceResa = New System.Windows.Forms.TextBox()
        Me.tbCreditiRiaccrediti = New System.Windows.Forms.TextBox()
        Me.tbAccisaDebito = New System.Windows.Forms.TextBox()
        Me.tbAnnoRiferimento = New System.Windows.Forms.TextBox()
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbImputazioneTributi = New System.Windows.Forms.ComboBox()
        Me.lbImportoInteressi = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbPeriodoRiferimento = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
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
        'tbTotaleAccisa
        '
        Me.tbTotaleAccisa.Location = New System.Drawing.Point(97, 158)
        Me.tbTotaleAccisa.MaxLength = 15
        Me.tbTotaleAccisa.Name = "tbTotaleAccisa"
        Me.tbTotaleAccisa.Size = New System.Drawing.Size(116, 20)
        Me.tbTotaleAccisa.TabIndex = 94
        Me.tbTotaleAccisa.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbTotaleAccisa, "Codice fiscale del co-garante")
        '
        'tbStorniMerceResa
        '
        Me.tbStorniMerceResa.Location = New System.Drawing.Point(97, 120)
        Me.tbStorniMerceResa.MaxLength = 15
        Me.tbStorniMerceResa.Name = "tbStorniMerceResa"
        Me.tbStorniMerceResa.Size = New System.Drawing.Size(116, 20)
        Me.tbStorniMerceResa.TabIndex = 86
        Me.tbStorniMerceResa.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbStorniMerceResa, "Codice fiscale del co-garante")
        '
        'tbCreditiRiaccrediti
        '
        Me.tbCreditiRiaccrediti.Location = New System.Drawing.Point(397, 83)
        Me.tbCreditiRiaccrediti.MaxLength = 15
        Me.tbCreditiRiaccrediti.Name = "tbCreditiRiaccrediti"
        Me.tbCreditiRiaccrediti.Size = New System.Drawing.Size(116, 20)
        Me.tbCreditiRiaccrediti.TabIndex = 84
        Me.tbCreditiRiaccrediti.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbCreditiRiaccrediti, "Codice fiscale del co-garante")
        '
        'tbAccisaDebito
        '
        Me.tbAccisaDebito.Location = New System.Drawing.Point(97, 83)
        Me.tbAccisaDebito.MaxLength = 15
        Me.tbAccisaDebito.Name = "tbAccisaDebito"
        Me.tbAccisaDebito.Size = New System.Drawing.Size(116, 20)
        Me.tbAccisaDebito.TabIndex = 82
        Me.tbAccisaDebito.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbAccisaDebito, "Codice fiscale del co-garante")
        '
        'tbAnnoRiferimento
        '
        Me.tbAnnoRiferimento.Location = New System.Drawing.Point(97, 49)
        Me.tbAnnoRiferimento.MaxLength = 4
        Me.tbAnnoRiferimento.Name = "tbAnnoRiferimento"
        Me.tbAnnoRiferimento.Size = New System.Drawing.Size(50, 20)
        Me.tbAnnoRiferimento.TabIndex = 78
        Me.tbAnnoRiferimento.Tag = "ICAD"
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(298, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Imputazione tributi"
        '
        'cbImputazioneTributi
        '
        Me.cbImputazioneTributi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbImputazioneTributi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbImputazioneTributi.FormattingEnabled = True
        Me.cbImputazioneTributi.Location = New System.Drawing.Point(396, 158)
        Me.cbImputazioneTributi.Name = "cbImputazioneTributi"
        Me.cbImputazioneTributi.Size = New System.Drawing.Size(238, 21)
        Me.cbImputazioneTributi.TabIndex = 96
        Me.cbImputazioneTributi.Tag = "ICAD"
        '
        'lbImportoInteressi
        '
        Me.lbImportoInteressi.AutoSize = True
        Me.lbImportoInteressi.Location = New System.Drawing.Point(10, 161)
        Me.lbImportoInteressi.Name = "lbImportoInteressi"
        Me.lbImportoInteressi.Size = New System.Drawing.Size(68, 13)
        Me.lbImportoInteressi.TabIndex = 93
        Me.lbImportoInteressi.Text = "Saldo accisa"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(332, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 79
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
        Me.cbPeriodoRiferimento.TabIndex = 80
        Me.cbPeriodoRiferimento.Tag = "ICAD"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Anno riferimento"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "Storni resa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(297, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "Crediti/Riaccrediti"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "Accisa a debito"
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(77, 195)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(558, 20)
        Me.tbNote.TabIndex = 98
        Me.tbNote.Tag = "C"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 198)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 97
        Me.Label20.Text = "Note"
        '
        'tbTipoRecord
        '
        Me.tbTipoRecord.Location = New System.Drawing.Point(279, 15)
        Me.tbTipoRecord.Name = "tbTipoRecord"
        Me.tbTipoRecord.ReadOnly = True
        Me.tbTipoRecord.Size = New System.Drawing.Size(42, 20)
        Me.tbTipoRecord.TabIndex = 74
        Me.tbTipoRecord.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(332, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Tipo record"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Data riferimento"
        Me.Label1.Visible = False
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
        Me.cbTipoRichiesta.TabIndex = 76
        Me.cbTipoRichiesta.Tag = "ICAD"
        '
        'dtpDataRiferimento
        '
        Me.dtpDataRiferimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataRiferimento.Location = New System.Drawing.Point(97, 16)
        Me.dtpDataRiferimento.Name = "dtpDataRiferimento"
        Me.dtpDataRiferimento.Size = New System.Drawing.Size(96, 20)
        Me.dtpDataRiferimento.TabIndex = 72
        Me.dtpDataRiferimento.Tag = "ICAD"
        Me.dtpDataRiferimento.Visible = False
        '
        'pbConferma
        '
        Me.pbConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbConferma.Image = My.Resources.Resources.imgCheck48
        Me.pbConferma.Location = New System.Drawing.Point(587, 225)
        Me.pbConferma.Name = "pbConferma"
        Me.pbConferma.Size = New System.Drawing.Size(48, 47)
        Me.pbConferma.TabIndex = 100
        Me.pbConferma.TabStop = False
        '
        'pbAnnulla
        '
        Me.pbAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnnulla.Image = My.Resources.Resources.imgElimina48
        Me.pbAnnulla.Location = New System.Drawing.Point(522, 225)
        Me.pbAnnulla.Name = "pbAnnulla"
        Me.pbAnnulla.Size = New System.Drawing.Size(48, 47)
        Me.pbAnnulla.TabIndex = 99
        Me.pbAnnulla.TabStop = False
        '
        'fRecordMovimentiE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 286)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cbImputazioneTributi)
        Me.Controls.Add(Me.tbTotaleAccisa)
        Me.Controls.Add(Me.lbImportoInteressi)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbPeriodoRiferimento)
        Me.Controls.Add(Me.tbAnnoRiferimento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbStorniMerceResa)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbCreditiRiaccrediti)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbAccisaDebito)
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
        Me.MinimumSize = New System.Drawing.Size(660, 322)
        Me.Name = "fRecordMovimentiE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordMovimentiE"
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
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbImputazioneTributi As System.Windows.Forms.ComboBox
    Friend WithEvents tbTotaleAccisa As System.Windows.Forms.TextBox
    Friend WithEvents lbImportoInteressi As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPeriodoRiferimento As System.Windows.Forms.ComboBox
    Friend WithEvents tbAnnoRiferimento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbStorniMerceResa As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbCreditiRiaccrediti As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbAccisaDebito As System.Windows.Forms.TextBox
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
End Class
