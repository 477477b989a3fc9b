' Windows Forms form class whose shown part releases its designer component container on disposal,
' declares thirteen text columns for a DataGridView, and holds private per-form state: movement
' lists typed by letter, code-description lookup lists, an integer-keyed panel dictionary with a
' current-panel integer, two comparison records, and a set of proposed string, Decimal and Integer
' values.
Imports Accise.Libreria

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fEsercentiAlcoli
    Inherits System.Windows.Forms.Form

    'FORM esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the container throws, so the
        ' form's own handles are still released.
        Try
            ' Managed components are touched only when disposing is True, not on the finalizer
            ' path, and the Nothing check covers a form whose designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these columns through Handles clauses.
    ''' </summary>
    Friend WithEvents NumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' Dim at class level makes these fields Private, so only this form's code can change this
    ''' state.
    ''' </summary>
    Dim mApp As cApplicazione
    Dim mFormAvvio As fAvvio

    Dim MovimentiC As List(Of tmpMovimenti)
    Dim MovimentiD As List(Of tmpMovimentoD)
    Dim MovimentiE As List(Of tmpMovimentoE)
    Dim MovimentiF As List(Of tmpGaranzie)
    Dim MovimentiG As List(Of tmpMovimentoG)
    Dim MovimentiR As List(Of tmpMovimentoR)

    Dim Uffici As List(Of TAXX_CodiceDescrizione)
    Dim UfficiG As List(Of TAXX_CodiceDescrizione)
    Dim TipiRegistro As List(Of TAXX_CodiceDescrizione)
    Dim DatiRegistri As List(Of DatiRegistro)

    Dim PannelloCorrente As Integer

    Dim ElencoPannelli As Dictionary(Of Integer, Panel)

    Dim EleConfronto As tmpMovimenti
    Dim GaranziaConfronto As tmpGaranzie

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
    ''' Decimal holds litre quantities exactly in base ten, so a value such as 0.1 does not gain the
    ''' rounding drift a Double would.
    ''' </summary>
    Dim LitriIdratiProposti As Decimal
    Dim LitriAnidriProposti As Decimal

    Dim VolumeConfezioniProposto As Decimal
    Dim NumeroConfezioniProposto As Integer
#End Region

End Class
