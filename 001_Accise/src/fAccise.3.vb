Imports System.IO
Imports System.Xml
Imports Accise.Libreria

Partial Public Class fAccise

#Region "Parametri"

    ''' <summary>
    ''' Stores the parameter panel in the user settings, which LeggeParametri reads back.
    ''' </summary>
    Private Sub SalvaParametri()
        ' Each setting is copied from its control into My.Settings in memory, and nothing reaches
        ' disk until Save at the end of the method.
        My.Settings.CartellaDestinazione = tbCartellaDestinazione.Text
        My.Settings.CodiceAccisa = tbCodiceAccisa.Text
        My.Settings.CodiceUtenteAbilitato = tbCodiceUA.Text
        ' This line and 585 need an item selected in their combo, because SelectedValue is Nothing
        ' when the selection is empty.
        My.Settings.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
        ' Typing is limited to digits by SoloNumeri_KeyPress, and the Validating handler turns ""
        ' or "0" into "1", so the Short conversion normally gets a positive number.
        My.Settings.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
        My.Settings.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
        My.Settings.TipoRegistro = cbTipoRegistro.SelectedValue.ToString
        My.Settings.AnnoProtocollo = tbAnnoProtocollo.Text
        My.Settings.NumProtocollo = tbNumProtocollo.Text
        ' The text holds the N2 form written by LeggeParametri and
        ' tbCauzioneDisponibile_Validating. Convert.ToDecimal reads it back with the current
        ' culture, group separators included.
        My.Settings.CauzioneDisponibile = Convert.ToDecimal(tbCauzioneDisponibile.Text)
        My.Settings.Denominazione = tbDenominazione.Text
        My.Settings.SezioneDoganale = tbSezioneDoganale.Text

        ' The proposal values are the defaults offered for a new movement. Saving them lets the
        ' last values entered carry over to the next session.
        My.Settings.CPAProposto = CPAProposto
        My.Settings.NCProposto = NCProposto
        My.Settings.TARICProposto = TARICProposto
        My.Settings.CADDProposto = CADDProposto
        My.Settings.StoccaggioProposto = StoccaggioProposto
        My.Settings.StatoEsteroProposto = StatoEsteroProposto
        My.Settings.TipoDocumentoProposto = TipoDocumentoProposto
        My.Settings.CodiceAccisaProposto = CodiceAccisaProposto
        My.Settings.TipoMovimentazioneProposta = TipoMovimentazioneProposta
        My.Settings.CausaleProposta = CausaleProposta
        My.Settings.PosizioneFiscaleProposta = PosizioneFiscaleProposta
        My.Settings.LitriIdratiProposti = LitriIdratiProposti
        My.Settings.LitriAnidriProposti = LitriAnidriProposti
        My.Settings.VolumeConfezioniProposto = VolumeConfezioniProposto
        My.Settings.NumeroConfezioniProposto = NumeroConfezioniProposto
        ' Writes every value assigned above in one step.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The interchange progressive restarts at 1 every session. The combos must already be bound
    ''' by PreparaCombo.
    ''' </summary>
    Private Sub LeggeParametri()
        ' Set first because PreparaNomeFlusso converts this text to a number. Assigning it also
        ' fires tbProgressivoInterchange_TextChanged.
        tbProgressivoInterchange.Text = "1"
        tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        cbUfficioRegistro.SelectedValue = My.Settings.CodiceUfficio.Trim
        tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
        ' Built once the user code, processing date and progressive are in place. For example,
        ' code "AB12", 2 November and progressive 7 give "AB121102.C07".
        tbNomeFlusso.Text = PreparaNomeFlusso()
        cbTipoRegistro.SelectedValue = My.Settings.TipoRegistro.Trim
        tbAnnoProtocollo.Text = My.Settings.AnnoProtocollo.Trim
        tbNumProtocollo.Text = My.Settings.NumProtocollo.Trim
        ' N2 gives two decimals and the culture's grouping, the same form the Validating handler
        ' produces.
        tbCauzioneDisponibile.Text = My.Settings.CauzioneDisponibile.ToString("N2")
        tbDenominazione.Text = My.Settings.Denominazione.Trim
        tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim

        ' These form fields are what BNMovimentiAddNewItem_Click passes to the long tmpMovimenti
        ' constructor.
        CPAProposto = My.Settings.CPAProposto
        NCProposto = My.Settings.NCProposto
        TARICProposto = My.Settings.TARICProposto
        CADDProposto = My.Settings.CADDProposto
        StoccaggioProposto = My.Settings.StoccaggioProposto
        StatoEsteroProposto = My.Settings.StatoEsteroProposto
        TipoDocumentoProposto = My.Settings.TipoDocumentoProposto
        CodiceAccisaProposto = My.Settings.CodiceAccisaProposto
        TipoMovimentazioneProposta = My.Settings.TipoMovimentazioneProposta
        CausaleProposta = My.Settings.CausaleProposta
        PosizioneFiscaleProposta = My.Settings.PosizioneFiscaleProposta
        LitriIdratiProposti = My.Settings.LitriIdratiProposti
        LitriAnidriProposti = My.Settings.LitriAnidriProposti
        VolumeConfezioniProposto = My.Settings.VolumeConfezioniProposto
        NumeroConfezioniProposto = My.Settings.NumeroConfezioniProposto
    End Sub

    ''' <summary>
    ''' User code, processing date as MMdd, ".C" and the two-digit interchange progressive, e.g.
    ''' AB120315.C01.
    ''' </summary>
    Private Function PreparaNomeFlusso() As String
        ' MMdd puts the month before the day, so 3 March gives "0303". The progressive goes
        ' through Short and "00", so "7" becomes "07" and "123" stays "123". The text must be
        ' numeric, which the KeyPress filter and the Validating handler provide.
        Return tbCodiceUA.Text & dtpDataElaborazione.Value.ToString("MMdd") & ".C" & Convert.ToInt16(tbProgressivoInterchange.Text).ToString("00")
    End Function

    Private Sub tbNomeFlusso_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
        ' Refills the name only when it was cleared. A name typed by hand stays until the user
        ' code or the progressive changes.
        If tbNomeFlusso.Text = "" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbCodiceUA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
        ' Every change to the user code overwrites the flow name, including one edited by hand.
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' This compares strings. "" and "0" are not greater than "0", so clearing the box or
        ' typing a lone zero leaves the name alone. "5", or "05" (longer than "0" with the same
        ' start), rebuilds it.
        If tbProgressivoInterchange.Text > "0" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    ''' <summary>
    ''' Only digits and Backspace get through from the keyboard.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSezioneDoganale.KeyPress, tbProgressivoInterchange.KeyPress, tbProgressivoSede.KeyPress
        ' Setting Handled drops the character before the text box inserts it.
        ' Convert.ToChar(Keys.Back) is the Backspace character, so deleting still works.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only digits, Backspace and one decimal comma; a typed '.' becomes ','.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCauzioneDisponibile.KeyPress
        Dim Sndr As TextBox = CType(sender, TextBox)
        ' A second comma is dropped, so the text keeps at most one decimal separator.
        If e.KeyChar = ","c Then
            If Sndr.Text.Contains(",") Then e.Handled = True
        ElseIf e.KeyChar = "."c Then
            If Sndr.Text.Contains(",") Then
                e.Handled = True
            Else
                ' Rewriting KeyChar makes the box insert a comma in place of the dot, so typing
                ' 12.5 shows "12,5". A dot typed after an existing comma is dropped instead.
                e.KeyChar = ","c
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
        ' Both tests run because Or does not short-circuit. An empty or zero progressive becomes
        ' "1", which PreparaNomeFlusso formats as "01".
        If tbProgressivoInterchange.Text = "" Or tbProgressivoInterchange.Text = "0" Then tbProgressivoInterchange.Text = "1"
    End Sub

    Private Sub tbProgressivoSede_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoSede.Validating
        ' The fallback "1" is also what SalvaParametri stores and what cAccise.ControllaParametri
        ' would substitute for 0.
        If tbProgressivoSede.Text = "" Or tbProgressivoSede.Text = "0" Then tbProgressivoSede.Text = "1"
    End Sub

    ''' <summary>
    ''' An empty amount becomes "0,00". Anything else is reformatted with two decimals.
    ''' </summary>
    Private Sub tbCauzioneDisponibile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCauzioneDisponibile.Validating
        If tbCauzioneDisponibile.Text = "" Then
            tbCauzioneDisponibile.Text = "0,00"
        Else
            Dim Valore As Decimal = 0D
            ' TryParse uses the current culture and leaves 0 in Valore when it cannot read the
            ' text. So "12,5" becomes "12,50" under a comma culture, and unreadable text becomes
            ' zero with two decimals.
            Decimal.TryParse(tbCauzioneDisponibile.Text, Valore)
            tbCauzioneDisponibile.Text = Valore.ToString("N2")
        End If
    End Sub

