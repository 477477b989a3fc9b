' Designer half of a Windows Forms form that collects the data of a received excise document. It
' declares the form's controls as WithEvents fields: labels, text boxes, combo boxes, a date
' picker, group boxes and grid columns. They cover customs section, flow name, record count,
' destination place and office, reception outcome and arrival date, and per-line shortage, excess
' or rejected quantities. It also releases the form's component container on disposal, and
' declares private collections of panels, combo boxes and tables that start as Nothing.
Imports Accise.Libreria


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fRicDAA
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form still releases its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' disposing is True only on an explicit Dispose call, not during finalization, and
            ' components stays Nothing when the form holds no container-managed components, so
            ' both checks are needed before the call.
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
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and Friend
    ''' exposes them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents tbSezioneDoganale As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoInterchange As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbCartellaDestinazione As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroRecord As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbNomeFlusso As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCodiceUA As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The group boxes only group related controls visually, for example GroupBox9 for the
    ''' destination place fields and GroupBox4 for the per-line product fields.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents tbDestinazioneCodiceUfficio As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents tbLuogoDestinazioneCitta As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneCAP As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneNumeroCivico As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneCodiceIdentificativo As System.Windows.Forms.TextBox
    Friend WithEvents cbLuogoDestinazioneLinguaDescrizioni As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbEsitoGlobaleRicezione As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents dtpDataArrivoProdotti As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents tbRicevimentoInformazioni As System.Windows.Forms.TextBox
    Friend WithEvents cbLinguaRicevimentoInformazioni As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbAiuto As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbIndicatoreCaloEccedenza As System.Windows.Forms.ComboBox
    Friend WithEvents tbQuantitaRifiutataAccettata As System.Windows.Forms.TextBox
    Friend WithEvents tbCaloEccedenzaRilevati As System.Windows.Forms.TextBox
    Friend WithEvents tbProgressivoDAAUnivoco As System.Windows.Forms.TextBox
    Friend WithEvents cbCodiceProdottoCPA As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid columns for one row per document line: progressive number, shortage/excess indicator
    ''' and amount, product code, quantity rejected or accepted, and reasons.
    ''' </summary>
    Friend WithEvents ProgressivoDAA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewButtonColumn raises CellContentClick on the grid when its button is pressed.
    ''' It sits beside the MotiviInsoddisfazione text column, which holds the reasons as text.
    ''' </summary>
    Friend WithEvents btnMotiviInsoddisfazione As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents IndicatoreCaloEccedenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CaloEccedenzaRilevati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceProdottoAccisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantitaRifiutataAccettata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MotiviInsoddisfazione As System.Windows.Forms.DataGridViewTextBoxColumn

    Private mApp As cApplicazione

    Private mFormAvvio As fAvvio

    Private PannelloCorrente As Integer

    ''' <summary>
    ''' Maps integer keys to panels. A Dictionary rejects a duplicate key on Add and throws
    ''' KeyNotFoundException when indexed with an absent key.
    ''' </summary>
    Private ElencoPannelli As Dictionary(Of Integer, Panel)
    Private ElencoCombo As List(Of ComboBox)

    ''' <summary>
    ''' An ArrayList stores items as Object, so each read needs a cast to its real type.
    ''' </summary>
    Private ElencoTabelle As ArrayList

End Class
