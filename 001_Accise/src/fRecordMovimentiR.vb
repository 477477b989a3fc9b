' Opens one ravvedimento record from a caller-supplied list of tmpMovimentoR for editing, or adds
' a new one when the position is -1. On load, three combo boxes are filled from XML code tables in
' mApp.CartellaXML, every control is bound through BS to the shared list, and PreparaCampi then
' either appends a new item or moves BS to the given position. Confirm runs validation and commits
' the pending edit; cancel closes the form and reverts the existing item or discards the added
' one. Choosing a request type enables only the controls whose Tag contains that type's code.
Imports System.Windows.Forms
Imports Accise.Libreria
Imports System.Data.Linq

Public Class fRecordMovimentiR
    ''' <summary>
    ''' Each list starts with an empty-code placeholder, so its indexes match the bound combo's
    ''' indexes; cbTipoRichiesta_SelectedIndexChanged relies on this.
    ''' </summary>
    Dim TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Dim PeriodiRiferimento As List(Of TAXX_CodiceDescrizione)
    Dim TributiAlcoli As List(Of TAXX_CodiceDescrizione)

#Region "Dichiarazioni"
    Private mApp As cApplicazione
    Protected Inserimento As Boolean
    ''' <summary>
    ''' This is the caller's own list, so confirmed edits and added records appear there directly.
    ''' </summary>
    Protected oDT As List(Of tmpMovimentoR)
    ''' <summary>
    ''' A value of -1 means insertion; any other value is the index of the item being edited in oDT.
    ''' </summary>
    Protected mPosition As Integer
    Protected mModificato As Boolean
#End Region

#Region "Costruttori"
    ''' <summary>
    ''' Reached only through the public constructor's Me.New call, so the flags and designer
    ''' components are set up before the list and position are stored.
    ''' </summary>
    Private Sub New()
        Inserimento = False
        mModificato = False
        InitializeComponent()
    End Sub

    Public Sub New(ByVal vLista As List(Of tmpMovimentoR), ByVal vPosition As Integer, ByVal vApp As cApplicazione)
        ' La chiamata è richiesta da Progettazione Windows Form.
        Me.New()

        oDT = vLista

        mPosition = vPosition

        ' Starts the edit on the existing item; AnnullaChiudi calls AnnullaModifica on the same
        ' item when the user cancels.
        If mPosition > -1 Then
            oDT(mPosition).InizioModifica()
        End If

        mApp = vApp
    End Sub
#End Region

#Region "Creazione del form"

