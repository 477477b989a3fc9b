' Loads shipment data for a DAA excise document from a semicolon-delimited text file into the
' fields and grids of a multi-panel form. Each valid line updates the header fields, and adds at
' most one transport-unit row per kind. Lines are merged into one product per key. Then a rates
' file is read, and a forfeit guarantee amount is worked out from each product's litres. The
' buttons move between panels, save the situation, and produce the telematic file once the
' pre-generation checks pass. Printer and company changes are written back to the user settings
' each time they are raised.
Imports Accise.Aziende
Imports Accise.Libreria
Imports Microsoft.VisualBasic.FileIO.TextFieldParser

Partial Public Class fDAA

  Inherits System.Windows.Forms.Form

#Region " Variabili private "

  ''' <summary>
  ''' Index of the panel on show; starts at 0 and is moved by CambiaPannello with steps of -1 or +1,
  ''' and btnRileggi only acts when it is 2.
  ''' </summary>
  Private PannelloCorrente As Integer = 0
  ''' <summary>
  ''' Panels keyed by integer index; the constructor argument 3 is only an initial capacity, not a
  ''' limit.
  ''' </summary>
  Private ElencoPannelli As New Dictionary(Of Integer, Panel)(3)

#End Region

#Region " Costruttori "

  ''' <summary>
  ''' Private so the form is only built through the public constructor; InitializeComponent must run
  ''' before any control is touched.
  ''' </summary>
  Private Sub New()
    'Necessario nella finestra di progettazione
    InitializeComponent()
  End Sub

  Public Sub New(ByVal vApp As cApplicazione, ByVal vFormAvvio As fAvvio)
    ' Chaining to the private constructor creates the controls first, so mApp and mFormAvvio are
    ' set on a fully built form.
    Me.New()
    Me.mApp = vApp
    Me.mFormAvvio = vFormAvvio
  End Sub

#End Region

