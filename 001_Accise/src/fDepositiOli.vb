' Runs the oil-deposit excise workflow as a three-step wizard: a parameters panel, a movements
' grid and a final header panel. On load it binds the office and register-type combos from XML
' files, restores the saved parameters, then shows the first panel. Movements come from the
' company database for the chosen date range, are edited through record dialogs, and can be saved
' to or reloaded from an XML file in the application's XML folder. The final step builds the flow
' name and record count. A cAccise instance then writes the telematic file of type "OLIMDC".
' Guarantee rows are grouped by shipment date and carry a running available-deposit balance.
Imports Accise.Libreria
Imports System.IO
Imports System.Xml

Public Class fDepositiOli
    Private mApp As Libreria.cApplicazione
    Private mFormAvvio As fAvvio
    ''' <summary>
    ''' Shared by the grid, the record dialog, save, print and file generation. It stays Nothing
    ''' until panel 2 is first shown or a saved file is reloaded, and btnNuovo sets it back to
    ''' Nothing.
    ''' </summary>
    Dim Movimenti As List(Of tmpMovimentoB)
    ''' <summary>
    ''' Guarantee rows, one per shipment date, in running-balance order once sorted. The list stays
    ''' Nothing until a calculation runs or the first row is added by hand.
    ''' </summary>
    Dim Garanzie As List(Of tmpGaranzie)
    Dim Uffici As List(Of TAXX_CodiceDescrizione)
    Dim TipiRegistro As List(Of TAXX_CodiceDescrizione)
    ''' <summary>
    ''' 1-based key into ElencoPannelli. It is 0 only before CaricaPannelli runs.
    ''' </summary>
    Dim PannelloCorrente As Integer = 0
    ''' <summary>
    ''' Keys 1 to 3 fix the wizard order. The constructor argument is only the initial capacity.
    ''' </summary>
    Dim ElencoPannelli As New Dictionary(Of Integer, Panel)(3)
    ''' <summary>
    ''' List.Find hands its predicate only the element, so the value to compare against is kept in
    ''' this field and must be set before Find is called.
    ''' </summary>
    Dim EleConfronto As tmpMovimenti
    ''' <summary>
    ''' Set just before Garanzie.Find so TrovaGaranzia can compare each row with it.
    ''' </summary>
    Dim GaranziaConfronto As tmpGaranzie

    ''' <summary>
    ''' Builds only the designer controls. The public constructor chains here so the controls exist
    ''' before the application and start form are stored.
    ''' </summary>
    Private Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal vApp As cApplicazione, ByVal vFormAvvio As fAvvio)
        Me.New()
        mApp = vApp
        mFormAvvio = vFormAvvio
    End Sub
    ''' <summary>
    ''' Must run once only, because Dictionary.Add throws on a repeated key. Passing 0 to
    ''' CambiaPannello applies panel 1's visibility and buttons without moving.
    ''' </summary>
    Private Sub CaricaPannelli()
        ElencoPannelli.Add(1, pParametri)
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pRecordTesta)
        PannelloCorrente = 1
        CambiaPannello(0)
    End Sub
    ''' <summary>
    ''' Moves at most one step in the sign of Spostamento and clamps to 1..Count. For example, +1 on
    ''' panel 3 stays on 3, and 0 just refreshes the current panel. Entering a panel also sets the
    ''' toolbar buttons and runs that panel's loading step.
    ''' </summary>
    Private Sub CambiaPannello(ByVal Spostamento As Integer)
        Me.Cursor = Cursors.WaitCursor
        If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then
            PannelloCorrente += 1
        End If
        If Spostamento < 0 And PannelloCorrente > 1 Then
            PannelloCorrente -= 1
        End If
        ' Only the current panel is shown and fills the form; the others are hidden but keep their
        ' Dock setting.
        For Each Pan As KeyValuePair(Of Integer, Panel) In ElencoPannelli
            If Pan.Key = PannelloCorrente Then
                Pan.Value.Visible = True
                Pan.Value.Dock = DockStyle.Fill
            Else
                Pan.Value.Visible = False
            End If
        Next

        Select Case PannelloCorrente
            Case 1
                btnAvanti.Enabled = True
                btnIndietro.Enabled = False

                btnNuovo.Enabled = True
                btnApri.Enabled = True
                btnSalva.Enabled = False
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = False

                tssAiuto.Text = ""
            Case 2
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True

                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = mApp.IntegratoConBusiness
                btnGenera.Enabled = False
                btnStampa.Enabled = True

                tssAiuto.Text = "Movimentazione prodotti energetici - Record 'B'"
                ' Passing False reads the database only when the list does not exist yet, so edits
                ' survive moving back and forth between panels.
                CaricaMovimenti(False)
            Case 3
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True

                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = True
                btnRileggi.Enabled = mApp.IntegratoConBusiness
                btnStampa.Enabled = False
                ' File generation is offered only when the application is activated; otherwise the
                ' form runs as a demo.
                If mApp.Attivata Then
                    btnGenera.Enabled = True
                Else
                    btnGenera.Enabled = False
                End If

                tssAiuto.Text = ""
                ' Recomputed on every entry so the record count and flow name follow the current
                ' movements and parameters.
                PreparaDatiFinali()
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Walks the sorted movements and closes a group each time the shipment date changes. Each
    ''' group with any non-zero amount becomes a tmpGaranzie row carrying the running deposit
    ''' balance. A row already in the list (by Equals) is updated through Aggiorna, otherwise it is
    ''' added. Nothing is read unless a reread is requested or the list is new, and the application
    ''' is integrated.
    ''' </summary>
    Private Sub CalcoloGaranzie(ByVal Rileggi As Boolean)
        ' 1/1/1900 is a sentinel meaning "no group opened yet". Day and month are equal, so
        ' parsing gives the same value in either day/month order.
        Dim DataInizioCalcolo As DateTime = DateTime.Parse("01/01/1900")
        Dim ImportoImpegnato As Decimal = 0D
        Dim ImportoSvincolato As Decimal = 0D
        Dim ImportoProvvedimentiAccettati As Decimal = 0D
        Dim ImportoProvvedimentiScaduti As Decimal = 0D
        ' The field is kept in "N2" form by its Validating handler. Convert.ToDecimal uses the
        ' current culture and throws on text it cannot parse.
        Dim ImportoCauzioneDisponibile As Decimal = Convert.ToDecimal(tbCauzioneDisponibile.Text)

        If Garanzie Is Nothing Then
            Garanzie = New List(Of tmpGaranzie)
            ' A missing list forces a reread, as in CaricaMovimenti.
            Rileggi = True
        End If

        If Rileggi AndAlso mApp.IntegratoConBusiness Then
            Using DMAccise As New dcAccise(mApp.DBAzienda.Connessione)
                ' A group closes whenever the date differs from the previous movement's. This sort
                ' must leave same-date movements adjacent, or one date would yield several rows.
                Movimenti.Sort()
                For Each Movimento As tmpMovimentoB In Movimenti
                    ' The first movement opens the first group.
                    If DataInizioCalcolo = DateTime.Parse("01/01/1900") Then
                        DataInizioCalcolo = Movimento.DataSpedizione
                    End If
                    ' On a date change the finished group is emitted and the four sums reset.
                    ' ImportoCauzioneDisponibile is not reset, so the balance carries forward from
                    ' one date to the next.
                    If Movimento.DataSpedizione <> DataInizioCalcolo Then
                        If ImportoImpegnato <> 0 Or ImportoSvincolato <> 0 Or ImportoProvvedimentiAccettati <> 0 Or ImportoProvvedimentiScaduti <> 0 Then
                            Dim Risultato As New tmpGaranzie(DataInizioCalcolo, "F", "I", ImportoImpegnato, ImportoSvincolato, ImportoProvvedimentiAccettati, ImportoProvvedimentiScaduti, ImportoCauzioneDisponibile, "", "")
                            ' Contains and TrovaGaranzia both rely on tmpGaranzie.Equals. A
                            ' repeated calculation therefore updates the matching row in place
                            ' instead of adding a second one.
                            If Garanzie.Contains(Risultato) Then
                                GaranziaConfronto = Risultato
                                Dim Garanzia As tmpGaranzie = Garanzie.Find(AddressOf TrovaGaranzia)
                                Garanzia.Aggiorna(Risultato)
                            Else
                                Garanzie.Add(Risultato)
                            End If
                        End If
                        ImportoImpegnato = 0D
                        ImportoSvincolato = 0D
                        ImportoProvvedimentiAccettati = 0D
                        ImportoProvvedimentiScaduti = 0D
                        DataInizioCalcolo = Movimento.DataSpedizione
                    End If
                    ' An amount is added to impegnato and subtracted from the balance only when it
                    ' has a value. An SqlException is reported through Errore and the loop moves
                    ' on to the next movement.
                    Dim ImpBusiness As Nullable(Of Decimal) = 0
                    Try

                    Catch ex As SqlClient.SqlException
                        Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                    End Try
                    If ImpBusiness.HasValue Then
                        ImportoImpegnato += ImpBusiness.Value
                        ImportoCauzioneDisponibile -= ImpBusiness.Value
                    End If
                Next
                ' The last group never meets a date change inside the loop, so it is flushed here
                ' with the same merge rule.
                If ImportoImpegnato <> 0 Or ImportoSvincolato <> 0 Or ImportoProvvedimentiAccettati <> 0 Or ImportoProvvedimentiScaduti <> 0 Then
                    Dim Risultato As New tmpGaranzie(DataInizioCalcolo, "F", "I", ImportoImpegnato, ImportoSvincolato, ImportoProvvedimentiAccettati, ImportoProvvedimentiScaduti, ImportoCauzioneDisponibile, "", "")
                    If Garanzie.Contains(Risultato) Then
                        GaranziaConfronto = Risultato
                        Dim Garanzia As tmpGaranzie = Garanzie.Find(AddressOf TrovaGaranzia)
                        Garanzia.Aggiorna(Risultato)
                    Else
                        Garanzie.Add(Risultato)
                    End If
                End If
                Garanzie.Sort()
            End Using
        End If
        ' The grid is rebound even when nothing was reread, so it always shows the current list.
        PreparaGrigliaGaranzie()
    End Sub
    Private Sub PreparaDatiFinali()
        ' The count is two records plus one per movement; for example, 10 movements give 12.
        ' Movimenti exists here because panel 3 is reached only through panel 2, which creates it.
        tbNumeroRecord.Text = (2 + Movimenti.Count).ToString
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    ''' <summary>
    ''' Order matters here. The handlers are attached before the company and printer are set, so any
    ''' DBCambiato or StampanteCambiata raised by those calls is handled by this form.
    ''' </summary>
    Private Sub fAccise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        mFormAvvio.Hide()

        If mApp.Attivata Then
            Me.Text = mApp.Titolo
        Else
            Me.Text = mApp.Titolo & " - DEMO"
        End If

        AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato
        AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

        ' When not integrated, the company is fixed to the placeholder "LOCALE". When integrated,
        ' that placeholder is cleared so the user is asked to pick a real company.
        If Not mApp.IntegratoConBusiness Then
            My.Settings.Azienda = "LOCALE"
        Else
            If My.Settings.Azienda = "LOCALE" Then My.Settings.Azienda = ""
        End If
        ' With no saved company, a modal chooser opens, and AttivaAzienda activates whatever it
        ' selects.
        If My.Settings.Azienda = "" Then
            Dim FormAziende As New Aziende.fAzienda(mApp)
            FormAziende.StartPosition = FormStartPosition.CenterScreen
            AddHandler FormAziende.AttivaAzienda, AddressOf AttivaAzienda
            FormAziende.ShowDialog()
            FormAziende.Dispose()
        Else
            mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
        End If

        ' Restores the printer from the values saved by mApp_StampanteCambiata.
        mApp.ImpostaStampante(My.Settings.NomeStampante _
        , My.Settings.StampanteCollate, My.Settings.StampanteCopies, My.Settings.StampantePrintToFile _
        , My.Settings.StampanteLandscape, My.Settings.StampantePaperName, My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth _
        , My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind, My.Settings.StampanteSourceRawKind)
        Me.Icon = My.Resources.icoApplicazione

        tssServer.Text = mApp.NomeServerSQL
        tssServer.Image = My.Resources.imgServerDB16
        tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL

        mApp.EsisteDBParallelo = False
        tssAiuto.Text = ""
        tssOperazione.Text = ""

        ' The combos must be bound before LeggeParametri sets their SelectedValue. CaricaPannelli
        ' comes last because it enters panel 1.
        PreparaCombo()
        LeggeParametri()

        CaricaPannelli()
    End Sub

    ''' <summary>
    ''' Each list starts with an empty-code placeholder, so an empty saved code selects it. A
    ''' missing file leaves only the placeholder. An element without Codice or Descrizione throws;
    ''' the error is reported, and the entries added so far are kept and still bound.
    ''' </summary>
    Private Sub PreparaCombo()
        Uffici = New List(Of TAXX_CodiceDescrizione)
        Try
            Uffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim wFileConfig As String = System.IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If System.IO.File.Exists(wFileConfig) Then
                Dim wDoc As XElement = XElement.Load(wFileConfig)
                ' Descendants yields every nested element at any depth, not only direct children.
                For Each EleValori As XElement In wDoc.Descendants
                    Uffici.Add(New TAXX_CodiceDescrizione(EleValori.Attribute("Codice").Value _
                                                , EleValori.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Dim wCboUfficio As ComboBox = cbUfficio
        wCboUfficio.DataSource = Uffici
        wCboUfficio.DisplayMember = "Descrizione"
        wCboUfficio.ValueMember = "Codice"
        ' Clearing the local variable drops only the alias; the combo keeps its binding.
        wCboUfficio = Nothing

        TipiRegistro = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRegistro.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim wFileConfig As String = System.IO.Path.Combine(mApp.CartellaXML, "TA15_TipoRegistro.xml")
            If System.IO.File.Exists(wFileConfig) Then
                Dim wDoc As XElement = XElement.Load(wFileConfig)
                For Each EleValori As XElement In wDoc.Descendants
                    TipiRegistro.Add(New TAXX_CodiceDescrizione(EleValori.Attribute("Codice").Value _
                                                , EleValori.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Dim wCboTipoRegistro As ComboBox = cbTipoRegistro
        wCboTipoRegistro.DataSource = TipiRegistro
        wCboTipoRegistro.DisplayMember = "Descrizione"
        wCboTipoRegistro.ValueMember = "Codice"
        wCboTipoRegistro = Nothing

    End Sub
    ''' <summary>
    ''' When integrated, the status bar shows the active company code and the setting is saved only
    ''' if it changed. Otherwise the status bar shows the stored setting as plain text.
    ''' </summary>
    Private Sub mApp_DBCambiato(ByVal sender As Object, ByVal e As System.EventArgs)
        If mApp.IntegratoConBusiness Then
            tssAzienda.Text = mApp.Azienda.Azienda
            tssAzienda.Image = My.Resources.imgBuilding16
            tssAzienda.ToolTipText = "Azienda: " & mApp.Azienda.Azienda & " - " & mApp.Azienda.Descrizione

            If My.Settings.Azienda <> mApp.Azienda.Azienda Then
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
    ''' Every printer property is written to the settings so the Load handler can restore the same
    ''' printer on the next start.
    ''' </summary>
    Private Sub mApp_StampanteCambiata(ByVal sender As Object, ByVal e As System.EventArgs)
        tssStampante.Image = My.Resources.imgStampanteScegli16
        tssStampante.Text = mApp.Stampante.PrinterName
        tssStampante.ToolTipText = mApp.DescrizioneStampante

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
    Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As Aziende.AttivaAziendaEventArgs)
        mApp.ImpostaAzienda(e.AziendaDaAttivare)
    End Sub
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        CambiaPannello(-1)
    End Sub
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        CambiaPannello(1)
    End Sub
    Private Sub GeneraFile()
        ' Saving first writes the settings and the XML file, so what is generated matches what was
        ' persisted.
        SalvaSituazione()
        Dim Accise As New cAccise
        Accise.CodiceUA = tbCodiceUA.Text
        Accise.SezioneDoganale = tbSezioneDoganale.Text
        Accise.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
        Accise.CartellaDestinazione = tbCartellaDestinazione.Text
        Accise.NomeFlusso = tbNomeFlusso.Text
        ' Convert.ToInt16 throws on empty text. The Validating handler turns an empty or "0" entry
        ' into "1" when the field loses focus.
        Accise.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
        Accise.NumeroRecord = Convert.ToInt32(tbNumeroRecord.Text)
        Accise.CodiceAccisa = tbCodiceAccisa.Text
        ' The same list object is handed over, not a copy made here.
        Accise.MovimentiB = Movimenti
        Accise.TipoFile = "OLIMDC"
        Accise.ScriviFile()
        Messaggio(Accise.Messaggio, mApp.Titolo)
    End Sub
    ''' <summary>
    ''' Reads the stored procedure's rows for the date part of the two pickers. This happens only
    ''' when a reread is asked for or the list is new, and the application is integrated. Otherwise
    ''' the list is left as it is, which means empty on first use.
    ''' </summary>
    Private Sub CaricaMovimenti(ByVal Rileggi As Boolean)
        If Movimenti Is Nothing Then
            Movimenti = New List(Of tmpMovimentoB)
            Rileggi = True
        End If
        If Rileggi AndAlso mApp.IntegratoConBusiness Then
            Using dc As New dcAccise(mApp.DBAzienda.Connessione)
                For Each Movimento As tmpMovimentoB In dc.spAcciseOli(dtpDataInizio.Value.Date, dtpDataFine.Value.Date)
                    ' A movement already in the list is replaced in place, so rereading the same
                    ' period does not add duplicate rows.
                    Dim Posizione As Integer = Movimenti.IndexOf(Movimento)
                    If Posizione >= 0 Then
                        Movimenti(Posizione) = Movimento
                    Else
                        Movimenti.Add(Movimento)
                    End If
                Next
                ' Sorted after merging so new rows take their place among the kept ones.
                Movimenti.Sort()
            End Using
        End If
        PreparaGrigliaMovimenti()
    End Sub
    ''' <summary>
    ''' Rebuilds the list in the same order and numbers records per shipment date, restarting at 1
    ''' when the date changes. Type "G" rows get 0 and do not advance the counter. For example,
    ''' dates D1, D1 (G), D1, D2 get 1, 0, 2, 1. Rows of one date must be adjacent, or numbering
    ''' restarts.
    ''' </summary>
    Private Sub RinumeraMovimenti()
        Dim MovimentiTemporanei As New List(Of tmpMovimentoB)
        For Each Movimento As tmpMovimentoB In Movimenti
            MovimentiTemporanei.Add(Movimento)
        Next
        Movimenti.Clear()
        Dim Prog As Integer = 0
        Dim Data As DateTime = DateTime.Parse("01/01/1900")
        For Each Movimento As tmpMovimentoB In MovimentiTemporanei
            If Data <> Movimento.DataSpedizione Then
                Data = Movimento.DataSpedizione
                Prog = 0
            End If
            If Movimento.TipoMovimentazione = "G" Then
                Movimento.ProgressivoRecord = 0
            Else
                Prog += 1
                Movimento.ProgressivoRecord = Prog
            End If
            Movimenti.Add(Movimento)
        Next
    End Sub

    ''' <summary>
    ''' Predicate for List.Find; it compares against GaranziaConfronto, which the caller sets first.
    ''' </summary>
    Private Function TrovaGaranzia(ByVal el As tmpGaranzie) As Boolean
        Return el.Equals(GaranziaConfronto)
    End Function
    Private Function TrovaMovimento(ByVal el As tmpMovimenti) As Boolean
        Return el.Equals(EleConfronto)
    End Function

    ''' <summary>
    ''' SelectedValue.ToString throws when a combo has no selection; the placeholder row supplies an
    ''' empty code instead. The numeric fields are converted with the current culture and throw on
    ''' unparsable text.
    ''' </summary>
    Private Sub SalvaParametri()
        My.Settings.CartellaDestinazione = tbCartellaDestinazione.Text
        My.Settings.CodiceAccisa = tbCodiceAccisa.Text
        My.Settings.CodiceUtenteAbilitato = tbCodiceUA.Text
        My.Settings.CodiceUfficio = cbUfficio.SelectedValue.ToString
        My.Settings.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
        My.Settings.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
        My.Settings.TipoRegistro = cbTipoRegistro.SelectedValue.ToString
        My.Settings.AnnoProtocollo = tbAnnoProtocollo.Text
        My.Settings.NumProtocollo = tbNumProtocollo.Text
        My.Settings.CauzioneDisponibile = Convert.ToDecimal(tbCauzioneDisponibile.Text)
        My.Settings.Denominazione = tbDenominazione.Text
        My.Settings.Save()
    End Sub
    Private Sub LeggeParametri()
        ' The interchange progressive is not saved and restarts at 1 on each launch.
        tbProgressivoInterchange.Text = "1"
        tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        cbUfficio.SelectedValue = My.Settings.CodiceUfficio.Trim
        tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim

        ' Built after the user code is set, since the flow name starts with it.
        tbNomeFlusso.Text = PreparaNomeFlusso()
        cbTipoRegistro.SelectedValue = My.Settings.TipoRegistro.Trim
        tbAnnoProtocollo.Text = My.Settings.AnnoProtocollo.Trim
        tbNumProtocollo.Text = My.Settings.NumProtocollo.Trim
        ' "N2" formats with two decimals and the current culture's separators, matching what
        ' SoloImporti_KeyPress and the Validating handler expect.
        tbCauzioneDisponibile.Text = My.Settings.CauzioneDisponibile.ToString("N2")
        tbDenominazione.Text = My.Settings.Denominazione.Trim
    End Sub

    Private Sub tbNomeFlusso_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
        If tbNomeFlusso.Text = "" Then
            tbNomeFlusso.Text = PreparaNomeFlusso()
        End If
    End Sub
    ''' <summary>
    ''' Joins the user code, the processing date as MMdd, ".C" and the progressive padded to two
    ''' digits. For example, code "X1", month 3 day 7 and progressive 1 give "X10307.C01". Empty
    ''' progressive text makes Convert.ToInt16 throw.
    ''' </summary>
    Private Function PreparaNomeFlusso() As String
        Dim CodiceUA As String = tbCodiceUA.Text
        Dim DataFlusso As String = dtpDataElaborazione.Value.ToString("MMdd")
        Dim Estensione As String = ".C"
        Dim Progressivo As Short = Convert.ToInt16(tbProgressivoInterchange.Text)
        Return CodiceUA & DataFlusso & Estensione & Progressivo.ToString("00")
    End Function
    Private Sub dtpDataElaborazione_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataElaborazione.ValueChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbCodiceUA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSezioneDoganale.KeyPress, tbProgressivoInterchange.KeyPress, tbProgressivoSede.KeyPress
        ' Only digits and Backspace pass; any other keystroke is swallowed.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    Private Sub SoloImporti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCauzioneDisponibile.KeyPress
        Dim Sndr As TextBox = CType(sender, TextBox)
        ' The comma is the decimal separator, so a second comma is refused.
        If e.KeyChar = Convert.ToChar(",") = True Then
            If Sndr.Text.Contains(",") Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = Convert.ToChar(".") = True Then
            If Sndr.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = ","c
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' VB compares the strings here, not numbers. Empty text is less than "0" and "0" is not
        ' greater, so both skip the rebuild that would make Convert.ToInt16 fail.
        If tbProgressivoInterchange.Text > "0" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    ''' <summary>
    ''' Empty or a single "0" becomes "1", so the progressive is never left at zero.
    ''' </summary>
    Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
        If tbProgressivoInterchange.Text = "" Then
            tbProgressivoInterchange.Text = "1"
        ElseIf tbProgressivoInterchange.Text = "0" Then
            tbProgressivoInterchange.Text = "1"
        End If
    End Sub
    Private Sub tbProgressivoSede_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoSede.Validating
        If tbProgressivoSede.Text = "" Then
            tbProgressivoSede.Text = "1"
        ElseIf tbProgressivoSede.Text = "0" Then
            tbProgressivoSede.Text = "1"
        End If
    End Sub


    Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click
        ' The default button is No, so pressing Enter does not generate the file.
        If Messaggio("Preparare il file telematico.", mApp.Titolo _
            , Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, Nothing) _
            = Windows.Forms.DialogResult.Yes Then
            GeneraFile()
        End If
    End Sub
    Private Sub BNMovimentiAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNMovimentiAddNewItem.Click
        ' The new movement is dated today and appended. The binding is refreshed so the dialog
        ' opens on a row the grid already shows. The list must exist, which holds once panel 2 has
        ' loaded.
        Movimenti.Add(New tmpMovimentoB(DateTime.Today))
        BSMovimenti.ResetBindings(False)
        VisuaRecord(Movimenti.Count - 1)
    End Sub
    ''' <summary>
    ''' The dialog receives the shared list and a position and edits the list directly. The grid is
    ''' only refreshed afterwards.
    ''' </summary>
    Private Sub VisuaRecord(ByVal Posizione As Integer)
        Dim wForm As New fRecordMovimentiB(Movimenti, Posizione, mApp)
        wForm.Text = "Movimentazione prodotti energetici"
        wForm.Icon = Me.Icon
        wForm.ShowDialog()
        wForm.Dispose()
        dgMovimenti.Refresh()
    End Sub
    Private Sub VisuaRecordGaranzie(ByVal Posizione As Integer)
        Dim wForm As New fRecordGaranzie(Garanzie, Posizione, mApp)
        wForm.Text = "Garanzia sulla circolazione"
        wForm.Icon = Me.Icon
        wForm.ShowDialog()
        wForm.Dispose()
        ' Any edit can change amounts, so the running balance is recomputed before the grid is
        ' redrawn.
        RicalcolaGaranzie()
        dgGaranzie.Refresh()
    End Sub
    Private Sub BNMovimentiModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiModifica.Click
        VisuaRecord(BSMovimenti.Position)
    End Sub

    Private Sub bniGaranzieRicalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniGaranzieRicalcola.Click
        RicalcolaGaranzie()
    End Sub
    ''' <summary>
    ''' Sorts the rows, then carries a balance starting from the deposit field. Svincolato and
    ''' scaduti add to it, while impegnato and accettati subtract. For example, a deposit of
    ''' 1.000,00 with row 1 impegnato 300 gives 700; row 2 with svincolato 100 and impegnato 50 then
    ''' gives 750.
    ''' </summary>
    Private Sub RicalcolaGaranzie()
        Garanzie.Sort()
        BSGaranzie.ResetBindings(False)
        Dim Cauzione As Decimal = Convert.ToDecimal(tbCauzioneDisponibile.Text)
        For Each Garanzia As tmpGaranzie In Garanzie
            Cauzione += Garanzia.ImportoSvincolato
            Cauzione -= Garanzia.ImportoImpegnato
            Cauzione += Garanzia.ImportoProvvedimentiScaduti
            Cauzione -= Garanzia.ImportoProvvedimentiAccettati
            Garanzia.ImportoDisponibile = Cauzione
        Next
    End Sub
    ''' <summary>
    ''' An empty field becomes "0,00". Text that TryParse rejects leaves Valore at 0, so it also
    ''' shows "0,00".
    ''' </summary>
    Private Sub tbCauzioneDisponibile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCauzioneDisponibile.Validating
        If tbCauzioneDisponibile.Text = "" Then
            tbCauzioneDisponibile.Text = "0,00"
        Else
            Dim Valore As Decimal = 0D
            Decimal.TryParse(tbCauzioneDisponibile.Text, Valore)
            tbCauzioneDisponibile.Text = Valore.ToString("N2")
        End If
    End Sub
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If Libreria.Funzioni.Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo _
            , MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, Nothing) _
            = DialogResult.Yes Then
            SalvaSituazione()
            Messaggio("Dati salvati.", mApp.Titolo)
        End If
    End Sub
    ''' <summary>
    ''' Settings are always saved. The old file is deleted first and a new one is written only when
    ''' there are movements, so after an empty save RicaricaSituazione finds nothing to load.
    ''' </summary>
    Private Sub SalvaSituazione()
        Dim wFileConfig As String = System.IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiB.xml")
        SalvaParametri()
        If File.Exists(wFileConfig) Then File.Delete(wFileConfig)
        If Movimenti IsNot Nothing AndAlso Movimenti.Count > 0 Then
            Using wWriter As XmlWriter = System.Xml.XmlWriter.Create(wFileConfig)
                ' Passing True writes standalone="yes" in the XML declaration.
                wWriter.WriteStartDocument(True)
                wWriter.WriteStartElement("Movimenti")
                ' The dates are stored as short-date strings in the current culture and read back
                ' with DateTime.Parse, so the file is read back under the same culture.
                wWriter.WriteAttributeString("DataInizio", dtpDataInizio.Value.ToShortDateString)
                wWriter.WriteAttributeString("DataFine", dtpDataFine.Value.ToShortDateString)
                For Each Riga As tmpMovimentoB In Movimenti
                    Riga.PreparaXML(wWriter)
                Next
                wWriter.WriteEndElement()
                wWriter.WriteEndDocument()
                wWriter.Close()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Replaces the movement list entirely. Every descendant element of the root, at any depth, is
    ''' passed to the tmpMovimentoB constructor. Garanzie is not touched.
    ''' </summary>
    Private Sub RicaricaSituazione()
        Dim wFileConfig As String = System.IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiB.xml")
        If File.Exists(wFileConfig) Then
            Dim wDoc As XElement = XElement.Load(wFileConfig)
            dtpDataInizio.Value = DateTime.Parse(wDoc.Attribute("DataInizio").Value)
            dtpDataFine.Value = DateTime.Parse(wDoc.Attribute("DataFine").Value)
            Movimenti = New List(Of tmpMovimentoB)
            For Each Riga As XElement In wDoc.Descendants
                Movimenti.Add(New tmpMovimentoB(Riga))
            Next
            PreparaGrigliaMovimenti()
        End If
    End Sub
    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click
        If Libreria.Funzioni.Messaggio("Ricaricare i dati salvati in precedenza.", mApp.Titolo _
            , MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, Nothing) _
            = DialogResult.Yes Then
            RicaricaSituazione()
        End If
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is False, so the designer must define columns with exactly these names;
    ''' indexing a missing name throws.
    ''' </summary>
    Private Sub PreparaGrigliaMovimenti()
        BSMovimenti.DataSource = Movimenti
        BSMovimenti.ResetBindings(False)
        With dgMovimenti
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Beige
            ' Movements are added through the dialog, as in the sister modules. Mono's grid, when
            ' the list's first row is added, moves onto its new-row line, calls AddNew and throws.
            .AllowUserToAddRows = False
        End With
        dgMovimenti.AutoResizeColumns()
        ' The widths are set after AutoResizeColumns so these fixed sizes override the automatic
        ' ones.
        dgMovimenti.Columns("TipoRecord").Width = 40
        dgMovimenti.Columns("TipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgMovimenti.Columns("TipoRichiesta").Width = 40
        dgMovimenti.Columns("TipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        dgMovimenti.Columns("ProgressivoRecord").Width = 40
        dgMovimenti.Columns("ProgressivoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgMovimenti.Columns("Qta_Kg").Width = 60
        dgMovimenti.Columns("Qta_Kg").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgMovimenti.Columns("Qta_Kg").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        dgMovimenti.Columns("TipoStoccaggio").Width = 40
        dgMovimenti.Columns("TipoStoccaggio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        dgMovimenti.Columns("QtaConfezione").Width = 60
        dgMovimenti.Columns("QtaConfezione").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgMovimenti.Columns("NumeroConfezioni").Width = 60
        dgMovimenti.Columns("NumeroConfezioni").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgMovimenti.Columns("SiglaCEE").Width = 40

        dgMovimenti.Columns("TipoDocumento").Width = 40
        dgMovimenti.Columns("TipoDocumento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        dgMovimenti.Columns("TipoMovimentazione").Width = 40
        dgMovimenti.Columns("TipoMovimentazione").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        dgMovimenti.Columns("CausaleMovimentazione").Width = 60
        dgMovimenti.Columns("CausaleMovimentazione").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub
    ''' <summary>
    ''' Binds the guarantee rows; the named columns must exist in the designer grid, as for the
    ''' movements grid.
    ''' </summary>
    Private Sub PreparaGrigliaGaranzie()
        BSGaranzie.DataSource = Garanzie
        BSGaranzie.ResetBindings(False)
        With dgGaranzie
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Beige
        End With
        With dgGaranzie
            .AutoResizeColumns()
            .Columns("TipoRecordG").Width = 40
            .Columns("TipoRecordG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("TipoRichiestaG").Width = 40
            .Columns("TipoRichiestaG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    Private Sub btnRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRileggi.Click
        ' The same button rereads movements on panel 2 and recalculates guarantees on panel 3; on
        ' panel 1 it is disabled.
        If PannelloCorrente = 2 Then
            If Libreria.Funzioni.Messaggio("Aggiornare i movimenti rileggendo i dati da Business.", mApp.Titolo _
                       , MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, Nothing) _
                       = DialogResult.Yes Then
                CaricaMovimenti(True)
            End If
        ElseIf PannelloCorrente = 3 Then
            If Libreria.Funzioni.Messaggio("Aggiornare le garanzie rileggendo i movimenti.", mApp.Titolo _
                       , MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, Nothing) _
                       = DialogResult.Yes Then
                CalcoloGaranzie(True)
            End If

        End If
    End Sub

    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        ' A confirmation is asked only when movements exist. Both branches then clear both lists
        ' and reset the dates, so the next visit to panel 2 reads everything again.
        If Movimenti IsNot Nothing Then
            If Libreria.Funzioni.Messaggio("Azzerare movimenti e garanzie del periodo.", mApp.Titolo _
                            , MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, Nothing) _
                            = DialogResult.Yes Then
                Movimenti = Nothing
                Garanzie = Nothing
                dtpDataElaborazione.Value = DateTime.Today
                ' Subtracting today's day minus one lands on day 1 of the month. For example, day
                ' 17 minus 16 gives day 1, and one month later minus one day gives the month's
                ' last day.
                dtpDataInizio.Value = DateTime.Today.AddDays((DateTime.Today.Day - 1) * -1)
                dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
            End If
        Else
            Movimenti = Nothing
            Garanzie = Nothing
            dtpDataElaborazione.Value = DateTime.Today
            dtpDataInizio.Value = DateTime.Today.AddDays((DateTime.Today.Day - 1) * -1)
            dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
        End If
    End Sub


    Private Sub dgGaranzie_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgGaranzie.RowValidating
        ' Empty cells come back as Nothing. They are turned into empty strings so CoGarante and
        ' Note never hold a null.
        Dim dgr As DataGridViewRow = dgGaranzie.Rows(e.RowIndex)
        If dgr.Cells("CoGarante").Value Is Nothing Then dgr.Cells("CoGarante").Value = ""
        If dgr.Cells("Note").Value Is Nothing Then dgr.Cells("Note").Value = ""
        dgr = Nothing
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Dim Carta As New fReport
        Carta.BSMovimentiB.DataSource = Movimenti
        Carta.DataInizio = dtpDataInizio.Value.Date
        Carta.DataFine = dtpDataFine.Value.Date
        Carta.Ditta = tbDenominazione.Text
        Carta.CodiceAccisa = tbCodiceAccisa.Text
        ' No selection gives an empty office; otherwise the office code, not its description, goes
        ' to the report.
        If cbUfficio.SelectedIndex = -1 Then
            Carta.Ufficio = ""
        Else
            Carta.Ufficio = cbUfficio.SelectedValue.ToString
        End If
        Carta.ProtocolloRegistro = tbNumProtocollo.Text
        Carta.AnnoRegistro = tbAnnoProtocollo.Text

        ' TipoReport and Titolo are set only for panel 2, the only panel where printing is
        ' enabled.
        If PannelloCorrente = 2 Then
            Carta.TipoReport = "B"
            Carta.Titolo = "Movimentazione prodotti energetici"
        Else

        End If

        Carta.ShowDialog()
        Carta.Dispose()
    End Sub

    Private Sub bniGaranzieModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniGaranzieModifica.Click
        VisuaRecordGaranzie(BSGaranzie.Position)
    End Sub

    Private Sub BNGaranzieAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGaranzieAggiungi.Click
        ' The first manual row also creates the list and binds it to the grid before the new row
        ' is shown.
        If Garanzie Is Nothing Then
            Garanzie = New List(Of tmpGaranzie)
            PreparaGrigliaGaranzie()
        End If
        Garanzie.Add(New tmpGaranzie(DateTime.Today))
        BSGaranzie.ResetBindings(False)
        VisuaRecordGaranzie(Garanzie.Count - 1)
    End Sub

End Class
