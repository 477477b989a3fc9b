''' <summary>
''' Edits one tmpMovimentoG record in a list owned by the caller. A position of -1 adds a new
''' record; any other value edits the record at that index in place. The constructor stores the list
''' and position and calls InizioModifica on an existing record. Load then fills the combo boxes
''' from XML tables in the application's XML folder, binds every field to the binding source over
''' that same list, and only after that adds or selects the record. Confirm validates, fills in a
''' zero progressive number and commits. Cancel closes the form and rolls back through
''' AnnullaModifica or CancelEdit. Picking a request type enables only the controls whose Tag
''' contains its code.
''' </summary>
Public Class fRecordMovimentiG

    Private TipiRichiesta As List(Of TAXX_CodiceDescrizione)
    Private TipiContrassegni As List(Of TAXX_CodiceDescrizione)
    Private TagliContrassegni As List(Of TAXX_CodiceDescrizione)
    Private CodiciUffici As List(Of TAXX_CodiceDescrizione)
    Private CausaliMovimentazione As List(Of TAXX_CodiceDescrizione)

    Private mApp As Libreria.cApplicazione
    Protected Inserimento As Boolean = False

    ''' <summary>
    ''' The caller's own list, not a copy: AddNew through the binding source appends to it, and
    ''' edits change its items directly.
    ''' </summary>
    Protected oDT As List(Of tmpMovimentoG)

    ''' <summary>
    ''' Index of the record being edited, or -1 when a new record is being inserted; both
    ''' PreparaCampi and AnnullaChiudi branch on it.
    ''' </summary>
    Protected mPosition As Integer
    Protected mModificato As Boolean = False

    Private Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' InizioModifica is called here, before the form is shown, so that AnnullaChiudi can pair it
    ''' with AnnullaModifica. PreparaAiutoControlli runs after InitializeComponent, reached through
    ''' Me.New, so the controls it hooks already exist.
    ''' </summary>
    Public Sub New(ByVal vLista As List(Of tmpMovimentoG), ByVal vPosition As Integer, ByVal vApp As Libreria.cApplicazione)
        Me.New()
        oDT = vLista
        mPosition = vPosition
        If mPosition > -1 Then
            oDT(mPosition).InizioModifica()
        End If
        mApp = vApp
        PreparaAiutoControlli(Me)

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
    ''' Each table gets a blank-code "Selezionare un elemento" entry first. A missing file leaves
    ''' only that entry. An element without a needed attribute throws, and the error is reported
    ''' through Libreria.Funzioni.Errore. The list then keeps only the entries read before the
    ''' failure and is still bound to its combo box.
    ''' </summary>
    Private Sub PreparaCombo()
        Dim Percorso As String

        TipiRichiesta = New List(Of TAXX_CodiceDescrizione)

        Try
            TipiRichiesta.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Percorso = IO.Path.Combine(mApp.CartellaXML, "TA01_TipoRichiesta.xml")
            If IO.File.Exists(Percorso) Then
                Dim xdoc As XElement = XElement.Load(Percorso)
                ' Descendants visits every nested element, not just direct children, so each one
                ' must carry Codice and Descrizione. Only the request types "I" and "C" are kept.
                For Each elemento In xdoc.Descendants
                    If elemento.Attribute("Codice").Value = "I" Or elemento.Attribute("Codice").Value = "C" Then
                        TipiRichiesta.Add(New TAXX_CodiceDescrizione(elemento.Attribute("Codice").Value, elemento.Attribute("Descrizione").Value))
                    End If
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        With cbTipoRichiesta
            .DataSource = TipiRichiesta
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TipiContrassegni = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiContrassegni.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Percorso = IO.Path.Combine(mApp.CartellaXML, "TA23_TipoContrassegno.xml")
            If IO.File.Exists(Percorso) Then
                Dim xdoc As XElement = XElement.Load(Percorso)
                For Each elemento In xdoc.Descendants
                    TipiContrassegni.Add(New TAXX_CodiceDescrizione(elemento.Attribute("Codice").Value, elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        With cbTipoContrassegni
            .DataSource = TipiContrassegni
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        TagliContrassegni = New List(Of TAXX_CodiceDescrizione)
        Try
            TagliContrassegni.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Percorso = IO.Path.Combine(mApp.CartellaXML, "TA24_TaglioContrassegno.xml")
            If IO.File.Exists(Percorso) Then
                Dim xdoc As XElement = XElement.Load(Percorso)
                For Each elemento In xdoc.Descendants
                    ' The shown text is built from the litre range and the note. For example,
                    ' DaLitri "0.5", ALitri "1.5" and Note "x" give "0.5 - 1.5 x". The stored
                    ' value is still Codice.
                    TagliContrassegni.Add(New TAXX_CodiceDescrizione(elemento.Attribute("Codice").Value, elemento.Attribute("DaLitri").Value & " - " & elemento.Attribute("ALitri").Value & " " & elemento.Attribute("Note").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        With cbTaglioContrassegni
            .DataSource = TagliContrassegni
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        CodiciUffici = New List(Of TAXX_CodiceDescrizione)
        Try
            CodiciUffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Percorso = IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If IO.File.Exists(Percorso) Then
                Dim xdoc As XElement = XElement.Load(Percorso)
                For Each elemento In xdoc.Descendants
                    CodiciUffici.Add(New TAXX_CodiceDescrizione(elemento.Attribute("Codice").Value, elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        With cbCodiceUfficio
            .DataSource = CodiciUffici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        ' Loading and unloading reasons share one list with a single placeholder. Loading entries
        ' come first, then unloading ones. Each file has its own Try, so a failure in the first
        ' file does not stop the second from loading.
        CausaliMovimentazione = New List(Of TAXX_CodiceDescrizione)
        Try
            CausaliMovimentazione.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Percorso = IO.Path.Combine(mApp.CartellaXML, "TA25_CausaleCarico.xml")
            If IO.File.Exists(Percorso) Then
                Dim xdoc As XElement = XElement.Load(Percorso)
                For Each elemento In xdoc.Descendants
                    CausaliMovimentazione.Add(New TAXX_CodiceDescrizione(elemento.Attribute("Codice").Value, elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Try
            Percorso = IO.Path.Combine(mApp.CartellaXML, "TA25_CausaleScarico.xml")
            If IO.File.Exists(Percorso) Then
                Dim xdoc As XElement = XElement.Load(Percorso)
                For Each elemento In xdoc.Descendants
                    CausaliMovimentazione.Add(New TAXX_CodiceDescrizione(elemento.Attribute("Codice").Value, elemento.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        With cbCausaleMovimentazione
            .DataSource = CausaliMovimentazione
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With
    End Sub

    Private Sub fRecordMovimentiG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo boxes need their DataSource before the SelectedValue bindings below are added,
        ' and both must be in place before PreparaCampi adds or selects the record that the
        ' bindings show.
        PreparaCombo()

        BS.DataSource = oDT

        dtpDataRiferimento.DataBindings.Add(New Binding("Value", BS, "DataRiferimento", True))
        tbTipoRecord.DataBindings.Add(New Binding("Text", BS, "TipoRecord", True))
        tbNote.DataBindings.Add(New Binding("Text", BS, "Note", True))
        tbAnnoProtocollo.DataBindings.Add(New Binding("Text", BS, "AnnoProtocollo", True))
        tbLottoA.DataBindings.Add(New Binding("Text", BS, "LottoA", True))
        tbLottoDa.DataBindings.Add(New Binding("Text", BS, "LottoDa", True))
        tbNumeroProtocollo.DataBindings.Add(New Binding("Text", BS, "NumeroProtocollo", True))
        tbNumeroContrassegni.DataBindings.Add(New Binding("Text", BS, "NumeroContrassegni", True))
        tbProgessivoRecord.DataBindings.Add(New Binding("Text", BS, "ProgressivoRecord", True))
        tbSerieContrassegni.DataBindings.Add(New Binding("Text", BS, "SerieContrassegni", True))

        cbTipoRichiesta.DataBindings.Add(New Binding("SelectedValue", BS, "TipoRichiesta", True))
        cbCausaleMovimentazione.DataBindings.Add(New Binding("SelectedValue", BS, "CausaleMovimentazione", True))
        cbTaglioContrassegni.DataBindings.Add(New Binding("SelectedValue", BS, "TaglioContrassegni", True))
        cbTipoContrassegni.DataBindings.Add(New Binding("SelectedValue", BS, "TipoContrassegni", True))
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
    ''' Nothing is committed unless ControlloDati returns True. EndEdit writes the current item's
    ''' pending edits into the list before the form closes.
    ''' </summary>
    Private Sub SalvaChiudi()
        Dim ok As Boolean
        ok = ControlloDati()
        If ok Then
            'Salva nella GD
            BS.EndEdit()
            mModificato = False
            Chiudi()
        End If
    End Sub

    ''' <summary>
    ''' ok is taken from ValidateChildren before the progressive number is filled in. That number is
    ''' assigned only when the box reads exactly "0": it becomes one more than the highest value
    ''' already used on the same reference date. The new text goes to the record through the box's
    ''' binding.
    ''' </summary>
    Private Function ControlloDati() As Boolean
        Dim ok As Boolean
        ok = Me.ValidateChildren
        If tbProgessivoRecord.Text = "0" Then
            Dim progressivo = UltimoProgressivo(dtpDataRiferimento.Value)
            tbProgessivoRecord.Text = (progressivo + 1).ToString
        End If

        Return ok
    End Function

    ''' <summary>
    ''' Scans the whole list, including the record being edited. For example, records on that day
    ''' numbered 1, 3 and 2 give 3, so the new record gets 4. A day with no records gives 0, so it
    ''' gets 1.
    ''' </summary>
    Private Function UltimoProgressivo(ByVal dt As Date) As Integer
        Dim vUltimoProgressivo As Integer = 0
        For Each vRec In oDT
            ' Dates must fall on the same day, whatever their time part.
            If vRec.DataRiferimento.Date = dt.Date Then
                If vRec.ProgressivoRecord > vUltimoProgressivo Then vUltimoProgressivo = vRec.ProgressivoRecord
            End If
        Next

        Return vUltimoProgressivo
    End Function

    ''' <summary>
    ''' mModificato is cleared before closing.
    ''' </summary>
    Private Sub AnnullaChiudi()
        mModificato = False
        Chiudi()
        ' A new record has no saved state to roll back, so it is removed from the list again.
        If mPosition > -1 Then
            oDT(mPosition).AnnullaModifica()
        Else
            BS.CancelEdit()
        End If
    End Sub

    Private Sub Chiudi()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after the bindings exist. AddNew appends a blank item to the list and makes it current.
    ''' Setting Position moves the bindings to the record being edited. Inserimento records which
    ''' case applies.
    ''' </summary>
    Private Sub PreparaCampi()
        If mPosition = -1 Then
            'Inserimento
            BS.AddNew()
        Else
            'Modifica
            BS.Position = mPosition
        End If

        If mPosition = -1 Then
            'Inserimento
            Inserimento = True
        Else
            'Modifica
            Inserimento = False
        End If
    End Sub

    ''' <summary>
    ''' The index is used directly in TipiRichiesta because that list is the combo's DataSource, in
    ''' the same order. This also fires when the binding loads a record's value, so the enabled
    ''' controls follow the stored request type.
    ''' </summary>
    Private Sub cbTipoRichiesta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRichiesta.SelectedIndexChanged

        Dim selezione As String
        If cbTipoRichiesta.SelectedIndex > -1 Then
            selezione = TipiRichiesta(cbTipoRichiesta.SelectedIndex).Codice
            AbilitaControlli(Me, selezione)
        End If

    End Sub

    Private Sub AbilitaControlli(ByVal cnt As Control, ByVal Valore As String)
        Dim v As Control
        For Each v In cnt.Controls
            If v.Tag IsNot Nothing Then v.Enabled = v.Tag.ToString.Contains(Valore)
            If v.HasChildren Then AbilitaControlli(v, Valore)
        Next

    End Sub

    ''' <summary>
    ''' Allows digits, backspace and at most one comma. A typed period is turned into a comma, or
    ''' dropped if a comma is already present.
    ''' </summary>
    Private Sub SoloImporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim txtBox As TextBox = CType(sender, TextBox)
        'La virgola può essere una sola
        If e.KeyChar = Convert.ToChar(",") Then
            If txtBox.Text.Contains(",") Then
                e.Handled = True
            End If
            'Il punto viene sostitiuto con la virgola
        ElseIf e.KeyChar = Convert.ToChar(".") Then
            If txtBox.Text.Contains(",") Then
                e.Handled = True
            Else
                e.KeyChar = Convert.ToChar(",")
            End If
        Else
            'Non vengono accettati altri caratteri che non sono numeri e tasto BackSpace
            If Not (Char.IsDigit(e.KeyChar)) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting Handled suppresses the key, so only digits and backspace reach these three boxes.
    ''' </summary>
    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNumeroContrassegni.KeyPress, tbLottoDa.KeyPress, tbLottoA.KeyPress
        'Non vengono accettati caratteri che non sono numeri e tasto BackSpace
        Dim txtBox As TextBox = CType(sender, TextBox)

        If Not (Char.IsDigit(e.KeyChar)) And e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

#Region "Gestione controlli aiuto"
    ''' <summary>
    ''' Only leaf controls are hooked; containers are just recursed into. Matching compares full
    ''' type names, so subclasses of TextBox, DateTimePicker or ComboBox get no help handlers. Any
    ''' exception is ignored.
    ''' </summary>
    Private Sub PreparaAiutoControlli(ByVal contenitore As Control)
        Try
            Dim c As Control
            For Each c In contenitore.Controls
                If c.HasChildren Then
                    PreparaAiutoControlli(c)
                Else
                    If c.GetType.ToString = GetType(TextBox).ToString Then
                        AddHandler c.Enter, AddressOf Controllo_Enter
                        AddHandler c.Leave, AddressOf Controllo_Leave
                    End If
                    If c.GetType.ToString = GetType(DateTimePicker).ToString Then
                        AddHandler c.Enter, AddressOf Controllo_Enter
                        AddHandler c.Leave, AddressOf Controllo_Leave
                    End If
                    If c.GetType.ToString = GetType(ComboBox).ToString Then
                        AddHandler c.Enter, AddressOf Controllo_Enter
                        AddHandler c.Leave, AddressOf Controllo_Leave
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Help text is chosen by control name. Any other hooked control clears the help line.
    ''' </summary>
    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As Control
        Try
            c = CType(sender, Control)
            Select Case c.Name
                Case "tbSerieContrassegni"
                    MessaggioAiuto("Serie contrassegni.")

                Case "tbAnnoProtocollo"
                    MessaggioAiuto("Identificativo registro: Anno protocollo.")

                Case "tbNumeroProtocollo"
                    MessaggioAiuto("Identificativo registro: Numero protocollo.")

                Case "cbCodiceUfficio"
                    MessaggioAiuto("Identificativo registro: Codice ufficio.")

                Case "cbCausaleMovimentazione"
                    MessaggioAiuto("Causale di movimentazione dei contrassegni.")

                Case Else
                    MessaggioAiuto("")
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Controllo_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        MessaggioAiuto("")
    End Sub

    ''' <summary>
    ''' A non-empty message shows the label highlighted with a 3D border; otherwise the label is
    ''' emptied and blends into the form's background.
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
End Class
