' Designer half of a Windows Forms form. It declares the form's labels, text boxes, date pickers,
' combo box and panel as WithEvents fields, releases the designer's component container when the
' form is disposed, and holds private state fields for panels, combo boxes and tables.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fCambioDestinazioneDAA
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even if disposing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose call, and only when the
            ' designer created a container.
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
    ''' WithEvents lets Handles clauses bind event handlers to these controls, and Friend makes them
    ''' reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents dtpDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pRecordTesta As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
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
    Friend WithEvents dtpDAADataFattura As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents tbDAANumeroFattura As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents cbLinguaTrasportoInformazioniAggiuntiveC067 As System.Windows.Forms.ComboBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents tbTrasportoInformazioniAggiuntiveC067 As System.Windows.Forms.TextBox

#Region "Dichiarazioni"
    ''' <summary>
    ''' Class-level Dim fields are Private, and these start as Nothing.
    ''' </summary>
    Dim mApp As Accise.Libreria.cApplicazione
    Dim mFormAvvio As fAvvio

    Private PannelloCorrente As Integer
    ''' <summary>
    ''' The dictionary starts as Nothing and must be created before any lookup by key, while
    ''' PannelloCorrente starts at 0.
    ''' </summary>
    Private ElencoPannelli As Dictionary(Of Integer, Panel)

    Private AliquotaConfronto As AliquoteAccise
    Private ElencoCombo As List(Of ComboBox)
    ''' <summary>
    ''' ElencoTabelle is an untyped ArrayList, so its items must be cast when read, unlike the typed
    ''' ElencoCombo.
    ''' </summary>
    Private ElencoTabelle As ArrayList

#End Region

End Class
