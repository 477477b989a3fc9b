<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMotiviInsoddisfazione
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
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.btnSalva = New System.Windows.Forms.Button
        Me.txtProgressivo = New System.Windows.Forms.TextBox
        Me.cbLinguaInformazioniAggiuntive = New System.Windows.Forms.ComboBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.cbCodiceMotivoInsoddisfazione = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.tbInformazioniAggiuntive = New System.Windows.Forms.TextBox
        Me.dgvTabella = New System.Windows.Forms.DataGridView
        Me.ProgressivoMotivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodiceMotivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InformazioniAggiuntive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LinguaInformazioniAggiuntive = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox20.SuspendLayout()
        CType(Me.dgvTabella, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.btnSalva)
        Me.GroupBox20.Controls.Add(Me.txtProgressivo)
        Me.GroupBox20.Controls.Add(Me.cbLinguaInformazioniAggiuntive)
        Me.GroupBox20.Controls.Add(Me.Label103)
        Me.GroupBox20.Controls.Add(Me.cbCodiceMotivoInsoddisfazione)
        Me.GroupBox20.Controls.Add(Me.Label101)
        Me.GroupBox20.Controls.Add(Me.Label102)
        Me.GroupBox20.Controls.Add(Me.tbInformazioniAggiuntive)
        Me.GroupBox20.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox20.Size = New System.Drawing.Size(729, 150)
        Me.GroupBox20.TabIndex = 5
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Dettagli della Nota di Ricevimento / Esportazione"
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(651, 110)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(69, 29)
        Me.btnSalva.TabIndex = 46
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'txtProgressivo
        '
        Me.txtProgressivo.Location = New System.Drawing.Point(678, 37)
        Me.txtProgressivo.MaxLength = 5
        Me.txtProgressivo.Name = "txtProgressivo"
        Me.txtProgressivo.Size = New System.Drawing.Size(43, 20)
        Me.txtProgressivo.TabIndex = 44
        Me.txtProgressivo.Tag = "I"
        '
        'cbLinguaInformazioniAggiuntive
        '
        Me.cbLinguaInformazioniAggiuntive.FormattingEnabled = True
        Me.cbLinguaInformazioniAggiuntive.Location = New System.Drawing.Point(191, 107)
        Me.cbLinguaInformazioniAggiuntive.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbLinguaInformazioniAggiuntive.Name = "cbLinguaInformazioniAggiuntive"
        Me.cbLinguaInformazioniAggiuntive.Size = New System.Drawing.Size(157, 21)
        Me.cbLinguaInformazioniAggiuntive.TabIndex = 43
        Me.cbLinguaInformazioniAggiuntive.Tag = "T001"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(10, 110)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(149, 13)
        Me.Label103.TabIndex = 42
        Me.Label103.Text = "Lingua informazioni aggiuntive"
        '
        'cbCodiceMotivoInsoddisfazione
        '
        Me.cbCodiceMotivoInsoddisfazione.FormattingEnabled = True
        Me.cbCodiceMotivoInsoddisfazione.Location = New System.Drawing.Point(192, 37)
        Me.cbCodiceMotivoInsoddisfazione.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbCodiceMotivoInsoddisfazione.Name = "cbCodiceMotivoInsoddisfazione"
        Me.cbCodiceMotivoInsoddisfazione.Size = New System.Drawing.Size(227, 21)
        Me.cbCodiceMotivoInsoddisfazione.TabIndex = 39
        Me.cbCodiceMotivoInsoddisfazione.Tag = "T025"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(10, 40)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(177, 13)
        Me.Label101.TabIndex = 38
        Me.Label101.Text = "Codice del motivo di insoddisfazione"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(10, 76)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(115, 13)
        Me.Label102.TabIndex = 37
        Me.Label102.Text = "Informazioni aggiuntive"
        '
        'tbInformazioniAggiuntive
        '
        Me.tbInformazioniAggiuntive.Location = New System.Drawing.Point(192, 73)
        Me.tbInformazioniAggiuntive.MaxLength = 350
        Me.tbInformazioniAggiuntive.Name = "tbInformazioniAggiuntive"
        Me.tbInformazioniAggiuntive.Size = New System.Drawing.Size(529, 20)
        Me.tbInformazioniAggiuntive.TabIndex = 36
        Me.tbInformazioniAggiuntive.Tag = "I"
        '
        'dgvTabella
        '
        Me.dgvTabella.AllowUserToAddRows = False
        Me.dgvTabella.AllowUserToResizeRows = False
        Me.dgvTabella.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTabella.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTabella.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoMotivo, Me.CodiceMotivo, Me.InformazioniAggiuntive, Me.LinguaInformazioniAggiuntive})
        Me.dgvTabella.Location = New System.Drawing.Point(9, 179)
        Me.dgvTabella.MultiSelect = False
        Me.dgvTabella.Name = "dgvTabella"
        Me.dgvTabella.ReadOnly = True
        Me.dgvTabella.RowTemplate.Height = 24
        Me.dgvTabella.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTabella.Size = New System.Drawing.Size(728, 188)
        Me.dgvTabella.TabIndex = 6
        '
        'ProgressivoMotivo
        '
        Me.ProgressivoMotivo.HeaderText = "Progr."
        Me.ProgressivoMotivo.Name = "ProgressivoMotivo"
        Me.ProgressivoMotivo.ReadOnly = True
        '
        'CodiceMotivo
        '
        Me.CodiceMotivo.HeaderText = "Motivo"
        Me.CodiceMotivo.Name = "CodiceMotivo"
        Me.CodiceMotivo.ReadOnly = True
        '
        'InformazioniAggiuntive
        '
        Me.InformazioniAggiuntive.HeaderText = "Informazioni"
        Me.InformazioniAggiuntive.Name = "InformazioniAggiuntive"
        Me.InformazioniAggiuntive.ReadOnly = True
        '
        'LinguaInformazioniAggiuntive
        '
        Me.LinguaInformazioniAggiuntive.HeaderText = "Lingua"
        Me.LinguaInformazioniAggiuntive.Name = "LinguaInformazioniAggiuntive"
        Me.LinguaInformazioniAggiuntive.ReadOnly = True
        '
        'fMotiviInsoddisfazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 378)
        Me.Controls.Add(Me.dgvTabella)
        Me.Controls.Add(Me.GroupBox20)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "fMotiviInsoddisfazione"
        Me.Text = "fMotiviInsoddisfazione"
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.dgvTabella, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProgressivo As System.Windows.Forms.TextBox
    Friend WithEvents cbLinguaInformazioniAggiuntive As System.Windows.Forms.ComboBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents cbCodiceMotivoInsoddisfazione As System.Windows.Forms.ComboBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents tbInformazioniAggiuntive As System.Windows.Forms.TextBox
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents dgvTabella As System.Windows.Forms.DataGridView
    Friend WithEvents ProgressivoMotivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceMotivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InformazioniAggiuntive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinguaInformazioniAggiuntive As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
