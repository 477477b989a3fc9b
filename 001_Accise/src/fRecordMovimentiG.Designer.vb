<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordMovimentiG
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
        Me.components = New System.ComponentModel.Container
        Me.tbNumeroContrassegni = New System.Windows.Forms.TextBox
        Me.tbSerieContrassegni = New System.Windows.Forms.TextBox
        Me.tbLottoDa = New System.Windows.Forms.TextBox
        Me.tbLottoA = New System.Windows.Forms.TextBox
        Me.tbAnnoProtocollo = New System.Windows.Forms.TextBox
        Me.tbNumeroProtocollo = New System.Windows.Forms.TextBox
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbCodiceUfficio = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbCausaleMovimentazione = New System.Windows.Forms.ComboBox
        Me.lbImportoInteressi = New System.Windows.Forms.Label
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
        Me.Label21 = New System.Windows.Forms.Label
        Me.tbProgessivoRecord = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbTipoContrassegni = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbTaglioContrassegni = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbAiuto = New System.Windows.Forms.Label
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbNumeroContrassegni
        '
        Me.tbNumeroContrassegni.Location = New System.Drawing.Point(97, 191)
        Me.tbNumeroContrassegni.MaxLength = 7
        Me.tbNumeroContrassegni.Name = "tbNumeroContrassegni"
        Me.tbNumeroContrassegni.Size = New System.Drawing.Size(116, 20)
        Me.tbNumeroContrassegni.TabIndex = 25
        Me.tbNumeroContrassegni.Tag = "ICAD"
        '
        'tbSerieContrassegni
        '
        Me.tbSerieContrassegni.Location = New System.Drawing.Point(516, 120)
        Me.tbSerieContrassegni.MaxLength = 3
        Me.tbSerieContrassegni.Name = "tbSerieContrassegni"
        Me.tbSerieContrassegni.Size = New System.Drawing.Size(52, 20)
        Me.tbSerieContrassegni.TabIndex = 19
        Me.tbSerieContrassegni.Tag = "ICAD"
        '
        'tbLottoDa
        '
        Me.tbLottoDa.Location = New System.Drawing.Point(97, 156)
        Me.tbLottoDa.MaxLength = 9
        Me.tbLottoDa.Name = "tbLottoDa"
        Me.tbLottoDa.Size = New System.Drawing.Size(116, 20)
        Me.tbLottoDa.TabIndex = 21
        Me.tbLottoDa.Tag = "ICAD"
        '
        'tbLottoA
        '
        Me.tbLottoA.Location = New System.Drawing.Point(396, 156)
        Me.tbLottoA.MaxLength = 9
        Me.tbLottoA.Name = "tbLottoA"
        Me.tbLottoA.Size = New System.Drawing.Size(116, 20)
        Me.tbLottoA.TabIndex = 23
        Me.tbLottoA.Tag = "ICAD"
        '
        'tbAnnoProtocollo
        '
        Me.tbAnnoProtocollo.Location = New System.Drawing.Point(362, 49)
        Me.tbAnnoProtocollo.MaxLength = 4
        Me.tbAnnoProtocollo.Name = "tbAnnoProtocollo"
        Me.tbAnnoProtocollo.Size = New System.Drawing.Size(50, 20)
        Me.tbAnnoProtocollo.TabIndex = 11
        Me.tbAnnoProtocollo.Tag = "ICAD"
        '
        'tbNumeroProtocollo
        '
        Me.tbNumeroProtocollo.Location = New System.Drawing.Point(516, 49)
        Me.tbNumeroProtocollo.MaxLength = 7
        Me.tbNumeroProtocollo.Name = "tbNumeroProtocollo"
        Me.tbNumeroProtocollo.Size = New System.Drawing.Size(116, 20)
        Me.tbNumeroProtocollo.TabIndex = 13
        Me.tbNumeroProtocollo.Tag = "ICAD"
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Ufficio"
        '
        'cbCodiceUfficio
        '
        Me.cbCodiceUfficio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCodiceUfficio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodiceUfficio.FormattingEnabled = True
        Me.cbCodiceUfficio.Location = New System.Drawing.Point(54, 49)
        Me.cbCodiceUfficio.Name = "cbCodiceUfficio"
        Me.cbCodiceUfficio.Size = New System.Drawing.Size(186, 21)
        Me.cbCodiceUfficio.TabIndex = 9
        Me.cbCodiceUfficio.Tag = "ICAD"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(418, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Numero protocollo"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(298, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Casuale"
        '
        'cbCausaleMovimentazione
        '
        Me.cbCausaleMovimentazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCausaleMovimentazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCausaleMovimentazione.FormattingEnabled = True
        Me.cbCausaleMovimentazione.Location = New System.Drawing.Point(396, 191)
        Me.cbCausaleMovimentazione.Name = "cbCausaleMovimentazione"
        Me.cbCausaleMovimentazione.Size = New System.Drawing.Size(238, 21)
        Me.cbCausaleMovimentazione.TabIndex = 27
        Me.cbCausaleMovimentazione.Tag = "ICAD"
        '
        'lbImportoInteressi
        '
        Me.lbImportoInteressi.AutoSize = True
        Me.lbImportoInteressi.Location = New System.Drawing.Point(10, 194)
        Me.lbImportoInteressi.Name = "lbImportoInteressi"
        Me.lbImportoInteressi.Size = New System.Drawing.Size(74, 13)
        Me.lbImportoInteressi.TabIndex = 24
        Me.lbImportoInteressi.Text = "Numero contr."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(275, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Anno protocollo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(479, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Serie"
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(77, 227)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(558, 20)
        Me.tbNote.TabIndex = 29
        Me.tbNote.Tag = "C"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 230)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Note"
        '
        'tbTipoRecord
        '
        Me.tbTipoRecord.Location = New System.Drawing.Point(346, 16)
        Me.tbTipoRecord.Name = "tbTipoRecord"
        Me.tbTipoRecord.ReadOnly = True
        Me.tbTipoRecord.Size = New System.Drawing.Size(23, 20)
        Me.tbTipoRecord.TabIndex = 5
        Me.tbTipoRecord.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(388, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(279, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 4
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
        Me.cbTipoRichiesta.Location = New System.Drawing.Point(444, 16)
        Me.cbTipoRichiesta.Name = "cbTipoRichiesta"
        Me.cbTipoRichiesta.Size = New System.Drawing.Size(190, 21)
        Me.cbTipoRichiesta.TabIndex = 7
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
        Me.pbConferma.Location = New System.Drawing.Point(587, 259)
        Me.pbConferma.Name = "pbConferma"
        Me.pbConferma.Size = New System.Drawing.Size(48, 47)
        Me.pbConferma.TabIndex = 150
        Me.pbConferma.TabStop = False
        '
        'pbAnnulla
        '
        Me.pbAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnnulla.Image = My.Resources.Resources.imgElimina48
        Me.pbAnnulla.Location = New System.Drawing.Point(522, 259)
        Me.pbAnnulla.Name = "pbAnnulla"
        Me.pbAnnulla.Size = New System.Drawing.Size(48, 47)
        Me.pbAnnulla.TabIndex = 149
        Me.pbAnnulla.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(193, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Riga"
        '
        'tbProgessivoRecord
        '
        Me.tbProgessivoRecord.Location = New System.Drawing.Point(228, 16)
        Me.tbProgessivoRecord.Name = "tbProgessivoRecord"
        Me.tbProgessivoRecord.ReadOnly = True
        Me.tbProgessivoRecord.Size = New System.Drawing.Size(36, 20)
        Me.tbProgessivoRecord.TabIndex = 3
        Me.tbProgessivoRecord.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Tipo"
        '
        'cbTipoContrassegni
        '
        Me.cbTipoContrassegni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoContrassegni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoContrassegni.FormattingEnabled = True
        Me.cbTipoContrassegni.Location = New System.Drawing.Point(54, 86)
        Me.cbTipoContrassegni.Name = "cbTipoContrassegni"
        Me.cbTipoContrassegni.Size = New System.Drawing.Size(578, 21)
        Me.cbTipoContrassegni.TabIndex = 15
        Me.cbTipoContrassegni.Tag = "ICAD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Taglio"
        '
        'cbTaglioContrassegni
        '
        Me.cbTaglioContrassegni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTaglioContrassegni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTaglioContrassegni.FormattingEnabled = True
        Me.cbTaglioContrassegni.Location = New System.Drawing.Point(54, 120)
        Me.cbTaglioContrassegni.Name = "cbTaglioContrassegni"
        Me.cbTaglioContrassegni.Size = New System.Drawing.Size(358, 21)
        Me.cbTaglioContrassegni.TabIndex = 17
        Me.cbTaglioContrassegni.Tag = "ICAD"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 159)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Da lotto "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(298, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "A lotto "
        '
        'lbAiuto
        '
        Me.lbAiuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAiuto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbAiuto.Location = New System.Drawing.Point(10, 261)
        Me.lbAiuto.Name = "lbAiuto"
        Me.lbAiuto.Size = New System.Drawing.Size(500, 45)
        Me.lbAiuto.TabIndex = 151
        Me.lbAiuto.Text = "Label33"
        '
        'fRecordMovimentiG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 320)
        Me.Controls.Add(Me.lbAiuto)
        Me.Controls.Add(Me.tbLottoA)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbLottoDa)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbTaglioContrassegni)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbTipoContrassegni)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.tbProgessivoRecord)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbCodiceUfficio)
        Me.Controls.Add(Me.tbNumeroProtocollo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cbCausaleMovimentazione)
        Me.Controls.Add(Me.tbNumeroContrassegni)
        Me.Controls.Add(Me.lbImportoInteressi)
        Me.Controls.Add(Me.tbAnnoProtocollo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbSerieContrassegni)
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
        Me.Name = "fRecordMovimentiG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordMovimentiG"
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents BS As System.Windows.Forms.BindingSource
    Protected Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbCodiceUfficio As System.Windows.Forms.ComboBox
    Friend WithEvents tbNumeroProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbCausaleMovimentazione As System.Windows.Forms.ComboBox
    Friend WithEvents tbNumeroContrassegni As System.Windows.Forms.TextBox
    Friend WithEvents lbImportoInteressi As System.Windows.Forms.Label
    Friend WithEvents tbAnnoProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbSerieContrassegni As System.Windows.Forms.TextBox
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
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbTipoContrassegni As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbProgessivoRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbLottoA As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbLottoDa As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbTaglioContrassegni As System.Windows.Forms.ComboBox
    Friend WithEvents lbAiuto As System.Windows.Forms.Label
End Class
