' Drives a Windows form that collects the data for an IE813 file written by cDAA: header codes,
' recipient and destination places, carrier and transport details, plus grids of DAU and transport
' rows. On Load it settles the company, sets up the printer and status bar, then runs
' PreparaCombo, LeggeParametri, CaricaPannelli and PulisciTuttiCampi in that order. The flow name
' in tbNomeFlusso is rebuilt by PreparaNomeFlusso whenever the user code, processing date or
' interchange progressive changes. Persistent fields round-trip through My.Settings via
' LeggeParametri and SalvaParametri, and GeneraFile saves them before copying every field into
' cDAA and writing the file. ControlliPreGenerazione reports each missing value and returns
' whether generation may go ahead.
Partial Public Class fCambioDestinazioneDAA
  Inherits System.Windows.Forms.Form

  Private Sub TrovaComboBox(ByVal ctls As Control)
    ' recursively finds all comboboxes in a control
    ' and adds them to the list

    For Each ctl As Control In ctls.Controls
      ' A control with children is only descended into and never tested itself, so ComboBoxes are
      ' collected only where they are leaves of the control tree; results are appended to
      ' ElencoCombo, so calling this twice adds the same combos again.
      If ctl.HasChildren Then
        TrovaComboBox(ctl)
      Else
        Dim cb As ComboBox = TryCast(ctl, ComboBox)
        If cb IsNot Nothing Then
          ElencoCombo.Add(cb)
        End If
      End If
    Next
  End Sub

  Private Sub tbNomeFlusso_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
    ' Fills the flow name only when the box is empty, so a name the user typed or edited by hand
    ' is kept when focus returns.
    If tbNomeFlusso.Text = "" Then
      tbNomeFlusso.Text = PreparaNomeFlusso()
    End If
  End Sub

  ''' <summary>
  ''' Builds the flow name as user code + month and day of the processing date + ".C" + the
  ''' interchange progressive padded to two digits. Example: code "ABC123", date 5 March,
  ''' progressive "7" gives "ABC1230305.C07"; a progressive of 100 or more yields three digits.
  ''' Empty or non-numeric progressive text makes Convert.ToInt16 throw, so callers keep that box
  ''' filled.
  ''' </summary>
  Private Function PreparaNomeFlusso() As String
    Dim fls As String, pi As Short, partie As String, fd As String
    fls = tbCodiceUA.Text
    partie = dtpDataElaborazione.Value.ToString("MMdd")
    fd = ".C"
    pi = Convert.ToInt16(tbProgressivoInterchange.Text)
    Return fls & partie & fd & pi.ToString("00")
  End Function

  Private Sub dtpDataElaborazione_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataElaborazione.ValueChanged
    ' Unlike the progressive's handler, this and the user-code handler rebuild the name without
    ' checking the progressive, relying on it already holding a number (LeggeParametri sets it to
    ' "1" first).
    tbNomeFlusso.Text = PreparaNomeFlusso()
  End Sub

  Private Sub tbCodiceUA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
    tbNomeFlusso.Text = PreparaNomeFlusso()
  End Sub

  Private Sub SoloNumeri_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbProgressivoSede.KeyPress, tbSezioneDoganale.KeyPress, tbProgressivoInterchange.KeyPress
    ' Lets through only digits and backspace; any other typed character is swallowed by setting
    ' Handled.
    If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then e.Handled = True
  End Sub

  ''' <summary>
  ''' Accepts amounts with a single comma as decimal separator: a '.' is turned into ',' unless a
  ''' comma is already present, so typing "12.5" shows "12,5", and a second ',' or '.' is dropped.
  ''' </summary>
  Private Sub SoloImporti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCauzioneDisponibile.KeyPress
    Dim txb As TextBox = CType(sender, TextBox)
    If e.KeyChar = Convert.ToChar(",") Then
      If txb.Text.Contains(",") Then
        e.Handled = True
      End If
    ElseIf e.KeyChar = Convert.ToChar(".") Then
      If txb.Text.Contains(",") Then
        e.Handled = True
      Else
        e.KeyChar = CChar(",")
      End If
    ElseIf Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
      e.Handled = True
    End If
  End Sub


  Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
    ' String comparison: empty text and "0" are not greater than "0", so the name is not rebuilt
    ' with a value Convert.ToInt16 cannot read; "00" does pass and gives ".C00".
    If tbProgressivoInterchange.Text > "0" Then
      tbNomeFlusso.Text = PreparaNomeFlusso()
    End If
  End Sub

  ''' <summary>
  ''' On leaving the box, exactly "" or "0" is replaced by "1"; setting Text fires TextChanged,
  ''' which then rebuilds the flow name.
  ''' </summary>
  Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
    If tbProgressivoInterchange.Text = "" Then
      tbProgressivoInterchange.Text = "1"
    ElseIf tbProgressivoInterchange.Text = "0" Then
      tbProgressivoInterchange.Text = "1"
    End If
  End Sub


  ''' <summary>
  ''' Same rule for the site progressive, which SalvaParametri and GeneraFile convert with
  ''' Convert.ToInt16 and so need non-empty numeric text.
  ''' </summary>
  Private Sub tbProgressivoSede_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoSede.Validating
    If tbProgressivoSede.Text = "" Then
      tbProgressivoSede.Text = "1"
    ElseIf tbProgressivoSede.Text = "0" Then
      tbProgressivoSede.Text = "1"
    End If
  End Sub

  ''' <summary>
  ''' Copies the persistent fields into My.Settings and writes them with Save; the site progressive
  ''' is stored as a number, so its text must be numeric here.
  ''' </summary>
  Private Sub SalvaParametri()
    My.Settings.CartellaDestinazione = Me.tbCartellaDestinazione.Text
    My.Settings.CodiceAccisa = Me.tbCodiceAccisa.Text
    My.Settings.CodiceUtenteAbilitato = Me.tbCodiceUA.Text
    My.Settings.ProgressivoSede = Convert.ToInt16(Me.tbProgressivoSede.Text)
    My.Settings.CodiceFiscalePartitaIVA = Me.tbCodiceFiscale.Text
    My.Settings.Denominazione = Me.tbDenominazione.Text
    My.Settings.SezioneDoganale = Me.tbSezioneDoganale.Text

    My.Settings.TrasportatorePartitaIVA = Me.tbTrasportatorePartitaIVA.Text
    My.Settings.TrasportatoreCAP = Me.tbTrasportatoreCAP.Text
    My.Settings.TrasportatoreCitta = Me.tbTrasportatoreCitta.Text
    My.Settings.TrasportatoreDenominazione = Me.tbTrasportatoreDenominazione.Text
    My.Settings.TrasportatoreIndirizzo = Me.tbTrasportatoreIndirizzo.Text
    My.Settings.TrasportatoreNumeroCivico = Me.tbTrasportatoreNumeroCivico.Text

    My.Settings.DurataTrasporto = Me.tbDurataTrasporto.Text
    ' With no selection SelectedValue cannot be used, so an empty string is stored; LeggeParametri
    ' later assigns that empty value back as SelectedValue.
    If Me.cbUmDurataTrasporto.SelectedIndex > -1 Then
      My.Settings.UMDurataTrasporto = Me.cbUmDurataTrasporto.SelectedValue.ToString
    Else
      My.Settings.UMDurataTrasporto = ""
    End If
    If Me.cbResponsabileTrasporto.SelectedIndex > -1 Then
      My.Settings.ResponsabileTrasporto = Me.cbResponsabileTrasporto.SelectedValue.ToString
    Else
      My.Settings.ResponsabileTrasporto = ""
    End If

    My.Settings.Save()

  End Sub

  Private Sub LeggeParametri()
    ' Set before anything else because changing tbCodiceUA below fires its TextChanged handler,
    ' which calls PreparaNomeFlusso and needs a numeric progressive.
    tbProgressivoInterchange.Text = "1"
    Me.tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
    Me.tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
    Me.tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
    Me.tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
    Me.tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
    Me.tbNomeFlusso.Text = PreparaNomeFlusso()

    Me.tbDenominazione.Text = My.Settings.Denominazione.Trim
    Me.tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim
    Me.tbTrasportatorePartitaIVA.Text = My.Settings.TrasportatorePartitaIVA.Trim
    Me.tbTrasportatoreCAP.Text = My.Settings.TrasportatoreCAP.Trim
    Me.tbTrasportatoreCitta.Text = My.Settings.TrasportatoreCitta.Trim
    Me.tbTrasportatoreDenominazione.Text = My.Settings.TrasportatoreDenominazione.Trim
    Me.tbTrasportatoreIndirizzo.Text = My.Settings.TrasportatoreIndirizzo.Trim
    Me.tbTrasportatoreNumeroCivico.Text = My.Settings.TrasportatoreNumeroCivico.Trim

    Me.cbTrasportatoreLinguaDescrizioni.SelectedValue = "it"

    'documento_di_accompagnamento
    Me.tbDurataTrasporto.Text = My.Settings.DurataTrasporto.Trim
    ' Combos are selected by stored value, so they must already hold their items; Load calls
    ' PreparaCombo before this method for that reason.
    Me.cbUmDurataTrasporto.SelectedValue = My.Settings.UMDurataTrasporto.Trim
    Me.cbResponsabileTrasporto.SelectedValue = My.Settings.ResponsabileTrasporto.Trim


  End Sub

  ''' <summary>
  ''' Resets the document fields for a new entry: four description languages to "it", invoice date
  ''' to today, and destination type and transport mode by fixed index, so those indexes depend on
  ''' the order of items in the two combos.
  ''' </summary>
  Private Sub PulisciTuttiCampi()
    cbAziendaTrasportoLinguaDescrizioni.SelectedValue = "it"
    cbDestinatarioLinguaDescrizioni.SelectedValue = "it"
    cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = "it"
    cbTrasportatoreLinguaDescrizioni.SelectedValue = "it"

    dtpDAADataFattura.Value = Today
    cbTipoDestinazione.SelectedIndex = 1
    cbTrasportoCodiceModalita.SelectedIndex = 4
    PulisciCampiTrasporto()
  End Sub

  Private Sub fCambiodestinazioneDAADAA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    mFormAvvio.Hide()
    ' Unactivated installs show " - DEMO" after the title.
    If mApp.Attivata Then
      Me.Text = mApp.Titolo
    Else
      Me.Text = mApp.Titolo & " - DEMO"
    End If
    AddHandler mApp.DBCambiato, New EventHandler(AddressOf mApp_DBCambiato)
    AddHandler mApp.StampanteCambiata, New EventHandler(AddressOf mApp_StampanteCambiata)
    ' Without Business integration the company is always "LOCALE"; with integration a leftover
    ' "LOCALE" is cleared so the selection dialog below opens.
    If Not mApp.IntegratoConBusiness Then
      My.Settings.Azienda = "LOCALE"
    ElseIf My.Settings.Azienda = "LOCALE" Then
      My.Settings.Azienda = ""
    End If

    ' With no company stored the user picks one in a modal fAzienda dialog, whose AttivaAzienda
    ' event is routed to this form; otherwise the stored company is opened directly.
    If My.Settings.Azienda = "" Then
      Dim f As New Aziende.fAzienda(mApp)
      f.StartPosition = FormStartPosition.CenterScreen
      AddHandler f.AttivaAzienda, AddressOf AttivaAzienda
      f.ShowDialog()
      f.Dispose()
    Else
      mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
    End If

    mApp.ImpostaStampante(My.Settings.NomeStampante, My.Settings.StampanteCollate, My.Settings.StampanteCopies, My.Settings.StampantePrintToFile, My.Settings.StampanteLandscape, My.Settings.StampantePaperName, My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth, My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind, My.Settings.StampanteSourceRawKind)
    Me.Icon = My.Resources.icoApplicazione
    Me.tssServer.Text = mApp.NomeServerSQL
    Me.tssServer.Image = My.Resources.imgServerDB16
    Me.tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL
    mApp.EsisteDBParallelo = False
    Me.tssAiuto.Text = ""
    Me.tssOperazione.Text = ""

    ' PreparaCombo runs before the two methods that select combo items by value or index;
    ' PulisciTuttiCampi runs last, so its "it" language defaults win over the value set in
    ' LeggeParametri.
    PreparaCombo()
    LeggeParametri()
    CaricaPannelli()
    PulisciTuttiCampi()

    ' The ARC reference always starts empty, so ControlliPreGenerazione blocks generation until
    ' the user types one.
    tbARCRiferimento.Text = ""

  End Sub

  ''' <summary>
  ''' GeneraFile calls this first, so the current header and carrier fields are stored in
  ''' My.Settings before the file is written.
  ''' </summary>
  Private Sub SalvaSituazione()
    Dim fileC As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
    Dim fileF As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")
    SalvaParametri()
  End Sub

  Private Sub GeneraFile()
    SalvaSituazione()
    Dim c As New cDAA
    c.CodiceUA = Me.tbCodiceUA.Text
    c.SezioneDoganale = Me.tbSezioneDoganale.Text
    c.CodiceFiscalePartitaIVA = Me.tbCodiceFiscale.Text
    c.CartellaDestinazione = Me.tbCartellaDestinazione.Text
    c.NomeFlusso = Me.tbNomeFlusso.Text
    c.ProgressivoSede = Convert.ToInt16(Me.tbProgressivoSede.Text)
    c.CodiceAccisa = Me.tbCodiceAccisa.Text
    ' The file type is fixed to "IE813" for this form.
    c.TipoFile = "IE813"

    c.Tracciato2012 = mApp.Tracciato2012
    With c
      .tbARCRiferimento = Me.tbARCRiferimento.Text
      .cbAziendaTrasportoLinguaDescrizioni = Me.cbAziendaTrasportoLinguaDescrizioni.SelectedValue
      .cbDestinatarioLinguaDescrizioni = Me.cbDestinatarioLinguaDescrizioni.SelectedValue
      .cbLuogoDestinazioneLinguaDescrizioni = Me.cbLuogoDestinazioneLinguaDescrizioni.SelectedValue
      .cbResponsabileTrasporto = Me.cbResponsabileTrasporto.SelectedValue
      .cbTipoDestinazione = Me.cbTipoDestinazione.SelectedValue
      .cbTrasportatoreLinguaDescrizioni = Me.cbTrasportatoreLinguaDescrizioni.SelectedValue
      .cbTrasportoCodiceModalita = Me.cbTrasportoCodiceModalita.SelectedValue
      .cbUmDurataTrasporto = Me.cbUmDurataTrasporto.SelectedValue
      .dtpDAADataFattura = Me.dtpDAADataFattura.Value
      .tbAziendaTrasportoCAP = Me.tbAziendaTrasportoCAP.Text
      .tbAziendaTrasportoCitta = Me.tbAziendaTrasportoCitta.Text
      .tbAziendaTrasportoDenominazione = Me.tbAziendaTrasportoDenominazione.Text
      .tbAziendaTrasportoIndirizzo = Me.tbAziendaTrasportoIndirizzo.Text
      .tbAziendaTrasportoNumeroCivico = Me.tbAziendaTrasportoNumeroCivico.Text
      .tbAziendaTrasportoPartitaIVA = Me.tbAziendaTrasportoPartitaIVA.Text
      .tbDAANumeroFattura = Me.tbDAANumeroFattura.Text

      .tbDestinatarioCAP = Me.tbDestinatarioCAP.Text
      .tbDestinatarioCitta = Me.tbDestinatarioCitta.Text
      .tbDestinatarioCodiceIdentificativo = Me.tbDestinatarioCodiceIdentificativo.Text
      .tbDestinatarioDenominazione = Me.tbDestinatarioDenominazione.Text
      .tbDestinatarioIndirizzo = Me.tbDestinatarioIndirizzo.Text
      .tbDestinatarioNumeroCivico = Me.tbDestinatarioNumeroCivico.Text

      .tbDestinazioneCodiceUfficio = Me.tbDestinazioneCodiceUfficio.Text

      .tbDurataTrasporto = Me.tbDurataTrasporto.Text
      .tbLuogoDestinazioneCAP = Me.tbLuogoDestinazioneCAP.Text
      .tbLuogoDestinazioneCitta = Me.tbLuogoDestinazioneCitta.Text
      .tbLuogoDestinazioneCodiceIdentificativo = Me.tbLuogoDestinazioneCodiceIdentificativo.Text
      .tbLuogoDestinazioneDenominazione = Me.tbLuogoDestinazioneDenominazione.Text
      .tbLuogoDestinazioneIndirizzo = Me.tbLuogoDestinazioneIndirizzo.Text
      .tbLuogoDestinazioneNumeroCivico = Me.tbLuogoDestinazioneNumeroCivico.Text

      .tbTrasportatoreCAP = Me.tbTrasportatoreCAP.Text
      .tbTrasportatoreCitta = Me.tbTrasportatoreCitta.Text
      .tbTrasportatoreDenominazione = Me.tbTrasportatoreDenominazione.Text
      .tbTrasportatoreIndirizzo = Me.tbTrasportatoreIndirizzo.Text
      .tbTrasportatoreNumeroCivico = Me.tbTrasportatoreNumeroCivico.Text
      .tbTrasportatorePartitaIVA = Me.tbTrasportatorePartitaIVA.Text

      .tbTrasportoInformazioniAggiuntive = Me.tbTrasportoInformazioniAggiuntiveC067.Text
      .cbLinguaTrasportoInformazioniAggiuntive = Me.cbLinguaTrasportoInformazioniAggiuntiveC067.SelectedValue

      Dim row, rowt As DataGridViewRow
      Dim d As cDAU, cd As cTrasporto

      ' Rows without a ProgressivoDAU value are skipped; inside the nested With, ".DAU" after End
      ' With refers again to the outer cDAA object.
      For Each row In dgvDAU.Rows
        If row.Cells("ProgressivoDAU").Value IsNot Nothing Then
          d = New cDAU
          With d
            .DAUImportazione = row.Cells("DAUImportazione").Value
            .ProgressivoDAU = row.Cells("ProgressivoDAU").Value
          End With
          .DAU.Add(d)
        End If
      Next

      ' Same pattern for transport rows, keyed on ProgressivoTrasporto; each kept row becomes one
      ' cTrasporto added to the cDAA Trasporto list.
      For Each rowt In dgvTrasporto.Rows
        If rowt.Cells("ProgressivoTrasporto").Value IsNot Nothing Then
          cd = New cTrasporto
          With cd
            .IdentificativoUnitaTrasporto = rowt.Cells("IdentificativoUnitaTrasporto").Value
            .IdentificazioneCommercialeSigilli = rowt.Cells("IdentificazioneCommercialeSigilli").Value
            .InformazioniAggiuntive = rowt.Cells("InformazioniAggiuntive").Value
            .InformazioniSigilli = rowt.Cells("InformazioniSigilli").Value
            .LinguaInformazioniAggiuntive = rowt.Cells("LinguaInformazioniAggiuntive").Value
            .LinguaSigilli = rowt.Cells("LinguaSigilli").Value
            .UnitaTrasporto = rowt.Cells("UnitaTrasporto").Value
            .ProgressivoTrasporto = rowt.Cells("ProgressivoTrasporto").Value
          End With
          .Trasporto.Add(cd)
        End If

      Next

      ' The same processing date supplies the month and day in the flow name.
      .DataTrasmissione = dtpDataElaborazione.Value
    End With

    c.ScriviFile()
    ' Whatever the outcome, the user sees the message left in c.Messaggio by ScriviFile.
    Libreria.Funzioni.Messaggio(c.Messaggio, mApp.Titolo)


  End Sub

  ''' <summary>
  ''' Runs every check without stopping at the first failure, so the user gets one message per
  ''' missing value, and returns False if any check failed.
  ''' </summary>
  Private Function ControlliPreGenerazione() As Boolean
    Dim res As Boolean = True

    If Me.tbARCRiferimento.Text.Trim = "" Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Numero identificativo ARC", "Testata"), "Generazione DAA")
      res = False
    End If

    If Me.cbDestinatarioLinguaDescrizioni.SelectedIndex = -1 Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni destinatario", "Destinatario/Luogo destinazione"), "Generazione DAA")
      res = False
    End If

    If Me.cbLuogoDestinazioneLinguaDescrizioni.SelectedIndex = -1 Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni luogo destinazione", "Destinatario/Luogo destinazione"), "Generazione DAA")
      res = False
    End If


    ' The language for additional transport information is required only when that text is
    ' non-empty after trimming.
    If Me.tbTrasportoInformazioniAggiuntiveC067.Text.Trim > "" AndAlso Me.cbLinguaTrasportoInformazioniAggiuntiveC067.SelectedIndex = -1 Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua informazioni aggiuntive", "Trasporto"), "Generazione DAA")
      res = False
    End If

    ' Destination type "6" additionally requires the destination office code.
    If Me.cbTipoDestinazione.SelectedIndex > -1 AndAlso CStr(Me.cbTipoDestinazione.SelectedValue) = "6" Then
      If Me.tbDestinazioneCodiceUfficio.Text.Trim = "" Then
        Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Ufficio di destinazione (solo esportazione)", "Destinatario/Luogo destinazione"), "Generazione DAA")
        res = False
      End If
    End If

    If Me.cbTrasportatoreLinguaDescrizioni.SelectedIndex = -1 Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni primo trasportatore", "Trasporto"), "Generazione DAA")
      res = False
    End If

    ' Index 0 is rejected as well as -1, so the first item of these two combos counts as no
    ' choice.
    If Me.cbUmDurataTrasporto.SelectedIndex < 1 Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Unità di misura durata trasporto", "Testata"), "Generazione DAA")
      res = False
    End If

    If Me.cbResponsabileTrasporto.SelectedIndex < 1 Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Responsabile trasporto", "Testata"), "Generazione DAA")
      res = False
    End If

    ' AndAlso keeps CInt from running on non-numeric text; "0" or "abc" fail, "3" passes.
    If Not (IsNumeric(Me.tbDurataTrasporto.Text) AndAlso CInt(Me.tbDurataTrasporto.Text) >= 1) Then
      Libreria.Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore maggiore di 0 (zero). Generazione del file interrotta.", "Durata del trasporto", "Testata"), "Generazione DAA")
      res = False
    End If

    ' Counts every row the grid holds, whether or not it has a ProgressivoTrasporto value.
    If Me.dgvTrasporto.Rows.Count = 0 Then
      Libreria.Funzioni.Messaggio(String.Format("Bisogna specificare almeno un veicolo con la relativa targa nella scheda '{0}'. Generazione del file interrotta.", "Dettagli trasporto"), "Generazione DAA")
      res = False
    End If
    Return res
  End Function

  ''' <summary>
  ''' Maps a lowercased state code to a language code, e.g. "AT" gives "de" and "GB" gives "en"; any
  ''' unlisted code, such as "IT", is returned lowercased as "it". A Nothing argument throws at
  ''' ToLower.
  ''' </summary>
  Private Function DaStatoAlingua(ByVal Stato As String) As String
    Dim res As String = ""
    Select Case Stato.ToLower
      Case "gb", "ie"
        res = "en"
      Case "cz"
        res = "cs"
      Case "at"
        res = "de"
      Case "be"
        res = "fr"
      Case "dk"
        res = "da"
      Case "ee"
        res = "et"
      Case "el"
        res = "el"
      Case "lu"
        res = "fr"
      Case "se"
        res = "sv"
      Case "si"
        res = "sl"
      Case Else
        res = Stato.ToLower
    End Select
    Return res
  End Function

End Class
