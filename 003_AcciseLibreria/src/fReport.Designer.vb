<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fReport
  Inherits System.Windows.Forms.Form

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    If disposing AndAlso rptTabella IsNot Nothing Then
      rptTabella.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Richiesto da Progettazione Windows Form
  Private components As System.ComponentModel.IContainer

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form. 
  'La procedura può essere modificata in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.crvTabella = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
    Me.rptTabella = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
    Me.SuspendLayout()
    '
    'crvTabella
    '
    Me.crvTabella.ActiveViewIndex = -1
    Me.crvTabella.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.crvTabella.DisplayGroupTree = False
    Me.crvTabella.Dock = System.Windows.Forms.DockStyle.Fill
    Me.crvTabella.Location = New System.Drawing.Point(0, 0)
    Me.crvTabella.Name = "crvTabella"
    Me.crvTabella.Size = New System.Drawing.Size(760, 498)
    Me.crvTabella.TabIndex = 0
    '
    'fReport
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(760, 498)
    Me.Controls.Add(Me.crvTabella)
    Me.Name = "fReport"
    Me.Text = "fReport"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents crvTabella As CrystalDecisions.Windows.Forms.CrystalReportViewer
  Friend WithEvents rptTabella As CrystalDecisions.CrystalReports.Engine.ReportDocument
End Class
