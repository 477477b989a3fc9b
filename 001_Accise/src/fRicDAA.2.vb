' Part of the fRicDAA form: it sets up panel-navigation state, keeps the StatusStrip and
' My.Settings in step with the application's company and printer, and routes button clicks to
' panel changes, report loading and file generation. The public constructor chains to the private
' one, so the panel fields exist before InitializeComponent runs and before mApp is stored.
' Loading and generating run only after the user answers Yes to a confirmation.
Imports Accise.Libreria
Imports System.IO

Partial Public Class fRicDAA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private so that callers must use the overload that supplies the application and the startup
    ''' form.
    ''' </summary>
    Private Sub New()

        MyBase.New()
        ' Navigation starts at index 0; the Back and Forward handlers step from this value.
        PannelloCorrente = 0
        ' The 3 is only an initial capacity; the dictionary can still grow past three panels.
        ElencoPannelli = New Dictionary(Of Integer, Panel)(3)
        InitializeComponent()

    End Sub

    Public Sub New(ByVal vApp As cApplicazione, ByVal vFormAvvio As fAvvio)

        ' Runs the private constructor first, so the panel fields and controls are ready before
        ' the application references are stored.
        Me.New()
        mApp = vApp
        mFormAvvio = vFormAvvio

    End Sub


#Region "Gestori aggiornamento informazioni form"
    ''' <summary>
    ''' Gestore dell'evento DBCambiato che scatta ogni qualvolta si effettua una connessione 
    ''' o una disconnessione dal database di Business.
    ''' Aggiorna le informazioni sull'azienda attiva all'interno della StatusStrip.
    ''' Imposta il valore è salva la proprietà Azienda in My.Settings.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub mApp_DBCambiato(ByVal sender As Object, ByVal e As System.EventArgs)

        ' When integrated, the label shows the live company code and a tooltip with code and
        ' description; otherwise it falls back to the last saved code.
        If mApp.IntegratoConBusiness Then
            tssAzienda.Text = mApp.Azienda.Azienda
            tssAzienda.Image = My.Resources.imgBuilding16
            tssAzienda.ToolTipText = "Azienda: " & mApp.Azienda.Azienda & " - " & mApp.Azienda.Descrizione
            ' The settings are written only when the code has changed, so reconnecting to the same
            ' company does not rewrite the file.
            If Not My.Settings.Azienda = mApp.Azienda.Azienda Then
                My.Settings.Azienda = mApp.Azienda.Azienda
                My.Settings.Save()
            End If
        Else
            tssAzienda.IsLink = False
            tssAzienda.Text = My.Settings.Azienda
            tssAzienda.Image = My.Resources.imgBuilding16
        End If

    End Sub

    ''' <summary>
    ''' Gestore dell'evento StampanteCambiata che scatta quando viene selezionata 
    ''' un'altra stampante.
    ''' Aggiorna le informazioni nella StatusStrip e salva su My.Settings i dettagli della 
    ''' stampante in uso al momento.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub mApp_StampanteCambiata(ByVal sender As Object, ByVal e As System.EventArgs)

        tssStampante.Image = My.Resources.imgStampanteScegli16
        tssStampante.Text = mApp.Stampante.PrinterName
        tssStampante.ToolTipText = mApp.DescrizioneStampante

        ' Every printer and paper detail is saved on each change, so the complete printer setup is
        ' kept together.
        With My.Settings
            .NomeStampante = mApp.Stampante.PrinterName
            .StampanteCollate = mApp.Stampante.Collate
            .StampanteCopies = mApp.Stampante.Copies
            .StampanteLandscape = mApp.Stampante.DefaultPageSettings.Landscape
            .StampantePaperHeight = mApp.Stampante.DefaultPageSettings.PaperSize.Height
            .StampantePaperName = mApp.Stampante.DefaultPageSettings.PaperSize.PaperName
            .StampantePaperRawKind = mApp.Stampante.DefaultPageSettings.PaperSize.RawKind
            .StampantePaperWidth = mApp.Stampante.DefaultPageSettings.PaperSize.Width
            .StampantePrintToFile = mApp.Stampante.PrintToFile
            .StampanteSourceName = mApp.Stampante.DefaultPageSettings.PaperSource.SourceName
            .StampanteSourceRawKind = mApp.Stampante.DefaultPageSettings.PaperSource.RawKind
            .Save()
        End With

    End Sub
#End Region

    Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As Aziende.AttivaAziendaEventArgs)

        ' The company carried by the event arguments is handed to the application, which does the
        ' switch itself.
        mApp.ImpostaAzienda(e.AziendaDaAttivare)

    End Sub

    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click

        ' Button2 (No) is the default, so pressing Enter does not start loading; only an explicit
        ' Yes reads the report.
        If Messaggio("Caricare i dati da un rapporto di ricezione.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then

            LetturaFileRapporto()

        End If

    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        ' A step of -1 moves back one panel and +1 moves forward one; CambiaPannello does the
        ' actual move.
        CambiaPannello(-1)

    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        CambiaPannello(1)

    End Sub

    Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click

        ' The same Yes/No guard with No as the default protects file generation from an accidental
        ' confirmation.
        If Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then

            GeneraFile()

        End If

    End Sub

    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click

    End Sub

End Class
