Imports System.IO
Imports System.Reflection

''' <summary>
''' Writes the telematic flow file of the deposit modules (ALCOAV, OLIMDC, ALCODA, ALCOPP, ALCODC)
''' as cDAA writes the e-AD flows: the header line built as cDAA.RecordTesta builds it, one "A"
''' record that opens the declaration with the count of rows of each record letter, then one line
''' per row, lists in letter order B, C, D, E, F, G, R. A row line is the fixed prefix (TipoFile,
''' CodiceAccisa on 18, reference date yyyyMMdd, record letter) followed by the row's fields in the
''' order the row class declares them, each one closed by a tab even when empty.
''' </summary>
Public Class cAccise
    Private _CodiceUA As String
    Private _NomeFlusso As String
    Private _SezioneDoganale As String
    Private _CodiceFiscalePartitaIva As String
    Private _ProgressivoSede As Short
    Private _CartellaDestinazione As String
    Private _CodiceAccisa As String
    Private _Messaggio As String
    Private _TipoFile As String
    Private _NumeroRecord As Integer
    Private _MovimentiB As List(Of tmpMovimentoB)
    Private _MovimentiC As List(Of tmpMovimenti)
    Private _MovimentiD As List(Of tmpMovimentoD)
    Private _MovimentiE As List(Of tmpMovimentoE)
    Private _MovimentiF As List(Of tmpGaranzie)
    Private _MovimentiG As List(Of tmpMovimentoG)
    Private _MovimentiR As List(Of tmpMovimentoR)
    ' Righe preparate da ScriviFile: lettera del record e testo della riga
    Private _Righe As List(Of KeyValuePair(Of String, String))

    ''' <summary>
    ''' Lettere dei record nell'ordine in cui sono scritti.
    ''' </summary>
    Private Shared ReadOnly LettereRecord() As String = {"B", "C", "D", "E", "F", "G", "R"}

#Region "Proprietà"
    Public Property CodiceAccisa() As String
        Get
            Return _CodiceAccisa
        End Get
        Set(value As String)
            _CodiceAccisa = value
        End Set
    End Property
    Public Property Messaggio() As String
        Get
            Return _Messaggio
        End Get
        Set(value As String)
            _Messaggio = value
        End Set
    End Property
    Public Property CartellaDestinazione() As String
        Get
            Return _CartellaDestinazione
        End Get
        Set(value As String)
            _CartellaDestinazione = value
        End Set
    End Property
    Public Property CodiceUA() As String
        Get
            Return _CodiceUA
        End Get
        Set(value As String)
            _CodiceUA = value
        End Set
    End Property
    Public Property NomeFlusso() As String
        Get
            Return _NomeFlusso
        End Get
        Set(value As String)
            _NomeFlusso = value
        End Set
    End Property
    Public Property SezioneDoganale() As String
        Get
            Return _SezioneDoganale
        End Get
        Set(value As String)
            _SezioneDoganale = value
        End Set
    End Property
    Public Property CodiceFiscalePartitaIVA() As String
        Get
            Return _CodiceFiscalePartitaIva
        End Get
        Set(value As String)
            _CodiceFiscalePartitaIva = value
        End Set
    End Property
    Public Property ProgressivoSede() As Short
        Get
            Return _ProgressivoSede
        End Get
        Set(value As Short)
            _ProgressivoSede = value
        End Set
    End Property
    ''' <summary>
    ''' Lines of the file, header included: the callers set it to 2 + the rows they pass.
    ''' </summary>
    Public Property NumeroRecord() As Integer
        Get
            Return _NumeroRecord
        End Get
        Set(value As Integer)
            _NumeroRecord = value
        End Set
    End Property
    Public Property TipoFile() As String
        Get
            Return _TipoFile
        End Get
        Set(value As String)
            _TipoFile = value
        End Set
    End Property
    Public Property MovimentiB() As List(Of tmpMovimentoB)
        Get
            Return _MovimentiB
        End Get
        Set(value As List(Of tmpMovimentoB))
            _MovimentiB = value
        End Set
    End Property
    Public Property MovimentiC() As List(Of tmpMovimenti)
        Get
            Return _MovimentiC
        End Get
        Set(value As List(Of tmpMovimenti))
            _MovimentiC = value
        End Set
    End Property
    Public Property MovimentiD() As List(Of tmpMovimentoD)
        Get
            Return _MovimentiD
        End Get
        Set(value As List(Of tmpMovimentoD))
            _MovimentiD = value
        End Set
    End Property
    Public Property MovimentiE() As List(Of tmpMovimentoE)
        Get
            Return _MovimentiE
        End Get
        Set(value As List(Of tmpMovimentoE))
            _MovimentiE = value
        End Set
    End Property
    Public Property MovimentiF() As List(Of tmpGaranzie)
        Get
            Return _MovimentiF
        End Get
        Set(value As List(Of tmpGaranzie))
            _MovimentiF = value
        End Set
    End Property
    Public Property MovimentiG() As List(Of tmpMovimentoG)
        Get
            Return _MovimentiG
        End Get
        Set(value As List(Of tmpMovimentoG))
            _MovimentiG = value
        End Set
    End Property
    Public Property MovimentiR() As List(Of tmpMovimentoR)
        Get
            Return _MovimentiR
        End Get
        Set(value As List(Of tmpMovimentoR))
            _MovimentiR = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' A list the caller does not set counts as empty.
    ''' </summary>
    Public Sub New()
        _MovimentiB = New List(Of tmpMovimentoB)
        _MovimentiC = New List(Of tmpMovimenti)
        _MovimentiD = New List(Of tmpMovimentoD)
        _MovimentiE = New List(Of tmpMovimentoE)
        _MovimentiF = New List(Of tmpGaranzie)
        _MovimentiG = New List(Of tmpMovimentoG)
        _MovimentiR = New List(Of tmpMovimentoR)
    End Sub

    ''' <summary>
    ''' Returns False when validation fails or writing throws, with the reasons in Messaggio. The
    ''' file is written into CartellaDestinazione under the name NomeFlusso and replaces an
    ''' existing one.
    ''' </summary>
    Public Function ScriviFile() As Boolean
        Dim Ritorno As Boolean = False
        Try
            'Faccio il controllo sui parametri
            Ritorno = ControllaParametri()
            If Ritorno = True Then
                Dim NomeFlusso As String = Path.Combine(_CartellaDestinazione, _NomeFlusso)
                Try
                    ' Prepara le righe dei record prima di aprire il file, così un errore non lascia
                    ' un file a metà.
                    _Righe = New List(Of KeyValuePair(Of String, String))
                    For Each ele As Object In Righe()
                        AggiungiRecord(ele)
                    Next
                    'Cerco il file e se esiste lo cancello
                    If File.Exists(NomeFlusso) Then File.Delete(NomeFlusso)
                    'Creo il file
                    Using oWriterFile As TextWriter = File.CreateText(NomeFlusso)
                        oWriterFile.WriteLine(RecordTesta())
                        oWriterFile.WriteLine(RecordApertura())
                        For Each Lettera As String In LettereRecord
                            For Each Riga As KeyValuePair(Of String, String) In _Righe
                                If Riga.Key = Lettera Then oWriterFile.WriteLine(Riga.Value)
                            Next
                        Next
                        oWriterFile.Flush()
                        oWriterFile.Close()
                        _Messaggio = "Elaborazione completata"
                    End Using
                Catch ex As Exception
                    Ritorno = False
                    _Messaggio += ex.Message & vbCrLf
                End Try
            End If

        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return Ritorno
    End Function

    ''' <summary>
    ''' Every row of every list, lists in letter order.
    ''' </summary>
    Private Function Righe() As IEnumerable(Of Object)
        Return _MovimentiB.Cast(Of Object).Concat(_MovimentiC).Concat(_MovimentiD).Concat(_MovimentiE) _
            .Concat(_MovimentiF).Concat(_MovimentiG).Concat(_MovimentiR)
    End Function

    ''' <summary>
    ''' Builds one row line: the fixed prefix, then every field of the row class except the ERP keys
    ''' (tm_*, an_*, mm_*, Quant), each one closed by a tab.
    ''' </summary>
    Private Sub AggiungiRecord(ByVal ele As Object)
        Dim Campi As New Dictionary(Of String, Object)
        For Each Campo As FieldInfo In ele.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim Nome As String = Campo.Name.Substring(1)
            ' I campi "__" sono le copie per annullare le modifiche.
            If Campo.Name.StartsWith("_") AndAlso Not Nome.StartsWith("_") _
                AndAlso Not (Nome.StartsWith("tm_") Or Nome.StartsWith("an_") Or Nome.StartsWith("mm_") Or Nome = "Quant") Then
                Campi.Add(Nome, Campo.GetValue(ele))
            End If
        Next

        Dim Lettera As String = CStr(Campi("TipoRecord"))
        Dim DataRiferimento As Date
        If Campi.ContainsKey("DataSpedizione") Then
            DataRiferimento = CDate(Campi("DataSpedizione"))
        Else
            DataRiferimento = CDate(Campi("DataRiferimento"))
        End If

        Dim Riga As New Text.StringBuilder(1000)
        Riga.Append(_TipoFile)
        Riga.Append(_CodiceAccisa.PadRight(18, " "c))
        Riga.Append(DataRiferimento.ToString("yyyyMMdd"))
        Riga.Append(Lettera)
        Riga.Append(vbTab)
        For Each Campo As KeyValuePair(Of String, Object) In Campi
            Riga.Append(FormattaValore(Campo.Key, Campo.Value))
            Riga.Append(vbTab)
        Next
        _Righe.Add(New KeyValuePair(Of String, String)(Lettera, Riga.ToString))
    End Sub

    ''' <summary>
    ''' cDAA's value formats: decimals with "." and fixed decimals (three for quantities, two for
    ''' the rest), counts and codes left-padded with "0", texts trimmed, dates yyyyMMdd. An unset
    ''' date leaves the field empty.
    ''' </summary>
    Private Shared Function FormattaValore(ByVal Nome As String, ByVal Valore As Object) As String
        If Valore Is Nothing Then Return ""
        Select Case True
            Case TypeOf Valore Is Date
                If CDate(Valore) = Date.MinValue Then Return ""
                Return CDate(Valore).ToString("yyyyMMdd")
            Case TypeOf Valore Is Decimal
                If Nome.StartsWith("Qta") Or Nome.StartsWith("Densita") Then
                    Return CDec(Valore).ToString("0.000").Replace(",", ".")
                End If
                Return CDec(Valore).ToString("0.00").Replace(",", ".")
            Case TypeOf Valore Is Short
                Return Valore.ToString.PadLeft(4, "0"c)
            Case TypeOf Valore Is Integer
                Return Valore.ToString.PadLeft(7, "0"c)
            Case Else
                Return Valore.ToString.Trim
        End Select
    End Function

    ''' <summary>
    ''' Rows of one record letter, as ScriviFile has prepared them.
    ''' </summary>
    Private Function ContaRecord(ByVal Tipo As String) As Integer
        Return _Righe.Where(Function(r) r.Key = Tipo).Count
    End Function

    ''' <summary>
    ''' The record that opens the declaration: the fixed prefix with letter "A" and the elaboration
    ''' date, then the count of rows of each record letter, B to R.
    ''' </summary>
    Private Function RecordApertura() As String
        Dim Riga As New Text.StringBuilder(200)
        Riga.Append(_TipoFile)
        Riga.Append(_CodiceAccisa.PadRight(18, " "c))
        Riga.Append(Today.ToString("yyyyMMdd"))
        Riga.Append("A")
        Riga.Append(vbTab)
        For Each Lettera As String In LettereRecord
            Riga.Append(ContaRecord(Lettera).ToString.PadLeft(5, "0"c))
            Riga.Append(vbTab)
        Next
        Return Riga.ToString
    End Function

    ''' <summary>
    ''' As cDAA.RecordTesta: fixed widths, no tabs, NumeroRecord as the caller set it.
    ''' </summary>
    Private Function RecordTesta() As String
        Dim Riga As New Text.StringBuilder(500)

        Riga.Append(_CodiceUA) '1^ parametro
        'Somma delle lunghezze dei parametri 2,3,4
        Riga.Append(" ".PadRight(12))
        '2^ parametro
        Riga.Append(_NomeFlusso)
        '3^ parametro
        Riga.Append(" ".PadRight(12))
        '4^ parametro
        Riga.Append(_SezioneDoganale)
        '5^ parametro
        Riga.Append(" ".PadRight(4))
        '6^ parametro
        Riga.Append(_CodiceFiscalePartitaIva.PadRight(16, " "c))
        '7^ parametro
        Riga.Append(_ProgressivoSede.ToString.PadLeft(3, "0"c))
        '8^ parametro
        Riga.Append(" ")
        '9^ parametro
        Riga.Append(_NumeroRecord.ToString.PadLeft(5, "0"c))
        Return Riga.ToString
    End Function

    ''' <summary>
    ''' As cDAA.ControllaParametri: every reason goes into Messaggio, ProgressivoSede 0 becomes 1.
    ''' </summary>
    Private Function ControllaParametri() As Boolean
        Dim Ritorno As Boolean = True
        _Messaggio = ""
        If _CartellaDestinazione = "" OrElse Not Directory.Exists(_CartellaDestinazione) Then
            _Messaggio += "Manca la cartella di destinazione" & vbCrLf
            Ritorno = False
        End If
        If _NomeFlusso = "" Then
            _Messaggio += "Manca il nome del flusso" & vbCrLf
            Ritorno = False
        End If
        If _CodiceFiscalePartitaIva = "" Then
            _Messaggio += "Manca il codice fiscale/partita iva dell'utente abilitato. " & vbCrLf
            Ritorno = False
        End If
        If _CodiceUA = "" Then
            _Messaggio += "Manca il codice dell'utente abilitato. " & vbCrLf
            Ritorno = False
        End If
        If _CodiceUA Is Nothing OrElse Not _CodiceUA.Length = 4 Then
            _Messaggio += "Lunghezza errata codice utente abilitato. Deve essere di 4 caratteri. " & vbCrLf
            Ritorno = False
        End If
        If _SezioneDoganale = "" Then
            _Messaggio += "Manca il codice sezione doganale. " & vbCrLf
            Ritorno = False
        End If
        If _ProgressivoSede = 0 Then
            _ProgressivoSede = 1
        End If

        Return Ritorno
    End Function
End Class
