' Holds four record types that move between XML attributes and typed properties, and each carries
' LINQ to SQL column mapping attributes. Each record is filled from an XElement, from constructor
' arguments, or property by property. The two movement types and DatiRegistro can write themselves
' back out as a single element through PreparaXML, which reports failure through Errore instead of
' throwing. The two movement types also keep a one-level snapshot: InizioModifica must be called
' before edits for AnnullaModifica to restore anything meaningful. They can be sorted and compared
' with keys that differ between ordering and equality.
Imports System.Data.Linq.Mapping
Imports System.Xml
Imports System.Xml.Linq
Imports Accise.Libreria.Funzioni

''' <summary>
''' A movement record with twelve values, written as a "Movimento" element. It is sorted by date,
''' period and protocol number, and it is equal to another by year, period and protocol number.
''' </summary>
<Table(Name:="")> _
Public Class tmpMovimentoD
    Implements IComparable(Of tmpMovimentoD)
    Implements IEquatable(Of tmpMovimentoD)


#Region "Proprieta"

    Private _TipoRecord As String
    ''' <summary>
    ''' Storage names the private field, so the LINQ to SQL mapping reads and writes _TipoRecord
    ''' directly and skips the setter. CanBeNull:=False only describes the column to the mapping;
    ''' the property itself still accepts Nothing.
    ''' </summary>
    <Column(Storage:="_TipoRecord", CanBeNull:=False)> _
    Public Property TipoRecord() As String
        Get
            Return Me._TipoRecord
        End Get

        Set(ByVal value As String)
            ' The setter has no side effects, so the compare-before-assign works out the same as a
            ' plain assignment. The shared String.Equals treats two Nothing values as equal and
            ' does not throw on Nothing.
            If Not String.Equals(Me._TipoRecord, value) Then
                Me._TipoRecord = value
            End If
        End Set

    End Property

    Private _TipoRichiesta As String
    <Column(Storage:="_TipoRichiesta", CanBeNull:=False)> _
    Public Property TipoRichiesta() As String
        Get
            Return Me._TipoRichiesta
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRichiesta, value) Then
                Me._TipoRichiesta = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' DataRiferimento is the first sort key in CompareTo, but Equals does not look at it.
    ''' </summary>
    Private _DataRiferimento As Date
    <Column(Storage:="_DataRiferimento")> _
    Public Property DataRiferimento() As Date
        Get
            Return Me._DataRiferimento
        End Get

        Set(ByVal value As Date)
            If Not Date.Equals(Me._DataRiferimento, value) Then
                Me._DataRiferimento = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' Short caps the year at 32767. Reading a larger value through Convert.ToInt16 in the XElement
    ''' constructor raises an OverflowException.
    ''' </summary>
    Private _AnnoRiferimento As Short
    <Column(Storage:="_AnnoRiferimento")> _
    Public Property AnnoRiferimento() As Short
        Get
            Return Me._AnnoRiferimento
        End Get

        Set(ByVal value As Short)
            If Not Short.Equals(Me._AnnoRiferimento, value) Then
                Me._AnnoRiferimento = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' PeriodoRiferimento is text, so CompareTo orders it character by character rather than
    ''' numerically.
    ''' </summary>
    Private _PeriodoRiferimento As String
    <Column(Storage:="_PeriodoRiferimento", CanBeNull:=False)> _
    Public Property PeriodoRiferimento() As String
        Get
            Return Me._PeriodoRiferimento
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._PeriodoRiferimento, value) Then
                Me._PeriodoRiferimento = value
            End If
        End Set

    End Property

    Private _CodiceUfficio As String
    <Column(Storage:="_CodiceUfficio", CanBeNull:=False)> _
    Public Property CodiceUfficio() As String
        Get
            Return Me._CodiceUfficio
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._CodiceUfficio, value) Then
                Me._CodiceUfficio = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' NumeroProtocollo is the third sort key and is also one of the three equality keys.
    ''' </summary>
    Private _NumeroProtocollo As Integer
    <Column(Storage:="_NumeroProtocollo")> _
    Public Property NumeroProtocollo() As Integer
        Get
            Return Me._NumeroProtocollo
        End Get

        Set(ByVal value As Integer)
            If Not Integer.Equals(Me._NumeroProtocollo, value) Then
                Me._NumeroProtocollo = value
            End If
        End Set

    End Property

    Private _DataProvvedimento As Date
    <Column(Storage:="_DataProvvedimento")> _
    Public Property DataProvvedimento() As Date
        Get
            Return Me._DataProvvedimento
        End Get

        Set(ByVal value As Date)
            If Not Date.Equals(Me._DataProvvedimento, value) Then
                Me._DataProvvedimento = value
            End If
        End Set

    End Property

    Private _ImportoComplessivo As Decimal
    <Column(Storage:="_ImportoComplessivo")> _
    Public Property ImportoComplessivo() As Decimal
        Get
            Return Me._ImportoComplessivo
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._ImportoComplessivo, value) Then
                Me._ImportoComplessivo = value
            End If
        End Set

    End Property

    Private _ImportoScontato As Decimal
    <Column(Storage:="_ImportoScontato")> _
    Public Property ImportoScontato() As Decimal
        Get
            Return Me._ImportoScontato
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._ImportoScontato, value) Then
                Me._ImportoScontato = value
            End If
        End Set

    End Property

    Private _ImputazioneTributi As String
    <Column(Storage:="_ImputazioneTributi", CanBeNull:=False)> _
    Public Property ImputazioneTributi() As String
        Get
            Return Me._ImputazioneTributi
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._ImputazioneTributi, value) Then
                Me._ImputazioneTributi = value
            End If
        End Set

    End Property

    Private _Note As String
    <Column(Storage:="_Note", CanBeNull:=False)> _
    Public Property Note() As String
        Get
            Return Me._Note
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._Note, value) Then
                Me._Note = value
            End If
        End Set

    End Property

#End Region

#Region "Metodi Costruttori"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Every attribute read here is required. XElement.Attribute returns Nothing for a missing
    ''' name, and .Value on it throws NullReferenceException. Nothing is caught, so the caller gets
    ''' the exception and no object. Dates and numbers are parsed with the current culture, so they
    ''' must match what PreparaXML wrote under the same culture.
    ''' </summary>
    Public Sub New(ByVal xl As XElement)
        Me.New()

        ' Date.Parse is the counterpart of ToShortDateString in PreparaXML. Only the date part
        ' survives the round trip, and the text must follow the current culture's short date
        ' pattern.
        Me.DataRiferimento = Date.Parse(xl.Attribute("DataRiferimento").Value)
        Me.TipoRecord = xl.Attribute("TipoRecord").Value
        Me.TipoRichiesta = xl.Attribute("TipoRichiesta").Value
        Me.AnnoRiferimento = Convert.ToInt16(xl.Attribute("AnnoRiferimento").Value)
        Me.PeriodoRiferimento = xl.Attribute("PeriodoRiferimento").Value
        Me.CodiceUfficio = xl.Attribute("CodiceUfficio").Value
        Me.NumeroProtocollo = Convert.ToInt32(xl.Attribute("NumeroProtocollo").Value)
        Me.DataProvvedimento = Date.Parse(xl.Attribute("DataProvvedimento").Value)
        ' Convert.ToDecimal uses the current culture's decimal separator. For example, 1234.5
        ' written under a comma-separator culture appears as "1234,5" and reads back as 1234.5
        ' only under a culture that also uses the comma.
        Me.ImportoComplessivo = Convert.ToDecimal(xl.Attribute("ImportoComplessivo").Value)
        Me.ImportoScontato = Convert.ToDecimal(xl.Attribute("ImportoScontato").Value)
        Me.ImputazioneTributi = xl.Attribute("ImputazioneTributi").Value
        Me.Note = xl.Attribute("Note").Value

    End Sub

    ''' <summary>
    ''' The shortcut constructor builds an empty record of type "D" with request type "I". Numbers
    ''' are set to zero, strings to "", and DataProvvedimento is set to the same date as
    ''' DataRiferimento.
    ''' </summary>
    Public Sub New(ByVal pDataRiferimento As Date)
        Me.New(pDataRiferimento, "D", "I", 0, "", "", 0, pDataRiferimento, 0D, 0D, "", "")

    End Sub

    ''' <summary>
    ''' Each argument goes through its property setter. No value is checked, so empty or Nothing
    ''' strings are stored as given.
    ''' </summary>
    Public Sub New(ByVal pDataRiferimento As Date, _
                   ByVal pTipoRecord As String, _
                   ByVal pTipoRichiesta As String, _
                   ByVal pAnnoRiferimento As Short, _
                   ByVal pPeriodoRiferimento As String, _
                   ByVal pCodiceUfficio As String, _
                   ByVal pNumeroProtocollo As Integer, _
                   ByVal pDataProvvedimento As Date, _
                   ByVal pImportoComplessivo As Decimal, _
                   ByVal pImportoScontato As Decimal, _
                   ByVal pImputazioneTributi As String, _
                   ByVal pNote As String)
        Me.New()

        Me.DataRiferimento = pDataRiferimento
        Me.TipoRecord = pTipoRecord
        Me.TipoRichiesta = pTipoRichiesta
        Me.AnnoRiferimento = pAnnoRiferimento
        Me.PeriodoRiferimento = pPeriodoRiferimento
        Me.CodiceUfficio = pCodiceUfficio
        Me.NumeroProtocollo = pNumeroProtocollo
        Me.DataProvvedimento = pDataProvvedimento
        Me.ImportoComplessivo = pImportoComplessivo
        Me.ImportoScontato = pImportoScontato
        Me.ImputazioneTributi = pImputazioneTributi
        Me.Note = pNote

    End Sub

