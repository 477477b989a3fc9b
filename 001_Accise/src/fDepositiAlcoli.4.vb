' Manages the deposit form's register D (credits and re-credits) and register G (state stamps)
' grids, the saving and loading of the form's parameters, the lookup combos, key filtering on
' numeric boxes, and the final generation of the output file. Each grid is bound to an in-memory
' list through a BindingSource, and records are edited in a modal dialog that receives the shared
' list and a row index. PreparaCombo must run before LeggeParametri, because CaricaDatiRegistri
' loops over TipiRegistro and the SelectedValue assignments match against the combos' ValueMember.
' Parameters go to My.Settings and DatiRegistri.xml through SalvaParametri, PreparaDatiFinali
' fills the record count and flow name, and GeneraFile passes all of it to cAccise.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq
Imports Accise.Libreria

Partial Public Class fDepositiAlcoli
    Inherits System.Windows.Forms.Form

#Region "REGISTRO D - CREDITI E RIACCREDITI"
    ''' <summary>
    ''' Binds MovimentiD to the grid through BSMovimentoD; ResetBindings(False) tells the grid the
    ''' list contents changed while keeping the column schema.
    ''' </summary>
    Private Sub PreparaGrigliaRiepilogoCreditiRiaccrediti()
        BSMovimentoD.DataSource = MovimentiD
        BSMovimentoD.ResetBindings(False)
        With Me.gvMovimentiD
            .AllowUserToResizeRows = False
            ' Columns are defined in the designer and reached by name below, so renaming
            ' dgvDTipoRecord or dgvDTipoRichiesta in the designer makes these lookups throw.
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            .AllowUserToAddRows = False
            With Me.gvMovimentiD
                ' Auto-sizing runs first and the two code columns are then set to a fixed narrow
                ' width, so auto-sizing does not widen them.
                .AutoResizeColumns()
                .Columns("dgvDTipoRecord").Width = 40
                .Columns("dgvDTipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("dgvDTipoRichiesta").Width = 40
                .Columns("dgvDTipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
        End With
    End Sub

    Private Sub BNDAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNDAggiungi.Click
        ' The new record is dated today and appended at the end, so its index is Count - 1; the
        ' bindings are reset before the dialog opens so the grid already has the new row.
        MovimentiD.Add(New tmpMovimentoD(Date.Today))
        BSMovimentoD.ResetBindings(False)
        VisuaRecordRiepilogoCreditiRiaccrediti(MovimentiD.Count - 1)
    End Sub

    Private Sub BNDModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNDModifica.Click
        ' Opens the dialog on the row that is current in the binding source, which follows the
        ' grid selection.
        VisuaRecordRiepilogoCreditiRiaccrediti(Me.BSMovimentoD.Position)
    End Sub

    ''' <summary>
    ''' The dialog gets the whole shared list plus an index, so edits it makes land directly in
    ''' MovimentiD; afterwards the grid is only repainted to show the changed values.
    ''' </summary>
    Private Sub VisuaRecordRiepilogoCreditiRiaccrediti(Posizione As Integer)
        Dim FR As New fRecordMovimentiD(MovimentiD, Posizione, mApp)
        FR.Text = "Riepilogo crediti e riaccrediti"
        FR.Icon = Me.Icon
        FR.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        FR.Dispose()
        gvMovimentiD.Refresh()
    End Sub
#End Region

#Region "REGISTRO G - CONTRASSEGNI DI STATO"
    ''' <summary>
    ''' Creates MovimentiG on first use and forces Rileggi to True in that case, so the grid never
    ''' binds to Nothing.
    ''' </summary>
    Private Sub PreparaContrassegni(Rileggi As Boolean)
        Dim DataUsata As Date = Date.Parse("01/01/1900")
        If (MovimentiG Is Nothing) Then
            MovimentiG = New List(Of tmpMovimentoG)
            Rileggi = True
        End If

        If Rileggi = True AndAlso (mApp.IntegratoConBusiness = True) Then
        End If

        PreparaGrigliaContrassegni()
    End Sub

    Private Sub PreparaGrigliaContrassegni()
        ' Same binding pattern as register D, using BSMovimentoG and the dgvG-prefixed designer
        ' columns.
        BSMovimentoG.DataSource = MovimentiG
        BSMovimentoG.ResetBindings(False)
        With Me.gvMovimentiG
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            .AllowUserToAddRows = False
            With Me.gvMovimentiG
                .AutoResizeColumns()
                .Columns("dgvGTipoRecord").Width = 40
                .Columns("dgvGTipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("dgvGTipoRichiesta").Width = 40
                .Columns("dgvGTipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
        End With
    End Sub

    Private Sub BNGAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGAggiungi.Click
        ' Index 0 of cbUfficioG is the placeholder with an empty code that PreparaCombo inserts,
        ' so the check is < 1 and not < 0. Because Or is used instead of OrElse, every test is
        ' evaluated, and none of them can throw. Example: a year typed as 2O24 fails TryParse and
        ' shows the message.
        If Me.cbUfficioG.SelectedIndex < 1 Or Me.tbAnnoProtocolloG.Text = "" Or Me.tbNumeroProtocolloG.Text = "" Or Not Integer.TryParse(Me.tbAnnoProtocolloG.Text, Nothing) Then
            Funzioni.Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
        Else
            ' CInt cannot fail here because TryParse has already accepted the year text; the
            ' office, year and number from the register header are copied into the new record when
            ' it is created.
            MovimentiG.Add(New tmpMovimentoG(Date.Today, Me.cbUfficioG.SelectedValue.ToString, CInt(Me.tbAnnoProtocolloG.Text), Me.tbNumeroProtocolloG.Text))
            BSMovimentoG.ResetBindings(False)
            VisuaRecordContrassegni(MovimentiG.Count - 1)
        End If
    End Sub

    Private Sub BNGModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGModifica.Click
        VisuaRecordContrassegni(Me.BSMovimentoG.Position)
    End Sub

    Private Sub VisuaRecordContrassegni(Posizione As Integer)
        ' Works like the register D editor, passing the shared MovimentiG list and the row index.
        Dim FR As New fRecordMovimentiG(MovimentiG, Posizione, mApp)
        FR.Text = "Movimentazione contrassegni di stato"
        FR.Icon = Me.Icon
        FR.ShowDialog()
        FR.Dispose()
        gvMovimentiG.Refresh()
    End Sub
#End Region

    ''' <summary>
    ''' Writes the header fields to My.Settings. CShort and CDec throw on text that is not numeric,
    ''' and the Validating handlers below keep tbProgressivoSede and tbCauzioneDisponibile in a
    ''' parseable form. Each combo needs a selected item so that SelectedValue is not Nothing.
    ''' </summary>
    Private Sub SalvaParametri()
        My.Settings.CartellaDestinazione = Me.tbCartellaDestinazione.Text
        My.Settings.CodiceAccisa = Me.tbCodiceAccisa.Text
        My.Settings.CodiceUtenteAbilitato = Me.tbCodiceUA.Text
        My.Settings.CodiceUfficio = Me.cbUfficioRegistro.SelectedValue.ToString
        My.Settings.ProgressivoSede = CShort(Me.tbProgressivoSede.Text)
        My.Settings.CodiceFiscalePartitaIVA = Me.tbCodiceFiscale.Text
        My.Settings.TipoRegistro = Me.cbTipoRegistro.SelectedValue.ToString
        My.Settings.AnnoProtocollo = Me.tbAnnoProtocollo.Text
        My.Settings.NumProtocollo = Me.tbNumProtocollo.Text
        My.Settings.CauzioneDisponibile = CDec(Me.tbCauzioneDisponibile.Text)
        My.Settings.Denominazione = Me.tbDenominazione.Text
        My.Settings.CodiceUfficioG = Me.cbUfficioG.SelectedValue.ToString
        My.Settings.AnnoProtocolloG = Me.tbAnnoProtocolloG.Text
        My.Settings.NumProtocolloG = Me.tbNumeroProtocolloG.Text
        My.Settings.SezioneDoganale = Me.tbSezioneDoganale.Text

        ' The default values offered for new movements are saved here and read back in the same
        ' order by LeggeParametri.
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

        ' Settings are saved first, then the register data goes to its own XML file.
        My.Settings.Save()
        SalvaDatiRegistri()

    End Sub

    Private Sub LeggeParametri()
        ' Runs first so that DatiRegistri is filled before the register G fields are read from it
        ' below.
        CaricaDatiRegistri()

        ' The interchange counter is not persisted and restarts at "1" on every load; it has to be
        ' set before PreparaNomeFlusso, which parses it with CShort.
        Me.tbProgressivoInterchange.Text = "1"

        Me.tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        Me.tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        Me.tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        Me.cbUfficioRegistro.SelectedValue = My.Settings.CodiceUfficio.Trim
        Me.tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        Me.tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
        Me.tbNomeFlusso.Text = PreparaNomeFlusso()
        Me.cbTipoRegistro.SelectedValue = My.Settings.TipoRegistro.Trim
        Me.tbAnnoProtocollo.Text = My.Settings.AnnoProtocollo.Trim
        Me.tbNumProtocollo.Text = My.Settings.NumProtocollo.Trim
        ' Formatted with N2 under the current culture, which matches SoloImporti accepting a comma
        ' as the decimal separator.
        Me.tbCauzioneDisponibile.Text = My.Settings.CauzioneDisponibile.ToString("N2")
        Me.tbDenominazione.Text = My.Settings.Denominazione.Trim

        If DatiRegistri IsNot Nothing Then
            ' Only entries of type XG fill the register G fields; if there are several, the last
            ' one wins.
            For Each DatoRegistro As DatiRegistro In DatiRegistri
                If DatoRegistro.TipoRegistro = "XG" Then
                    Me.cbUfficioG.SelectedValue = DatoRegistro.CodiceUfficio
                    Me.tbAnnoProtocolloG.Text = DatoRegistro.AnnoProtocollo.ToString
                    Me.tbNumeroProtocolloG.Text = DatoRegistro.NumeroProtocollo
                End If
            Next
        Else
            Me.cbUfficioG.SelectedValue = My.Settings.CodiceUfficioG.Trim
            Me.tbAnnoProtocolloG.Text = My.Settings.AnnoProtocolloG.Trim
            Me.tbNumeroProtocolloG.Text = My.Settings.NumProtocolloG.Trim
        End If

        Me.tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim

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

    Private Sub SalvaDatiRegistri()
        Dim PathFile As String = Path.Combine(mApp.CartellaXML, "DatiRegistri.xml")
        ' An empty list writes nothing, so an existing DatiRegistri.xml is left as it is;
        ' otherwise XmlWriter.Create overwrites the file.
        If DatiRegistri.Count > 0 Then
            Using Writer As XmlWriter = XmlWriter.Create(PathFile)
                ' The document is declared standalone, with a single Registri root, and each entry
                ' writes its own element through PreparaXML.
                Writer.WriteStartDocument(True)
                Writer.WriteStartElement("Registri")
                For Each oDatiRegistro As DatiRegistro In DatiRegistri
                    oDatiRegistro.PreparaXML(Writer)
                Next
                Writer.WriteEndElement()
                Writer.WriteEndDocument()
                Writer.Close()
            End Using
        End If
    End Sub

    Private Sub CaricaDatiRegistri()
        ' The list is always replaced, so a failed load leaves the entries added before the
        ' exception instead of stale data.
        DatiRegistri = New List(Of DatiRegistro)
        Try
            Dim Nome As String = Path.Combine(mApp.CartellaXML, "DatiRegistri.xml")
            If File.Exists(Nome) Then
                Dim documento As XElement = XElement.Load(Nome)

                ' Descendants returns elements at every depth, so any child nested inside a
                ' register element would also become a DatiRegistro.
                For Each Elemento As XElement In documento.Descendants
                    DatiRegistri.Add(New DatiRegistro(Elemento))
                Next
            Else
                ' Without the XML file, the list is seeded from the settings: one entry per
                ' register type, including the placeholder with an empty code. Only the type
                ' matching the saved TipoRegistro gets the saved office, year, number and deposit;
                ' the others are blank.
                For Each TipoRegistro As TAXX_CodiceDescrizione In TipiRegistro
                    If TipoRegistro.Codice = My.Settings.TipoRegistro Then
                        ' A year that is not numeric is stored as 0 instead of making CInt throw.
                        If IsNumeric(My.Settings.AnnoProtocollo) Then
                            DatiRegistri.Add(New DatiRegistro(TipoRegistro.Codice, My.Settings.CodiceUfficio, CInt(My.Settings.AnnoProtocollo), My.Settings.NumProtocollo, My.Settings.CauzioneDisponibile, 0))
                        Else
                            DatiRegistri.Add(New DatiRegistro(TipoRegistro.Codice, My.Settings.CodiceUfficio, 0, My.Settings.NumProtocollo, My.Settings.CauzioneDisponibile, 0))
                        End If
                    Else
                        DatiRegistri.Add(New DatiRegistro(TipoRegistro.Codice, "", 0, "", 0, 0))
                    End If
                Next
                ' Any non-empty string compares greater than "", so this checks that an office
                ' code was saved for register G.
                If My.Settings.CodiceUfficioG > "" Then
                    If IsNumeric(My.Settings.AnnoProtocolloG) Then
                        DatiRegistri.Add(New DatiRegistro("XG", My.Settings.CodiceUfficioG, CInt(My.Settings.AnnoProtocolloG), My.Settings.NumProtocolloG, 0, 0))
                    Else
                        DatiRegistri.Add(New DatiRegistro("XG", My.Settings.CodiceUfficioG, 0, My.Settings.NumProtocolloG, 0, 0))
                    End If
                Else
                    DatiRegistri.Add(New DatiRegistro("XG", "", 0, "", 0, 0))
                End If
            End If
        Catch ex As Exception
            ' Any exception, including a malformed file or TipiRegistro still being Nothing, is
            ' reported and not rethrown.
            Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub PreparaCombo()
        ' Each list starts with a placeholder whose code is empty, so index 0 of every combo means
        ' nothing has been chosen.
        Uffici = New List(Of TAXX_CodiceDescrizione)
        Try
            Uffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim Nome As String = Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If File.Exists(Nome) Then
                Dim documento As XElement = XElement.Load(Nome)

                For Each Elemento As XElement In documento.Descendants
                    ' A table element without the Codice or Descrizione attribute throws; the
                    ' catch keeps the entries read so far, and the combo is still bound below.
                    Uffici.Add(New TAXX_CodiceDescrizione(Elemento.Attribute("Codice").Value, Elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        With Me.cbUfficioRegistro
            .DataSource = Uffici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        ' The office table is loaded a second time into its own list, so the two combos do not
        ' share one list and its currency manager; with a shared list, choosing an office in one
        ' combo would change the other.
        UfficiG = New List(Of TAXX_CodiceDescrizione)
        Try
            UfficiG.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim Nome As String = Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If File.Exists(Nome) Then
                Dim documento As XElement = XElement.Load(Nome)
                For Each Elemento As XElement In documento.Descendants
                    UfficiG.Add(New TAXX_CodiceDescrizione(Elemento.Attribute("Codice").Value, Elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        With Me.cbUfficioG
            .DataSource = UfficiG
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TipiRegistro = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRegistro.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            ' If the file is missing, only the placeholder remains in the list.
            Dim Nome As String = Path.Combine(mApp.CartellaXML, "TA15_TipoRegistro.xml")
            If File.Exists(Nome) Then
                Dim documento As XElement = XElement.Load(Nome)

                For Each Elemento As XElement In documento.Descendants
                    TipiRegistro.Add(New TAXX_CodiceDescrizione(Elemento.Attribute("Codice").Value, Elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        With Me.cbTipoRegistro
            .DataSource = TipiRegistro
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub

    Private Sub PreparaDatiFinali()
        ' The count is two plus all movement records across the six lists, all of which must
        ' already exist. Example: C 3, F 0, D 1, E 2, G 0, R 4 gives 2 + 10 = 12.
        Me.tbNumeroRecord.Text = ((2 + MovimentiC.Count + MovimentiF.Count + MovimentiD.Count + MovimentiE.Count + MovimentiG.Count + MovimentiR.Count).ToString)
        Me.tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbNomeFlusso_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
        ' Rebuilds the name only when the box is empty, so a name typed by hand is kept.
        If Me.tbNomeFlusso.Text = "" Then Me.tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Function PreparaNomeFlusso() As String
        ' Flow name is the user code, then month and day of the processing date, then ".C" and the
        ' two-digit interchange counter. Example: code ABC, 5 March and counter 7 give
        ' ABC0305.C07. CShort throws if the counter text is empty.
        Return Me.tbCodiceUA.Text & Me.dtpDataElaborazione.Value.ToString("MMdd") & ".C" & CShort(Me.tbProgressivoInterchange.Text).ToString("00")
    End Function

    Private Sub dtpDataElaborazione_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataElaborazione.ValueChanged
        Me.tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbCodiceUA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
        Me.tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbProgressivoInterchange.KeyPress, tbProgressivoSede.KeyPress, tbSezioneDoganale.KeyPress
        ' Only digits and backspace get through; every other key is marked handled and dropped.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCauzioneDisponibile.KeyPress
        Dim tb As TextBox = CType(sender, TextBox)
        ' Allows one comma only. A dot is turned into a comma when no comma is present yet, so
        ' typing 12.5 gives 12,5.
        If e.KeyChar = Convert.ToChar(",") Then
            If tb.Text.Contains(",") Then e.Handled = True
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If tb.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = ","c
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' This string comparison skips empty text and a lone "0", so the name is not rebuilt while
        ' the user clears the box, which would make CShort fail on an empty string.
        If Me.tbProgressivoInterchange.Text > "0" Then
            Me.tbNomeFlusso.Text = PreparaNomeFlusso()
        End If
    End Sub

    Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
        ' Empty text and "0" fall back to 1; since only digits can be typed, other values reach
        ' PreparaNomeFlusso as typed.
        If Me.tbProgressivoInterchange.Text = "" Then
            Me.tbProgressivoInterchange.Text = "1"
        ElseIf Me.tbProgressivoInterchange.Text = "0" Then
            Me.tbProgressivoInterchange.Text = "1"
        End If
    End Sub

    Private Sub tbProgressivoSede_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoSede.Validating
        ' Applies the same fallback to 1, so CShort in SalvaParametri and GeneraFile gets a value.
        If Me.tbProgressivoSede.Text = "" Then
            Me.tbProgressivoSede.Text = "1"
        ElseIf Me.tbProgressivoSede.Text = "0" Then
            Me.tbProgressivoSede.Text = "1"
        End If
    End Sub

    Private Sub tbCauzioneDisponibile_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCauzioneDisponibile.Validating
        If Me.tbCauzioneDisponibile.Text = "" Then
            Me.tbCauzioneDisponibile.Text = "0,00"
        Else
            Dim Valore As Decimal = 0D
            ' Text that cannot be parsed leaves Valore at 0. With a comma-decimal culture, 1234,5
            ' is reformatted as 1.234,50.
            Decimal.TryParse(Me.tbCauzioneDisponibile.Text, Valore)
            Me.tbCauzioneDisponibile.Text = Valore.ToString("N2")
        End If
    End Sub

    Private Sub GeneraFile()
        ' The current situation is saved before the output is built.
        SalvaSituazione()
        Dim FA As New cAccise
        FA.CodiceUA = Me.tbCodiceUA.Text
        FA.SezioneDoganale = Me.tbSezioneDoganale.Text
        FA.CodiceFiscalePartitaIVA = Me.tbCodiceFiscale.Text
        FA.CartellaDestinazione = Me.tbCartellaDestinazione.Text
        FA.NomeFlusso = Me.tbNomeFlusso.Text
        FA.ProgressivoSede = CShort(Me.tbProgressivoSede.Text)
        ' CInt reads the count that PreparaDatiFinali put in tbNumeroRecord, so that method has to
        ' run first or an empty box makes this throw.
        FA.NumeroRecord = CInt(Me.tbNumeroRecord.Text)
        FA.CodiceAccisa = Me.tbCodiceAccisa.Text
        ' The lists are assigned by reference, so cAccise works on the same record objects the
        ' grids show.
        FA.MovimentiC = MovimentiC
        FA.MovimentiF = MovimentiF
        FA.MovimentiD = MovimentiD
        FA.MovimentiE = MovimentiE
        FA.MovimentiG = MovimentiG
        FA.MovimentiR = MovimentiR

        ' Management type 3 selects the ALCODA file type, and every other value selects ALCOPP.
        If mApp.TipoGestione = 3 Then
            FA.TipoFile = "ALCODA"
        Else
            FA.TipoFile = "ALCOPP"
        End If

        FA.ScriviFile()
        ' The message shown is whatever text ScriviFile left in FA.Messaggio.
        Funzioni.Messaggio(FA.Messaggio, mApp.Titolo)
    End Sub

End Class
