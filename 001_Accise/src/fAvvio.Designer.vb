<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAvvio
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
        Me.btnAvvio = New System.Windows.Forms.Button
        Me.rbDepositiVino = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbDepositiOli = New System.Windows.Forms.RadioButton
        Me.rbDepositiAlcool = New System.Windows.Forms.RadioButton
        Me.rbEsercentiAlcoli = New System.Windows.Forms.RadioButton
        Me.rbDAATelematico = New System.Windows.Forms.RadioButton
        Me.rbDAATelematicoRicezione = New System.Windows.Forms.RadioButton
        Me.rbOperatoriProfessionali = New System.Windows.Forms.RadioButton
        Me.rbDAATelematicoAnnullamento = New System.Windows.Forms.RadioButton
        Me.rbDAATelematicoCambioDestinazione = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'btnAvvio
        '
        Me.btnAvvio.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAvvio.Location = New System.Drawing.Point(191, 318)
        Me.btnAvvio.Name = "btnAvvio"
        Me.btnAvvio.Size = New System.Drawing.Size(53, 31)
        Me.btnAvvio.TabIndex = 0
        Me.btnAvvio.Text = "Avvio"
        Me.btnAvvio.UseVisualStyleBackColor = True
        '
        'rbDepositiVino
        '
        Me.rbDepositiVino.AutoSize = True
        Me.rbDepositiVino.Location = New System.Drawing.Point(12, 38)
        Me.rbDepositiVino.Name = "rbDepositiVino"
        Me.rbDepositiVino.Size = New System.Drawing.Size(391, 17)
        Me.rbDepositiVino.TabIndex = 2
        Me.rbDepositiVino.TabStop = True
        Me.rbDepositiVino.Text = "Depositari autorizzati - vino e altre bevande fermentate diverse da vino e birra "
        Me.rbDepositiVino.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(184, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Alcoli"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(121, 238)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Prodotti Energetici"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbDepositiOli
        '
        Me.rbDepositiOli.AutoSize = True
        Me.rbDepositiOli.Location = New System.Drawing.Point(12, 270)
        Me.rbDepositiOli.Name = "rbDepositiOli"
        Me.rbDepositiOli.Size = New System.Drawing.Size(169, 17)
        Me.rbDepositiOli.TabIndex = 9
        Me.rbDepositiOli.TabStop = True
        Me.rbDepositiOli.Text = "Esercenti depositi commerciali "
        Me.rbDepositiOli.UseVisualStyleBackColor = True
        '
        'rbDepositiAlcool
        '
        Me.rbDepositiAlcool.AutoSize = True
        Me.rbDepositiAlcool.Location = New System.Drawing.Point(12, 61)
        Me.rbDepositiAlcool.Name = "rbDepositiAlcool"
        Me.rbDepositiAlcool.Size = New System.Drawing.Size(131, 17)
        Me.rbDepositiAlcool.TabIndex = 3
        Me.rbDepositiAlcool.TabStop = True
        Me.rbDepositiAlcool.Text = "Depositari autorizzati   "
        Me.rbDepositiAlcool.UseVisualStyleBackColor = True
        '
        'rbEsercentiAlcoli
        '
        Me.rbEsercentiAlcoli.AutoSize = True
        Me.rbEsercentiAlcoli.Location = New System.Drawing.Point(12, 84)
        Me.rbEsercentiAlcoli.Name = "rbEsercentiAlcoli"
        Me.rbEsercentiAlcoli.Size = New System.Drawing.Size(169, 17)
        Me.rbEsercentiAlcoli.TabIndex = 4
        Me.rbEsercentiAlcoli.TabStop = True
        Me.rbEsercentiAlcoli.Text = "Esercenti depositi commerciali "
        Me.rbEsercentiAlcoli.UseVisualStyleBackColor = True
        '
        'rbDAATelematico
        '
        Me.rbDAATelematico.AutoSize = True
        Me.rbDAATelematico.Location = New System.Drawing.Point(12, 132)
        Me.rbDAATelematico.Name = "rbDAATelematico"
        Me.rbDAATelematico.Size = New System.Drawing.Size(171, 17)
        Me.rbDAATelematico.TabIndex = 6
        Me.rbDAATelematico.TabStop = True
        Me.rbDAATelematico.Text = "DAA Telematico - Invio (IE815)"
        Me.rbDAATelematico.UseVisualStyleBackColor = True
        '
        'rbDAATelematicoRicezione
        '
        Me.rbDAATelematicoRicezione.AutoSize = True
        Me.rbDAATelematicoRicezione.Location = New System.Drawing.Point(12, 155)
        Me.rbDAATelematicoRicezione.Name = "rbDAATelematicoRicezione"
        Me.rbDAATelematicoRicezione.Size = New System.Drawing.Size(195, 17)
        Me.rbDAATelematicoRicezione.TabIndex = 7
        Me.rbDAATelematicoRicezione.TabStop = True
        Me.rbDAATelematicoRicezione.Text = "DAA Telematico - Ricezione (IE818)"
        Me.rbDAATelematicoRicezione.UseVisualStyleBackColor = True
        '
        'rbOperatoriProfessionali
        '
        Me.rbOperatoriProfessionali.AutoSize = True
        Me.rbOperatoriProfessionali.Location = New System.Drawing.Point(12, 109)
        Me.rbOperatoriProfessionali.Name = "rbOperatoriProfessionali"
        Me.rbOperatoriProfessionali.Size = New System.Drawing.Size(237, 17)
        Me.rbOperatoriProfessionali.TabIndex = 5
        Me.rbOperatoriProfessionali.TabStop = True
        Me.rbOperatoriProfessionali.Text = "Operatori professionali e rappresentanti fiscali"
        Me.rbOperatoriProfessionali.UseVisualStyleBackColor = True
        '
        'rbDAATelematicoAnnullamento
        '
        Me.rbDAATelematicoAnnullamento.AutoSize = True
        Me.rbDAATelematicoAnnullamento.Location = New System.Drawing.Point(12, 178)
        Me.rbDAATelematicoAnnullamento.Name = "rbDAATelematicoAnnullamento"
        Me.rbDAATelematicoAnnullamento.Size = New System.Drawing.Size(212, 17)
        Me.rbDAATelematicoAnnullamento.TabIndex = 11
        Me.rbDAATelematicoAnnullamento.TabStop = True
        Me.rbDAATelematicoAnnullamento.Text = "DAA Telematico - Annullamento (IE810)"
        Me.rbDAATelematicoAnnullamento.UseVisualStyleBackColor = True
        '
        'rbDAATelematicoCambioDestinazione
        '
        Me.rbDAATelematicoCambioDestinazione.AutoSize = True
        Me.rbDAATelematicoCambioDestinazione.Location = New System.Drawing.Point(12, 201)
        Me.rbDAATelematicoCambioDestinazione.Name = "rbDAATelematicoCambioDestinazione"
        Me.rbDAATelematicoCambioDestinazione.Size = New System.Drawing.Size(245, 17)
        Me.rbDAATelematicoCambioDestinazione.TabIndex = 12
        Me.rbDAATelematicoCambioDestinazione.TabStop = True
        Me.rbDAATelematicoCambioDestinazione.Text = "DAA Telematico - Cambio destinazione (IE813)"
        Me.rbDAATelematicoCambioDestinazione.UseVisualStyleBackColor = True
        '
        'fAvvio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 361)
        Me.Controls.Add(Me.rbDAATelematicoCambioDestinazione)
        Me.Controls.Add(Me.rbDAATelematicoAnnullamento)
        Me.Controls.Add(Me.rbOperatoriProfessionali)
        Me.Controls.Add(Me.rbDAATelematicoRicezione)
        Me.Controls.Add(Me.rbDAATelematico)
        Me.Controls.Add(Me.rbEsercentiAlcoli)
        Me.Controls.Add(Me.rbDepositiAlcool)
        Me.Controls.Add(Me.rbDepositiOli)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbDepositiVino)
        Me.Controls.Add(Me.btnAvvio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "fAvvio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fAvvio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAvvio As System.Windows.Forms.Button
    Friend WithEvents rbDepositiVino As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbDepositiOli As System.Windows.Forms.RadioButton
    Friend WithEvents rbDepositiAlcool As System.Windows.Forms.RadioButton
    Friend WithEvents rbEsercentiAlcoli As System.Windows.Forms.RadioButton
    Friend WithEvents rbDAATelematico As System.Windows.Forms.RadioButton
    Friend WithEvents rbDAATelematicoRicezione As System.Windows.Forms.RadioButton
    Friend WithEvents rbOperatoriProfessionali As System.Windows.Forms.RadioButton
    Friend WithEvents rbDAATelematicoAnnullamento As System.Windows.Forms.RadioButton
    Friend WithEvents rbDAATelematicoCambioDestinazione As System.Windows.Forms.RadioButton
End Class