#End Region

    ''' <summary>
    ''' The method builds one "Movimento" element from the backing fields and writes it at the
    ''' writer's current position. It returns True on success; on any exception it logs through
    ''' Errore and returns False. The writer is neither flushed nor closed here, so the caller keeps
    ''' ownership of it.
    ''' </summary>
    Public Function PreparaXML(ByVal xw As XmlWriter) As Boolean
        Dim Riuscito As Boolean = False

        Try
            Dim Elem As XElement = New XElement("Movimento")

            ' ToShortDateString drops the time and uses the current culture, matching the
            ' Date.Parse in the XElement constructor.
            Elem.SetAttributeValue("DataRiferimento", Me._DataRiferimento.ToShortDateString())
            Elem.SetAttributeValue("TipoRecord", Me._TipoRecord)
            Elem.SetAttributeValue("TipoRichiesta", Me._TipoRichiesta)
            Elem.SetAttributeValue("AnnoRiferimento", Me._AnnoRiferimento.ToString())
            Elem.SetAttributeValue("PeriodoRiferimento", Me._PeriodoRiferimento)
            ' Calling ToString on a Nothing CodiceUfficio throws. The catch then returns False
            ' before WriteTo runs, so no element is written.
            Elem.SetAttributeValue("CodiceUfficio", Me._CodiceUfficio.ToString())
            Elem.SetAttributeValue("NumeroProtocollo", Me._NumeroProtocollo.ToString())
            Elem.SetAttributeValue("DataProvvedimento", Me._DataProvvedimento.ToShortDateString())
            Elem.SetAttributeValue("ImportoComplessivo", Me._ImportoComplessivo.ToString())
            Elem.SetAttributeValue("ImportoScontato", Me._ImportoScontato.ToString())
            ' SetAttributeValue with a Nothing value leaves the attribute out. An element written
            ' with a Nothing string field therefore cannot be read back by the XElement
            ' constructor, which requires every attribute.
            Elem.SetAttributeValue("ImputazioneTributi", Me._ImputazioneTributi)
            Elem.SetAttributeValue("Note", Me._Note)

            ' This step is reached only after every attribute was set without error, so a failure
            ' above never produces a partial element.
            Elem.WriteTo(xw)

            Riuscito = True
        Catch ex As Exception
            Riuscito = False
            ' Errore receives the exception together with this method's reflection info. Returning
            ' False instead of rethrowing lets a caller loop over many records and check each
            ' result.
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        Return Riuscito
    End Function


