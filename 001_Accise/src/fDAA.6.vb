' Loads a warehouse document into this form and edits its detail and transport grids.
' ZoomDocumento lets the user pick a document of a given type and year, then writes its number,
' series and year into the search boxes. CaricaDocumentoBusiness reads that document's header, the
' account, the alternate destination and the carrier from the company database. It fills the
' recipient, delivery-place and carrier fields, adds one detail grid row per document line and
' totals the guarantee amount. The remaining methods move a selected grid row into the editing
' controls, save transport rows back to their grid and copy recipient data to the delivery place.
Imports Accise.Libreria
Imports Accise.Strutture
Imports Accise.dcAccise

Partial Public Class fDAA
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Shows a document picker filtered by record type and year, and fills the search boxes from the
  ''' chosen row. Returns False when the picker reports that nothing was chosen, and True otherwise.
  ''' </summary>
  Private Function ZoomDocumento(ByVal TipoRk As String, ByVal Anno As Short) As Boolean
    Dim ZoomDoc As New cZoom(mApp.DBAzienda)
    ' The stored procedure is only prepared here with its two parameters; the zoom object runs it
    ' to fill the picker.
    Dim Stored As New cStored("spDocumentiSel", mApp.DBAzienda)

    Stored.Parametri("@tm_anno").Value = Anno
    Stored.Parametri("@tm_tipork").Value = TipoRk

    Dim Risultato As Boolean = True


    ' creo la griglia
    Dim colNumero As New DataGridViewTextBoxColumn
    ' Each column is bound to a result field through DataPropertyName, so the field names must
    ' match what spDocumentiSel returns.
    With colNumero
      .HeaderText = "Numero"
      .Name = "Numero"
      .ReadOnly = True
      .DataPropertyName = "tm_numdoc"
      .Width = 60
    End With

    Dim colSerie As New DataGridViewTextBoxColumn
    With colSerie
      .HeaderText = "Serie"
      .Name = "Serie"
      .ReadOnly = True
      .DataPropertyName = "tm_serie"
      .Width = 50
    End With

    Dim colData As New DataGridViewTextBoxColumn
    With colData
      .HeaderText = "Data"
      .Name = "data"
      .ReadOnly = True
      .DataPropertyName = "tm_datdoc"
      .Width = 80
    End With

    Dim colConto As New DataGridViewTextBoxColumn
    With colConto
      .HeaderText = "Conto"
      .Name = "Conto"
      .ReadOnly = True
      .DataPropertyName = "tm_conto"
      .Width = 80
    End With

    Dim colDescrizione As New DataGridViewTextBoxColumn
    With colDescrizione
      .HeaderText = "Descrizione"
      .Name = "Descrizione"
      .ReadOnly = True
      .DataPropertyName = "an_descr1"
      .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End With

    Dim colCodDest As New DataGridViewTextBoxColumn
    With colCodDest
      .HeaderText = "Destinazione"
      .Name = "Destinazione"
      .ReadOnly = True
      .DataPropertyName = "dd_coddest"
      .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
      ' The two destination columns stay hidden in the grid, but they remain in the column set
      ' passed to the picker.
      .Visible = False
    End With

    Dim colDescrizioneDest As New DataGridViewTextBoxColumn
    With colDescrizioneDest
      .HeaderText = "Descrizione Dest"
      .Name = "DescrizioneDest"
      .ReadOnly = True
      .DataPropertyName = "dd_nomdest"
      .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
      .Visible = False
    End With


    ' In VB, an upper bound of 6 gives seven slots, one per column. The return array below has the
    ' same size.
    Dim Colonne(6) As DataGridViewColumn
    Colonne(0) = colNumero
    Colonne(1) = colSerie
    Colonne(2) = colData
    Colonne(3) = colConto
    Colonne(4) = colDescrizione
    Colonne(5) = colCodDest
    Colonne(6) = colDescrizioneDest

    ' creo un vettore con i valori di ritorno 
    Dim RitornoZoom(6) As String


    ' visualizzo lo zoom
    If ZoomDoc.ZoomDocumenti("Zoom - Documenti", Stored, RitornoZoom, Colonne) = False Then
      ' non ho selezionato nulla
      Risultato = False
      For i As Integer = 0 To 5
        RitornoZoom(i) = ""
      Next
    Else
      ' sposto i dati restituiti nel sistema
      tbNumeroDocumento.Text = RitornoZoom(0)
      ' The returned values are read by position: 0 is the number, 1 the series and 2 the date,
      ' which matches the order of Colonne.
      tbSerieDocumento.Text = RitornoZoom(1)
      ' Only the year of the returned date is kept. CDate parses the text using the current
      ' culture.
      tbAnnoDocumento.Text = Year(CDate(RitornoZoom(2))).ToString
    End If


    Return Risultato
  End Function

  ''' <summary>
  ''' Fills the header, recipient, delivery place, carrier and detail grid for the document
  ''' identified by type, year, series and number. Everything after the header depends on the
  ''' document having an account greater than zero.
  ''' </summary>
  Private Sub CaricaDocumentoBusiness(ByVal Tipo As String, ByVal Anno As Short, ByVal Serie As String, ByVal Numero As Integer)
    ' This filter is reused for every header field read from testmag. Text values go through
    ' ToSQLString, while numbers are appended as they are.
    Dim Wh As String = "tm_tipork = " & ToSQLString(Tipo) & " AND tm_anno = " & Anno.ToString & _
                       " AND tm_serie = " & ToSQLString(Serie) & " AND tm_numdoc = " & Numero.ToString


    ' These defaults (0, empty text, today, now) are what the later code sees if a read leaves its
    ' variable unchanged.
    Dim idconto As Integer = 0
    Dim ragsoc As String = ""
    Dim indir As String = ""
    Dim citta As String = ""
    Dim cap As String = ""
    Dim stato As String = ""
    Dim LinguaDest As String = ""
    Dim hhaccisa As String = ""
    Dim iddest As Integer = 0
    Dim nomedest As String = ""
    Dim inddest As String = ""
    Dim localita As String = ""
    Dim capdest As String = ""
    Dim statodest As String = ""
    Dim LinguaSedeLegale As String = ""
    Dim hhaccisadest As String = ""
    Dim data1 As Date = Today
    Dim dataoraprod As Date = Now
    Dim oraprod As Decimal = 0
    Dim CauzioneTotale As Decimal = 0
    Dim idvettore As Short = 0

    ' Each call passes the table, the column, the WHERE filter and the variable that receives the
    ' value. The header is read one column at a time.
    mApp.DBAzienda.LeggiCampoTabella("testmag", "tm_conto", Wh, idconto)
    mApp.DBAzienda.LeggiCampoTabella("testmag", "tm_coddest", Wh, iddest)
    mApp.DBAzienda.LeggiCampoTabella("testmag", "tm_datdoc", Wh, data1)
    mApp.DBAzienda.LeggiCampoTabella("testmag", "tm_dtiniz", Wh, dataoraprod)
    mApp.DBAzienda.LeggiCampoTabella("testmag", "tm_oriniz", Wh, oraprod)
    mApp.DBAzienda.LeggiCampoTabella("testmag", "tm_vettor", Wh, idvettore)



    ' The shown invoice number is the document number plus "/series" when the series is not blank.
    ' For example, number 125 with series "A" gives "125/A".
    tbDAANumeroFattura.Text = Numero.ToString
    If Serie.Trim > "" Then
      tbDAANumeroFattura.AppendText("/")
      tbDAANumeroFattura.AppendText(Serie)
    End If
    dtpDAADataFattura.Value = data1
    ' The date picker and the time picker both start from the same start date.
    dtpDAADataSpedizione.Value = dataoraprod
    dtpDAAOraSpedizione.Value = dataoraprod
    ' The start time is stored as a decimal in hours.minutes form. For example, 14.30 adds
    ' floor(14.30) = 14 hours and then (14.30 − 14) × 100 = 30 minutes.
    dtpDAAOraSpedizione.Value = dtpDAAOraSpedizione.Value.AddHours(Decimal.Floor(oraprod))
    dtpDAAOraSpedizione.Value = dtpDAAOraSpedizione.Value.AddMinutes((oraprod - Decimal.Floor(oraprod)) * 100)


    ' With no account, the recipient, destination, carrier and detail sections are all left
    ' untouched.
    If idconto > 0 Then

      ' Every customer field is read from anagra using the same account filter.
      mApp.DBAzienda.LeggiCampoTabella("anagra", "an_descr1", "an_conto=" & idconto.ToString, ragsoc)
      mApp.DBAzienda.LeggiCampoTabella("anagra", "an_indir", "an_conto=" & idconto.ToString, indir)
      mApp.DBAzienda.LeggiCampoTabella("anagra", "an_citta", "an_conto=" & idconto.ToString, citta)
      mApp.DBAzienda.LeggiCampoTabella("anagra", "an_cap", "an_conto=" & idconto.ToString, cap)
      mApp.DBAzienda.LeggiCampoTabella("anagra", "an_stato", "an_conto=" & idconto.ToString, stato)
      mApp.DBAzienda.LeggiCampoTabella("anagra", "an_hhaccisa", "an_conto=" & idconto.ToString, hhaccisa)

      ' The state code is looked up in tabstat to get its tb_siglacee value. DaStatoAlingua then
      ' turns that value into the value used by the language combo.
      mApp.DBAzienda.LeggiCampoTabella("tabstat", "tb_siglacee", "tb_codstat=" & ToSQLString(stato), LinguaDest)

      ' destinatario
      tbDestinatarioCAP.Text = cap
      tbDestinatarioCitta.Text = citta
      tbDestinatarioCodiceIdentificativo.Text = hhaccisa
      tbDestinatarioDenominazione.Text = ragsoc
      tbDestinatarioIndirizzo.Text = indir
      tbDestinatarioNumeroCivico.Text = ""
      cbDestinatarioLinguaDescrizioni.SelectedValue = DaStatoAlingua(LinguaDest)


      ' luogo di consegna
      If iddest > 0 Then
        ' Alternate destinations are keyed by both the account and the destination code, so both
        ' appear in every filter.
        mApp.DBAzienda.LeggiCampoTabella("destdiv", "dd_nomdest", "dd_conto=" & idconto.ToString & " AND dd_coddest = " & iddest, nomedest)
        mApp.DBAzienda.LeggiCampoTabella("destdiv", "dd_inddest", "dd_conto=" & idconto.ToString & " AND dd_coddest = " & iddest, inddest)
        mApp.DBAzienda.LeggiCampoTabella("destdiv", "dd_locdest", "dd_conto=" & idconto.ToString & " AND dd_coddest = " & iddest, localita)
        mApp.DBAzienda.LeggiCampoTabella("destdiv", "dd_capdest", "dd_conto=" & idconto.ToString & " AND dd_coddest = " & iddest, capdest)
        mApp.DBAzienda.LeggiCampoTabella("destdiv", "dd_stato", "dd_conto=" & idconto.ToString & " AND dd_coddest = " & iddest, statodest)
        mApp.DBAzienda.LeggiCampoTabella("destdiv", "dd_hhaccisa", "dd_conto=" & idconto.ToString & " AND dd_coddest = " & iddest, hhaccisadest)
        mApp.DBAzienda.LeggiCampoTabella("tabstat", "tb_siglacee", "tb_codstat=" & ToSQLString(statodest), LinguaSedeLegale)

        tbLuogoDestinazioneCAP.Text = capdest
        tbLuogoDestinazioneCitta.Text = localita
        tbLuogoDestinazioneCodiceIdentificativo.Text = hhaccisadest
        tbLuogoDestinazioneDenominazione.Text = nomedest
        tbLuogoDestinazioneIndirizzo.Text = inddest
        tbLuogoDestinazioneNumeroCivico.Text = ""

        ' The language combo is changed only when the destination state lookup produced a value.
        If LinguaSedeLegale IsNot Nothing Then
          cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = DaStatoAlingua(LinguaSedeLegale)
        End If
      Else
        ' Without an alternate destination, the delivery place repeats the recipient's own data
        ' and language.
        tbLuogoDestinazioneCAP.Text = cap
        tbLuogoDestinazioneCitta.Text = citta
        tbLuogoDestinazioneCodiceIdentificativo.Text = hhaccisa
        tbLuogoDestinazioneDenominazione.Text = ragsoc
        tbLuogoDestinazioneIndirizzo.Text = indir
        tbLuogoDestinazioneNumeroCivico.Text = ""
        cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = DaStatoAlingua(LinguaDest)
      End If

      ' trasportatore
      If idvettore > 0 Then
        ' The carrier fields are filled only when the document names a carrier; otherwise they
        ' keep whatever they held before.
        Dim RagioneSocialeTrasportatore As String = ""
        Dim IndirizzoTrasportatore As String = ""
        mApp.DBAzienda.LeggiCampoTabella("tabvett", "tb_desvett", "tb_codvett=" & idvettore.ToString, RagioneSocialeTrasportatore)
        mApp.DBAzienda.LeggiCampoTabella("tabvett", "tb_desvet2", "tb_codvett=" & idvettore.ToString, IndirizzoTrasportatore)
        tbTrasportatoreDenominazione.Text = RagioneSocialeTrasportatore
        tbTrasportatoreIndirizzo.Text = IndirizzoTrasportatore
      End If

      ' The data context wraps the company connection and is disposed when the Using block ends,
      ' after the guarantee total is written.
      Using dc As New dcAccise(mApp.DBAzienda.Connessione)
        Dim Dettagli = dc.spRigheDocumento(Tipo, Anno, Serie, Numero)

        For Each d In Dettagli
          ' The progressive is taken before the new row is added, then written to cell 0.
          ' Transport rows are later found through cell 0 in the same way.
          Dim idx As Integer = UltimoProgressivoGriglia(dgvDettagliDAA)
          ' Rows.Add() returns the index of the new row, which is then used to get the row itself.
          Dim row = dgvDettagliDAA.Rows(dgvDettagliDAA.Rows.Add())
          row.Cells(0).Value = idx.ToString

          Dim Imballaggi As New List(Of cImballaggi)
          ' When the TipoImballaggio setting is not empty, one packaging entry is created whose
          ' count equals the line quantity. Otherwise the cell gets an empty list.
          If My.Settings.TipoImballaggio <> "" Then
            Dim Imballaggio As New cImballaggi
            Imballaggio.ProgressivoImballaggio = 1
            Imballaggio.TipoImballaggio = My.Settings.TipoImballaggio
            Imballaggio.NumeroImballaggi = d.Quant
            Imballaggio.IdentificazioneCommercialeSigilli = ""
            Imballaggio.InformazioniSigilli = ""
            Imballaggio.LinguaInformazioniSigilli = "it"
            Imballaggi.Add(Imballaggio)
          End If
          ' These cells hold object lists, not text. Code that reads them must cast them back to
          ' List(Of cImballaggi) and List(Of cTrattamentiVino).
          row.Cells("Imballaggi").Value = Imballaggi

          row.Cells("TrattamentiVino").Value = New List(Of cTrattamentiVino)


          row.Cells("CodiceCPA").Value = d.Prodotto_CPA
          row.Cells("CodiceNC").Value = d.Prodotto_NC
          row.Cells("CodiceTARIC").Value = d.Prodotto_TARIC
          row.Cells("CodiceCADD").Value = d.Prodotto_CADD

          row.Cells("CodiceAAMS").Value = ""

          ' The quantity and weights come from the stored-procedure result. The other product
          ' fields get fixed defaults, with "it" used as the language for every text field.
          row.Cells("Quantita").Value = d.Qta_Lt_Idrati
          row.Cells("PesoLordo").Value = d.Qta_KG
          row.Cells("PesoNetto").Value = d.Qta_Lt_Idrati
          row.Cells("Densita").Value = 0
          row.Cells("GradoAlcolico").Value = d.GradoAlcolico
          row.Cells("GradoPlato").Value = 0

          ' The tax-stamp flag is stored as the text "0" or "1". SelezionaRiga compares it against
          ' "1".
          row.Cells("UsoContrassegnoFiscale").Value = "0"
          row.Cells("ContrassegnoFiscale").Value = ""
          row.Cells("LinguaContrassegnoFiscale").Value = "it"
          row.Cells("DenominazioneOrigine").Value = d.DenominazioneOrigine
          row.Cells("LinguaDenominazioneOrigine").Value = "it"
          row.Cells("DimensioniProduttore").Value = 0
          row.Cells("DescrizioneCommerciale").Value = d.Descrizione
          row.Cells("LinguaDescrizioneCommerciale").Value = "it"
          row.Cells("MarchioProdotti").Value = ""
          row.Cells("LinguaMarchioProdotti").Value = "it"
          row.Cells("CategoriaVino").Value = ""
          row.Cells("ZonaColtivazione").Value = ""
          row.Cells("PaeseTerzoOrigine").Value = ""
          row.Cells("AltreInformazioni").Value = ""
          row.Cells("LinguaAltreInformazioni").Value = "it"

          ' Cauzione receives the result of spCalcoloAccisa. If that call fails with a
          ' SqlException, the error is reported and the loop moves on to the next line.
          Dim Cauzione As Decimal? = 0
          Try
            dc.spCalcoloAccisa(dataoraprod, d.SiglaCEE, d.mm_codart, d.Qta_Lt_Idrati, Cauzione)
          Catch ex As SqlClient.SqlException
            Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
          End Try
          ' A null result adds nothing. For example, lines returning 12.50, nothing and 7.25 give
          ' a total of 19.75.
          If Cauzione.HasValue Then CauzioneTotale += Cauzione.Value

        Next

        ' N2 formats the total with two decimals and group separators according to the current
        ' culture.
        tbGaranziaSpeditoreImportoCauzione.Text = CauzioneTotale.ToString("N2")

      End Using
    End If

  End Sub

  ''' <summary>
  ''' Copies the first selected detail row into the product editing controls and enables the product
  ''' fields that match its CPA.
  ''' </summary>
  Private Sub SelezionaRiga()
    Try
      If dgvDettagliDAA.SelectedRows.Count > 0 Then

        ' carica la riga selezionata del documento
        Dim row As DataGridViewRow = dgvDettagliDAA.SelectedRows(0)

        ' Rows whose CodiceNC cell is still Nothing, such as a blank new row, are skipped.
        If row.Cells("CodiceNC").Value IsNot Nothing Then

          ' imposto la nuova riga selezionata
          With row
            txtProgressivoDAA.Text = .Cells(0).Value
            tbProdotto_CPA.Text = .Cells("CodiceCPA").Value
            tbProdotto_NC.Text = .Cells("CodiceNC").Value
            tbProdotto_TARIC.Text = .Cells("CodiceTARIC").Value
            tbProdotto_CADD.Text = .Cells("CodiceCADD").Value
            tbProdotto_AAMS.Text = .Cells("CodiceAAMS").Value
            tbQuantita.Text = .Cells("Quantita").Value
            tbPesoLordo.Text = .Cells("PesoLordo").Value
            tbPesoNetto.Text = .Cells("PesoNetto").Value
            tbDensita.Text = .Cells("Densita").Value
            tbGradoAlcolico.Text = .Cells("GradoAlcolico").Value
            tbGradoPlato.Text = .Cells("GradoPlato").Value

            ' The checkbox is ticked only when the stored flag is exactly "1".
            ckUsoContrassegnoFiscale.Checked = CStr(.Cells("UsoContrassegnoFiscale").Value) = "1"
            tbContrassegnoFiscale.Text = .Cells("ContrassegnoFiscale").Value
            cbLinguaContrassegnoFiscale.SelectedValue = .Cells("LinguaContrassegnoFiscale").Value
            tbDenominazioneOrigine.Text = .Cells("DenominazioneOrigine").Value
            cbLinguaDenominazioneOrigine.SelectedValue = .Cells("LinguaDenominazioneOrigine").Value
            tbDimensioniProduttore.Text = .Cells("DimensioniProduttore").Value
            tbDescrizioneCommerciale.Text = .Cells("DescrizioneCommerciale").Value
            cbLinguaDescrizioneCommerciale.SelectedValue = .Cells("LinguaDescrizioneCommerciale").Value
            tbMarchioProdotti.Text = .Cells("MarchioProdotti").Value
            cbLinguaMarchioProdotti.SelectedValue = .Cells("LinguaMarchioProdotti").Value
            cbCategoriaVino.SelectedValue = .Cells("CategoriaVino").Value
            cbZonaColtivazione.SelectedValue = .Cells("ZonaColtivazione").Value
            cbPaeseTerzoOrigine.SelectedValue = .Cells("PaeseTerzoOrigine").Value
            tbAltreInformazioni.Text = .Cells("AltreInformazioni").Value
            cbLinguaAltreInformazioni.SelectedValue = .Cells("LinguaAltreInformazioni").Value

            ' imposta il CPA per poter abilitare i campi giusti
            Prodotto.PulisciCampi()
            ' Prodotto is cleared and then given the four codes before AbilitaCampiProdotto runs,
            ' so the field enabling is based on the current row's codes.
            Prodotto.CPA = tbProdotto_CPA.Text
            Prodotto.NC = tbProdotto_NC.Text
            Prodotto.TARIC = tbProdotto_TARIC.Text
            Prodotto.CADD = tbProdotto_CADD.Text

            AbilitaCampiProdotto(tbProdotto_CPA.Text)

          End With
        End If
      End If
    Catch ex As Exception
      ' Any failure while copying, such as a missing cell name, is reported through Errore instead
      ' of being raised to the grid event.
      Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try

  End Sub

  ''' <summary>
  ''' Copies the first selected transport row into the transport editing controls. Rows without a
  ''' transport unit are ignored.
  ''' </summary>
  Private Sub SelezionaRigaTrasporto()
    Try
      If dgvTrasporto.SelectedRows.Count > 0 Then
        ' carica la riga selezionata del trasporto
        Dim row As DataGridViewRow = dgvTrasporto.SelectedRows(0)
        If row.Cells("UnitaTrasporto").Value IsNot Nothing Then

          ' imposto la nuova riga selezionata
          With row
            tbTrasportoProgressivo.Text = .Cells(0).Value
            cbTrasportoUnita.SelectedValue = .Cells("UnitaTrasporto").Value
            cbTrasportoLinguaInformazioniSigilli.SelectedValue = .Cells("LinguaSigilli").Value
            cbTrasportoLinguaInformazioniAggiuntive.SelectedValue = .Cells("LinguaInformazioniAggiuntive").Value
            tbTrasportoIdentificazioneSigilli.Text = .Cells("IdentificazioneCommercialeSigilli").Value
            tbTrasportoInformazioniAggiuntive.Text = .Cells("InformazioniAggiuntive").Value
            tbTrasportoIdentificativoUnita.Text = .Cells("IdentificativoUnitaTrasporto").Value
            tbTrasportoInformazioniSigilli.Text = .Cells("InformazioniSigilli").Value
          End With
        End If
      End If
    Catch ex As Exception
      Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  ''' <summary>
  ''' Saves the transport editing fields into the grid. An empty progressive adds a new row; an
  ''' existing progressive updates the row found by it.
  ''' </summary>
  Private Sub btnSalvaTrasporto_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvaTrasporto.Click
    Try
      ' Index 0 is the state PulisciCampiTrasporto resets to, so nothing is saved until another
      ' unit is chosen.
      If cbTrasportoUnita.SelectedIndex > 0 Then
        If tbTrasportoIdentificativoUnita.Text > "" Then

          ' creo una nuova riga
          If tbTrasportoProgressivo.Text = "" Then
            ' The new row gets its progressive in cell 0 before the lookup below, so
            ' TrovaRigaGriglia can find it the same way it finds an existing row.
            tbTrasportoProgressivo.Text = UltimoProgressivoGriglia(dgvTrasporto).ToString
            Dim index As Integer = dgvTrasporto.Rows.Add
            dgvTrasporto.Rows(index).Cells(0).Value = tbTrasportoProgressivo.Text
          End If

          ' carica la riga corrente 
          Dim row As DataGridViewRow = TrovaRigaGriglia(dgvTrasporto, tbTrasportoProgressivo.Text)
          ' aggiorna la riga
          With row
            .Cells(0).Value = tbTrasportoProgressivo.Text
            ' The combos hold TAXX_CodiceDescrizione items, and only their Codice is stored.
            ' SelezionaRigaTrasporto puts that value back through SelectedValue.
            .Cells("UnitaTrasporto").Value = DirectCast(cbTrasportoUnita.SelectedItem, TAXX_CodiceDescrizione).Codice
            .Cells("IdentificativoUnitaTrasporto").Value = tbTrasportoIdentificativoUnita.Text
            .Cells("IdentificazioneCommercialeSigilli").Value = tbTrasportoIdentificazioneSigilli.Text
            .Cells("InformazioniSigilli").Value = tbTrasportoInformazioniSigilli.Text
            .Cells("LinguaSigilli").Value = DirectCast(cbTrasportoLinguaInformazioniSigilli.SelectedItem, TAXX_CodiceDescrizione).Codice
            .Cells("InformazioniAggiuntive").Value = tbTrasportoInformazioniAggiuntive.Text
            .Cells("LinguaInformazioniAggiuntive").Value = DirectCast(cbTrasportoLinguaInformazioniAggiuntive.SelectedItem, TAXX_CodiceDescrizione).Codice
          End With
        Else
          ' The identifier of the transport unit is mandatory; the message refers to it as the
          ' truck plate.
          MsgBox("La targa del camion è obbligatoria.", vbOKOnly, mApp.Titolo)
        End If
      End If

      ' The editing fields are cleared after every attempt, whether or not a row was written.
      PulisciCampiTrasporto()
    Catch ex As Exception
      Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  ''' <summary>
  ''' Returns the transport editor to the new-row state. An empty progressive tells
  ''' btnSalvaTrasporto to add a row.
  ''' </summary>
  Private Sub PulisciCampiTrasporto()
    tbTrasportoProgressivo.Text = ""
    cbTrasportoUnita.SelectedIndex = 0
    cbTrasportoLinguaInformazioniSigilli.SelectedValue = "it"
    cbTrasportoLinguaInformazioniAggiuntive.SelectedValue = "it"
    tbTrasportoIdentificazioneSigilli.Text = ""
    tbTrasportoInformazioniAggiuntive.Text = ""
    tbTrasportoIdentificativoUnita.Text = ""
    tbTrasportoInformazioniSigilli.Text = ""
  End Sub

  ''' <summary>
  ''' A click on the row header and a change of selection both reload the same editor.
  ''' </summary>
  Private Sub dgvTrasporto_RowHeaderMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTrasporto.RowHeaderMouseClick
    SelezionaRigaTrasporto()
  End Sub

  Private Sub dgvTrasporto_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgvTrasporto.SelectionChanged
    SelezionaRigaTrasporto()
  End Sub

  ''' <summary>
  ''' Copies every recipient field into the delivery-place fields.
  ''' </summary>
  Private Sub btnRicopiaDestinatario_Click(sender As System.Object, e As System.EventArgs) Handles btnRicopiaDestinatario.Click
    tbLuogoDestinazioneCAP.Text = tbDestinatarioCAP.Text
    tbLuogoDestinazioneCitta.Text = tbDestinatarioCitta.Text
    tbLuogoDestinazioneCodiceIdentificativo.Text = tbDestinatarioCodiceIdentificativo.Text
    tbLuogoDestinazioneDenominazione.Text = tbDestinatarioDenominazione.Text
    tbLuogoDestinazioneIndirizzo.Text = tbDestinatarioIndirizzo.Text
    tbLuogoDestinazioneNumeroCivico.Text = tbDestinatarioNumeroCivico.Text
    ' The language is copied only when the recipient combo is set to an entry after the first one.
    If cbDestinatarioLinguaDescrizioni.SelectedIndex > 0 Then
      cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = cbDestinatarioLinguaDescrizioni.SelectedValue
    End If
  End Sub


End Class
