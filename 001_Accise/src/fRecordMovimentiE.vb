' Dialog form that edits one tmpMovimentoE record inside a list handed over by the caller: either
' an existing item chosen by position, or a new one when the position is -1. The constructor
' starts an edit on an existing item. Load then fills three lookup combos from XML files in the
' application's XML folder, binds every control to the list through the BindingSource BS, and
' finally moves BS to the record or adds a new one. Confirm validates the child controls and
' commits with EndEdit, while cancel closes the form and rolls back. The request-type combo
' enables or disables controls by their Tag, and key filters restrict what can be typed in the
' amount and year boxes.
Imports Accise.Libreria

Public Class fRecordMovimentiE
#Region "Proprieta"

    ''' <summary>
    ''' Backing lists of the three combos. Each starts with a placeholder entry, so a combo's
    ''' SelectedIndex is also the index into its list.
    ''' </summary>
    Private TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Private PeriodiRiferimento As List(Of TAXX_CodiceDescrizione)
    Private TributiAlcoli As List(Of TAXX_CodiceDescrizione)

    Private mApp As cApplicazione

    ''' <summary>
    ''' True when the form is adding a new record (mPosition = -1); it is set in PreparaCampi.
    ''' </summary>
    Protected Inserimento As Boolean = False

    ''' <summary>
    ''' List owned by the caller. The form edits its items in place, so changes are visible to the
    ''' caller after closing. mPosition is the edited index, or -1 for a new record.
    ''' </summary>
    Protected oDT As List(Of tmpMovimentoE)
    Protected mPosition As Integer
    Protected mModificato As Boolean = False

#End Region

#Region "Metodi"

    Private Sub New()


        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Public Sub New(ByVal vLista As List(Of tmpMovimentoE), ByVal vPosition As Integer, ByVal vApp As cApplicazione)
        Me.New()

        oDT = vLista
        mPosition = vPosition
        ' Only an existing item has a state to snapshot. A new record is created later by
        ' BS.AddNew in PreparaCampi.
        If mPosition > -1 Then
            oDT.Item(mPosition).InizioModifica()
        End If

        mApp = vApp

    End Sub

#Region "Gestione bottoni di controllo"

    Private Sub pbConferma_MouseEnter(sender As Object, e As EventArgs) Handles pbConferma.MouseEnter
        pbConferma.Image = My.Resources.imgCheck48
    End Sub
    Private Sub pbConferma_MouseLeave(sender As Object, e As EventArgs) Handles pbConferma.MouseLeave
        pbConferma.Image = My.Resources.imgCheck48p
    End Sub

    Private Sub pbAnnulla_MouseEnter(sender As Object, e As EventArgs) Handles pbAnnulla.MouseEnter
        pbAnnulla.Image = My.Resources.imgElimina48
    End Sub

    Private Sub pbAnnulla_MouseLeave(sender As Object, e As EventArgs) Handles pbAnnulla.MouseLeave
        pbAnnulla.Image = My.Resources.imgElimina48p
    End Sub

#End Region

    ''' <summary>
    ''' Loads the three lookup lists and binds each to its combo, showing Descrizione and using
    ''' Codice as the value. A missing file leaves only the placeholder. An element lacking a Codice
    ''' or Descrizione attribute throws on .Value; the error is reported through Errore and the list
    ''' keeps the entries read before it. Descendants walks every nested element, not just direct
    ''' children.
    ''' </summary>
    Private Sub PreparaCombo()

        Dim cb As ComboBox

        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)
        Try
            Dim vElenco As XElement
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim vPath As String = IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            If IO.File.Exists(vPath) Then
                vElenco = XElement.Load(vPath)
                For Each it As XElement In vElenco.Descendants
                    If it.Attribute("Codice").Value = "I" Or it.Attribute("Codice").Value = "C" Then
                        TipiRichiesta.Add(New TAXX_CodiceDescrizione(it.Attribute("Codice").Value, it.Attribute("Descrizione").Value))
                    End If
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        cb = cbTipoRichiesta
        cb.DataSource = TipiRichiesta
        cb.DisplayMember = "Descrizione"
        cb.ValueMember = "Codice"
        cb = Nothing

        PeriodiRiferimento = New List(Of TAXX_CodiceDescrizione)
        Try
            Dim vElenco As XElement
            PeriodiRiferimento.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim vPath As String = IO.Path.Combine(mApp.CartellaXML, "TA09_PeriodoRiferimento.xml")
            If IO.File.Exists(vPath) Then
                vElenco = XElement.Load(vPath)
                For Each it As XElement In vElenco.Descendants
                    PeriodiRiferimento.Add(New TAXX_CodiceDescrizione(it.Attribute("Codice").Value, it.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        cb = cbPeriodoRiferimento
        cb.DataSource = PeriodiRiferimento
        cb.DisplayMember = "Descrizione"
        cb.ValueMember = "Codice"
        cb = Nothing

        TributiAlcoli = New List(Of TAXX_CodiceDescrizione)
        Try
            Dim vElenco As XElement
            TributiAlcoli.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim vPath As String = IO.Path.Combine(mApp.CartellaXML, "TA18_TributoAlcoli.xml")
            If IO.File.Exists(vPath) Then
                vElenco = XElement.Load(vPath)
                For Each it As XElement In vElenco.Descendants
                    TributiAlcoli.Add(New TAXX_CodiceDescrizione(it.Attribute("Codice").Value, it.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        cb = cbImputazioneTributi
        cb.DataSource = TributiAlcoli
        cb.DisplayMember = "Descrizione"
        cb.ValueMember = "Codice"
        cb = Nothing


    End Sub

    ''' <summary>
    ''' Order matters here. The combos need their lists before their SelectedValue bindings can map
    ''' stored codes. PreparaCampi runs last so that positioning or AddNew is shown by the already
    ''' bound controls.
    ''' </summary>
    Private Sub fRecordMovimentiE_Load(sender As Object, e As EventArgs) Handles Me.Load

        PreparaCombo()

        BS.DataSource = oDT
        dtpDataRiferimento.DataBindings.Add(New Binding("Value", BS, "DataRiferimento", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))
        tbAnnoRiferimento.DataBindings.Add(New Binding("Text", BS, "AnnoRiferimento", True))
        tbAccisaDebito.DataBindings.Add(New Binding("Text", BS, "AccisaDebito", True))
        tbCreditiRiaccrediti.DataBindings.Add(New Binding("Text", BS, "CreditiRiaccrediti", True))
        tbStorniMerceResa.DataBindings.Add(New Binding("Text", BS, "StorniMerceResa", True))
        tbTotaleAccisa.DataBindings.Add(New Binding("Text", BS, "TotaleAccisa", True))
        ' The combos bind SelectedValue, so the record stores the Codice, not the description.
        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))
        cbPeriodoRiferimento.DataBindings.Add(New Binding("SelectedValue", BS, "PeriodoRiferimento", True))
        cbImputazioneTributi.DataBindings.Add(New Binding("SelectedValue", BS, "ImputazioneTributi", True))

        PreparaCampi()

    End Sub

    Private Sub pbConferma_Click(sender As Object, e As EventArgs) Handles pbConferma.Click
        SalvaChiudi()

    End Sub

    Private Sub pbAnnulla_Click(sender As Object, e As EventArgs) Handles pbAnnulla.Click
        AnnullaChiudi()

    End Sub

    Private Sub SalvaChiudi()
        ' ValidateChildren raises Validating on the child controls; if any handler cancels, the
        ' form stays open and nothing is committed.
        If ControlloDati() Then
            ' Commits the pending edit on the current item, including a record created by AddNew.
            BS.EndEdit()
            'Salva i dati in base ai dati in input.
            mModificato = False
            Chiudi()
        End If
    End Sub

    Private Function ControlloDati() As Boolean
        Return Me.ValidateChildren()
    End Function

    ''' <summary>
    ''' Matches the signature of a Predicate(Of tmpMovimentoE). The comparison uses the full
    ''' DateTime, so a differing time of day gives False.
    ''' </summary>
    Private Function CercaPerData(ByVal ele As tmpMovimentoE) As Boolean
        If ele.DataRiferimento = Me.dtpDataRiferimento.Value Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub AnnullaChiudi()
        mModificato = False
        Chiudi()
        ' The branch mirrors the constructor: position -1 means the record came from BS.AddNew
        ' rather than from InizioModifica.
        If mPosition > -1 Then
            ' Rolls back the edit begun in the constructor; a new record has no earlier state to
            ' restore, so it is removed from the list again.
            oDT.Item(mPosition).AnnullaModifica()
        Else
            BS.CancelEdit()
        End If

    End Sub

    Private Sub Chiudi()
        Me.Close()
    End Sub

    Private Sub PreparaCampi()
        TT.ToolTipTitle = "Riepilogo dell'accisa"

        ' AddNew appends a new item to the bound list and makes it current; it stays pending until
        ' EndEdit or CancelEdit. Otherwise Position moves the bound controls onto the existing
        ' item.
        If mPosition = -1 Then
            BS.AddNew()
        Else
            BS.Position = mPosition
        End If


        TT.SetToolTip(Me.dtpDataRiferimento, "Data di riferimento")
        TT.SetToolTip(Me.tbAccisaDebito, "Accisa a debito")
        TT.SetToolTip(Me.tbCreditiRiaccrediti, "Crediti/riaccrediti utilizzati")
        TT.SetToolTip(Me.tbStorniMerceResa, "Storni per merci rese ad accisa assolta")
        TT.SetToolTip(Me.tbTotaleAccisa, "Totale accisa a saldo")
        TT.SetToolTip(Me.tbAnnoRiferimento, "Anno di riferimento del riepilogo dell'accisa")

        If mPosition = -1 Then
            Inserimento = True
        Else
            Inserimento = False
        End If
    End Sub

#End Region

    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged
        If cbTipoRichiesta.SelectedIndex > -1 Then
            ' The SelectedIndex indexes TipiRichiesta directly because that list is the combo's
            ' DataSource.
            AbilitaControlli(Me, TipiRichiesta(cbTipoRichiesta.SelectedIndex).Codice)
        End If

    End Sub

    Private Sub AbilitaControlli(ByVal cnt As Control, ByVal Valore As String)
        'abilita solo i controlli il cui Tag contiene il tipo richiesta selezionato
        Dim vControl As Control
        For Each vControl In cnt.Controls

            If vControl.Tag IsNot Nothing Then
                vControl.Enabled = vControl.Tag.ToString.Contains(Valore)
            End If
            If vControl.HasChildren Then
                AbilitaControlli(vControl, Valore)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Amount boxes accept digits, backspace and one comma as the decimal separator, and a dot is
    ''' turned into a comma. For example, with text "12" a "." gives "12,", while with "12,5" both
    ''' "," and "." are rejected. Other control characters, such as Ctrl+C or Ctrl+V, are swallowed
    ''' too.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbTotaleAccisa.KeyPress, tbStorniMerceResa.KeyPress, tbCreditiRiaccrediti.KeyPress, tbAccisaDebito.KeyPress
        Dim contr As TextBox = sender
        If e.KeyChar = Convert.ToChar(",") Then
            If contr.Text.Contains(",") Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If contr.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = ","
            End If
        ElseIf (Not Char.IsDigit(e.KeyChar)) And Not (e.KeyChar = Convert.ToChar(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The year box accepts digits and backspace only, with no length limit applied here.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbAnnoRiferimento.KeyPress
        Dim contr As TextBox = sender
        If (Not Char.IsDigit(e.KeyChar)) And Not (e.KeyChar = Convert.ToChar(Keys.Back)) Then
            e.Handled = True
        End If

    End Sub

End Class