#Region "Gestione eventi"

  ''' <summary>
  ''' Has no Handles clause, so it runs only where it is attached to the application's event.
  ''' </summary>
  Private Sub mApp_DBCambiato(ByVal sender As Object, ByVal e As EventArgs)
    ' When integrated, the status label shows the live company and its description; otherwise it
    ' falls back to the last company stored in settings and is shown as plain text, not a link.
    If (mApp.IntegratoConBusiness) Then
      tssAzienda.Text = mApp.Azienda.Azienda
      tssAzienda.Image = My.Resources.imgBuilding16
      tssAzienda.ToolTipText = "Azienda: " + mApp.Azienda.Azienda + " - " + mApp.Azienda.Descrizione

      ' Settings are saved only when the company actually changed, so repeated events with the
      ' same company cause no disk write.
      If (My.MySettings.Default.Azienda <> mApp.Azienda.Azienda) Then
        My.MySettings.Default.Azienda = mApp.Azienda.Azienda
        My.MySettings.Default.Save()
      End If
    Else
      tssAzienda.IsLink = False
      tssAzienda.Text = My.MySettings.Default.Azienda
      tssAzienda.Image = My.Resources.imgBuilding16
    End If
  End Sub

  ''' <summary>
  ''' Like mApp_DBCambiato, runs only where attached; it shows the chosen printer and persists every
  ''' printer and page setting.
  ''' </summary>
  Private Sub mApp_StampanteCambiata(ByVal sender As Object, ByVal e As EventArgs)
    tssStampante.Image = My.Resources.imgStampanteScegli16
    tssStampante.Text = mApp.Stampante.PrinterName
    tssStampante.ToolTipText = mApp.DescrizioneStampante

    ' All eleven values are copied from the current printer and then saved in one Save call, so
    ' the next session restores the same printer, paper size, source, orientation, copies and
    ' print-to-file choice.
    With My.MySettings.Default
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

  ''' <summary>
  ''' Forwards the requested company to mApp; the status label is then refreshed through
  ''' mApp_DBCambiato if that event is raised.
  ''' </summary>
  Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As AttivaAziendaEventArgs)
    mApp.ImpostaAzienda(e.AziendaDaAttivare)
  End Sub

  Private Sub btnApri_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApri.Click
    If (Messaggio("Ricaricare i dati salvati in precedenza.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
    End If
  End Sub

  ''' <summary>
  ''' Moves one panel back; bounds on the index are left to CambiaPannello.
  ''' </summary>
  Private Sub btnIndietro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIndietro.Click
    CambiaPannello(-1)
  End Sub

  Private Sub btnAvanti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAvanti.Click
    CambiaPannello(+1)
  End Sub

  ''' <summary>
  ''' Two gates in order: the user must confirm, then ControlliPreGenerazione must return True,
  ''' before GeneraFile runs.
  ''' </summary>
  Private Sub btnGenera_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGenera.Click
    If (Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
      If (ControlliPreGenerazione()) Then
        GeneraFile()
      End If
    End If
  End Sub

  Private Sub btnNuovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNuovo.Click

  End Sub

  ''' <summary>
  ''' Re-reading from text works only on panel 2 and only when ImportaDaFileDiTesto is on; in every
  ''' other case the click does nothing.
  ''' </summary>
  Private Sub btnRileggi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRileggi.Click
    If (PannelloCorrente = 2) Then
      If (My.MySettings.Default.ImportaDaFileDiTesto) Then
        If (Messaggio("Caricare i dati del DAA da file di testo.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
          CaricaMovimenti(True)
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' The "Dati salvati." message is reached only if SalvaSituazione returns normally.
  ''' </summary>
  Private Sub btnSalva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalva.Click
    If (Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
      SalvaSituazione()

      Messaggio("Dati salvati.", mApp.Titolo)
    End If
  End Sub

  Private Sub btnStampa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStampa.Click

  End Sub

  ''' <summary>
  ''' The hint is shown only when the product's unit-of-measure description is non-empty; an empty
  ''' description leaves the label as it was.
  ''' </summary>
  Private Sub tbQuantita_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbQuantita.Enter
    If (Prodotto.DesUnitaMisura > "") Then
      lbIstruzioni.Text = "Indicare la quantità riferita al Codice Prodotto Accise (CPA) segnalato, espressa in " & Prodotto.DesUnitaMisura
      lbIstruzioni.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Hides the hint again when focus leaves the quantity box.
  ''' </summary>
  Private Sub tbQuantita_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbQuantita.Leave
    lbIstruzioni.Visible = False
  End Sub

#End Region

#Region "Caricamento Aliquote"

  ''' <summary>
  ''' Nothing happens unless Rileggi is True and ImportaDaFileDiTesto is on. In that case the
  ''' invoice text file is parsed and the rates file is read, and the guarantee amount is
  ''' recomputed.
  ''' </summary>
  Private Sub CaricaMovimenti(ByVal Rileggi As Boolean)
    ' Evaluates to 1 only when both conditions hold; with Rileggi False the whole body is skipped.
    Dim StampaGrafico As Integer = If(Rileggi AndAlso My.MySettings.Default.ImportaDaFileDiTesto, 1, 0)
    If (StampaGrafico > 0) Then

      Dim vrigaFattura As DataGridViewRow
      Dim DAATrasportoRegistrato_Fornitore As Boolean = False
      Dim DAATrasportoRegistrato_Trasportatore As Boolean = False
      Dim DAATrasportoRegistrato_Destinatario As Boolean = False
      ' The text file is looked for in the destination folder typed on the form, under the name
      ' stored in settings.
      Dim NomeFile As String = IO.Path.Combine(Me.tbCartellaDestinazione.Text, My.MySettings.Default.NomeFileDiTesto)
      If IO.File.Exists(NomeFile) Then
        Dim Delimiter As String = ";"
        Dim linea As Integer = 0
        ' The Using block closes the parser before the file is archived below, so the move is not
        ' blocked by an open handle.
        Using Parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(NomeFile)
          Parser.SetDelimiters(Delimiter)
          Parser.HasFieldsEnclosedInQuotes = True
          'tiro fuori le singole colonne dal file di testo
          ProdottoTesto = New List(Of cProdottoTesto)
          Do Until Parser.EndOfData
            Dim allColumn As String() = Parser.ReadFields
            ' Every line with a field count other than 42 raises its own message and is skipped;
            ' the rest of the file is still read.
            If allColumn.Count <> 42 Then
              Messaggio("Errore nel tracciato invii. Numero campi diverso da 42.", mApp.Titolo)
              Continue Do
            End If
            ' Only lines whose first field contains "/" are treated as data, so a heading line is
            ' skipped without a message.
            If allColumn(0).IndexOf("/") > -1 Then 'Data Spedizione Tutta la riga è una data e non inizia dall'intestazione.
              Try
                ' Header fields are overwritten by each data line, so after the loop they hold the
                ' values of the last line that parsed without error.
                Me.tbIdentificativoLocaleDAA.Text = allColumn(17)
                Me.tbDAANumeroFattura.Text = allColumn(39) 'numero fattura 
                ' Strings are assigned to DateTimePicker values through implicit conversion with
                ' the current culture; a value that fails to convert goes to the Catch and drops
                ' the rest of that line.
                Me.dtpDAADataFattura.Value = allColumn(40) 'data fattura

                'DATA SPEDIZIONE tutta la riga è una data e non inizia dall'intestazione
                Me.dtpDAADataSpedizione.Value = allColumn(0) 'datasped
                ' Date and time pickers both take the same field, so the time shown is whatever
                ' time part that field carries.
                Me.dtpDAAOraSpedizione.Value = allColumn(0) 'datasped

                Me.tbDestinatarioCAP.Text = allColumn(22)
                Me.tbDestinatarioCitta.Text = allColumn(23)
                Me.tbDestinatarioCodiceIdentificativo.Text = allColumn(18).Replace(" ", "")
                Me.tbDestinatarioDenominazione.Text = allColumn(19)
                Me.tbDestinatarioIndirizzo.Text = allColumn(20)
                Me.tbDestinatarioNumeroCivico.Text = allColumn(21)
                ' Recipient and destination language are both derived from the destination state
                ' code in column 9.
                Me.cbDestinatarioLinguaDescrizioni.SelectedValue = DaStatoAlingua(allColumn(9).ToLower()) 'SIGLA STATO DEST

                Me.tbLuogoDestinazioneCAP.Text = allColumn(28)
                Me.tbLuogoDestinazioneCitta.Text = allColumn(29)
                Me.tbLuogoDestinazioneCodiceIdentificativo.Text = allColumn(24)
                Me.tbLuogoDestinazioneDenominazione.Text = allColumn(25)
                Me.tbLuogoDestinazioneIndirizzo.Text = allColumn(26)
                Me.tbLuogoDestinazioneNumeroCivico.Text = allColumn(27)
                Me.cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = DaStatoAlingua(allColumn(9).ToLower())

                'trattamento della sezione 4 Trasportatore
                Me.tbTrasportatorePartitaIVA.Text = allColumn(30)
                Me.tbTrasportatoreDenominazione.Text = allColumn(31)
                Me.tbTrasportatoreIndirizzo.Text = allColumn(32)
                Me.tbTrasportatoreNumeroCivico.Text = allColumn(33)
                Me.tbTrasportatoreCAP.Text = allColumn(34)
                Me.tbTrasportatoreCitta.Text = allColumn(35)

                'Metto la lingua del Trasportatore dell'azienda del file di testo
                If allColumn(30).Trim.Length > 2 Then
                  ' Carrier language is taken from the first two characters of the carrier's VAT
                  ' field, lowercased, and only when that field is longer than two characters.
                  Me.cbTrasportatoreLinguaDescrizioni.SelectedValue = DaStatoAlingua(allColumn(30).ToLower.Substring(0, 2))
                End If

                '2.3.2. Tipo e identificativo unità di trasporto
                'UNITA' DI TRASPORTO  inseriamo solo se non è nullo.
                'CAMPO 37 è targa del Viaggio.==========================================

                If Not DAATrasportoRegistrato_Fornitore AndAlso allColumn(36).Trim > "" Then
                  ' The progressive is taken before the row is added, then the row is looked up by
                  ' that progressive to fill it. Columns 36, 37 and 38 each add at most one row
                  ' per load, with the first non-blank value found.
                  Me.tbTrasportoProgressivo.Text = UltimoProgressivoGriglia(dgvTrasporto).ToString
                  Dim IndexTrasportoFornitore As Integer = dgvTrasporto.Rows().Add()
                  Me.dgvTrasporto.Rows(IndexTrasportoFornitore).Cells(0).Value = Me.tbTrasportoProgressivo.Text
                  vrigaFattura = TrovaRigaGriglia(dgvTrasporto, Me.tbTrasportoProgressivo.Text)
                  With vrigaFattura
                    .Cells(0).Value = Me.tbTrasportoProgressivo.Text 'campo 0 progressivo.
                    .Cells("UnitaTrasporto").Value = "2" 'C013 UnitàdiTrasporto 2=motrice 4=rimorchio
                    .Cells("IdentificativoUnitaTrasporto").Value = allColumn(36).Trim ' Come da file di testo
                    .Cells("IdentificazioneCommercialeSigilli").Value = ""
                    .Cells("InformazioniSigilli").Value = ""
                    .Cells("LinguaSigilli").Value = "it"
                    .Cells("InformazioniAggiuntive").Value = ""
                    .Cells("LinguaInformazioniAggiuntive").Value = "it"
                  End With
                  ' Once set, later lines with a value in column 36 add no further tractor row.
                  DAATrasportoRegistrato_Fornitore = True
                End If

                'C014 Rimorchio: Targa a Rimorchio dichiarata nel file di testo, uguale per ogni documento.
                If Not DAATrasportoRegistrato_Trasportatore AndAlso allColumn(37).Trim > "" Then
                  ' Column 37 becomes the trailer unit, type "4"; the same one-row-per-load rule
                  ' applies.
                  Me.tbTrasportoProgressivo.Text = UltimoProgressivoGriglia(dgvTrasporto).ToString
                  Dim IndexTrasportoTrasportatore As Integer = dgvTrasporto.Rows().Add()
                  Me.dgvTrasporto.Rows(IndexTrasportoTrasportatore).Cells(0).Value = Me.tbTrasportoProgressivo.Text

                  vrigaFattura = TrovaRigaGriglia(dgvTrasporto, Me.tbTrasportoProgressivo.Text)
                  With vrigaFattura
                    .Cells(0).Value = Me.tbTrasportoProgressivo.Text 'campo 0 progressivo.
                    .Cells("UnitaTrasporto").Value = "4" 'C013 UnitàdiTrasporto 2=motrice 4=rimorchio
                    .Cells("IdentificativoUnitaTrasporto").Value = allColumn(37).Trim ' Come da file di testo
                    .Cells("IdentificazioneCommercialeSigilli").Value = ""
                    .Cells("InformazioniSigilli").Value = ""
                    .Cells("LinguaSigilli").Value = "it"
                    .Cells("InformazioniAggiuntive").Value = ""
                    .Cells("LinguaInformazioniAggiuntive").Value = "it"

                  End With
                  DAATrasportoRegistrato_Trasportatore = True
                End If

                ' Column 38 is also recorded as type "2"; with columns 36 and 38 both filled the
                ' grid gets two tractor rows.
                If Not DAATrasportoRegistrato_Destinatario AndAlso allColumn(38).Trim > "" Then
                  Me.tbTrasportoProgressivo.Text = UltimoProgressivoGriglia(dgvTrasporto).ToString
                  Dim IndexTrasportoDestinatario As Integer = dgvTrasporto.Rows().Add()
                  Me.dgvTrasporto.Rows(IndexTrasportoDestinatario).Cells(0).Value = Me.tbTrasportoProgressivo.Text

                  vrigaFattura = TrovaRigaGriglia(dgvTrasporto, Me.tbTrasportoProgressivo.Text)
                  With vrigaFattura
                    .Cells(0).Value = Me.tbTrasportoProgressivo.Text 'campo 0 progressivo.
                    .Cells("UnitaTrasporto").Value = "2" 'C013 UnitàdiTrasporto 2=motrice 4=rimorchio
                    .Cells("IdentificativoUnitaTrasporto").Value = allColumn(38).Trim ' Come da file di testo
                    .Cells("IdentificazioneCommercialeSigilli").Value = ""
                    .Cells("InformazioniSigilli").Value = ""
                    .Cells("LinguaSigilli").Value = "it"
                    .Cells("InformazioniAggiuntive").Value = ""
                    .Cells("LinguaInformazioniAggiuntive").Value = "it"
                  End With
                  DAATrasportoRegistrato_Destinatario = True
                End If

                '-------------
                Dim ProdottoTrovato As Boolean = False
                For Each Prodotto As cProdottoTesto In ProdottoTesto
                  If Not ProdottoTrovato AndAlso Prodotto.IdProdotto = allColumn(1) & allColumn(2) & allColumn(16) & allColumn(14) Then
                    ' Numbers are parsed with the current culture, so the decimal separator in the
                    ' file must match it. A parse failure drops the row through the Catch, before
                    ' any of the three sums has changed.
                    Dim Litri As Decimal = Convert.ToDecimal(allColumn(3))
                    Dim Peso As Decimal = Convert.ToDecimal(allColumn(41))
                    Prodotto.NumeroConfezioni += Convert.ToInt32(allColumn(6))
                    Prodotto.LitriIdrati += Litri
                    Prodotto.PesoLordo += Peso
                    ProdottoTrovato = True
                  End If
                Next
                ' The product key joins columns 1, 2, 16 and 14 with no separator. Two lines with
                ' the same key and 100 and 50 litres end up as one product with 150 litres, and
                ' their package counts and gross weights are summed the same way.
                If Not ProdottoTrovato Then
                  Dim prodTesto As New cProdottoTesto
                  prodTesto.IdProdotto = allColumn(1) & allColumn(2) & allColumn(16) & allColumn(14)
                  prodTesto.CPA = allColumn(1)
                  prodTesto.NC = allColumn(2)
                  prodTesto.CADD = allColumn(16)
                  prodTesto.TARIC = ""
                  ' A non-numeric alcohol grade becomes 0 rather than failing the line.
                  If IsNumeric(allColumn(14)) Then
                    prodTesto.GradoAlcolico = Convert.ToDecimal(allColumn(14))
                  Else
                    prodTesto.GradoAlcolico = 0
                  End If
                  ' A parse failure in litres, packages or weight reaches the Catch before Add, so
                  ' the new product is not recorded at all.
                  prodTesto.LitriIdrati = Convert.ToDecimal(allColumn(3)) 'numero litri
                  prodTesto.NumeroConfezioni = Convert.ToInt32(allColumn(6)) 'numero confezioni
                  prodTesto.SiglaCEE = allColumn(9) 'sigla cee, è lo stato di destinazione della Merce
                  prodTesto.PesoLordo = Convert.ToDecimal(allColumn(41)) 'peso lordo
                  ProdottoTesto.Add(prodTesto)
                End If

              Catch ex As Exception
                Messaggio("Errore nel tracciato invii. " & ex.Message, mApp.Titolo)
              End Try
            End If

          Loop
        End Using

        'Dettagli DAA( 1 DAA può contenere più Prodotti anche dello stesso Codice.CPA) 
        For Each Prodotto As cProdottoTesto In ProdottoTesto
          ' The progressive is read before the new row is added, so it is worked out from the rows
          ' already present.
          Dim ProssimaRiga As Integer = UltimoProgressivoGriglia(dgvDettagliDAA)
          Dim riga As Integer = dgvDettagliDAA.Rows.Add
          With dgvDettagliDAA.Rows.Item(riga)
            .Cells(0).Value = ProssimaRiga.ToString

            'Colonna 1 Descrizionedettaglio-------------------
            Dim ListaImballaggi As New List(Of cImballaggi)
            Dim rowImballaggio As New cImballaggi
            rowImballaggio.ProgressivoImballaggio = 1
            rowImballaggio.TipoImballaggio = "BS"
            ' Each detail gets exactly one package entry, progressive 1, type "BS", whose count is
            ' the product's summed number of packages.
            rowImballaggio.NumeroImballaggi = Prodotto.NumeroConfezioni
            rowImballaggio.IdentificazioneCommercialeSigilli = ""
            rowImballaggio.InformazioniSigilli = ""
            rowImballaggio.LinguaInformazioniSigilli = "it"
            ListaImballaggi.Add(rowImballaggio)
            .Cells("Imballaggi").Value = ListaImballaggi
            .Cells("TrattamentiVino").Value = New List(Of cTrattamentiVino)
            .Cells("CodiceCPA").Value = Prodotto.CPA
            .Cells("CodiceNC").Value = Prodotto.NC
            .Cells("CodiceTARIC").Value = Prodotto.TARIC
            .Cells("CodiceCADD").Value = Prodotto.CADD
            .Cells("CodiceAAMS").Value = ""
            .Cells("Quantita").Value = Prodotto.LitriIdrati
            .Cells("PesoLordo").Value = Prodotto.PesoLordo
            .Cells("PesoNetto").Value = Prodotto.LitriIdrati
            .Cells("Densita").Value = 0
            .Cells("GradoAlcolico").Value = Prodotto.GradoAlcolico
            .Cells("GradoPlato").Value = 0
            .Cells("UsoContrassegnoFiscale").Value = "0"
            .Cells("ContrassegnoFiscale").Value = ""
            .Cells("LinguaContrassegnoFiscale").Value = "it"
            .Cells("DenominazioneOrigine").Value = "" 'DOCG, DOC,IGT
            .Cells("LinguaDenominazioneOrigine").Value = "it"
            .Cells("DimensioniProduttore").Value = 0
            .Cells("DescrizioneCommerciale").Value = "" ' Spumante, Frizzante,Vino D'Annata
            .Cells("LinguaDescrizioneCommerciale").Value = "it"
            .Cells("MarchioProdotti").Value = ""
            .Cells("LinguaMarchioProdotti").Value = "it"
            .Cells("CategoriaVino").Value = ""
            .Cells("ZonaColtivazione").Value = ""
            .Cells("PaeseTerzoOrigine").Value = ""
            .Cells("AltreInformazioni").Value = ""
            .Cells("LinguaAltreInformazioni").Value = "it"
          End With
        Next

        '--Sposto nella sottodirectory OLD il file di testo letto.
        ArchiviaFileLetto(NomeFile, tbCartellaDestinazione.Text, mApp.Titolo)
      End If

      ' The rates file is read whenever the block runs, even if no text file was found, and the
      ' guarantee is then worked out from whatever ProdottoTesto holds.
      Dim ListaAliquote As New List(Of AliquoteAccise)

      Dim NomeFileAliquote As String = IO.Path.Combine(Me.tbCartellaDestinazione.Text, My.MySettings.Default.NomeFileAliquote)
      If IO.File.Exists(NomeFileAliquote) Then
        Dim Delimiter As String = ";"
        Using ParserAliquote As New Microsoft.VisualBasic.FileIO.TextFieldParser(NomeFileAliquote)
          ParserAliquote.SetDelimiters(Delimiter)
          ParserAliquote.HasFieldsEnclosedInQuotes = True
          Do Until ParserAliquote.EndOfData
            Dim AllColumn As String() = ParserAliquote.ReadFields
            ' Only rows whose first field is exactly two characters, a state code, are loaded;
            ' heading lines are skipped this way.
            If AllColumn(0).Length = 2 Then
              Dim vAliquotaAccise As New AliquoteAccise
              vAliquotaAccise.StatoCee = AllColumn(0)
              vAliquotaAccise.TipoVino = AllColumn(1)
              ' The generic rate must parse on every accepted row, while the bracketed rates in
              ' columns 3 to 18 are set only when non-empty and otherwise keep their defaults.
              vAliquotaAccise.AliquotaGenerica = Convert.ToDecimal(AllColumn(2))

              'Aliquote per 100 litri secchi su grado alcolico
              If AllColumn(3) > "" Then vAliquotaAccise.A_Fino8_5 = Convert.ToDecimal(AllColumn(3))
              If AllColumn(4) > "" Then vAliquotaAccise.B_Da1_2A6 = Convert.ToDecimal(AllColumn(4))
              If AllColumn(5) > "" Then vAliquotaAccise.C_Da1_2A2_2 = Convert.ToDecimal(AllColumn(5))
              If AllColumn(6) > "" Then vAliquotaAccise.D_Da2_2A5_5 = Convert.ToDecimal(AllColumn(6))
              If AllColumn(7) > "" Then vAliquotaAccise.E_Da5_5A8 = Convert.ToDecimal(AllColumn(7))
              If AllColumn(8) > "" Then vAliquotaAccise.F_Minore6 = Convert.ToDecimal(AllColumn(8))
              If AllColumn(9) > "" Then vAliquotaAccise.G_Minore5_5 = Convert.ToDecimal(AllColumn(9))
              If AllColumn(10) > "" Then vAliquotaAccise.H_Da1_2A4 = Convert.ToDecimal(AllColumn(10))
              If AllColumn(11) > "" Then vAliquotaAccise.I_Da4A5_5 = Convert.ToDecimal(AllColumn(11))
              If AllColumn(12) > "" Then vAliquotaAccise.L_Da5_5A8_5 = Convert.ToDecimal(AllColumn(12))
              If AllColumn(13) > "" Then vAliquotaAccise.M_Da0A2_25 = Convert.ToDecimal(AllColumn(13))
              If AllColumn(14) > "" Then vAliquotaAccise.N_Da2_25A4_5 = Convert.ToDecimal(AllColumn(14))
              If AllColumn(15) > "" Then vAliquotaAccise.O_Da4_5A7 = Convert.ToDecimal(AllColumn(15))
              If AllColumn(16) > "" Then vAliquotaAccise.P_Da7A8_5 = Convert.ToDecimal(AllColumn(16))
              If AllColumn(17) > "" Then vAliquotaAccise.Q_Da6A15 = Convert.ToDecimal(AllColumn(17))
              If AllColumn(18) > "" Then vAliquotaAccise.R_Da15A22 = Convert.ToDecimal(AllColumn(18))
              ListaAliquote.Add(vAliquotaAccise)
            End If
          Loop
        End Using
      End If

      Dim ImportoCauzioneForfetaria As Decimal = 0
      For Each Prodotto As cProdottoTesto In ProdottoTesto
        Dim ImportoCauzione As Nullable(Of Decimal)
        ' Starts at 0, so a product with no matching rate, or one whose lookup throws, adds
        ' nothing to the total.
        ImportoCauzione = 0
        Try
          Dim ConfrontoAccise As New AliquoteAccise(Prodotto.SiglaCEE, Prodotto.CPA)
          ' Contains compares through AliquoteAccise's own equality, so a product is priced only
          ' when a loaded rate compares equal to one built from its state code and CPA.
          If ListaAliquote.Contains(ConfrontoAccise) Then
            ' AliquotaConfronto is assigned before Find calls TrovaAliquota; keep this order when
            ' changing the lookup.
            AliquotaConfronto = ConfrontoAccise
            Dim Aliquota As AliquoteAccise = ListaAliquote.Find(AddressOf TrovaAliquota)
            ' Only the generic rate is used: 750 litres at a rate of 0.5 gives 375, kept to 7
            ' decimals here and rounded only once on the total.
            ImportoCauzione = Math.Round(Prodotto.LitriIdrati * Aliquota.AliquotaGenerica, 7, MidpointRounding.AwayFromZero)
          End If
        Catch ex As Exception
          ' An error is reported through Errore and the loop goes on with the next product.
          Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        If ImportoCauzione.HasValue Then
          ImportoCauzioneForfetaria += ImportoCauzione.Value
        End If
      Next

      ' The total is rounded to 2 decimals away from zero, so 12.345 shows as 12.35 rather than
      ' the 12.34 that banker's rounding would give.
      Me.tbGaranziaSpeditoreImportoCauzione.Text = Math.Round(ImportoCauzioneForfetaria, 2, MidpointRounding.AwayFromZero).ToString

    End If
  End Sub

  ''' <summary>
  ''' Moves a text file once read into the OLD subfolder of Cartella, so that each file is read once.
  ''' </summary>
  Friend Shared Sub ArchiviaFileLetto(ByVal NomeFile As String, ByVal Cartella As String, ByVal Titolo As String)
    ' Any failure is shown as a message and is not rethrown, so the caller goes on as if the file
    ' had been archived.
    Try
      ' The backup name is the file name without its extension, followed by a 14-digit
      ' yyyyMMddHHmmss stamp and ".txt", whatever the original extension was.
      Dim NomefileBackup As String = System.IO.Path.GetFileNameWithoutExtension(NomeFile)
      NomefileBackup &= Now.ToString("yyyyMMddHHmmss")
      NomefileBackup &= ".txt"

      If Not IO.Directory.Exists(IO.Path.Combine(Cartella, "OLD")) Then
        IO.Directory.CreateDirectory(IO.Path.Combine(Cartella, "OLD"))
      End If
      ' File.Copy does not overwrite, so a backup with the same name already in OLD makes it
      ' throw, and the source file is then left in place.
      IO.File.Copy(NomeFile, IO.Path.Combine(Cartella, "OLD", NomefileBackup))
      ' The source is deleted only after the copy succeeded, so a failed copy never loses the
      ' file.
      IO.File.Delete(NomeFile)
    Catch ex As Exception
      Messaggio("Errore durante la copia del file invii. " & ex.Message, Titolo)
    End Try
  End Sub

#End Region

End Class
