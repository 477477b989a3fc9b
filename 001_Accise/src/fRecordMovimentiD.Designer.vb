<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordMovimentiD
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
        Me.components = New System.ComponentModel.Container
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbImportoScontato = New System.Windows.Forms.TextBox
        Me.tbAnnoRiferimento = New System.Windows.Forms.TextBox
        Me.tbImportoComplessivo = New System.Windows.Forms.TextBox
        Me.tbNumeroProtocollo = New System.Windows.Forms.TextBox
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbImputazioneTributi = New System.Windows.Forms.ComboBox
        Me.lbImportoInteressi = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbPeriodoRiferimento = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbNote = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.tbTipoRecord = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbTipoRichiesta = New System.Windows.Forms.ComboBox
        Me.dtpDataRiferimento = New System.Windows.Forms.DateTimePicker
        Me.pbConferma = New System.Windows.Forms.PictureBox
        Me.pbAnnulla = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpDataProvvedimento = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbCodiceUfficio = New System.Windows.Forms.ComboBox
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
        'tbImportoScontato
        '
        Me.tbImportoScontato.Location = New System.Drawing.Point(97, 158)
        Me.tbImportoScontato.MaxLength = 15
        Me.tbImportoScontato.Name = "tbImportoScontato"
        Me.tbImportoScontato.Size = New System.Drawing.Size(116, 20)
        Me.tbImportoScontato.TabIndex = 19
        Me.tbImportoScontato.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbImportoScontato, "Codice fiscale del co-garante")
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
        'tbImportoComplessivo
        '
        Me.tbImportoComplessivo.Location = New System.Drawing.Point(396, 120)
        Me.tbImportoComplessivo.MaxLength = 15
        Me.tbImportoComplessivo.Name = "tbImportoComplessivo"
        Me.tbImportoComplessivo.Size = New System.Drawing.Size(116, 20)
        Me.tbImportoComplessivo.TabIndex = 17
        Me.tbImportoComplessivo.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbImportoComplessivo, "Codice fiscale del co-garante")
        '
        'tbNumeroProtocollo
        '
        Me.tbNumeroProtocollo.Location = New System.Drawing.Point(396, 83)
        Me.tbNumeroProtocollo.MaxLength = 7
        Me.tbNumeroProtocollo.Name = "tbNumeroProtocollo"
        Me.tbNumeroProtocollo.Size = New System.Drawing.Size(116, 20)
        Me.tbNumeroProtocollo.TabIndex = 13
        Me.tbNumeroProtocollo.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbNumeroProtocollo, "Codice fiscale del co-garante")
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
        Me.Label12.TabIndex = 20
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
        Me.cbImputazioneTributi.TabIndex = 21
        Me.cbImputazioneTributi.Tag = "ICAD"
        '
        'lbImportoInteressi
        '
        Me.lbImportoInteressi.AutoSize = True
        Me.lbImportoInteressi.Location = New System.Drawing.Point(10, 161)
        Me.lbImportoInteressi.Name = "lbImportoInteressi"
        Me.lbImportoInteressi.Size = New System.Drawing.Size(85, 13)
        Me.lbImportoInteressi.TabIndex = 18
        Me.lbImportoInteressi.Text = "ImportoScontato"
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Anno riferimento"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(298, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Importo totale"
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(77, 195)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(558, 20)
        Me.tbNote.TabIndex = 23
        Me.tbNote.Tag = "C"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 198)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 22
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
        Me.pbConferma.TabIndex = 124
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
        Me.pbAnnulla.TabIndex = 123
        Me.pbAnnulla.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Data provved."
        Me.Label7.Visible = False
        '
        'dtpDataProvvedimento
        '
        Me.dtpDataProvvedimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataProvvedimento.Location = New System.Drawing.Point(97, 120)
        Me.dtpDataProvvedimento.Name = "dtpDataProvvedimento"
        Me.dtpDataProvvedimento.Size = New System.Drawing.Size(96, 20)
        Me.dtpDataProvvedimento.TabIndex = 15
        Me.dtpDataProvvedimento.Tag = "ICAD"
        Me.dtpDataProvvedimento.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(298, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Numero provved."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Ufficio"
        '
        'cbCodiceUfficio
        '
        Me.cbCodiceUfficio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCodiceUfficio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodiceUfficio.FormattingEnabled = True
        Me.cbCodiceUfficio.Location = New System.Drawing.Point(97, 83)
        Me.cbCodiceUfficio.Name = "cbCodiceUfficio"
        Me.cbCodiceUfficio.Size = New System.Drawing.Size(186, 21)
        Me.cbCodiceUfficio.TabIndex = 11
        Me.cbCodiceUfficio.Tag = "ICAD"
        '
        'fRecordMovimentiD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 286)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbCodiceUfficio)
        Me.Controls.Add(Me.tbNumeroProtocollo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtpDataProvvedimento)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cbImputazioneTributi)
        Me.Controls.Add(Me.tbImportoScontato)
        Me.Controls.Add(Me.lbImportoInteressi)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbPeriodoRiferimento)
        Me.Controls.Add(Me.tbAnnoRiferimento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbImportoComplessivo)
        Me.Controls.Add(Me.Label5)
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
        Me.Name = "fRecordMovimentiD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordMovimentiD"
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
    Friend WithEvents tbImportoScontato As System.Windows.Forms.TextBox
    Friend WithEvents lbImportoInteressi As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPeriodoRiferimento As System.Windows.Forms.ComboBox
    Friend WithEvents tbAnnoRiferimento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbImportoComplessivo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpDataProvvedimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbCodiceUfficio As System.Windows.Forms.ComboBox
    Friend WithEvents tbNumeroProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