#Region "Funzioni Interne"
    Private Sub pbConferma_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConferma.MouseEnter
        pbConferma.Image = My.Resources.imgCheck48
    End Sub

    Private Sub pbConferma_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConferma.MouseLeave
        pbConferma.Image = My.Resources.imgCheck48p
    End Sub

    Private Sub pbAnnulla_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAnnulla.MouseEnter
        pbAnnulla.Image = My.Resources.imgElimina48
    End Sub

    Private Sub pbAnnulla_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAnnulla.MouseLeave
        pbAnnulla.Image = My.Resources.imgElimina48p
    End Sub

    Private Function CaricaXml(ByVal vPath As String) As System.Xml.Linq.XElement
        ' DTD content is ignored and no resolver is set, so reading a table file fetches no
        ' external DTD or entity.
        Dim mSettings As New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Ignore, .XmlResolver = Nothing}
        Using mReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(vPath, mSettings)
            Return System.Xml.Linq.XElement.Load(mReader)
        End Using
    End Function

    ''' <summary>
    ''' Each table gets the placeholder first, then the file's entries if the file exists. A missing
    ''' file leaves only the placeholder. A read error goes to Errore and keeps whatever was added
    ''' before it, and the combo is still bound. Descendants visits every nested element, and each
    ''' one must carry Codice and Descrizione, or the null attribute throws and is caught.
    ''' </summary>
    Private Sub PreparaCombo()
        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))

            Dim mPath As String = System.IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            If System.IO.File.Exists(mPath) Then
                Dim mElemento As System.Xml.Linq.XElement = CaricaXml(mPath)
                For Each el As System.Xml.Linq.XElement In mElemento.Descendants
                    ' Only request types with code "I" or "C" are offered in this form.
                    If el.Attribute("Codice").Value = "I" Or el.Attribute("Codice").Value = "C" Then
                        TipiRichiesta.Add(New TAXX_CodiceDescrizione(el.Attribute("Codice").Value, el.Attribute("Descrizione").Value))
                    End If
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        With cbTipoRichiesta
            .DataSource = TipiRichiesta
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        PeriodiRiferimento = New List(Of TAXX_CodiceDescrizione)
        Try
            PeriodiRiferimento.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))

            Dim mPath As String = System.IO.Path.Combine(mApp.CartellaXML, "TA09_PeriodoRiferimento.xml")
            If System.IO.File.Exists(mPath) Then
                Dim mElemento As System.Xml.Linq.XElement = CaricaXml(mPath)
                For Each el As System.Xml.Linq.XElement In mElemento.Descendants
                    PeriodiRiferimento.Add(New TAXX_CodiceDescrizione(el.Attribute("Codice").Value, el.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        With cbPeriodoRiferimento
            .DataSource = PeriodiRiferimento
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TributiAlcoli = New List(Of TAXX_CodiceDescrizione)
        Try
            TributiAlcoli.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))

            Dim mPath As String = System.IO.Path.Combine(mApp.CartellaXML, "TA18_TributoAlcoli.xml")
            If System.IO.File.Exists(mPath) Then
                Dim mElemento As System.Xml.Linq.XElement = CaricaXml(mPath)
                For Each el As System.Xml.Linq.XElement In mElemento.Descendants
                    TributiAlcoli.Add(New TAXX_CodiceDescrizione(el.Attribute("Codice").Value, el.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        With cbImputazioneTributi
            .DataSource = TributiAlcoli
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub

#End Region

    Private Sub fRecordMovimentiR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PreparaCombo()
        ' The source is set before any binding is added, and every binding passes True for
        ' formatting, so numbers and dates are converted between text and the property types.
        BS.DataSource = oDT

        dtpDataRiferimento.DataBindings.Add(New Binding("Value", BS, "DataRiferimento", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))

        tbAnnoRiferimento.DataBindings.Add(New Binding("Text", BS, "AnnoRiferimento", True))
        tbGiorniInteressi.DataBindings.Add(New Binding("Text", BS, "GiorniInteressi", True))
        tbInteressiDovuti.DataBindings.Add(New Binding("Text", BS, "InteressiDovuti", True))
        tbImportoSanzione.DataBindings.Add(New Binding("Text", BS, "ImportoSanzione", True))
        tbMaggioriTributiDovuti.DataBindings.Add(New Binding("Text", BS, "MaggioriTributiDovuti", True))
        tbPercentualeRiduzione.DataBindings.Add(New Binding("Text", BS, "PercentualeRiduzione", True))
        tbSanzioneMinima.DataBindings.Add(New Binding("Text", BS, "SanzioneMinima", True))
        tbTassoLegale.DataBindings.Add(New Binding("Text", BS, "TassoLegale", True))

        ' The combos bind SelectedValue, which maps to the Codice member set in PreparaCombo, so
        ' the record stores codes, not descriptions.
        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))
        cbPeriodoRiferimento.DataBindings.Add(New Binding("SelectedValue", BS, "PeriodoRiferimento", True))
        cbImputazioneTributi.DataBindings.Add(New Binding("SelectedValue", BS, "ImputazioneTributi", True))

        ' This must run after the bindings exist, so that AddNew or the position change shows the
        ' right record in the bound controls.
        PreparaCampi()

    End Sub

    Private Sub pbConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConferma.Click
        SalvaChiudi()
    End Sub

    Private Sub pbAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAnnulla.Click
        AnnullaChiudi()
    End Sub

