' Drives a three-step wizard form for a DAA receipt report: it moves between numbered panels, sets
' which toolbar buttons are enabled on each step and keeps the header fields in step. The file
' name is rebuilt from the office code, the processing date and the interchange progressive
' whenever one of them changes. Detail lines are edited in a set of editors and upserted into a
' grid keyed by the unique DAA progressive. Selecting a grid row copies it back into the editors,
' and a per-row dialog edits its list of dissatisfaction reasons. A help label shows guidance for
' the focused control.
Imports System.ComponentModel

Partial Public Class fRicDAA
    Inherits System.Windows.Forms.Form

#Region "Controllo wizard"
    ''' <summary>
    ''' Spostamento only counts by sign: positive steps forward, negative steps back, zero just
    ''' refreshes the current panel. Bounds are 1 and ElencoPannelli.Count, so with three panels and
    ''' PannelloCorrente = 3 a forward step leaves it at 3. This assumes the dictionary keys run
    ''' from 1 to Count.
    ''' </summary>
    Private Sub CambiaPannello(ByVal Spostamento As Integer)
        Try
            ' The Finally block restores the default cursor, so it never stays on WaitCursor after
            ' an error.
            Me.Cursor = Cursors.WaitCursor

            'PANNELLO CORRENTE *********
            If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then
                PannelloCorrente += 1
            End If
            If Spostamento < 0 And PannelloCorrente > 1 Then
                PannelloCorrente -= 1
            End If
            ' Exactly one panel is shown, the one whose key equals PannelloCorrente. It is docked
            ' Fill so it takes the whole client area while the others are hidden.
            For Each pnl As KeyValuePair(Of Integer, Panel) In ElencoPannelli
                If pnl.Key = PannelloCorrente Then
                    pnl.Value.Visible = True
                    pnl.Value.Dock = DockStyle.Fill
                Else
                    pnl.Value.Visible = False
                End If
            Next

            'PULSANTIERA ******************
            Select Case PannelloCorrente
                '1) Selezione tipo operazione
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
                    '2) Compilazione Lettura TXT / XML
                Case 2
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                    btnNuovo.Enabled = False
                    btnApri.Enabled = True
                    btnSalva.Enabled = False
                    ' Re-reading is offered only when the application is integrated with the
                    ' business system or the setting for importing from a text file is on.
                    btnRileggi.Enabled = mApp.IntegratoConBusiness Or My.Settings.ImportaDaFileDiTesto
                    btnGenera.Enabled = False
                    btnStampa.Enabled = False
                    tssAiuto.Text = "Compilazione Rapporto di ricezione / Esportazione 'IE818'"
                    '3) Rettifica DAA
                Case 3
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    btnNuovo.Enabled = False
                    btnApri.Enabled = False
                    btnSalva.Enabled = True
                    btnRileggi.Enabled = False
                    btnStampa.Enabled = False
                    ' Generation on the last step also requires mApp.Attivata.
                    If mApp.Attivata Then
                        btnGenera.Enabled = True
                    Else
                        btnGenera.Enabled = False
                    End If
                    tssAiuto.Text = ""
            End Select
        Catch ex As Exception
            Call Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Builds the file name as office code + processing month and day + ".C" + progressive padded
    ''' to at least two digits. For example, code "ABC", date 7 March and progressive "5" give
    ''' "ABC0307.C05", while a progressive of 123 stays "123". tbProgressivoInterchange must hold a
    ''' whole number in Short range, because Convert.ToInt16 throws on empty or non-numeric text.
    ''' </summary>
    Private Function PreparaNomeFlusso() As String
        Dim mCodiceUA As String = tbCodiceUA.Text
        Dim mDataElab As String = dtpDataElaborazione.Value.ToString("MMdd")
        Dim mHTBC As String = ".C"
        Dim mProgInterch As Short = Convert.ToInt16(tbProgressivoInterchange.Text)
        Return mCodiceUA & mDataElab & mHTBC & mProgInterch.ToString("00")
    End Function

