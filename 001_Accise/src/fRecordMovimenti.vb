''' <summary>
''' Dialog for editing one movement record in a caller-owned list of tmpMovimenti: either an
''' existing row, or a new row appended through the BindingSource BS. The constructor takes a
''' snapshot of an existing row with InizioModifica and hooks the help-text handlers. Load fills
''' every lookup combo from XML tables in mApp.CartellaXML, binds the controls to BS and then moves
''' to or adds the record. The combo handlers work as a chain: the request type enables tagged
''' controls and clears fields, the movement type picks the load or unload causale list, and the
''' causale decides whether the counterparty fields are usable. Confirming validates, numbers and
''' commits the record with EndEdit; cancelling closes the form and then restores or drops the row,
''' and TipoFile must be set between construction and showing because Load reads it.
''' </summary>
Public Class fRecordMovimenti
    ''' <summary>
    ''' Each lookup list holds a placeholder with an empty code at index 0, followed by the entries
    ''' read from its XML file. Each list is the DataSource of exactly one combo, so that combo's
    ''' SelectedIndex also indexes the list.
    ''' </summary>
    Private TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Private TipiStoccaggio As List(Of TAXX_CodiceDescrizione)
    Private TipiDocumento As List(Of TAXX_CodiceDescrizione)
    Private TipiRegistro As List(Of TAXX_CodiceDescrizione)
    Private Uffici As List(Of TAXX_CodiceDescrizione)
    Private StatiCEE As List(Of TAXX_CodiceDescrizione)
    Private TipiMovimentazione As List(Of TAXX_CodiceDescrizione)
    ''' <summary>
    ''' The load and unload causale lists share cbCausaleMovimentazione.
    ''' cbTipoMovimentazione_SelectedIndexChanged swaps which list is bound, and
    ''' cbCausaleMovimentazione_SelectedIndexChanged searches the list that matches the movement
    ''' type.
    ''' </summary>
    Private CausaliCarico As List(Of TA21_CausaliMovimentazione)
    Private CausaliScarico As List(Of TA21_CausaliMovimentazione)
    Private PosizioniFiscali As List(Of TAXX_CodiceDescrizione)

    ''' <summary>
    ''' Supplies the folder of the XML lookup files and the title shown with the date validation
    ''' message.
    ''' </summary>
    Private mApp As Libreria.cApplicazione
    ''' <summary>
    ''' Set by PreparaCampi: True when the dialog was opened with position -1 and a new row was
    ''' appended, False when an existing row is edited.
    ''' </summary>
    Protected Inserimento As Boolean

    ''' <summary>
    ''' The caller's list, edited in place: the bindings write into its items, BS.AddNew appends to
    ''' it, and UltimoProgressivo scans it for the highest progressive number.
    ''' </summary>
    Protected oDT As List(Of tmpMovimenti)
    ''' <summary>
    ''' Index of the edited row in oDT, or -1 for a new row. It decides between AddNew and
    ''' positioning in PreparaCampi, and between AnnullaModifica and CancelEdit on cancel.
    ''' </summary>
    Protected mPosition As Integer
    Protected mModificato As Boolean
    ' True while fRecordMovimenti_Load binds the record: the events it raises change no record.
    Private mCaricamento As Boolean
    ''' <summary>
    ''' The constructor resets this to an empty string, so the caller must set it after New and
    ''' before the form loads. PreparaCombo reads it to choose the tax position file, and
    ''' PreparaCampi reads it to enable the excise, hectodegree and alcohol fields.
    ''' </summary>
    Public Property TipoFile As String  ' contiene il nome del file da importare all'interno della cartella Impostazioni.csv 
    ''' <summary>
    ''' Private, so the form can only be built through the public constructor below, which chains
    ''' here so the controls exist before anything else touches them.
    ''' </summary>
    Private Sub New()

        ' All'interno del caricamento chiamare inizializecomponent();
        Inserimento = False
        mModificato = False
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' vPosition must be -1 for a new record or a valid index into vLista. For an existing row,
    ''' InizioModifica is called before any binding exists, so AnnullaModifica can later return the
    ''' row to its state at opening.
    ''' </summary>
    Public Sub New(ByVal vLista As List(Of tmpMovimenti), ByVal vPosition As Integer, ByVal vApp As Libreria.cApplicazione)
        ' All'interno del caricamento chiamare inizializecomponent();
        Me.New()
        oDT = vLista
        mPosition = vPosition
        If mPosition > -1 Then oDT(mPosition).InizioModifica()
        mApp = vApp
        _TipoFile = ""
        ' Runs here, after InitializeComponent has been reached through Me.New, because it walks
        ' the controls that method creates.
        PreparaAiutoControlli(Me)
    End Sub

#Region "Gestione Bottoni"
    ''' <summary>
    ''' The four mouse handlers only swap each picture button between its highlighted and plain
    ''' image while the pointer is over it.
    ''' </summary>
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
#End Region