#Region "Funzioni Interne Form"
    Private Sub SalvaChiudi()
        ' ValidateChildren raises Validating on the child controls. If any handler cancels,
        ' nothing is committed and the form stays open. EndEdit pushes the pending values into the
        ' item and, for an insertion, keeps the item added by AddNew in the list.
        If ControlloDati() Then
            BS.EndEdit()
            mModificato = False
            Chiudi()
        End If
    End Sub

    Private Function ControlloDati() As Boolean
        Dim mRet As Boolean
        mRet = Me.ValidateChildren()
        Return mRet
    End Function

    ''' <summary>
    ''' Compares the full DateTime, time part included, with the picker value. Its signature fits
    ''' use as a predicate with List.Find or Exists.
    ''' </summary>
    Private Function CercaPerData(ByVal ele As tmpGaranzie) As Boolean
        If ele.DataRiferimento = dtpDataRiferimento.Value Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' For an insertion, CancelEdit drops the item that BS.AddNew appended in PreparaCampi, so the
    ''' caller's list returns to its original length.
    ''' </summary>
    Private Sub AnnullaChiudi()
        mModificato = False
        Chiudi()
        ' Changes are reverted for an existing record; for a new one the pending added record is
        ' removed.
        If mPosition > -1 Then
            oDT(mPosition).AnnullaModifica()
        Else
            BS.CancelEdit()
        End If
    End Sub

    Private Sub Chiudi()
        Me.Close()
    End Sub

    Private Sub PreparaCampi()
        TT.ToolTipTitle = "Ravvedimento"
        ' AddNew appends a new item to oDT through BS and makes it current. Otherwise the existing
        ' item at mPosition becomes current.
        If mPosition = -1 Then
            BS.AddNew()
        Else
            BS.Position = mPosition
        End If

        TT.SetToolTip(dtpDataRiferimento, "Data di riferimento")
        TT.SetToolTip(tbGiorniInteressi, "N° giorni trascorsi dal termine di pagamento per interessi moratori")
        TT.SetToolTip(tbInteressiDovuti, "Importo interessi moratori dovuti")
        TT.SetToolTip(tbImportoSanzione, "Importo sanzione")
        TT.SetToolTip(tbMaggioriTributiDovuti, "Importo maggiori tributi dovuti")
        TT.SetToolTip(tbPercentualeRiduzione, "Percentuale di riduzione")
        TT.SetToolTip(tbSanzioneMinima, "Sanzione minima")
        TT.SetToolTip(tbTassoLegale, "Tasso legale")
        TT.SetToolTip(tbAnnoRiferimento, "Anno di riferimento del riepilogo")

        If mPosition = -1 Then
            Inserimento = True
        Else
            Inserimento = False
        End If
    End Sub

    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected. Otherwise it indexes TipiRichiesta
        ' directly, because that list is the combo's DataSource in the same order.
        If cbTipoRichiesta.SelectedIndex > -1 Then
            AbilitaControlli(Me, TipiRichiesta(cbTipoRichiesta.SelectedIndex).Codice)
        End If
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively. Each control with a Tag is enabled only if the Tag text
    ''' contains the code. For example, Tag "IC" with code "I" is enabled, and Tag "C" with code "I"
    ''' is disabled. Controls without a Tag are left as they are, but their children are still
    ''' visited.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal cnt As System.Windows.Forms.Control, ByVal Valore As String)
        For Each ctl As Control In cnt.Controls
            If ctl.Tag IsNot Nothing Then
                ctl.Enabled = ctl.Tag.ToString.Contains(Valore)
            End If
            If ctl.HasChildren Then AbilitaControlli(ctl, Valore)
        Next
    End Sub

    ''' <summary>
    ''' Decimal entry with a comma separator. A comma is accepted only once. A dot becomes a comma
    ''' when none is present and is dropped otherwise: "12" plus "." gives "12,", while "12,5" plus
    ''' "." stays "12,5". Digits and backspace pass through, and every other key, including minus,
    ''' is swallowed.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbTassoLegale.KeyPress, tbMaggioriTributiDovuti.KeyPress, tbSanzioneMinima.KeyPress, tbInteressiDovuti.KeyPress, tbImportoSanzione.KeyPress, tbPercentualeRiduzione.KeyPress
        Dim mTxt As TextBox
        mTxt = DirectCast(sender, TextBox)
        If e.KeyChar = Convert.ToChar(",") Then
            If mTxt.Text.Contains(",") Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If mTxt.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = ","c
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The interest day count accepts only digits and backspace, so no separator or sign can be
    ''' typed.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbGiorniInteressi.KeyPress
        Dim mTxt As TextBox
        mTxt = DirectCast(sender, TextBox)
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

#End Region

#End Region

End Class