#Region "Variabili di Backup"

    ''' <summary>
    ''' These fields hold the snapshot taken by InizioModifica. Until it is first called, they hold
    ''' the type defaults: Nothing, zero and Date.MinValue.
    ''' </summary>
    Private __DataRiferimento As Date
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    Private __AnnoRiferimento As Short
    Private __PeriodoRiferimento As String
    Private __CodiceUfficio As String
    Private __NumeroProtocollo As Integer
    Private __DataProvvedimento As Date
    Private __ImportoComplessivo As Decimal
    Private __ImportoScontato As Decimal
    Private __ImputazioneTributi As String
    Private __Note As String

#End Region

#Region "Backup"

    ''' <summary>
    ''' The method copies every backing field into the snapshot. Strings are immutable and the other
    ''' fields are value types, so later property changes cannot alter the snapshot.
    ''' </summary>
    Public Sub InizioModifica()
        Me.__DataRiferimento = Me._DataRiferimento
        Me.__TipoRecord = Me._TipoRecord
        Me.__TipoRichiesta = Me._TipoRichiesta
        Me.__AnnoRiferimento = Me._AnnoRiferimento
        Me.__PeriodoRiferimento = Me._PeriodoRiferimento
        Me.__CodiceUfficio = Me._CodiceUfficio
        Me.__NumeroProtocollo = Me._NumeroProtocollo
        Me.__DataProvvedimento = Me._DataProvvedimento
        Me.__ImportoComplessivo = Me._ImportoComplessivo
        Me.__ImportoScontato = Me._ImportoScontato
        Me.__ImputazioneTributi = Me._ImputazioneTributi
        Me.__Note = Me._Note

    End Sub

    ''' <summary>
    ''' The method writes the backing fields directly from the snapshot, bypassing the setters. The
    ''' snapshot is not cleared, so repeated calls keep restoring the same state. Without a prior
    ''' InizioModifica, it resets the record to Nothing, zero and Date.MinValue.
    ''' </summary>
    Public Sub AnnullaModifica()
        Me._DataRiferimento = Me.__DataRiferimento
        Me._TipoRecord = Me.__TipoRecord
        Me._TipoRichiesta = Me.__TipoRichiesta
        Me._AnnoRiferimento = Me.__AnnoRiferimento
        Me._PeriodoRiferimento = Me.__PeriodoRiferimento
        Me._CodiceUfficio = Me.__CodiceUfficio
        Me._NumeroProtocollo = Me.__NumeroProtocollo
        Me._DataProvvedimento = Me.__DataProvvedimento
        Me._ImportoComplessivo = Me.__ImportoComplessivo
        Me._ImportoScontato = Me.__ImportoScontato
        Me._ImputazioneTributi = Me.__ImputazioneTributi
        Me._Note = Me.__Note

    End Sub

#End Region

#Region "Ordinamento"

    ''' <summary>
    ''' Records are ordered by DataRiferimento, then PeriodoRiferimento, then NumeroProtocollo. A
    ''' Nothing argument returns 1, so any record sorts after Nothing. For example, two records with
    ''' the same date and period "02" and protocols 5 and 7 return -1 from the first, so protocol 5
    ''' comes first.
    ''' </summary>
    Public Function CompareTo(ByVal other As Accise.tmpMovimentoD) As Integer Implements System.IComparable(Of tmpMovimentoD).CompareTo
        If other Is Nothing Then Return 1

        If Me.DataRiferimento > other.DataRiferimento Then
            Return 1
        ElseIf Me.DataRiferimento = other.DataRiferimento Then
            ' String > and = follow the project's Option Compare setting. Under binary comparison,
            ' "10" sorts before "9" because '1' is less than '9'.
            If Me.PeriodoRiferimento > other.PeriodoRiferimento Then
                Return 1
            ElseIf Me.PeriodoRiferimento = other.PeriodoRiferimento Then
                If Me.NumeroProtocollo > other.NumeroProtocollo Then
                    Return 1
                ElseIf Me.NumeroProtocollo = other.NumeroProtocollo Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Equality uses AnnoRiferimento, PeriodoRiferimento and NumeroProtocollo, while CompareTo uses
    ''' DataRiferimento instead of the year. Two records with the same year, period and protocol but
    ''' different dates are therefore Equals yet compare non-zero.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As Accise.tmpMovimentoD) As Boolean Implements System.IEquatable(Of Accise.tmpMovimentoD).Equals
        If other Is Nothing Then Return False

        If Me.AnnoRiferimento = other.AnnoRiferimento AndAlso Me.PeriodoRiferimento = other.PeriodoRiferimento AndAlso Me.NumeroProtocollo = other.NumeroProtocollo Then
            Return True
        Else
            Return False
        End If
    End Function


#End Region
End Class

''' <summary>
''' A second movement record with eleven values: period totals instead of protocol data. It also
''' writes a "Movimento" element, so in XML it is told apart from tmpMovimentoD only by its
''' attributes, such as TipoRecord, which the shortcut constructors set to "E" and "D".
''' </summary>
<Table(Name:="")> _
Public Class tmpMovimentoE
    Implements IComparable(Of tmpMovimentoE)
    Implements IEquatable(Of tmpMovimentoE)


