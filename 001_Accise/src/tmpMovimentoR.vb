' Represents one temporary movement record for payments, holding decimal amounts, a rate, a day
' count and text fields, mapped to LINQ to SQL through ColumnAttribute Storage. PreparaXML writes
' the record as a Movimento element on a caller's XmlWriter, and the XElement constructor rebuilds
' it. Both sides convert numbers with culture-dependent ToString and Convert calls, so they need
' the same attribute names and the same culture. CompareTo and Equals both look only at
' DataRiferimento, and InizioModifica and AnnullaModifica keep a one-level snapshot of all fields
' in double-underscore twins for undoing edits.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Xml
Imports System.Xml.Linq

Imports Accise.Libreria

''' <summary>
''' Oggetto relativo alla tabella delegata alla memorizzazione temporanea dei 
''' movimenti in sospensione D.D.A.S. relativi ai versamenti
''' </summary>
<Table(Name:="")>
Public Class tmpMovimentoR
    Implements IComparable(Of tmpMovimentoR)
    Implements IEquatable(Of tmpMovimentoR)

    ' dichiarazioni locali
    ' campi della tabella (nello stesso ordine)
    Private _TipoRecord As String
    Private _TipoRichiesta As String
    Private _DataRiferimento As DateTime

    ' campi della richiesta 
    Private _AnnoRiferimento As Short
    Private _PeriodoRiferimento As String

    ' dati versamenti
    Private _MaggioriTributiDovuti As Decimal
    ''' <summary>
    ''' Every amount, the percentage and the rate are stored as given; nothing in this class derives
    ''' ImportoSanzione or InteressiDovuti from the other values.
    ''' </summary>
    Private _SanzioneMinima As Decimal
    Private _PercentualeRiduzione As Decimal
    Private _ImportoSanzione As Decimal
    Private _TassoLegale As Decimal
    ''' <summary>
    ''' Like AnnoRiferimento, this is a Short, so it holds only -32768 to 32767, and Convert.ToInt16
    ''' in the XML constructor throws OverflowException for text outside that range.
    ''' </summary>
    Private _GiorniInteressi As Short
    Private _InteressiDovuti As Decimal
    Private _ImputazioneTributi As String

    Private _Note As String

    ' campi temporanei per ripristinare i valori
    Private __DataRiferimento As DateTime
    ''' <summary>
    ''' These are touched only by InizioModifica, which fills them, and AnnullaModifica, which reads
    ''' them. Before the first InizioModifica they hold Nothing, zero or DateTime.MinValue.
    ''' </summary>
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    Private __AnnoRiferimento As Short
    Private __PeriodoRiferimento As String

    ' dati versamenti
    Private __MaggioriTributiDovuti As Decimal
    Private __SanzioneMinima As Decimal
    Private __PercentualeRiduzione As Decimal
    Private __ImportoSanzione As Decimal
    Private __TassoLegale As Decimal
    Private __GiorniInteressi As Short
    Private __InteressiDovuti As Decimal
    Private __ImputazioneTributi As String
    Private __Note As String


    Public Sub New()
    End Sub

    ' proprietà
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoRecord", CanBeNull:=False)> _
    Public Property TipoRecord() As String
        Get
            Return Me._TipoRecord
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._TipoRecord, value) = False)) Then
                Me._TipoRecord = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoRichiesta", CanBeNull:=False)> _
    Public Property TipoRichiesta() As String
        Get
            Return Me._TipoRichiesta
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._TipoRichiesta, value) = False)) Then
                Me._TipoRichiesta = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DataRiferimento")> _
    Public Property DataRiferimento() As DateTime
        Get
            Return Me._DataRiferimento
        End Get
        Set(ByVal value As DateTime)
            If ((Me._DataRiferimento = value) = False) Then
                Me._DataRiferimento = value
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AnnoRiferimento")> _
    Public Property AnnoRiferimento() As Short
        Get
            Return Me._AnnoRiferimento
        End Get
        Set(ByVal value As Short)
            If ((Me._AnnoRiferimento = value) = False) Then
                Me._AnnoRiferimento = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PeriodoRiferimento", CanBeNull:=False)> _
    Public Property PeriodoRiferimento() As String
        Get
            Return Me._PeriodoRiferimento
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._PeriodoRiferimento, value) = False)) Then
                Me._PeriodoRiferimento = value
            End If
        End Set
    End Property

    ' dati dei versamenti
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaggioriTributiDovuti")>
    Public Property MaggioriTributiDovuti() As Decimal
        Get
            Return Me._MaggioriTributiDovuti
        End Get
        Set(ByVal value As Decimal)
            If ((Me._MaggioriTributiDovuti = value) = False) Then
                Me._MaggioriTributiDovuti = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanzioneMinima")>
    Public Property SanzioneMinima() As Decimal
        Get
            Return Me._SanzioneMinima
        End Get
        Set(ByVal value As Decimal)
            If ((Me._SanzioneMinima = value) = False) Then
                Me._SanzioneMinima = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentualeRiduzione")>
    Public Property PercentualeRiduzione() As Decimal
        Get
            Return Me._PercentualeRiduzione
        End Get
        Set(ByVal value As Decimal)
            If ((Me._PercentualeRiduzione = value) = False) Then
                Me._PercentualeRiduzione = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportoSanzione")>
    Public Property ImportoSanzione() As Decimal
        Get
            Return Me._ImportoSanzione
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ImportoSanzione = value) = False) Then
                Me._ImportoSanzione = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TassoLegale")>
    Public Property TassoLegale() As Decimal
        Get
            Return Me._TassoLegale
        End Get
        Set(ByVal value As Decimal)
            If ((Me._TassoLegale = value) = False) Then
                Me._TassoLegale = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GiorniInteressi")>
    Public Property GiorniInteressi() As Short
        Get
            Return Me._GiorniInteressi
        End Get
        Set(ByVal value As Short)
            If ((Me._GiorniInteressi = value) = False) Then
                Me._GiorniInteressi = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InteressiDovuti")>
    Public Property InteressiDovuti() As Decimal
        Get
            Return Me._InteressiDovuti
        End Get
        Set(ByVal value As Decimal)
            If ((Me._InteressiDovuti = value) = False) Then
                Me._InteressiDovuti = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImputazioneTributi", CanBeNull:=False)>
    Public Property ImputazioneTributi() As String
        Get
            Return Me._ImputazioneTributi
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._ImputazioneTributi, value) = False)) Then
                Me._ImputazioneTributi = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Note", CanBeNull:=False)>
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._Note, value) = False)) Then
                Me._Note = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' costruttore che riconverte i dati da XML 
    ''' </summary>
    ''' <param name="xl">nodo XML (nodo Movimento) da convertire all'interno della classe</param>
    Public Sub New(xl As XElement)
        ' Me.New() runs first, then each attribute is read by name. A missing attribute makes
        ' Attribute return Nothing, so Value throws NullReferenceException, and an empty or
        ' malformed number throws FormatException.
        Me.New()
        ' prepara la classe da una versione XML
        Me.DataRiferimento = DateTime.Parse(xl.Attribute("DataRiferimento").Value)
        Me.TipoRecord = xl.Attribute("TipoRecord").Value
        Me.TipoRichiesta = xl.Attribute("TipoRichiesta").Value

        Me.AnnoRiferimento = Convert.ToInt16(xl.Attribute("AnnoRiferimento").Value)
        Me.PeriodoRiferimento = xl.Attribute("PeriodoRiferimento").Value

        ' Convert.ToDecimal parses with the current culture and also accepts group separators. The
        ' text "1234,5", written under a comma-decimal culture, is read back as 12345 under a
        ' culture whose decimal mark is a dot, so the writer and the reader must share a culture.
        Me.MaggioriTributiDovuti = Convert.ToDecimal(xl.Attribute("MaggioriTributiDovuti").Value)
        Me.SanzioneMinima = Convert.ToDecimal(xl.Attribute("SanzioneMinima").Value)
        Me.PercentualeRiduzione = Convert.ToDecimal(xl.Attribute("PercentualeRiduzione").Value)
        Me.ImportoSanzione = Convert.ToDecimal(xl.Attribute("ImportoSanzione").Value)
        Me.TassoLegale = Convert.ToDecimal(xl.Attribute("TassoLegale").Value)
        Me.GiorniInteressi = Convert.ToInt16(xl.Attribute("GiorniInteressi").Value)
        Me.InteressiDovuti = Convert.ToDecimal(xl.Attribute("InteressiDovuti").Value)
        Me.ImputazioneTributi = xl.Attribute("ImputazioneTributi").Value

        Me.Note = xl.Attribute("Note").Value
    End Sub

    ''' <summary>
    ''' Builds an empty record with TipoRecord "R" and TipoRichiesta "I", zero numbers and empty
    ''' strings. The empty strings keep every string attribute present when PreparaXML writes the
    ''' record.
    ''' </summary>
    Public Sub New(pDataRiferimento As DateTime)
        Me.New(pDataRiferimento, "R", "I", 0, "",
               0, 0, 0, 0, 0, 0, 0, "", "")
    End Sub

    ''' <summary>
    ''' Assigns each value through its property. Integer literals passed by callers widen implicitly
    ''' to the Short and Decimal parameters.
    ''' </summary>
    Public Sub New(pDataRiferimento As DateTime, pTipoRecord As String, pTipoRichiesta As String,
                   pAnnoRiferimento As Short, pPeriodoRiferimento As String,
                   pMaggioriTributiDovuti As Decimal, pSanzioneMinima As Decimal,
                   pPercentualeRiduzione As Decimal, pImportoSanzione As Decimal, pTassoLegale As Decimal,
                   pGiorniInteressi As Short, pInteressiDovuti As Decimal,
                   pImputazioneTributi As String, pNote As String)
        Me.New()
        ' prepara la classe
        Me.DataRiferimento = pDataRiferimento
        Me.TipoRecord = pTipoRecord
        Me.TipoRichiesta = pTipoRichiesta

        Me.AnnoRiferimento = pAnnoRiferimento
        Me.PeriodoRiferimento = pPeriodoRiferimento

        Me.MaggioriTributiDovuti = pMaggioriTributiDovuti
        Me.SanzioneMinima = pSanzioneMinima
        Me.PercentualeRiduzione = pPercentualeRiduzione
        Me.ImportoSanzione = pImportoSanzione
        Me.TassoLegale = pTassoLegale
        Me.GiorniInteressi = pGiorniInteressi
        Me.InteressiDovuti = pInteressiDovuti
        Me.ImputazioneTributi = pImputazioneTributi

        Me.Note = pNote
    End Sub

    ''' <summary>
    ''' Builds one Movimento element holding all fields as attributes and writes it where the
    ''' caller's XmlWriter is positioned. It returns True on success. Any exception goes to
    ''' Funzioni.Errore together with this method, and the result is False, with nothing guaranteed
    ''' about what reached the writer.
    ''' </summary>
    Public Function PreparaXML(xw As XmlWriter) As Boolean
        Dim ris As Boolean = False
        Try
            ' creazione del nodo relativo ai movimenti
            Dim iXml As New XElement("Movimento")
            iXml.SetAttributeValue("DataRiferimento", _DataRiferimento.ToShortDateString)
            iXml.SetAttributeValue("TipoRecord", _TipoRecord)
            iXml.SetAttributeValue("TipoRichiesta", _TipoRichiesta)

            iXml.SetAttributeValue("AnnoRiferimento", _AnnoRiferimento.ToString)
            iXml.SetAttributeValue("PeriodoRiferimento", _PeriodoRiferimento)

            ' Decimal.ToString keeps the value's scale and uses the current culture, so 12.50 is
            ' written as "12.50" or "12,50" depending on that culture.
            iXml.SetAttributeValue("MaggioriTributiDovuti", _MaggioriTributiDovuti.ToString)
            iXml.SetAttributeValue("SanzioneMinima", _SanzioneMinima.ToString)
            iXml.SetAttributeValue("PercentualeRiduzione", _PercentualeRiduzione.ToString)
            iXml.SetAttributeValue("ImportoSanzione", _ImportoSanzione.ToString)
            iXml.SetAttributeValue("TassoLegale", _TassoLegale.ToString)
            iXml.SetAttributeValue("GiorniInteressi", _GiorniInteressi.ToString)
            iXml.SetAttributeValue("InteressiDovuti", _InteressiDovuti.ToString)
            iXml.SetAttributeValue("ImputazioneTributi", _ImputazioneTributi)
            ' A Nothing string makes SetAttributeValue omit the attribute, and the XElement
            ' constructor then fails when reading it back.
            iXml.SetAttributeValue("Note", _Note)

            ' scrivi il nodo
            iXml.WriteTo(xw)
            ris = True
        Catch ex As Exception
            ris = False
            Call Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Only DataRiferimento decides the order, and Nothing sorts before any record. Two records on
    ''' the same date and time return 0 whatever their amounts, so a sort leaves their relative
    ''' order unspecified.
    ''' </summary>
    Public Function CompareTo(other As tmpMovimentoR) As Integer Implements IComparable(Of tmpMovimentoR).CompareTo
        If other Is Nothing Then
            Return 1
        Else
            If Me.DataRiferimento > other.DataRiferimento Then
                Return 1
            ElseIf Me.DataRiferimento = other.DataRiferimento Then
                Return 0
            Else
                Return -1
            End If
        End If
    End Function

    ''' <summary>
    ''' Equality uses only DataRiferimento, which agrees with CompareTo returning 0. As an Overloads
    ''' method it serves typed and IEquatable callers, while calls made through Object fall back to
    ''' Object.Equals.
    ''' </summary>
    Public Overloads Function Equals(other As tmpMovimentoR) As Boolean Implements IEquatable(Of tmpMovimentoR).Equals
        If other Is Nothing Then
            Return False
        Else
            ' The comparison is exact to the tick, so records at 09:00 and 09:01 on the same day
            ' are not equal.
            If _DataRiferimento = other._DataRiferimento Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Overwrites any earlier snapshot with the current value of every field, ready for
    ''' AnnullaModifica to restore.
    ''' </summary>
    Public Sub InizioModifica()
        ' memorizza la situazione prima della modifica
        __DataRiferimento = _DataRiferimento
        __TipoRecord = _TipoRecord
        __TipoRichiesta = _TipoRichiesta
        __AnnoRiferimento = _AnnoRiferimento
        __PeriodoRiferimento = _PeriodoRiferimento

        __MaggioriTributiDovuti = _MaggioriTributiDovuti
        __SanzioneMinima = _SanzioneMinima
        __PercentualeRiduzione = _PercentualeRiduzione
        __ImportoSanzione = _ImportoSanzione
        __TassoLegale = _TassoLegale
        __GiorniInteressi = _GiorniInteressi
        __InteressiDovuti = _InteressiDovuti
        __ImputazioneTributi = _ImputazioneTributi

        __Note = _Note
    End Sub

    ''' <summary>
    ''' Restores the snapshot into the backing fields without going through the setters. Calling it
    ''' before any InizioModifica resets the record to Nothing strings, zeros and DateTime.MinValue.
    ''' </summary>
    Public Sub AnnullaModifica()
        _DataRiferimento = __DataRiferimento
        _TipoRecord = __TipoRecord
        _TipoRichiesta = __TipoRichiesta
        _AnnoRiferimento = __AnnoRiferimento
        _PeriodoRiferimento = __PeriodoRiferimento

        _MaggioriTributiDovuti = __MaggioriTributiDovuti
        _SanzioneMinima = __SanzioneMinima
        _PercentualeRiduzione = __PercentualeRiduzione
        _ImportoSanzione = __ImportoSanzione
        _TassoLegale = __TassoLegale
        _GiorniInteressi = __GiorniInteressi
        _InteressiDovuti = __InteressiDovuti
        _ImputazioneTributi = __ImputazioneTributi

        _Note = __Note

    End Sub

End Class
