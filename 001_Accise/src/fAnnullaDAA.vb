' Declares the designer-managed half of a Windows Forms form: the Dispose override that releases
' the designer's component container, plus the labels, text boxes, combo boxes, check box, tab
' control and group box the form holds. It also holds a few private references and two
' collections, all of which start as Nothing. The Accise.Libreria import lets the form name that
' namespace's types without qualification.
Imports Accise.Libreria

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fAnnullaDAA
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' base Form still releases its own resources.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization. The null check covers a form whose container was never
            ' assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same flag is passed on so the base class makes the same managed-versus-finalizer
            ' distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared Friend so code in the same assembly can reach them. WithEvents lets
    ''' methods with Handles clauses subscribe to their events; reassigning such a field moves those
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ckFlagInvioDifferito As System.Windows.Forms.CheckBox
    Friend WithEvents cbResponsabileTrasporto As System.Windows.Forms.ComboBox
    Friend WithEvents tbNumeroProgressivoDAA As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents tbARCRiferimento As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents cbTipoMessaggio As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbDestinatarioLinguaDescrizioni As System.Windows.Forms.ComboBox
    Friend WithEvents tbDestinatarioCodiceIdentificativo As System.Windows.Forms.TextBox
    Friend WithEvents tbDestinatarioDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents tbDestinatarioIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents tbDestinatarioNumeroCivico As System.Windows.Forms.TextBox
    Friend WithEvents tbDestinatarioCAP As System.Windows.Forms.TextBox
    Friend WithEvents tbDestinatarioCitta As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cbLuogoDestinazioneLinguaDescrizioni As System.Windows.Forms.ComboBox
    Friend WithEvents tbLuogoDestinazioneCodiceIdentificativo As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneNumeroCivico As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneCAP As System.Windows.Forms.TextBox
    Friend WithEvents tbLuogoDestinazioneCitta As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents tbDestinazioneCodiceUfficio As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Any handler bound to tcDAA or tpDati1 through WithEvents stays attached only to the instance
    ''' currently held in the field.
    ''' </summary>
    Friend WithEvents tcDAA As System.Windows.Forms.TabControl
    Friend WithEvents tpDati1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbMotivoAnnullamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbNumeroARC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbProgressivoDAA As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbAiuto As System.Windows.Forms.Label
    Friend WithEvents tbInformazioniAggiuntive As System.Windows.Forms.TextBox
    Friend WithEvents cbLinguaInformazioniAggiuntive As System.Windows.Forms.ComboBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

#Region "Variabili"
    ''' <summary>
    ''' Like every reference field here, mApp and mFormAvvio are Nothing until assigned, so any code
    ''' reading them must run after assignment or guard against Nothing.
    ''' </summary>
    Private mApp As cApplicazione
    Private mFormAvvio As fAvvio

    ''' <summary>
    ''' A generic List(Of ComboBox) accepts only ComboBox instances, so items need no cast when read
    ''' back. It must be created with New before use.
    ''' </summary>
    Private ElencoCombo As List(Of ComboBox)

    ''' <summary>
    ''' ArrayList stores items as Object, so reads need a cast and a wrong type fails only at run
    ''' time.
    ''' </summary>
    Private ElencoTabelle As ArrayList
#End Region
End Class