#Region "Proprieta"

    Private _TipoRecord As String
    <Column(Storage:="_TipoRecord", CanBeNull:=False)> _
    Public Property TipoRecord() As String
        Get
            Return Me._TipoRecord
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRecord, value) Then
                Me._TipoRecord = value
            End If
        End Set

    End Property

    Private _TipoRichiesta As String
    <Column(Storage:="_TipoRichiesta", CanBeNull:=False)> _
    Public Property TipoRichiesta() As String
        Get
            Return Me._TipoRichiesta
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRichiesta, value) Then
                Me._TipoRichiesta = value
            End If
        End Set

    End Property

    Private _DataRiferimento As Date
    <Column(Storage:="_DataRiferimento")> _
    Public Property DataRiferimento() As Date
        Get
            Return Me._DataRiferimento
        End Get

        Set(ByVal value As Date)
            If Not Date.Equals(Me._DataRiferimento, value) Then
                Me._DataRiferimento = value
            End If
        End Set

    End Property

    Private _AnnoRiferimento As Short
    <Column(Storage:="_AnnoRiferimento")> _
    Public Property AnnoRiferimento() As Short
        Get
            Return Me._AnnoRiferimento
        End Get

        Set(ByVal value As Short)
            If Not Short.Equals(Me._AnnoRiferimento, value) Then
                Me._AnnoRiferimento = value
            End If
        End Set

    End Property

    Private _PeriodoRiferimento As String
    <Column(Storage:="_PeriodoRiferimento", CanBeNull:=False)> _
    Public Property PeriodoRiferimento() As String
        Get
            Return Me._PeriodoRiferimento
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._PeriodoRiferimento, value) Then
                Me._PeriodoRiferimento = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' The four amounts below are stored as decimals and round-trip as culture-formatted text, the
    ''' same way as the amounts in tmpMovimentoD.
    ''' </summary>
    Private _AccisaDebito As Decimal
    <Column(Storage:="_AccisaDebito")> _
    Public Property AccisaDebito() As Decimal
        Get
            Return Me._AccisaDebito
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._AccisaDebito, value) Then
                Me._AccisaDebito = value
            End If
        End Set

    End Property

    Private _CreditiRiaccrediti As Decimal
    <Column(Storage:="_CreditiRiaccrediti")> _
    Public Property CreditiRiaccrediti() As Decimal
        Get
            Return Me._CreditiRiaccrediti
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._CreditiRiaccrediti, value) Then
                Me._CreditiRiaccrediti = value
            End If
        End Set

    End Property

    Private _StorniMerceResa As Decimal
    <Column(Storage:="_StorniMerceResa")> _
    Public Property StorniMerceResa() As Decimal
        Get
            Return Me._StorniMerceResa
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._StorniMerceResa, value) Then
                Me._StorniMerceResa = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' TotaleAccisa is stored as set or read. The class never derives it from AccisaDebito,
    ''' CreditiRiaccrediti or StorniMerceResa.
    ''' </summary>
    Private _TotaleAccisa As Decimal
    <Column(Storage:="_TotaleAccisa")> _
    Public Property TotaleAccisa() As Decimal
        Get
            Return Me._TotaleAccisa
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._TotaleAccisa, value) Then
                Me._TotaleAccisa = value
            End If
        End Set

    End Property

    Private _ImputazioneTributi As String
    <Column(Storage:="_ImputazioneTributi", CanBeNull:=False)> _
    Public Property ImputazioneTributi() As String
        Get
            Return Me._ImputazioneTributi
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._ImputazioneTributi, value) Then
                Me._ImputazioneTributi = value
            End If
        End Set

    End Property

    Private _Note As String
    <Column(Storage:="_Note", CanBeNull:=False)> _
    Public Property Note() As String
        Get
            Return Me._Note
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._Note, value) Then
                Me._Note = value
            End If
        End Set

    End Property

