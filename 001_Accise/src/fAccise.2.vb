' Builds the data for an excise flow file and writes it. On load the form wires up company and
' printer change events, picks the active company, fills the office and register-type combos from
' XML files, reads parameters and positions the panels. CalcoloGaranzie groups the shipment
' movements in Movimenti by shipping date into guarantee records in Garanzie. Each day's excise is
' taken from a stored procedure or from rates read from a semicolon-separated file.
' PreparaDatiFinali then derives the record count and flow name, and GeneraFile passes the form
' fields and both lists to cAccise to write the file.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml.Linq
Imports Accise.Libreria
Imports Accise.Aziende

Partial Public Class fAccise
    Inherits System.Windows.Forms.Form

    '******************************************************************
    '*** VERSION 1.0.0.0
    '******************************************************************

#Region "Dichiarazioni"

#End Region

#Region "Private"

    ''' <summary>
    ''' Rebuilds the per-day guarantee records when Rileggi is True, or when Garanzie does not exist
    ''' yet, and then always refreshes the grid and recalculation. Each record carries the day's
    ''' total amount and the running deposit remainder after that day.
    ''' </summary>
    Private Sub CalcoloGaranzie(ByVal Rileggi As Boolean)

        ' 01/01/1900 is a sentinel meaning no date has been seen yet; it reads as the same day
        ' whether the culture is day-first or month-first.
        Dim DataGaranzia As DateTime = DateTime.Parse("01/01/1900")

        Dim Apertura As Decimal = 0
        Dim ImportoSede As Decimal = 0
        Dim ImportoSedeNonIncassato As Decimal = 0
        Dim ImportoAliquota As Decimal = 0
        ' The remainder starts from the available deposit shown on the form and is reduced by
        ' every computed amount. Non-numeric text here throws before any work is done.
        Dim Rimanenza As Decimal = Convert.ToDecimal(tbCauzioneDisponibile.Text)

        'LETTURA DA DATABASE
        If Garanzie Is Nothing Then
            Garanzie = New List(Of tmpGaranzie)
            ' A newly created list is empty, so reading is forced even if the caller passed False.
            Rileggi = True
        End If

        If Rileggi AndAlso mApp.IntegratoConBusiness Then
            Using azi As New dcAccise(mApp.DBAzienda.Connessione)
                ' The grouping below only merges movements that arrive consecutively with the same
                ' DataSpedizione, so it relies on this sort bringing equal dates together.
                Movimenti.Sort()
                For Each mov As tmpMovimenti In Movimenti

                    ' raggruppo per data
                    If DataGaranzia = DateTime.Parse("01/01/1900") Then
                        DataGaranzia = mov.DataSpedizione
                    End If
                    ' A date change closes the previous day's group. For example, movements on the
                    ' 3rd, 3rd and 5th with amounts 10, 20 and 5 give one record of 30 for the 3rd
                    ' here. The record of 5 for the 5th is written after the loop.
                    If mov.DataSpedizione <> DataGaranzia Then
                        ' Only ImportoSede is accumulated in this method, so a day whose amounts
                        ' total zero produces no record.
                        If ((Apertura <> 0) Or (ImportoSede <> 0) Or (ImportoAliquota <> 0) Or (ImportoSedeNonIncassato <> 0)) Then
                            Dim gar As New tmpGaranzie(DataGaranzia, "F", "I", ImportoSede, Apertura, ImportoAliquota, ImportoSedeNonIncassato, Rimanenza, "", "")
                            ' When tmpGaranzie's equality finds an existing record, that record is
                            ' updated in place instead of being duplicated. GaranziaConfronto must
                            ' be assigned before Find(AddressOf TrovaGaranzia), which reads it.
                            If Garanzie.Contains(gar) Then
                                GaranziaConfronto = gar
                                Dim garE As tmpGaranzie = Garanzie.Find(AddressOf TrovaGaranzia)
                                garE.Aggiorna(gar)
                            Else
                                Garanzie.Add(gar)
                            End If
                        End If
                        Apertura = 0
                        ImportoSede = 0
                        ImportoAliquota = 0
                        ImportoSedeNonIncassato = 0
                        DataGaranzia = mov.DataSpedizione
                    End If

                    ' This is the stored procedure's output parameter. If the call throws, the
                    ' error is reported and the movement adds 0. If the procedure returns NULL,
                    ' HasValue is False and the movement is skipped.
                    Dim importoSedeApp As Nullable(Of Decimal) = 0
                    Try
                        azi.spCalcoloAccisa(mov.DataSpedizione, mov.SiglaCEE, mov.mm_codart, mov.Qta_Lt_Idrati, importoSedeApp)
                    Catch ex As SqlException
                        Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    End Try
                    If importoSedeApp.HasValue Then
                        ImportoSede = ImportoSede + importoSedeApp.Value
                        Rimanenza = Rimanenza - importoSedeApp.Value
                    End If

                Next

                ' Flushes the last date group, which the loop never closes because no later date
                ' follows it.
                If ((Apertura <> 0) Or (ImportoSede <> 0) Or (ImportoAliquota <> 0) Or (ImportoSedeNonIncassato <> 0)) Then
                    Dim gar As New tmpGaranzie(DataGaranzia, "F", "I", ImportoSede, Apertura, ImportoAliquota, ImportoSedeNonIncassato, Rimanenza, "", "")
                    If Garanzie.Contains(gar) Then
                        GaranziaConfronto = gar
                        Dim garE As tmpGaranzie = Garanzie.Find(AddressOf TrovaGaranzia)
                        garE.Aggiorna(gar)
                    Else
                        Garanzie.Add(gar)
                    End If
                End If
                Garanzie.Sort()
            End Using
        End If

        'LETTURA DA FILE FLUSSO
        If Rileggi AndAlso My.Settings.ImportaDaFileDiTesto Then
            ' Rates are rebuilt from the file on every reread. If the file is missing the list
            ' stays empty and every movement below adds nothing.
            Dim elencoAliquote As New List(Of AliquoteAccise)
            Dim nomeFile As String = Path.Combine(tbCartellaDestinazione.Text, My.Settings.NomeFileAliquote)
            If System.IO.File.Exists(nomeFile) Then
                Dim CodiceCarattereSeparatore As String = ";"
                Using rd As FileIO.TextFieldParser = New FileIO.TextFieldParser(nomeFile)
                    rd.SetDelimiters(New String() {CodiceCarattereSeparatore})
                    rd.HasFieldsEnclosedInQuotes = True
                    While rd.EndOfData = False
                        Dim currentRow As String() = rd.ReadFields


                        ' Only rows whose first field has exactly two characters are treated as
                        ' rate rows; all other rows are ignored. Rate rows need at least 19
                        ' fields, or indexing throws.
                        If currentRow(0).Length = 2 Then
                            ' riga di testa
                            Dim Al As New AliquoteAccise

                            Al.StatoCee = currentRow(0)
                            Al.TipoVino = currentRow(1)
                            ' The generic rate is mandatory. The banded rates in fields 3 to 18
                            ' are set only when the field is non-empty. Conversion uses the
                            ' current culture's decimal separator.
                            Al.AliquotaGenerica = Convert.ToDecimal(currentRow(2))
                            If currentRow(3) > "" Then Al.A_Fino8_5 = Convert.ToDecimal(currentRow(3))
                            If currentRow(4) > "" Then Al.B_Da1_2A6 = Convert.ToDecimal(currentRow(4))
                            If currentRow(5) > "" Then Al.C_Da1_2A2_2 = Convert.ToDecimal(currentRow(5))
                            If currentRow(6) > "" Then Al.D_Da2_2A5_5 = Convert.ToDecimal(currentRow(6))

                            If currentRow(7) > "" Then Al.E_Da5_5A8 = Convert.ToDecimal(currentRow(7))
                            If currentRow(8) > "" Then Al.F_Minore6 = Convert.ToDecimal(currentRow(8))
                            If currentRow(9) > "" Then Al.G_Minore5_5 = Convert.ToDecimal(currentRow(9))
                            If currentRow(10) > "" Then Al.H_Da1_2A4 = Convert.ToDecimal(currentRow(10))
                            If currentRow(11) > "" Then Al.I_Da4A5_5 = Convert.ToDecimal(currentRow(11))
                            If currentRow(12) > "" Then Al.L_Da5_5A8_5 = Convert.ToDecimal(currentRow(12))
                            If currentRow(13) > "" Then Al.M_Da0A2_25 = Convert.ToDecimal(currentRow(13))
                            If currentRow(14) > "" Then Al.N_Da2_25A4_5 = Convert.ToDecimal(currentRow(14))
                            If currentRow(15) > "" Then Al.O_Da4_5A7 = Convert.ToDecimal(currentRow(15))
                            If currentRow(16) > "" Then Al.P_Da7A8_5 = Convert.ToDecimal(currentRow(16))
                            If currentRow(17) > "" Then Al.Q_Da6A15 = Convert.ToDecimal(currentRow(17))
                            If currentRow(18) > "" Then Al.R_Da15A22 = Convert.ToDecimal(currentRow(18))

                            elencoAliquote.Add(Al)
                        End If
                    End While
                End Using
            End If

            ' Each entry of mElencoRientri becomes its own record, with the key in the date
            ' position and the value as the opening amount.
            If mElencoRientri IsNot Nothing Then
                For i As Integer = 0 To mElencoRientri.Count - 1
                    Garanzie.Add(New tmpGaranzie(mElencoRientri.ElementAt(i).Key, "F", "I", 0, mElencoRientri.ElementAt(i).Value, 0, 0, 0, "", ""))
                Next
            End If

            Movimenti.Sort()
            For Each mov As tmpMovimenti In Movimenti

                ' raggruppo per data
                If DataGaranzia = DateTime.Parse("01/01/1900") Then
                    DataGaranzia = mov.DataSpedizione
                End If
                If mov.DataSpedizione <> DataGaranzia Then
                    If ((Rileggi) AndAlso ((Apertura <> 0) Or (ImportoSede <> 0) Or (ImportoAliquota <> 0) Or (ImportoSedeNonIncassato <> 0))) Then
                        Dim gar As New tmpGaranzie(DataGaranzia, "F", "I", ImportoSede, Apertura, ImportoAliquota, ImportoSedeNonIncassato, Rimanenza, "", "")
                        If Garanzie.Contains(gar) Then
                            GaranziaConfronto = gar
                            Dim garE As tmpGaranzie = Garanzie.Find(AddressOf TrovaGaranzia)
                            garE.Aggiorna(gar)
                        Else
                            Garanzie.Add(gar)
                        End If
                    End If

                    Apertura = 0
                    ImportoSede = 0
                    ImportoAliquota = 0
                    ImportoSedeNonIncassato = 0
                    DataGaranzia = mov.DataSpedizione

                End If

                Dim importoSedeApp As Nullable(Of Decimal) = 0
                Try
                    ' A rate is looked up by country code and product code. AliquotaConfronto must
                    ' be set before Find(AddressOf TrovaAliquota).
                    Dim aliq As New AliquoteAccise(mov.SiglaCEE, mov.Prodotto_CPA)
                    If elencoAliquote.Contains(aliq) Then
                        AliquotaConfronto = aliq
                        Dim aliqApp As AliquoteAccise = elencoAliquote.Find(AddressOf TrovaAliquota)
                        ' Litres times the generic rate, rounded to 2 decimals with midpoints away
                        ' from zero. For example, 3 × 0.335 = 1.005 becomes 1.01, where banker's
                        ' rounding would give 1.00. A movement with no matching rate adds 0.
                        importoSedeApp = Math.Round(mov.Qta_Lt_Idrati * aliqApp.AliquotaGenerica, 2, MidpointRounding.AwayFromZero)
                    End If
                Catch ex As Exception
                    Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try
                If importoSedeApp.HasValue Then
                    ImportoSede = ImportoSede + importoSedeApp.Value
                    Rimanenza = Rimanenza - importoSedeApp.Value
                End If

            Next

            If ((Rileggi) AndAlso ((Apertura <> 0) Or (ImportoSede <> 0) Or (ImportoAliquota <> 0) Or (ImportoSedeNonIncassato <> 0))) Then
                Dim gar As New tmpGaranzie(DataGaranzia, "F", "I", ImportoSede, Apertura, ImportoAliquota, ImportoSedeNonIncassato, Rimanenza, "", "")
                If Garanzie.Contains(gar) Then
                    GaranziaConfronto = gar
                    Dim garE As tmpGaranzie = Garanzie.Find(AddressOf TrovaGaranzia)
                    garE.Aggiorna(gar)
                Else
                    Garanzie.Add(gar)
                End If
            End If
            ' Sorts the records, including those for returns added above, after all additions.
            Garanzie.Sort()

        End If

        ' tabella
        PreparaGrigliaGaranzie()

        'MOVIMENTI CON REGISTRO
        RicalcolaGaranzie()

    End Sub

    ''' <summary>
    ''' Must run after CalcoloGaranzie, because Garanzie is read here and GeneraFile later takes the
    ''' count from the text box.
    ''' </summary>
    Private Sub PreparaDatiFinali()

        ' Movements plus guarantee records plus 2. For example, 10 movements and 3 records give
        ' 15.
        tbNumeroRecord.Text = (2 + Movimenti.Count + Garanzie.Count).ToString
        tbNomeFlusso.Text = PreparaNomeFlusso()

    End Sub

#End Region

#Region "Form"

    Private Sub fAccise_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub fAccise_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' nascondo il form di login
        mFormAvvio.Hide()

        ' Titolo applicazione
        If mApp.Attivata Then
            Me.Text = mApp.Titolo
        Else
            Me.Text = mApp.Titolo & " - DEMO"
        End If

        ' Handlers are attached before the company and printer are set, so any change event raised
        ' by those calls reaches this form's status bar.
        AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato
        AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

        ' "LOCALE" marks a non-integrated installation. When the installation is integrated, a
        ' stored "LOCALE" is cleared so that the company chooser is shown.
        If Not mApp.IntegratoConBusiness Then
            My.Settings.Azienda = "LOCALE"
        ElseIf My.Settings.Azienda = "LOCALE" Then
            My.Settings.Azienda = ""
        End If

        If My.Settings.Azienda = "" Then
            Dim frmAzienda As New fAzienda(mApp)
            frmAzienda.StartPosition = FormStartPosition.CenterScreen
            ' The handler is attached before ShowDialog, because the choice is made while the
            ' dialog is open.
            AddHandler frmAzienda.AttivaAzienda, AddressOf AttivaAzienda
            frmAzienda.ShowDialog()
            frmAzienda.Dispose()
        Else
            mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
        End If

        ' These arguments are the same settings that mApp_StampanteCambiata saves, so the last
        ' printer chosen is restored at start-up.
        mApp.ImpostaStampante(My.Settings.NomeStampante, My.Settings.StampanteCollate, My.Settings.StampanteCopies, My.Settings.StampantePrintToFile, My.Settings.StampanteLandscape, My.Settings.StampantePaperName, My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth, My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind, My.Settings.StampanteSourceRawKind)

        Me.Icon = My.Resources.icoApplicazione
        tssServer.Text = mApp.NomeServerSQL
        tssServer.Image = My.Resources.imgServerDB16
        tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL

        ' carico parametri database parallelo
        mApp.EsisteDBParallelo = False

        ' pulisco i messaggi
        tssAiuto.Text = ""
        tssOperazione.Text = ""

        ' valuto se caricare le combo
        PreparaCombo()

        ' carica parametri
        LeggeParametri()

        ' imposto la posizione iniziale dei diversi pannelli
        CaricaPannelli()

    End Sub

    ''' <summary>
    ''' Each list starts with a placeholder whose code is empty, so the combo always has an entry
    ''' even when the XML file is absent. Every descendant element must carry both Codice and
    ''' Descrizione. A missing attribute throws, the error is reported, and only the items read so
    ''' far are kept.
    ''' </summary>
    Private Sub PreparaCombo()
        Uffici = New List(Of TAXX_CodiceDescrizione)
        Try
            Uffici.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim fileXML As String = System.IO.Path.Combine(mApp.CartellaXML, "TA03_Uffici.xml")
            If System.IO.File.Exists(fileXML) Then
                Dim myXelement As XElement = XElement.Load(fileXML)
                For Each element As XElement In myXelement.Descendants
                    Uffici.Add(New TAXX_CodiceDescrizione(element.Attribute("Codice").Value, element.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Binding happens after the try block, so the combo is bound even when reading the XML
        ' fails.
        With cbUfficioRegistro
            .DataSource = Uffici
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

        ' TA15 TipoRegistro
        TipiRegistro = New List(Of TAXX_CodiceDescrizione)
        Try
            TipiRegistro.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
            Dim fileXML As String = System.IO.Path.Combine(mApp.CartellaXML, "TA15_TipoRegistro.xml")
            If System.IO.File.Exists(fileXML) Then
                Dim myXelement As XElement = XElement.Load(fileXML)
                For Each element As XElement In myXelement.Descendants
                    TipiRegistro.Add(New TAXX_CodiceDescrizione(element.Attribute("Codice").Value, element.Attribute("Descrizione").Value))
                Next
            End If
        Catch ex As Exception
            Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        With cbTipoRegistro
            .DataSource = TipiRegistro
            .DisplayMember = "Descrizione"
            .ValueMember = "Codice"
        End With

    End Sub

    ''' <summary>
    ''' In integrated mode the chosen company code is persisted only when it differs from the stored
    ''' one, which avoids a needless settings save.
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
            ' Without integration the status bar shows the stored code, which on load is "LOCALE".
            tssAzienda.IsLink = False
            tssAzienda.Text = My.Settings.Azienda
            tssAzienda.Image = My.Resources.imgBuilding16
        End If

    End Sub

    ''' <summary>
    ''' Every printer property passed to ImpostaStampante on load is written back to the settings
    ''' and saved at once.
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

    Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As AttivaAziendaEventArgs)
        mApp.ImpostaAzienda(e.AziendaDaAttivare)
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        CambiaPannello(-1)
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        CambiaPannello(+1)
    End Sub

    ''' <summary>
    ''' Saves the current state, then copies the form values and both lists into a cAccise that
    ''' writes the file and reports its result in a message.
    ''' </summary>
    Private Sub GeneraFile()

        SalvaSituazione()

        Dim appo As New cAccise

        appo.CodiceUA = tbCodiceUA.Text
        appo.SezioneDoganale = tbSezioneDoganale.Text
        appo.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
        appo.CartellaDestinazione = tbCartellaDestinazione.Text
        appo.NomeFlusso = tbNomeFlusso.Text
        ' Throws if the text is not a whole number within the Int16 range, such as above 32767.
        appo.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
        ' The count is taken from the text box, so PreparaDatiFinali must have filled it.
        appo.NumeroRecord = Convert.ToInt32(tbNumeroRecord.Text)
        appo.CodiceAccisa = tbCodiceAccisa.Text

        ' The lists are passed by reference, so cAccise works on the same collections this form
        ' holds.
        appo.MovimentiC = Movimenti
        appo.MovimentiF = Garanzie

        appo.TipoFile = "ALCOAV"

        appo.ScriviFile()

        Funzioni.Messaggio(appo.Messaggio, mApp.Titolo)

    End Sub

#End Region

End Class
