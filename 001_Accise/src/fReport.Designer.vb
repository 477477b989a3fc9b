<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fReport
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
    Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
    Me.bsMovimentiC = New System.Windows.Forms.BindingSource(Me.components)
    Me.rv = New Microsoft.Reporting.WinForms.ReportViewer()
    Me.bsMovimentiF = New System.Windows.Forms.BindingSource(Me.components)
    Me.BSMovimentiB = New System.Windows.Forms.BindingSource(Me.components)
    Me.BSMovimentiR = New System.Windows.Forms.BindingSource(Me.components)
    CType(Me.bsMovimentiC, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bsMovimentiF, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSMovimentiB, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSMovimentiR, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'bsMovimentiC
    '
    Me.bsMovimentiC.DataSource = GetType(tmpMovimenti)
    '
    'rv
    '
    Me.rv.Dock = System.Windows.Forms.DockStyle.Fill
    ReportDataSource2.Name = "tmpMovimenti"
    ReportDataSource2.Value = Me.bsMovimentiC
    Me.rv.LocalReport.DataSources.Add(ReportDataSource2)
    Me.rv.LocalReport.ReportEmbeddedResource = "Accise.rptMovimenti_C.rdlc"
    Me.rv.Location = New System.Drawing.Point(0, 0)
    Me.rv.Name = "rv"
    Me.rv.Size = New System.Drawing.Size(592, 312)
    Me.rv.TabIndex = 0
    '
    'bsMovimentiF
    '
    Me.bsMovimentiF.DataSource = GetType(tmpGaranzie)
    '
    'fReport
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(592, 312)
    Me.Controls.Add(Me.rv)
    Me.Name = "fReport"
    Me.Text = "fReport"
    CType(Me.bsMovimentiC, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bsMovimentiF, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSMovimentiB, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSMovimentiR, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rv As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents bsMovimentiC As System.Windows.Forms.BindingSource
    Friend WithEvents bsMovimentiF As System.Windows.Forms.BindingSource
    Friend WithEvents BSMovimentiB As System.Windows.Forms.BindingSource
    Friend WithEvents BSMovimentiR As System.Windows.Forms.BindingSource
End Class
