' Runs a form that reads a delivery document from XML and produces a receipt report from it. On
' load the form sets up the company, the printer and combo boxes filled from XML code tables,
' restores the saved header parameters and registers three panels. LetturaFileRapporto reads an
' XML document chosen by the user into the consignee, delivery-place and reference fields and into
' the per-line detail grid. GeneraFile copies those controls and grid rows into a cDAA and asks it
' to write the output file. Both GeneraFile and btnSalva persist the header parameters through
' SalvaSituazione first. PreparaCombo must bind the combo boxes before any SelectedValue or
' SelectedIndex is set, which fixes the call order in the Load handler.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Xml.Linq
Imports Accise.cDAAEnums


Partial Public Class fRicDAA
    Inherits System.Windows.Forms.Form

#Region "Gestione Pannelli"


    ''' <summary>
    ''' Asks for a confirmation worded by the current panel. On panel 2 the ImportaDaFileDiTesto
    ''' setting picks between the text-file and Business wording; on panel 3 the question is about
    ''' the guarantees. Button2 (No) is the default, so pressing Enter declines.
    ''' </summary>
    Private Sub btnRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRileggi.Click
        If PannelloCorrente = 2 Then
            If My.Settings.ImportaDaFileDiTesto Then
                If Libreria.Funzioni.Messaggio("Aggiornare i movimenti rileggendo i dati da file di testo.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                End If
            Else
                ' Leggo da Business
                If Libreria.Funzioni.Messaggio("Aggiornare i movimenti rileggendo i dati da Business.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                End If
            End If
        ElseIf PannelloCorrente = 3 Then
            If Libreria.Funzioni.Messaggio("Aggiornare le garanzie rileggendo i movimenti.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving needs a Yes; with No as the default button, pressing Enter leaves the settings
    ''' untouched.
    ''' </summary>
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If Libreria.Funzioni.Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            ' Persists the header parameters to My.Settings; the confirmation below is shown only
            ' after the save call returns.
            SalvaSituazione()
            Libreria.Funzioni.Messaggio("Dati salvati.", mApp.Titolo)
        End If
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click

    End Sub



    ''' <summary>
    ''' Fills the recipient, delivery-place, reference and detail-grid controls from an XML document
    ''' picked by the user; a cancelled dialog leaves the form unchanged.
    ''' </summary>
    Private Sub LetturaFileRapporto()
        Dim nome As String = ""
        Using ofd As New OpenFileDialog
            ofd.CheckFileExists = True
            ofd.CheckPathExists = True
            ofd.AddExtension = True
            ofd.DefaultExt = "xml"
            ofd.Filter = "File XML (*.xml)|*.xml"
            ' The dialog opens in the destination folder, the same folder GeneraFile hands to cDAA
            ' as CartellaDestinazione.
            ofd.InitialDirectory = tbCartellaDestinazione.Text
            ofd.Multiselect = False
            ofd.ValidateNames = True
            ofd.Title = "Selezionare il rapporto di ricezione"
            If ofd.ShowDialog = DialogResult.OK Then
                nome = ofd.FileName
            End If
        End Using
        ' If the dialog is cancelled, nome stays an empty string and File.Exists returns False, so
        ' nothing below runs.
        If IO.File.Exists(nome) Then
            ' Grid rows are cleared first so that detail lines from an earlier file cannot mix
            ' with this one; the header text boxes are only overwritten where a matching element
            ' exists.
            dgvDettagliNotaRicevimento.Rows.Clear()
            Dim xr As XElement = XElement.Load(nome)
            ' Come prima cosa individuo se si tratta di un DAA o un DAS
            For Each a As XElement In xr.Descendants
                ' Names are compared by LocalName, so either container is found whatever namespace
                ' prefix the document uses.
                If a.Name.LocalName = "AADContainer" Or a.Name.LocalName = "EADContainer" Then
                    For Each b As XElement In a.Descendants
                        If b.Name.LocalName = "ConsigneeTrader" Then
                            ' The language code is taken only when "language" is the element's
                            ' first attribute; otherwise the combo keeps its current value, which
                            ' PulisciTuttiCampi sets to "it".
                            If b.HasAttributes AndAlso b.FirstAttribute.Name.LocalName = "language" Then
                                cbDestinatarioLinguaDescrizioni.SelectedValue = b.FirstAttribute.Value
                            End If
                            ' Descendants walks every nested level, so Traderid, TraderName and
                            ' the address parts match even inside sub-elements; if a name occurs
                            ' twice, the last one read wins.
                            For Each c As XElement In b.Descendants
                                If c.Name.LocalName = "Traderid" Then tbDestinatarioCodiceIdentificativo.Text = c.Value
                                If c.Name.LocalName = "TraderName" Then tbDestinatarioDenominazione.Text = c.Value
                                If c.Name.LocalName = "Postcode" Then tbDestinatarioCAP.Text = c.Value
                                If c.Name.LocalName = "City" Then tbDestinatarioCitta.Text = c.Value
                                If c.Name.LocalName = "StreetName" Then tbDestinatarioIndirizzo.Text = c.Value
                                If c.Name.LocalName = "StreetNumber" Then tbDestinatarioNumeroCivico.Text = c.Value
                            Next
                        End If
                        ' Any of the three reference element names fills the same box; b.Value
                        ' joins the text of all child nodes.
                        If b.Name.LocalName = "ExciseMovementEaad" Or b.Name.LocalName = "ExciseMovementEad" Or b.Name.LocalName = "AdministrativeReferenceCode" Then
                            tbARCRiferimento.Text = b.Value
                        End If
                        If b.Name.LocalName = "DeliveryPlaceTrader" Then
                            If b.HasAttributes AndAlso b.FirstAttribute.Name.LocalName = "language" Then
                                cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = b.FirstAttribute.Value
                            End If
                            For Each c As XElement In b.Descendants
                                If c.Name.LocalName = "Traderid" Then tbLuogoDestinazioneCodiceIdentificativo.Text = c.Value
                                If c.Name.LocalName = "TraderName" Then tbLuogoDestinazioneDenominazione.Text = c.Value
                                If c.Name.LocalName = "Postcode" Then tbLuogoDestinazioneCAP.Text = c.Value
                                If c.Name.LocalName = "City" Then tbLuogoDestinazioneCitta.Text = c.Value
                                If c.Name.LocalName = "StreetName" Then tbLuogoDestinazioneIndirizzo.Text = c.Value
                                If c.Name.LocalName = "StreetNumber" Then tbLuogoDestinazioneNumeroCivico.Text = c.Value
                            Next
                        End If
                        If b.Name.LocalName = "CompetentAuthorityDispatchOffice" Then
                            For Each c As XElement In b.Descendants
                                If c.Name.LocalName = "ReferenceNumber" Then tbDestinazioneCodiceUfficio.Text = c.Value
                            Next
                        End If
                        If b.Name.LocalName = "HeaderEaad" Or b.Name.LocalName = "HeaderEad" Then
                            For Each c As XElement In b.Descendants
                                If c.Name.LocalName = "SequenceNumber" Then tbNumeroProgressivoDAA.Text = c.Value
                            Next
                        End If
                        ' The detail grid is keyed on BodyRecordUniqueReference. Each reference
                        ' picks an existing row or adds one, and the elements after it are written
                        ' into that row until the next reference appears.
                        If b.Name.LocalName = "BodyEaad" Or b.Name.LocalName = "BodyEad" Then
                            Dim contatore As Integer = 0
                            Dim riga As System.Windows.Forms.DataGridViewRow = Nothing
                            For Each c As XElement In b.Descendants
                                If c.Name.LocalName = "BodyRecordUniqueReference" Then
                                    ' Convert.ToInt32 throws on non-numeric text, which ends the
                                    ' whole read with nothing caught here.
                                    contatore = Convert.ToInt32(c.Value)
                                    riga = TrovaRigaGriglia(dgvDettagliNotaRicevimento, contatore)
                                    If riga Is Nothing Then
                                        ' A new row starts with its number in the first column and
                                        ' an empty list of reasons, so GeneraFile can cast that
                                        ' cell to List(Of cMotiviInsoddisfazione).
                                        Dim idx As Integer = dgvDettagliNotaRicevimento.Rows.Add()
                                        dgvDettagliNotaRicevimento.Rows(idx).Cells(0).Value = contatore
                                        dgvDettagliNotaRicevimento.Rows(idx).Cells("MotiviInsoddisfazione").Value = New List(Of cMotiviInsoddisfazione)
                                        riga = dgvDettagliNotaRicevimento.Rows(idx)
                                    End If
                                Else
                                    ' Every element after the reference writes the row number, the
                                    ' indicator and a zero shortage/excess again, so these cells
                                    ' get the same values however many elements follow.
                                    riga.Cells(0).Value = contatore
                                    ' Predispongo l'indicatore a zero (non c'è calo ne eccendenza)
                                    riga.Cells("IndicatoreCaloEccedenza").Value = cbIndicatoreCaloEccedenza.SelectedValue
                                    riga.Cells("CaloEccedenzaRilevati").Value = 0

                                    ' Prelevo il codice del prodotto
                                    If c.Name.LocalName = "ExciseProductCode" Then
                                        riga.Cells("CodiceProdottoAccisa").Value = c.Value
                                    End If
                                    If c.Name.LocalName = "Quantity" Then
                                        ' The XML decimal point becomes a comma, so "12.500" is
                                        ' stored as "12,500". GeneraFile later converts this text
                                        ' to Decimal with CType, which parses it by the current
                                        ' culture.
                                        riga.Cells("QuantitaRifiutataAccettata").Value = c.Value.Replace(".", ",")
                                    End If
                                    '<SHRTPYOperator language="it">
                                    '	<Quantity unitOfMeasureCode="LTR">0.000</Quantity>	Quantità rifiutata / accettata		2,3,4,5,6,7	NO
                                    '	<productPackagingTypeCode>VR</productPackagingTypeCode>	Calo / eccedenza		6,7	NO
                                    '</SHRTPYOperator>
                                End If

                            Next
                        End If
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves the parameters, copies every header control and grid row into a cDAA, writes the file
    ''' and shows the message cDAA leaves in Messaggio.
    ''' </summary>
    Private Sub GeneraFile()
        SalvaSituazione()
        Dim DAA As New cDAA
        With DAA
            .CodiceUA = tbCodiceUA.Text
            .SezioneDoganale = tbSezioneDoganale.Text
            .CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
            .CartellaDestinazione = tbCartellaDestinazione.Text
            .NomeFlusso = tbNomeFlusso.Text
            ' Convert.ToInt16 throws if the box holds no whole number from -32768 to 32767;
            ' SalvaSituazione above has already parsed the same text.
            .ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
            .CodiceAccisa = tbCodiceAccisa.Text
            .TipoFile = "IE818"
            .Tracciato2012 = mApp.Tracciato2012

            .tbARCRiferimento = tbARCRiferimento.Text
            .tbNumeroProgressivoDAA = tbNumeroProgressivoDAA.Text

            .tbDestinatarioCodiceIdentificativo = tbDestinatarioCodiceIdentificativo.Text
            .tbDestinatarioCAP = tbDestinatarioCAP.Text
            .tbDestinatarioCitta = tbDestinatarioCitta.Text
            .tbDestinatarioDenominazione = tbDestinatarioDenominazione.Text
            .tbDestinatarioIndirizzo = tbDestinatarioIndirizzo.Text
            .tbDestinatarioNumeroCivico = tbDestinatarioNumeroCivico.Text

            .tbLuogoDestinazioneCAP = tbLuogoDestinazioneCAP.Text
            .tbLuogoDestinazioneCitta = tbLuogoDestinazioneCitta.Text
            .tbLuogoDestinazioneCodiceIdentificativo = tbLuogoDestinazioneCodiceIdentificativo.Text
            .tbLuogoDestinazioneDenominazione = tbLuogoDestinazioneDenominazione.Text
            .tbLuogoDestinazioneIndirizzo = tbLuogoDestinazioneIndirizzo.Text
            .tbLuogoDestinazioneNumeroCivico = tbLuogoDestinazioneNumeroCivico.Text

            .tbDestinazioneCodiceUfficio = tbDestinazioneCodiceUfficio.Text

            .dtpDataArrivoProdotti = dtpDataArrivoProdotti.Value
            ' The CType casts fail if the combo has no bound SelectedValue, so PreparaCombo must
            ' have bound these combos.
            .cbEsitoGlobaleRicezione = CType(cbEsitoGlobaleRicezione.SelectedValue, Short)
            .tbRicevimentoInformazioni = tbRicevimentoInformazioni.Text

            .cbLinguaRicevimentoInformazioni = CType(cbLinguaRicevimentoInformazioni.SelectedValue, String)
            .cbDestinatarioLinguaDescrizioni = CType(cbDestinatarioLinguaDescrizioni.SelectedValue, String)
            .cbLuogoDestinazioneLinguaDescrizioni = CType(cbLuogoDestinazioneLinguaDescrizioni.SelectedValue, String)

            For Each dr As DataGridViewRow In dgvDettagliNotaRicevimento.Rows
                ' Rows whose ProgressivoDAA cell is Nothing are skipped, such as the blank new-row
                ' line a DataGridView can show.
                If dr.Cells("ProgressivoDAA").Value IsNot Nothing Then
                    Dim c As New cDettagliRicevimento
                    With c
                        ' The cells hold text or numbers, and CType converts them by the current
                        ' culture; the comma quantities written by LetturaFileRapporto depend on
                        ' this.
                        .CaloEccedenzaRilevati = CType(dr.Cells("CaloEccedenzaRilevati").Value, Decimal)
                        .CodiceProdottoCPA = CType(dr.Cells("CodiceProdottoAccisa").Value, String)
                        .IndicatoreCaloEccedenza = CType(dr.Cells("IndicatoreCaloEccedenza").Value, String)
                        .MotiviInsoddisfazione = CType(dr.Cells("MotiviInsoddisfazione").Value, List(Of cMotiviInsoddisfazione))
                        .ProgressivoDAAUnivoco = CType(dr.Cells("ProgressivoDAA").Value, Short)
                        .QuantitaRifiutataAccettata = CType(dr.Cells("QuantitaRifiutataAccettata").Value, Decimal)
                    End With
                    .DettagliRicevimento.Add(c)
                End If
            Next

            .DataTrasmissione = dtpDataElaborazione.Value
        End With
        DAA.ScriviFile()
        Libreria.Funzioni.Messaggio(DAA.Messaggio, mApp.Titolo)

    End Sub

    ''' <summary>
    ''' Saves the current state by writing the header parameters to My.Settings.
    ''' </summary>
    Private Sub SalvaSituazione()
        Dim nomeFileC As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim nomeFileF As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")
        SalvaParametri()
    End Sub

