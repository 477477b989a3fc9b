' Drives a three-step form for cancelling a DAA ('IE810'), with a parameters panel, a movements
' panel and a header panel. Load runs the setup in a fixed order. It hooks the application events,
' picks the company, applies the printer and fills the combos from XML tables. It then reads the
' saved settings into the text boxes, builds the panel list and clears the fields. CambiaPannello
' moves between the panels and sets which buttons are enabled. Enter and Leave handlers on the
' text boxes, date pickers and combos show or clear a help message in lbAiuto. Several handlers
' rebuild the flow name whenever one of its parts changes.
#Region "Imports"

Imports System.ComponentModel
Imports System.IO

Imports Accise.Libreria
Imports System.Xml
Imports Microsoft.Reporting.WinForms

#End Region

Partial Public Class fAnnullaDAA
    Inherits System.Windows.Forms.Form

#Region "Variabili"

#End Region

#Region "Controlli"

#End Region

#Region " "
    ''' <summary>
    ''' The setup order matters. PreparaCombo must run before PulisciTuttiCampi, which sets
    ''' SelectedValue and SelectedIndex on combos that only have items once they are bound.
    ''' LeggeParametri also fills tbProgressivoInterchange before anything builds the flow name from
    ''' it.
    ''' </summary>
    Private Sub fRicDAA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' Nasconde il primo form
        ' 
        mFormAvvio.Hide()

        '
        '  Imposta il titolo della form
        '  Tenta di leggere i parametri salvati nel file di configurazione
        '
        If mApp.Attivata = True Then
            ' The same Attivata flag decides in CambiaPannello whether btnGenera is enabled on the
            ' last panel, so a non-activated copy gets the DEMO title and cannot generate.
            Me.Text = mApp.Titolo
        Else
            Me.Text = mApp.Titolo & " - DEMO"
        End If

        '
        ' Cattura gli eventi lanciati dell'applicazione
        ' è necessario PRIMA di fare gli adeguamenti
        ' visto che in uno di questi viene attivate l'evento DBCambiato
        '
        AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato
        AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

        '
        ' Azzera l'AZIENDA perché LOCALE
        '
        If mApp.IntegratoConBusiness = False Then
            ' When the form is not integrated, the company is forced to "LOCALE" and the date
            ' range controls are hidden, so the selection dialog below is never shown.
            My.Settings.Azienda = "LOCALE"
            dtpDataInizio.Visible = False
            dtpDataFine.Visible = False
            lbDataInizio.Visible = False
            lbDataFine.Visible = False
        Else
            ' Clearing a leftover "LOCALE" value makes the check below open the company selection
            ' dialog instead of reusing the local company.
            If My.Settings.Azienda = "LOCALE" Then
                My.Settings.Azienda = ""
            End If
            dtpDataInizio.Visible = True
            dtpDataFine.Visible = True
            lbDataInizio.Visible = True
            lbDataFine.Visible = True
        End If

        lbCauzioneDisponibile.Visible = False
        tbCauzioneDisponibile.Visible = False

        '
        '  Visualizza la finestra di selezione della azienda
        '
        If My.Settings.Azienda = "" Then
            ' The dialog is modal, so the rest of Load waits until it closes. The chosen company
            ' arrives through the AttivaAzienda event, and the form is disposed right after
            ' ShowDialog returns.
            Dim zFormAziende As Aziende.fAzienda
            zFormAziende = New Aziende.fAzienda(mApp)
            zFormAziende.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            AddHandler zFormAziende.AttivaAzienda, AddressOf AttivaAzienda
            zFormAziende.ShowDialog()
            zFormAziende.Dispose()
        Else
            ' A saved company is applied directly; this can raise DBCambiato, which is why the
            ' handler was attached above.
            mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
        End If

        '
        '  Carica informazioni della stampante salvate nella risorse
        '
        mApp.ImpostaStampante(My.Settings.NomeStampante _
                            , My.Settings.StampanteCollate _
                            , My.Settings.StampanteCopies _
                            , My.Settings.StampantePrintToFile _
                            , My.Settings.StampanteLandscape _
                            , My.Settings.StampantePaperName _
                            , My.Settings.StampantePaperHeight _
                            , My.Settings.StampantePaperWidth _
                            , My.Settings.StampanteSourceName _
                            , My.Settings.StampantePaperRawKind _
                            , My.Settings.StampanteSourceRawKind)

        '
        ' Carica icone
        '
        Me.Icon = My.Resources.icoApplicazione 'Application

        '
        '  Informazioni sulla barra di stato
        '
        tssServer.Text = mApp.NomeServerSQL
        tssServer.Image = My.Resources.imgServerDB16
        tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL

        ' This is reset on every load, after the company has been set.
        mApp.EsisteDBParallelo = False

        ' Barra di stato
        Me.tssAiuto.Text = ""
        Me.tssOperazione.Text = ""

        '
        ' Carica tipi
        '
        PreparaCombo()

        '
        ' Lettura parametri file Ini
        '
        LeggeParametri()

        '
        ' Organizza i vari pannelli
        '
        CaricaPannelli()

        '
        ' Pulisce i campi
        '
        PulisciTuttiCampi()

    End Sub

