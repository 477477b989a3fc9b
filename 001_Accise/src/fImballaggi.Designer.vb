<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fImballaggi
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
        Me.dgvTabella = New System.Windows.Forms.DataGridView()
        Me.ProgressivoImballaggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoImballaggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroImballaggi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdentificazioneCommercialeSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InformazioniSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinguaInformazioniSigilli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.txtProgressivo = New System.Windows.Forms.TextBox()
        Me.cbTipoImballaggio = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbLinguaInformazioniSigilli = New System.Windows.Forms.ComboBox()
        Me.tbInformazioniSigilli = New System.Windows.Forms.TextBox()
        Me.tbIdentificazioneCommercialeSigilli = New System.Windows.Forms.TextBox()
        Me.tbNumeroImballaggi = New System.Windows.Forms.TextBox()
        CType(Me.dgvTabella, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvTabella
        '
        Me.dgvTabella.AllowUserToAddRows = False
        Me.dgvTabella.AllowUserToResizeRows = False
        Me.dgvTabella.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTabella.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTabella.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgressivoImballaggio, Me.TipoImballaggio, Me.NumeroImballaggi, Me.IdentificazioneCommercialeSigilli, Me.InformazioniSigilli, Me.LinguaInformazioniSigilli})
        Me.dgvTabella.Location = New System.Drawing.Point(3, 223)
        Me.dgvTabella.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvTabella.MultiSelect = False
        Me.dgvTabella.Name = "dgvTabella"
        Me.dgvTabella.ReadOnly = True
        Me.dgvTabella.RowTemplate.Height = 24
        Me.dgvTabella.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTabella.Size = New System.Drawing.Size(751, 213)
        Me.dgvTabella.TabIndex = 0
        '
        'ProgressivoImballaggio
        '
        Me.ProgressivoImballaggio.HeaderText = "Progr."
        Me.ProgressivoImballaggio.Name = "ProgressivoImballaggio"
        Me.ProgressivoImballaggio.ReadOnly = True
        '
        'TipoImballaggio
        '
        Me.TipoImballaggio.HeaderText = "Tipo"
        Me.TipoImballaggio.Name = "TipoImballaggio"
        Me.TipoImballaggio.ReadOnly = True
        '
        'NumeroImballaggi
        '
        Me.NumeroImballaggi.HeaderText = "Numero"
        Me.NumeroImballaggi.Name = "NumeroImballaggi"
        Me.NumeroImballaggi.ReadOnly = True
        '
        'IdentificazioneCommercialeSigilli
        '
        Me.IdentificazioneCommercialeSigilli.HeaderText = "Identificazione"
        Me.IdentificazioneCommercialeSigilli.Name = "IdentificazioneCommercialeSigilli"
        Me.IdentificazioneCommercialeSigilli.ReadOnly = True
        '
        'InformazioniSigilli
        '
        Me.InformazioniSigilli.HeaderText = "Informazioni"
        Me.InformazioniSigilli.Name = "InformazioniSigilli"
        Me.InformazioniSigilli.ReadOnly = True
        '
        'LinguaInformazioniSigilli
        '
        Me.LinguaInformazioniSigilli.HeaderText = "Lingua"
        Me.LinguaInformazioniSigilli.Name = "LinguaInformazioniSigilli"
        Me.LinguaInformazioniSigilli.ReadOnly = True
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(647, 170)
        Me.btnSalva.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(77, 27)
        Me.btnSalva.TabIndex = 1
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'txtProgressivo
        '
        Me.txtProgressivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProgressivo.Location = New System.Drawing.Point(668, 13)
        Me.txtProgressivo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtProgressivo.MaxLength = 5
        Me.txtProgressivo.Name = "txtProgressivo"
        Me.txtProgressivo.Size = New System.Drawing.Size(56, 22)
        Me.txtProgressivo.TabIndex = 45
        Me.txtProgressivo.Tag = "I"
        '
        'cbTipoImballaggio
        '
        Me.cbTipoImballaggio.FormattingEnabled = True
        Me.cbTipoImballaggio.Location = New System.Drawing.Point(155, 26)
        Me.cbTipoImballaggio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTipoImballaggio.Name = "cbTipoImballaggio"
        Me.cbTipoImballaggio.Size = New System.Drawing.Size(306, 24)
        Me.cbTipoImballaggio.TabIndex = 47
        Me.cbTipoImballaggio.Tag = "T010"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(21, 29)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(111, 17)
        Me.Label107.TabIndex = 46
        Me.Label107.Text = "Tipo imballaggio"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 17)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Numero imballaggi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 100)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(242, 17)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Identificazione commerciale dei sigilli "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 137)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 17)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Informazioni sui sigilli"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 175)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 17)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Lingua informazioni sui sigilli"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbLinguaInformazioniSigilli)
        Me.GroupBox1.Controls.Add(Me.tbInformazioniSigilli)
        Me.GroupBox1.Controls.Add(Me.tbIdentificazioneCommercialeSigilli)
        Me.GroupBox1.Controls.Add(Me.tbNumeroImballaggi)
        Me.GroupBox1.Controls.Add(Me.btnSalva)
        Me.GroupBox1.Controls.Add(Me.cbTipoImballaggio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label107)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtProgressivo)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(731, 204)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Imballaggi"
        '
        'cbLinguaInformazioniSigilli
        '
        Me.cbLinguaInformazioniSigilli.FormattingEnabled = True
        Me.cbLinguaInformazioniSigilli.Location = New System.Drawing.Point(227, 172)
        Me.cbLinguaInformazioniSigilli.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbLinguaInformazioniSigilli.Name = "cbLinguaInformazioniSigilli"
        Me.cbLinguaInformazioniSigilli.Size = New System.Drawing.Size(357, 24)
        Me.cbLinguaInformazioniSigilli.TabIndex = 55
        Me.cbLinguaInformazioniSigilli.Tag = "T001"
        '
        'tbInformazioniSigilli
        '
        Me.tbInformazioniSigilli.Location = New System.Drawing.Point(168, 134)
        Me.tbInformazioniSigilli.MaxLength = 350
        Me.tbInformazioniSigilli.Name = "tbInformazioniSigilli"
        Me.tbInformazioniSigilli.Size = New System.Drawing.Size(556, 22)
        Me.tbInformazioniSigilli.TabIndex = 54
        Me.tbInformazioniSigilli.Tag = ""
        '
        'tbIdentificazioneCommercialeSigilli
        '
        Me.tbIdentificazioneCommercialeSigilli.Location = New System.Drawing.Point(270, 97)
        Me.tbIdentificazioneCommercialeSigilli.MaxLength = 35
        Me.tbIdentificazioneCommercialeSigilli.Name = "tbIdentificazioneCommercialeSigilli"
        Me.tbIdentificazioneCommercialeSigilli.Size = New System.Drawing.Size(455, 22)
        Me.tbIdentificazioneCommercialeSigilli.TabIndex = 53
        Me.tbIdentificazioneCommercialeSigilli.Tag = ""
        '
        'tbNumeroImballaggi
        '
        Me.tbNumeroImballaggi.Location = New System.Drawing.Point(155, 59)
        Me.tbNumeroImballaggi.MaxLength = 15
        Me.tbNumeroImballaggi.Name = "tbNumeroImballaggi"
        Me.tbNumeroImballaggi.Size = New System.Drawing.Size(100, 22)
        Me.tbNumeroImballaggi.TabIndex = 52
        Me.tbNumeroImballaggi.Tag = "NUM"
        '
        'fImballaggi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 439)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvTabella)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "fImballaggi"
        Me.Text = "Imballaggi"
        CType(Me.dgvTabella, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvTabella As System.Windows.Forms.DataGridView
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents txtProgressivo As System.Windows.Forms.TextBox
    Friend WithEvents cbTipoImballaggio As System.Windows.Forms.ComboBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents ProgressivoImballaggio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoImballaggio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroImballaggi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdentificazioneCommercialeSigilli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InformazioniSigilli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinguaInformazioniSigilli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbInformazioniSigilli As System.Windows.Forms.TextBox
    Friend WithEvents tbIdentificazioneCommercialeSigilli As System.Windows.Forms.TextBox
    Friend WithEvents tbNumeroImballaggi As System.Windows.Forms.TextBox
    Friend WithEvents cbLinguaInformazioniSigilli As System.Windows.Forms.ComboBox
End Class
