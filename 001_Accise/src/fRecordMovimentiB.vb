''' <summary>
''' Shows a dialog that edits one tmpMovimentoB record of a list shared with the caller, either an
''' existing item at a given position or a new one added when the position is -1. On Load,
''' PreparaCombo fills the lookup combos from XML files in the application's XML folder. Every
''' control is then bound through the BindingSource BS to the list, and PreparaCampi moves BS to the
''' record or adds a new one. Confirming validates the input, assigns a daily progressive if needed
''' and commits with EndEdit. Cancelling rolls back through AnnullaModifica or CancelEdit. The
''' choice of request type and movement type switches which fields and causal codes are available.
''' </summary>
Public Class fRecordMovimentiB
#Region "Variabili private"
    ''' <summary>
    ''' Each of these lookup lists is built by PreparaCombo with a placeholder first and then the
    ''' XML entries, and becomes the DataSource of one combo, so a combo's SelectedIndex is also an
    ''' index into its list.
    ''' </summary>
    Private TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Private TipiStoccaggio As List(Of TAXX_CodiceDescrizione)
    Private TipiDocumento As List(Of TAXX_CodiceDescrizione)
    Private StatiCEE As List(Of TAXX_CodiceDescrizione)
    Private TipiMovimentazione As List(Of TAXX_CodiceDescrizione)
    Private CausaliCarico As List(Of TAXX_CodiceDescrizione)
    ''' <summary>
    ''' CausaliScarico is also left in the causal combo, disabled, when the movement type is neither
    ''' C nor S.
    ''' </summary>
    Private CausaliScarico As List(Of TAXX_CodiceDescrizione)
    Private PosizioniFiscali As List(Of TAXX_CodiceDescrizione)
    ''' <summary>
    ''' Gives the folder that PreparaCombo reads the XML tables from; it is set in the public
    ''' constructor and is first read at Load.
    ''' </summary>
    Private mApp As Libreria.cApplicazione
