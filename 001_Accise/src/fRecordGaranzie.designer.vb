<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRecordGaranzie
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
        Me.tbCoGarante = New System.Windows.Forms.TextBox
        Me.tbImpegnato = New System.Windows.Forms.TextBox
        Me.tbSvincolato = New System.Windows.Forms.TextBox
        Me.tbAccettati = New System.Windows.Forms.TextBox
        Me.tbScaduti = New System.Windows.Forms.TextBox
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pbConferma = New System.Windows.Forms.PictureBox
        Me.pbAnnulla = New System.Windows.Forms.PictureBox
        Me.tbNote = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.tbTipoRecord = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbTipoRichiesta = New System.Windows.Forms.ComboBox
        Me.dtpDataRiferimento = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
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
        'tbCoGarante
        '
        Me.tbCoGarante.Location = New System.Drawing.Point(105, 176)
        Me.tbCoGarante.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbCoGarante.MaxLength = 16
        Me.tbCoGarante.Name = "tbCoGarante"
        Me.tbCoGarante.Size = New System.Drawing.Size(260, 22)
        Me.tbCoGarante.TabIndex = 60
        Me.tbCoGarante.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbCoGarante, "Codice fiscale del co-garante")
        '
        'tbImpegnato
        '
        Me.tbImpegnato.Location = New System.Drawing.Point(105, 80)
        Me.tbImpegnato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbImpegnato.MaxLength = 16
        Me.tbImpegnato.Name = "tbImpegnato"
        Me.tbImpegnato.Size = New System.Drawing.Size(153, 22)
        Me.tbImpegnato.TabIndex = 62
        Me.tbImpegnato.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbImpegnato, "Codice fiscale del co-garante")
        '
        'tbSvincolato
        '
        Me.tbSvincolato.Location = New System.Drawing.Point(532, 80)
        Me.tbSvincolato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbSvincolato.MaxLength = 16
        Me.tbSvincolato.Name = "tbSvincolato"
        Me.tbSvincolato.Size = New System.Drawing.Size(153, 22)
        Me.tbSvincolato.TabIndex = 64
        Me.tbSvincolato.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbSvincolato, "Codice fiscale del co-garante")
        '
        'tbAccettati
        '
        Me.tbAccettati.Location = New System.Drawing.Point(105, 130)
        Me.tbAccettati.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAccettati.MaxLength = 16
        Me.tbAccettati.Name = "tbAccettati"
        Me.tbAccettati.Size = New System.Drawing.Size(153, 22)
        Me.tbAccettati.TabIndex = 66
        Me.tbAccettati.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbAccettati, "Codice fiscale del co-garante")
        '
        'tbScaduti
        '
        Me.tbScaduti.Location = New System.Drawing.Point(532, 130)
        Me.tbScaduti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbScaduti.MaxLength = 16
        Me.tbScaduti.Name = "tbScaduti"
        Me.tbScaduti.Size = New System.Drawing.Size(153, 22)
        Me.tbScaduti.TabIndex = 68
        Me.tbScaduti.Tag = "ICAD"
        Me.TT.SetToolTip(Me.tbScaduti, "Codice fiscale del co-garante")
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'pbConferma
        '
        Me.pbConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbConferma.Image = Global.Accise.My.Resources.Resources.imgCheck48
        Me.pbConferma.Location = New System.Drawing.Point(785, 286)
        Me.pbConferma.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pbConferma.Name = "pbConferma"
        Me.pbConferma.Size = New System.Drawing.Size(64, 58)
        Me.pbConferma.TabIndex = 50
        Me.pbConferma.TabStop = False
        '
        'pbAnnulla
        '
        Me.pbAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnnulla.Image = Global.Accise.My.Resources.Resources.imgElimina48
        Me.pbAnnulla.Location = New System.Drawing.Point(699, 286)
        Me.pbAnnulla.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pbAnnulla.Name = "pbAnnulla"
        Me.pbAnnulla.Size = New System.Drawing.Size(64, 58)
        Me.pbAnnulla.TabIndex = 49
        Me.pbAnnulla.TabStop = False
        '
        'tbNote
        '
        Me.tbNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(105, 223)
        Me.tbNote.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNote.MaxLength = 800
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(743, 22)
        Me.tbNote.TabIndex = 58
        Me.tbNote.Tag = "ICAD"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 226)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 17)
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "Note"
        '
        'tbTipoRecord
        '
        Me.tbTipoRecord.Location = New System.Drawing.Point(375, 25)
        Me.tbTipoRecord.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTipoRecord.Name = "tbTipoRecord"
        Me.tbTipoRecord.ReadOnly = True
        Me.tbTipoRecord.Size = New System.Drawing.Size(55, 22)
        Me.tbTipoRecord.TabIndex = 54
        Me.tbTipoRecord.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(445, 28)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 17)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(285, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Tipo record"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 17)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Data riferimento"
        '
        'cbTipoRichiesta
        '
        Me.cbTipoRichiesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTipoRichiesta.FormattingEnabled = True
        Me.cbTipoRichiesta.Location = New System.Drawing.Point(532, 25)
        Me.cbTipoRichiesta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbTipoRichiesta.Name = "cbTipoRichiesta"
        Me.cbTipoRichiesta.Size = New System.Drawing.Size(316, 24)
        Me.cbTipoRichiesta.TabIndex = 56
        Me.cbTipoRichiesta.Tag = "ICAD"
        '
        'dtpDataRiferimento
        '
        Me.dtpDataRiferimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataRiferimento.Location = New System.Drawing.Point(132, 26)
        Me.dtpDataRiferimento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDataRiferimento.Name = "dtpDataRiferimento"
        Me.dtpDataRiferimento.Size = New System.Drawing.Size(127, 22)
        Me.dtpDataRiferimento.TabIndex = 52
        Me.dtpDataRiferimento.Tag = "ICAD"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 180)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 17)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Co garante"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 84)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 17)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Impegnato"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(445, 84)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Svincolato"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 134)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 17)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Accettati"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(445, 134)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 17)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "Scaduti"
        '
        'fRecordGaranzie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 354)
        Me.Controls.Add(Me.tbScaduti)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbAccettati)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbSvincolato)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbImpegnato)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbCoGarante)
        Me.Controls.Add(Me.Label15)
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
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(874, 388)
        Me.Name = "fRecordGaranzie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fRecordGaranzie"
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
    Friend WithEvents pbConferma As System.Windows.Forms.PictureBox
    Friend WithEvents pbAnnulla As System.Windows.Forms.PictureBox
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbTipoRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTipoRichiesta As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDataRiferimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbCoGarante As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbScaduti As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbAccettati As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbSvincolato As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbImpegnato As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
