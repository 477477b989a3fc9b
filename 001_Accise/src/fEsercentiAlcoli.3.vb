' Builds and exports the alcohol-movement data for the form. Combo boxes are filled from XML
' lookup tables, and the movement lists MovimentiC and MovimentiG are loaded from the database,
' edited row by row, saved to and reloaded from temporary XML files, and finally handed to a
' cAccise writer. The flow name is rebuilt from the UA code, the processing date and the
' interchange progressive whenever one of them changes. GeneraFile saves the current state before
' writing, so the temporary files match what was exported. Key and Validating handlers keep the
' numeric and amount fields in a form that the later conversions accept.
Imports Accise.Libreria
Partial Public Class fEsercentiAlcoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the three lists starts with a placeholder whose code is the empty string, followed
    ''' by one entry per XML element. Uffici and UfficiG are read from the same file but kept as
    ''' separate lists, because two combos bound to one list on the same form would share a single
    ''' selection.
    ''' </summary>
    Private Sub PreparaCombo()
        Dim xFile As String
        Dim xDoc As XElement
        Dim ele As XElement
        Dim xErr As Exception
        ' A missing file leaves only the placeholder. Every element below the root, at any depth,
        ' must carry both Codice and Descrizione, because a missing attribute makes .Value fail.
        ' Errore then reports the failure, and the list keeps whatever was added before it.
        Uffici = New List(Of TAXX_CodiceDescrizione)
        Try
            Uffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            xFile = IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If IO.File.Exists(xFile) Then
                xDoc = XElement.Load(xFile)
                For Each ele In xDoc.Descendants
                    Uffici.Add(New TAXX_CodiceDescrizione(ele.Attribute("Codice").Value, ele.Attribute("Descrizione").Value))
                Next
            End If
        Catch xErr
            Errore(xErr, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Binding happens outside the Try block, so the combo is bound even when loading failed.
        With cbUfficioRegistro
            .DataSource = Uffici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        UfficiG = New List(Of TAXX_CodiceDescrizione)
        Try
            UfficiG.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            xFile = IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If IO.File.Exists(xFile) Then
                xDoc = XElement.Load(xFile)
                For Each ele In xDoc.Descendants
                    UfficiG.Add(New TAXX_CodiceDescrizione(ele.Attribute("Codice").Value, ele.Attribute("Descrizione").Value))
                Next
            End If
        Catch xErr
            Errore(xErr, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbUfficioG
            .DataSource = UfficiG
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        TipiRegistro = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRegistro.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            xFile = IO.Path.Combine(mApp.CartellaXML, "TA15_TipoRegistro.xml")
            If IO.File.Exists(xFile) Then
                xDoc = XElement.Load(xFile)
                For Each ele In xDoc.Descendants
                    TipiRegistro.Add(New TAXX_CodiceDescrizione(ele.Attribute("Codice").Value, ele.Attribute("Descrizione").Value))
                Next
            End If
        Catch xErr
            Errore(xErr, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbTipoRegistro
            .DataSource = TipiRegistro
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub
    Private Sub PreparaDatiFinali()
        ' Two is added to the total of both lists. For example, 10 C movements and 3 G movements
        ' give "15".
        tbNumeroRecord.Text = (2 + MovimentiC.Count + MovimentiG.Count).ToString
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbNomeFlusso_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
        ' The name is only filled in when the box is empty, so a name typed by hand survives a
        ' change of focus.
        If tbNomeFlusso.Text = "" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    ''' <summary>
    ''' The name joins the UA code, the month and day, ".C" and the progressive padded to two
    ''' digits. For example, "ABC" on 5 March with progressive "7" gives "ABC0305.C07", and a
    ''' progressive of 123 stays "123". The progressive text must convert to Int16, which is why its
    ''' Validating handler replaces an empty value with "1".
    ''' </summary>
    Private Function PreparaNomeFlusso() As String
        Return (tbCodiceUA.Text & _
                   dtpDataElaborazione.Value.ToString("MMdd") & _
                   ".C" & _
                   Convert.ToInt16(tbProgressivoInterchange.Text).ToString("00"))
    End Function
    Private Sub dtpDataElaborazione_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataElaborazione.ValueChanged
        ' This recomputation overwrites any name the user typed by hand.
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbCodiceUA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        tbAnnoProtocollo.KeyPress, tbAnnoProtocolloG.KeyPress, tbSezioneDoganale.KeyPress, tbProgressivoInterchange.KeyPress, _
        tbProgressivoSede.KeyPress, tbRigaRegistro.KeyPress
        ' Only digits and backspace (character 8) are accepted. Every other key is swallowed by
        ' setting Handled.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(8) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Amounts use a comma as the decimal separator, and only one comma is allowed. A dot becomes a
    ''' comma when none is present yet and is dropped otherwise. For example, typing 12.5 gives
    ''' "12,5".
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCauzioneDisponibile.KeyPress
        Dim w As System.Windows.Forms.TextBox
        w = CType(sender, System.Windows.Forms.TextBox)
        If e.KeyChar = Convert.ToChar(",") Then
            If w.Text.Contains(",") Then e.Handled = True
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If w.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = ","c
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(8) Then
            e.Handled = True
        End If
    End Sub
    Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' This is a string comparison, so empty text and "0" skip the rebuild and never reach the
        ' Int16 conversion in PreparaNomeFlusso.
        If tbProgressivoInterchange.Text > "0" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
        ' Empty text and "0" are both replaced with "1", so the flow name and the header always
        ' get a progressive of at least one.
        If tbProgressivoInterchange.Text = "" Then
            tbProgressivoInterchange.Text = "1"
        ElseIf tbProgressivoInterchange.Text = "0" Then
            tbProgressivoInterchange.Text = "1"
        End If
    End Sub
    Private Sub tbProgressivoSede_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoSede.Validating
        ' Follows the same rule as the interchange progressive, which keeps the Int16 conversion
        ' in GeneraFile supplied with a number.
        If tbProgressivoSede.Text = "" Then
            tbProgressivoSede.Text = "1"
        ElseIf tbProgressivoSede.Text = "0" Then
            tbProgressivoSede.Text = "1"
        End If
    End Sub
    ''' <summary>
    ''' Text that cannot be parsed becomes 0, and the value is reformatted with two decimals using
    ''' the current culture's separators. For example, "1234,5" becomes "1.234,50" in an Italian
    ''' culture.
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
    ''' <summary>
    ''' The sede progressive and the record count are converted from text, so both boxes must hold
    ''' numbers. The writer reports its outcome through its Messaggio property, which is shown
    ''' afterwards.
    ''' </summary>
    Private Sub GeneraFile()
        Dim w As Accise.cAccise

        ' Saving first means the temporary files reflect exactly the lists that are about to be
        ' exported.
        SalvaSituazione()

        w = New cAccise
        With w
            .CodiceUA = tbCodiceUA.Text
            .SezioneDoganale = tbSezioneDoganale.Text
            .CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
            .CartellaDestinazione = tbCartellaDestinazione.Text
            .NomeFlusso = tbNomeFlusso.Text
            .ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
            .NumeroRecord = Convert.ToInt32(tbNumeroRecord.Text)
            .CodiceAccisa = tbCodiceAccisa.Text
            .MovimentiC = MovimentiC
            .MovimentiG = MovimentiG
            .TipoFile = "ALCODC"
            .ScriviFile()
            Messaggio(.Messaggio, mApp.Titolo)
        End With

    End Sub
    ''' <summary>
    ''' A movement list that is Nothing is treated as empty, so no file is written for it.
    ''' </summary>
    Private Sub SalvaSituazione()
        ' RicaricaSituazione reads from these same fixed paths in the XML folder.
        Dim f1 As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim f2 As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiG.xml")
        Dim xw As Xml.XmlWriter
        Dim w As tmpMovimenti
        Dim xw2 As Xml.XmlWriter
        Dim w2 As tmpMovimentoG

        SalvaParametri()

        ' File dei movimenti
        If IO.File.Exists(f1) Then IO.File.Delete(f1)
        ' The old file is deleted before the check, so an empty list leaves no file behind and a
        ' later reload cannot bring back rows that were removed.
        If MovimentiC IsNot Nothing AndAlso MovimentiC.Count > 0 Then
            xw = Xml.XmlWriter.Create(f1)
            Using xw
                With xw
                    .WriteStartDocument(True)
                    .WriteStartElement("Movimenti")
                    ' The period dates are stored as culture-dependent short-date strings, and
                    ' RicaricaSituazione reads them back with Date.Parse, so both must run under
                    ' the same culture.
                    .WriteAttributeString("DataInizio", dtpDataInizio.Value.ToShortDateString)
                    .WriteAttributeString("DataFine", dtpDataFine.Value.ToShortDateString)
                    For Each w In MovimentiC
                        ' Each movement writes its own element inside the Movimenti root.
                        w.PreparaXML(xw)
                    Next
                    .WriteEndElement()
                    .WriteEndDocument()
                    .Close()
                End With
            End Using
        End If
        ' File dei contrassegni
        If IO.File.Exists(f2) Then IO.File.Delete(f2)
        If MovimentiG IsNot Nothing AndAlso MovimentiG.Count > 0 Then
            xw2 = Xml.XmlWriter.Create(f2)
            Using xw2
                With xw2
                    .WriteStartDocument(True)
                    ' The markers file carries no period attributes, unlike the movements file.
                    .WriteStartElement("Contrassegni")
                    For Each w2 In MovimentiG
                        w2.PreparaXML(xw2)
                    Next
                    .WriteEndElement()
                    .WriteEndDocument()
                    .Close()
                End With
            End Using
        End If
    End Sub
    ''' <summary>
    ''' A list is replaced only when its file exists, so a missing file leaves the list currently in
    ''' memory untouched.
    ''' </summary>
    Private Sub RicaricaSituazione()
        Dim f1 As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim f2 As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiG.xml")
        Dim xDoc As XElement, ele As XElement
        Dim xM As tmpMovimenti
        Dim xDoc2 As XElement, ele2 As XElement

        If IO.File.Exists(f1) Then
            xDoc = XElement.Load(f1)
            dtpDataInizio.Value = Date.Parse(xDoc.Attribute("DataInizio").Value)
            dtpDataFine.Value = Date.Parse(xDoc.Attribute("DataFine").Value)
            MovimentiC = New List(Of tmpMovimenti)
            ' Every element below the root becomes one tmpMovimenti, built from that element.
            For Each ele In xDoc.Descendants
                xM = New tmpMovimenti(ele)
                ' A row with no register type takes its type, office, year and number from the
                ' form. The combos must have a selection for SelectedValue to be converted, and
                ' the placeholder yields an empty code. A year that is not numeric is stored as 0.
                If xM.TipoRegistro = "" Then
                    xM.TipoRegistro = cbTipoRegistro.SelectedValue.ToString
                    xM.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
                    If IsNumeric(tbAnnoProtocollo.Text) Then
                        xM.AnnoProtocollo = Convert.ToInt32(tbAnnoProtocollo.Text)
                    Else
                        xM.AnnoProtocollo = 0
                    End If
                    xM.NumeroProtocollo = tbNumProtocollo.Text
                End If
                MovimentiC.Add(xM)
            Next
            ' The grid is rebuilt only when movements were actually reloaded.
            PreparaGrigliaMovimenti()
        End If
        If IO.File.Exists(f2) Then
            xDoc2 = XElement.Load(f2)
            MovimentiG = New List(Of tmpMovimentoG)
            For Each ele2 In xDoc2.Descendants
                MovimentiG.Add(New tmpMovimentoG(ele2))
            Next
            PreparaGrigliaContrassegni()
        End If

    End Sub
    Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click
        ' Button2 makes No the default answer, so pressing Enter does not generate the file.
        If Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            GeneraFile()
        End If
    End Sub
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        ' Moves to the previous panel, while the Avanti button passes +1 to move to the next one.
        CambiaPannello(-1)
    End Sub
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        CambiaPannello(1)
    End Sub
    Private Sub btnSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            SalvaSituazione()
            Messaggio("Dati salvati.", mApp.Titolo)
        End If
    End Sub
    Private Sub btnRileggi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRileggi.Click
        ' Rereading is offered only while panel 2 is showing.
        If PannelloCorrente = 2 Then
            If Messaggio("Aggiornare i movimenti rileggendo i dati da Business.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                CaricaMovimenti(True)
            End If
        End If
    End Sub
    Private Sub btnNuovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        ' Confirmation is asked only when movements already exist. Both branches perform the same
        ' reset.
        If MovimentiC IsNot Nothing Then
            If Messaggio("Azzerare i movimenti.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                MovimentiC = Nothing
                MovimentiD = Nothing
                MovimentiE = Nothing
                MovimentiF = Nothing
                MovimentiG = Nothing
                MovimentiR = Nothing
                dtpDataElaborazione.Value = Date.Today
                ' The start date is moved back to the first of the month. For example, on the 17th
                ' it subtracts 16 days.
                dtpDataInizio.Value = Date.Today.AddDays((Date.Today.Day - 1) * -1)
                ' The end date is one month after the start, minus one day. For example, 1
                ' February gives 28 or 29 February.
                dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
            End If
        Else
            MovimentiC = Nothing
            MovimentiD = Nothing
            MovimentiE = Nothing
            MovimentiF = Nothing
            MovimentiG = Nothing
            MovimentiR = Nothing
            dtpDataElaborazione.Value = Date.Today
            dtpDataInizio.Value = Date.Today.AddDays((Date.Today.Day - 1) * -1)
            dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
        End If
    End Sub
    Private Sub btnApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApri.Click
        If Messaggio("Ricaricare i dati salvati in precedenza.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            RicaricaSituazione()
        End If
    End Sub
    Private Sub btnStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStampa.Click

        Dim w As fReport = New fReport

        ' The report receives the C, F and R lists, so it can print whichever type the current
        ' panel selects.
        w.bsMovimentiC.DataSource = MovimentiC
        w.bsMovimentiF.DataSource = MovimentiF
        w.BSMovimentiR.DataSource = MovimentiR
        w.DataInizio = dtpDataInizio.Value.Date
        w.DataFine = dtpDataFine.Value.Date
        w.Ditta = tbDenominazione.Text
        w.CodiceAccisa = tbCodiceAccisa.Text
        ' An office combo with no selection gives the report an empty office.
        If cbUfficioRegistro.SelectedIndex = -1 Then
            w.Ufficio = ""
        Else
            w.Ufficio = cbUfficioRegistro.SelectedValue.ToString
        End If
        w.ProtocolloRegistro = tbNumProtocollo.Text
        w.AnnoRegistro = tbAnnoProtocollo.Text
        ' Only panels 2, 5 and 7 set a report type and title. On any other panel the report opens
        ' with its own defaults.
        If PannelloCorrente = 2 Then
            w.TipoReport = "C"
            w.Titolo = "Movimentazione prodotti alcolici"
        ElseIf PannelloCorrente = 5 Then
            w.TipoReport = "F"
            w.Titolo = "Garanzia sulla circolazione"
        ElseIf PannelloCorrente = 7 Then
            w.TipoReport = "R"
            w.Titolo = "Ravvedimento"
        End If
        ' The report is shown modally and disposed as soon as it closes.
        w.ShowDialog()
        w.Dispose()

    End Sub
    ''' <summary>
    ''' Makes sure MovimentiC exists, even when it stays empty, because the grid and the add handler
    ''' both work on it. The grid is always rebuilt, whether or not the database was read.
    ''' </summary>
    Private Sub CaricaMovimenti(ByVal Rileggi As Boolean)
        Dim cDB As accise.dcAccise
        Dim w As tmpMovimenti
        Dim cTV As DatiRegistro
        Dim ele As tmpMovimenti
        If MovimentiC Is Nothing Then
            MovimentiC = New List(Of tmpMovimenti)
        End If
        ' Rilegge i dati solo se si vuole e vi è il supporto del DB
        If Rileggi AndAlso mApp.IntegratoConBusiness Then

            ' Prima controlla che sia valorizzato Tipo Registro, ufficio, anno protocollo e numero protocollo
            If cbTipoRegistro.SelectedIndex < 0 Or cbUfficioRegistro.SelectedIndex < 0 Or _
                    tbAnnoProtocollo.Text = "" Or tbNumProtocollo.Text = "" Then
                ' The four register fields checked above are needed, because rows read without a
                ' register type copy them.
                Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
            Else
                ' The data context uses the company database connection, and Using disposes it
                ' once all rows are merged.
                cDB = New accise.dcAccise(mApp.DBAzienda.Connessione)
                Using cDB
                    With cDB
                        ' Reads the movements for the chosen period, passing "P" as the third
                        ' argument.
                        For Each w In .spAccise(dtpDataInizio.Value.Date, dtpDataFine.Value.Date, "P"c)
                            ' Sistema i valori relativi al registro nel movimento appena letto
                            If w.TipoRegistro = "" Then
                                ' A row with no register type gets its type, office, year and
                                ' number from the form, as in RicaricaSituazione.
                                w.TipoRegistro = cbTipoRegistro.SelectedValue.ToString
                                w.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
                                If IsNumeric(tbAnnoProtocollo.Text) Then
                                    w.AnnoProtocollo = Convert.ToInt32(tbAnnoProtocollo.Text)
                                Else
                                    w.AnnoProtocollo = 0
                                End If
                                w.NumeroProtocollo = tbNumProtocollo.Text
                            Else
                                ' Cerca i valori del registro da attribuire
                                For Each cTV In DatiRegistri
                                    ' A row that has a type takes its office, year and number from
                                    ' the DatiRegistri entry of the same type. If several entries
                                    ' match, the last one wins, and with no match the row keeps
                                    ' its own values.
                                    If w.TipoRegistro = cTV.TipoRegistro Then
                                        w.CodiceUfficio = cTV.CodiceUfficio
                                        w.AnnoProtocollo = cTV.AnnoProtocollo
                                        w.NumeroProtocollo = cTV.NumeroProtocollo
                                    End If
                                Next
                            End If
                            ele = w
                            ' The register section is appended to the protocol number. For
                            ' example, "123" with section "A" gives "123A".
                            ele.NumeroProtocollo &= w.SezioneRegistro
                            ' Contains relies on tmpMovimenti's Equals. When a match is found,
                            ' Find with TrovaMovimento returns the stored element, and Aggiorna
                            ' refreshes it from the new row, so rereading updates rows instead of
                            ' adding duplicates.
                            If MovimentiC.Contains(w) Then
                                EleConfronto = w
                                ele = MovimentiC.Find(AddressOf TrovaMovimento)
                                ele.Aggiorna(w)
                            Else
                                ' Rows added for the first time start with an empty DAS number and
                                ' fiscal position "004".
                                w.NumeroDAS = ""
                                w.PosizioneFiscale = "004"
                                MovimentiC.Add(w)
                            End If
                            ' Controllo numero pezzi
                            If w.VolumeConfezioni <> 0 Then
                                ' The package count must equal hydrated litres divided by package
                                ' volume. For example, 7.5 litres in 0.75 litre bottles expects
                                ' 10. A zero volume skips the check to avoid dividing by zero, and
                                ' a mismatch only warns, keeping the row.
                                If w.NumeroConfezioni <> w.Qta_Lt_Idrati / w.VolumeConfezioni Then
                                    Messaggio("Errore di importazione. Il numero confezioni non corrisponde per il documento " & w.tm_numdoc & " Nomenclatura " & w.Prodotto_NC, mApp.Titolo)
                                End If
                            End If
                        Next
                        ' Ordina i movimenti per tipo registro e data
                        MovimentiC.Sort()
                        ' Rinumera le righe
                        RinumeraMovimenti()
                    End With
                End Using
            End If
        End If

        ' Esegue la preparazione della griglia
        PreparaGrigliaMovimenti()

    End Sub
    ''' <summary>
    ''' This is the predicate for List.Find. It compares each element with EleConfronto, which the
    ''' caller sets just before calling Find, and Find returns the first element that matches.
    ''' </summary>
    Private Function TrovaMovimento(ByVal el As tmpMovimenti) As Boolean
        Return el.Equals(EleConfronto)
    End Function
    Private Sub BNMovimentiAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiAddNewItem.Click
        Dim cTV As DatiRegistro
        ' Unlike the reread, adding a row also needs the register row number, because the new
        ' row's number is derived from it.
        If cbTipoRegistro.SelectedIndex < 0 Or cbUfficioRegistro.SelectedIndex < 0 Or _
                tbAnnoProtocollo.Text = "" Or tbNumProtocollo.Text = "" Or tbRigaRegistro.Text = "" Then
            Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
        Else
            ' When the setting is "S", the new row is prefilled with the values proposed from the
            ' last row entered. Otherwise it carries only the date and the register data.
            If My.Settings.ProponeValoriMovimenti = "S" Then
                MovimentiC.Add(New tmpMovimenti(Date.Today, cbTipoRegistro.SelectedValue.ToString, cbUfficioRegistro.SelectedValue.ToString, Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text, Convert.ToInt32(tbRigaRegistro.Text) + 1, CPAProposto, NCProposto, TARICProposto, CADDProposto, StoccaggioProposto, TipoDocumentoProposto, StatoEsteroProposto, CodiceAccisaProposto, TipoMovimentazioneProposta, CausaleProposta, PosizioneFiscaleProposta, LitriAnidriProposti, LitriIdratiProposti, VolumeConfezioniProposto, NumeroConfezioniProposto))
            Else
                MovimentiC.Add(New tmpMovimenti(Date.Today, cbTipoRegistro.SelectedValue.ToString, cbUfficioRegistro.SelectedValue.ToString, Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text, Convert.ToInt32(tbRigaRegistro.Text) + 1))
            End If
            ' A List(Of T) does not notify its bindings when items are added, so the binding
            ' source is reset to make the new row appear in the grid.
            BSMovimenti.ResetBindings(False)
            ' The row counter advances to the number just used. For example, "12" produces row 13
            ' and the box then shows "13".
            tbRigaRegistro.Text = (Convert.ToInt32(tbRigaRegistro.Text) + 1).ToString
            ' Aggiorna il valore della riga sulla tabella
            For Each cTV In DatiRegistri
                If cTV.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                    ' The register table keeps the last row number for each register type, so
                    ' later additions to that register carry on from it.
                    cTV.Riga = Convert.ToInt32(tbRigaRegistro.Text)
                End If
            Next
            ' Chiama la form per la visualizzazione del record
            VisuaRecord(MovimentiC.Count - 1)
            ' The modal editor has closed by this point, so the values captured as proposals are
            ' the ones the user just edited on the new last row.
            If My.Settings.ProponeValoriMovimenti = "S" Then
                CPAProposto = MovimentiC(MovimentiC.Count - 1).Prodotto_CPA
                NCProposto = MovimentiC(MovimentiC.Count - 1).Prodotto_NC
                TARICProposto = MovimentiC(MovimentiC.Count - 1).Prodotto_TARIC
                CADDProposto = MovimentiC(MovimentiC.Count - 1).Prodotto_CADD
                StoccaggioProposto = MovimentiC(MovimentiC.Count - 1).TipoStoccaggio
                StatoEsteroProposto = MovimentiC(MovimentiC.Count - 1).SiglaCEE
                TipoDocumentoProposto = MovimentiC(MovimentiC.Count - 1).TipoDocumento
                CodiceAccisaProposto = MovimentiC(MovimentiC.Count - 1).AccisaIntestatario
                TipoMovimentazioneProposta = MovimentiC(MovimentiC.Count - 1).TipoMovimentazione
                CausaleProposta = MovimentiC(MovimentiC.Count - 1).CausaleMovimentazione
                PosizioneFiscaleProposta = MovimentiC(MovimentiC.Count - 1).PosizioneFiscale
                LitriIdratiProposti = MovimentiC(MovimentiC.Count - 1).Qta_Lt_Idrati
                LitriAnidriProposti = MovimentiC(MovimentiC.Count - 1).Qta_Lt_Anidri
                VolumeConfezioniProposto = MovimentiC(MovimentiC.Count - 1).VolumeConfezioni
                NumeroConfezioniProposto = MovimentiC(MovimentiC.Count - 1).NumeroConfezioni
            End If
        End If
    End Sub
    Private Sub BNMovimentiModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiModifica.Click
        ' Opens the editor on the row currently selected in the grid.
        VisuaRecord(BSMovimenti.Position)
    End Sub
    ''' <summary>
    ''' The editor receives the whole list and a position, and it is shown modally. The grid is
    ''' refreshed after it closes so that it reflects any changes.
    ''' </summary>
    Private Sub VisuaRecord(ByVal Posizione As Integer)
        Dim w As fRecordMovimenti = New fRecordMovimenti(MovimentiC, Posizione, mApp)
        w.Text = "Movimentazione prodotti alcolici"
        w.Icon = Icon
        w.TipoFile = "ALCODC"
        w.ShowDialog()
        w.Dispose()
        dgMovimenti.Refresh()
    End Sub
End Class