#End Region

#Region "Movimenti"

    ''' <summary>
    ''' The first call has no list yet, so it always reads. From the ERP the period's movements
    ''' are merged into the list; from the shipments text file each data row becomes a movement.
    ''' </summary>
    Private Sub CaricaMovimenti(ByVal Rileggi As Boolean)
        ' On the first call there is no list yet, so one is created and a read is forced.
        If Movimenti Is Nothing Then
            Movimenti = New List(Of tmpMovimenti)
            Rileggi = True
        End If
        ' Data is read only when the program is linked to the ERP database or set to import the
        ' text file. Otherwise the existing list is just rebound at 751.
        If Rileggi AndAlso (mApp.IntegratoConBusiness Or My.Settings.ImportaDaFileDiTesto) Then
            ' If any register field is missing, a message is shown and nothing is read. The list
            ' stays as it was and is still rebound.
            If cbTipoRegistro.SelectedIndex < 0 Or cbUfficioRegistro.SelectedIndex < 0 _
                  Or tbAnnoProtocollo.Text = "" Or tbNumProtocollo.Text = "" Then
                Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
            ElseIf mApp.IntegratoConBusiness Then
                Using dc As New dcAccise(mApp.DBAzienda.Connessione)
                    ' The period bounds are passed as dates without a time, and "P"c is the Tipo
                    ' argument of dbo.spAccise.
                    For Each ele As tmpMovimenti In dc.spAccise(dtpDataInizio.Value.Date, dtpDataFine.Value.Date, "P"c)
                        ImpostaRegistro(ele)
                        ' Appends the row's register section to the protocol number that
                        ' ImpostaRegistro just set. For example, "123" with section "A" gives
                        ' "123A".
                        ele.NumeroProtocollo = tbNumProtocollo.Text & ele.SezioneRegistro
                        ' Contains matches through tmpMovimenti equality. A row already in the
                        ' list gets the fresh data through Aggiorna instead of being added again,
                        ' so a reread does not duplicate movements.
                        If Movimenti.Contains(ele) Then
                            ' Find takes a one-argument predicate, so the row to match is handed
                            ' to TrovaMovimento through the EleConfronto field, which must be set
                            ' just before the call.
                            EleConfronto = ele
                            Movimenti.Find(AddressOf TrovaMovimento).Aggiorna(ele)
                        Else
                            Movimenti.Add(ele)
                        End If
                    Next
                End Using
                ' Sorts after merging, so new and updated rows follow tmpMovimenti's own ordering
                ' in the grid.
                Movimenti.Sort()
            Else
                CaricaMovimentiDaFileDiTesto()
                Movimenti.Sort()
            End If
        End If
        PreparaGrigliaMovimenti()
    End Sub

    Private Sub ImpostaRegistro(ByVal ele As tmpMovimenti)
        ele.TipoRegistro = cbTipoRegistro.SelectedValue.ToString
        ele.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
        ' A year that is not numeric is stored as 0 rather than stopping the load.
        If IsNumeric(tbAnnoProtocollo.Text) Then
            ele.AnnoProtocollo = Convert.ToInt32(tbAnnoProtocollo.Text)
        Else
            ele.AnnoProtocollo = 0
        End If
        ele.NumeroProtocollo = tbNumProtocollo.Text
    End Sub

    ''' <summary>
    ''' Reads the shipments file of the e-AD module (NomeFileDiTesto in the destination folder, 42
    ''' fields separated by ";"): one record-C movement per data row, whose first field is the
    ''' shipment date. Fields: 0 date, 1 CPA, 2 NC, 3 hydrated litres, 6 packs, 9 EU state,
    ''' 14 alcohol grade, 16 CADD, 17 local e-AD id. Once read, the file is moved to OLD as fDAA does.
    ''' </summary>
    Private Sub CaricaMovimentiDaFileDiTesto()
        ' The file is looked for in the destination folder typed on the parameter panel, not the
        ' saved setting.
        Dim NomeFile As String = Path.Combine(tbCartellaDestinazione.Text, My.Settings.NomeFileDiTesto)
        If Not File.Exists(NomeFile) Then
            Messaggio("File " & NomeFile & " non trovato.", mApp.Titolo)
            Exit Sub
        End If
        Using Parser As New FileIO.TextFieldParser(NomeFile)
            Parser.SetDelimiters(";")
            ' Quoted fields may contain ";" without being split.
            Parser.HasFieldsEnclosedInQuotes = True
            Do Until Parser.EndOfData
                Dim Campi As String() = Parser.ReadFields
                ' A row with the wrong number of fields is reported and skipped, and reading goes
                ' on with the next row.
                If Campi.Length <> 42 Then
                    Messaggio("Errore nel tracciato invii. Numero campi diverso da 42.", mApp.Titolo)
                    Continue Do
                End If
                ' Only rows whose first field contains "/" are treated as data, so a header line
                ' without a date is passed over silently.
                If Campi(0).IndexOf("/") > -1 Then
                    Try
                        ' Convert.ToDateTime uses the current culture, and .Date drops any time.
                        ' Any conversion error in the row is caught below, reported, and only that
                        ' row is lost.
                        Dim ele As New tmpMovimenti(Convert.ToDateTime(Campi(0)).Date, "", "", 0, "")
                        ImpostaRegistro(ele)
                        ele.Prodotto_CPA = Campi(1)
                        ele.Prodotto_NC = Campi(2)
                        ele.Qta_Lt_Idrati = Convert.ToDecimal(Campi(3))
                        ele.NumeroConfezioni = Convert.ToInt32(Campi(6))
                        ele.SiglaCEE = Campi(9)
                        ' A grade that is not numeric keeps the value the constructor gave.
                        If IsNumeric(Campi(14)) Then ele.GradoAlcolico = Convert.ToDecimal(Campi(14))
                        ele.Prodotto_CADD = Campi(16)
                        ele.NumLocaleDAA = Campi(17)
                        Movimenti.Add(ele)
                    Catch ex As Exception
                        Messaggio("Errore nel tracciato invii. " & ex.Message, mApp.Titolo)
                    End Try
                End If
            Loop
        End Using
        ' Runs after the whole file has been read, even when some rows were skipped with a
        ' message.
        fDAA.ArchiviaFileLetto(NomeFile, tbCartellaDestinazione.Text, mApp.Titolo)
    End Sub

    Private Function TrovaMovimento(ByVal el As tmpMovimenti) As Boolean
        ' Compares against the EleConfronto field set by the caller right before List.Find.
        Return el.Equals(EleConfronto)
    End Function

    Private Sub PreparaGrigliaMovimenti()
        ' The source is reassigned on every call because CaricaMovimenti and RicaricaSituazione
        ' can replace the list object. ResetBindings(False) rereads the values without rebuilding
        ' the schema.
        BSMovimenti.DataSource = Movimenti
        BSMovimenti.ResetBindings(False)
        With dgMovimenti
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            .AllowUserToAddRows = False
        End With
        ' Each name must be a column defined on the grid in the designer, because
        ' AutoGenerateColumns is off.
        dgMovimenti.AutoResizeColumns()
        dgMovimenti.Columns("TipoRecord").Width = 40
        dgMovimenti.Columns("TipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgMovimenti.Columns("TipoRichiesta").Width = 40
        dgMovimenti.Columns("TipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgMovimenti.Columns("ProgressivoRecord").Width = 40
        dgMovimenti.Columns("ProgressivoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgMovimenti.Columns("Qta_lt_idrati").Width = 60
        dgMovimenti.Columns("Qta_lt_idrati").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgMovimenti.Columns("TipoStoccaggio").Width = 40
        dgMovimenti.Columns("VolumeConfezioni").Width = 60
        dgMovimenti.Columns("NumeroConfezioni").Width = 60
        dgMovimenti.Columns("SiglaCEE").Width = 40
        dgMovimenti.Columns("TipoDocumento").Width = 40
        dgMovimenti.Columns("TipoMovimentazione").Width = 40
        dgMovimenti.Columns("CausaleMovimentazione").Width = 60
    End Sub

    Private Sub BNMovimentiAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiAddNewItem.Click
        ' Unlike CaricaMovimenti, this also requires the year to be a whole number, because both
        ' constructors below convert it with Convert.ToInt32. Passing Nothing to TryParse discards
        ' the parsed value.
        If cbTipoRegistro.SelectedIndex < 0 Or cbUfficioRegistro.SelectedIndex < 0 _
                    Or tbAnnoProtocollo.Text = "" Or tbNumProtocollo.Text = "" Or Not Integer.TryParse(tbAnnoProtocollo.Text, Nothing) Then
            Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
        Else
            ' With "S", the long constructor fills the new movement with the proposal fields.
            ' Otherwise only the date and the register data are set.
            If My.Settings.ProponeValoriMovimenti = "S" Then
                Movimenti.Add(New tmpMovimenti(Date.Today, cbTipoRegistro.SelectedValue.ToString(), cbUfficioRegistro.SelectedValue.ToString(), Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text, 0, CPAProposto, NCProposto, TARICProposto, CADDProposto, StoccaggioProposto, TipoDocumentoProposto, StatoEsteroProposto, CodiceAccisaProposto, TipoMovimentazioneProposta, CausaleProposta, PosizioneFiscaleProposta, LitriAnidriProposti, LitriIdratiProposti, VolumeConfezioniProposto, NumeroConfezioniProposto))
            Else
                Movimenti.Add(New tmpMovimenti(Date.Today, cbTipoRegistro.SelectedValue.ToString(), cbUfficioRegistro.SelectedValue.ToString(), Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text))
            End If
            BSMovimenti.ResetBindings(False)
            ' The dialog is modal, so the proposals below are read from the last row only after
            ' the user has edited it.
            VisuaRecord(Movimenti.Count - 1)
            ' The values just entered become the proposals for the next new movement.
            If My.Settings.ProponeValoriMovimenti = "S" Then
                With Movimenti.Item(Movimenti.Count - 1)
                    CPAProposto = .Prodotto_CPA
                    NCProposto = .Prodotto_NC
                    TARICProposto = .Prodotto_TARIC
                    CADDProposto = .Prodotto_CADD
                    StoccaggioProposto = .TipoStoccaggio
                    StatoEsteroProposto = .SiglaCEE
                    TipoDocumentoProposto = .TipoDocumento
                    CodiceAccisaProposto = .AccisaIntestatario
                    TipoMovimentazioneProposta = .TipoMovimentazione
                    CausaleProposta = .CausaleMovimentazione
                    PosizioneFiscaleProposta = .PosizioneFiscale
                    LitriIdratiProposti = .Qta_Lt_Idrati
                    LitriAnidriProposti = .Qta_Lt_Anidri
                    VolumeConfezioniProposto = .VolumeConfezioni
                    NumeroConfezioniProposto = .NumeroConfezioni
                End With
            End If
        End If
    End Sub

    Private Sub BNMovimentiModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiModifica.Click
        ' Edits the row at the grid's current position.
        VisuaRecord(BSMovimenti.Position)
    End Sub

    Private Sub BNMovimentiDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiDeleteItem.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The BindingSource is bound to the list, so RemoveCurrent removes the movement from
            ' that list itself.
            BSMovimenti.RemoveCurrent()
            BSMovimenti.EndEdit()
        End If
    End Sub

    Private Sub VisuaRecord(ByVal Posizione As Integer)
        ' The dialog gets the list and a position and edits the list's objects directly, so
        ' afterwards the grid only needs a Refresh.
        Dim Mov As New fRecordMovimenti(Movimenti, Posizione, mApp)
        Mov.Text = "Movimentazione prodotti alcolici"
        Mov.Icon = Me.Icon
        Mov.TipoFile = "ALCOAV"
        Mov.ShowDialog()
        ' Disposed explicitly because a form shown with ShowDialog is not disposed when it closes.
        Mov.Dispose()
        dgMovimenti.Refresh()
    End Sub

#End Region

#Region "Garanzie"

    Private Function TrovaGaranzia(ByVal el As tmpGaranzie) As Boolean
        ' Same predicate pattern as TrovaMovimento: the caller sets GaranziaConfronto before
        ' calling Find.
        Return el.Equals(GaranziaConfronto)
    End Function

    Private Function TrovaAliquota(ByVal el As AliquoteAccise) As Boolean
        ' Matches the AliquotaConfronto field, which the caller sets before searching.
        Return el.Equals(AliquotaConfronto)
    End Function

    Private Sub PreparaGrigliaGaranzie()
        ' Rebound each time because RicaricaSituazione replaces the list object.
        BSGaranzie.DataSource = Garanzie
        BSGaranzie.ResetBindings(False)
        With dgGaranzie
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            .AllowUserToAddRows = False
            .AutoResizeColumns()
            .Columns("TipoRecordG").Width = 40
            .Columns("TipoRecordG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("TipoRichiestaG").Width = 40
            .Columns("TipoRichiestaG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the available balance from the deposit in date order: released amounts and expired
    ''' measures add to it, committed amounts and accepted measures subtract from it.
    ''' </summary>
    Private Sub RicalcolaGaranzie()
        If Garanzie Is Nothing Then Exit Sub
        ' Sorting must come before the loop, because each row's ImportoDisponibile is the running
        ' balance after that row. For example, a deposit of 1000 with a first row committing 300
        ' gives 700, then a row releasing 100 gives 800.
        Garanzie.Sort()
        BSGaranzie.ResetBindings(False)
        ' Converted with the current culture, matching the N2 text the Validating handler writes.
        Dim Cauzione As Decimal = Convert.ToDecimal(tbCauzioneDisponibile.Text)
        For Each ele As tmpGaranzie In Garanzie
            Cauzione += ele.ImportoSvincolato
            Cauzione -= ele.ImportoImpegnato
            Cauzione += ele.ImportoProvvedimentiScaduti
            Cauzione -= ele.ImportoProvvedimentiAccettati
            ele.ImportoDisponibile = Cauzione
        Next
    End Sub

    Private Sub VisuaRecordGaranzie(ByVal Posizione As Integer)
        Dim Mov As New fRecordGaranzie(Garanzie, Posizione, mApp)
        Mov.Text = "Garanzia sulla circolazione"
        Mov.Icon = Me.Icon
        Mov.ShowDialog()
        Mov.Dispose()
        ' The dialog can change amounts or order, so every balance is rebuilt when it closes.
        RicalcolaGaranzie()
        dgGaranzie.Refresh()
    End Sub

    Private Sub BNGaranzieAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGaranzieAggiungi.Click
        ' A new guarantee dated today is added, then opened at once in the editing dialog.
        Garanzie.Add(New tmpGaranzie(Date.Today))
        BSGaranzie.ResetBindings(False)
        VisuaRecordGaranzie(Garanzie.Count - 1)
    End Sub

    Private Sub bniGaranzieModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniGaranzieModifica.Click
        VisuaRecordGaranzie(BSGaranzie.Position)
    End Sub

    Private Sub bniGaranzieRicalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniGaranzieRicalcola.Click
        RicalcolaGaranzie()
    End Sub

    ''' <summary>
    ''' Deletes the current guarantee. Balances are rebuilt only by the recompute button or the next
    ''' edit through the dialog.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSGaranzie.RemoveCurrent()
            BSGaranzie.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Replaces Nothing with empty strings in CoGarante and Note before the row is committed.
    ''' </summary>
    Private Sub dgGaranzie_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgGaranzie.RowValidating
        ' Rows are read through e.RowIndex, so this works on the row being left, before it is
        ' committed.
        Dim dgr As DataGridViewRow = dgGaranzie.Rows(e.RowIndex)
        If dgr.Cells("CoGarante").Value Is Nothing Then dgr.Cells("CoGarante").Value = ""
        If dgr.Cells("Note").Value Is Nothing Then dgr.Cells("Note").Value = ""
    End Sub

#End Region

#Region "Situazione"

    ''' <summary>
    ''' Saves the parameters, then the movements (with the period) and the guarantees to XML; an
    ''' empty list leaves no file.
    ''' </summary>
    Private Sub SalvaSituazione()
        ' These fixed names under mApp.CartellaXML are the same ones RicaricaSituazione reads.
        Dim sdMovimentiC As String = Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim sdMovimentiF As String = Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")

        SalvaParametri()

        ' The old file is deleted first, so an empty list leaves no file and a later reload keeps
        ' the list already in memory.
        If File.Exists(sdMovimentiC) Then File.Delete(sdMovimentiC)
        If Movimenti IsNot Nothing AndAlso Movimenti.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiC)
                sw.WriteStartDocument(True)
                sw.WriteStartElement("Movimenti")
                ' ToShortDateString follows the current culture, and RicaricaSituazione reads it
                ' back with DateTime.Parse under the culture then in use.
                sw.WriteAttributeString("DataInizio", dtpDataInizio.Value.ToShortDateString)
                sw.WriteAttributeString("DataFine", dtpDataFine.Value.ToShortDateString)
                For Each Mov As tmpMovimenti In Movimenti
                    ' Each movement writes its own element inside the Movimenti root.
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
            End Using
        End If

        If File.Exists(sdMovimentiF) Then File.Delete(sdMovimentiF)
        If Garanzie IsNot Nothing AndAlso Garanzie.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiF)
                sw.WriteStartDocument(True)
                sw.WriteStartElement("Garanzie")
                For Each Mov As tmpGaranzie In Garanzie
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Reloads whatever SalvaSituazione left on disk; a missing file leaves that list as it is.
    ''' </summary>
    Private Sub RicaricaSituazione()
        Dim sdMovimentiC As String = Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim sdMovimentiF As String = Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")

        If File.Exists(sdMovimentiC) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiC)
            ' Both period bounds are read from the root's attributes before the list is rebuilt.
            dtpDataInizio.Value = DateTime.Parse(xRadice.Attribute("DataInizio").Value)
            dtpDataFine.Value = DateTime.Parse(xRadice.Attribute("DataFine").Value)
            Movimenti = New List(Of tmpMovimenti)
            ' Descendants returns every element below the root, at any depth, and each one is
            ' passed to the XML constructor.
            For Each xRecord As XElement In xRadice.Descendants
                Movimenti.Add(New tmpMovimenti(xRecord))
            Next
            ' Rebinds the grid because the list object has just been replaced.
            PreparaGrigliaMovimenti()
        End If

        If File.Exists(sdMovimentiF) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiF)
            Garanzie = New List(Of tmpGaranzie)
            For Each xRecord As XElement In xRadice.Descendants
                Garanzie.Add(New tmpGaranzie(xRecord))
            Next
            PreparaGrigliaGaranzie()
        End If
    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        ' Button2 makes No the default answer, so pressing Enter does not overwrite the saved
        ' files.
        If Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            SalvaSituazione()
            Messaggio("Dati salvati.", mApp.Titolo)
        End If
    End Sub

    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click
        If Messaggio("Ricaricare i dati salvati in precedenza.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            RicaricaSituazione()
        End If
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when movements exist. Setting the lists to Nothing makes the next
    ''' load create new ones; the period goes back to the current month.
    ''' </summary>
    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        If Movimenti IsNot Nothing Then
            If Messaggio("Azzerare movimenti e garanzie del periodo.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        End If
        Movimenti = Nothing
        Garanzie = Nothing
        ' The processing date feeds the flow name the next time PreparaNomeFlusso runs.
        dtpDataElaborazione.Value = DateTime.Today
        ' Going back Day − 1 days gives the first of the month. On the 17th, for example, it goes
        ' back 16 days.
        dtpDataInizio.Value = DateTime.Today.AddDays((DateTime.Today.Day - 1) * -1)
        ' One month after the first, minus a day, is the last day of the month. For example, 1
        ' February gives 1 March, then 28 or 29 February.
        dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>
    ''' On the movements step this rereads the movements; on the guarantees step it recomputes the
    ''' guarantees from the movements.
    ''' </summary>
    Private Sub btnRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRileggi.Click
        If PannelloCorrente = 2 Then
            If Messaggio("Aggiornare i movimenti rileggendo i dati.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                ' True forces a read even though a list exists, so ERP rows are merged into the
                ' current movements rather than replacing them.
                CaricaMovimenti(True)
            End If
        ElseIf PannelloCorrente = 3 Then
            If Messaggio("Aggiornare le garanzie rileggendo i movimenti.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                CalcoloGaranzie(True)
            End If
        End If
    End Sub

    Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click
        If Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            GeneraFile()
        End If
    End Sub

    ''' <summary>
    ''' Movements on the movements step (C), guarantees on the guarantees step (F).
    ''' </summary>
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Dim fRep As New fReport
        ' Both lists are always passed, and TipoReport chooses which one is printed. On any other
        ' step, TipoReport and Titolo keep the report's own defaults.
        fRep.bsMovimentiC.DataSource = Movimenti
        fRep.bsMovimentiF.DataSource = Garanzie
        fRep.DataInizio = dtpDataInizio.Value.Date
        fRep.DataFine = dtpDataFine.Value.Date
        fRep.Ditta = tbDenominazione.Text
        fRep.CodiceAccisa = tbCodiceAccisa.Text
        ' Index −1 means no office is selected, where SelectedValue would be Nothing, so an empty
        ' string is passed instead.
        If cbUfficioRegistro.SelectedIndex = -1 Then
            fRep.Ufficio = ""
        Else
            fRep.Ufficio = cbUfficioRegistro.SelectedValue.ToString
        End If
        fRep.ProtocolloRegistro = tbNumProtocollo.Text
        fRep.AnnoRegistro = tbAnnoProtocollo.Text
        If PannelloCorrente = 2 Then
            fRep.TipoReport = "C"
            fRep.Titolo = "Movimentazione prodotti alcolici"
        ElseIf PannelloCorrente = 3 Then
            fRep.TipoReport = "F"
            fRep.Titolo = "Garanzia sulla circolazione"
        End If
        ' Shown modally and then disposed, since ShowDialog does not dispose the form when it
        ' closes.
        fRep.ShowDialog()
        fRep.Dispose()
    End Sub

#End Region

End Class
