''' <summary>
''' A dialog for editing one tmpMovimentoD inside a list owned by the caller: either the entry at a
''' given index or a new entry appended to the list. The constructor stores the list, the index and
''' the application object, and for an existing entry calls InizioModifica. On Load, four combo
''' boxes are filled from XML lookup files, the controls are bound to the BS binding source over the
''' list, and PreparaCampi then selects or adds the row to edit. Confirm validates the controls,
''' commits with EndEdit and closes. Cancel closes and reverts, either through AnnullaModifica or
''' CancelEdit. The chosen request type enables only the controls whose Tag contains its code.
''' </summary>
Public Class fRecordMovimentiD
    ''' <summary>
    ''' Backs cbTipoRichiesta, with the placeholder at index 0, so combo indexes match this list's
    ''' indexes one to one; cbTipoRichiesta_SelectedIndexChanged relies on that.
    ''' </summary>
    Private TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Private PeriodiRiferimento As List(Of TAXX_CodiceDescrizione)
    Private TributiAlcoli As List(Of TAXX_CodiceDescrizione)
    Private CodiciUffici As List(Of TAXX_CodiceDescrizione)
    Private mApp As Libreria.cApplicazione
    ''' <summary>
    ''' True when the form edits a new entry (position -1); set in PreparaCampi.
    ''' </summary>
    Protected Inserimento As Boolean
    ''' <summary>
    ''' The caller's own list, not a copy. BS edits its items in place, so saved changes are visible
    ''' to the caller.
    ''' </summary>
    Protected oDT As List(Of tmpMovimentoD)
    ''' <summary>
    ''' Index of the entry being edited in oDT, or -1 for a new entry that BS.AddNew appends.
    ''' </summary>
    Protected mPosition As Integer
    Protected mModificato As Boolean
    Private Sub New()
        ' Add any initialization after the InitializeComponent() call.
        Inserimento = False
        mModificato = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the private constructor for designer setup. For an existing entry it then calls
    ''' InizioModifica, so that AnnullaChiudi can later revert it with AnnullaModifica. vPosition
    ''' must be -1 or a valid index of vLista, otherwise Item throws.
    ''' </summary>
    Public Sub New(ByVal vLista As List(Of tmpMovimentoD), ByVal vPosition As Integer, ByVal vApp As Libreria.cApplicazione)
        MyClass.New()

        oDT = vLista
        mPosition = vPosition
        If mPosition > -1 Then oDT.Item(mPosition).InizioModifica()
        mApp = vApp
    End Sub
    Private Sub pbConferma_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConferma.MouseEnter
        pbConferma.Image = My.Resources.imgCheck48
    End Sub
    Private Sub pbConferma_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConferma.MouseLeave
        pbConferma.Image = My.Resources.imgCheck48p
    End Sub
    Private Sub pbAnnulla_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.MouseEnter
        pbAnnulla.Image = My.Resources.imgElimina48
    End Sub
    Private Sub pbAnnulla_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.MouseLeave
        pbAnnulla.Image = My.Resources.imgElimina48p
    End Sub
    ''' <summary>
    ''' Builds the four lookup lists from XML files in mApp.CartellaXML, each starting with a
    ''' placeholder that has an empty code. If a file is missing, only the placeholder remains. If
    ''' reading fails partway, the error is reported and the entries read so far are kept, because
    ''' the combo is bound after the Try in both cases.
    ''' </summary>
    Private Sub PreparaCombo()
        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeXML As String = System.IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            If System.IO.File.Exists(NomeXML) Then
                Dim xDoc As System.Xml.Linq.XElement = System.Xml.Linq.XElement.Load(NomeXML)
                ' Descendants visits every element below the root at any depth. Each element needs
                ' both Codice and Descrizione attributes; a missing one yields Nothing, so .Value
                ' throws and the Catch ends the loop.
                For Each xEle As System.Xml.Linq.XElement In xDoc.Descendants
                    If xEle.Attribute("Codice").Value = "I" Or xEle.Attribute("Codice").Value = "C" Then
                        TipiRichiesta.Add(New TAXX_CodiceDescrizione(xEle.Attribute("Codice").Value, xEle.Attribute("Descrizione").Value))
                    End If
                Next
            End If
        Catch ex As Exception
            Accise.Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbTipoRichiesta
            .DataSource = TipiRichiesta
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        PeriodiRiferimento = New List(Of TAXX_CodiceDescrizione)
        Try
            PeriodiRiferimento.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeXML As String = System.IO.Path.Combine(mApp.CartellaXML, "TA09_PeriodoRiferimento.xml")
            If System.IO.File.Exists(NomeXML) Then
                Dim xDoc As System.Xml.Linq.XElement = System.Xml.Linq.XElement.Load(NomeXML)
                For Each xEle As System.Xml.Linq.XElement In xDoc.Descendants
                    PeriodiRiferimento.Add(New TAXX_CodiceDescrizione(xEle.Attribute("Codice").Value, xEle.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Accise.Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbPeriodoRiferimento
            .DataSource = PeriodiRiferimento
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        TributiAlcoli = New List(Of TAXX_CodiceDescrizione)
        Try
            TributiAlcoli.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeXML As String = System.IO.Path.Combine(mApp.CartellaXML, "TA18_TributoAlcoli.xml")
            If System.IO.File.Exists(NomeXML) Then
                Dim xDoc As System.Xml.Linq.XElement = System.Xml.Linq.XElement.Load(NomeXML)
                For Each xEle As System.Xml.Linq.XElement In xDoc.Descendants
                    TributiAlcoli.Add(New TAXX_CodiceDescrizione(xEle.Attribute("Codice").Value, xEle.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Accise.Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbImputazioneTributi
            .DataSource = TributiAlcoli
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        CodiciUffici = New List(Of TAXX_CodiceDescrizione)
        Try
            CodiciUffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeXML As String = System.IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If System.IO.File.Exists(NomeXML) Then
                Dim xDoc As System.Xml.Linq.XElement = System.Xml.Linq.XElement.Load(NomeXML)
                For Each xEle As System.Xml.Linq.XElement In xDoc.Descendants
                    CodiciUffici.Add(New TAXX_CodiceDescrizione(xEle.Attribute("Codice").Value, xEle.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Accise.Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbCodiceUfficio
            .DataSource = CodiciUffici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub
    ''' <summary>
    ''' Order matters. The combos get their DataSource before their SelectedValue bindings are
    ''' added. All bindings exist before PreparaCampi moves BS or adds the new row, so the controls
    ''' show that row. The True argument enables formatting, so text boxes convert to and from the
    ''' property types.
    ''' </summary>
    Private Sub fRecordMovimentiD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PreparaCombo()
        BS.DataSource = oDT
        dtpDataRiferimento.DataBindings.Add(New Binding("Value", BS, "DataRiferimento", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))
        tbAnnoRiferimento.DataBindings.Add(New Binding("Text", BS, "AnnoRiferimento", True))
        tbImportoComplessivo.DataBindings.Add(New Binding("Text", BS, "ImportoComplessivo", True))
        tbImportoScontato.DataBindings.Add(New Binding("Text", BS, "ImportoScontato", True))
        tbNumeroProtocollo.DataBindings.Add(New Binding("Text", BS, "NumeroProtocollo", True))
        dtpDataProvvedimento.DataBindings.Add(New Binding("Value", BS, "DataProvvedimento", True))
        ' SelectedValue binding matches the entry's code against the Codice values of
        ' TipiRichiesta; a code equal to the empty placeholder code selects the placeholder.
        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))
        cbPeriodoRiferimento.DataBindings.Add(New Binding("SelectedValue", BS, "PeriodoRiferimento", True))
        cbImputazioneTributi.DataBindings.Add(New Binding("SelectedValue", BS, "ImputazioneTributi", True))
        cbCodiceUfficio.DataBindings.Add(New Binding("SelectedValue", BS, "CodiceUfficio", True))
        PreparaCampi()
    End Sub
    Private Sub pbConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConferma.Click
        SalvaChiudi()
    End Sub
    Private Sub pbAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAnnulla.Click
        AnnullaChiudi()
    End Sub
    ''' <summary>
    ''' ValidateChildren runs the Validating handlers of the child controls. Only if all of them
    ''' pass is the pending edit committed to the list and the form closed; otherwise the form stays
    ''' open with the edit pending.
    ''' </summary>
    Private Sub SalvaChiudi()
        If ControlloDati() Then
            BS.EndEdit()
            ' Cleared on both confirm and cancel just before the form closes.
            mModificato = False
            Chiudi()
        End If
    End Sub
    Private Function ControlloDati() As Boolean
        Return Me.ValidateChildren()
    End Function
    Private Function CercaPerData(ByVal ele As tmpMovimentoD) As Boolean
        If ele.DataRiferimento = dtpDataRiferimento.Value Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Discards the edit instead of committing it; an existing entry returns to the state saved by
    ''' InizioModifica in the constructor.
    ''' </summary>
    Private Sub AnnullaChiudi()
        mModificato = False
        Chiudi()
        ' A new record (position -1) is removed from the list again.
        If mPosition > -1 Then oDT.Item(mPosition).AnnullaModifica() Else BS.CancelEdit()
    End Sub
    Private Sub Chiudi()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Chooses the row the bound controls display. For -1, AddNew appends a fresh tmpMovimentoD to
    ''' oDT and makes it current; otherwise the existing index becomes current.
    ''' </summary>
    Private Sub PreparaCampi()
        TT.ToolTipTitle = "Riepilogo crediti e riaccrediti"
        If mPosition = -1 Then
            BS.AddNew()
        Else
            BS.Position = mPosition
        End If
        TT.SetToolTip(dtpDataRiferimento, "Data di riferimento")
        TT.SetToolTip(tbImportoComplessivo, "Importo complessivo")
        TT.SetToolTip(tbImportoScontato, "Importo scontato")
        TT.SetToolTip(dtpDataProvvedimento, "Data del provvedimento")
        TT.SetToolTip(tbNumeroProtocollo, "Numero del provvedimento (Protocollo)")
        TT.SetToolTip(tbAnnoRiferimento, "Anno di riferimento del riepilogo dell'accisa")
        If mPosition = -1 Then
            Inserimento = True
        Else
            Inserimento = False
        End If
    End Sub
    ''' <summary>
    ''' Runs whenever the selection changes, whether by the user or through the binding. The code at
    ''' the same index in TipiRichiesta decides which controls are enabled. String.Contains("") is
    ''' True, so the placeholder enables every tagged control.
    ''' </summary>
    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged
        If cbTipoRichiesta.SelectedIndex > -1 Then
            AbilitaControlli(Me, TipiRichiesta.Item(cbTipoRichiesta.SelectedIndex).Codice)
        End If
    End Sub
    ''' <summary>
    ''' Walks the whole control tree recursively. A control with a Tag is enabled only if its Tag
    ''' text contains the code. For example, with code C a control tagged "IC" is enabled and one
    ''' tagged "I" is disabled. Untagged controls keep their state, but their children are still
    ''' visited.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal cnt As Control, ByVal Valore As String)
        For Each ctrl As Control In cnt.Controls
            If Not ctrl.Tag Is Nothing Then
                ctrl.Enabled = (ctrl.Tag.ToString.Contains(Valore))
            End If
            If ctrl.HasChildren Then AbilitaControlli(ctrl, Valore)
        Next
    End Sub
    ''' <summary>
    ''' Limits the amount boxes to digits, backspace and a single decimal comma. A typed period is
    ''' turned into a comma when the text has none yet, so typing 12.5 gives 12,5. A second comma or
    ''' period is rejected.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbImportoScontato.KeyPress, tbImportoComplessivo.KeyPress
        Dim txbControllo As TextBox = CType(sender, TextBox)
        If e.KeyChar = Convert.ToChar(",") Then
            If txbControllo.Text.Contains(",") Then e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = Convert.ToChar(".") Then
            If txbControllo.Text.Contains(",") Then
                e.Handled = True
                Exit Sub
            Else
                e.KeyChar = ","c
                Exit Sub
            End If
        End If
        ' Any key other than a digit or backspace is swallowed by setting Handled; Char.IsDigit
        ' also accepts Unicode digits outside 0-9.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The protocol number accepts only digits and backspace, with no decimal separator at all.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNumeroProtocollo.KeyPress
        Dim txbControllo As TextBox = CType(sender, TextBox)
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then e.Handled = True
    End Sub
End Class
