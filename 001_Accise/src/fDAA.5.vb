' Part of the DAA form. It saves and restores the sender, dispatch-place, transporter and
' guarantee parameters in application settings, and runs a three-step panel wizard whose buttons
' change at each step. It builds the flow file name from the user code, the date and an
' interchange progressive, limits which keys numeric and amount fields accept, and fills drop-down
' lists from XML code tables. It also keeps a grid of product detail rows keyed by the progressive
' in column 0. PreparaCombo must run before LeggeParametri, because WinForms rejects a
' SelectedValue assignment on a list control that has no ValueMember.
Imports Accise.Libreria
Imports System.Xml
Imports System.IO

Partial Public Class fDAA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the parameter fields from the screen into My.Settings and persists them. Codes that
    ''' come from combo boxes are stored through SelectedValue, so they are stored as codes and not
    ''' as descriptions.
    ''' </summary>
    Private Sub SalvaParametri()
        Try

            My.Settings.CartellaDestinazione = tbCartellaDestinazione.Text
            My.Settings.CodiceAccisa = tbCodiceAccisa.Text
            My.Settings.CodiceUtenteAbilitato = tbCodiceUA.Text
            ' Convert.ToInt16 throws on empty, non-numeric or out-of-range text. The exception
            ' jumps to the Catch block before Save, so nothing assigned in this call is persisted.
            My.Settings.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
            My.Settings.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
            My.Settings.Denominazione = tbDenominazione.Text
            My.Settings.SezioneDoganale = tbSezioneDoganale.Text

            My.Settings.SpeditoreCAP = tbSpeditoreCAP.Text
            My.Settings.SpeditoreCitta = tbSpeditoreCitta.Text
            My.Settings.SpeditoreIndirizzo = tbSpeditoreIndirizzo.Text
            My.Settings.SpeditoreNumeroCivico = tbSpeditoreNumeroCivico.Text

            My.Settings.LuogoSpedizioneCAP = tbLuogoSpedizioneCAP.Text
            My.Settings.LuogoSpedizioneCitta = tbLuogoSpedizioneCitta.Text
            My.Settings.LuogoSpedizioneCodiceIdentificativo = tbLuogoSpedizioneCodiceIdentificativo.Text
            My.Settings.LuogoSpedizioneDenominazione = tbLuogoSpedizioneDenominazione.Text
            My.Settings.LuogoSpedizioneIndirizzo = tbLuogoSpedizioneIndirizzo.Text
            My.Settings.LuogoSpedizioneNumeroCivico = tbLuogoSpedizioneNumeroCivico.Text

            My.Settings.AutoritaCodiceUfficio = tbAutoritaCodiceUfficio.Text

            My.Settings.TrasportatorePartitaIVA = tbTrasportatorePartitaIVA.Text
            My.Settings.TrasportatoreCAP = tbTrasportatoreCAP.Text
            My.Settings.TrasportatoreCitta = tbTrasportatoreCitta.Text
            My.Settings.TrasportatoreDenominazione = tbTrasportatoreDenominazione.Text
            My.Settings.TrasportatoreIndirizzo = tbTrasportatoreIndirizzo.Text
            My.Settings.TrasportatoreNumeroCivico = tbTrasportatoreNumeroCivico.Text

            ' The placeholder item added by PreparaCombo has an empty code, so choosing it stores
            ' the same "" as having no selection at all.
            If cbGaranziaSpeditoreTipologia.SelectedIndex > -1 Then My.Settings.GaranziaSpeditoreTipologia = cbGaranziaSpeditoreTipologia.SelectedValue.ToString Else My.Settings.GaranziaSpeditoreTipologia = ""
            My.Settings.GaranziaSpeditoreCodiceConto = tbGaranziaSpeditoreCodiceConto.Text

            My.Settings.DurataTrasporto = tbDurataTrasporto.Text
            If cbUmDurataTrasporto.SelectedIndex > -1 Then My.Settings.UMDurataTrasporto = cbUmDurataTrasporto.SelectedValue.ToString Else My.Settings.UMDurataTrasporto = ""
            If cbResponsabileTrasporto.SelectedIndex > -1 Then My.Settings.ResponsabileTrasporto = cbResponsabileTrasporto.SelectedValue.ToString Else My.Settings.ResponsabileTrasporto = ""

            ' Only this call writes the settings to storage. Everything assigned above stays in
            ' memory until it runs.
            My.Settings.Save()

        Catch ex As Exception
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the parameter fields from My.Settings, trimming each string. Unlike SalvaParametri, it
    ''' has no Try block, so any exception reaches the caller.
    ''' </summary>
    Private Sub LeggeParametri()

        ' Set first on purpose. Assigning tbCodiceUA further down raises TextChanged, which calls
        ' PreparaNomeFlusso, and that converts this text with Convert.ToInt16. An empty value at
        ' that moment would throw.
        tbProgressivoInterchange.Text = "1"
        tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
        tbNomeFlusso.Text = PreparaNomeFlusso()
        tbDenominazione.Text = My.Settings.Denominazione.Trim
        tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim

        ' The sender's identifier and name are not stored separately. They are taken from the
        ' excise code and the company name loaded just above.
        tbSpeditoreCodiceIdentificativo.Text = tbCodiceAccisa.Text
        tbSpeditoreCAP.Text = My.Settings.SpeditoreCAP.Trim
        tbSpeditoreCitta.Text = My.Settings.SpeditoreCitta.Trim
        tbSpeditoreDenominazione.Text = tbDenominazione.Text
        tbSpeditoreIndirizzo.Text = My.Settings.SpeditoreIndirizzo.Trim
        tbSpeditoreNumeroCivico.Text = My.Settings.SpeditoreNumeroCivico.Trim

        tbLuogoSpedizioneCAP.Text = My.Settings.LuogoSpedizioneCAP.Trim
        tbLuogoSpedizioneCitta.Text = My.Settings.LuogoSpedizioneCitta.Trim
        tbLuogoSpedizioneCodiceIdentificativo.Text = My.Settings.LuogoSpedizioneCodiceIdentificativo.Trim
        tbLuogoSpedizioneDenominazione.Text = My.Settings.LuogoSpedizioneDenominazione.Trim
        tbLuogoSpedizioneIndirizzo.Text = My.Settings.LuogoSpedizioneIndirizzo.Trim
        tbLuogoSpedizioneNumeroCivico.Text = My.Settings.LuogoSpedizioneNumeroCivico.Trim

        tbAutoritaCodiceUfficio.Text = My.Settings.AutoritaCodiceUfficio.Trim

        tbTrasportatorePartitaIVA.Text = My.Settings.TrasportatorePartitaIVA.Trim
        tbTrasportatoreCAP.Text = My.Settings.TrasportatoreCAP.Trim
        tbTrasportatoreCitta.Text = My.Settings.TrasportatoreCitta.Trim
        tbTrasportatoreDenominazione.Text = My.Settings.TrasportatoreDenominazione.Trim
        tbTrasportatoreIndirizzo.Text = My.Settings.TrasportatoreIndirizzo.Trim
        tbTrasportatoreNumeroCivico.Text = My.Settings.TrasportatoreNumeroCivico.Trim

        ' The transporter description language always starts as "it" and is not read from
        ' settings.
        cbTrasportatoreLinguaDescrizioni.SelectedValue = "it"

        ' Selects the item whose Codice matches the stored code. This relies on the ValueMember
        ' "Codice" that PreparaCombo set when it bound the list.
        cbGaranziaSpeditoreTipologia.SelectedValue = My.Settings.GaranziaSpeditoreTipologia.Trim
        tbGaranziaSpeditoreCodiceConto.Text = My.Settings.GaranziaSpeditoreCodiceConto.Trim

        tbDurataTrasporto.Text = My.Settings.DurataTrasporto.Trim
        cbUmDurataTrasporto.SelectedValue = My.Settings.UMDurataTrasporto.Trim
        cbResponsabileTrasporto.SelectedValue = My.Settings.ResponsabileTrasporto.Trim

    End Sub
    ''' <summary>
    ''' Registers the three panels under keys 1 to 3, which are the values PannelloCorrente takes.
    ''' It then shows panel 1 by calling CambiaPannello with 0, which moves nothing.
    ''' </summary>
    Private Sub CaricaPannelli()

        ElencoPannelli.Add(1, pParametri)
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pRecordTesta)

        PannelloCorrente = 1
        CambiaPannello(0)

    End Sub
    ''' <summary>
    ''' Only the sign of Spostamento matters. The current panel moves by at most one step and stays
    ''' between 1 and ElencoPannelli.Count. It then shows only that panel and sets the toolbar
    ''' buttons for that step.
    ''' </summary>
    Private Sub CambiaPannello(ByVal Spostamento As Integer)

        Me.Cursor = Cursors.WaitCursor

        ' With three panels, PannelloCorrente = 3 and Spostamento = +1 leaves it at 3. From 2,
        ' Spostamento = -5 gives 1.
        If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then PannelloCorrente += 1
        If Spostamento < 0 And PannelloCorrente > 1 Then PannelloCorrente -= 1

        ' Every panel other than the current one is hidden. The current one is docked to fill the
        ' form, so only one panel occupies the client area.
        For Each p As KeyValuePair(Of Integer, Panel) In ElencoPannelli
            If p.Key = PannelloCorrente Then
                p.Value.Visible = True
                p.Value.Dock = DockStyle.Fill
            Else
                p.Value.Visible = False
            End If
        Next


        ' Step 1 allows only going forward, step 2 allows both directions, and step 3 allows going
        ' back and saving. A value outside 1 to 3 matches no case and leaves the buttons as they
        ' were.
        Select Case PannelloCorrente
            Case 1
                btnAvanti.Enabled = True
                btnIndietro.Enabled = False
                btnNuovo.Enabled = False
                btnApri.Enabled = False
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
                btnRileggi.Enabled = My.Settings.ImportaDaFileDiTesto
                btnGenera.Enabled = False
                btnStampa.Enabled = False
                tssAiuto.Text = "Compilazione DAA elettronico 'IE815'"
                ' The business-document group box is enabled only on step 2; the other steps do
                ' not touch it.
                gbDocumentoBusiness.Enabled = mApp.IntegratoConBusiness
            Case 3
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = True
                btnRileggi.Enabled = False
                btnStampa.Enabled = False
                ' Generation is possible only on the last step, and only when mApp.Attivata is
                ' true.
                If mApp.Attivata Then btnGenera.Enabled = True Else btnGenera.Enabled = False
                tssAiuto.Text = ""
        End Select
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Rebuilds the name if the user cleared the field, so it is never left empty once it has
    ''' focus.
    ''' </summary>
    Private Sub tbNomeFlusso_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
        If tbNomeFlusso.Text = "" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    ''' <summary>
    ''' Joins the UA code, the processing date as MMdd, ".C" and the interchange progressive padded
    ''' to two digits. For example, "ABC", 5 March and progressive 7 give "ABC0305.C07". A
    ''' progressive of 123 keeps all three digits: "ABC0305.C123".
    ''' </summary>
    Private Function PreparaNomeFlusso() As String


        ' Es: FVC0119.C01

        Dim CodiceUtente As String = tbCodiceUA.Text
        Dim Data As String = dtpDataElaborazione.Value.ToString("MMdd")
        Dim Progressivo As Int16
        Dim PG As String

        Dim NomeFlusso As String

        PG = ".C"

        ' Throws FormatException on empty text and OverflowException above 32767. Callers make
        ' sure the text is set before calling.
        Progressivo = Convert.ToInt16(tbProgressivoInterchange.Text)

        NomeFlusso = CodiceUtente & Data & PG & Progressivo.ToString("00")

        Return NomeFlusso

    End Function
    ''' <summary>
    ''' Changing the date, the UA code or the progressive all rebuild the name, so it always matches
    ''' the fields on screen.
    ''' </summary>
    Private Sub dtpDataElaborazione_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataElaborazione.ValueChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbCodiceUA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    ''' <summary>
    ''' Lets through only digits and Backspace (character 8). Any other key is swallowed by setting
    ''' Handled, so it never reaches the text box.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbProgressivoInterchange.KeyPress _
        , tbProgressivoSede.KeyPress _
        , tbSezioneDoganale.KeyPress _
        , tbNumeroDocumento.KeyPress _
        , tbAnnoDocumento.KeyPress

        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Accepts an amount with a comma as the decimal separator. A "." is turned into "," and at
    ''' most one comma is allowed. For example, typing 1 2 . 5 gives "12,5", and a later "." or ","
    ''' is rejected.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCauzioneDisponibile.KeyPress


        Dim tb As TextBox = CType(sender, TextBox)

        If e.KeyChar = Convert.ToChar(",") Then
            If tb.Text.Contains(",") Then e.Handled = True
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If tb.Text.Contains(",") Then
                e.Handled = True
            Else
                ' KeyPressEventArgs.KeyChar is writable, so the text box receives a comma in place
                ' of the dot.
                e.KeyChar = ","
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' This is a string comparison. "" and "0" are not greater than "0", so the name is not
        ' rebuilt, and the ToInt16 call in PreparaNomeFlusso never sees empty text. "3" or "12"
        ' pass and rebuild the name.
        If tbProgressivoInterchange.Text > "0" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
        ' When the field loses focus, empty or "0" becomes "1", so the progressive left in the
        ' field is 1 or more.
        If tbProgressivoInterchange.Text = "" Then tbProgressivoInterchange.Text = "1" Else If tbProgressivoInterchange.Text = "0" Then tbProgressivoInterchange.Text = "1"
    End Sub
    Private Sub tbProgressivoSede_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoSede.Validating
        If tbProgressivoSede.Text = "" Then tbProgressivoSede.Text = "1" Else If tbProgressivoSede.Text = "0" Then tbProgressivoSede.Text = "1"
    End Sub
    Private Sub tbNumeroDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbNumeroDocumento.Validating
        ' An empty document number becomes "0", so the later CInt in btnCercaDocumento_Click has
        ' text to convert.
        If tbNumeroDocumento.Text = "" Then tbNumeroDocumento.Text = "0"
    End Sub
    Private Sub tbAnnoDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAnnoDocumento.Validating
        ' An empty year defaults to the current year, so the Short conversion in
        ' btnCercaDocumento_Click has a value.
        If tbAnnoDocumento.Text = "" Then tbAnnoDocumento.Text = Today.Year.ToString
    End Sub
    ''' <summary>
    ''' Walks the control tree depth-first and adds every ComboBox found into ElencoCombo. A control
    ''' that has children is searched but not itself tested as a ComboBox.
    ''' </summary>
    Private Sub TrovaComboBox(ByVal ctls As Control)

        For Each ctl As Control In ctls.Controls
            If ctl.HasChildren Then
                TrovaComboBox(ctl)
            Else
                Dim comboCtl As ComboBox = TryCast(ctl, ComboBox)
                If comboCtl IsNot Nothing Then ElencoCombo.Add(comboCtl)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Rebuilds ElencoCombo and ElencoTabelle, then binds each combo whose Tag names a code table
    ''' to the list read from that table's XML file.
    ''' </summary>
    Private Sub PreparaCombo()

        ElencoCombo = New List(Of ComboBox)

        Try
            TrovaComboBox(Me)
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ElencoTabelle = New ArrayList
        Dim xDoc As XElement


        For Each c As ComboBox In ElencoCombo
            ' Every combo becomes a fixed list, including those without a Tag or table file, so
            ' users can only pick items and never type.
            c.DropDownStyle = ComboBoxStyle.DropDownList
            If c.Tag IsNot Nothing Then
                Dim NomeFile As String = CStr(c.Tag) & ".XML"
                ' The file is looked up as Tag & ".XML" inside the DAA subfolder of
                ' mApp.CartellaXML. When the file is missing, the combo stays unbound.
                If File.Exists(Path.Combine(mApp.CartellaXML, "DAA", NomeFile)) Then
                    Dim fx As List(Of TAXX_CodiceDescrizione) = New List(Of TAXX_CodiceDescrizione)
                    Try
                        ' The first entry has an empty code. It shows as the "select an item"
                        ' prompt and is what an unset field resolves to.
                        fx.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
                        Dim PercorsoFile As String = Path.Combine(mApp.CartellaXML, "DAA", NomeFile)
                        xDoc = XElement.Load(PercorsoFile)

                        ' Descendants returns every nested element at any depth, but not the root.
                        ' Each element must have Codice and Descrizione attributes. If one is
                        ' missing, reading Value on Nothing throws, the Catch logs it, and the
                        ' items read so far are still bound.
                        For Each fatt In xDoc.Descendants
                            fx.Add(New TAXX_CodiceDescrizione(fatt.Attribute("Codice").Value, fatt.Attribute("Descrizione").Value))
                        Next

                    Catch ex As Exception
                        Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    End Try
                    ' Binding shows Descrizione but exposes Codice as SelectedValue. That is why
                    ' the settings and the grid store codes.
                    With c
                        .DataSource = fx
                        .DisplayMember = "Descrizione"
                        .ValueMember = "Codice"
                    End With
                    ElencoTabelle.Add(fx)
                End If



            End If


        Next

    End Sub
    ''' <summary>
    ''' Adds or updates a product row. An empty txtProgressivoDAA means a new row, numbered one
    ''' above the highest progressive in the grid. Otherwise the row with that progressive is
    ''' overwritten.
    ''' </summary>
    Private Sub btnSalvaDettagliDAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaDettagliDAA.Click
        Try
            ' String comparison: any non-empty NC code passes. With no NC code nothing is written,
            ' but the detail fields are still cleared below.
            If tbProdotto_NC.Text > "" Then

                Dim iProg As Integer
                If txtProgressivoDAA.Text = "" Then
                    txtProgressivoDAA.Text = UltimoProgressivoGriglia(dgvDettagliDAA).ToString
                    iProg = dgvDettagliDAA.Rows.Add()
                    dgvDettagliDAA.Rows(iProg).Cells(0).Value = txtProgressivoDAA.Text
                    ' A new row gets empty packaging and wine-treatment lists.
                    ' dgvDettagliDAA_CellContentClick later reads the packaging list from this
                    ' cell.
                    dgvDettagliDAA.Rows(iProg).Cells("Imballaggi").Value = New List(Of cImballaggi)
                    dgvDettagliDAA.Rows(iProg).Cells("TrattamentiVino").Value = New List(Of cTrattamentiVino)
                End If

                ' Reads the row back by its progressive, so the same writes below serve both a new
                ' row and an existing one.
                Dim r As DataGridViewRow = TrovaRigaGriglia(dgvDettagliDAA, CInt(txtProgressivoDAA.Text))
                With r
                    .Cells(0).Value = txtProgressivoDAA.Text
                    .Cells("CodiceCPA").Value = tbProdotto_CPA.Text
                    .Cells("CodiceNC").Value = tbProdotto_NC.Text
                    .Cells("CodiceTARIC").Value = tbProdotto_TARIC.Text
                    .Cells("CodiceCADD").Value = tbProdotto_CADD.Text
                    .Cells("CodiceAAMS").Value = tbProdotto_AAMS.Text
                    .Cells("Quantita").Value = tbQuantita.Text
                    .Cells("PesoLordo").Value = tbPesoLordo.Text
                    .Cells("PesoNetto").Value = tbPesoNetto.Text
                    .Cells("Densita").Value = tbDensita.Text
                    .Cells("GradoAlcolico").Value = tbGradoAlcolico.Text
                    .Cells("GradoPlato").Value = tbGradoPlato.Text
                    If ckUsoContrassegnoFiscale.Checked Then
                        .Cells("UsoContrassegnoFiscale").Value = "1"
                    Else
                        .Cells("UsoContrassegnoFiscale").Value = "0"
                    End If
                    .Cells("ContrassegnoFiscale").Value = tbContrassegnoFiscale.Text
                    ' Every combo used here must have a selection. A Nothing SelectedItem makes
                    ' .Codice throw, which leaves the row partly written and skips the clearing
                    ' step.
                    .Cells("LinguaContrassegnoFiscale").Value = CType(cbLinguaContrassegnoFiscale.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("DenominazioneOrigine").Value = tbDenominazioneOrigine.Text
                    .Cells("LinguaDenominazioneOrigine").Value = CType(cbLinguaDenominazioneOrigine.SelectedItem, TAXX_CodiceDescrizione).Codice
                    ' An empty producer size is stored as the number 0; otherwise the text is
                    ' stored as typed.
                    If tbDimensioniProduttore.Text > "" Then
                        .Cells("DimensioniProduttore").Value = tbDimensioniProduttore.Text
                    Else
                        .Cells("DimensioniProduttore").Value = 0
                    End If
                    .Cells("DescrizioneCommerciale").Value = tbDescrizioneCommerciale.Text
                    .Cells("LinguaDescrizioneCommerciale").Value = CType(cbLinguaDescrizioneCommerciale.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("MarchioProdotti").Value = tbMarchioProdotti.Text
                    .Cells("LinguaMarchioProdotti").Value = CType(cbLinguaMarchioProdotti.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("CategoriaVino").Value = CType(cbCategoriaVino.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("ZonaColtivazione").Value = CType(cbZonaColtivazione.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("PaeseTerzoOrigine").Value = CType(cbPaeseTerzoOrigine.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("AltreInformazioni").Value = tbAltreInformazioni.Text
                    .Cells("LinguaAltreInformazioni").Value = CType(cbLinguaAltreInformazioni.SelectedItem, TAXX_CodiceDescrizione).Codice
                End With


            End If

            ' Runs only if every write above succeeded, so after an error the entered values stay
            ' on screen for correction.
            PulisciCampiDettagliDAA()


        Catch ex As Exception
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Clicking a row header and moving the selection both go through SelectionaRiga, so either
    ''' gesture loads the row.
    ''' </summary>
    Private Sub dgvDettagliDAA_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvDettagliDAA.RowHeaderMouseClick
        SelezionaRiga()
    End Sub
    Private Sub dgvDettagliDAA_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDettagliDAA.SelectionChanged
        SelezionaRiga()
    End Sub
    ''' <summary>
    ''' Scans every row and keeps the last one whose column 0 converts to riga. A Nothing cell
    ''' converts to 0. When nothing matches, it returns dgv.RowTemplate and not Nothing.
    ''' </summary>
    Private Function TrovaRigaGriglia(ByVal dgv As DataGridView, ByVal riga As Integer) As DataGridViewRow
        Dim r As DataGridViewRow = dgv.RowTemplate
        For Each dr As DataGridViewRow In dgv.Rows
            If CInt(dr.Cells(0).Value) = riga Then r = dr
        Next
        Return r
    End Function
    ''' <summary>
    ''' Returns 1 for an empty grid, otherwise the highest progressive plus one. Progressives 1, 4
    ''' and 2 give 5; gaps are never reused.
    ''' </summary>
    Private Function UltimoProgressivoGriglia(ByVal dgv As DataGridView) As Integer
        If dgv.Rows.Count = 0 Then Return 1
        Dim i As Integer = 0
        For Each dr As DataGridViewRow In dgv.Rows
            If CInt(dr.Cells(0).Value) > i Then i = CInt(dr.Cells(0).Value)
        Next
        Return i + 1
    End Function
    ''' <summary>
    ''' Opens the product search on the alcohol products table. On OK it copies the four codes into
    ''' the fields and into Prodotto, which is cleared first so nothing from the previous product
    ''' remains. AbilitaCampiProdotto then receives the CPA code.
    ''' </summary>
    Private Sub btnCercaProdotto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaProdotto.Click

        Dim f As Libreria.fZoomProdotti = New fZoomProdotti(mApp, "TA20_ProdottiAlcoli.xml")
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            tbProdotto_CPA.Text = f.ProdottoCPA
            tbProdotto_NC.Text = f.ProdottoNC
            tbProdotto_TARIC.Text = f.ProdottoTARIC
            tbProdotto_CADD.Text = f.ProdottoCADD

            Prodotto.PulisciCampi()

            Prodotto.CPA = tbProdotto_CPA.Text
            Prodotto.NC = tbProdotto_NC.Text
            Prodotto.TARIC = tbProdotto_TARIC.Text
            Prodotto.CADD = tbProdotto_CADD.Text

            AbilitaCampiProdotto(Prodotto.CPA)

        End If
        f.Dispose()
    End Sub
    ''' <summary>
    ''' Column 1 opens the packaging editor on that row's list and stores whatever list the dialog
    ''' holds when it closes. The dialog result is not checked.
    ''' </summary>
    Private Sub dgvDettagliDAA_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDettagliDAA.CellContentClick

        If e.ColumnIndex = 1 Then
            Dim f As fImballaggi = New fImballaggi(mApp)
            f.Imballaggi = CType(dgvDettagliDAA.Rows(e.RowIndex).Cells("Imballaggi").Value, List(Of cImballaggi))
            f.ShowDialog(Me)
            dgvDettagliDAA.Rows(e.RowIndex).Cells("Imballaggi").Value = f.Imballaggi
            f.Dispose()
        End If


    End Sub
    ''' <summary>
    ''' Maps the document-type choice to "B" for index 0 and "A" for index 1; any other index gives
    ''' "". It clears the fields, then runs the document search for the entered year.
    ''' </summary>
    Private Sub btnCercaDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaDocumento.Click

        Dim TipoDocumento As String = ""
        If cbTipoDocumento.SelectedIndex = 0 Then TipoDocumento = "B"
        If cbTipoDocumento.SelectedIndex = 1 Then TipoDocumento = "A"

        PulisciTuttiCampi()

        ' CType of the year text to Short throws if the text is empty. tbAnnoDocumento_Validating
        ' fills in the current year when the field loses focus.
        If ZoomDocumento(TipoDocumento, CType(tbAnnoDocumento.Text, Short)) Then
            ' The check runs after PulisciTuttiCampi, so any grid rows still present then trigger
            ' the question. The default button is No, so merging needs an explicit Yes.
            If dgvDettagliDAA.Rows.Count > 0 Then
                If Messaggio("ATTENZIONE: Sono già presenti dei prodotti in questo DAA. Vuoi aggiungere?", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then CaricaDocumentoBusiness(TipoDocumento, CType(tbAnnoDocumento.Text, Short), tbSerieDocumento.Text, CInt(tbNumeroDocumento.Text))
            Else
                CaricaDocumentoBusiness(TipoDocumento, CType(tbAnnoDocumento.Text, Short), tbSerieDocumento.Text, CInt(tbNumeroDocumento.Text))
            End If
        End If

    End Sub
End Class
