Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Xml

Imports Accise.Libreria

''' <summary>
''' Oggetto relativo alla tabella delegata alla memorizzazione temporanea delle
''' garanzie sulla circolazione (record F), una riga per data di riferimento
''' </summary>
<Table(Name:="")>
Public Class tmpGaranzie
    Implements IComparable(Of tmpGaranzie)
    Implements IEquatable(Of tmpGaranzie)

    ' dichiarazioni locali
    ' campi della tabella (nello stesso ordine)
    Private _DataRiferimento As DateTime
    Private _TipoRecord As String
    Private _TipoRichiesta As String

    ' importi della garanzia
    Private _ImportoImpegnato As Decimal
    Private _ImportoSvincolato As Decimal
    Private _ImportoProvvedimentiAccettati As Decimal
    Private _ImportoProvvedimentiScaduti As Decimal
    Private _ImportoDisponibile As Decimal

    Private _CoGarante As String
    Private _Note As String

    ' campi temporanei per ripristinare i valori
    Private __DataRiferimento As DateTime
    ''' <summary>
    ''' These double-underscore copies are written only by InizioModifica and read only by
    ''' AnnullaModifica. Before the first InizioModifica they still hold defaults (MinValue date,
    ''' zero amounts, Nothing strings), so an AnnullaModifica called before it resets the object to
    ''' those defaults.
    ''' </summary>
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    Private __ImportoImpegnato As Decimal
    Private __ImportoSvincolato As Decimal
    Private __ImportoProvvedimentiAccettati As Decimal
    Private __ImportoProvvedimentiScaduti As Decimal
    Private __ImportoDisponibile As Decimal
    Private __CoGarante As String
    Private __Note As String


    ''' <summary>
    ''' The parameterless constructor leaves every field at its default: DataRiferimento is
    ''' DateTime.MinValue, the five amounts are 0 and the four strings are Nothing. The other
    ''' constructors call it first and then assign through the property setters.
    ''' </summary>
    Public Sub New()
    End Sub

    ' proprietà
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DataRiferimento")> _
    Public Property DataRiferimento() As DateTime
        Get
            Return Me._DataRiferimento
        End Get
        Set(ByVal value As DateTime)
            ' Every setter in this class stores the value only when it differs and raises no
            ' change notification, so the check only skips a redundant write.
            If ((Me._DataRiferimento = value) = False) Then
                Me._DataRiferimento = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' CanBeNull:=False is a declaration for the LINQ to SQL mapping only. The setter still accepts
    ''' Nothing, and an object built with the parameterless constructor holds Nothing here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoRecord", CanBeNull:=False)> _
    Public Property TipoRecord() As String
        Get
            Return Me._TipoRecord
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so changing Nothing to ""
            ' counts as a change and is stored.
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

    ' importi della garanzia
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportoImpegnato")>
    Public Property ImportoImpegnato() As Decimal
        Get
            Return Me._ImportoImpegnato
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ImportoImpegnato = value) = False) Then
                Me._ImportoImpegnato = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportoSvincolato")>
    Public Property ImportoSvincolato() As Decimal
        Get
            Return Me._ImportoSvincolato
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ImportoSvincolato = value) = False) Then
                Me._ImportoSvincolato = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportoProvvedimentiAccettati")>
    Public Property ImportoProvvedimentiAccettati() As Decimal
        Get
            Return Me._ImportoProvvedimentiAccettati
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ImportoProvvedimentiAccettati = value) = False) Then
                Me._ImportoProvvedimentiAccettati = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportoProvvedimentiScaduti")>
    Public Property ImportoProvvedimentiScaduti() As Decimal
        Get
            Return Me._ImportoProvvedimentiScaduti
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ImportoProvvedimentiScaduti = value) = False) Then
                Me._ImportoProvvedimentiScaduti = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportoDisponibile")>
    Public Property ImportoDisponibile() As Decimal
        Get
            Return Me._ImportoDisponibile
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ImportoDisponibile = value) = False) Then
                Me._ImportoDisponibile = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoGarante", CanBeNull:=False)>
    Public Property CoGarante() As String
        Get
            Return Me._CoGarante
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._CoGarante, value) = False)) Then
                Me._CoGarante = value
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
        Me.New()
        ' prepara la classe da una versione XML
        Me.DataRiferimento = DateTime.Parse(xl.Attribute("DataRiferimento").Value)
        Me.TipoRecord = xl.Attribute("TipoRecord").Value
        Me.TipoRichiesta = xl.Attribute("TipoRichiesta").Value

        ' Convert.ToDecimal and Decimal.ToString in PreparaXML both use the current culture. For
        ' example, 1234.5 written under a comma-decimal culture becomes "1234,5" and reads back as
        ' 1234.5 only under a culture with the same separator.
        Me.ImportoImpegnato = Convert.ToDecimal(xl.Attribute("ImportoImpegnato").Value)
        Me.ImportoSvincolato = Convert.ToDecimal(xl.Attribute("ImportoSvincolato").Value)
        Me.ImportoProvvedimentiAccettati = Convert.ToDecimal(xl.Attribute("ImportoProvvedimentiAccettati").Value)
        Me.ImportoProvvedimentiScaduti = Convert.ToDecimal(xl.Attribute("ImportoProvvedimentiScaduti").Value)
        Me.ImportoDisponibile = Convert.ToDecimal(xl.Attribute("ImportoDisponibile").Value)

        Me.CoGarante = xl.Attribute("CoGarante").Value
        Me.Note = xl.Attribute("Note").Value
    End Sub

    Public Sub New(pDataRiferimento As DateTime)
        ' The short form fills TipoRecord "F", TipoRichiesta "I", all five amounts 0, and
        ' CoGarante and Note as empty strings rather than Nothing, so every string attribute is
        ' later written by PreparaXML.
        Me.New(pDataRiferimento, "F", "I", 0, 0, 0, 0, 0, "", "")
    End Sub

    Public Sub New(pDataRiferimento As DateTime, pTipoRecord As String, pTipoRichiesta As String,
                   pImportoImpegnato As Decimal, pImportoSvincolato As Decimal,
                   pImportoProvvedimentiAccettati As Decimal, pImportoProvvedimentiScaduti As Decimal,
                   pImportoDisponibile As Decimal, pCoGarante As String, pNote As String)
        Me.New()
        ' prepara la classe
        Me.DataRiferimento = pDataRiferimento
        Me.TipoRecord = pTipoRecord
        Me.TipoRichiesta = pTipoRichiesta

        Me.ImportoImpegnato = pImportoImpegnato
        Me.ImportoSvincolato = pImportoSvincolato
        Me.ImportoProvvedimentiAccettati = pImportoProvvedimentiAccettati
        Me.ImportoProvvedimentiScaduti = pImportoProvvedimentiScaduti
        Me.ImportoDisponibile = pImportoDisponibile

        Me.CoGarante = pCoGarante
        Me.Note = pNote
    End Sub

    ''' <summary>
    ''' builds one Movimento element and writes it to xw, which stays owned by the caller. Any
    ''' exception goes to Funzioni.Errore and the result is False.
    ''' </summary>
    Public Function PreparaXML(xw As XmlWriter) As Boolean
        ' ris stays False unless WriteTo completes. Any exception leaves it False and is not
        ' rethrown.
        Dim ris As Boolean = False
        Try
            ' creazione del nodo relativo alle garanzie
            Dim iXml As New XElement("Movimento")
            ' ToShortDateString drops the time of day, so an object saved and reloaded through
            ' New(XElement) has its date at midnight.
            iXml.SetAttributeValue("DataRiferimento", _DataRiferimento.ToShortDateString)
            ' XElement.SetAttributeValue with Nothing adds no attribute. A Nothing string here
            ' therefore produces an element that New(XElement) cannot read back, because that
            ' constructor reads .Value of every attribute.
            iXml.SetAttributeValue("TipoRecord", _TipoRecord)
            iXml.SetAttributeValue("TipoRichiesta", _TipoRichiesta)

            iXml.SetAttributeValue("ImportoImpegnato", _ImportoImpegnato.ToString)
            iXml.SetAttributeValue("ImportoSvincolato", _ImportoSvincolato.ToString)
            iXml.SetAttributeValue("ImportoProvvedimentiAccettati", _ImportoProvvedimentiAccettati.ToString)
            iXml.SetAttributeValue("ImportoProvvedimentiScaduti", _ImportoProvvedimentiScaduti.ToString)
            iXml.SetAttributeValue("ImportoDisponibile", _ImportoDisponibile.ToString)

            iXml.SetAttributeValue("CoGarante", _CoGarante)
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
    ''' Ordine per data di riferimento; Nothing viene prima di ogni garanzia.
    ''' </summary>
    Public Function CompareTo(other As tmpGaranzie) As Integer Implements IComparable(Of tmpGaranzie).CompareTo
        If other Is Nothing Then
            Return 1
        Else
            ' This comparison uses the full DateTime including the time. Two objects with the same
            ' day but different times compare as different until a save and reload through XML
            ' trims both to midnight.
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
    ''' Una sola garanzia per data: si confronta soltanto la data di riferimento.
    ''' </summary>
    Public Overloads Function Equals(other As tmpGaranzie) As Boolean Implements IEquatable(Of tmpGaranzie).Equals
        If other Is Nothing Then
            Return False
        Else
            ' Only the date is compared, matching CompareTo returning 0. As a result, List(Of
            ' tmpGaranzie).Contains or IndexOf find an entry whose amounts and notes differ, as
            ' long as the DataRiferimento is the same.
            If _DataRiferimento = other._DataRiferimento Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Aggiorna gli importi ricalcolati della stessa data; tipo record, tipo richiesta,
    ''' co-garante e note inseriti dall'utente restano invariati.
    ''' </summary>
    Public Sub Aggiorna(ByVal Nuovo As tmpGaranzie)
        ' Nuovo must not be Nothing, or this line throws. The date is copied as well, so a Nuovo
        ' with a different date moves this object to that date. No snapshot is taken here, so a
        ' later AnnullaModifica returns to the last InizioModifica, not to the values before
        ' Aggiorna.
        Me.DataRiferimento = Nuovo.DataRiferimento

        Me.ImportoImpegnato = Nuovo.ImportoImpegnato
        Me.ImportoSvincolato = Nuovo.ImportoSvincolato
        Me.ImportoProvvedimentiAccettati = Nuovo.ImportoProvvedimentiAccettati
        Me.ImportoProvvedimentiScaduti = Nuovo.ImportoProvvedimentiScaduti
        Me.ImportoDisponibile = Nuovo.ImportoDisponibile
    End Sub

    ''' <summary>
    ''' call before editing. A second call overwrites the earlier snapshot, so only one level of
    ''' undo exists.
    ''' </summary>
    Public Sub InizioModifica()
        ' memorizza la situazione prima della modifica
        __DataRiferimento = _DataRiferimento
        ' Every mapped field is copied, so AnnullaModifica can restore the complete state. These
        ' are value copies of Decimal and DateTime and references to immutable strings, so later
        ' edits through the setters leave the snapshot untouched.
        __TipoRecord = _TipoRecord
        __TipoRichiesta = _TipoRichiesta

        __ImportoImpegnato = _ImportoImpegnato
        __ImportoSvincolato = _ImportoSvincolato
        __ImportoProvvedimentiAccettati = _ImportoProvvedimentiAccettati
        __ImportoProvvedimentiScaduti = _ImportoProvvedimentiScaduti
        __ImportoDisponibile = _ImportoDisponibile

        __CoGarante = _CoGarante
        __Note = _Note
    End Sub

    ''' <summary>
    ''' The restore writes the backing fields directly and skips the setters. The snapshot is not
    ''' cleared, so calling this again restores the same values, and editing then cancelling twice
    ''' without a new InizioModifica returns to the same point.
    ''' </summary>
    Public Sub AnnullaModifica()
        _DataRiferimento = __DataRiferimento
        _TipoRecord = __TipoRecord
        _TipoRichiesta = __TipoRichiesta

        ' Each amount comes back as it was at the last InizioModifica, including any values
        ' Aggiorna overwrote after that call.
        _ImportoImpegnato = __ImportoImpegnato
        _ImportoSvincolato = __ImportoSvincolato
        _ImportoProvvedimentiAccettati = __ImportoProvvedimentiAccettati
        _ImportoProvvedimentiScaduti = __ImportoProvvedimentiScaduti
        _ImportoDisponibile = __ImportoDisponibile

        _CoGarante = __CoGarante
        _Note = __Note
    End Sub

End Class