#Region "Combox"
    ''' <summary>
    ''' Every lookup is built the same way: a placeholder entry with an empty code, then one entry
    ''' per descendant element of the XML file, bound to its combo with Descrizione shown and Codice
    ''' as the value. A missing file leaves only the placeholder. Any error while reading, such as
    ''' an element lacking one of the expected attributes, is reported through
    ''' Libreria.Funzioni.Errore; the list keeps whatever was added before the error, and the combo
    ''' is still bound.
    ''' </summary>
    Private Sub PreparaCombo()
        Dim cb As ComboBox
        'Tipo di Richiesta
        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                ' Descendants returns every element below the root at any depth, not only direct
                ' children, so each nested element must carry both attributes.
                For Each nodo As XElement In x.Descendants
                    TipiRichiesta.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbTipoRichiesta
            .DataSource = TipiRichiesta
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Tutti i Prodotti Alcoli
        TipiStoccaggio = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiStoccaggio.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA16_TipoStoccaggio.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    TipiStoccaggio.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbTipoStoccaggio
            .DataSource = TipiStoccaggio
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Tipo di Documento
        TipiDocumento = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiDocumento.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA05_TipoDocumento.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    TipiDocumento.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbTipoDocumento
            .DataSource = TipiDocumento
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Stati dell'unione Europea SiglaCEE
        StatiCEE = New List(Of TAXX_CodiceDescrizione)
        Try
            StatiCEE.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA06_StatoCEE.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    ' This table takes SiglaCEE as the code and Stato as the shown text, instead
                    ' of Codice and Descrizione.
                    StatiCEE.Add(New TAXX_CodiceDescrizione(nodo.Attribute("SiglaCEE").Value, nodo.Attribute("Stato").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbSiglaCEE
            .DataSource = StatiCEE
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Tipo di movimentazione
        TipiMovimentazione = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiMovimentazione.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA07_TipoMovimentazione.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    TipiMovimentazione.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbTipoMovimentazione
            .DataSource = TipiMovimentazione
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        ' Causale Carico
        CausaliCarico = New List(Of TA21_CausaliMovimentazione)
        Try
            ' The causale placeholder is built with 'N' in both flag arguments. The real entries
            ' are built from their XML element by the TA21_CausaliMovimentazione constructor.
            CausaliCarico.Add(New TA21_CausaliMovimentazione("", "Selezionare un elemento", "N", "N"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA21_CausaleCarico.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    CausaliCarico.Add(New TA21_CausaliMovimentazione(nodo))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' The causale combo is bound to the load list here and rebound to the unload list a few
        ' steps below. After PreparaCombo it therefore shows the unload causali until the movement
        ' type handler changes the list.
        With cbCausaleMovimentazione
            .DataSource = CausaliCarico
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        ' Causale Scarico
        CausaliScarico = New List(Of TA21_CausaliMovimentazione)
        Try
            CausaliScarico.Add(New TA21_CausaliMovimentazione("", "Selezionare un elemento", "N", "N"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA21_CausaleScarico.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    CausaliScarico.Add(New TA21_CausaliMovimentazione(nodo))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' combo delle causali in base al tipo movimento
        With cbCausaleMovimentazione
            .DataSource = CausaliScarico  ' vbenem deve essere cambiata in modo dinamico.
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Posizione Fiscale
        PosizioniFiscali = New List(Of TAXX_CodiceDescrizione)
        Try
            PosizioniFiscali.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA12_PosizioneFiscale.xml")
            ' For TipoFile 'ALCODC' the tax positions come from TA22_PosizioneFiscale.xml instead
            ' of TA12_PosizioneFiscale.xml, so TipoFile must already be set when Load runs.
            If _TipoFile = "ALCODC" Then percorso = IO.Path.Combine(mApp.CartellaXML, "TA22_PosizioneFiscale.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    PosizioniFiscali.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbPosizioneFiscale
            .DataSource = PosizioniFiscali
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Tipo Registro
        TipiRegistro = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRegistro.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA15_TipoRegistro.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    TipiRegistro.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbTipoRegistro
            .DataSource = TipiRegistro
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
        'Uffici 
        Uffici = New List(Of TAXX_CodiceDescrizione)
        Try
            Uffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim percorso As String = IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If IO.File.Exists(percorso) Then
                Dim x As XElement = XElement.Load(percorso)
                For Each nodo As XElement In x.Descendants
                    Uffici.Add(New TAXX_CodiceDescrizione(nodo.Attribute("Codice").Value, nodo.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        With cbUfficioRegistro
            .DataSource = Uffici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub

#End Region
    ''' <summary>
    ''' The order matters here. The combos need their lists before their SelectedValue bindings are
    ''' added. PreparaCampi must run last, because it moves BS to the edited row or appends the new
    ''' one, which refreshes every binding. mCaricamento stays True throughout, so the request-type
    ''' and causale handlers clear no field of the record being shown.
    ''' </summary>
    Private Sub fRecordMovimenti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        mCaricamento = True
        PreparaCombo()
        ' Binding the whole list lets UltimoProgressivo and the combo handlers work on the same
        ' objects; BS.Current is the row being edited.
        BS.DataSource = oDT
        ' The True argument turns on formatting, so each binding converts between the type of the
        ' record property and the control property it feeds.
        dtpDataSpedizione.DataBindings.Add(New Binding("Value", BS, "DataSpedizione", True))
        dtpDataDocumento.DataBindings.Add(New Binding("Value", BS, "DataDocumento", True))
        tbProgessivoRecord.DataBindings.Add(New Binding("Text", BS, "ProgressivoRecord", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbProdotto_CPA.DataBindings.Add(New Binding("Text", BS, "Prodotto_CPA", True))
        tbProdotto_NC.DataBindings.Add(New Binding("Text", BS, "Prodotto_NC", True))
        tbProdotto_TARIC.DataBindings.Add(New Binding("Text", BS, "Prodotto_TARIC", True))
        tbProdotto_CADD.DataBindings.Add(New Binding("Text", BS, "Prodotto_CADD", True))
        tbmm_codart.DataBindings.Add(New Binding("Text", BS, "mm_codart", True))
        tbQta_Lt_Idrati.DataBindings.Add(New Binding("Text", BS, "Qta_Lt_Idrati", True))
        tbQta_Lt_Anidri.DataBindings.Add(New Binding("Text", BS, "Qta_Lt_Anidri", True))
        tbVolumeConfezioni.DataBindings.Add(New Binding("Text", BS, "VolumeConfezioni", True))
        tbNumeroConfezioni.DataBindings.Add(New Binding("Text", BS, "NumeroConfezioni", True))
        tbtm_tipork.DataBindings.Add(New Binding("Text", BS, "tm_tipork", True))
        tbtm_anno.DataBindings.Add(New Binding("Text", BS, "tm_anno", True))
        tbtm_serie.DataBindings.Add(New Binding("Text", BS, "tm_serie", True))
        tbtm_numdoc.DataBindings.Add(New Binding("Text", BS, "tm_numdoc", True))
        tbmm_riga.DataBindings.Add(New Binding("Text", BS, "mm_riga", True))
        tbNumeroDocumento.DataBindings.Add(New Binding("Text", BS, "NumeroDocumento", True))
        tbNumeroDAS.DataBindings.Add(New Binding("Text", BS, "NumeroDAS", True))
        tbAccisaIntestatario.DataBindings.Add(New Binding("Text", BS, "AccisaIntestatario", True))
        tbtm_conto.DataBindings.Add(New Binding("Text", BS, "tm_conto", True))
        tban_descr1.DataBindings.Add(New Binding("Text", BS, "an_descr1", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))
        tbAccisaErariale.DataBindings.Add(New Binding("Text", BS, "AccisaErariale", True))
        tbEttogrado.DataBindings.Add(New Binding("Text", BS, "Ettogrado", True))
        tbGradoAlcolico.DataBindings.Add(New Binding("Text", BS, "GradoAlcolico", True))
        tbAnnoProtocollo.DataBindings.Add(New Binding("Text", BS, "AnnoProtocollo", True))
        tbNumProtocollo.DataBindings.Add(New Binding("Text", BS, "NumeroProtocollo", True))
        tbNumProgressivoDAA.DataBindings.Add(New Binding("Text", BS, "NumProgressivoDAA", True))
        tbNumLocaleDAA.DataBindings.Add(New Binding("Text", BS, "NumLocaleDAA", True))
        tbProgressivoDettagliDAA.DataBindings.Add(New Binding("Text", BS, "ProgressivoDettagliDAA", True))
        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))
        cbTipoStoccaggio.DataBindings.Add(New Binding("SelectedValue", BS, "TipoStoccaggio", True))
        cbTipoDocumento.DataBindings.Add(New Binding("SelectedValue", BS, "TipoDocumento", True))
        cbSiglaCEE.DataBindings.Add(New Binding("SelectedValue", BS, "SiglaCEE", True))
        ' The movement type is bound before the causale. When a record is shown, the type handler
        ' has therefore already swapped in the matching causale list by the time the causale code
        ' is applied.
        cbTipoMovimentazione.DataBindings.Add(New Binding("SelectedValue", BS, "TipoMovimentazione", True))
        cbCausaleMovimentazione.DataBindings.Add(New Binding("SelectedValue", BS, "CausaleMovimentazione", True))
        cbPosizioneFiscale.DataBindings.Add(New Binding("SelectedValue", BS, "PosizioneFiscale", True))
        cbTipoRegistro.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRegistro", True))
        cbUfficioRegistro.DataBindings.Add(New Binding("SelectedValue", BS, "CodiceUfficio", True))
        PreparaCampi()
        mCaricamento = False
    End Sub

#Region "Gestione Salva Annulla"
    ' -------------------------------------------------------------------------------------
    ' Questo blocco gestisce la pressione dei pulsanti conferma e annulla
    ' -------------------------------------------------------------------------------------
    Private Sub pbConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConferma.Click
        SalvaChiudi()
    End Sub
    Private Sub pbAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.Click
        AnnullaChiudi()
    End Sub

    ''' <summary>
    ''' Only when ControlloDati returns True is the pending edit committed with BS.EndEdit and the
    ''' dialog closed. Otherwise the dialog stays open with the user's changes, including any
    ''' progressive number just assigned.
    ''' </summary>
    Private Sub SalvaChiudi()
        If ControlloDati() Then
            BS.EndEdit()
            mModificato = False
            Chiudi()
        End If
    End Sub

    ''' <summary>
    ''' ValidateChildren first runs every child's validation, which also fires the Validated
    ''' handlers that recompute the number of packages. The result is False if any child fails
    ''' validation or the date check below fails. The automatic progressive number is assigned
    ''' regardless of that result.
    ''' </summary>
    Private Function ControlloDati() As Boolean
        Dim c As Boolean
        Dim d As Integer
        c = ValidateChildren()
        ' The condition holds when the progressive is still '0' and the movement type is not 'G'.
        ' The new number is one more than the highest among rows with the same shipment day,
        ' office, register type, protocol year and protocol number: with matching rows numbered 1
        ' and 3, d is 3 and the field becomes '4'. The edited row sits in oDT too, but with 0 it
        ' cannot raise the maximum, so with no other match the field becomes '1'. The protocol
        ' year text must parse as an integer.
        If Not (tbProgessivoRecord.Text <> "0" OrElse cbTipoMovimentazione.SelectedValue.ToString = "G") Then
            d = UltimoProgressivo(dtpDataSpedizione.Value, cbTipoRegistro.SelectedValue.ToString, cbUfficioRegistro.SelectedValue.ToString, Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text)
            tbProgessivoRecord.Text = (d + 1).ToString
        End If
        ' Index 1 is the first entry read from TA01_TipoRichiesta.xml, since index 0 is the
        ' placeholder. Only for that request type must the shipment date not precede the document
        ' date. For example, a shipment date one day before the document date shows the message
        ' and makes the check fail.
        If cbTipoRichiesta.SelectedIndex = 1 Then
            If dtpDataSpedizione.Value < dtpDataDocumento.Value Then
                Libreria.Funzioni.Messaggio("Data di riferimento non coerente con data documento. Correggere,", mApp.Titolo)
                c = False
            End If
        End If
        Return c
    End Function

    ''' <summary>
    ''' Linear scan of oDT that returns the highest ProgressivoRecord among rows matching all five
    ''' keys. It returns 0 when no row matches or every match is 0 or less, because myP starts at 0.
    ''' </summary>
    Private Function UltimoProgressivo(ByVal dt As Date, ByVal TipoRegistro As String, ByVal CodiceUfficio As String, ByVal AnnoProtocollo As Integer, ByVal NumProtocollo As String) As Integer
        Dim myP As Integer = 0
        For Each myMovimento As tmpMovimenti In oDT
            ' Dates are compared by day, so a different time of day on the same date still
            ' counts as a match.
            If myMovimento.DataSpedizione.Date = dt.Date AndAlso myMovimento.CodiceUfficio = CodiceUfficio AndAlso myMovimento.TipoRegistro = TipoRegistro AndAlso myMovimento.AnnoProtocollo = AnnoProtocollo AndAlso myMovimento.NumeroProtocollo = NumProtocollo Then
                If myMovimento.ProgressivoRecord > myP Then
                    myP = myMovimento.ProgressivoRecord
                End If
            End If
        Next
        Return myP
    End Function


    ''' <summary>
    ''' Unlike SalvaChiudi, this skips ControlloDati, so cancelling always closes the dialog
    ''' whatever the fields contain.
    ''' </summary>
    Private Sub AnnullaChiudi()
        mModificato = False
        Chiudi()
        ' An existing row is restored after the close, where the bound boxes write their text back.
        ' A new row (position -1) is removed from the list again.
        If mPosition > -1 Then oDT(mPosition).AnnullaModifica() Else BS.CancelEdit()
    End Sub

    Private Sub Chiudi()
        Me.Close()
    End Sub

#End Region



    ''' <summary>
    ''' For position -1, BS.AddNew appends a fresh tmpMovimenti to oDT and makes it current;
    ''' BS.CancelEdit removes that pending row on cancel, and BS.EndEdit keeps it on confirm.
    ''' Otherwise BS moves to the given index, so the bindings show that row.
    ''' </summary>
    Private Sub PreparaCampi()
        If mPosition = -1 Then
            BS.AddNew()
        Else
            BS.Position = mPosition
        End If
        If mPosition = -1 Then
            Inserimento = True
        Else
            Inserimento = False
        End If
        ' The excise, hectodegree and alcohol grade boxes accept input only for TipoFile 'ALCODA'.
        ' For any other value, an unset one included, they stay disabled but still show the bound
        ' values.
        If _TipoFile = "ALCODA" Then
            tbAccisaErariale.Enabled = True
            tbEttogrado.Enabled = True
            tbGradoAlcolico.Enabled = True
        Else
            tbAccisaErariale.Enabled = False
            tbEttogrado.Enabled = False
            tbGradoAlcolico.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including the one the binding causes during Load, so the
    ''' enabled state of the tagged controls always follows the request type of the shown record.
    ''' </summary>
    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged
        Dim myRecord As tmpMovimenti
        'gestione del CADD o ICAD
        If cbTipoRichiesta.SelectedIndex > -1 Then
            ' The list index matches the combo index because TipiRichiesta is the combo's
            ' DataSource, so this passes the code of the selected entry.
            AbilitaControlli(Me, TipiRichiesta(cbTipoRichiesta.SelectedIndex).Codice)
            ' Any index other than 1, the placeholder at 0 included, clears the product, quantity,
            ' storage, movement and tax fields of the current record, except while the dialog loads.
            If cbTipoRichiesta.SelectedIndex <> 1 AndAlso Not mCaricamento Then ' è un movimento ICAD
                ' BS.Current is Nothing when there is no current row, and the check below skips
                ' that case. The fields are cleared on the record itself rather than through the
                ' controls.
                myRecord = BS.Current
                If Not (myRecord Is Nothing) Then
                    myRecord.AccisaIntestatario = "" ' la cancellazione di qs elemento deve avvenire prima della cancellazione di SigleCEE
                    myRecord.SiglaCEE = "" ' questo azzera il codice contenuto nell'ogg myRecord
                    ' qs campi possono avere meno considerazione
                    myRecord.Prodotto_CPA = ""
                    myRecord.Prodotto_CADD = ""    ' QS CAMPI
                    myRecord.Prodotto_NC = ""      ' SOLO DA
                    myRecord.Prodotto_TARIC = ""   ' SOSPESI
                    ' Numeric fields go back to 0 and code fields to the empty code, the same code
                    ' that the placeholder entry of each combo carries.
                    myRecord.Qta_Lt_Anidri = 0
                    myRecord.Qta_Lt_Idrati = 0
                    myRecord.TipoStoccaggio = ""
                    myRecord.VolumeConfezioni = 0
                    myRecord.NumeroConfezioni = 0
                    myRecord.TipoMovimentazione = ""
                    myRecord.CausaleMovimentazione = ""
                    myRecord.PosizioneFiscale = ""
                    myRecord.GradoAlcolico = 0
                    myRecord.Ettogrado = 0
                    myRecord.AccisaErariale = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively. Every control with a Tag is enabled when the Tag text
    ''' contains Valore and disabled otherwise, while controls without a Tag keep their state. The
    ''' match is by substring, so a Tag listing several codes, such as 'AB CD' with Valore 'CD',
    ''' enables the control for each of them. Containers are checked against their own Tag and are
    ''' then also descended into.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal cnt As Control, ByVal Valore As String)
        Dim ctl As Control
        For Each ctl In cnt.Controls
            If Not (ctl.Tag Is Nothing) Then
                ctl.Enabled = ctl.Tag.ToString.Contains(Valore)
            End If
            If ctl.HasChildren = True Then
                AbilitaControlli(ctl, Valore)
            End If
        Next
    End Sub
    Private Sub TT_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs)
    End Sub


    ''' <summary>
    ''' Runs with no mCaricamento guard, so the list swap also happens while a record is being
    ''' loaded. The DataSource check keeps the handler idle while PreparaCombo binds this combo,
    ''' before the causale combo has any list. 'C' binds the load causali and 'S' the unload
    ''' causali. Any other code, the placeholder included, binds the unload list and locks the
    ''' causale combo.
    ''' </summary>
    Private Sub cbTipoMovimentazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoMovimentazione.SelectedIndexChanged
        Dim myCausale As TA21_CausaliMovimentazione
        ' questa routine gestisce il contrario
        ' qui devo fare in modo che se è selezionato carico o scarico faccio comparire la casuale corretta
        ' la rotunata è co figurata per il blocco automatico e manuale dell'imput della causale.
        ' La gestione della spedizione manuale e automatica è gestito da cbCausaleMovimentazione_
        If Not (cbCausaleMovimentazione.DataSource Is Nothing) Then
            If cbTipoMovimentazione.SelectedValue.ToString = "C" Then
                ' In every branch, the placeholder of the current list is selected before the list
                ' is swapped.
                cbCausaleMovimentazione.SelectedIndex = 0
                cbCausaleMovimentazione.DataSource = CausaliCarico
                cbCausaleMovimentazione.Enabled = True
            ElseIf cbTipoMovimentazione.SelectedValue.ToString = "S" Then
                cbCausaleMovimentazione.SelectedIndex = 0
                cbCausaleMovimentazione.DataSource = CausaliScarico
                cbCausaleMovimentazione.Enabled = True
            Else
                cbCausaleMovimentazione.SelectedIndex = 0
                cbCausaleMovimentazione.DataSource = CausaliScarico
                cbCausaleMovimentazione.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decides from the chosen causale whether the counterparty fields apply. A causale whose
    ''' MovimentazioneEsterna is 'S' unlocks the counterparty excise code and SiglaCEE. Any other
    ''' causale clears both on the current record and in the text box, locks both controls and puts
    ''' SiglaCEE back on its placeholder. The unload branch below repeats the same rule over
    ''' CausaliScarico.
    ''' </summary>
    Private Sub cbCausaleMovimentazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCausaleMovimentazione.SelectedIndexChanged
        Dim CausaleCarico As TA21_CausaliMovimentazione
        Dim CausaleScarico As TA21_CausaliMovimentazione
        Dim myRecord As tmpMovimenti
        ' Only codes found in the list that matches the current movement type are looked up. With
        ' any other type, the intestatario and SiglaCEE fields keep their current state. The events
        ' raised while the dialog loads are skipped.
        If Not (cbCausaleMovimentazione.DataSource Is Nothing) AndAlso Not mCaricamento Then
            If cbTipoMovimentazione.SelectedValue.ToString = "C" Then
                ' The loop does not stop at the first match: with duplicate codes, each match is
                ' applied in list order, and the last one decides the state of the controls.
                For Each CausaleCarico In CausaliCarico
                    If CausaleCarico.Codice = cbCausaleMovimentazione.SelectedValue.ToString Then
                        If CausaleCarico.MovimentazioneEsterna = "S" Then
                            tbAccisaIntestatario.Enabled = True
                            cbSiglaCEE.Enabled = True
                        Else
                            ' Both the record and the text box are cleared, so the stored value
                            ' and the one on screen agree at once.
                            myRecord = BS.Current
                            myRecord.AccisaIntestatario = ""
                            myRecord.SiglaCEE = ""
                            tbAccisaIntestatario.Text = ""
                            tbAccisaIntestatario.Enabled = False
                            cbSiglaCEE.Enabled = False
                            cbSiglaCEE.SelectedIndex = 0
                        End If
                    End If
                Next
            End If
            If cbTipoMovimentazione.SelectedValue.ToString = "S" Then
                For Each CausaleScarico In CausaliScarico
                    If CausaleScarico.Codice = cbCausaleMovimentazione.SelectedValue.ToString Then
                        If CausaleScarico.MovimentazioneEsterna = "S" Then
                            tbAccisaIntestatario.Enabled = True
                            cbSiglaCEE.Enabled = True
                        Else
                            myRecord = BS.Current
                            myRecord.AccisaIntestatario = ""
                            myRecord.SiglaCEE = ""
                            tbAccisaIntestatario.Text = ""
                            tbAccisaIntestatario.Enabled = False
                            cbSiglaCEE.Enabled = False
                            cbSiglaCEE.SelectedIndex = 0
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the decimal fields. Digits and backspace (character 8) pass, and a
    ''' comma passes only if the box has none yet. A point is turned into a comma under the same
    ''' rule, so typing '1', '2', '.', '5' yields '12,5', and any further comma or point is then
    ''' dropped. The check looks at the whole text, not at the selection being replaced.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbQta_Lt_Idrati.KeyPress, tbQta_Lt_Anidri.KeyPress, tbEttogrado.KeyPress, tbGradoAlcolico.KeyPress, tbAccisaErariale.KeyPress, tbVolumeConfezioni.KeyPress
        Dim trBx As TextBox = CType(sender, TextBox)
        If e.KeyChar = Convert.ToChar(",") Then
            ' Se quello che è stato digitato è una virgola
            ' se la casella già la contiene
            ' gestisco l'evento
            If trBx.Text.Contains(",") Then e.Handled = True
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            ' se quello che è stato digitato è un punto
            ' se la casella contiene già la "," 
            ' gestisco l'evento
            ' diversamente sostituisco il "." col ","
            If trBx.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = ","c
            End If
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(8) Then
            ' finalmente gestisco il compotamento normare della casella di testo
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The integer fields accept only digits and backspace; commas, points, signs and every other
    ''' key are dropped.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNumeroConfezioni.KeyPress, tbProgressivoDettagliDAA.KeyPress, tbNumProgressivoDAA.KeyPress
        Dim trBx As TextBox = CType(sender, TextBox)
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(8) Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Opens the product picker on TA20_ProdottiAlcoli.xml. Only when it returns OK does this copy
    ''' its four product codes into both the text boxes and the current record, so the record holds
    ''' them without waiting for the boxes to be validated. The picker is disposed whether or not a
    ''' product was chosen.
    ''' </summary>
    Private Sub btnCercaProdotto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaProdotto.Click
        Dim myForm As Libreria.fZoomProdotti
        Dim myTmp As Accise.tmpMovimenti
        myForm = New Libreria.fZoomProdotti(mApp, "TA20_ProdottiAlcoli.xml")
        If myForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            myTmp = BS.Current
            tbProdotto_CPA.Text = myForm.ProdottoCPA
            tbProdotto_NC.Text = myForm.ProdottoNC
            tbProdotto_TARIC.Text = myForm.ProdottoTARIC
            tbProdotto_CADD.Text = myForm.ProdottoCADD
            myTmp.Prodotto_CPA = myForm.ProdottoCPA
            myTmp.Prodotto_NC = myForm.ProdottoNC
            myTmp.Prodotto_TARIC = myForm.ProdottoTARIC
            myTmp.Prodotto_CADD = myForm.ProdottoCADD
        End If
        myForm.Dispose()

    End Sub

#Region "Calcolo aiuto"
    ''' <summary>
    ''' Recursively attaches Controllo_Enter and Controllo_Leave to every leaf TextBox,
    ''' DateTimePicker and ComboBox; containers are only descended into, never hooked. The type
    ''' check compares type names, so only exact instances of these three classes are hooked, not
    ''' subclasses. Any exception ends the walk silently, and the remaining controls get no help
    ''' text.
    ''' </summary>
    Private Sub PreparaAiutoControlli(ByVal contenitore As Control)

        Try
            Dim ctl As Control
            For Each ctl In contenitore.Controls
                If ctl.HasChildren = True Then
                    PreparaAiutoControlli(ctl)
                Else
                    If ctl.GetType.ToString = GetType(TextBox).ToString Then
                        AddHandler ctl.Enter, AddressOf Controllo_Enter
                        AddHandler ctl.Leave, AddressOf Controllo_Leave
                    End If
                    If ctl.GetType.ToString = GetType(DateTimePicker).ToString Then
                        AddHandler ctl.Enter, AddressOf Controllo_Enter
                        AddHandler ctl.Leave, AddressOf Controllo_Leave
                    End If
                    If ctl.GetType.ToString = GetType(ComboBox).ToString Then
                        AddHandler ctl.Enter, AddressOf Controllo_Enter
                        AddHandler ctl.Leave, AddressOf Controllo_Leave
                    End If

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks the help text by the control's Name, so a control whose name is not listed here shows
    ''' no help; unlisted names clear the label. Several names share one message.
    ''' </summary>
    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim tbx As Control = CType(sender, Control)
            Select Case tbx.Name
                Case "tbProdotto_CPA", "tbProdotto_NC", "tbProdotto_TARIC", "tbProdotto_CADD"
                    MessaggioAiuto("Codice prodotto: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "tbQta_Lt_Anidri"
                    MessaggioAiuto("Quantità litri anidri: Il valore del campo è obbligatorio tranne per la birra e i prodotti intermedi.")
                Case "tbQta_Lt_Idrati"
                    MessaggioAiuto("Quantità litri idrati: Indicare zero come quantità nel caso di tipo movimentazione 'S=Scarico' e tipo documento 'DSN' o 'X-F'")
                Case "tbEttogrado"
                    MessaggioAiuto("Ettogradi: Il valore del campo è obbligatorio solo per la birra.")
                Case "tbGradoAlcolico"
                    MessaggioAiuto("Grado Plato / Grado Alcolico: Il valore del campo è obbligatorio solo per la birra.")
                Case "cbTipoStoccaggio"
                    MessaggioAiuto("Tipo stoccaggio: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "tbVolumeConfezioni"
                    MessaggioAiuto("Volume nominale confezioni: Per prodotti sfusi il valore del campo è obbligatoriamente assente. Per prodotti condizionati (contrassegnati o meno) il valore del campo è obbligatorio. Per tipo movimentazione 'G=Giacenza' il valore del campo è obbligatoriamente assente.")
                Case "tbNumeroConfezioni"
                    MessaggioAiuto("Numero delle confezioni: Per prodotti sfusi il valore del campo è obbligatoriamente assente. Per prodotti condizionati (contrassegnati o meno) il valore del campo è obbligatorio. Per tipo movimentazione 'G=Giacenza' il valore del campo è obbligatoriamente assente.")
                Case "cbTipoDocumento"
                    MessaggioAiuto("Tipo documento / verbale: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "tbNumeroDocumento"
                    MessaggioAiuto("Numero documento / verbale: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'" & vbCrLf & "Se il campo Tipo documento vale SCF (Scontrino fiscale) il campo non deve essere indicato.")
                Case "dtpDataDocumento"
                    MessaggioAiuto("Numero documento / verbale: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'" & vbCrLf & "Se il campo Tipo documento vale SCF (Scontrino fiscale) il campo non deve essere indicato.")
                Case "tbNumeroDAS"
                    MessaggioAiuto("Numero del DAS collettivo: Lo speditore deve riempire il campo indicando il numero del DSC(DAS collettivo) se il tipo documento è uguale a 'XAB' o 'DSN'(DAS non scorta merce) per i trasporti collettivi.")
                Case "cbSiglaCEE"
                    MessaggioAiuto("Provenienza / destinazione della merce: Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute.")
                Case "tbAccisaIntestatario"
                    MessaggioAiuto("Mittente / Destinatario del prodotto: Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute." & vbCrLf & _
                    "Se il campo Tipo documento vale SCF (Scontrino fiscale) il campo non deve essere indicato." & vbCrLf & _
                    "Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute. Per tipo documento 'DAC=DAA cumulativo' valore fisso 'CUMULATIVO', per tipo documento 'DSC=DAS collettivo' o 'X-E=Tentata vendita (documento cumulativo)' valore fisso 'DESTINATARI VARI'.")
                Case "cbCausaleMovimentazione"
                    MessaggioAiuto("Causale di movimentazione: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "cbPosizioneFiscale"
                    MessaggioAiuto("Codice posizione fiscale: Il valore del campo è obbligatorio per tipo movimentazione 'C=Carico' o 'S=Scarico', obbligatoriamente assente per tipo movimentazione 'G=Giacenza'")
                Case "tbAccisaErariale"
                    MessaggioAiuto("Accisa erariale a debito: Il valore del campo è obbligatorio anche se l'accisa è pari a zero. Si intenderà Accisa Sospesa solo nel caso in cui il campo 'Codice posizione Fiscale' vale '002=Accisa sospesa'.")
                Case "tbNumProgressivoDAA"
                    MessaggioAiuto("Il valore del campo è obbligatorio in caso di tipo documento EAD, FBE, COD, FBC, ROR, FBR e NUL e deve assumere valore compreso tra 1 e 99. Il campo assume valore fisso '1' per spedizioni con tipo documento 'EAD'/'FBE'; valore >'1' per cambi di destinazione con tipo documento 'COD'/'FBC' e deve corrispondere a quanto presente nei dati dell'e-AD, se nel campo' 23 - Numero documento/verbale' è stato indicato l'ARC. Per tutti gli altri tipi documenti il campo non deve essere valorizzato.")
                Case "tbNumLocaleDAA", "tbProgressivoDettagliDAA"
                    MessaggioAiuto("Il valore del campo è obbligatorio in caso di tipo documento EAD, FBE, COD, FBC, ROR, FBR e NUL. Viene verificata la corrispondenza  del contenuto del campo con quanto presente nei dati dell'e-AD,  se nel campo' 23 - Numero documento/verbale' è stato indicato l'ARC. Per tutti gli altri tipi documenti il campo non deve essere valorizzato.")

                Case Else
                    MessaggioAiuto("")
            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaving any hooked control clears the help, so the label only ever describes the focused
    ''' field.
    ''' </summary>
    Private Sub Controllo_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        MessaggioAiuto("")
    End Sub

    ''' <summary>
    ''' Any non-empty text is shown on a sunken, pale yellow label. An empty string or Nothing
    ''' empties the label and gives it the form's background and no border, so it blends into the
    ''' form.
    ''' </summary>
    Private Sub MessaggioAiuto(ByVal pMessaggio As String)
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
    ''' Recomputes the number of packages as litres divided by package volume, rounded by CInt to
    ''' the nearest integer with halves going to the even one. For example, 10 litres and a volume
    ''' of 0.75 give 13.33, so 13; 7.5 and 3 give 2.5, so 2. A zero volume raises a division error,
    ''' which is caught here: the box then shows '0', but the record keeps its previous count.
    ''' </summary>
    Private Sub tbQta_Lt_Idrati_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbQta_Lt_Idrati.Validated
        Dim records As tmpMovimenti
        Try
            ' IsNumeric guards both operands, so empty or non-numeric text leaves the count
            ' untouched.
            If IsNumeric(tbVolumeConfezioni.Text) AndAlso IsNumeric(tbQta_Lt_Idrati.Text) Then
                tbNumeroConfezioni.Text = CInt(CDec(tbQta_Lt_Idrati.Text) / CDec(tbVolumeConfezioni.Text)).ToString
                records = BS.Current
                records.NumeroConfezioni = CInt(CDec(tbQta_Lt_Idrati.Text) / CDec(tbVolumeConfezioni.Text))
            End If
        Catch ex As Exception
            tbNumeroConfezioni.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Same calculation as tbQta_Lt_Idrati_Validated, triggered by the other operand, so changing
    ''' either value refreshes the count. The ValidateChildren call in ControlloDati runs both
    ''' handlers.
    ''' </summary>
    Private Sub tbVolumeConfezioni_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbVolumeConfezioni.Validated
        Dim records As tmpMovimenti
        Try
            If IsNumeric(tbVolumeConfezioni.Text) AndAlso IsNumeric(tbQta_Lt_Idrati.Text) Then
                tbNumeroConfezioni.Text = CInt(CDec(tbQta_Lt_Idrati.Text) / CDec(tbVolumeConfezioni.Text)).ToString
                records = BS.Current
                records.NumeroConfezioni = CInt(CDec(tbQta_Lt_Idrati.Text) / CDec(tbVolumeConfezioni.Text))
            End If
        Catch ex As Exception
            tbNumeroConfezioni.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' For the document types EAD, FBE, COD, FBC, ROR, FBR and NUL, a DAA detail progressive or DAA
    ''' progressive still showing '0' is set to 1 on the current record. No mCaricamento guard
    ''' applies, so this also runs when a record with one of these types is loaded. Other types
    ''' leave both numbers unchanged.
    ''' </summary>
    Private Sub cbTipoDocumento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoDocumento.SelectedIndexChanged
        Dim myRecord As tmpMovimenti


        If cbTipoDocumento.SelectedValue.ToString = "EAD" _
        Or cbTipoDocumento.SelectedValue.ToString = "FBE" _
        Or cbTipoDocumento.SelectedValue.ToString = "COD" _
        Or cbTipoDocumento.SelectedValue.ToString = "FBC" _
        Or cbTipoDocumento.SelectedValue.ToString = "ROR" _
        Or cbTipoDocumento.SelectedValue.ToString = "FBR" _
        Or cbTipoDocumento.SelectedValue.ToString = "NUL" Then
            myRecord = BS.Current
            If Not (myRecord Is Nothing) Then
                If tbProgressivoDettagliDAA.Text = "0" Then myRecord.ProgressivoDettagliDAA = 1
                If tbNumProgressivoDAA.Text = "0" Then myRecord.NumProgressivoDAA = 1
            End If
        End If


    End Sub


End Class