#End Region

#Region "Metodi Costruttori"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Every attribute is required, as in tmpMovimentoD. A missing one throws
    ''' NullReferenceException to the caller, and dates and decimals are parsed with the current
    ''' culture.
    ''' </summary>
    Public Sub New(ByVal xl As XElement)
        Me.New()

        Me.DataRiferimento = Date.Parse(xl.Attribute("DataRiferimento").Value)
        Me.TipoRecord = xl.Attribute("TipoRecord").Value
        Me.TipoRichiesta = xl.Attribute("TipoRichiesta").Value
        Me.AnnoRiferimento = Convert.ToInt16(xl.Attribute("AnnoRiferimento").Value)
        Me.PeriodoRiferimento = xl.Attribute("PeriodoRiferimento").Value
        Me.AccisaDebito = Convert.ToDecimal(xl.Attribute("AccisaDebito").Value)
        Me.CreditiRiaccrediti = Convert.ToDecimal(xl.Attribute("CreditiRiaccrediti").Value)
        Me.StorniMerceResa = Convert.ToDecimal(xl.Attribute("StorniMerceResa").Value)
        Me.TotaleAccisa = Convert.ToDecimal(xl.Attribute("TotaleAccisa").Value)
        Me.ImputazioneTributi = xl.Attribute("ImputazioneTributi").Value
        Me.Note = xl.Attribute("Note").Value

    End Sub

    ''' <summary>
    ''' The shortcut constructor builds an empty record of type "E" with request type "I", with zero
    ''' amounts and empty strings.
    ''' </summary>
    Public Sub New(ByVal pDataRiferimento As Date)
        Me.New(pDataRiferimento, "E", "I", 0, "", 0D, 0D, 0D, 0D, "", "")

    End Sub

    ''' <summary>
    ''' Values are assigned through the setters without any check. The total is taken as given, not
    ''' computed.
    ''' </summary>
    Public Sub New(ByVal pDataRiferimento As Date, _
                   ByVal pTipoRecord As String, _
                   ByVal pTipoRichiesta As String, _
                   ByVal pAnnoRiferimento As Short, _
                   ByVal pPeriodoRiferimento As String, _
                   ByVal pAccisaDebito As Decimal, _
                   ByVal pCreditiRiaccrediti As Decimal, _
                   ByVal pStorniMerceResa As Decimal, _
                   ByVal pTotaleAccisa As Decimal, _
                   ByVal pImputazioneTributi As String, _
                   ByVal pNote As String)
        Me.New()

        Me.DataRiferimento = pDataRiferimento
        Me.TipoRecord = pTipoRecord
        Me.TipoRichiesta = pTipoRichiesta
        Me.AnnoRiferimento = pAnnoRiferimento
        Me.PeriodoRiferimento = pPeriodoRiferimento
        Me.AccisaDebito = pAccisaDebito
        Me.CreditiRiaccrediti = pCreditiRiaccrediti
        Me.StorniMerceResa = pStorniMerceResa
        Me.TotaleAccisa = pTotaleAccisa
        Me.ImputazioneTributi = pImputazioneTributi
        Me.Note = pNote

    End Sub

#End Region

    ''' <summary>
    ''' The method writes one "Movimento" element at the writer's current position and reports
    ''' failure as False after calling Errore. String fields are passed without ToString, so a
    ''' Nothing string omits its attribute instead of throwing, and that element then cannot be read
    ''' back.
    ''' </summary>
    Public Function PreparaXML(ByVal xw As XmlWriter) As Boolean
        Dim Riuscito As Boolean = False

        Try
            Dim Elem As XElement = New XElement("Movimento")

            Elem.SetAttributeValue("DataRiferimento", Me._DataRiferimento.ToShortDateString())
            Elem.SetAttributeValue("TipoRecord", Me._TipoRecord)
            Elem.SetAttributeValue("TipoRichiesta", Me._TipoRichiesta)
            Elem.SetAttributeValue("AnnoRiferimento", Me._AnnoRiferimento.ToString())
            Elem.SetAttributeValue("PeriodoRiferimento", Me._PeriodoRiferimento)
            Elem.SetAttributeValue("AccisaDebito", Me._AccisaDebito.ToString())
            Elem.SetAttributeValue("CreditiRiaccrediti", Me._CreditiRiaccrediti.ToString())
            Elem.SetAttributeValue("StorniMerceResa", Me._StorniMerceResa.ToString())
            Elem.SetAttributeValue("TotaleAccisa", Me._TotaleAccisa.ToString())
            Elem.SetAttributeValue("ImputazioneTributi", Me._ImputazioneTributi)
            Elem.SetAttributeValue("Note", Me._Note)

            Elem.WriteTo(xw)

            Riuscito = True
        Catch ex As Exception
            Riuscito = False
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        Return Riuscito
    End Function


#Region "Variabili di Backup"

    ''' <summary>
    ''' These fields hold the snapshot for InizioModifica and AnnullaModifica; they stay at the type
    ''' defaults until the first InizioModifica.
    ''' </summary>
    Private __DataRiferimento As Date
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    Private __AnnoRiferimento As Short
    Private __PeriodoRiferimento As String
    Private __AccisaDebito As Decimal
    Private __CreditiRiaccrediti As Decimal
    Private __StorniMerceResa As Decimal
    Private __TotaleAccisa As Decimal
    Private __ImputazioneTributi As String
    Private __Note As String

#End Region

#Region "Backup"

    ''' <summary>
    ''' The method copies all eleven backing fields into the snapshot. It must be called before
    ''' edits for AnnullaModifica to restore them.
    ''' </summary>
    Public Sub InizioModifica()
        Me.__DataRiferimento = Me._DataRiferimento
        Me.__TipoRecord = Me._TipoRecord
        Me.__TipoRichiesta = Me._TipoRichiesta
        Me.__AnnoRiferimento = Me._AnnoRiferimento
        Me.__PeriodoRiferimento = Me._PeriodoRiferimento
        Me.__AccisaDebito = Me._AccisaDebito
        Me.__CreditiRiaccrediti = Me._CreditiRiaccrediti
        Me.__StorniMerceResa = Me._StorniMerceResa
        Me.__TotaleAccisa = Me._TotaleAccisa
        Me.__ImputazioneTributi = Me._ImputazioneTributi
        Me.__Note = Me._Note

    End Sub

    ''' <summary>
    ''' The method restores the snapshot straight into the backing fields, bypassing the setters.
    ''' Repeated calls restore the same values.
    ''' </summary>
    Public Sub AnnullaModifica()
        Me._DataRiferimento = Me.__DataRiferimento
        Me._TipoRecord = Me.__TipoRecord
        Me._TipoRichiesta = Me.__TipoRichiesta
        Me._AnnoRiferimento = Me.__AnnoRiferimento
        Me._PeriodoRiferimento = Me.__PeriodoRiferimento
        Me._AccisaDebito = Me.__AccisaDebito
        Me._CreditiRiaccrediti = Me.__CreditiRiaccrediti
        Me._StorniMerceResa = Me.__StorniMerceResa
        Me._TotaleAccisa = Me.__TotaleAccisa
        Me._ImputazioneTributi = Me.__ImputazioneTributi
        Me._Note = Me.__Note

    End Sub

#End Region

#Region "Ordinamento"

    ''' <summary>
    ''' Records are ordered by DataRiferimento and then PeriodoRiferimento only, and a Nothing
    ''' argument returns 1. Two records with the same date and period but different
    ''' ImputazioneTributi compare 0, even though Equals tells them apart.
    ''' </summary>
    Public Function CompareTo(ByVal other As Accise.tmpMovimentoE) As Integer Implements System.IComparable(Of tmpMovimentoE).CompareTo
        If other Is Nothing Then Return 1

        If Me.DataRiferimento > other.DataRiferimento Then
            Return 1
        ElseIf Me.DataRiferimento = other.DataRiferimento Then
            If Me.PeriodoRiferimento > other.PeriodoRiferimento Then
                Return 1
            ElseIf Me.PeriodoRiferimento = other.PeriodoRiferimento Then
                Return 0
            Else
                Return -1
            End If
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Equality uses AnnoRiferimento, PeriodoRiferimento and ImputazioneTributi, a different key
    ''' set from CompareTo.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As Accise.tmpMovimentoE) As Boolean Implements System.IEquatable(Of Accise.tmpMovimentoE).Equals
        If other Is Nothing Then Return False

        If Me.AnnoRiferimento = other.AnnoRiferimento AndAlso Me.PeriodoRiferimento = other.PeriodoRiferimento AndAlso Me.ImputazioneTributi = other.ImputazioneTributi Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region
End Class

''' <summary>
''' A register entry with six values, written as a "Registro" element. It has no snapshot, ordering
''' or equality members.
''' </summary>
<Table(Name:="")> _
Public Class DatiRegistro

#Region "Proprieta"

    Private _TipoRegistro As String
    <Column(Storage:="_TipoRegistro", CanBeNull:=False)> _
    Public Property TipoRegistro() As String
        Get
            Return Me._TipoRegistro
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRegistro, value) Then
                Me._TipoRegistro = value
            End If
        End Set

    End Property

    Private _CodiceUfficio As String
    <Column(Storage:="_CodiceUfficio", CanBeNull:=False)> _
    Public Property CodiceUfficio() As String
        Get
            Return Me._CodiceUfficio
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._CodiceUfficio, value) Then
                Me._CodiceUfficio = value
            End If
        End Set

    End Property

    Private _AnnoProtocollo As Integer
    <Column(Storage:="_AnnoProtocollo")> _
    Public Property AnnoProtocollo() As Integer
        Get
            Return Me._AnnoProtocollo
        End Get

        Set(ByVal value As Integer)
            If Not Integer.Equals(Me._AnnoProtocollo, value) Then
                Me._AnnoProtocollo = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' Here NumeroProtocollo is text and goes to XML unchanged, unlike the Integer field of the
    ''' same name in tmpMovimentoD.
    ''' </summary>
    Private _NumeroProtocollo As String
    <Column(Storage:="_NumeroProtocollo", CanBeNull:=False)> _
    Public Property NumeroProtocollo() As String
        Get
            Return Me._NumeroProtocollo
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._NumeroProtocollo, value) Then
                Me._NumeroProtocollo = value
            End If
        End Set

    End Property

    Private _SaldoCauzione As Decimal
    <Column(Storage:="_SaldoCauzione")> _
    Public Property SaldoCauzione() As Decimal
        Get
            Return Me._SaldoCauzione
        End Get

        Set(ByVal value As Decimal)
            If Not Decimal.Equals(Me._SaldoCauzione, value) Then
                Me._SaldoCauzione = value
            End If
        End Set

    End Property

    ''' <summary>
    ''' Riga is the one optional value on input: the XElement constructor sets it to 0 when it
    ''' cannot be read.
    ''' </summary>
    Private _Riga As Integer
    <Column(Storage:="_Riga")> _
    Public Property Riga() As Integer
        Get
            Return Me._Riga
        End Get

        Set(ByVal value As Integer)
            If Not Integer.Equals(Me._Riga, value) Then
                Me._Riga = value
            End If
        End Set

    End Property

#End Region

#Region "Metodi Costruttori"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The first five attributes are required, and a missing one throws NullReferenceException to
    ''' the caller. Only Riga is guarded.
    ''' </summary>
    Public Sub New(ByVal xl As XElement)
        Me.New()

        Me.TipoRegistro = xl.Attribute("TipoRegistro").Value
        Me.CodiceUfficio = xl.Attribute("CodiceUfficio").Value
        Me.AnnoProtocollo = Convert.ToInt32(xl.Attribute("AnnoProtocollo").Value)
        Me.NumeroProtocollo = xl.Attribute("NumeroProtocollo").Value
        Me.SaldoCauzione = Convert.ToDecimal(xl.Attribute("SaldoCauzione").Value)
        ' The catch covers a missing attribute, non-numeric text and overflow alike, and all three
        ' give 0. A badly formed Riga is therefore indistinguishable from an absent one.
        Try
            Me.Riga = Convert.ToInt32(xl.Attribute("Riga").Value)
        Catch ex As Exception
            'Non è obbligatorio indicare il parametro riga. Per default è 0.
            Me.Riga = 0
        End Try

    End Sub

    ''' <summary>
    ''' Values are assigned through the setters without validation. Riga is taken as given here,
    ''' with no default.
    ''' </summary>
    Public Sub New(ByVal pTipoRegistro As String, _
                   ByVal pCodiceUfficio As String, _
                   ByVal pAnnoProtocollo As Integer, _
                   ByVal pNumeroProtocollo As String, _
                   ByVal pSaldoCauzione As Decimal, _
                   ByVal pRiga As Integer)

        Me.TipoRegistro = pTipoRegistro
        Me.CodiceUfficio = pCodiceUfficio
        Me.AnnoProtocollo = pAnnoProtocollo
        Me.NumeroProtocollo = pNumeroProtocollo
        Me.SaldoCauzione = pSaldoCauzione
        Me.Riga = pRiga

    End Sub

#End Region

    ''' <summary>
    ''' The method writes a "Registro" element at the writer's current position and returns False
    ''' after calling Errore on failure. Riga is always written, so a value defaulted to 0 on input
    ''' comes out as an explicit "0".
    ''' </summary>
    Public Function PreparaXML(ByVal xw As XmlWriter) As Boolean
        Dim Riuscito As Boolean = False

        Try
            Dim Elem As XElement = New XElement("Registro")

            ' A Nothing TipoRegistro, CodiceUfficio or NumeroProtocollo leaves that attribute out,
            ' and the XElement constructor will then fail on the missing attribute.
            Elem.SetAttributeValue("TipoRegistro", Me._TipoRegistro)
            Elem.SetAttributeValue("CodiceUfficio", Me._CodiceUfficio)
            ' The integer and decimal values are formatted with the current culture, which the
            ' reading constructor must share for Convert to parse them back.
            Elem.SetAttributeValue("AnnoProtocollo", Me._AnnoProtocollo.ToString())
            Elem.SetAttributeValue("NumeroProtocollo", Me._NumeroProtocollo)
            Elem.SetAttributeValue("SaldoCauzione", Me._SaldoCauzione.ToString())
            Elem.SetAttributeValue("Riga", Me._Riga.ToString())

            Elem.WriteTo(xw)

            Riuscito = True
        Catch ex As Exception
            Riuscito = False
            Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        Return Riuscito
    End Function
