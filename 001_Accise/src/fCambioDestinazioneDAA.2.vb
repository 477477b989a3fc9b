' A Windows Forms wizard of three panels (parameters, movements, header record) that the Back and
' Next buttons step through, with each panel enabling its own set of toolbar buttons. Combo boxes
' are filled from XML code tables, and each list starts with an empty-code placeholder; several
' checks rely on that placeholder being at index 0. The transport section edits one grid row at a
' time: selecting a row loads its cells into the fields, and saving writes the fields back to that
' row or to a new one. Application events keep the status strip and the saved settings in step
' with the active company and printer.
Partial Public Class fCambioDestinazioneDAA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fields are set before InitializeComponent, so the panel counter and the panel dictionary
    ''' exist before any designer-wired handler can run. The capacity of 3 matches the three panels
    ''' registered in CaricaPannelli.
    ''' </summary>
    Private Sub New()
        PannelloCorrente = 0
        ElencoPannelli = New Dictionary(Of Integer, Panel)(3)

        ' Durante la progettazione il designer di Windows Form richiede questa chiamata.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the private constructor so the designer setup always runs before the application
    ''' and launcher references are stored.
    ''' </summary>
    Public Sub New(ByVal vApp As Libreria.cApplicazione, ByVal vFormAvvio As fAvvio)
        Me.New()
        mApp = vApp
        mFormAvvio = vFormAvvio
    End Sub

    ''' <summary>
    ''' When the form is integrated with the business data, it shows the active company and writes
    ''' it to the user settings only if it differs, which avoids a needless Save. Otherwise it shows
    ''' the last saved company as plain text, with the link turned off.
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
    ''' Copies every printer and page property into the user settings and saves them, so the choice
    ''' of printer persists between sessions.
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

    ''' <summary>
    ''' Passes the requested company to the application, which then raises its own change
    ''' notifications.
    ''' </summary>
    Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As Aziende.AttivaAziendaEventArgs)
        mApp.ImpostaAzienda(e.AziendaDaAttivare)
    End Sub

    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click
        If Libreria.Funzioni.Messaggio("Ricaricare i dati salvati in precedenza.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
        End If
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        CambiaPannello(-1)
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        CambiaPannello(1)
    End Sub

    ''' <summary>
    ''' Generation needs the user's confirmation first, and then ControlliPreGenerazione must return
    ''' True before GeneraFile runs.
    ''' </summary>
    Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click
        If Libreria.Funzioni.Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            If ControlliPreGenerazione() Then
                GeneraFile()
            End If
        End If
    End Sub

    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click

    End Sub

    Private Sub btnRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRileggi.Click

    End Sub

    ''' <summary>
    ''' The confirmation message is shown only after SalvaSituazione returns.
    ''' </summary>
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If Libreria.Funzioni.Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            SalvaSituazione()
            Libreria.Funzioni.Messaggio("Dati salvati.", mApp.Titolo)
        End If
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click

    End Sub

    ''' <summary>
    ''' The language is copied only when a real entry is selected, because index 0 is the empty
    ''' placeholder added by PreparaCombo.
    ''' </summary>
    Private Sub btnRicopiaDestinatario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicopiaDestinatario.Click
        tbLuogoDestinazioneCAP.Text = tbDestinatarioCAP.Text
        tbLuogoDestinazioneCitta.Text = tbDestinatarioCitta.Text
        tbLuogoDestinazioneCodiceIdentificativo.Text = tbDestinatarioCodiceIdentificativo.Text
        tbLuogoDestinazioneDenominazione.Text = tbDestinatarioDenominazione.Text
        tbLuogoDestinazioneIndirizzo.Text = tbDestinatarioIndirizzo.Text
        tbLuogoDestinazioneNumeroCivico.Text = tbDestinatarioNumeroCivico.Text
        If cbDestinatarioLinguaDescrizioni.SelectedIndex > 0 Then
            cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = cbDestinatarioLinguaDescrizioni.SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' A transport row is written only when a real unit is chosen (index above the placeholder); in
    ''' every case the fields are cleared afterwards. Any exception, including a progressive number
    ''' that cannot be converted to Integer, is reported, and the fields are then left as they were.
    ''' </summary>
    Private Sub btnSalvaTrasporto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaTrasporto.Click
        Try
            Dim NuovaRiga As Integer
            If cbTrasportoUnita.SelectedIndex > 0 Then
                ' An empty progressive marks a new entry. It gets the highest number in the grid
                ' plus one (rows 1 and 3 give 4), and the row is added here so the lookup below
                ' finds it.
                If tbTrasportoProgressivo.Text = "" Then
                    tbTrasportoProgressivo.Text = UltimoProgressivoGriglia(dgvTrasporto).ToString()

                    NuovaRiga = dgvTrasporto.Rows.Add
                    dgvTrasporto.Rows(NuovaRiga).Cells(0).Value = tbTrasportoProgressivo.Text
                End If

                Dim Riga As DataGridViewRow = TrovaRigaGriglia(dgvTrasporto, tbTrasportoProgressivo.Text)
                ' RowTemplate is the "not found" sentinel from TrovaRigaGriglia. A progressive
                ' typed by hand that matches no row gets a new row instead of overwriting the
                ' template.
                If Riga Is dgvTrasporto.RowTemplate Then Riga = dgvTrasporto.Rows(dgvTrasporto.Rows.Add())
                With Riga
                    .Cells(0).Value = tbTrasportoProgressivo.Text

                    ' Unità di trasporto
                    .Cells("UnitaTrasporto").Value = CType(cbTrasportoUnita.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("IdentificativoUnitaTrasporto").Value = tbTrasportoIdentificativoUnita.Text
                    .Cells("IdentificazioneCommercialeSigilli").Value = tbTrasportoIdentificazioneSigilli.Text
                    .Cells("InformazioniSigilli").Value = tbTrasportoInformazioniSigilli.Text
                    .Cells("LinguaSigilli").Value = CType(cbTrasportoLinguaInformazioniSigilli.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("InformazioniAggiuntive").Value = tbTrasportoInformazioniAggiuntive.Text
                    .Cells("LinguaInformazioniAggiuntive").Value = CType(cbTrasportoLinguaInformazioniAggiuntive.SelectedItem, TAXX_CodiceDescrizione).Codice
                End With
            End If

            PulisciCampiTrasporto()
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' This must run only once, because Dictionary.Add throws on a duplicate key. It then shows
    ''' panel 1 by calling CambiaPannello with 0, which moves nowhere and only refreshes.
    ''' </summary>
    Private Sub CaricaPannelli()
        ElencoPannelli.Add(1, pParametri)
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pRecordTesta)

        PannelloCorrente = 1
        CambiaPannello(0)
    End Sub

    ''' <summary>
    ''' The index is clamped to the range 1 to the panel count. On panel 3 of 3, Next leaves it at
    ''' 3; on panel 1, Back leaves it at 1. Only the current panel is made visible and docked to
    ''' fill the form.
    ''' </summary>
    Private Sub CambiaPannello(ByVal Spostamento As Integer)
        Me.Cursor = Cursors.WaitCursor

        If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then PannelloCorrente += 1
        If Spostamento < 0 And PannelloCorrente > 1 Then PannelloCorrente -= 1

        For Each kvp As KeyValuePair(Of Integer, Panel) In ElencoPannelli
            If kvp.Key = PannelloCorrente Then
                kvp.Value.Visible = True
                kvp.Value.Dock = DockStyle.Fill
            Else
                kvp.Value.Visible = False
            End If
        Next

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
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = False
                tssAiuto.Text = "Compilazione variazione DAA elettronico 'IE813'"

                gbDocumentoBusiness.Enabled = True
            ' On the last panel, generation is allowed only when the application reports itself as
            ' activated.
            Case 3
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = True
                btnRileggi.Enabled = False
                btnStampa.Enabled = False
                If mApp.Attivata Then
                    btnGenera.Enabled = True
                Else
                    btnGenera.Enabled = False
                End If
                tssAiuto.Text = ""
        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clearing the progressive makes the next save add a new row rather than update the one just
    ''' edited. The language combos return to the "it" code through the ValueMember set in
    ''' PreparaCombo.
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
    ''' Loads the first selected row into the edit fields. A row with no transport unit, such as the
    ''' grid's empty new row, is skipped, so the fields keep their current content.
    ''' </summary>
    Private Sub SelezionaRigaTrasporto()
        Try
            Dim dgvriga As DataGridViewRow

            If dgvTrasporto.SelectedRows.Count > 0 Then
                dgvriga = dgvTrasporto.SelectedRows(0)

                If dgvriga.Cells("UnitaTrasporto").Value IsNot Nothing Then
                    With dgvriga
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
            Libreria.Funzioni.Errore(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub dgvTrasporto_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTrasporto.RowHeaderMouseClick
        SelezionaRigaTrasporto()
    End Sub

    Private Sub dgvTrasporto_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTrasporto.SelectionChanged
        SelezionaRigaTrasporto()
    End Sub

    ''' <summary>
    ''' Returns 1 for an empty grid, otherwise the largest value in column 0 plus one. Empty cells
    ''' convert to 0, so a blank new row does not affect the maximum.
    ''' </summary>
    Private Function UltimoProgressivoGriglia(ByVal dgv As DataGridView) As Integer
        If dgv.Rows.Count = 0 Then Return 1

        Dim Ultimo As Integer = 0

        For Each dgvriga As DataGridViewRow In dgv.Rows
            If CType(dgvriga.Cells(0).Value, Integer) > Ultimo Then Ultimo = CType(dgvriga.Cells(0).Value, Integer)
        Next

        Return Ultimo + 1
    End Function

    ''' <summary>
    ''' Column 0 is compared as an Integer, so the caller's text must be numeric or the conversion
    ''' throws. If several rows match, the last one wins; if none matches, the grid's RowTemplate is
    ''' returned as the sentinel.
    ''' </summary>
    Private Function TrovaRigaGriglia(ByVal dgv As DataGridView, ByVal riga As Integer) As DataGridViewRow
        Dim dgvriga As DataGridViewRow = dgv.RowTemplate

        For Each dgvr As DataGridViewRow In dgv.Rows
            If CType(dgvr.Cells(0).Value, Integer) = riga Then dgvriga = dgvr
        Next

        Return dgvriga
    End Function

    ''' <summary>
    ''' ElencoCombo is created empty and then filled by TrovaComboBox, starting from the form
    ''' itself. Each combo is made a drop-down list whether or not a table is found for it.
    ''' </summary>
    Private Sub PreparaCombo()
        ' Elenco di tutte le combo presenti nella form, eccetto quelle della griglia
        ElencoCombo = New List(Of ComboBox)
        Try
            TrovaComboBox(Me)
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' ---------------------------------------------------------------
        ' Legge le tabelle a partire dai file XML in cartella DAA e 
        ' le applica ai relativi ComboBox presenti nella form
        ElencoTabelle = New ArrayList
        For Each cboBox As ComboBox In ElencoCombo
            cboBox.DropDownStyle = ComboBoxStyle.DropDownList

            ' The Tag names the table: a Tag of X is read from X.XML in the DAA subfolder of
            ' CartellaXML. Combos without a Tag or without a matching file stay unbound.
            If cboBox.Tag IsNot Nothing Then
                Dim NomeTabella As String
                NomeTabella = CType(cboBox.Tag, String) & ".XML"
                If System.IO.File.Exists(IO.Path.Combine(mApp.CartellaXML, "DAA", NomeTabella)) Then
                    Dim elencoT As New List(Of TAXX_CodiceDescrizione)

                    Try
                        ' The placeholder with an empty code sits at index 0, which is the index
                        ' that other methods treat as "nothing selected".
                        elencoT.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
                        Dim FileXML As String = IO.Path.Combine(mApp.CartellaXML, "DAA", NomeTabella)

                        Dim xR As XElement = XElement.Load(FileXML)
                        ' Descendants visits elements at every depth, and each one must carry
                        ' Codice and Descrizione attributes. A missing attribute throws; the error
                        ' is reported, and the entries read up to that point are still bound
                        ' below.
                        For Each XProdotto As XElement In xR.Descendants
                            elencoT.Add(New TAXX_CodiceDescrizione(XProdotto.Attribute("Codice").Value, XProdotto.Attribute("Descrizione").Value))
                        Next
                    Catch ex As Exception
                        Libreria.Funzioni.Errore(ex, Reflection.MethodBase.GetCurrentMethod)
                    End Try

                    With cboBox
                        .DataSource = elencoT
                        .DisplayMember = "Descrizione"
                        .ValueMember = "Codice"
                    End With
                    ' Every bound list is also kept in ElencoTabelle, in the same order as the
                    ' combos that were bound.
                    ElencoTabelle.Add(elencoT)
                End If
            End If
        Next
    End Sub

End Class
