<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAccise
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

    Friend WithEvents ssMenu As System.Windows.Forms.StatusStrip
    Friend WithEvents tssAiuto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssOperazione As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssServer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssAzienda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssStampante As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pParametri As System.Windows.Forms.Panel
    Friend WithEvents pRecordTesta As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbNomeFlusso As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceUA As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceFiscale As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoSede As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbCartellaDestinazione As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceAccisa As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoInterchange As System.Windows.Forms.TextBox
    Friend WithEvents TTinfo As System.Windows.Forms.ToolTip
    Friend WithEvents pMovimenti As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnGenera As System.Windows.Forms.Button
    Friend WithEvents cbUfficioRegistro As System.Windows.Forms.ComboBox
    Friend WithEvents cbTipoRegistro As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbNumProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbAnnoProtocollo As System.Windows.Forms.TextBox
    Friend WithEvents BNMovimenti As System.Windows.Forms.BindingNavigator
    Friend WithEvents BNMovimentiAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BNMovimentiDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNMovimentiPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BNMovimentiSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNMovimentiMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNMovimentiSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BSMovimenti As System.Windows.Forms.BindingSource
    Friend WithEvents dgMovimenti As System.Windows.Forms.DataGridView
    Friend WithEvents BNMovimentiModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents pGaranzie As System.Windows.Forms.Panel
    Friend WithEvents dgGaranzie As System.Windows.Forms.DataGridView
    Friend WithEvents BNGaranzie As System.Windows.Forms.BindingNavigator
    Friend WithEvents BSGaranzie As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNGaranzieAggiungi As System.Windows.Forms.ToolStripButton
    Friend WithEvents bniGaranzieRicalcola As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRecordG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRichiestaG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoImpegnato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoSvincolato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoProvvedimentiAccettati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoProvvedimentiScaduti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoDisponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoGarante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbCauzioneDisponibile As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataElaborazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnApri As System.Windows.Forms.Button
    Friend WithEvents btnRileggi As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents bniGaranzieModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbSezioneDoganale As System.Windows.Forms.TextBox
    Private mApp As Libreria.cApplicazione
    Private mFormAvvio As fAvvio
    Private Movimenti As List(Of tmpMovimenti)
    Private Garanzie As List(Of tmpGaranzie)
    Private Uffici As List(Of TAXX_CodiceDescrizione)
    Private TipiRegistro As List(Of TAXX_CodiceDescrizione)
    Private EleConfronto As tmpMovimenti
    Private GaranziaConfronto As tmpGaranzie
    Private AliquotaConfronto As AliquoteAccise
    Private CPAProposto As String
    Private NCProposto As String
    Private TARICProposto As String
    Private CADDProposto As String
    Private StoccaggioProposto As String
    Private StatoEsteroProposto As String
    Private TipoDocumentoProposto As String
    Private CodiceAccisaProposto As String
    Private TipoMovimentazioneProposta As String
    Private CausaleProposta As String
    Private PosizioneFiscaleProposta As String
    Private LitriIdratiProposti As Decimal
    Private LitriAnidriProposti As Decimal
    Private VolumeConfezioniProposto As Decimal
    Private NumeroConfezioniProposto As Integer
    Private mElencoRientri As Dictionary(Of Date, Decimal)
    Friend WithEvents DataSpedizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressivoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRichiesta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_CPA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_NC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_TARIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_CADD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta_lt_idrati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoStoccaggio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VolumeConfezioni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroConfezioni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SiglaCEE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccisaIntestatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoMovimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CausaleMovimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumProgressivoDAA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumLocaleDAA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressivoDettagliDAA As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