End Class

''' <summary>
''' A code table row with four text values. It can be filled from arguments or from an XElement, but
''' has no PreparaXML, snapshot or ordering members.
''' </summary>
<Table(Name:="")> _
Public Class TA21_CausaliMovimentazione

#Region "Proprieta"

    Private _Codice As String
    <Column(Storage:="_Codice", CanBeNull:=False)> _
    Public Property Codice() As String
        Get
            Return Me._Codice
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._Codice, value) Then
                Me._Codice = value
            End If
        End Set

    End Property

    Private _Descrizione As String
    <Column(Storage:="_Descrizione", CanBeNull:=False)> _
    Public Property Descrizione() As String
        Get
            Return Me._Descrizione
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._Descrizione, value) Then
                Me._Descrizione = value
            End If
        End Set

    End Property

    Private _MovimentazioneInterna As String
    <Column(Storage:="_MovimentazioneInterna", CanBeNull:=False)> _
    Public Property MovimentazioneInterna() As String
        Get
            Return Me._MovimentazioneInterna
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._MovimentazioneInterna, value) Then
                Me._MovimentazioneInterna = value
            End If
        End Set

    End Property

    Private _MovimentazioneEsterna As String
    <Column(Storage:="_MovimentazioneEsterna", CanBeNull:=False)> _
    Public Property MovimentazioneEsterna() As String
        Get
            Return Me._MovimentazioneEsterna
        End Get

        Set(ByVal value As String)
            If Not String.Equals(Me._MovimentazioneEsterna, value) Then
                Me._MovimentazioneEsterna = value
            End If
        End Set

    End Property

#End Region

#Region "Metodi Costruttori"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The values are stored through the setters without checks, so empty or Nothing strings are
    ''' kept as given.
    ''' </summary>
    Public Sub New(ByVal pCodice As String, _
                   ByVal pDescrizione As String, _
                   ByVal pMovimentazioneInterna As String, _
                   ByVal pMovimentazioneEsterna As String)

        Me.Codice = pCodice
        Me.Descrizione = pDescrizione
        Me.MovimentazioneInterna = pMovimentazioneInterna
        Me.MovimentazioneEsterna = pMovimentazioneEsterna

    End Sub

    ''' <summary>
    ''' All four attributes are required. A missing one makes .Value throw NullReferenceException,
    ''' which propagates to the caller.
    ''' </summary>
    Public Sub New(ByVal xl As XElement)
        Me.New()

        Me.Codice = xl.Attribute("Codice").Value
        Me.Descrizione = xl.Attribute("Descrizione").Value
        Me.MovimentazioneInterna = xl.Attribute("MovimentazioneInterna").Value
        Me.MovimentazioneEsterna = xl.Attribute("MovimentazioneEsterna").Value

    End Sub

#End Region

End Class