#End Region


    ''' <summary>
    ''' Load order matters: the company and printer are set up first, then PreparaCombo binds the
    ''' combos, which LeggeParametri and CaricaPannelli are run before PulisciTuttiCampi can select
    ''' values in.
    ''' </summary>
    Private Sub fRicDAA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mFormAvvio.Hide()

        If mApp.Attivata Then
            Me.Text = mApp.Titolo
        Else
            ' Without activation the title carries the " - DEMO" suffix.
            Me.Text = mApp.Titolo & " - DEMO"
        End If

        ' The handlers stay attached to mApp for the life of the form.
        AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato

        AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

        ' Without Business integration the company is fixed to "LOCALE" and the date range
        ' controls are hidden. With integration a leftover "LOCALE" is cleared, which forces the
        ' company dialog below.
        If Not mApp.IntegratoConBusiness Then
            My.Settings.Azienda = "LOCALE"
            dtpDataInizio.Visible = False
            dtpDataFine.Visible = False
            lbDataInizio.Visible = False
            lbDataFine.Visible = False
        Else
            If My.Settings.Azienda = "LOCALE" Then
                My.Settings.Azienda = ""
            End If
            dtpDataInizio.Visible = True
            dtpDataFine.Visible = True
            lbDataInizio.Visible = True
            lbDataFine.Visible = True
        End If
        lbCauzioneDisponibile.Visible = False
        tbCauzioneDisponibile.Visible = False

        ' An empty company shows the selection dialog, which reports its choice through the
        ' AttivaAzienda event; otherwise the saved company is opened directly with the AzzeraDB
        ' setting.
        If My.Settings.Azienda = "" Then
            Dim fa As New Accise.Aziende.fAzienda(mApp)
            fa.StartPosition = FormStartPosition.CenterScreen
            AddHandler fa.AttivaAzienda, New Accise.Aziende.fAzienda.AttivaAziendaEventHandler(AddressOf AttivaAzienda)
            fa.ShowDialog()
            ' ShowDialog does not dispose the form when it closes, so it is disposed here by hand.
            fa.Dispose()
        Else
            mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
        End If

        ' Restores every saved printer setting in one call, so a printer chosen in an earlier
        ' session is used again.
        mApp.ImpostaStampante(My.Settings.NomeStampante, My.Settings.StampanteCollate, _
                          My.Settings.StampanteCopies, My.Settings.StampantePrintToFile, _
                          My.Settings.StampanteLandscape, My.Settings.StampantePaperName, _
                          My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth, _
                          My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind, _
                          My.Settings.StampanteSourceRawKind)

        Icon = My.Resources.icoApplicazione
        tssServer.Text = mApp.NomeServerSQL
        tssServer.Image = My.Resources.imgServerDB16
        tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL
        ' Set to False on every load.
        mApp.EsisteDBParallelo = False


        tssAiuto.Text = ""
        tssOperazione.Text = ""

        PreparaCombo()
        LeggeParametri()
        CaricaPannelli()
        PulisciTuttiCampi()

    End Sub

    ''' <summary>
    ''' Resets the help label and sets the three language combos to "it", which needs a bound table
    ''' containing that code.
    ''' </summary>
    Private Sub PulisciTuttiCampi()
        lbAiuto.BackColor = Me.BackColor
        lbAiuto.Text = ""
        cbDestinatarioLinguaDescrizioni.SelectedValue = "it"
        cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = "it"
        cbLinguaRicevimentoInformazioni.SelectedValue = "it"
        PulisciCampiDettagliDAA()
    End Sub
    Private Sub PulisciCampiDettagliDAA()
        tbProgressivoDAAUnivoco.Text = ""
        ' Index 0 is the "Selezionare un elemento" placeholder that PreparaCombo puts first in
        ' every bound table.
        cbIndicatoreCaloEccedenza.SelectedIndex = 0
        cbCodiceProdottoCPA.SelectedIndex = 0
        tbQuantitaRifiutataAccettata.Text = "0"
        tbCaloEccedenzaRilevati.Text = "0"
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively. Only leaf controls are hooked: a control with children
    ''' is searched but gets no handlers of its own.
    ''' </summary>
    Private Sub PreparazioneControlli(ByVal ctls As Control)
        For Each ctl As Control In ctls.Controls
            If ctl.HasChildren Then
                PreparazioneControlli(ctl)
            Else
                ' The type names are compared exactly, so subclasses of TextBox, DateTimePicker or
                ' ComboBox are not hooked.
                If ctl.GetType.ToString = GetType(System.Windows.Forms.TextBox).ToString Then
                    AddHandler ctl.Enter, New EventHandler(AddressOf Me.Controllo_Enter)
                    AddHandler ctl.Leave, New EventHandler(AddressOf Me.Controllo_Leave)
                End If
                If ctl.GetType.ToString = GetType(System.Windows.Forms.DateTimePicker).ToString Then
                    AddHandler ctl.Enter, New EventHandler(AddressOf Me.Controllo_Enter)
                    AddHandler ctl.Leave, New EventHandler(AddressOf Me.Controllo_Leave)
                End If
                If ctl.GetType.ToString = GetType(System.Windows.Forms.ComboBox).ToString Then
                    ' Every leaf ComboBox is collected here for PreparaCombo to fill.
                    ElencoCombo.Add(CType(ctl, System.Windows.Forms.ComboBox))
                    AddHandler ctl.Enter, New EventHandler(AddressOf Me.Controllo_Enter)
                    AddHandler ctl.Leave, New EventHandler(AddressOf Me.Controllo_Leave)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Collects all combo boxes, then binds each one whose Tag names a table file in the DAA
    ''' subfolder of CartellaXML.
    ''' </summary>
    Private Sub PreparaCombo()
        ' The list is created again before the walk, because PreparazioneControlli only appends to
        ' it.
        ElencoCombo = New List(Of System.Windows.Forms.ComboBox)
        Try
            PreparazioneControlli(Me)
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ElencoTabelle = New ArrayList
        For Each c As System.Windows.Forms.ComboBox In ElencoCombo
            ' Cerco il file di decodifica corrispondente
            c.DropDownStyle = ComboBoxStyle.DropDownList
            ' Popolo i valori
            If c.Tag IsNot Nothing Then
                ' For example, a Tag of "Lingue" looks for CartellaXML\DAA\Lingue.XML; a combo
                ' with no Tag or no file gets only the DropDownList style.
                Dim nomeTabella As String = CType(c.Tag, String) & ".XML"
                If IO.File.Exists(System.IO.Path.Combine(mApp.CartellaXML, "DAA", nomeTabella)) Then
                    Dim CodiciDescrizioni As New List(Of TAXX_CodiceDescrizione)
                    Try
                        ' A blank-coded placeholder always comes first, so index 0 means nothing
                        ' selected.
                        CodiciDescrizioni.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
                        Dim nome As String = System.IO.Path.Combine(mApp.CartellaXML, "DAA", nomeTabella)
                        Dim xr As XElement = XElement.Load(nome)
                        For Each a As XElement In xr.Descendants
                            ' Each descendant of the root must carry Codice and Descrizione
                            ' attributes. A missing one raises an error that is reported, and the
                            ' rows read up to then are still bound below.
                            CodiciDescrizioni.Add(New TAXX_CodiceDescrizione(a.Attribute("Codice").Value, a.Attribute("Descrizione").Value))
                        Next
                    Catch ex As Exception
                        Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    End Try
                    With c
                        .DataSource = CodiciDescrizioni
                        .DisplayMember = "Descrizione"
                        .ValueMember = "Codice"
                    End With
                    ' ElencoTabelle keeps the bound lists in the same order as the combos that had
                    ' a table file.
                    ElencoTabelle.Add(CodiciDescrizioni)
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Copies the header text boxes into My.Settings and writes them to disk with Save.
    ''' </summary>
    Private Sub SalvaParametri()
        My.Settings.CartellaDestinazione = tbCartellaDestinazione.Text
        My.Settings.CodiceAccisa = tbCodiceAccisa.Text
        My.Settings.CodiceUtenteAbilitato = tbCodiceUA.Text
        ' Throws if tbProgressivoSede does not hold a whole number that fits in a Short.
        My.Settings.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
        My.Settings.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
        My.Settings.Denominazione = tbDenominazione.Text
        My.Settings.SezioneDoganale = tbSezioneDoganale.Text

        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Loads the header boxes from My.Settings with surrounding spaces trimmed; the interchange
    ''' number restarts at "1" on every load.
    ''' </summary>
    Private Sub LeggeParametri()
        tbProgressivoInterchange.Text = "1"
        tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
        ' The flow name comes from PreparaNomeFlusso, not from a saved setting.
        tbNomeFlusso.Text = PreparaNomeFlusso()
        tbDenominazione.Text = My.Settings.Denominazione.Trim
        tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim

    End Sub

    ''' <summary>
    ''' Maps panel numbers 1 to 3 to their panels, marks panel 1 as current and calls CambiaPannello
    ''' with 0.
    ''' </summary>
    Private Sub CaricaPannelli()
        ElencoPannelli.Add(1, pParametri)
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pRecordTesta)
        PannelloCorrente = 1
        CambiaPannello(0)
    End Sub
End Class