#Region "AIUTO"
    ''' <summary>
    ''' Paired with Controllo_Enter: entering a control shows its help and leaving it clears the
    ''' label.
    ''' </summary>
    Private Sub Controllo_Leave(sender As Object, e As EventArgs)
        MessaggioAiuto("")
    End Sub
    Private Sub Controllo_Enter(sender As Object, e As EventArgs)
        Try
            ' The help text is chosen by the name of the control that raised the event, so
            ' renaming a control silently drops its help. Names not listed fall to Case Else and
            ' clear the label.
            Dim ctrl As Control = DirectCast(sender, Control)
            Select Case ctrl.Name
                Case "tbARCRiferimento" : MessaggioAiuto("R025: Indicare un numero di ARC, presente e valido nella banca dati dei DAA, cui si riferisce l'operazione")
                Case "tbProgressivoDAAUnivoco" : MessaggioAiuto("R032: Indicare un numero progressivo univoco, corrispondente al campo 'Progressivo dettagli del DAA', realmente esistente per il numero di ARC indicato nel campo 'ARC di Riferimento'" &
                                                                vbNewLine & "R033: Indicare il numero progressivo univoco del Dettaglio del DAA elettronico, corrispondente al numero di ARC indicato nel campo 'ARC di Riferimento' e per il quale si è verificato un calo o un'eccedenza.")
                Case "cbTipoDestinazione" : MessaggioAiuto("Quantità litri idrati: Indicare zero come quantità nel caso di tipo movimentazione 'S=Scarico' e tipo documento 'DSN' o 'X-F'")
                Case "tbNumeroProgressivoDAA" : MessaggioAiuto("R028: Indicare il numero progressivo assegnato al DAA e al suo ARC , cui si fa riferimento nel messaggio.")
                Case "tbDestinatarioCodiceIdentificativo" : MessaggioAiuto("R029: Se Testata - Tipo destinazione' del corrispondente DAA, identificato dal numero di ARC indicato, è: 1-Deposito Fiscale, 2-Destinatario Registrato, 3-Destinatario Registrato Temporaneo, 4-Consegna diretta: il numero di registrazione del depositario autorizzato o dello speditore registrato deve essere tra quelli presenti e validi nella banca dati SEED. Se 'Testata - Tipo destinazione' del corrispondente DAA, identificato dal numero di ARC indicato, è 6-Esportazione: indicare il numero identificativo IVA del rappresentante dello speditore presso l'ufficio di esportazione.")
                Case "tbLuogoDestinazioneCodiceIdentificativo" : MessaggioAiuto("R030: Se 'Testata - Tipo destinazione' del corrispondente DAA identificato dal numero di ARC indicato è uguale a 1-Deposito Fiscale: indicare un numero di registrazione del deposito fiscale presente e valido nella banca dati SEED. Se 'Testata - Tipo destinazione' del corrispondente DAA identificato dal numero di ARC indicato è uguale a 2-Destinatario Registrato, 3-Destinatario Registrato Temporaneo, 5-Destinatario Esente: indicare il numero identificativo IVA o qualunque altro identificativo.")
                Case "tbLuogoDestinazioneDenominazione" : MessaggioAiuto("C046: Campo obbligatorio se 'Testata - Tipo destinazione' del corrispondente DAA, identificato dal numero di ARC indicato è uguale a 1-Deposito Fiscale. Campo opzionale se 'Testata - Tipo destinazione' del corrispondente DAA, identificato dal numero di ARC indicato è uguale a 4-Consegna diretta, 2-Destinatario Registrato, 3-Destinatario Registrato Temporaneo, 5-Destinatario Esente. Campo vuoto se 'Testata - Tipo destinazione' del corrispondente DAA, identificato dal numero di ARC indicato è uguale a 6-Esportazione, 8-Destinazione Sconosciuta")
                Case "tbLuogoDestinazioneIndirizzo", "tbLuogoDestinazioneIndirizzo", "tbLuogoDestinazioneCitta", "tbLuogoDestinazioneCAP" : MessaggioAiuto("Numero delle confezioni: Per prodotti sfusi il valore del campo è obbligatoriamente assente. Per prodotti condizionati (contrassegnati o meno) il valore del campo è obbligatorio. Per tipo movimentazione 'G=Giacenza' il valore del campo è obbligatoriamente assente.")
                Case "tbLuogoDestinazioneNumeroCivico" : MessaggioAiuto("C021: Campo opzionale. Se il campo è valorizzato, è necessario che sia presente il campo indirizzo collegato")
                Case "cbLuogoDestinazioneLinguaDescrizioni" : MessaggioAiuto("C012: Campo obbligatorio se è presente uno dei campi descrittivi collegati")
                Case "cbSiglaCEE" : MessaggioAiuto("Provenienza / destinazione della merce: Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute.")
                Case "tbAccisaIntestatario" : MessaggioAiuto("Mittente / Destinatario del prodotto: Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute." & _
                                                              vbNewLine & "Se il campo Tipo documento vale SCF (Scontrino fiscale) il campo non deve essere indicato." & _
                                                              vbNewLine & "Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute. Per tipo documento 'DAC=DAA cumulativo' valore fisso 'CUMULATIVO', per tipo documento 'DSC=DAS collettivo' o 'X-E=Tentata vendita (documento cumulativo)' valore fisso 'DESTINATARI VARI'.")
                Case "cbCausaleMovimentazione" : MessaggioAiuto("Causale di movimentazione: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "cbPosizioneFiscale" : MessaggioAiuto("Codice posizione fiscale: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "tbAccisaErariale" : MessaggioAiuto("Accisa erariale a debito: Il valore del campo è obbligatorio anche se l'accisa è pari a zero. Si intenderà Accisa Sospesa solo nel caso in cui il campo 'Codice posizione Fiscale' vale '002=Accisa sospesa'.")
                'Rapporto di ricezione
                Case Else : MessaggioAiuto("")
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In VB any non-empty string compares greater than "", and Nothing compares as "". So Nothing
    ''' and "" both take the Else branch and return the label to the form's colours with no border.
    ''' </summary>
    Private Sub MessaggioAiuto(pMessaggio As String)
        If pMessaggio > "" Then
            lbAiuto.Text = pMessaggio
            lbAiuto.BorderStyle = BorderStyle.Fixed3D
            lbAiuto.BackColor = Color.LightGoldenrodYellow
        Else
            lbAiuto.Text = ""
            lbAiuto.BorderStyle = BorderStyle.None
            lbAiuto.BackColor = Me.BackColor
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Scans every row and compares the first cell, converted with CInt, to the requested number.
    ''' It does not stop at a match, so with duplicate keys the last matching row is returned. It
    ''' returns Nothing when no row matches.
    ''' </summary>
    Private Function TrovaRigaGriglia(ByVal dgv As DataGridView, ByVal riga As Integer) As DataGridViewRow
        Dim row As DataGridViewRow = Nothing
        For Each r As DataGridViewRow In dgv.Rows
            If CInt(r.Cells(0).Value) = riga Then
                row = r
            End If
        Next
        Return row
    End Function

    ''' <summary>
    ''' Upserts one detail line keyed by the unique DAA progressive: an existing row with that key
    ''' is overwritten, otherwise a new row is appended. Nothing is saved when the progressive is
    ''' empty, but the editors are cleared either way.
    ''' </summary>
    Private Sub btnSalvaDettagliDAA_Click(sender As Object, e As EventArgs) Handles btnSalvaDettagliDAA.Click
        Try
            If tbProgressivoDAAUnivoco.Text > "" Then
                Dim row As DataGridViewRow = TrovaRigaGriglia(dgvDettagliNotaRicevimento, tbProgressivoDAAUnivoco.Text)
                If row Is Nothing Then
                    Dim rv As Integer = dgvDettagliNotaRicevimento.Rows.Add
                    dgvDettagliNotaRicevimento.Rows(rv).Cells(0).Value = tbProgressivoDAAUnivoco.Text
                    ' A new row starts with an empty reasons list, so the dialog opened from
                    ' column 1 always receives a list to edit.
                    dgvDettagliNotaRicevimento.Rows(rv).Cells("MotiviInsoddisfazione").Value = New List(Of cMotiviInsoddisfazione)
                    row = dgvDettagliNotaRicevimento.Rows(rv)
                End If
                With row
                    ' Values are stored as the raw text and the combos' SelectedValue. The
                    ' row-selection handlers later convert the quantity cells back with CType(...,
                    ' Decimal).
                    .Cells(0).Value = tbProgressivoDAAUnivoco.Text
                    .Cells("IndicatoreCaloEccedenza").Value = cbIndicatoreCaloEccedenza.SelectedValue
                    .Cells("CaloEccedenzaRilevati").Value = tbCaloEccedenzaRilevati.Text
                    .Cells("CodiceProdottoAccisa").Value = cbCodiceProdottoCPA.SelectedValue
                    .Cells("QuantitaRifiutataAccettata").Value = tbQuantitaRifiutataAccettata.Text
                End With
            End If
            PulisciCampiDettagliDAA()
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Column 1 opens the reasons editor for that row. The cell's list is handed to the dialog, and
    ''' whatever the dialog's MotiviInsoddisfazione holds after it closes is written back, whichever
    ''' way the dialog was closed. The form is disposed only after that value has been read.
    ''' </summary>
    Private Sub dgvDettagliNotaRicevimento_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDettagliNotaRicevimento.CellContentClick
        If e.ColumnIndex = 1 Then
            Dim fMI As New fMotiviInsoddisfazione(mApp)
            fMI.MotiviInsoddisfazione = dgvDettagliNotaRicevimento.Rows(e.RowIndex).Cells("MotiviInsoddisfazione").Value
            fMI.ShowDialog(Me)
            dgvDettagliNotaRicevimento.Rows(e.RowIndex).Cells("MotiviInsoddisfazione").Value = fMI.MotiviInsoddisfazione
            fMI.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Copies the first selected row back into the editors so it can be changed and saved again
    ''' with btnSalvaDettagliDAA.
    ''' </summary>
    Private Sub dgvDettagliNotaRicevimento_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvDettagliNotaRicevimento.RowHeaderMouseClick
        Try
            If dgvDettagliNotaRicevimento.SelectedRows.Count > 0 Then
                With dgvDettagliNotaRicevimento.SelectedRows(0)
                    ' Rows with no IndicatoreCaloEccedenza value, such as a fresh row that was
                    ' never filled in, are skipped so the editors are not overwritten with empty
                    ' data.
                    If .Cells("IndicatoreCaloEccedenza").Value IsNot Nothing Then
                        tbProgressivoDAAUnivoco.Text = .Cells(0).Value
                        cbIndicatoreCaloEccedenza.SelectedValue = CStr(.Cells("IndicatoreCaloEccedenza").Value)
                        ' Quantities are shown with three decimals in the current culture's
                        ' format, so a stored "2" appears as 2.000 or 2,000.
                        tbCaloEccedenzaRilevati.Text = CType(.Cells("CaloEccedenzaRilevati").Value, Decimal).ToString("N3")
                        cbCodiceProdottoCPA.SelectedValue = CStr(.Cells("CodiceProdottoAccisa").Value)
                        tbQuantitaRifiutataAccettata.Text = CType(.Cells("QuantitaRifiutataAccettata").Value, Decimal).ToString("N3")
                    End If
                End With
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same row-to-editors copy as the header click, so keyboard and programmatic
    ''' selection changes also fill the editors.
    ''' </summary>
    Private Sub dgvDettagliNotaRicevimento_SelectionChanged(sender As Object, e As EventArgs) Handles dgvDettagliNotaRicevimento.SelectionChanged
        Try
            If dgvDettagliNotaRicevimento.SelectedRows.Count > 0 Then
                With dgvDettagliNotaRicevimento.SelectedRows(0)
                    If .Cells("IndicatoreCaloEccedenza").Value IsNot Nothing Then
                        tbProgressivoDAAUnivoco.Text = .Cells(0).Value
                        cbIndicatoreCaloEccedenza.SelectedValue = CStr(.Cells("IndicatoreCaloEccedenza").Value)
                        tbCaloEccedenzaRilevati.Text = CType(.Cells("CaloEccedenzaRilevati").Value, Decimal).ToString("N3")
                        cbCodiceProdottoCPA.SelectedValue = CStr(.Cells("CodiceProdottoAccisa").Value)
                        tbQuantitaRifiutataAccettata.Text = CType(.Cells("QuantitaRifiutataAccettata").Value, Decimal).ToString("N3")
                    End If
                End With
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub tbProgressivoInterchange_TextChanged(sender As Object, e As EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' The string comparison skips empty text and a lone "0", so PreparaNomeFlusso is not
        ' called while the field is cleared during typing.
        If tbProgressivoInterchange.Text > "0" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbProgressivoInterchange_Validating(sender As Object, e As CancelEventArgs) Handles tbProgressivoInterchange.Validating
        ' On leaving the field, an empty value or 0 becomes 1. Setting Text raises TextChanged,
        ' which then rebuilds the file name with the new progressive.
        If tbProgressivoInterchange.Text = "" Then
            tbProgressivoInterchange.Text = "1"
        ElseIf tbProgressivoInterchange.Text = "0" Then
            tbProgressivoInterchange.Text = "1"
        End If
    End Sub
    Private Sub SoloNumeri_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbProgressivoSede.KeyPress, tbSezioneDoganale.KeyPress, tbProgressivoInterchange.KeyPress
        ' Only digit keys and backspace (character 8) get through; setting Handled discards every
        ' other key for the three numeric fields.
        If Not (Char.IsDigit(e.KeyChar)) And Not (e.KeyChar = Convert.ToChar(8)) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' A change to the date or to the office code rebuilds the file name at once.
    ''' </summary>
    Private Sub dtpDataElaborazione_ValueChanged(sender As Object, e As EventArgs) Handles dtpDataElaborazione.ValueChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbCodiceUA_TextChanged(sender As Object, e As EventArgs) Handles tbCodiceUA.TextChanged
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub
    Private Sub tbNomeFlusso_GotFocus(sender As Object, e As EventArgs) Handles tbNomeFlusso.GotFocus
        ' The name is generated on focus only when the box is empty, so a name typed by hand is
        ' not overwritten.
        If tbNomeFlusso.Text = "" Then
            tbNomeFlusso.Text = PreparaNomeFlusso()
        End If
    End Sub

    Private Sub cbEsitoGlobaleRicezione_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEsitoGlobaleRicezione.SelectedIndexChanged
        ' The rejected/accepted quantity is editable only when the overall receipt outcome has the
        ' value "4". Every other outcome disables it.
        If cbEsitoGlobaleRicezione.SelectedValue.ToString = "4" Then
            tbQuantitaRifiutataAccettata.Enabled = True
        Else
            tbQuantitaRifiutataAccettata.Enabled = False
        End If
    End Sub
End Class
