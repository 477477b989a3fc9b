' Collects the data for one excise movement from this form and hands it to a cDAA object, whose
' ScriviFile writes the output file for message type "IE815". On load, the form picks the company
' (a stored setting or the fAzienda dialog), restores the printer, fills the combos and resets
' every field to its defaults. GeneraFile first runs SalvaSituazione, then copies header fields,
' combo values, four sub-grids and the detail grid into cDAA, calls ScriviFile and shows
' cDAA.Messaggio. mApp and My.Settings.Azienda are the state shared across these steps, and any
' exception during generation goes to Errore.
Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Drawing2D
Imports Accise.Libreria
Imports Accise.Aziende

Partial Public Class fDAA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole cDAA object before calling ScriviFile, all inside one Try. A failed
    ''' conversion anywhere, such as bad numeric text or a wrong cell type, jumps to Errore before
    ''' ScriviFile runs. The saving done by SalvaSituazione has already happened by then.
    ''' </summary>
    Private Sub GeneraFile()

        Try
            ' Runs before any field is read, so SalvaParametri is called even when a later
            ' conversion fails.
            Call SalvaSituazione()

            Dim myXML As New cDAA

            myXML.CodiceUA = tbCodiceUA.Text
            myXML.SezioneDoganale = tbSezioneDoganale.Text
            myXML.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
            myXML.CartellaDestinazione = tbCartellaDestinazione.Text
            myXML.NomeFlusso = tbNomeFlusso.Text
            ' Convert.ToInt16 throws on empty or non-numeric text and on values outside
            ' -32768..32767. For example, "40000" raises an OverflowException, which is handled by
            ' Errore.
            myXML.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
            myXML.CodiceAccisa = tbCodiceAccisa.Text
            ' The file type is fixed here and does not depend on what cbTipoMessaggio selects.
            myXML.TipoFile = "IE815"
            ' The layout flag is taken from the application object, not from a control on this
            ' form.
            myXML.Tracciato2012 = mApp.Tracciato2012

            With myXML
                ' Combo fields pass their SelectedValue rather than the displayed text. CStr of an
                ' unselected combo's Nothing gives Nothing, not an empty string.
                .cbAziendaTrasportoLinguaDescrizioni = CStr(cbAziendaTrasportoLinguaDescrizioni.SelectedValue)
                .cbCategoriaVino = CStr(cbCategoriaVino.SelectedValue)
                .cbDAATipologiaSpeditore = CStr(cbDAATipologiaSpeditore.SelectedValue)
                .cbDestinatarioCodiceStatoMembro = CStr(cbDestinatarioCodiceStatoMembro.SelectedValue)
                .cbDestinatarioLinguaDescrizioni = CStr(cbDestinatarioLinguaDescrizioni.SelectedValue)
                .cbGaranziaCodiceTipologia = CStr(cbGaranziaCodiceTipologia.SelectedValue)
                .cbGaranziaDestinatarioTipologia = CStr(cbGaranziaDestinatarioTipologia.SelectedValue)
                .cbGaranziaProprietarioTipologia = CStr(cbGaranziaProprietarioTipologia.SelectedValue)
                .cbGaranziaSpeditoreTipologia = CStr(cbGaranziaSpeditoreTipologia.SelectedValue)
                .cbGaranziaTrasportatoreTipologia = CStr(cbGaranziaTrasportatoreTipologia.SelectedValue)
                .cbLinguaAltreInformazioni = CStr(cbLinguaAltreInformazioni.SelectedValue)
                .cbLinguaContrassegnoFiscale = CStr(cbLinguaContrassegnoFiscale.SelectedValue)
                .cbLinguaDenominazioneOrigine = CStr(cbLinguaDenominazioneOrigine.SelectedValue)
                .cbLinguaDescrizioneCommerciale = CStr(cbLinguaDescrizioneCommerciale.SelectedValue)
                .cbLinguaMarchioProdotti = CStr(cbLinguaMarchioProdotti.SelectedValue)
                .cbLuogoDestinazioneLinguaDescrizioni = CStr(cbLuogoDestinazioneLinguaDescrizioni.SelectedValue)
                .cbLuogoSpedizioneLinguaDescrizioni = CStr(cbLuogoSpedizioneLinguaDescrizioni.SelectedValue)
                .cbPaeseTerzoOrigine = CStr(cbPaeseTerzoOrigine.SelectedValue)
                .cbResponsabileTrasporto = CStr(cbResponsabileTrasporto.SelectedValue)
                .cbSpeditoreLinguaDescrizioni = CStr(cbSpeditoreLinguaDescrizioni.SelectedValue)
                .cbTipoDestinazione = CStr(cbTipoDestinazione.SelectedValue)
                .cbTrasportatoreLinguaDescrizioni = CStr(cbTrasportatoreLinguaDescrizioni.SelectedValue)
                .cbTrasportoCodiceModalita = CStr(cbTrasportoCodiceModalita.SelectedValue)
                .tbTrasportoInformazioniAggiuntive = tbTrasportoInformazioniAggiuntiveC067.Text
                .cbLinguaTrasportoInformazioniAggiuntive = CStr(cbLinguaTrasportoInformazioniAggiuntiveC067.SelectedValue)
                .cbUmDurataTrasporto = CStr(cbUmDurataTrasporto.SelectedValue)
                .cbZonaColtivazione = CStr(cbZonaColtivazione.SelectedValue)
                ' The deferred-send checkbox is passed as the string "1" or "0", not as a Boolean.
                If ckFlagInvioDifferito.Checked = True Then
                    .ckFlagInvioDifferito = "1"
                Else
                    .ckFlagInvioDifferito = "0"
                End If
                ' Dates go across as DateTime values. The shipping time comes from its own picker,
                ' and cDAA decides which part of each value it uses.
                .dtpDAADataFattura = dtpDAADataFattura.Value
                .dtpDAADataSpedizione = dtpDAADataSpedizione.Value
                .dtpDAAOraSpedizione = dtpDAAOraSpedizione.Value
                .tbAltreInformazioni = tbAltreInformazioni.Text
                .tbAutoritaCodiceUfficio = tbAutoritaCodiceUfficio.Text
                .tbAziendaTrasportoCAP = tbAziendaTrasportoCAP.Text
                .tbAziendaTrasportoCitta = tbAziendaTrasportoCitta.Text
                .tbAziendaTrasportoDenominazione = tbAziendaTrasportoDenominazione.Text
                .tbAziendaTrasportoIndirizzo = tbAziendaTrasportoIndirizzo.Text
                .tbAziendaTrasportoNumeroCivico = tbAziendaTrasportoNumeroCivico.Text
                .tbAziendaTrasportoPartitaIVA = tbAziendaTrasportoPartitaIVA.Text
                .tbContrassegnoFiscale = tbContrassegnoFiscale.Text
                .tbDAANumeroFattura = tbDAANumeroFattura.Text
                .tbDenominazioneOrigine = tbDenominazioneOrigine.Text
                .tbDensita = tbDensita.Text
                .tbDescrizioneCommerciale = tbDescrizioneCommerciale.Text
                .tbDestinatarioCAP = tbDestinatarioCAP.Text
                .tbDestinatarioCertificatoEsenzione = tbDestinatarioCertificatoEsenzione.Text
                .tbDestinatarioCitta = tbDestinatarioCitta.Text
                .tbDestinatarioCodiceIdentificativo = tbDestinatarioCodiceIdentificativo.Text
                .tbDestinatarioDenominazione = tbDestinatarioDenominazione.Text
                .tbDestinatarioIndirizzo = tbDestinatarioIndirizzo.Text
                .tbDestinatarioNumeroCivico = tbDestinatarioNumeroCivico.Text
                .tbDestinazioneCodiceUfficio = tbDestinazioneCodiceUfficio.Text
                .tbDimensioniProduttore = tbDimensioniProduttore.Text
                .tbDurataTrasporto = tbDurataTrasporto.Text
                .tbGaranziaDestinatarioCodiceConto = tbGaranziaDestinatarioCodiceConto.Text
                ' CDec parses with the current culture and throws on empty text. PulisciTuttiCampi
                ' puts "0" in all four amount boxes so that an untouched form still converts.
                .tbGaranziaDestinatarioImportoCauzione = CDec(tbGaranziaDestinatarioImportoCauzione.Text)
                .tbGaranziaProprietarioCodiceConto = tbGaranziaProprietarioCodiceConto.Text
                .tbGaranziaProprietarioImportoCauzione = CDec(tbGaranziaProprietarioImportoCauzione.Text)
                .tbGaranziaSpeditoreCodiceConto = tbGaranziaSpeditoreCodiceConto.Text
                .tbGaranziaSpeditoreImportoCauzione = CDec(tbGaranziaSpeditoreImportoCauzione.Text)
                .tbGaranziaTrasportatoreCodiceConto = tbGaranziaTrasportatoreCodiceConto.Text
                .tbGaranziaTrasportatoreImportoCauzione = CDec(tbGaranziaTrasportatoreImportoCauzione.Text)
                .tbGradoAlcolico = tbGradoAlcolico.Text
                .tbGradoPlato = tbGradoPlato.Text
                .tbLuogoDestinazioneCAP = tbLuogoDestinazioneCAP.Text
                .tbLuogoDestinazioneCitta = tbLuogoDestinazioneCitta.Text
                .tbLuogoDestinazioneCodiceIdentificativo = tbLuogoDestinazioneCodiceIdentificativo.Text
                .tbLuogoDestinazioneDenominazione = tbLuogoDestinazioneDenominazione.Text
                .tbLuogoDestinazioneIndirizzo = tbLuogoDestinazioneIndirizzo.Text
                .tbLuogoDestinazioneNumeroCivico = tbLuogoDestinazioneNumeroCivico.Text
                .tbLuogoSpedizioneCAP = tbLuogoSpedizioneCAP.Text
                .tbLuogoSpedizioneCitta = tbLuogoSpedizioneCitta.Text
                .tbLuogoSpedizioneCodiceIdentificativo = tbLuogoSpedizioneCodiceIdentificativo.Text
                .tbLuogoSpedizioneDenominazione = tbLuogoSpedizioneDenominazione.Text
                .tbLuogoSpedizioneIndirizzo = tbLuogoSpedizioneIndirizzo.Text
                .tbLuogoSpedizioneNumeroCivico = tbLuogoSpedizioneNumeroCivico.Text
                .tbMarchioProdotti = tbMarchioProdotti.Text
                .tbSpeditoreCAP = tbSpeditoreCAP.Text
                .tbSpeditoreCitta = tbSpeditoreCitta.Text
                .tbSpeditoreCodiceIdentificativo = tbSpeditoreCodiceIdentificativo.Text
                .tbSpeditoreDenominazione = tbSpeditoreDenominazione.Text
                .tbSpeditoreIndirizzo = tbSpeditoreIndirizzo.Text
                .tbSpeditoreNumeroCivico = tbSpeditoreNumeroCivico.Text
                .tbSpedizioneCodiceUfficio = tbSpedizioneCodiceUfficio.Text
                .tbTrasportatoreCAP = tbTrasportatoreCAP.Text
                .tbTrasportatoreCitta = tbTrasportatoreCitta.Text
                .tbTrasportatoreDenominazione = tbTrasportatoreDenominazione.Text
                .tbTrasportatoreIndirizzo = tbTrasportatoreIndirizzo.Text
                .tbTrasportatoreNumeroCivico = tbTrasportatoreNumeroCivico.Text
                .tbTrasportatorePartitaIVA = tbTrasportatorePartitaIVA.Text
                ' The progressive is passed as raw text here, while each detail row's
                ' ProgressivoDAA is converted with CInt below.
                .txtProgressivoDAA = txtProgressivoDAA.Text
                .tbIdentificativoLocaleDAA = tbIdentificativoLocaleDAA.Text
                .cbTipoMessaggio = CStr(cbTipoMessaggio.SelectedValue)

                ' Compilo le classi in sottoelenco
                ' Garanzia
                For Each R As DataGridViewRow In dgvGaranti.Rows
                    ' A row is taken only when its progressive cell holds a value, so rows with an
                    ' empty progressive add nothing to Garanti.
                    If Not R.Cells("ProgressivoGaranti").Value Is Nothing Then
                        Dim myG As New cGaranti
                        With myG
                            .CAP = CStr(R.Cells("CAP").Value)
                            .Citta = CStr(R.Cells("Citta").Value)
                            .CodiceAccisa = CStr(R.Cells("CodiceAccisa").Value)
                            .Denominazione = CStr(R.Cells("Denominazione").Value)
                            .Indirizzo = CStr(R.Cells("Indirizzo").Value)
                            .LinguaDescrizioni = CStr(R.Cells("LinguaDescrizioni").Value)
                            .NumeroCivico = CStr(R.Cells("NumeroCivico").Value)
                            .PartitaIVA = CStr(R.Cells("PartitaIVA").Value)
                            ' CInt throws on non-numeric text and rounds fractional values to the
                            ' nearest even integer; for example, 2.5 becomes 2.
                            .ProgressivoGaranti = CInt(R.Cells("ProgressivoGaranti").Value)
                        End With
                        ' The inner With myG has ended at this point, so .Garanti refers back to
                        ' myXML from the outer With.
                        .Garanti.Add(myG)
                    End If
                Next

                ' DAU 
                For Each R As DataGridViewRow In dgvDAU.Rows
                    ' Uses the same skip rule as the guarantor grid, keyed on ProgressivoDAU.
                    If Not R.Cells("ProgressivoDAU").Value Is Nothing Then
                        Dim myG As New cDAU
                        With myG
                            .DAUImportazione = CStr(R.Cells("DAUImportazione").Value)
                            .ProgressivoDAU = CInt(R.Cells("ProgressivoDAU").Value)
                        End With
                        ' This .DAU is the list on myXML; myG is reused here only as a local name
                        ' for a cDAU.
                        .DAU.Add(myG)
                    End If
                Next

                ' Each transport row with a progressive becomes one cTrasporto in myXML.Trasporto,
                ' added in grid order.
                For Each R As DataGridViewRow In dgvTrasporto.Rows
                    If Not R.Cells("ProgressivoTrasporto").Value Is Nothing Then
                        Dim myT As New cTrasporto
                        With myT
                            .IdentificativoUnitaTrasporto = CStr(R.Cells("IdentificativoUnitaTrasporto").Value)
                            .IdentificazioneCommercialeSigilli = CStr(R.Cells("IdentificazioneCommercialeSigilli").Value)
                            .InformazioniAggiuntive = CStr(R.Cells("InformazioniAggiuntive").Value)
                            .InformazioniSigilli = CStr(R.Cells("InformazioniSigilli").Value)
                            .LinguaInformazioniAggiuntive = CStr(R.Cells("LinguaInformazioniAggiuntive").Value)
                            .LinguaSigilli = CStr(R.Cells("LinguaSigilli").Value)
                            .UnitaTrasporto = CStr(R.Cells("UnitaTrasporto").Value)
                            .ProgressivoTrasporto = CInt(R.Cells("ProgressivoTrasporto").Value)
                        End With
                        .Trasporto.Add(myT)
                    End If
                Next

                ' Each certificate row with a progressive becomes one cCertificati in
                ' myXML.Certificati, added in grid order.
                For Each R As DataGridViewRow In dgvCertificati.Rows
                    If Not R.Cells("ProgressivoCertificati").Value Is Nothing Then
                        Dim myC As New cCertificati
                        With myC
                            .DescrizioneDocumento = CStr(R.Cells("DescrizioneDocumento").Value)
                            .LinguaDocumento = CStr(R.Cells("LinguaDocumento").Value)
                            .LinguaRiferimento = CStr(R.Cells("LinguaRiferimento").Value)
                            .RiferimentoDocumento = CStr(R.Cells("RiferimentoDocumento").Value)
                            .ProgressivoCertificati = CInt(R.Cells("ProgressivoCertificati").Value)
                        End With
                        .Certificati.Add(myC)
                    End If
                Next

                ' Dettaglio
                For Each R As DataGridViewRow In dgvDettagliDAA.Rows
                    Dim myDett As New cDettaglioDAA
                    With myDett
                        .AltreInformazioni = CStr(R.Cells("AltreInformazioni").Value)
                        .CategoriaVino = CStr(R.Cells("CategoriaVino").Value)
                        .CodiceAAMS = CStr(R.Cells("CodiceAAMS").Value)
                        .CodiceCADD = CStr(R.Cells("CodiceCADD").Value)
                        .CodiceCPA = CStr(R.Cells("CodiceCPA").Value)
                        .CodiceNC = CStr(R.Cells("CodiceNC").Value)
                        .CodiceTARIC = CStr(R.Cells("CodiceTARIC").Value)
                        .ContrassegnoFiscale = CStr(R.Cells("ContrassegnoFiscale").Value)
                        .DenominazioneOrigine = CStr(R.Cells("DenominazioneOrigine").Value)
                        ' CDec of an empty cell (Nothing) gives 0, while a cell holding
                        ' non-numeric text throws.
                        .Densita = CDec(R.Cells("Densita").Value)
                        .DescrizioneCommerciale = CStr(R.Cells("DescrizioneCommerciale").Value)
                        .DimensioniProduttore = CDec(R.Cells("DimensioniProduttore").Value)
                        .GradoAlcolico = CDec(R.Cells("GradoAlcolico").Value)
                        .GradoPlato = CDec(R.Cells("GradoPlato").Value)
                        ' The cell holds the packaging list object itself, not text. CType passes
                        ' Nothing through and throws InvalidCastException for any other type.
                        .Imballaggi = CType(R.Cells("Imballaggi").Value, List(Of cImballaggi))
                        .LinguaAltreInformazioni = CStr(R.Cells("LinguaAltreInformazioni").Value)
                        .LinguaContrassegnoFiscale = CStr(R.Cells("LinguaContrassegnoFiscale").Value)
                        .LinguaDenominazioneOrigine = CStr(R.Cells("LinguaDenominazioneOrigine").Value)
                        .LinguaDescrizioneCommerciale = CStr(R.Cells("LinguaDescrizioneCommerciale").Value)
                        .LinguaMarchioProdotti = CStr(R.Cells("LinguaMarchioProdotti").Value)
                        .MarchioProdotti = CStr(R.Cells("MarchioProdotti").Value)
                        .PaeseTerzoOrigine = CStr(R.Cells("PaeseTerzoOrigine").Value)
                        .PesoLordo = CDec(R.Cells("PesoLordo").Value)
                        .PesoNetto = CDec(R.Cells("PesoNetto").Value)
                        ' The detail progressive is converted to an integer per row, so an empty
                        ' cell yields 0.
                        .ProgressivoDAA = CInt(R.Cells("ProgressivoDAA").Value)
                        .Quantita = CDec(R.Cells("Quantita").Value)
                        ' Wine treatments are stored the same way as the packaging, as a list
                        ' object held in the grid cell.
                        .TrattamentiVino = CType(R.Cells("TrattamentiVino").Value, List(Of cTrattamentiVino))
                        .UsoContrassegnoFiscale = CStr(R.Cells("UsoContrassegnoFiscale").Value)
                        .ZonaColtivazione = CStr(R.Cells("ZonaColtivazione").Value)
                    End With
                    .DettaglioDAA.Add(myDett)
                Next
                ' The transmission date is taken from the processing-date picker, not from the
                ' shipping date.
                .DataTrasmissione = dtpDataElaborazione.Value

                ' Fine

            End With

            ' Called only after every property and sub-list is filled; everything the file needs
            ' is read from myXML.
            myXML.ScriviFile()

            ' Shows whatever text cDAA left in Messaggio after writing, under the application
            ' title.
            Messaggio(myXML.Messaggio, mApp.Titolo)

        Catch ex As Exception
            ' Passes the exception along with the current method's info, so the report can name
            ' GeneraFile.
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Called first in GeneraFile, so SalvaParametri runs before the file is built.
    ''' </summary>
    Private Sub SalvaSituazione()
        Dim file1 As String
        Dim file2 As String

        file1 = System.IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        file2 = System.IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")

        Call SalvaParametri()

    End Sub

    ''' <summary>
    ''' The order of steps matters here. The company is set before the printer and status bar.
    ''' PreparaCombo must fill the combos before PulisciTuttiCampi sets SelectedValue and
    ''' SelectedIndex on them.
    ''' </summary>
    Private Sub fDAA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FormAzienda As fAzienda
        ' The startup form is hidden rather than closed once the main form begins loading.
        mFormAvvio.Hide()

        ' Unactivated installs get " - DEMO" appended to the title.
        If mApp.Attivata = True Then
            Me.Text = mApp.Titolo
        Else
            Me.Text = mApp.Titolo & " - DEMO"
        End If

        ' Keeps the form informed when the application's database or printer changes while it is
        ' open.
        AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato
        AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

        ' When not integrated, the company is forced to "LOCALE". When integrated, a leftover
        ' "LOCALE" is cleared so the empty-company branch below asks the user to choose.
        If mApp.IntegratoConBusiness = False Then
            My.Settings.Azienda = "LOCALE"
        Else
            If My.Settings.Azienda = "LOCALE" Then
                My.Settings.Azienda = ""
            End If
        End If

        ' With no stored company, a modal fAzienda dialog is shown and the choice comes back
        ' through its AttivaAzienda event. Otherwise the stored name is applied directly together
        ' with the AzzeraDB setting.
        If My.Settings.Azienda = "" Then
            FormAzienda = New fAzienda(mApp)
            FormAzienda.StartPosition = FormStartPosition.CenterScreen
            AddHandler FormAzienda.AttivaAzienda, AddressOf AttivaAzienda
            FormAzienda.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' once the dialog returns.
            FormAzienda.Dispose()
        Else
            mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
        End If

        ' Restores every printer option from the saved user settings, so printing uses the last
        ' configuration.
        mApp.ImpostaStampante(My.Settings.NomeStampante, My.Settings.StampanteCollate, _
            My.Settings.StampanteCopies, My.Settings.StampantePrintToFile, My.Settings.StampanteLandscape, _
            My.Settings.StampantePaperName, My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth, _
            My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind, My.Settings.StampanteSourceRawKind)

        Me.Icon = My.Resources.icoApplicazione

        tssServer.Text = mApp.NomeServerSQL
        tssServer.Image = My.Resources.imgServerDB16
        tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL
        ' Reset on each load, so the parallel-database flag never carries over from a previous
        ' state.
        mApp.EsisteDBParallelo = False
        tssAiuto.Text = ""
        tssOperazione.Text = ""
        PreparaCombo()
        LeggeParametri()
        CaricaPannelli()

        ' Runs after LeggeParametri, so these defaults overwrite any field values it may have set.
        PulisciTuttiCampi()

        ' The document year always starts as the current year, not a saved value.
        tbAnnoDocumento.Text = Today.Year.ToString

    End Sub

    ''' <summary>
    ''' Puts the form into a new-document state. Description languages become "it", guarantee
    ''' amounts become "0" so CDec in GeneraFile succeeds, dates become today, and several combos
    ''' move to fixed list positions.
    ''' </summary>
    Private Sub PulisciTuttiCampi()

        cbAziendaTrasportoLinguaDescrizioni.SelectedValue = "it"
        cbDestinatarioLinguaDescrizioni.SelectedValue = "it"
        cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = "it"
        cbLuogoSpedizioneLinguaDescrizioni.SelectedValue = "it"
        cbSpeditoreLinguaDescrizioni.SelectedValue = "it"
        cbTrasportatoreLinguaDescrizioni.SelectedValue = "it"
        cbLinguaTrasportoInformazioniAggiuntiveC067.SelectedValue = "it"

        ' The text must stay numeric, because GeneraFile converts these four boxes with CDec and
        ' an empty box would throw.
        tbGaranziaDestinatarioImportoCauzione.Text = "0"
        tbGaranziaProprietarioImportoCauzione.Text = "0"
        tbGaranziaSpeditoreImportoCauzione.Text = "0"
        tbGaranziaTrasportatoreImportoCauzione.Text = "0"

        dtpDAADataFattura.Value = Today
        dtpDAADataSpedizione.Value = Today
        ' Uses the full current date and time, since this picker supplies the shipping time.
        dtpDAAOraSpedizione.Value = Date.Now

        ' These are positions in the lists PreparaCombo loaded. For example, index 4 needs at
        ' least five items in cbTrasportoCodiceModalita, or setting it throws
        ' ArgumentOutOfRangeException.
        cbTipoDocumento.SelectedIndex = 0
        tbSerieDocumento.Text = ""
        tbNumeroDocumento.Text = "0"
        cbTipoMessaggio.SelectedIndex = 1
        cbTipoDestinazione.SelectedIndex = 1
        cbTrasportoCodiceModalita.SelectedIndex = 4
        cbDAATipologiaSpeditore.SelectedIndex = 1
        cbGaranziaCodiceTipologia.SelectedIndex = 1

        ' Clears the detail entry area and the transport area as well, so no item or transport
        ' data is left over from the previous document.
        Call PulisciCampiDettagliDAA()
        Call PulisciCampiTrasporto()

    End Sub
    ''' <summary>
    ''' Resets the single-item entry fields to their defaults. Numeric boxes get "0" so they can be
    ''' converted later, text boxes become empty, and language combos go back to "it".
    ''' </summary>
    Private Sub PulisciCampiDettagliDAA()
        ' The product selector is cleared first, before this form's own detail fields.
        Call Prodotto.PulisciCampi()

        lbIstruzioni.Visible = False

        ' Clearing the progressive leaves no item number in the entry area, and GeneraFile sends
        ' this box as raw text.
        txtProgressivoDAA.Text = ""

        tbProdotto_CPA.Text = ""
        tbProdotto_NC.Text = ""
        tbProdotto_TARIC.Text = ""
        tbProdotto_CADD.Text = ""
        tbProdotto_AAMS.Text = ""

        ' Quantity, weights and density restart at "0" rather than empty, so they stay numeric.
        tbQuantita.Text = "0"
        tbPesoLordo.Text = "0"
        tbPesoNetto.Text = "0"
        tbDensita.Text = "0"

        tbGradoAlcolico.Text = "0"
        tbGradoPlato.Text = "0"

        ' The tax-stamp usage box is unticked while its text and language are reset just below.
        ckUsoContrassegnoFiscale.Checked = False

        tbContrassegnoFiscale.Text = ""
        cbLinguaContrassegnoFiscale.SelectedValue = "it"
        tbDenominazioneOrigine.Text = ""
        cbLinguaDenominazioneOrigine.SelectedValue = "it"
        tbDimensioniProduttore.Text = "0"
        tbDescrizioneCommerciale.Text = ""
        cbLinguaDescrizioneCommerciale.SelectedValue = "it"
        tbMarchioProdotti.Text = ""
        cbLinguaMarchioProdotti.SelectedValue = "it"

        ' Wine category, cultivation zone and third-country origin are cleared by value rather
        ' than set to a fixed index.
        cbCategoriaVino.SelectedValue = ""
        cbZonaColtivazione.SelectedValue = ""

        cbPaeseTerzoOrigine.SelectedValue = ""

        ' Free-text notes are emptied and their language goes back to "it", matching the other
        ' description fields.
        tbAltreInformazioni.Text = ""
        cbLinguaAltreInformazioni.SelectedValue = "it"

    End Sub

End Class
