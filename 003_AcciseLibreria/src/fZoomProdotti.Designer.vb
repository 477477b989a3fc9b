<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fZoomProdotti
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
        Me.components = New System.ComponentModel.Container()
        Me.BN = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BSProdotti = New System.Windows.Forms.BindingSource(Me.components)
        Me.bniConteggio = New System.Windows.Forms.ToolStripLabel()
        Me.bniPrimo = New System.Windows.Forms.ToolStripButton()
        Me.bniPrecedente = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.bniPosizione = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.bniSuccessivo = New System.Windows.Forms.ToolStripButton()
        Me.bniUltimo = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.bniRileggi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.bniAiuto = New System.Windows.Forms.ToolStripButton()
        Me.spContenitore = New System.Windows.Forms.SplitContainer()
        Me.tlpRicerca = New System.Windows.Forms.TableLayoutPanel()
        Me.tbRicerca2 = New System.Windows.Forms.TextBox()
        Me.tbRicerca3 = New System.Windows.Forms.TextBox()
        Me.btnCerca = New System.Windows.Forms.Button()
        Me.lbRicerca2 = New System.Windows.Forms.Label()
        Me.lbRicerca3 = New System.Windows.Forms.Label()
        Me.tbRicerca1 = New System.Windows.Forms.TextBox()
        Me.lbRicerca1 = New System.Windows.Forms.Label()
        Me.dgvZoom = New System.Windows.Forms.DataGridView()
        Me.lbDettaglioDenominazione = New System.Windows.Forms.Label()
        Me.msTabella = New System.Windows.Forms.MenuStrip()
        Me.miRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrimoRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrecedenteRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSuccessivoRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.miUltimoRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSeleziona = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.BN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BN.SuspendLayout()
        CType(Me.BSProdotti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spContenitore.Panel1.SuspendLayout()
        Me.spContenitore.Panel2.SuspendLayout()
        Me.spContenitore.SuspendLayout()
        Me.tlpRicerca.SuspendLayout()
        CType(Me.dgvZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msTabella.SuspendLayout()
        Me.SuspendLayout()
        '
        'BN
        '
        Me.BN.AddNewItem = Nothing
        Me.BN.BindingSource = Me.BSProdotti
        Me.BN.CountItem = Me.bniConteggio
        Me.BN.DeleteItem = Nothing
        Me.BN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bniPrimo, Me.bniPrecedente, Me.BindingNavigatorSeparator, Me.bniPosizione, Me.bniConteggio, Me.BindingNavigatorSeparator1, Me.bniSuccessivo, Me.bniUltimo, Me.BindingNavigatorSeparator2, Me.bniRileggi, Me.ToolStripSeparator3, Me.bniAiuto})
        Me.BN.Location = New System.Drawing.Point(0, 0)
        Me.BN.MoveFirstItem = Me.bniPrimo
        Me.BN.MoveLastItem = Me.bniUltimo
        Me.BN.MoveNextItem = Me.bniSuccessivo
        Me.BN.MovePreviousItem = Me.bniPrecedente
        Me.BN.Name = "BN"
        Me.BN.PositionItem = Me.bniPosizione
        Me.BN.Size = New System.Drawing.Size(857, 25)
        Me.BN.TabIndex = 3
        Me.BN.Text = "BindingNavigator1"
        '
        'bniConteggio
        '
        Me.bniConteggio.Name = "bniConteggio"
        Me.bniConteggio.Size = New System.Drawing.Size(34, 22)
        Me.bniConteggio.Text = "di {0}"
        Me.bniConteggio.ToolTipText = "Numero totale di record"
        '
        'bniPrimo
        '
        Me.bniPrimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniPrimo.Image = My.Resources.Resources.imgPrimo16
        Me.bniPrimo.Name = "bniPrimo"
        Me.bniPrimo.RightToLeftAutoMirrorImage = True
        Me.bniPrimo.Size = New System.Drawing.Size(23, 22)
        Me.bniPrimo.Text = "Primo"
        '
        'bniPrecedente
        '
        Me.bniPrecedente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniPrecedente.Image = My.Resources.Resources.imgPrecedente16
        Me.bniPrecedente.Name = "bniPrecedente"
        Me.bniPrecedente.RightToLeftAutoMirrorImage = True
        Me.bniPrecedente.Size = New System.Drawing.Size(23, 22)
        Me.bniPrecedente.Text = "Precedente"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'bniPosizione
        '
        Me.bniPosizione.AccessibleName = "Position"
        Me.bniPosizione.AutoSize = False
        Me.bniPosizione.Name = "bniPosizione"
        Me.bniPosizione.Size = New System.Drawing.Size(50, 21)
        Me.bniPosizione.Text = "0"
        Me.bniPosizione.ToolTipText = "Posizione corrente"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'bniSuccessivo
        '
        Me.bniSuccessivo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniSuccessivo.Image = My.Resources.Resources.imgSuccessivo16
        Me.bniSuccessivo.Name = "bniSuccessivo"
        Me.bniSuccessivo.RightToLeftAutoMirrorImage = True
        Me.bniSuccessivo.Size = New System.Drawing.Size(23, 22)
        Me.bniSuccessivo.Text = "Successivo"
        '
        'bniUltimo
        '
        Me.bniUltimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniUltimo.Image = My.Resources.Resources.imgUltimo16
        Me.bniUltimo.Name = "bniUltimo"
        Me.bniUltimo.RightToLeftAutoMirrorImage = True
        Me.bniUltimo.Size = New System.Drawing.Size(23, 22)
        Me.bniUltimo.Text = "Ultimo"
        Me.bniUltimo.ToolTipText = "Ultimo"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'bniRileggi
        '
        Me.bniRileggi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniRileggi.Image = My.Resources.Resources.imgRileggi16
        Me.bniRileggi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bniRileggi.Name = "bniRileggi"
        Me.bniRileggi.Size = New System.Drawing.Size(23, 22)
        Me.bniRileggi.Text = "Rileggi"
        Me.bniRileggi.ToolTipText = "Rileggi tutti i dati"
        Me.bniRileggi.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.Visible = False
        '
        'bniAiuto
        '
        Me.bniAiuto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bniAiuto.Image = My.Resources.Resources.imgHelp16
        Me.bniAiuto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bniAiuto.Name = "bniAiuto"
        Me.bniAiuto.Size = New System.Drawing.Size(23, 22)
        Me.bniAiuto.Text = "Istruzioni"
        Me.bniAiuto.ToolTipText = "Istruzioni"
        Me.bniAiuto.Visible = False
        '
        'spContenitore
        '
        Me.spContenitore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spContenitore.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spContenitore.IsSplitterFixed = True
        Me.spContenitore.Location = New System.Drawing.Point(0, 25)
        Me.spContenitore.Name = "spContenitore"
        Me.spContenitore.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spContenitore.Panel1
        '
        Me.spContenitore.Panel1.Controls.Add(Me.tlpRicerca)
        '
        'spContenitore.Panel2
        '
        Me.spContenitore.Panel2.Controls.Add(Me.dgvZoom)
        Me.spContenitore.Panel2.Controls.Add(Me.lbDettaglioDenominazione)
        Me.spContenitore.Size = New System.Drawing.Size(857, 368)
        Me.spContenitore.SplitterDistance = 82
        Me.spContenitore.TabIndex = 11
        '
        'tlpRicerca
        '
        Me.tlpRicerca.ColumnCount = 3
        Me.tlpRicerca.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.59184!))
        Me.tlpRicerca.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.40816!))
        Me.tlpRicerca.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRicerca.Controls.Add(Me.tbRicerca2, 1, 1)
        Me.tlpRicerca.Controls.Add(Me.tbRicerca3, 1, 2)
        Me.tlpRicerca.Controls.Add(Me.btnCerca, 2, 2)
        Me.tlpRicerca.Controls.Add(Me.lbRicerca2, 0, 1)
        Me.tlpRicerca.Controls.Add(Me.lbRicerca3, 0, 2)
        Me.tlpRicerca.Controls.Add(Me.tbRicerca1, 1, 0)
        Me.tlpRicerca.Controls.Add(Me.lbRicerca1, 0, 0)
        Me.tlpRicerca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRicerca.Location = New System.Drawing.Point(0, 0)
        Me.tlpRicerca.Name = "tlpRicerca"
        Me.tlpRicerca.RowCount = 3
        Me.tlpRicerca.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRicerca.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRicerca.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRicerca.Size = New System.Drawing.Size(857, 82)
        Me.tlpRicerca.TabIndex = 0
        '
        'tbRicerca2
        '
        Me.tbRicerca2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRicerca2.Location = New System.Drawing.Point(236, 29)
        Me.tbRicerca2.Name = "tbRicerca2"
        Me.tbRicerca2.Size = New System.Drawing.Size(549, 20)
        Me.tbRicerca2.TabIndex = 4
        '
        'tbRicerca3
        '
        Me.tbRicerca3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRicerca3.Location = New System.Drawing.Point(236, 57)
        Me.tbRicerca3.Name = "tbRicerca3"
        Me.tbRicerca3.Size = New System.Drawing.Size(549, 20)
        Me.tbRicerca3.TabIndex = 6
        '
        'btnCerca
        '
        Me.btnCerca.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCerca.Location = New System.Drawing.Point(792, 55)
        Me.btnCerca.Name = "btnCerca"
        Me.btnCerca.Size = New System.Drawing.Size(62, 23)
        Me.btnCerca.TabIndex = 0
        Me.btnCerca.Text = "Cerca"
        Me.btnCerca.UseVisualStyleBackColor = True
        '
        'lbRicerca2
        '
        Me.lbRicerca2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbRicerca2.AutoSize = True
        Me.lbRicerca2.Location = New System.Drawing.Point(3, 32)
        Me.lbRicerca2.Name = "lbRicerca2"
        Me.lbRicerca2.Size = New System.Drawing.Size(58, 13)
        Me.lbRicerca2.TabIndex = 2
        Me.lbRicerca2.Text = "lbRicerca2"
        '
        'lbRicerca3
        '
        Me.lbRicerca3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbRicerca3.AutoSize = True
        Me.lbRicerca3.Location = New System.Drawing.Point(3, 60)
        Me.lbRicerca3.Name = "lbRicerca3"
        Me.lbRicerca3.Size = New System.Drawing.Size(58, 13)
        Me.lbRicerca3.TabIndex = 5
        Me.lbRicerca3.Text = "lbRicerca3"
        '
        'tbRicerca1
        '
        Me.tbRicerca1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbRicerca1.Location = New System.Drawing.Point(236, 3)
        Me.tbRicerca1.Name = "tbRicerca1"
        Me.tbRicerca1.Size = New System.Drawing.Size(549, 20)
        Me.tbRicerca1.TabIndex = 3
        '
        'lbRicerca1
        '
        Me.lbRicerca1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbRicerca1.AutoSize = True
        Me.lbRicerca1.Location = New System.Drawing.Point(3, 6)
        Me.lbRicerca1.Name = "lbRicerca1"
        Me.lbRicerca1.Size = New System.Drawing.Size(58, 13)
        Me.lbRicerca1.TabIndex = 1
        Me.lbRicerca1.Text = "lbRicerca1"
        '
        'dgvZoom
        '
        Me.dgvZoom.AllowUserToAddRows = False
        Me.dgvZoom.AllowUserToDeleteRows = False
        Me.dgvZoom.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvZoom.Location = New System.Drawing.Point(0, 0)
        Me.dgvZoom.Name = "dgvZoom"
        Me.dgvZoom.ReadOnly = True
        Me.dgvZoom.RowHeadersVisible = False
        Me.dgvZoom.Size = New System.Drawing.Size(857, 250)
        Me.dgvZoom.TabIndex = 3
        '
        'lbDettaglioDenominazione
        '
        Me.lbDettaglioDenominazione.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbDettaglioDenominazione.Location = New System.Drawing.Point(0, 250)
        Me.lbDettaglioDenominazione.Name = "lbDettaglioDenominazione"
        Me.lbDettaglioDenominazione.Size = New System.Drawing.Size(857, 32)
        Me.lbDettaglioDenominazione.TabIndex = 4
        Me.lbDettaglioDenominazione.Text = "Label1"
        '
        'msTabella
        '
        Me.msTabella.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miRecord})
        Me.msTabella.Location = New System.Drawing.Point(0, 25)
        Me.msTabella.Name = "msTabella"
        Me.msTabella.Size = New System.Drawing.Size(857, 24)
        Me.msTabella.TabIndex = 12
        Me.msTabella.Text = "MenuStrip1"
        Me.msTabella.Visible = False
        '
        'miRecord
        '
        Me.miRecord.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miPrimoRecord, Me.miPrecedenteRecord, Me.miSuccessivoRecord, Me.miUltimoRecord, Me.ToolStripMenuItem1, Me.miSeleziona})
        Me.miRecord.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miRecord.MergeIndex = 1
        Me.miRecord.Name = "miRecord"
        Me.miRecord.Size = New System.Drawing.Size(56, 20)
        Me.miRecord.Text = "&Record"
        '
        'miPrimoRecord
        '
        Me.miPrimoRecord.Image = My.Resources.Resources.imgPrimo16
        Me.miPrimoRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miPrimoRecord.Name = "miPrimoRecord"
        Me.miPrimoRecord.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.miPrimoRecord.Size = New System.Drawing.Size(152, 22)
        Me.miPrimoRecord.Text = "&Primo"
        '
        'miPrecedenteRecord
        '
        Me.miPrecedenteRecord.Image = My.Resources.Resources.imgPrecedente16
        Me.miPrecedenteRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miPrecedenteRecord.Name = "miPrecedenteRecord"
        Me.miPrecedenteRecord.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.miPrecedenteRecord.Size = New System.Drawing.Size(152, 22)
        Me.miPrecedenteRecord.Text = "P&recedente"
        '
        'miSuccessivoRecord
        '
        Me.miSuccessivoRecord.Image = My.Resources.Resources.imgSuccessivo16
        Me.miSuccessivoRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miSuccessivoRecord.Name = "miSuccessivoRecord"
        Me.miSuccessivoRecord.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.miSuccessivoRecord.Size = New System.Drawing.Size(152, 22)
        Me.miSuccessivoRecord.Text = "&Successivo"
        '
        'miUltimoRecord
        '
        Me.miUltimoRecord.Image = My.Resources.Resources.imgUltimo16
        Me.miUltimoRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miUltimoRecord.Name = "miUltimoRecord"
        Me.miUltimoRecord.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.miUltimoRecord.Size = New System.Drawing.Size(152, 22)
        Me.miUltimoRecord.Text = "&Ultimo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'miSeleziona
        '
        Me.miSeleziona.Image = My.Resources.Resources.imgNuovo16
        Me.miSeleziona.Name = "miSeleziona"
        Me.miSeleziona.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.miSeleziona.Size = New System.Drawing.Size(152, 22)
        Me.miSeleziona.Text = "Sele&ziona"
        '
        'fZoomProdotti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 393)
        Me.Controls.Add(Me.msTabella)
        Me.Controls.Add(Me.spContenitore)
        Me.Controls.Add(Me.BN)
        Me.Name = "fZoomProdotti"
        Me.Text = "fZoomProdotti"
        CType(Me.BN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BN.ResumeLayout(False)
        Me.BN.PerformLayout()
        CType(Me.BSProdotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spContenitore.Panel1.ResumeLayout(False)
        Me.spContenitore.Panel2.ResumeLayout(False)
        Me.spContenitore.ResumeLayout(False)
        Me.tlpRicerca.ResumeLayout(False)
        Me.tlpRicerca.PerformLayout()
        CType(Me.dgvZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msTabella.ResumeLayout(False)
        Me.msTabella.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents BN As System.Windows.Forms.BindingNavigator
    Friend WithEvents bniConteggio As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bniPrimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents bniPrecedente As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bniPosizione As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bniSuccessivo As System.Windows.Forms.ToolStripButton
    Friend WithEvents bniUltimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents bniRileggi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents bniAiuto As System.Windows.Forms.ToolStripButton
    Friend WithEvents spContenitore As System.Windows.Forms.SplitContainer
    Friend WithEvents tlpRicerca As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbRicerca2 As System.Windows.Forms.TextBox
    Friend WithEvents tbRicerca3 As System.Windows.Forms.TextBox
    Friend WithEvents btnCerca As System.Windows.Forms.Button
    Friend WithEvents lbRicerca2 As System.Windows.Forms.Label
    Friend WithEvents lbRicerca3 As System.Windows.Forms.Label
    Friend WithEvents tbRicerca1 As System.Windows.Forms.TextBox
    Friend WithEvents lbRicerca1 As System.Windows.Forms.Label
    Protected Friend WithEvents dgvZoom As System.Windows.Forms.DataGridView
    Friend WithEvents msTabella As System.Windows.Forms.MenuStrip
    Friend WithEvents miRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrimoRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrecedenteRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSuccessivoRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miUltimoRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miSeleziona As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BSProdotti As System.Windows.Forms.BindingSource
    Friend WithEvents lbDettaglioDenominazione As System.Windows.Forms.Label
    Friend WithEvents colProgressivo As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodificaAccise As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProdottoCPA As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProdottoNC As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProdottoTARIC As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProdottoCADD As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDenominazione As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDettaglioDenominazione As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUM As New System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCapitolo As New System.Windows.Forms.DataGridViewTextBoxColumn
End Class
