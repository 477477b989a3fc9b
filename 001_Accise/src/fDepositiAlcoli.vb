' Declares the state of a Windows Forms form: the controls it shows and the in-memory data it
' works on. The controls are text boxes, labels, three date pickers, four panels, two DataGridView
' grids and three BindingNavigator strips with their buttons, plus many text box column fields.
' Every control is a Friend WithEvents field, so handlers attached with Handles follow whatever
' instance the field currently holds. The region below keeps typed lists of records, lookup lists
' of code and description pairs, two single records kept for comparison, and a set of proposed
' values. Nothing here assigns them, so reference fields start as Nothing and numeric ones as
' zero.
Imports Accise.Libreria.MsgBox
Imports Accise.Libreria

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fDepositiAlcoli
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column is typed only as DataGridViewTextBoxColumn, and nothing in these declarations
    ''' ties a column to a particular grid, so check a grid's Columns collection before relying on a
    ''' column's index or order.
    ''' </summary>
    Friend WithEvents ImportoDisponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoGarante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvFNote As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The label, separators and text box that follow belong to this strip, and the buttons named
    ''' Aggiungi, Modifica and Ricalcola are separate ToolStripButton fields, so each can carry its
    ''' own Click handler through Handles.
    ''' </summary>
    Friend WithEvents BNGaranzie As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents bniGaranzieModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents bniGaranzieRicalcola As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A Panel is a plain container: hiding or disabling it hides or disables every control placed
    ''' inside it at once, which is why each panel field can be switched as a unit.
    ''' </summary>
    Friend WithEvents pParametri As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoSede As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceAccisa As System.Windows.Forms.TextBox
    Friend WithEvents tbCodiceFiscale As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Value of a DateTimePicker is always a DateTime, never empty, and two pickers enforce no
    ''' order between each other, so any start-before-end rule between dtpDataInizio and dtpDataFine
    ''' has to be checked by handling code.
    ''' </summary>
    Friend WithEvents dtpDataElaborazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of a TextBox is a String, so using it as an amount needs parsing, and input such as
    ''' letters or an empty box must be handled before any arithmetic.
    ''' </summary>
    Friend WithEvents tbCauzioneDisponibile As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Same layout as the first strip: a grid, a navigator, and Aggiungi, Modifica, Ricalcola and
    ''' Elimina buttons kept as their own fields so each can be handled separately.
    ''' </summary>
    Friend WithEvents pMovimentiD As System.Windows.Forms.Panel
    Friend WithEvents gvMovimentiD As System.Windows.Forms.DataGridView
    Friend WithEvents BNMovimentiD As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BNDElimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNDAggiungi As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNDModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNDRicalcola As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Mirrors the panel above with its own grid, navigator and buttons, so a change to one set of
    ''' handlers does not reach the other.
    ''' </summary>
    Friend WithEvents pMovimentiR As System.Windows.Forms.Panel
    Friend WithEvents gvMovimentiR As System.Windows.Forms.DataGridView
    Friend WithEvents BNMovimentiR As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BNRElimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox5 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BNRAggiungi As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNRModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNRRicalcola As System.Windows.Forms.ToolStripButton
    Friend WithEvents pMovimentiG As System.Windows.Forms.Panel
    ''' <summary>
    ''' Columns with the dgvD and dgvR prefixes form two separate groups, so a column with a similar
    ''' name in each group is still a different field.
    ''' </summary>
    Friend WithEvents dgvDPeriodoRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDCodiceUfficio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvNumeroProtocollo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDDataProvvedimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDImportoComplessivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDImportoScontato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDImputazioneTributi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRDataRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRTipoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRTipoRichiesta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRAnnoRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRPeriodoRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRMaggiorTributiDovuti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRSanzioneMinima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRPercentualeRiduzione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvImportoSanzione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRTassoLegale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRGiorniInteressi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRImportoInteressi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvrImputazioneTributi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbSezioneDoganale As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A text box column can still show numbers or dates from its data source. The value type and
    ''' display format come from binding or DefaultCellStyle, not from the column class, so quantity
    ''' columns such as Qta_lt_idrati keep their numeric values.
    ''' </summary>
    Friend WithEvents DataSpedizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressivoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceUfficio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnoProtocollo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroProtocollo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoRichiesta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_CPA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_NC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_TARIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prodotto_CADD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta_lt_idrati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta_Lt_Anidri As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ettogrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoStoccaggio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VolumeConfezioni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroConfezioni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDAS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SiglaCEE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccisaIntestatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoMovimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CausaleMovimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PosizioneFiscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccisaErariale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumProgressivoDAA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumLocaleDAA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressivoDettagliDAA As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Dichiarazioni"
    ''' <summary>
    ''' Both references start as Nothing, so reaching any member through them before they are
    ''' assigned throws a NullReferenceException.
    ''' </summary>
    Private mApp As cApplicazione
    Private mFormAvvio As fAvvio

    ''' <summary>
    ''' Dim at class level declares a Private field, like the explicit Private fields above. The six
    ''' lists, one per element type, start as Nothing, so calling Add or iterating one before it is
    ''' created with New throws.
    ''' </summary>
    Dim MovimentiC As List(Of tmpMovimenti)
    Dim MovimentiD As List(Of tmpMovimentoD)
    Dim MovimentiE As List(Of tmpMovimentoE)
    Dim MovimentiF As List(Of tmpGaranzie)
    Dim MovimentiG As List(Of tmpMovimentoG)
    Dim MovimentiR As List(Of tmpMovimentoR)

    ' Uffici disponibili
    Dim Uffici As List(Of TAXX_CodiceDescrizione)
    ''' <summary>
    ''' Uffici, UfficiG and TipiRegistro share the element type TAXX_CodiceDescrizione, so any
    ''' routine or binding written for one of them accepts the others unchanged.
    ''' </summary>
    Dim UfficiG As List(Of TAXX_CodiceDescrizione)
    Dim TipiRegistro As List(Of TAXX_CodiceDescrizione)
    Dim DatiRegistri As List(Of DatiRegistro)
    ''' <summary>
    ''' Each holds one record of the same type as the elements of MovimentiC and MovimentiF, so it
    ''' can be compared with list entries or placed into those lists directly.
    ''' </summary>
    Dim EleConfronto As tmpMovimenti
    Dim GaranziaConfronto As tmpGaranzie

    ''' <summary>
    ''' The proposed String values start as Nothing. In Visual Basic the = operator treats Nothing
    ''' and an empty string as equal, while String.IsNullOrEmpty makes that check explicit, so
    ''' either test covers a proposal that was never set.
    ''' </summary>
    Dim CPAProposto As String
    Dim NCProposto As String
    Dim TARICProposto As String
    Dim CADDProposto As String
    Dim StoccaggioProposto As String
    Dim StatoEsteroProposto As String

    Dim TipoDocumentoProposto As String
    Dim CodiceAccisaProposto As String
    Dim TipoMovimentazioneProposta As String
    Dim CausaleProposta As String
    Dim PosizioneFiscaleProposta As String
    ''' <summary>
    ''' Decimal keeps exact base-10 values, so litre amounts added together do not pick up binary
    ''' rounding. Both start at 0D, so an unset proposal cannot be told apart from a proposal of
    ''' zero.
    ''' </summary>
    Dim LitriIdratiProposti As Decimal
    Dim LitriAnidriProposti As Decimal
    Dim VolumeConfezioniProposto As Decimal
    ''' <summary>
    ''' Integer caps the count at 2,147,483,647, beyond which arithmetic overflows. Like the
    ''' decimals above, it starts at 0, so zero also stands for a proposal that was never set.
    ''' </summary>
    Dim NumeroConfezioniProposto As Integer
#End Region
End Class
