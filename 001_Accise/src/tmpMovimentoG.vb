' Represents one temporary movement record mapped to LINQ to SQL through ColumnAttribute Storage,
' and converts it to and from a Movimento XML element. PreparaXML writes the element to a caller's
' XmlWriter and the XElement constructor reads it back, so the two must keep the same attribute
' names and text formats. CompareTo orders records by reference date, then by progressive number,
' while Equals matches on date and movement cause. InizioModifica copies every field into a
' parallel set of double-underscore fields, and AnnullaModifica copies them back, giving a
' single-level undo while editing.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Xml
Imports System.Xml.Linq

Imports Accise.Libreria

''' <summary>
''' Oggetto relativo alla tabella delegata alla memorizzazione temporanea dei 
''' movimenti in sospensione D.D.A.S. caratterizzati da un prodotto da quantificare
''' contenuta nel registro di carico e scarico
''' </summary>
<Table(Name:="")>
Public Class tmpMovimentoG
    Implements IComparable(Of tmpMovimentoG)
    Implements IEquatable(Of tmpMovimentoG)

    ' dichiarazioni locali
    ' campi della tabella (nello stesso ordine)
    Private _TipoRecord As String
    Private _TipoRichiesta As String
    Private _DataRiferimento As DateTime

    ' campi del protocollo 
    Private _CodiceUfficio As String
    Private _AnnoProtocollo As Integer
    Private _NumeroProtocollo As String
    ' campo progressivo record 
    Private _ProgressivoRecord As Integer

    ' dati contrassegni
    Private _TipoContrassegni As String

    Private _TaglioContrassegni As String
    Private _SerieContrassegni As String
    Private _LottoDa As Integer
    Private _LottoA As Integer
    Private _CausaleMovimentazione As String
    Private _NumeroContrassegni As Integer
    Private _Note As String

    ' campi temporanei per ripristinare i valori
    Private __DataRiferimento As DateTime
    ''' <summary>
    ''' These are written only by InizioModifica and read only by AnnullaModifica. Until
    ''' InizioModifica runs they hold type defaults (Nothing, zero, DateTime.MinValue), which
    ''' AnnullaModifica would then copy over the live values.
    ''' </summary>
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    ' campi del protocollo 
    Private __CodiceUfficio As String
    Private __AnnoProtocollo As Integer
    Private __NumeroProtocollo As String
    ' campo progressivo record 
    Private __ProgressivoRecord As Integer

    ' dati contrassegni
    Private __TipoContrassegni As String
    Private __TaglioContrassegni As String
    Private __SerieContrassegni As String
    Private __LottoDa As Integer
    Private __LottoA As Integer
    Private __CausaleMovimentazione As String
    Private __NumeroContrassegni As Integer
    Private __Note As String


    Public Sub New()
    End Sub

    ' proprietà
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoRecord", CanBeNull:=False)>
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
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoRichiesta", CanBeNull:=False)>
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
    ''' <summary>
    ''' The property keeps the time of day, but a round trip through PreparaXML and the XElement
    ''' constructor keeps only the date part.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DataRiferimento")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodiceUfficio", CanBeNull:=False)>
    Public Property CodiceUfficio() As String
        Get
            Return Me._CodiceUfficio
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._CodiceUfficio, value) = False)) Then
                Me._CodiceUfficio = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AnnoProtocollo")>
    Public Property AnnoProtocollo() As Integer
        Get
            Return Me._AnnoProtocollo
        End Get
        Set(ByVal value As Integer)
            If ((Me._AnnoProtocollo = value) = False) Then
                Me._AnnoProtocollo = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumeroProtocollo", CanBeNull:=False)>
    Public Property NumeroProtocollo() As String
        Get
            Return Me._NumeroProtocollo
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._NumeroProtocollo, value) = False)) Then
                Me._NumeroProtocollo = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProgressivoRecord")>
    Public Property ProgressivoRecord() As Integer
        Get
            Return Me._ProgressivoRecord
        End Get
        Set(ByVal value As Integer)
            If ((Me._ProgressivoRecord = value) = False) Then
                Me._ProgressivoRecord = value
            End If
        End Set
    End Property

    ' dati del contrassegno

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoContrassegni", CanBeNull:=False)>
    Public Property TipoContrassegni() As String
        Get
            Return Me._TipoContrassegni
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._TipoContrassegni, value) = False)) Then
                Me._TipoContrassegni = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaglioContrassegni", CanBeNull:=False)>
    Public Property TaglioContrassegni() As String
        Get
            Return Me._TaglioContrassegni
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._TaglioContrassegni, value) = False)) Then
                Me._TaglioContrassegni = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SerieContrassegni", CanBeNull:=False)>
    Public Property SerieContrassegni() As String
        Get
            Return Me._SerieContrassegni
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._SerieContrassegni, value) = False)) Then
                Me._SerieContrassegni = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LottoDa")>
    Public Property LottoDa() As Integer
        Get
            Return Me._LottoDa
        End Get
        Set(ByVal value As Integer)
            If ((Me._LottoDa = value) = False) Then
                Me._LottoDa = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LottoA")>
    Public Property LottoA() As Integer
        Get
            Return Me._LottoA
        End Get
        Set(ByVal value As Integer)
            If ((Me._LottoA = value) = False) Then
                Me._LottoA = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CausaleMovimentazione", CanBeNull:=False)>
    Public Property CausaleMovimentazione() As String
        Get
            Return Me._CausaleMovimentazione
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._CausaleMovimentazione, value) = False)) Then
                Me._CausaleMovimentazione = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumeroContrassegni")>
    Public Property NumeroContrassegni() As Integer
        Get
            Return Me._NumeroContrassegni
        End Get
        Set(ByVal value As Integer)
            If ((Me._NumeroContrassegni = value) = False) Then
                Me._NumeroContrassegni = value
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
        ' Me.New() runs the empty constructor first. Every attribute must be present, because
        ' Attribute returns Nothing for a missing name and reading Value then throws
        ' NullReferenceException. Numeric attributes must parse: an empty or non-numeric value
        ' raises FormatException, and a value beyond the Int32 range raises OverflowException.
        Me.New()
        ' prepara la classe da una versione XML
        Me.DataRiferimento = DateTime.Parse(xl.Attribute("DataRiferimento").Value)
        Me.TipoRecord = xl.Attribute("TipoRecord").Value
        Me.TipoRichiesta = xl.Attribute("TipoRichiesta").Value
        Me.CodiceUfficio = xl.Attribute("CodiceUfficio").Value
        Me.AnnoProtocollo = Convert.ToInt32(xl.Attribute("AnnoProtocollo").Value)
        Me.NumeroProtocollo = xl.Attribute("NumeroProtocollo").Value
        Me.ProgressivoRecord = Convert.ToInt32(xl.Attribute("ProgressivoRecord").Value)

        Me.TipoContrassegni = xl.Attribute("TipoContrassegni").Value
        Me.TaglioContrassegni = xl.Attribute("TaglioContrassegni").Value
        Me.SerieContrassegni = xl.Attribute("SerieContrassegni").Value
        Me.LottoDa = Convert.ToInt32(xl.Attribute("LottoDa").Value)
        Me.LottoA = Convert.ToInt32(xl.Attribute("LottoA").Value)
        Me.CausaleMovimentazione = xl.Attribute("CausaleMovimentazione").Value
        Me.NumeroContrassegni = Convert.ToInt32(xl.Attribute("NumeroContrassegni").Value)
        Me.Note = xl.Attribute("Note").Value
    End Sub
    ''' <summary>
    ''' Builds an empty record with TipoRecord "G" and TipoRichiesta "I", empty strings and zero
    ''' numbers, by delegating to the full constructor. Empty strings rather than Nothing let
    ''' PreparaXML write every string attribute, including the ToString call on TaglioContrassegni.
    ''' </summary>
    Public Sub New(pDataRiferimento As DateTime)
        Me.New(pDataRiferimento, "G", "I", "", 0, "",
               0, "",
               "", "", 0, 0, "", 0, "")
    End Sub
    ''' <summary>
    ''' Uses the same defaults as the single-argument overload but fills the three protocol fields
    ''' from the caller. ProgressivoRecord stays 0.
    ''' </summary>
    Public Sub New(pDataRiferimento As DateTime, pCodiceUfficio As String, pAnnoProtocollo As Integer, pNumeroProtocollo As String)
        Me.New(pDataRiferimento, "G", "I", pCodiceUfficio, pAnnoProtocollo, pNumeroProtocollo,
               0, "",
               "", "", 0, 0, "", 0, "")
    End Sub


    ''' <summary>
    ''' Assigns every value through the properties, so a Nothing string is stored as Nothing. The
    ''' order of assignments has no effect, because no setter reads any field but its own.
    ''' </summary>
    Public Sub New(pDataRiferimento As DateTime, pTipoRecord As String, pTipoRichiesta As String,
                   pCodiceUfficio As String, pAnnoProtocollo As Integer, pNumeroProtocollo As String,
                   pProgressivoRecord As Integer, pTipoContrassegni As String,
                   pTaglioContrassegni As String, pSerieContrassegni As String, pLottoDa As Integer, pLottoA As Integer,
                   pCausaleMovimentazione As String, pNumeroContrassegni As Integer, pNote As String)
        Me.New()
        ' prepara la classe
        Me.DataRiferimento = pDataRiferimento
        Me.TipoRecord = pTipoRecord
        Me.TipoRichiesta = pTipoRichiesta
        Me.CodiceUfficio = pCodiceUfficio
        Me.AnnoProtocollo = pAnnoProtocollo
        Me.NumeroProtocollo = pNumeroProtocollo
        Me.ProgressivoRecord = pProgressivoRecord

        Me.TipoContrassegni = pTipoContrassegni
        Me.TaglioContrassegni = pTaglioContrassegni
        Me.SerieContrassegni = pSerieContrassegni
        Me.LottoDa = pLottoDa
        Me.LottoA = pLottoA
        Me.CausaleMovimentazione = pCausaleMovimentazione
        Me.NumeroContrassegni = pNumeroContrassegni
        Me.Note = pNote
    End Sub

    ''' <summary>
    ''' Serialises the record as one Movimento element, with every field as an attribute, and writes
    ''' it at the writer's current position; the caller owns the XmlWriter and the enclosing
    ''' document. It returns True when the element was written. On any exception it passes the
    ''' exception and this method to Funzioni.Errore and returns False, so callers must check the
    ''' result.
    ''' </summary>
    Public Function PreparaXML(xw As XmlWriter) As Boolean
        Dim ris As Boolean = False
        Try
            ' creazione del nodo relativo ai movimenti
            Dim iXml As New XElement("Movimento")
            ' ToShortDateString drops the time of day and follows the current culture, so a value
            ' at 14:30 comes back from the XElement constructor at 00:00 of the same day.
            iXml.SetAttributeValue("DataRiferimento", _DataRiferimento.ToShortDateString)
            iXml.SetAttributeValue("TipoRecord", _TipoRecord)
            iXml.SetAttributeValue("TipoRichiesta", _TipoRichiesta)
            iXml.SetAttributeValue("CodiceUfficio", _CodiceUfficio)
            ' The Integer is passed without ToString, and SetAttributeValue turns it into plain
            ' digit text, which Convert.ToInt32 reads back unchanged.
            iXml.SetAttributeValue("AnnoProtocollo", _AnnoProtocollo)
            iXml.SetAttributeValue("NumeroProtocollo", _NumeroProtocollo)
            iXml.SetAttributeValue("ProgressivoRecord", _ProgressivoRecord.ToString)
            ' dati dei contrassegni
            iXml.SetAttributeValue("TipoContrassegni", _TipoContrassegni)
            ' ToString on a string returns the same text, but it throws NullReferenceException
            ' when the field is Nothing. The Catch turns that into a False result, whereas the
            ' other string fields are passed directly.
            iXml.SetAttributeValue("TaglioContrassegni", _TaglioContrassegni.ToString)
            iXml.SetAttributeValue("SerieContrassegni", _SerieContrassegni)
            iXml.SetAttributeValue("LottoDa", _LottoDa.ToString)
            iXml.SetAttributeValue("LottoA", _LottoA.ToString)
            iXml.SetAttributeValue("CausaleMovimentazione", _CausaleMovimentazione)
            iXml.SetAttributeValue("NumeroContrassegni", _NumeroContrassegni.ToString)
            ' SetAttributeValue removes, rather than writes, an attribute whose value is Nothing.
            ' A Nothing string field therefore yields an element that the XElement constructor
            ' cannot read back.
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
    ''' Orders by DataRiferimento, then by ProgressivoRecord when the dates are equal, and treats
    ''' Nothing as smaller than any record. For two records on the same date with ProgressivoRecord
    ''' 2 and 5, the first returns -1 and sorts earlier. Dates compare including their time of day.
    ''' </summary>
    Public Function CompareTo(other As tmpMovimentoG) As Integer Implements IComparable(Of tmpMovimentoG).CompareTo
        If other Is Nothing Then
            Return 1
        Else
            If Me.DataRiferimento > other.DataRiferimento Then
                Return 1
            ElseIf Me.DataRiferimento = other.DataRiferimento Then
                If Me.ProgressivoRecord > other.ProgressivoRecord Then
                    Return 1
                ElseIf Me.ProgressivoRecord = other.ProgressivoRecord Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        End If
    End Function

    ''' <summary>
    ''' Matches on DataRiferimento and CausaleMovimentazione only, so it can disagree with
    ''' CompareTo: records with the same date and cause but different ProgressivoRecord are equal
    ''' yet compare as 1 or -1. Because it overloads rather than overrides Equals, it serves typed
    ''' calls and IEquatable users such as List.Contains, while calls through Object use
    ''' Object.Equals.
    ''' </summary>
    Public Overloads Function Equals(other As tmpMovimentoG) As Boolean Implements IEquatable(Of tmpMovimentoG).Equals
        If other Is Nothing Then
            Return False
        Else
            ' The VB = operator on strings treats Nothing and an empty string as equal, so a cause
            ' of Nothing matches a cause of "".
            If _DataRiferimento = other._DataRiferimento AndAlso _CausaleMovimentazione = other._CausaleMovimentazione Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Takes a single-level snapshot of every field, and calling it again replaces the earlier
    ''' snapshot. There is no commit step: keeping the edits simply means not calling
    ''' AnnullaModifica.
    ''' </summary>
    Public Sub InizioModifica()
        ' memorizza la situazione prima della modifica
        __DataRiferimento = _DataRiferimento
        __TipoRecord = _TipoRecord
        __TipoRichiesta = _TipoRichiesta
        __CodiceUfficio = _CodiceUfficio
        __AnnoProtocollo = _AnnoProtocollo
        __NumeroProtocollo = _NumeroProtocollo
        __ProgressivoRecord = _ProgressivoRecord

        __TipoContrassegni = _TipoContrassegni
        __TaglioContrassegni = _TaglioContrassegni
        __SerieContrassegni = _SerieContrassegni
        __LottoDa = _LottoDa
        __LottoA = _LottoA
        __CausaleMovimentazione = _CausaleMovimentazione
        __NumeroContrassegni = _NumeroContrassegni
        __Note = _Note
    End Sub

    ''' <summary>
    ''' Copies the snapshot straight into the backing fields, bypassing the property setters. The
    ''' snapshot itself is kept, so repeated calls give the same result until InizioModifica runs
    ''' again.
    ''' </summary>
    Public Sub AnnullaModifica()
        _DataRiferimento = __DataRiferimento
        _TipoRecord = __TipoRecord
        _TipoRichiesta = __TipoRichiesta
        _CodiceUfficio = __CodiceUfficio
        _AnnoProtocollo = __AnnoProtocollo
        _NumeroProtocollo = __NumeroProtocollo
        _ProgressivoRecord = __ProgressivoRecord

        _TipoContrassegni = __TipoContrassegni
        _TaglioContrassegni = __TaglioContrassegni
        _SerieContrassegni = __SerieContrassegni
        _LottoDa = __LottoDa
        _LottoA = __LottoA
        _CausaleMovimentazione = __CausaleMovimentazione
        _NumeroContrassegni = __NumeroContrassegni
        _Note = __Note

    End Sub

End Class
