' Drives a four-step wizard for alcohol excise reporting: a parameters panel, the 'C' product
' movements, the 'G' state stamp movements and a final header panel. Load hides the start form,
' titles the window by activation state, hooks the application's database and printer events,
' picks the company and printer, then prepares combos, reads parameters and shows the first panel.
' The panels sit in a dictionary keyed 1 to 4, and PannelloCorrente is the current key;
' CambiaPannello moves it, sets the buttons and loads the data for the panel reached. Parameters
' persist in My.Settings, plus a list of register data that is saved to and loaded from
' DatiRegistri.xml in the application's XML folder.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection

Imports Accise.Libreria
Imports Accise.Aziende
Imports System.Xml

Imports Microsoft.Reporting.WinForms

Partial Public Class fEsercentiAlcoli
    Inherits System.Windows.Forms.Form

#Region "Costruttori"

    ''' <summary>
    ''' Sets up the panel state before InitializeComponent so the fields exist when the designer
    ''' code runs; the capacity of 3 is only a starting size, and the dictionary grows when
    ''' CaricaPannelli adds the fourth panel.
    ''' </summary>
    Private Sub New()
        Me.PannelloCorrente = 0
        Me.ElencoPannelli = New Dictionary(Of Integer, Panel)(3)

        ' Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs the private constructor first, then stores the application object and the start form;
    ''' the start form is hidden in Load and kept here for the form's lifetime.
    ''' </summary>
    Public Sub New(ByVal vApp As Libreria.cApplicazione, ByVal vFormAvvio As fAvvio)
        Me.New()

        Me.mApp = vApp

        Me.mFormAvvio = vFormAvvio
    End Sub

#End Region

#Region "Movimentazione Pannelli"
    ''' <summary>
    ''' Keys must run from 1 without gaps, because CambiaPannello bounds PannelloCorrente by the
    ''' dictionary Count; Dictionary.Add throws on a repeated key, so this can run only once per
    ''' form instance.
    ''' </summary>
    Private Sub CaricaPannelli()

        ' 24/05/2018
        Me.ElencoPannelli.Add(1, Me.pParametri)
        Me.ElencoPannelli.Add(2, Me.pMovimenti)
        Me.ElencoPannelli.Add(3, Me.pMovimentiG)
        Me.ElencoPannelli.Add(4, Me.pRecordTesta)

        ' Starting at 1 and moving by 0 shows the parameters panel and sets its buttons without
        ' stepping.
        Me.PannelloCorrente = 1
        Me.CambiaPannello(0)

    End Sub
    ''' <summary>
    ''' Only the sign of Spostamento matters: any positive value moves forward one step, any
    ''' negative value moves back one, and zero redraws the current panel. The index is clamped to
    ''' 1..Count, so pressing forward on panel 4 stays on 4 but still runs PreparaDatiFinali again.
    ''' </summary>
    Private Sub CambiaPannello(ByVal Spostamento As Integer)

        Dim Elemento As KeyValuePair(Of Integer, Panel)

        Me.Cursor = Cursors.WaitCursor

        If Spostamento > 0 And Me.PannelloCorrente < Me.ElencoPannelli.Count Then
            Me.PannelloCorrente += 1
        End If

        If Spostamento < 0 And Me.PannelloCorrente > 1 Then
            Me.PannelloCorrente -= 1
        End If

        ' Exactly one panel is visible at a time; the visible one is docked to fill the form, so
        ' the panels can share the same area.
        For Each Elemento In Me.ElencoPannelli
            If Elemento.Key = Me.PannelloCorrente Then
                Elemento.Value.Visible = True
                Elemento.Value.Dock = DockStyle.Fill
            Else
                Elemento.Value.Visible = False
            End If
        Next

        ' Each step sets its own button states and then loads its data, so the movement lists are
        ' rebuilt every time their panel is entered, in either direction.
        Select Case Me.PannelloCorrente

            Case 1

                Me.btnAvanti.Enabled = True
                Me.btnIndietro.Enabled = False
                Me.btnNuovo.Enabled = True
                Me.btnApri.Enabled = True
                Me.btnSalva.Enabled = False
                Me.btnRileggi.Enabled = False
                Me.btnGenera.Enabled = False
                Me.btnStampa.Enabled = False
                Me.tssAiuto.Text = ""

            Case 2

                Me.btnAvanti.Enabled = True
                Me.btnIndietro.Enabled = True
                Me.btnNuovo.Enabled = False
                Me.btnApri.Enabled = False
                Me.btnSalva.Enabled = False

                ' 24/04/2018
                Me.btnRileggi.Enabled = Me.mApp.IntegratoConBusiness

                Me.btnGenera.Enabled = False
                Me.btnStampa.Enabled = True
                Me.tssAiuto.Text = "Movimentazione prodotti alcolici - Record 'C'"

                Me.CaricaMovimenti(False)

            Case 3

                Me.btnAvanti.Enabled = True
                Me.btnIndietro.Enabled = True
                Me.btnNuovo.Enabled = False
                Me.btnApri.Enabled = False
                Me.btnSalva.Enabled = False

                ' 24/04/2018
                Me.btnRileggi.Enabled = False

                Me.btnGenera.Enabled = False
                Me.btnStampa.Enabled = False
                Me.tssAiuto.Text = "Movimentazione contrassegni di stato - Record 'G'"

                Me.PreparaContrassegni(False)

            Case 4

                Me.btnAvanti.Enabled = False
                Me.btnIndietro.Enabled = True
                Me.btnNuovo.Enabled = False
                Me.btnApri.Enabled = False
                Me.btnSalva.Enabled = True
                Me.btnRileggi.Enabled = False
                Me.btnStampa.Enabled = False

                ' In demo mode the final panel allows saving but not generating the output.
                If Me.mApp.Attivata Then
                    Me.btnGenera.Enabled = True
                Else
                    Me.btnGenera.Enabled = False
                End If

                Me.tssAiuto.Text = ""

                Me.PreparaDatiFinali()

        End Select

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The order matters: event handlers are attached before the company and printer are set, so
    ''' any DBCambiato or StampanteCambiata raised by those calls updates the status bar and
    ''' settings.
    ''' </summary>
    Private Sub fEsercentiAlcoli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.mFormAvvio.Hide()

        ' 24/04/2018
        If Me.mApp.Attivata Then
            Me.Text = Me.mApp.Titolo
        Else
            Me.Text = Me.mApp.Titolo & " - DEMO"
        End If

        ' Gestione eventi applicazione -------------
        AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato
        AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

        ' Without integration the company is forced to "LOCALE" and the date range controls are
        ' hidden; with integration a leftover "LOCALE" is cleared, which makes the company dialog
        ' below open.
        If Not Me.mApp.IntegratoConBusiness Then
            My.Settings.Azienda = "LOCALE"
            Me.lbDataInizio.Visible = False
            Me.lbDataFine.Visible = False
            Me.dtpDataInizio.Visible = False
            Me.dtpDataFine.Visible = False
        Else
            If My.Settings.Azienda = "LOCALE" Then
                My.Settings.Azienda = ""
            End If
            Me.lbDataInizio.Visible = True
            Me.lbDataFine.Visible = True
            Me.dtpDataInizio.Visible = True
            Me.dtpDataFine.Visible = True
        End If

        ' An empty company opens the selection dialog modally; the AttivaAzienda handler is
        ' attached only for the dialog's life and removed before disposing it.
        If My.Settings.Azienda = "" Then
            Dim vFormAzienda As fAzienda = New fAzienda(Me.mApp)
            vFormAzienda.StartPosition = FormStartPosition.CenterScreen
            AddHandler vFormAzienda.AttivaAzienda, AddressOf AttivaAzienda
            vFormAzienda.ShowDialog()
            RemoveHandler vFormAzienda.AttivaAzienda, AddressOf AttivaAzienda
            vFormAzienda.Dispose()
        Else
            ' A stored company is activated directly, with the AzzeraDB setting passed along.
            Me.mApp.ImpostaAzienda(Me.mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
        End If

        ' 20/02/2014
        Me.mApp.ImpostaStampante(My.Settings.NomeStampante, My.Settings.StampanteCollate, My.Settings.StampanteCopies, _
                                 My.Settings.StampantePrintToFile, My.Settings.StampanteLandscape, _
                                 My.Settings.StampantePaperName, My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth, _
                                 My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind, My.Settings.StampanteSourceRawKind)


        Me.Icon = My.Resources.icoApplicazione

        Me.tssServer.Text = Me.mApp.NomeServerSQL
        Me.tssServer.Image = My.Resources.imgServerDB16
        Me.tssServer.ToolTipText = "Server: " & Me.mApp.NomeServerSQL

        Me.mApp.EsisteDBParallelo = False

        ' 19/11/2018
        Me.tssAiuto.Text = ""
        Me.tssOperazione.Text = ""


        ' Combos are prepared before LeggeParametri assigns their SelectedValue, and the panels
        ' are loaded last so the first panel opens with the parameters already filled.
        Me.PreparaCombo()
        Me.LeggeParametri()
        CaricaPannelli()

    End Sub

    ''' <summary>
    ''' With integration, the status bar shows the active company code with its description in the
    ''' tooltip, and the setting is saved only when the code differs; otherwise it shows the stored
    ''' name as plain text.
    ''' </summary>
    Private Sub mApp_DBCambiato(ByVal sender As Object, ByVal e As EventArgs)

        If Me.mApp.IntegratoConBusiness Then
            Me.tssAzienda.Text = Me.mApp.Azienda.Azienda
            Me.tssAzienda.Image = My.Resources.imgBuilding16
            Me.tssAzienda.ToolTipText = "Azienda: " & Me.mApp.Azienda.Azienda & " - " & Me.mApp.Azienda.Descrizione

            If My.Settings.Azienda <> Me.mApp.Azienda.Azienda Then
                My.Settings.Azienda = Me.mApp.Azienda.Azienda
                My.Settings.Save()
            End If
        Else

            Me.tssAzienda.IsLink = False
            Me.tssAzienda.Text = My.Settings.Azienda
            Me.tssAzienda.Image = My.Resources.imgBuilding16
        End If

    End Sub

    ''' <summary>
    ''' Every printer change is written to the settings at once, so the next Load passes the same
    ''' values to ImpostaStampante.
    ''' </summary>
    Private Sub mApp_StampanteCambiata(ByVal sender As Object, ByVal e As EventArgs)

        Me.tssStampante.Image = My.Resources.imgStampanteScegli16
        Me.tssStampante.Text = Me.mApp.Stampante.PrinterName
        Me.tssStampante.ToolTipText = Me.mApp.DescrizioneStampante

        With My.Settings

            ' Salva le impostazioni della stampante
            .NomeStampante = Me.mApp.Stampante.PrinterName
            .StampanteCollate = Me.mApp.Stampante.Collate
            .StampanteCopies = Me.mApp.Stampante.Copies
            .StampanteLandscape = Me.mApp.Stampante.DefaultPageSettings.Landscape

            .StampantePaperHeight = Me.mApp.Stampante.DefaultPageSettings.PaperSize.Height
            .StampantePaperName = Me.mApp.Stampante.DefaultPageSettings.PaperSize.PaperName
            .StampantePaperRawKind = Me.mApp.Stampante.DefaultPageSettings.PaperSize.RawKind
            .StampantePaperWidth = Me.mApp.Stampante.DefaultPageSettings.PaperSize.Width

            .StampantePrintToFile = Me.mApp.Stampante.PrintToFile

            .StampanteSourceName = Me.mApp.Stampante.DefaultPageSettings.PaperSource.SourceName
            .StampanteSourceRawKind = Me.mApp.Stampante.DefaultPageSettings.PaperSource.RawKind

            .Save()
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Forwards the company chosen in the selection dialog to the application.
    ''' </summary>
    Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As AttivaAziendaEventArgs)

        Me.mApp.ImpostaAzienda(e.AziendaDaAttivare)

    End Sub
    ''' <summary>
    ''' Copies the form fields and the proposed default values into My.Settings, saves them, then
    ''' writes the register file. Convert.ToInt16 and Convert.ToDecimal throw on non-numeric text,
    ''' and ToInt16 throws above 32767; SelectedValue.ToString throws if a combo has no selection.
    ''' </summary>
    Private Sub SalvaParametri()


        With My.Settings

            .CartellaDestinazione = Me.tbCartellaDestinazione.Text
            .CodiceAccisa = Me.tbCodiceAccisa.Text
            .CodiceUtenteAbilitato = Me.tbCodiceUA.Text
            .CodiceUfficio = Me.cbUfficioRegistro.SelectedValue.ToString
            .ProgressivoSede = Convert.ToInt16(Me.tbProgressivoSede.Text)
            .CodiceFiscalePartitaIVA = Me.tbCodiceFiscale.Text

            ' 23/04/2018
            .TipoRegistro = Me.cbTipoRegistro.SelectedValue.ToString
            .AnnoProtocollo = Me.tbAnnoProtocollo.Text
            .NumProtocollo = Me.tbNumProtocollo.Text
            .CauzioneDisponibile = Convert.ToDecimal(Me.tbCauzioneDisponibile.Text)
            .Denominazione = Me.tbDenominazione.Text

            ' 21/06/2016
            .CodiceUfficioG = Me.cbUfficioG.SelectedValue.ToString
            .AnnoProtocolloG = Me.tbAnnoProtocolloG.Text
            .NumProtocolloG = Me.tbNumeroProtocolloG.Text
            .SezioneDoganale = Me.tbSezioneDoganale.Text

            ' 15/05/2018
            .CPAProposto = Me.CPAProposto
            .NCProposto = Me.NCProposto
            .TARICProposto = Me.TARICProposto
            .CADDProposto = Me.CADDProposto
            .StoccaggioProposto = Me.StoccaggioProposto
            .StatoEsteroProposto = Me.StatoEsteroProposto
            .TipoDocumentoProposto = Me.TipoDocumentoProposto

            ' 19/05/2018
            .CodiceAccisaProposto = Me.CodiceAccisaProposto
            .TipoMovimentazioneProposta = Me.TipoMovimentazioneProposta
            .CausaleProposta = Me.CausaleProposta
            .PosizioneFiscaleProposta = Me.PosizioneFiscaleProposta

            ' 08/06/2018
            .LitriIdratiProposti = Me.LitriIdratiProposti
            .LitriAnidriProposti = Me.LitriAnidriProposti
            .VolumeConfezioniProposto = Me.VolumeConfezioniProposto
            .NumeroConfezioniProposto = Me.NumeroConfezioniProposto

            .Save()

        End With

        ' Runs after the settings are saved, so the register file is written even when it alone
        ' has changed.
        SalvaDatiRegistri()

    End Sub

    ''' <summary>
    ''' Loads the register list first, because the 'G' fields below are read from it.
    ''' </summary>
    Private Sub LeggeParametri()

        CaricaDatiRegistri()

        ' 08/06/2018
        Me.tbProgressivoInterchange.Text = "1"

        Me.tbCartellaDestinazione.Text = My.Settings.CartellaDestinazione.Trim
        Me.tbCodiceAccisa.Text = My.Settings.CodiceAccisa.Trim
        Me.tbCodiceUA.Text = My.Settings.CodiceUtenteAbilitato.Trim
        Me.tbProgressivoSede.Text = My.Settings.ProgressivoSede.ToString
        Me.tbCodiceFiscale.Text = My.Settings.CodiceFiscalePartitaIVA.Trim
        ' Built after the accise code, user code, site number and tax code fields are filled.
        Me.tbNomeFlusso.Text = PreparaNomeFlusso()

        ' 23/04/2018
        ' Vengono presentati i dati del registro scelto come predefinito

        Me.cbTipoRegistro.SelectedValue = My.Settings.TipoRegistro.Trim
        ' Shown with two decimals in the current culture, so 1500 becomes 1,500.00 with an English
        ' number format.
        Me.tbCauzioneDisponibile.Text = My.Settings.CauzioneDisponibile.ToString("N2")
        Me.tbDenominazione.Text = My.Settings.Denominazione.Trim

        ' 23/04/2018
        ' Vengono presentati i dati del registro scelto come predefinito
        If Not Me.DatiRegistri Is Nothing Then
            Dim RegistroL As DatiRegistro

            ' Only the "XG" entry fills the 'G' office, year and number; if the list holds more
            ' than one, the last wins, and with none the fields keep their current values.
            For Each RegistroL In Me.DatiRegistri
                If RegistroL.TipoRegistro = "XG" Then
                    Me.cbUfficioG.SelectedValue = RegistroL.CodiceUfficio
                    Me.tbAnnoProtocolloG.Text = RegistroL.AnnoProtocollo.ToString
                    Me.tbNumeroProtocolloG.Text = RegistroL.NumeroProtocollo
                End If
            Next
        Else
            ' 20/06/2016
            Me.cbUfficioG.SelectedValue = My.Settings.CodiceUfficioG.Trim
            Me.tbAnnoProtocolloG.Text = My.Settings.AnnoProtocolloG.Trim
            Me.tbNumeroProtocolloG.Text = My.Settings.NumProtocolloG.Trim
        End If

        Me.tbSezioneDoganale.Text = My.Settings.SezioneDoganale.Trim

        ' 15/05/2018
        Me.CPAProposto = My.Settings.CPAProposto
        Me.NCProposto = My.Settings.NCProposto
        Me.TARICProposto = My.Settings.TARICProposto
        Me.CADDProposto = My.Settings.CADDProposto
        Me.StoccaggioProposto = My.Settings.StoccaggioProposto
        Me.StatoEsteroProposto = My.Settings.StatoEsteroProposto
        Me.TipoDocumentoProposto = My.Settings.TipoDocumentoProposto

        ' 19/05/2018
        Me.CodiceAccisaProposto = My.Settings.CodiceAccisaProposto
        Me.TipoMovimentazioneProposta = My.Settings.TipoMovimentazioneProposta
        Me.CausaleProposta = My.Settings.CausaleProposta
        Me.PosizioneFiscaleProposta = My.Settings.PosizioneFiscaleProposta

        ' 08/06/2018
        Me.LitriIdratiProposti = My.Settings.LitriIdratiProposti
        Me.LitriAnidriProposti = My.Settings.LitriAnidriProposti
        Me.VolumeConfezioniProposto = My.Settings.VolumeConfezioniProposto
        Me.NumeroConfezioniProposto = My.Settings.NumeroConfezioniProposto

    End Sub

    ''' <summary>
    ''' Writes one element per register under a "Registri" root, each produced by the register's own
    ''' PreparaXML; XmlWriter.Create overwrites any existing file.
    ''' </summary>
    Private Sub SalvaDatiRegistri()

        Dim NomeFile As String = Path.Combine(Me.mApp.CartellaXML, "DatiRegistri.xml")

        ' An empty list writes nothing, so an existing file is left as it was.
        If Me.DatiRegistri.Count > 0 Then

            Using Writer As XmlWriter = XmlWriter.Create(NomeFile)
                ' Writes the document node.
                Writer.WriteStartDocument(True)

                ' Scrive il record testata
                Writer.WriteStartElement("Registri")

                Dim Registro As DatiRegistro

                For Each Registro In Me.DatiRegistri

                    Registro.PreparaXML(Writer)

                Next

                ' Chiude il nodo registri
                Writer.WriteEndElement()

                ' Writes the close tag for the root element.
                Writer.WriteEndDocument()

                ' Closes the XmlTextWriter stream.
                Writer.Close()

            End Using

        End If

    End Sub

    ''' <summary>
    ''' Always starts from a new empty list, so a failure part-way leaves only the entries read so
    ''' far, and the error is reported through Errore.
    ''' </summary>
    Private Sub CaricaDatiRegistri()

        Me.DatiRegistri = New List(Of DatiRegistro)

        Try

            Dim NomeFile As String = Path.Combine(Me.mApp.CartellaXML, "DatiRegistri.xml")

            If File.Exists(NomeFile) Then
                Dim XDoc As XElement = XElement.Load(NomeFile)

                ' Descendants returns every element below the root at any depth, and each becomes
                ' one DatiRegistro.
                For Each n As XElement In XDoc.Descendants
                    Me.DatiRegistri.Add(New DatiRegistro(n))
                Next

            Else
                ' Se non c'è, inventa qualcosa

                For Each Registro As TAXX_CodiceDescrizione In Me.TipiRegistro
                    If Registro.Codice = My.Settings.TipoRegistro Then
                        ' A non-numeric year is stored as 0, so "abc" gives year 0 rather than an
                        ' exception.
                        If IsNumeric(My.Settings.AnnoProtocollo) Then
                            Me.DatiRegistri.Add(New DatiRegistro(Registro.Codice, My.Settings.CodiceUfficio, Convert.ToInt32(My.Settings.AnnoProtocollo), My.Settings.NumProtocollo, My.Settings.CauzioneDisponibile, 0))
                        Else
                            Me.DatiRegistri.Add(New DatiRegistro(Registro.Codice, My.Settings.CodiceUfficio, 0, My.Settings.NumProtocollo, My.Settings.CauzioneDisponibile, 0))
                        End If
                    Else
                        Me.DatiRegistri.Add(New DatiRegistro(Registro.Codice, "", 0, "", 0D, 0))
                    End If
                Next

                ' The string comparison is true for any non-empty office code; either way exactly
                ' one "XG" entry is added after the register types.
                If My.Settings.CodiceUfficioG > "" Then
                    If IsNumeric(My.Settings.AnnoProtocolloG) Then
                        Me.DatiRegistri.Add(New DatiRegistro("XG", My.Settings.CodiceUfficioG, Convert.ToInt32(My.Settings.AnnoProtocolloG), My.Settings.NumProtocolloG, 0D, 0))
                    Else
                        Me.DatiRegistri.Add(New DatiRegistro("XG", My.Settings.CodiceUfficioG, 0, My.Settings.NumProtocolloG, 0D, 0))
                    End If
                Else
                    Me.DatiRegistri.Add(New DatiRegistro("XG", "", 0, "", 0D, 0))
                End If

            End If

        Catch ex As Exception

            Errore(ex, MethodBase.GetCurrentMethod)

        End Try

    End Sub

End Class
