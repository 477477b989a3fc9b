' Holds the shared state of the application: the cBusiness configuration, the Arcproc database,
' the current and parallel company databases and the printer settings. The constructor picks the
' mode. Only when the integration flag is "S" are mBus and mDBArcproc created. ImpostaAzienda then
' reads the company record through mDBArcproc and opens mDBAzienda from the record's ADO
' connection string. Each company switch closes and disposes the previous connection before
' replacing it, then raises DBCambiato. Each printer change raises StampanteCambiata so that
' listeners can refresh. The folder and server properties that read mBus or mDBArcproc need the
' integrated mode, because those fields stay Nothing otherwise.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Drawing.Printing


Public Class cApplicazione

    Private mBus As cBusiness
    Private mDBArcproc As cDB
    Private mDBAzienda As cDB
    Private mDBAziendaParallela As cDB
    Private mStampante As PrinterSettings
    Private mAzienda As cAzienda
    Private mTitolo As String
    Private mEsisteDbParallelo As Boolean
    Private mAttivata As Boolean
    Private mTracciato2012 As Boolean
    ''' <summary>
    ''' The getter of CartellaXML overwrites this cache on every read, so the field never holds a
    ''' stale path.
    ''' </summary>
    Private _CartellaXML As String

    Private _IntegratoConBusiness As Boolean
    ''' <summary>
    ''' Only stored and returned here; this class does not read it.
    ''' </summary>
    Private _TipoGestione As Short
    Property TipoGestione() As Short
        Get
            Return _TipoGestione
        End Get
        Set(ByVal Value As Short)
            _TipoGestione = Value
        End Set
    End Property
    ReadOnly Property IntegratoConBusiness() As Boolean
        Get
            Return _IntegratoConBusiness
        End Get
    End Property
    ReadOnly Property Attivata() As Boolean
        Get
            Return mAttivata
        End Get
    End Property

    Public ReadOnly Property Bus() As cBusiness
        Get
            Return mBus
        End Get
    End Property

    Public ReadOnly Property DBArcproc() As cDB
        Get
            Return mDBArcproc
        End Get
    End Property

    Public ReadOnly Property DBAzienda() As cDB
        Get
            Return mDBAzienda
        End Get
    End Property

    ''' <summary>
    ''' In standalone mode there is no Arcproc connection to ask, so the literal "LOCALE" is
    ''' returned instead of a server name.
    ''' </summary>
    Public ReadOnly Property NomeServerSQL() As String
        Get
            If _IntegratoConBusiness Then
                Return mDBArcproc.Connessione.DataSource
            Else
                Return "LOCALE"
            End If
        End Get
    End Property


    Public ReadOnly Property Stampante() As PrinterSettings
        Get
            Return mStampante
        End Get
    End Property

    Public ReadOnly Property Azienda() As cAzienda
        Get
            Return mAzienda
        End Get
    End Property

    Public Property Titolo() As String
        Get
            Return mTitolo
        End Get
        Set(ByVal Value As String)
            mTitolo = Value
        End Set
    End Property

    Public Property Tracciato2012() As Boolean
        Get
            Return mTracciato2012
        End Get
        Set(ByVal Value As Boolean)
            mTracciato2012 = Value
        End Set
    End Property

    Public Property EsisteDBParallelo() As Boolean
        Get
            Return mEsisteDbParallelo
        End Get
        Set(ByVal Value As Boolean)
            mEsisteDbParallelo = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads through mBus, which is created only in integrated mode; in standalone mode this getter
    ''' dereferences Nothing.
    ''' </summary>
    Public ReadOnly Property CartellaReport As String
        Get
            Return mBus.CartellaReport
        End Get
    End Property

    Public ReadOnly Property CartellaDocumenti As String
        Get
            Return mBus.CartellaOffice
        End Get
    End Property

    Public ReadOnly Property CartellaXML As String
        Get
            ' The path is rebuilt from the running assembly's location on each read and the folder
            ' is created if missing. Callers therefore always receive an existing "XML" folder
            ' next to the assembly.
            _CartellaXML = IO.Path.Combine(IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location), "XML")
            If Not IO.Directory.Exists(_CartellaXML) Then IO.Directory.CreateDirectory(_CartellaXML)
            Return _CartellaXML
        End Get
    End Property


    ''' <summary>
    ''' Builds one CrLf-terminated line per setting. When no printer has been chosen yet, it returns
    ''' a single message.
    ''' </summary>
    Public ReadOnly Property DescrizioneStampante() As String
        Get
            Dim oStr As New StringBuilder(200)

            If Not mStampante Is Nothing Then
                oStr.Append("Formato: " & mStampante.DefaultPageSettings.PaperSize.PaperName)
                oStr.Append(ControlChars.CrLf)

                oStr.Append("Copie: " & mStampante.Copies.ToString)
                oStr.Append(ControlChars.CrLf)

                oStr.Append("Alimentazione: " & mStampante.DefaultPageSettings.PaperSource.SourceName)
                oStr.Append(ControlChars.CrLf)

                If mStampante.DefaultPageSettings.Landscape Then
                    oStr.Append("Orientamento: Orizzontale")
                Else
                    oStr.Append("Orientamento: Verticale")
                End If
                oStr.Append(ControlChars.CrLf)

                ' CanDuplex reports what the printer is able to do, not whether duplex printing is
                ' selected.
                If mStampante.CanDuplex Then
                    oStr.Append("Stampa fronte/retro: Sì")
                Else
                    oStr.Append("Stampa fronte/retro: No")
                End If
                oStr.Append(ControlChars.CrLf)
            Else
                oStr.Append("Stampante non impostata")
            End If

            Return oStr.ToString()
        End Get
    End Property

    Public Event DBCambiato As EventHandler
    Public Event StampanteCambiata As EventHandler

    ''' <summary>
    ''' "N" differs from "S", so the parameterless instance runs standalone, with mBus and
    ''' mDBArcproc left as Nothing.
    ''' </summary>
    Public Sub New()
        Me.New("", "N", "")
    End Sub

    Public Sub New(ByVal vTitolo As String, ByVal vIntegratoConBusiness As String, ByVal vCartellaBusCFG As String)
        mTitolo = vTitolo
        mAttivata = cProtezione.AttivaProcedura
        ' Only the exact value "S" enables integration; any other value, including an empty
        ' string, means standalone.
        If vIntegratoConBusiness = "S" Then
            _IntegratoConBusiness = True
        Else
            _IntegratoConBusiness = False
        End If
        If _IntegratoConBusiness Then
            mBus = New cBusiness(vCartellaBusCFG)
            ' mDBArcproc depends on mBus, so it must be built after mBus in this order.
            mDBArcproc = New cDB(mBus.ConnessioneArcproc, True)
        End If

    End Sub

    ''' <summary>
    ''' In standalone mode the company and its database are left as they are, but DBCambiato is
    ''' still raised.
    ''' </summary>
    Public Sub ImpostaAzienda(ByVal vServer As String, ByVal vAzienda As String, ByVal vAzzeraDB As Boolean)
        If _IntegratoConBusiness Then
            ' The old company connection is closed and disposed before the new one is created, so
            ' repeated switches do not leave connections open.
            If Not mDBAzienda Is Nothing Then
                If Not mDBAzienda.Connessione Is Nothing Then
                    If mDBAzienda.Connessione.State = ConnectionState.Open Then mDBAzienda.Connessione.Close()
                    mDBAzienda.Connessione.Dispose()
                End If
            End If
            mAzienda = cAzienda.Leggi(vAzienda, mDBArcproc)
            mDBAzienda = New cDB(mAzienda.StringaConnessioneADO, False, vAzzeraDB)
        Else

        End If
        RaiseEvent DBCambiato(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Takes the server name from mDBArcproc, so this overload also requires integrated mode.
    ''' </summary>
    Public Sub ImpostaAzienda(ByVal vAzienda As String)
        ImpostaAzienda(mDBArcproc.NomeServerSQL, vAzienda, False)
    End Sub

    ''' <summary>
    ''' Requires the integrated mode, because the company record is read through mDBArcproc.
    ''' </summary>
    Public Sub ImpostaAziendaParallela(ByVal vServer As String, ByVal vAzienda As String, ByVal vAzzeraDB As Boolean)
        ' Follows the same close-dispose-replace sequence as ImpostaAzienda, and raises the same
        ' DBCambiato event, for the second company database.
        If Not mDBAziendaParallela Is Nothing Then
            If Not mDBAziendaParallela.Connessione Is Nothing Then
                If mDBAziendaParallela.Connessione.State = ConnectionState.Open Then mDBAziendaParallela.Connessione.Close()
                mDBAziendaParallela.Connessione.Dispose()
            End If
        End If

        Dim oAziendaParallela As cAzienda = cAzienda.Leggi(vAzienda, mDBArcproc)
        mDBAziendaParallela = New cDB(oAziendaParallela.StringaConnessioneADO, False, vAzzeraDB)

        RaiseEvent DBCambiato(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Applies saved printer settings without showing a dialog. If vNomeStampante is empty, nothing
    ''' is changed, but StampanteCambiata is still raised.
    ''' </summary>
    Public Sub ImpostaStampante(ByVal vNomeStampante As String, ByVal vCollate As Boolean, ByVal vCopies As Short, ByVal vPrintToFile As Boolean, ByVal vLandscape As Boolean, _
        ByVal vPaperName As String, ByVal vPaperHeight As Integer, ByVal vPaperWidth As Integer, _
        ByVal vSourceName As String, ByVal vPaperRawKind As Integer, ByVal vSourceRawKind As Integer)

        ' On first use, the settings of a new PrintDialog are taken as the starting point to
        ' modify.
        If mStampante Is Nothing Then
            Dim oPrintDialog As New System.Windows.Forms.PrintDialog()
            mStampante = oPrintDialog.PrinterSettings
        End If

        If vNomeStampante <> "" Then
            'se sono stati passati i parametri della stampante imposto la stampante dai parametri
            With mStampante
                Dim oNuovoFormato As PaperSize

                'devo impostare i parametri della stampante dai parametri passati
                .PrinterName = vNomeStampante
                .Collate = vCollate
                .PrintToFile = vPrintToFile
                .DefaultPageSettings.Landscape = vLandscape
                ' A zero or negative copy count keeps the current Copies value.
                If vCopies > 0 Then
                    .Copies = vCopies
                End If

                If vPaperName <> "" Then
                    ' The PaperSize constructor takes width before height, in hundredths of an
                    ' inch. For example, vPaperWidth 850 and vPaperHeight 1100 give a portrait
                    ' sheet 8.5 by 11 inches.
                    oNuovoFormato = New PaperSize(vPaperName, vPaperWidth, vPaperHeight)
                    oNuovoFormato.RawKind = vPaperRawKind
                    .DefaultPageSettings.PaperSize = oNuovoFormato
                End If

                ' The paper source is replaced only when a name is given; its RawKind is taken
                ' from the caller as it stands.
                If vSourceName <> "" Then
                    Dim oNuovoSourse As New PaperSource()
                    oNuovoSourse.SourceName = vSourceName
                    oNuovoSourse.RawKind = vSourceRawKind
                    .DefaultPageSettings.PaperSource = oNuovoSourse
                End If

            End With
        End If
        RaiseEvent StampanteCambiata(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Lets the user choose the printer interactively, starting from the current settings. Page
    ''' ranges, selection, print-to-file and help are hidden.
    ''' </summary>
    Public Sub ImpostaStampante()
        'richiedo all'utente l'impostazione della stampante
        Dim oPrintDialog As New System.Windows.Forms.PrintDialog()
        oPrintDialog.PrinterSettings = mStampante
        oPrintDialog.AllowPrintToFile = False
        oPrintDialog.AllowCurrentPage = False
        oPrintDialog.AllowSelection = False
        oPrintDialog.AllowSomePages = False
        oPrintDialog.ShowHelp = False
        oPrintDialog.UseEXDialog = True

        ' Only OK replaces mStampante and raises the event; cancelling leaves the previous
        ' settings untouched.
        If oPrintDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            mStampante = oPrintDialog.PrinterSettings
            RaiseEvent StampanteCambiata(Me, New EventArgs)
        End If
    End Sub

End Class
