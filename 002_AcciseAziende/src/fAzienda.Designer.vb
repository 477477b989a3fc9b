<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAzienda
    Inherits Libreria.fLista

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'fAziende
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(506, 266)
    Me.Name = "fAziende"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Aziende"
    CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
  Friend WithEvents Azienda As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
