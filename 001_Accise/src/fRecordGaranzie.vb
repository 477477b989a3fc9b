''' <summary>
''' Edits one tmpGaranzie record in a shared list, where position -1 means a new record and any
''' other value an existing one. On Load, PreparaCombo fills the request-type combo from XML and the
''' fields are bound through BS to the list. PreparaCampi then either appends a new item with
''' BS.AddNew or moves BS to the existing position. Confirm runs ControlloDati, which includes a
''' one-record-per-date check across the list, then commits with BS.EndEdit. Cancel reverts with
''' AnnullaModifica or CancelEdit. Choosing a request type enables only the controls whose Tag
''' contains its code.
''' </summary>
Public Class fRecordGaranzie
    Private TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Private mApp As Libreria.cApplicazione
    Protected Inserimento As Boolean = False
    Protected oDT As List(Of tmpGaranzie)
    Protected mPosition As Integer
    Protected mModificato As Boolean = False

    Private Sub New()
        'This call is required by the Windows Form Designer.
        'Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal vLista As List(Of tmpGaranzie), ByVal vPosition As Integer, ByVal vApp As Libreria.cApplicazione)
        Me.New()
        oDT = vLista : mPosition = vPosition
        ' InizioModifica is called only for an existing record, so that AnnullaChiudi can later
        ' pair it with AnnullaModifica.
        If mPosition > -1 Then oDT(mPosition).InizioModifica()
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

    Private Sub PreparaCombo()
        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)
        Try
            ' The placeholder with an empty code sits at index 0, so combo indexes match
            ' TipiRichiesta indexes, which cbTipoRichiesta_SelectedIndexChanged relies on.
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim xmlFileName As String = IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            If IO.File.Exists(xmlFileName) Then
                Dim xRoot As XElement = XElement.Load(xmlFileName)
                For Each xEle As XElement In xRoot.Descendants()
                    If xEle.Attribute("Codice").Value = "I" Or xEle.Attribute("Codice").Value = "C" Then _
                    TipiRichiesta.Add(New TAXX_CodiceDescrizione(xEle.Attribute("Codice").Value, xEle.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' The combo is bound outside the Try, so it always has at least the placeholder, even when
        ' the XML is missing or fails to load.
        With cbTipoRichiesta
            .DataSource = TipiRichiesta
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub

    Private Sub fRecordGaranzie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PreparaCombo()

        ' PreparaCombo has already run, so the combo has its DataSource and ValueMember in place
        ' before SelectedValue is bound to TipoRichiesta.
        BS.DataSource = oDT
        dtpDataRiferimento.DataBindings.Add(New Binding("Value", BS, "DataRiferimento", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbCoGarante.DataBindings.Add(New Binding("Text", BS, "CoGarante", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))
        tbImpegnato.DataBindings.Add(New Binding("Text", BS, "ImportoImpegnato", True))
        tbSvincolato.DataBindings.Add(New Binding("Text", BS, "ImportoSvincolato", True))
        tbAccettati.DataBindings.Add(New Binding("Text", BS, "ImportoProvvedimentiAccettati", True))
        tbScaduti.DataBindings.Add(New Binding("Text", BS, "ImportoProvvedimentiScaduti", True))
        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))

        ' Runs after the bindings are added, so the AddNew or Position change inside it refreshes
        ' the bound controls.
        PreparaCampi()
    End Sub

    Private Sub pbConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConferma.Click
        SalvaChiudi()
    End Sub

    Private Sub pbAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.Click
        AnnullaChiudi()
    End Sub

    Private Sub SalvaChiudi()
        If ControlloDati() Then
            ' EndEdit writes the pending control values into the current item; a new item added by
            ' AddNew stays in oDT.
            BS.EndEdit()
            mModificato = False
            Chiudi()
        End If
    End Sub

    Private Function ControlloDati() As Boolean
        ' ValidateChildren raises the Validating events of the child controls and returns False if
        ' any of them cancels.
        ControlloDati = ValidateChildren()

        ' The record being edited is itself in oDT (BS.AddNew adds new ones to it), so a count of
        ' 1 is expected. More than 1 means another record has the same DataRiferimento. The match
        ' is on the day, whatever the time of day, and the message shows even when
        ' ValidateChildren already failed.
        If oDT.LongCount(AddressOf CercaPerData) > 1 Then
            Libreria.Funzioni.Messaggio("Inserire un solo record per data di riferimento", mApp.Titolo)
            ControlloDati = False
        End If
    End Function

    Private Function CercaPerData(ByVal ele As tmpGaranzie) As Boolean
        ' Only the date parts are compared, so for example 10:00 and 18:30 on the same day count
        ' as the same date.
        If ele.DataRiferimento.Date = dtpDataRiferimento.Value.Date Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub AnnullaChiudi()
        mModificato = False
        ' The form is closed first and the edit is reverted afterwards.
        Chiudi()
        ' A new record (position -1) is removed from the list again.
        If mPosition > -1 Then oDT(mPosition).AnnullaModifica() Else BS.CancelEdit()
    End Sub

    Private Sub Chiudi()
        Me.Close()
    End Sub

    Private Sub PreparaCampi()
        TT.ToolTipTitle = "Garanzia sulla circolazione"

        If mPosition = -1 Then
            ' AddNew appends an empty item to oDT through BS and makes it current, so the bound
            ' fields start empty.
            BS.AddNew()
        Else
            BS.Position = mPosition
        End If

        TT.SetToolTip(dtpDataRiferimento, "Data di riferimento, corrisponde alla data di spedizione/ricevimento della merce")
        TT.SetToolTip(tbCoGarante, "Codice fiscale del co-garante")
        TT.SetToolTip(tbImpegnato, "Importo complessivamente impegnato per la spedizione")
        TT.SetToolTip(tbSvincolato, "Importo complessivamente svincolato per il rientro delle terze copie")
        TT.SetToolTip(tbAccettati, "Importo complessivo nuovi provvedimenti accettati")
        TT.SetToolTip(tbScaduti, "Importo complessivo provvedimenti scaduti")

        If mPosition = -1 Then
            Inserimento = True
        Else
            Inserimento = False
        End If
    End Sub

    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged
        ' With the placeholder selected, the code is an empty string, and String.Contains("") is
        ' True, so every tagged control becomes enabled.
        If cbTipoRichiesta.SelectedIndex > -1 Then AbilitaControlli(Me, TipiRichiesta(cbTipoRichiesta.SelectedIndex).Codice)
    End Sub

    Private Sub AbilitaControlli(ByVal cnt As Control, ByVal Valore As String)
        For Each ctl As Control In cnt.Controls
            If ctl.Tag IsNot Nothing Then ctl.Enabled = ctl.Tag.ToString.Contains(Valore)
            If ctl.HasChildren Then
                AbilitaControlli(ctl, Valore)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Limits the amount boxes to digits, Backspace and a single comma used as the decimal
    ''' separator. A dot is turned into a comma unless a comma is already present, so typing 12.5
    ''' gives 12,5.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles tbAccettati.KeyPress, tbScaduti.KeyPress, tbSvincolato.KeyPress, tbImpegnato.KeyPress
        Dim TB As TextBox = DirectCast(sender, TextBox)
        If e.KeyChar = Convert.ToChar(",") Then
            If TB.Text.Contains(",") Then e.Handled = True
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If TB.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = Convert.ToChar(",")
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

End Class