#End Region
#Region "Variabili protette"
    Protected Inserimento As Boolean = False
    ''' <summary>
    ''' This is the caller's list, not a copy, so committed edits and records added by BS.AddNew end
    ''' up directly in it.
    ''' </summary>
    Protected oDT As List(Of tmpMovimentoB)
    ''' <summary>
    ''' Index of the record being edited in oDT, or -1 when the dialog creates a new record.
    ''' </summary>
    Protected mPosition As Integer
    Protected mModificato As Boolean = False
#End Region

#Region "Costruttori"
    ''' <summary>
    ''' Only runs the designer initialisation; callers must use the public constructor, which chains
    ''' to this one.
    ''' </summary>
    Private Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Public Sub New(ByVal vLista As List(Of tmpMovimentoB), ByVal vPosition As Integer, ByVal vApp As Libreria.cApplicazione)
        MyClass.New()
        oDT = vLista
        mPosition = vPosition
        ' An existing record opens an edit with InizioModifica so that AnnullaChiudi can roll it
        ' back with AnnullaModifica. A new record does not exist yet at this point.
        If mPosition > -1 Then
            oDT(mPosition).InizioModifica()
        End If
        mApp = vApp

    End Sub
#End Region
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
    ''' Fills the seven lookup lists and binds them to their combos. Each block is independent, so a
    ''' failure in one table is logged and the remaining combos are still prepared.
    ''' </summary>
    Private Sub PreparaCombo()

        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)
        Try
            ' The placeholder with code "" always sits at index 0, which the SelectedIndex = 0
            ' resets in cbTipoMovimentazione_SelectedIndexChanged rely on.
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            Dim mDocument As XElement
            ' A missing file is not an error here: the combo simply offers only the placeholder.
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                ' Descendants returns every nested element, not only direct children, and each one
                ' must carry both attributes. A missing attribute makes .Value throw. The catch
                ' logs it, and the list keeps the entries read before the failing element.
                For Each x In mDocument.Descendants()
                    TipiRichiesta.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbTipoRichiesta
            .DataSource = TipiRichiesta
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TipiStoccaggio = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiStoccaggio.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA04_TipoStoccaggio.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    TipiStoccaggio.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbTipoStoccaggio
            .DataSource = TipiStoccaggio
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TipiDocumento = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiDocumento.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA05_TipoDocumento.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    TipiDocumento.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbTipoDocumento
            .DataSource = TipiDocumento
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        StatiCEE = New List(Of TAXX_CodiceDescrizione)
        Try
            StatiCEE.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA06_StatoCEE.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    ' The state table uses SiglaCEE and Stato attributes, mapped onto Codice and
                    ' Descrizione so that the combo can use the same DisplayMember and ValueMember
                    ' as the others.
                    StatiCEE.Add(New TAXX_CodiceDescrizione(x.Attribute("SiglaCEE").Value, x.Attribute("Stato").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbSiglaCEE
            .DataSource = StatiCEE
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TipiMovimentazione = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiMovimentazione.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA07_TipoMovimentazione.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    TipiMovimentazione.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbTipoMovimentazione
            .DataSource = TipiMovimentazione
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        CausaliCarico = New List(Of TAXX_CodiceDescrizione)
        Try
            CausaliCarico.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA08_CausaleCarico.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    CausaliCarico.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbCausaleMovimentazione
            .DataSource = CausaliCarico
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        CausaliScarico = New List(Of TAXX_CodiceDescrizione)
        Try
            CausaliScarico.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA08_CausaleScarico.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    CausaliScarico.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Rebinding the same combo replaces CausaliCarico. After PreparaCombo the causal combo
        ' therefore shows CausaliScarico until cbTipoMovimentazione_SelectedIndexChanged picks the
        ' list by movement type.
        With cbCausaleMovimentazione
            .DataSource = CausaliScarico
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        PosizioniFiscali = New List(Of TAXX_CodiceDescrizione)
        Try
            PosizioniFiscali.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim NomeFile As String = IO.Path.Combine(mApp.CartellaXML, "TA12_PosizioneFiscale.xml")
            Dim mDocument As XElement
            If IO.File.Exists(NomeFile) Then
                mDocument = XElement.Load(NomeFile)
                For Each x In mDocument.Descendants()
                    PosizioniFiscali.Add(New TAXX_CodiceDescrizione(x.Attribute("Codice").Value, x.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbPosizioneFiscale
            .DataSource = PosizioniFiscali
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub
    ''' <summary>
    ''' The order matters: the combos need their DataSource before their SelectedValue bindings are
    ''' added, and PreparaCampi runs last so that positioning or AddNew happens with every binding
    ''' already in place.
    ''' </summary>
    Private Sub fRecordMovimenti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        PreparaCombo()

        ' All bindings go through BS, so the current record is whatever BS.Position points at.
        BS.DataSource = oDT
        '29/09/11 Impostato il formato short della data e quindi se c'è un'errata formattazione non carica il controllo,
        ' quindi ho dovuto chiamare il render dopo la preparazione delle combo
        'MOVIMENTAZIONE DI PRODOTTI ENERGETICI (in Cadd 1 riga)
        '7) record di tipo D cioè relativo a: 
        '   IMMISSIONE IN CONSUMO e 
        '   LAVORAZIONE INDUSTRIALE di prodotti energetici ed impiego come carburante
        'keyrecord:	1 campo; da 21 a 30 dell'oggetto B
        'dati fissi:	campi: 2; 3; 6; 8; 11; 32
        'campi facoltativi:	7
        'note:	Per gli idrocarburi riconfezionati da soggetti ubicati all'estero, non occorre compilare il campo 4 della casella "Documento"

        dtpDataSpedizione.DataBindings.Add(New Binding("Value", BS, "DataSpedizione", True))
        ' With formatting enabled, the binding converts between the record's typed properties and
        ' the control's Text or Value in both directions.
        dtpDataDocumento.DataBindings.Add(New Binding("Value", BS, "DataDocumento", True))

        tbProgessivoRecord.DataBindings.Add(New Binding("Text", BS, "ProgressivoRecord", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbProdotto_CPA.DataBindings.Add(New Binding("Text", BS, "Prodotto_CPA", True))
        tbProdotto_NC.DataBindings.Add(New Binding("Text", BS, "Prodotto_NC", True))
        tbProdotto_TARIC.DataBindings.Add(New Binding("Text", BS, "Prodotto_TARIC", True))
        tbProdotto_CADD.DataBindings.Add(New Binding("Text", BS, "Prodotto_CADD", True))
        tbmm_codart.DataBindings.Add(New Binding("Text", BS, "mm_codart", True))
        tbQta_Kg.DataBindings.Add(New Binding("Text", BS, "Qta_Kg", True))
        tbQta_Litri.DataBindings.Add(New Binding("Text", BS, "Qta_Litri", True))
        tbDensitaKgLt.DataBindings.Add(New Binding("Text", BS, "DensitaKgLt", True))
        tbQtaConfezione.DataBindings.Add(New Binding("Text", BS, "QtaConfezione", True))
        tbNumeroConfezioni.DataBindings.Add(New Binding("Text", BS, "NumeroConfezioni", True))
        tbtm_tipork.DataBindings.Add(New Binding("Text", BS, "tm_tipork", True))
        tbtm_anno.DataBindings.Add(New Binding("Text", BS, "tm_anno", True))
        tbtm_serie.DataBindings.Add(New Binding("Text", BS, "tm_serie", True))
        tbtm_numdoc.DataBindings.Add(New Binding("Text", BS, "tm_numdoc", True))
        tbmm_riga.DataBindings.Add(New Binding("Text", BS, "mm_riga", True))
        tbNumeroDocumento.DataBindings.Add(New Binding("Text", BS, "NumeroDocumento", True))
        tbAccisaIntestatario.DataBindings.Add(New Binding("Text", BS, "AccisaIntestatario", True))
        tbtm_conto.DataBindings.Add(New Binding("Text", BS, "tm_conto", True))
        tban_descr1.DataBindings.Add(New Binding("Text", BS, "an_descr1", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))

        ' The combos bind SelectedValue, so the record stores the Codice of the chosen item, not
        ' its description.
        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))
        cbTipoStoccaggio.DataBindings.Add(New Binding("SelectedValue", BS, "TipoStoccaggio", True))
        cbTipoDocumento.DataBindings.Add(New Binding("SelectedValue", BS, "TipoDocumento", True))
        cbSiglaCEE.DataBindings.Add(New Binding("SelectedValue", BS, "SiglaCEE", True))

        cbTipoMovimentazione.DataBindings.Add(New Binding("SelectedValue", BS, "TipoMovimentazione", True))
        cbCausaleMovimentazione.DataBindings.Add(New Binding("SelectedValue", BS, "CausaleMovimentazione", True))
        cbPosizioneFiscale.DataBindings.Add(New Binding("SelectedValue", BS, "PosizioneFiscale", True))

        PreparaCampi()
    End Sub
    Private Sub pbConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConferma.Click
        SalvaChiudi()
    End Sub
    Private Sub pbAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAnnulla.Click
        AnnullaChiudi()
    End Sub
    ''' <summary>
    ''' EndEdit writes the bound values into the oDT item only when ControlloDati passes; otherwise
    ''' the form stays open with nothing committed.
    ''' </summary>
    Private Sub SalvaChiudi()
        If ControlloDati() Then
            BS.EndEdit()
            mModificato = False
            Chiudi()
        End If
    End Sub
    Private Function ControlloDati() As Boolean

        ' ValidateChildren raises Validating on the child controls, and its result alone decides
        ' the return value; the progressive numbering below never makes the check fail.
        Dim ok As Boolean = Me.ValidateChildren()

        ' A progressive is assigned only while the field still reads "0" and the movement type is
        ' not G. G records are left at 0, and a number typed by hand is kept.
        If tbProgessivoRecord.Text = "0" _
            AndAlso cbTipoMovimentazione.SelectedValue.ToString() <> "G" Then
            ' For example, if the list already holds records dated on this shipping day with
            ' progressives 1 and 3, UltimoProgressivo returns 3 and the field becomes 4.
            Dim ur As Integer = UltimoProgressivo(dtpDataSpedizione.Value)
            tbProgessivoRecord.Text = (ur + 1).ToString()
        End If

        Return ok
    End Function
#Region "Calcolo del progressivo giornaliero"

    ''' <summary>
    ''' Returns the highest ProgressivoRecord among the list's records whose DataSpedizione falls
    ''' on the day of dt, whatever the time of day. It returns 0 when there is none, so the first
    ''' record of a date gets 1.
    ''' </summary>
    Private Function UltimoProgressivo(ByVal dt As DateTime) As Integer
        ' Starting at 0 makes the first record of a day get 1.
        Dim ur As Integer = 0
        For Each i As tmpMovimentoB In oDT
            If i.DataSpedizione.Date = dt.Date _
                AndAlso i.ProgressivoRecord > ur Then
                ur = i.ProgressivoRecord
            End If
        Next
        Return ur
    End Function
#End Region
    ''' <summary>
    ''' The form is closed first and the record is rolled back afterwards. mModificato is cleared
    ''' just as in SalvaChiudi.
    ''' </summary>
    Private Sub AnnullaChiudi()
        mModificato = False
        Chiudi()
        If mPosition > -1 Then
            ' This undoes the InizioModifica started in the constructor. A new record (position
            ' -1) was never started that way, so it is removed from the list again.
            oDT(mPosition).AnnullaModifica()
        Else
            BS.CancelEdit()
        End If
    End Sub
    Private Sub Chiudi()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Points BS at the record to edit, attaches the field tooltips and records whether this is an
    ''' insertion.
    ''' </summary>
    Private Sub PreparaCampi()
        TT.ToolTipTitle = "Movimentazione prodotti energetici"
        If mPosition = -1 Then
            ' On a BindingSource over a List, AddNew appends a new tmpMovimentoB to oDT and makes
            ' it current; CancelEdit in AnnullaChiudi relies on that pending addition.
            BS.AddNew()
        Else
            BS.Position = mPosition
        End If
        ' Inserisco i ToolTip
        TT.SetToolTip(dtpDataSpedizione, "Data di riferimento, corrisponde alla data di spedizione/ricevimento della merce")
        TT.SetToolTip(dtpDataDocumento, "Data del documento")
        TT.SetToolTip(tbProgessivoRecord, "Progressivo giornaliero")
        TT.SetToolTip(tbProdotto_CPA, "Codifica accise: CPA")
        TT.SetToolTip(tbProdotto_NC, "Codifica accise: Nomenclatura combinata")
        TT.SetToolTip(tbProdotto_TARIC, "Codifica accise: TARIC")
        TT.SetToolTip(tbProdotto_CADD, "Codifica accise: Codici addizionali")
        TT.SetToolTip(tbQta_Kg, "Quantità in chilogrammi")
        TT.SetToolTip(tbQta_Litri, "Quantità in litri a 15°C")
        TT.SetToolTip(tbQtaConfezione, "Quantità nominale confezioni (in litri per i prodotti tassati o tassabili a volume, in chilogrammi per gli altri prodotti)")
        TT.SetToolTip(tbDensitaKgLt, "Densità a 15°C in aria (chilogrammi/litro)")
        TT.SetToolTip(tbNumeroConfezioni, "Numero delle confezioni")
        TT.SetToolTip(tbmm_codart, "Codice prodotto interno")
        ' Inserimento mirrors mPosition: True only for a record created by this dialog.
        If mPosition = -1 Then
            'Movimento creato in inserimento
            Inserimento = True
        Else
            'Movimento precedentemente creato
            Inserimento = False
        End If

    End Sub

    ''' <summary>
    ''' The guard skips the moment when the combo has no selection, which is SelectedIndex -1.
    ''' Otherwise the index is valid in TipiRichiesta because that list is the combo's DataSource.
    ''' </summary>
    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged
        If cbTipoRichiesta.SelectedIndex > -1 Then
            AbilitaControlli(Me, TipiRichiesta(cbTipoRichiesta.SelectedIndex).Codice)
        End If
    End Sub

#Region "attivazione campi"
    ''' <summary>
    ''' Walks the whole control tree recursively and enables each control whose Tag contains the
    ''' request code as a substring. Controls without a Tag are never touched, so their state does
    ''' not depend on the request type. For example, a Tag of "ACD" enables the control for the
    ''' codes A, C, D and CD.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal cnt As Control, ByVal Valore As String)
        For Each ctrl As Control In cnt.Controls
            If Not ctrl.Tag Is Nothing Then
                ctrl.Enabled = ctrl.Tag.ToString().Contains(Valore)
            End If
            If ctrl.HasChildren Then
                AbilitaControlli(ctrl, Valore)
            End If
        Next
    End Sub
#End Region
#Region "Solo importi"

    ''' <summary>
    ''' Restricts the quantity and density boxes to digits, Backspace and a single comma as decimal
    ''' separator. Other keys, including the minus sign, are swallowed by setting Handled.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbQtaConfezione.KeyPress, tbQta_Litri.KeyPress, tbDensitaKgLt.KeyPress, tbQta_Kg.KeyPress
        Dim t As TextBox
        t = CType(sender, TextBox)
        ' A second comma is rejected when the text already holds one.
        If e.KeyChar = Convert.ToChar(",") Then
            If t.Text.Contains(",") Then
                e.Handled = True
            End If
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If t.Text.Contains(",") Then
                e.Handled = True
            Else
                ' A typed dot is turned into a comma, so typing "3." gives "3,". A dot is refused
                ' when a comma already exists.
                e.KeyChar = ","
            End If
        Else
            If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> Convert.ToChar(Keys.Back) Then
                e.Handled = True
            End If
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Selects which causal list applies to the chosen movement type: C takes CausaliCarico, S
    ''' takes CausaliScarico, and any other value disables the causal combo.
    ''' </summary>
    Private Sub cbTipoMovimentazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoMovimentazione.SelectedIndexChanged
        'in VB.NET, utilizzare oggetto.nomecontrollo.SelectedValue e non solo e comando .SelectedItem (come in C#)
        If cbCausaleMovimentazione.DataSource Is Nothing Then
            Exit Sub
        End If
        If cbTipoMovimentazione.SelectedValue.ToString() = "C" Then  ' Carico
            ' The selection is reset to the placeholder before the list is swapped, so a code from
            ' the previous list does not stay selected.
            cbCausaleMovimentazione.SelectedIndex = 0
            cbCausaleMovimentazione.DataSource = CausaliCarico
            cbCausaleMovimentazione.Enabled = True
        ElseIf cbTipoMovimentazione.SelectedValue.ToString() = "S" Then  ' Scarico
            cbCausaleMovimentazione.SelectedIndex = 0
            cbCausaleMovimentazione.DataSource = CausaliScarico
            cbCausaleMovimentazione.Enabled = True
        Else
            ' For other movement types, such as G, the combo keeps CausaliScarico but is disabled,
            ' so the user cannot choose a causal code.
            cbCausaleMovimentazione.SelectedIndex = 0
            cbCausaleMovimentazione.DataSource = CausaliScarico
            cbCausaleMovimentazione.Enabled = False
        End If
    End Sub

End Class