#End Region

#Region "Pulisci Campi"

    ''' <summary>
    ''' This depends on PreparaCombo having already bound the combos. Setting SelectedValue to "it"
    ''' only selects an item if the bound list holds an entry whose Codice is "it".
    ''' </summary>
    Private Sub PulisciTuttiCampi()

        lbAiuto.BackColor = Me.BackColor
        lbAiuto.Text = ""

        ' Seleziona le descrizioni in italiano
        cbDestinatarioLinguaDescrizioni.SelectedValue = "it"
        cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = "it"

        ' DAA
        PulisciCampiDettagliDAA()

    End Sub

    ''' <summary>
    ''' This resets the cancellation details to their defaults: progressive 1 and the first combo
    ''' entry. For a combo filled by PreparaCombo, the first entry is the placeholder "Selezionare
    ''' un elemento" with an empty code.
    ''' </summary>
    Private Sub PulisciCampiDettagliDAA()

        tbProgressivoDAAUnivoco.Text = "1"
        cbMotivoAnnullamento.SelectedIndex = 0

    End Sub

#End Region

#Region "Variabili Form"

    ''' <summary>
    ''' This walks the control tree recursively. Any control that has children is treated only as a
    ''' container and is not hooked itself; leaf controls get the help handlers.
    ''' </summary>
    Private Sub PreparazioneControlli(ByVal ctls As Control)

        For Each ctl As Control In ctls.Controls
            If ctl.HasChildren Then
                PreparazioneControlli(ctl)
            Else
                ' The check compares full type names, so it matches only exact TextBox,
                ' DateTimePicker and ComboBox instances and not classes derived from them.
                If ctl.GetType.ToString = GetType(TextBox).ToString Then
                    AddHandler ctl.Enter, AddressOf Controllo_Enter
                    AddHandler ctl.Leave, AddressOf Controllo_Leave
                End If
                If ctl.GetType.ToString = GetType(DateTimePicker).ToString Then
                    AddHandler ctl.Enter, AddressOf Controllo_Enter
                    AddHandler ctl.Leave, AddressOf Controllo_Leave
                End If
                If ctl.GetType.ToString = GetType(ComboBox).ToString Then
                    ' Only ComboBoxes are collected, because PreparaCombo later binds each one to
                    ' its XML table.
                    ElencoCombo.Add(ctl)
                    AddHandler ctl.Enter, AddressOf Controllo_Enter
                    AddHandler ctl.Leave, AddressOf Controllo_Leave
                End If
            End If
        Next

    End Sub

    Private Sub PreparaCombo()

    ' The list must exist before PreparazioneControlli adds to it.
    ElencoCombo = New List(Of ComboBox)

    Try

      ' Prende tutte le CBO e gestisce alcuni eventi particolari
      PreparazioneControlli(Me)

    Catch Err As Exception
      Funzioni.Errore(Err, System.Reflection.MethodBase.GetCurrentMethod)
    End Try

    ' Carica le tabelle TAXX per le combobox
    ElencoTabelle = New ArrayList
    Dim XMLpath As String
    Dim XMLDoc As XElement
    Dim codici As List(Of TAXX_CodiceDescrizione)


    For Each cb As ComboBox In ElencoCombo
      ' Every collected combo becomes a fixed drop-down list, including ones without a Tag that
      ' get no data here.
      cb.DropDownStyle = ComboBoxStyle.DropDownList
      If cb.Tag IsNot Nothing Then '  se il Tab è valorizzato
        ' The Tag names the XML table. For example, a Tag of "TA01" makes the code look for
        ' "TA01.XML" in the DAA subfolder of CartellaXML; if the file is missing, the combo is
        ' left unbound.
        XMLpath = CStr(cb.Tag) & ".XML"
        If System.IO.File.Exists(Path.Combine(mApp.CartellaXML, "DAA", XMLpath)) = True Then
          codici = New List(Of TAXX_CodiceDescrizione)
          Try
            ' The placeholder with an empty code always comes first. Selecting index 0 therefore
            ' means "nothing chosen", and SelectedValue reads as "".
            codici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            XMLpath = Path.Combine(mApp.CartellaXML, "DAA", XMLpath)
            XMLDoc = XElement.Load(XMLpath)
            ' Descendants() returns every element below the root, and each one must carry both
            ' Codice and Descrizione attributes. If an attribute is missing, .Value on Nothing
            ' throws; the error is reported, and the entries read so far are still bound below.
            For Each descrizione As XElement In XMLDoc.Descendants()
              codici.Add(New TAXX_CodiceDescrizione(descrizione.Attribute("Codice").Value, descrizione.Attribute("Descrizione").Value))
            Next
          Catch ex As Exception
            Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
          End Try
          With cb
            .DataSource = codici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
          End With
          ' ElencoTabelle keeps every bound list, in the same order as the combos that had a table
          ' file.
          ElencoTabelle.Add(codici)
        End If
      End If
    Next

    End Sub

#End Region

#Region "Lettura/Salvataggio Parametri"

    '
    ' Salvataggio parametri file Ini
    '
    Private Sub SalvaParametri()

        My.Settings.CartellaDestinazione = tbCartellaDestinazione.Text
        My.Settings.CodiceAccisa = tbCodiceAccisa.Text
        My.Settings.CodiceUtenteAbilitato = tbCodiceUA.Text
        ' ProgressivoSede is stored as a 16-bit integer. Keystrokes in tbProgressivoSede are
        ' limited to digits and backspace by SoloNumeri_KeyPress.
        My.Settings.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
        My.Settings.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
        My.Settings.Denominazione = tbDenominazione.Text
        My.Settings.SezioneDoganale = tbSezioneDoganale.Text
        My.Settings.Save()

    End Sub


    '
    ' Lettura parametri file Ini
    '
    Private Sub LeggeParametri()

        ' This is set first, before tbCodiceUA, so that any flow-name rebuild triggered by the
        ' TextChanged handlers below can convert the progressive number.
        tbProgressivoInterchange.Text = "1"
        tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
        ' The flow name is built from the UA code just loaded, the current processing date and the
        ' progressive value of 1.
        tbNomeFlusso.Text = PreparaNomeFlusso()
        tbDenominazione.Text = My.Settings.Denominazione.Trim
        tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim

    End Sub

#End Region

#Region "Gestione pannelli"

    Private Sub CaricaPannelli()

        ' The keys 1 to 3 give the wizard order that CambiaPannello walks through. This is filled
        ' once, from Load.
        ElencoPannelli.Add(1, pParametri)
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pRecordTesta)

        ' Starting at 1 and calling with 0 shows the first panel without moving.
        PannelloCorrente = 1
        CambiaPannello(0)

    End Sub

    Private Sub CambiaPannello(ByVal Spostamento As Integer)

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Only the sign of Spostamento counts, and the position is clamped to the range 1 to
            ' Count. For example, +1 on panel 3 of 3 stays on 3, and -1 on panel 1 stays on 1.
            If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then
                PannelloCorrente += 1
            End If

            If Spostamento < 0 And PannelloCorrente > 1 Then
                PannelloCorrente -= 1
            End If

            ' Exactly one panel is made visible and docked to fill the form; the others are only
            ' hidden.
            For Each zPannello As KeyValuePair(Of Integer, Panel) In ElencoPannelli
                If zPannello.Key = PannelloCorrente Then
                    zPannello.Value.Visible = True
                    zPannello.Value.Dock = DockStyle.Fill
                Else
                    zPannello.Value.Visible = False
                End If
            Next

            ' The button states follow the step. Back is off on the first panel and Next is off on
            ' the last. Save, and Generate when the copy is activated, are enabled only on the
            ' header panel.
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
                    tssAiuto.Text = "Annullamento DAA 'IE810'"

                Case 3
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    btnNuovo.Enabled = False
                    btnApri.Enabled = False
                    btnSalva.Enabled = True
                    btnRileggi.Enabled = False
                    btnStampa.Enabled = False
                    If mApp.Attivata = True Then
            btnGenera.Enabled = True
                    Else
            btnGenera.Enabled = False
                    End If
                    tssAiuto.Text = ""

            End Select

        Catch Err As Exception
      Funzioni.Errore(Err, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Controllo Combo e Text"

    Private Function PreparaNomeFlusso() As String

        ' This concatenates the UA code, the processing date as month and day, ".C" and the
        ' interchange progressive padded to two digits. For example, code "ABC", 5 March and
        ' progressive 3 give "ABC0305.C03". Convert.ToInt16 needs the progressive text to be a
        ' number.
        Return tbCodiceUA.Text & dtpDataElaborazione.Value.ToString("MMdd") & ".C" & Convert.ToInt16(tbProgressivoInterchange.Text).ToString("00")

    End Function

    Private Sub Controllo_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        '
        '  Rimuove messaggio di aiuto
        '
        MessaggioAiuto("")
    End Sub

    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim zControllo As Control
            zControllo = CType(sender, Control)
            ' The help text is chosen by the name of the focused control; names that are not
            ' listed fall to Case Else and clear the message.
            Select Case zControllo.Name


                Case "tbARCRiferimento", "tbNumeroARC"
                    MessaggioAiuto("R025: Indicare un numero di ARC, presente e valido nella banca dati dei DAA, cui si riferisce l'operazione. il relativo e-AD deve essere nello stato: ACCETTATO, RIGETTATO o ACCETTATO PER ESPORTAZIONE. Inoltre non devono essere presenti cambi di destinazione per l'ARC di riferimento." & ChrW(13) & ChrW(10) &
                                   "R056: La data di presentazione al Servizio Telematico Doganale non può essere successiva alla data di spedizione della merce dell" & ChrW(8217) & "e-AD identificato dall" & ChrW(8217) & "ARC di riferimento (Determinazione Direttoriale 158235/RU del 7 dicembre 2010, articolo 3, comma 9)")


                Case "tbProgressivoDAAUnivoco"
                    MessaggioAiuto("R032: Indicare un numero progressivo univoco, corrispondente al campo " & ChrW(39) & "Progressivo dettagli del DAA" & ChrW(39) & ", realmente esistente per il numero di ARC indicato nel campo " & ChrW(39) & "ARC di Riferimento" & ChrW(39) & ChrW(13) & ChrW(10) &
               "R033: Indicare il numero progressivo univoco del Dettaglio del DAA elettronico, corrispondente al numero di ARC indicato nel campo " & ChrW(39) & "ARC di Riferimento" & ChrW(39) & " e per il quale si è verificato un calo o un" & ChrW(39) & "eccedenza.")

                Case "cbTipoDestinazione"
                    MessaggioAiuto("Quantità litri idrati: Indicare zero come quantità nel caso di tipo movimentazione " & ChrW(39) & "S=Scarico" & ChrW(39) & " e tipo documento " & ChrW(39) & "DSN" & ChrW(39) & " o " & ChrW(39) & "X-F" & ChrW(39) & "")

                Case "tbNumeroProgressivoDAA"
                    MessaggioAiuto("R028: Indicare il numero progressivo assegnato al DAA e al suo ARC , cui si fa riferimento nel messaggio.")

                Case "tbDestinatarioCodiceIdentificativo"
                    MessaggioAiuto("R029: Se Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA, identificato dal numero di ARC indicato, è: 1-Deposito Fiscale, 2-Destinatario Registrato, 3-Destinatario Registrato Temporaneo, 4-Consegna diretta: il numero di registrazione del depositario autorizzato o dello speditore registrato deve essere tra quelli presenti e validi nella banca dati SEED. Se " & ChrW(39) & "Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA, identificato dal numero di ARC indicato, è 6-Esportazione: indicare il numero identificativo IVA del rappresentante dello speditore presso l" & ChrW(39) & "ufficio di esportazione.")


                Case "tbLuogoDestinazioneCodiceIdentificativo"
                    MessaggioAiuto("R030: Se " & ChrW(39) & "Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA identificato dal numero di ARC indicato è uguale a 1-Deposito Fiscale: indicare un numero di registrazione del deposito fiscale presente e valido nella banca dati SEED. Se " & ChrW(39) & "Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA identificato dal numero di ARC indicato è uguale a 2-Destinatario Registrato, 3-Destinatario Registrato Temporaneo, 5-Destinatario Esente: indicare il numero identificativo IVA o qualunque altro identificativo.")

                Case "tbLuogoDestinazioneDenominazione"
                    MessaggioAiuto("C046: Campo obbligatorio se " & ChrW(39) & "Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA, identificato dal numero di ARC indicato è uguale a 1-Deposito Fiscale. Campo opzionale se " & ChrW(39) & "Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA, identificato dal numero di ARC indicato è uguale a 4-Consegna diretta, 2-Destinatario Registrato, 3-Destinatario Registrato Temporaneo, 5-Destinatario Esente. Campo vuoto se " & ChrW(39) & "Testata - Tipo destinazione" & ChrW(39) & " del corrispondente DAA, identificato dal numero di ARC indicato è uguale a 6-Esportazione, 8-Destinazione Sconosciuta")

                Case "tbLuogoDestinazioneIndirizzo", "tbLuogoDestinazioneIndirizzo", "tbLuogoDestinazioneCitta", "tbLuogoDestinazioneCAP"
                    MessaggioAiuto("Numero delle confezioni: Per prodotti sfusi il valore del campo è obbligatoriamente assente. Per prodotti condizionati (contrassegnati o meno) il valore del campo è obbligatorio. Per tipo movimentazione " & ChrW(39) & "G=Giacenza" & ChrW(39) & " il valore del campo è obbligatoriamente assente.")

                Case "tbLuogoDestinazioneNumeroCivico"
                    MessaggioAiuto("C021: Campo opzionale. Se il campo è valorizzato, è necessario che sia presente il campo indirizzo collegato")

                Case "cbLinguaInformazioniAggiuntive"
                    MessaggioAiuto("C012: Campo obbligatorio se è presente uno dei campi descrittivi collegati")

                Case "cbSiglaCEE"
                    MessaggioAiuto("Provenienza / destinazione della merce: Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute.")

                Case "tbAccisaIntestatario"
                    MessaggioAiuto("Mittente / Destinatario del prodotto: Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute." & ChrW(13) & ChrW(10) &
                                   "Se il campo Tipo documento vale SCF (Scontrino fiscale) il campo non deve essere indicato." & ChrW(13) & ChrW(10) &
                  "Il valore del campo è obbligatorio nel solo caso di partite spedite/ricevute. " &
                                   "Per tipo documento " & Chr(39) & "DAC=DAA cumulativo" & Chr(39) & " valore fisso " & Chr(39) & "CUMULATIVO" & Chr(39) & ", " &
                                   "per tipo documento " & Chr(39) & "DSC=DAS collettivo" & Chr(39) & " o " & Chr(39) & "X-E=Tentata vendita (documento cumulativo)" & Chr(39) & " valore fisso " & Chr(39) & "DESTINATARI VARI" & Chr(39) & ".")

                Case "cbCausaleMovimentazione"
                    MessaggioAiuto("Causale di movimentazione: Il valore del campo è obbligatorio per tipo movimentazione " & Chr(39) & "C=Carico" & Chr(39) & " o " & Chr(39) & "S=Scarico" & Chr(39) & ", obbligatoriamente assente per tipo movimentazione " & Chr(39) & "G=Giacenza" & Chr(39) & "")

                Case "cbPosizioneFiscale"
                    MessaggioAiuto("Codice posizione fiscale: Il valore del campo è obbligatorio " &
        "per tipo movimentazione " & Chr(39) & "C=Carico" & Chr(39) & " o " & Chr(39) & "S=Scarico" & Chr(39) & ", obbligatoriamente assente per " &
        "tipo movimentazione " & Chr(39) & "G=Giacenza" & Chr(39) & "")

                Case "tbAccisaErariale"
                    MessaggioAiuto("Accisa erariale a debito: Il valore del campo è obbligatorio anche se l'accisa è pari a zero. " &
               "Si intenderà Accisa Sospesa solo nel caso in cui il campo " & Chr(39) & "Codice posizione Fiscale" & Chr(39) & " vale " & Chr(39) & "002=Accisa sospesa" & Chr(39) & ".")

                Case "tbInformazioniAggiuntive"
                    MessaggioAiuto("C064: Il campo è obbligatorio se codice motivo='0' (zero), altrimenti il campo è opzionale")

                ' Clearing here removes any earlier text even if Leave did not fire.
                Case Else
                    MessaggioAiuto("")

            End Select
        Catch
            '
            '  Se si verifica un errore durante il passaggio in un controllo con Tab
            '  ad esempio in formato a griglia l'errore viene ignorato
            '
        End Try

    End Sub

    ''' <summary>
    ''' Any non-empty text is shown on a highlighted, bordered label. An empty string restores the
    ''' plain look with the form background.
    ''' </summary>
    Private Sub MessaggioAiuto(ByVal pMessaggio As String)

        '
        '  Visualizza o rimuove messaggio di aiuto per il controllo
        '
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

    '
    ' Cerca la riga della griglia secondo alcuni criteri
    '
    Private Function TrovaRigaGriglia(ByVal dgv As DataGridView, ByVal riga As Integer) As DataGridViewRow

        ' All rows are scanned, so the last row whose first cell equals riga wins, and Nothing is
        ' returned when no row matches. An empty first cell converts to 0 through CInt, so it
        ' matches riga 0.
        Dim risultato As DataGridViewRow = Nothing

        For Each cella As DataGridViewRow In dgv.Rows
            If CInt(cella.Cells(0).Value) = riga Then risultato = cella
        Next

        Return risultato

    End Function

    Private Sub tbProgressivoInterchange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbProgressivoInterchange.TextChanged
        ' The string comparison skips the rebuild for "" and "0" (for example, "" > "0" is false),
        ' so the integer conversion in PreparaNomeFlusso is not run on empty text.
        If tbProgressivoInterchange.Text > "0" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbProgressivoInterchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProgressivoInterchange.Validating
        ' Only an exact "" or "0" is reset. Resetting to "1" fires TextChanged, which rebuilds the
        ' flow name.
        If tbProgressivoInterchange.Text = "" Then
            tbProgressivoInterchange.Text = "1"
        ElseIf tbProgressivoInterchange.Text = "0" Then
            tbProgressivoInterchange.Text = "1"
        End If
    End Sub

    Private Sub SoloNumeri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSezioneDoganale.KeyPress, tbProgressivoInterchange.KeyPress, tbProgressivoSede.KeyPress
        ' Any key other than a digit or backspace is swallowed, so these fields receive only
        ' digits from typing.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Convert.ToChar(Keys.Back) Then e.Handled = True
    End Sub

    Private Sub dtpDataElaborazione_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataElaborazione.ValueChanged
        ' The date is part of the flow name, so any date change rebuilds it.
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbCodiceUA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCodiceUA.TextChanged
        ' The UA code is the prefix of the flow name, so it is rebuilt on every edit.
        tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

    Private Sub tbNomeFlusso_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNomeFlusso.GotFocus
        ' This only refills the name when the user has emptied it; a manually edited name is kept.
        If tbNomeFlusso.Text = "" Then tbNomeFlusso.Text = PreparaNomeFlusso()
    End Sub

#End Region

End Class
