' Holds one movement record as a flat set of mapped columns and converts it between a LINQ to SQL
' row, an XML element named Movimento and explicit constructor arguments. The XML constructor
' reads the attribute names that PreparaXML writes, so one loads what the other saves, as long as
' both run under the same culture for dates and decimals. CompareTo sorts by DataSpedizione,
' ProgressivoRecord and DataDocumento, while Equals matches on the tm_ fields plus mm_riga, so
' sort order and equality can disagree. InizioModifica snapshots every backing field, and
' AnnullaModifica copies the snapshot back, rolling back edits made between the two calls.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports Accise.Libreria

''' <summary>
''' Each Column attribute below names its backing field through Storage, so LINQ to SQL reads and
''' writes those fields directly and never runs the property setters.
''' </summary>
<Table(Name:="")> _
Public Class tmpMovimentoB
    Implements IComparable(Of tmpMovimentoB)
    Implements IEquatable(Of tmpMovimentoB)
    ''' <summary>
    ''' Carried through the constructors and XML but not used by CompareTo or Equals, so two records
    ''' differing only here sort and compare as the same record.
    ''' </summary>
    Private _tm_conto As Integer
    <Column(Storage:="_tm_conto")> _
    Public Property tm_conto() As Integer
        Get
            Return _tm_conto
        End Get
        Set(ByVal value As Integer)

            ' Every setter in this class writes only when the value differs, and nothing else
            ' happens on a write, so the guard only skips redundant assignments.
            If (Not (_tm_conto = value)) Then
                _tm_conto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' _tm_tipork, _tm_anno, _tm_serie, _tm_numdoc and _mm_riga together form the key that Equals
    ''' compares. A Nothing or empty _tm_tipork makes Equals return False against any record.
    ''' </summary>
    Private _tm_tipork As String
    <Column(Storage:="_tm_tipork", CanBeNull:=False)> _
    Public Property tm_tipork() As String
        Get
            Return _tm_tipork
        End Get
        Set(ByVal value As String)

            ' String.Equals treats Nothing and an empty string as different, so switching between
            ' them counts as a change and is written.
            If (Not String.Equals(_tm_tipork, value)) Then
                _tm_tipork = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' The XML constructor parses this with Convert.ToInt16, so text outside -32768 to 32767 makes
    ''' that constructor throw OverflowException.
    ''' </summary>
    Private _tm_anno As Short
    <Column(Storage:="_tm_anno")> _
    Public Property tm_anno() As Short
        Get
            Return _tm_anno
        End Get
        Set(ByVal value As Short)

            If (Not (_tm_anno = value)) Then
                _tm_anno = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Part of the Equals key. There it is compared with the VB = operator, which treats Nothing
    ''' and an empty string as equal.
    ''' </summary>
    Private _tm_serie As String
    <Column(Storage:="_tm_serie", CanBeNull:=False)> _
    Public Property tm_serie() As String
        Get
            Return _tm_serie
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_tm_serie, value)) Then
                _tm_serie = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fourth component of the Equals key. It is an Integer, unlike the text field NumeroDocumento,
    ''' and nothing in this class keeps the two in step.
    ''' </summary>
    Private _tm_numdoc As Integer
    <Column(Storage:="_tm_numdoc")> _
    Public Property tm_numdoc() As Integer
        Get
            Return _tm_numdoc
        End Get
        Set(ByVal value As Integer)

            If (Not (_tm_numdoc = value)) Then
                _tm_numdoc = value
            End If
        End Set
    End Property


    Private _an_descr1 As String
    <Column(Storage:="_an_descr1", CanBeNull:=False)> _
    Public Property an_descr1() As String
        Get
            Return _an_descr1
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_an_descr1, value)) Then
                _an_descr1 = value
            End If
        End Set
    End Property


    Private _an_codfis As String
    <Column(Storage:="_an_codfis", CanBeNull:=False)> _
    Public Property an_codfis() As String
        Get
            Return _an_codfis
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_an_codfis, value)) Then
                _an_codfis = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Last component of the Equals key. Two records that agree on the four tm_ fields but differ
    ''' here are not equal.
    ''' </summary>
    Private _mm_riga As Integer
    <Column(Storage:="_mm_riga")> _
    Public Property mm_riga() As Integer
        Get
            Return _mm_riga
        End Get
        Set(ByVal value As Integer)

            If (Not (_mm_riga = value)) Then
                _mm_riga = value
            End If
        End Set
    End Property

    Private _mm_codart As String
    <Column(Storage:="_mm_codart", CanBeNull:=False)> _
    Public Property mm_codart() As String
        Get
            Return _mm_codart
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_mm_codart, value)) Then
                _mm_codart = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' First sort key in CompareTo. PreparaXML writes it with ToShortDateString, so any time of day
    ''' is lost on the XML round trip. For example, a shipping time of 14:30 reads back as midnight
    ''' of the same day.
    ''' </summary>
    Private _DataSpedizione As DateTime
    <Column(Storage:="_DataSpedizione")> _
    Public Property DataSpedizione() As DateTime
        Get
            Return _DataSpedizione
        End Get
        Set(ByVal value As DateTime)

            ' DateTime.Compare looks only at the ticks and ignores Kind, so a value that differs
            ' only in Kind is treated as equal and not written.
            If (Not (DateTime.Compare(_DataSpedizione, value) = 0)) Then
                _DataSpedizione = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date-only constructor sets this to "B". Nothing in this class checks or restricts its
    ''' value.
    ''' </summary>
    Private _TipoRecord As String
    <Column(Storage:="_TipoRecord", CanBeNull:=False)> _
    Public Property TipoRecord() As String
        Get
            Return _TipoRecord
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_TipoRecord, value)) Then
                _TipoRecord = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date-only constructor sets this to "I".
    ''' </summary>
    Private _TipoRichiesta As String
    <Column(Storage:="_TipoRichiesta", CanBeNull:=False)> _
    Public Property TipoRichiesta() As String
        Get
            Return _TipoRichiesta
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_TipoRichiesta, value)) Then
                _TipoRichiesta = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second sort key in CompareTo, consulted only when both DataSpedizione values are identical.
    ''' </summary>
    Private _ProgressivoRecord As Integer
    <Column(Storage:="_ProgressivoRecord")> _
    Public Property ProgressivoRecord() As Integer
        Get
            Return _ProgressivoRecord
        End Get
        Set(ByVal value As Integer)

            If (Not (_ProgressivoRecord = value)) Then
                _ProgressivoRecord = value
            End If
        End Set
    End Property


    Private _Prodotto_CPA As String
    <Column(Storage:="_Prodotto_CPA", CanBeNull:=False)> _
    Public Property Prodotto_CPA() As String
        Get
            Return _Prodotto_CPA
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_Prodotto_CPA, value)) Then
                _Prodotto_CPA = value
            End If
        End Set
    End Property

    Private _Prodotto_NC As String
    <Column(Storage:="_Prodotto_NC", CanBeNull:=False)> _
    Public Property Prodotto_NC() As String
        Get
            Return _Prodotto_NC
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_Prodotto_NC, value)) Then
                _Prodotto_NC = value
            End If
        End Set
    End Property

    Private _Prodotto_TARIC As String
    <Column(Storage:="_Prodotto_TARIC", CanBeNull:=False)> _
    Public Property Prodotto_TARIC() As String
        Get
            Return _Prodotto_TARIC
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_Prodotto_TARIC, value)) Then
                _Prodotto_TARIC = value
            End If
        End Set
    End Property

    Private _Prodotto_CADD As String
    <Column(Storage:="_Prodotto_CADD", CanBeNull:=False)> _
    Public Property Prodotto_CADD() As String
        Get
            Return _Prodotto_CADD
        End Get
        Set(ByVal value As String)

            If (Not String.Equals(_Prodotto_CADD, value)) Then
                _Prodotto_CADD = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal fields are written with ToString and read with Convert.ToDecimal, both under the
    ''' current culture. The writer and reader must therefore agree on the decimal separator.
    ''' </summary>
    Private _Qta_KG As Decimal
    <Column(Storage:="_Qta_KG")> _
    Public Property Qta_KG() As Decimal
        Get
            Return _Qta_KG
        End Get
        Set(ByVal value As Decimal)
            If (Not (_Qta_KG = value)) Then
                _Qta_KG = value
            End If
        End Set
    End Property

    Private _Qta_Litri As Decimal
    <Column(Storage:="_Qta_Litri")> _
    Public Property Qta_Litri() As Decimal
        Get
            Return _Qta_Litri
        End Get
        Set(ByVal value As Decimal)
            If (Not (_Qta_Litri = value)) Then
                _Qta_Litri = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Stored as given. Nothing in this class derives it from Qta_KG and Qta_Litri or checks it
    ''' against them.
    ''' </summary>
    Private _DensitaKgLt As Decimal
    <Column(Storage:="_DensitaKgLt")> _
    Public Property DensitaKgLt() As Decimal
        Get
            Return _DensitaKgLt
        End Get
        Set(ByVal value As Decimal)
            If (Not (_DensitaKgLt = value)) Then
                _DensitaKgLt = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date-only constructor sets this to "S".
    ''' </summary>
    Private _TipoStoccaggio As String
    <Column(Storage:="_TipoStoccaggio", CanBeNull:=False)> _
    Public Property TipoStoccaggio() As String
        Get
            Return _TipoStoccaggio
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_TipoStoccaggio, value)) Then
                _TipoStoccaggio = value
            End If
        End Set
    End Property

    Private _QtaConfezione As Decimal
    <Column(Storage:="_QtaConfezione")> _
    Public Property QtaConfezione() As Decimal
        Get
            Return _QtaConfezione
        End Get
        Set(ByVal value As Decimal)
            If (Not (_QtaConfezione = value)) Then
                _QtaConfezione = value
            End If
        End Set
    End Property

    Private _NumeroConfezioni As Integer
    <Column(Storage:="_NumeroConfezioni")> _
    Public Property NumeroConfezioni() As Integer
        Get
            Return _NumeroConfezioni
        End Get
        Set(ByVal value As Integer)
            If (Not (_NumeroConfezioni = value)) Then
                _NumeroConfezioni = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date-only constructor sets this to "DAA".
    ''' </summary>
    Private _TipoDocumento As String
    <Column(Storage:="_TipoDocumento", CanBeNull:=False)> _
    Public Property TipoDocumento() As String
        Get
            Return _TipoDocumento
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_TipoDocumento, value)) Then
                _TipoDocumento = value
            End If
        End Set
    End Property

    Private _NumeroDocumento As String
    <Column(Storage:="_NumeroDocumento", CanBeNull:=False)> _
    Public Property NumeroDocumento() As String
        Get
            Return _NumeroDocumento
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_NumeroDocumento, value)) Then
                _NumeroDocumento = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Third and last sort key in CompareTo. The date-only constructor sets it equal to
    ''' DataSpedizione.
    ''' </summary>
    Private _DataDocumento As DateTime
    <Column(Storage:="_DataDocumento")> _
    Public Property DataDocumento() As DateTime
        Get
            Return _DataDocumento
        End Get
        Set(ByVal value As DateTime)
            If (Not (DateTime.Compare(_DataDocumento, value) = 0)) Then
                _DataDocumento = value
            End If
        End Set
    End Property

    Private _NumeroDAS As String
    <Column(Storage:="_NumeroDAS", CanBeNull:=False)> _
    Public Property NumeroDAS() As String
        Get
            Return _NumeroDAS
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_NumeroDAS, value)) Then
                _NumeroDAS = value
            End If
        End Set
    End Property

    Private _SiglaCEE As String
    <Column(Storage:="_SiglaCEE", CanBeNull:=False)> _
    Public Property SiglaCEE() As String
        Get
            Return _SiglaCEE
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_SiglaCEE, value)) Then
                _SiglaCEE = value
            End If
        End Set
    End Property

    Private _AccisaIntestatario As String
    <Column(Storage:="_AccisaIntestatario", CanBeNull:=False)> _
    Public Property AccisaIntestatario() As String
        Get
            Return _AccisaIntestatario
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_AccisaIntestatario, value)) Then
                _AccisaIntestatario = value
            End If
        End Set
    End Property

    Private _TipoMovimentazione As String
    <Column(Storage:="_TipoMovimentazione", CanBeNull:=False)> _
    Public Property TipoMovimentazione() As String
        Get
            Return _TipoMovimentazione
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_TipoMovimentazione, value)) Then
                _TipoMovimentazione = value
            End If
        End Set
    End Property

    Private _CausaleMovimentazione As String
    <Column(Storage:="_CausaleMovimentazione", CanBeNull:=False)> _
    Public Property CausaleMovimentazione() As String
        Get
            Return _CausaleMovimentazione
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_CausaleMovimentazione, value)) Then
                _CausaleMovimentazione = value
            End If
        End Set
    End Property

    Private _PosizioneFiscale As String
    <Column(Storage:="_PosizioneFiscale", CanBeNull:=False)> _
    Public Property PosizioneFiscale() As String
        Get
            Return _PosizioneFiscale
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_PosizioneFiscale, value)) Then
                _PosizioneFiscale = value
            End If
        End Set
    End Property

    Private _Note As String
    <Column(Storage:="_Note", CanBeNull:=False)> _
    Public Property Note() As String
        Get
            Return _Note
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_Note, value)) Then
                _Note = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Optional on XML input. The loading constructor leaves it Nothing when the attribute is
    ''' absent, and PreparaXML then omits the attribute, because SetAttributeValue removes an
    ''' attribute given Nothing.
    ''' </summary>
    Private _TipoRegistro As String
    <Column(Storage:="_TipoRegistro", CanBeNull:=False)> _
    Public Property TipoRegistro() As String
        Get
            Return _TipoRegistro
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_TipoRegistro, value)) Then
                _TipoRegistro = value
            End If
        End Set
    End Property

    Private _CodiceUfficio As String
    <Column(Storage:="_CodiceUfficio", CanBeNull:=False)> _
    Public Property CodiceUfficio() As String
        Get
            Return _CodiceUfficio
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_CodiceUfficio, value)) Then
                _CodiceUfficio = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stays 0 when the XML has no AnnoProtocollo attribute. PreparaXML always writes it, so a 0
    ''' read back cannot be told apart from an absent attribute.
    ''' </summary>
    Private _AnnoProtocollo As Integer
    <Column(Storage:="_AnnoProtocollo")> _
    Public Property AnnoProtocollo() As Integer
        Get
            Return _AnnoProtocollo
        End Get
        Set(ByVal value As Integer)
            If (Not (_AnnoProtocollo = value)) Then
                _AnnoProtocollo = value
            End If
        End Set
    End Property

    Private _NumeroProtocollo As String
    <Column(Storage:="_NumeroProtocollo", CanBeNull:=False)> _
    Public Property NumeroProtocollo() As String
        Get
            Return _NumeroProtocollo
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_NumeroProtocollo, value)) Then
                _NumeroProtocollo = value
            End If
        End Set
    End Property

#Region "DAA COLLEGATO"
    ''' <summary>
    ''' The three DAA fields are loaded as a group by the XML constructor. If any of them is missing
    ''' or not a valid number, all three fall back to 0 and an empty string.
    ''' </summary>
    Private _NumProgressivoDAA As Integer
    <Column(Storage:="_NumProgressivoDAA")> _
    Public Property NumProgressivoDAA() As Integer
        Get
            Return _NumProgressivoDAA
        End Get
        Set(ByVal value As Integer)
            If (Not (_NumProgressivoDAA = value)) Then
                _NumProgressivoDAA = value
            End If
        End Set
    End Property


    Private _NumLocaleDAA As String
    <Column(Storage:="_NumLocaleDAA", CanBeNull:=False)> _
    Public Property NumLocaleDAA() As String
        Get
            Return _NumLocaleDAA
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(_NumLocaleDAA, value)) Then
                _NumLocaleDAA = value
            End If
        End Set
    End Property


    Private _ProgressivoDettagliDAA As Integer
    <Column(Storage:="_ProgressivoDettagliDAA")> _
    Public Property ProgressivoDettagliDAA() As Integer
        Get
            Return _ProgressivoDettagliDAA
        End Get
        Set(ByVal value As Integer)
            If (Not (_ProgressivoDettagliDAA = value)) Then
                _ProgressivoDettagliDAA = value
            End If
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Leaves every field at its type default: Nothing for strings, zero for numbers and
    ''' DateTime.MinValue for dates. The other constructors chain through here first.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Fills the record from the attributes of one element, such as those PreparaXML writes. Each
    ''' attribute read through .Value is required: if it is absent, Attribute returns Nothing and
    ''' the .Value access throws, so the constructor fails instead of producing a partial record.
    ''' Only the register, protocol and DAA attributes may be missing.
    ''' </summary>
    Public Sub New(ByVal xl As Xml.Linq.XElement)
        Me.New()
        ' DateTime.Parse uses the current culture, so the ToShortDateString text written by
        ' PreparaXML parses correctly only if the same date pattern is in effect.
        DataSpedizione = DateTime.Parse(xl.Attribute("DataSpedizione").Value)
        TipoRecord = xl.Attribute("TipoRecord").Value
        TipoRichiesta = xl.Attribute("TipoRichiesta").Value
        ProgressivoRecord = Convert.ToInt32(xl.Attribute("ProgressivoRecord").Value)
        Prodotto_CPA = xl.Attribute("Prodotto_CPA").Value
        Prodotto_NC = xl.Attribute("Prodotto_NC").Value
        Prodotto_TARIC = xl.Attribute("Prodotto_TARIC").Value
        Prodotto_CADD = xl.Attribute("Prodotto_CADD").Value
        ' For example, under a culture with a comma decimal separator the text 2,5 becomes 2.5,
        ' and PreparaXML under that culture writes 2.5 back as 2,5.
        Qta_KG = Convert.ToDecimal(xl.Attribute("Qta_KG").Value)
        Qta_Litri = Convert.ToDecimal(xl.Attribute("Qta_Litri").Value)
        DensitaKgLt = Convert.ToDecimal(xl.Attribute("DensitaKgLt").Value)
        TipoStoccaggio = xl.Attribute("TipoStoccaggio").Value
        QtaConfezione = Convert.ToDecimal(xl.Attribute("QtaConfezione").Value)
        NumeroConfezioni = Convert.ToInt32(xl.Attribute("NumeroConfezioni").Value)
        TipoDocumento = xl.Attribute("TipoDocumento").Value
        NumeroDocumento = xl.Attribute("NumeroDocumento").Value
        DataDocumento = DateTime.Parse(xl.Attribute("DataDocumento").Value)
        NumeroDAS = xl.Attribute("NumeroDAS").Value
        SiglaCEE = xl.Attribute("SiglaCEE").Value
        AccisaIntestatario = xl.Attribute("AccisaIntestatario").Value
        TipoMovimentazione = xl.Attribute("TipoMovimentazione").Value
        CausaleMovimentazione = xl.Attribute("CausaleMovimentazione").Value
        PosizioneFiscale = xl.Attribute("PosizioneFiscale").Value
        Note = xl.Attribute("Note").Value
        ' Convert.ToInt32 throws FormatException for non-numeric text and OverflowException
        ' outside the Int32 range. Neither is caught here, unlike in the DAA block below.
        tm_conto = Convert.ToInt32(xl.Attribute("tm_conto").Value)
        an_descr1 = xl.Attribute("an_descr1").Value
        an_codfis = xl.Attribute("an_codfis").Value
        tm_tipork = xl.Attribute("tm_tipork").Value
        tm_anno = Convert.ToInt16(xl.Attribute("tm_anno").Value)
        tm_serie = xl.Attribute("tm_serie").Value
        tm_numdoc = Convert.ToInt32(xl.Attribute("tm_numdoc").Value)
        mm_riga = Convert.ToInt32(xl.Attribute("mm_riga").Value)
        mm_codart = xl.Attribute("mm_codart").Value
        ' The register and protocol attributes are optional, so elements without them still load.
        TipoRegistro = CType(xl.Attribute("TipoRegistro"), String)
        ' The explicit String conversion of an XAttribute yields Nothing for a missing attribute
        ' instead of throwing, which is what makes these reads optional.
        CodiceUfficio = CType(xl.Attribute("CodiceUfficio"), String)
        ' An Integer cannot hold Nothing, so presence is checked first. When the attribute is
        ' absent the field keeps its default of 0.
        If xl.Attribute("AnnoProtocollo") IsNot Nothing Then AnnoProtocollo = Convert.ToInt32(xl.Attribute("AnnoProtocollo").Value)
        NumeroProtocollo = CType(xl.Attribute("NumeroProtocollo"), String)

        ' Any exception in this block, whether from a missing attribute or from text that is not
        ' an integer, resets all three DAA fields. This also discards a value already read earlier
        ' in the block.
        Try
            NumProgressivoDAA = Convert.ToInt32(xl.Attribute("NumProgressivoDAA").Value)
            NumLocaleDAA = xl.Attribute("NumLocaleDAA").Value
            ProgressivoDettagliDAA = Convert.ToInt32(xl.Attribute("ProgressivoDettagliDAA").Value)
        Catch ex As Exception
            ' Resetting the three together means a record never keeps only part of the DAA link.
            NumProgressivoDAA = 0
            NumLocaleDAA = ""
            ProgressivoDettagliDAA = 0
        End Try


    End Sub

    ''' <summary>
    ''' Builds a blank record for one shipping date: TipoRecord "B", TipoRichiesta "I",
    ''' TipoStoccaggio "S", TipoDocumento "DAA", DataDocumento equal to the shipping date, and zero
    ''' or an empty string for every other parameter. The register and protocol fields are not
    ''' parameters, so they stay Nothing or 0.
    ''' </summary>
    Public Sub New(pDataSpedizione As DateTime)
        Me.New(pDataSpedizione, "B", "I", 0, "", "", "", "", Decimal.Zero, Decimal.Zero, Decimal.Zero, "S", Decimal.Zero, 0, "DAA", "", pDataSpedizione, "", "", "", "", "", "", "", 0, "", "", "", Convert.ToInt16(0), "", 0, 0, "", 0, "", 0)
    End Sub

    ''' <summary>
    ''' Assigns each argument through its property setter. TipoRegistro, CodiceUfficio,
    ''' AnnoProtocollo and NumeroProtocollo have no parameter here and keep the defaults left by
    ''' New().
    ''' </summary>
    Public Sub New(pDataSpedizione As DateTime, pTipoRecord As String, pTipoRichiesta As String, pProgressivoRecord As Integer, pProdotto_CPA As String, pProdotto_NC As String, pProdotto_TARIC As String, pProdotto_CADD As String, pQta_KG As Decimal, pQta_Litri As Decimal, pDensitaKgLt As Decimal, pTipoStoccaggio As String, pQtaConfezione As Decimal, pNumeroConfezioni As Integer, pTipoDocumento As String, pNumeroDocumento As String, pDataDocumento As DateTime, pNumeroDAS As String, pSiglaCee As String, pAccisaIntestatario As String, pTipoMovimentazione As String, pCausaleMovimentazione As String, pPosizioneFiscale As String, pNote As String, ptm_conto As Integer, pan_descr1 As String, pan_codfis As String, ptm_tipork As String, ptm_anno As Short, ptm_serie As String, ptm_numdoc As Integer, pmm_riga As Integer, pmm_codart As String, pNumProgressivoDAA As Integer, pNumLocaleDAA As String, pProgressivoDettagliDAA As Integer)
        Me.New()
        DataSpedizione = pDataSpedizione
        TipoRecord = pTipoRecord
        TipoRichiesta = pTipoRichiesta
        ProgressivoRecord = pProgressivoRecord
        Prodotto_CPA = pProdotto_CPA
        Prodotto_NC = pProdotto_NC
        Prodotto_TARIC = pProdotto_TARIC
        Prodotto_CADD = pProdotto_CADD
        Qta_KG = pQta_KG
        Qta_Litri = pQta_Litri
        DensitaKgLt = pDensitaKgLt
        TipoStoccaggio = pTipoStoccaggio
        QtaConfezione = pQtaConfezione
        NumeroConfezioni = pNumeroConfezioni
        TipoDocumento = pTipoDocumento
        NumeroDocumento = pNumeroDocumento
        DataDocumento = pDataDocumento
        NumeroDAS = pNumeroDAS
        SiglaCEE = pSiglaCee
        AccisaIntestatario = pAccisaIntestatario
        TipoMovimentazione = pTipoMovimentazione
        CausaleMovimentazione = pCausaleMovimentazione
        PosizioneFiscale = pPosizioneFiscale
        Note = pNote
        tm_conto = ptm_conto
        an_descr1 = pan_descr1
        an_codfis = pan_codfis
        tm_tipork = ptm_tipork
        tm_anno = ptm_anno
        tm_serie = ptm_serie
        tm_numdoc = ptm_numdoc
        mm_riga = pmm_riga
        mm_codart = pmm_codart
        NumProgressivoDAA = pNumProgressivoDAA
        NumLocaleDAA = pNumLocaleDAA
        ProgressivoDettagliDAA = pProgressivoDettagliDAA


    End Sub

    ''' <summary>
    ''' Builds a Movimento element from the backing fields and writes it to xw at the writer's
    ''' current position. The caller owns the writer and must have it where an element is allowed.
    ''' Returns True after the write, or False after passing the exception and this method to
    ''' Funzioni.Errore instead of throwing.
    ''' </summary>
    Public Function PreparaXML(ByVal xw As Xml.XmlWriter) As Boolean
        ' Starts as False, so any path that does not reach the final assignment reports failure.
        PreparaXML = False
        Try

            Dim NodoXML As New Xml.Linq.XElement("Movimento")
            ' ToShortDateString keeps only the date, in the current culture's short pattern, and
            ' the XML constructor must parse it under that same pattern.
            NodoXML.SetAttributeValue("DataSpedizione", _DataSpedizione.ToShortDateString)
            NodoXML.SetAttributeValue("ProgressivoRecord", _ProgressivoRecord.ToString)
            NodoXML.SetAttributeValue("TipoRecord", _TipoRecord)
            NodoXML.SetAttributeValue("TipoRichiesta", _TipoRichiesta)
            NodoXML.SetAttributeValue("Prodotto_CPA", _Prodotto_CPA)
            NodoXML.SetAttributeValue("Prodotto_NC", _Prodotto_NC)
            NodoXML.SetAttributeValue("Prodotto_TARIC", _Prodotto_TARIC)
            NodoXML.SetAttributeValue("Prodotto_CADD", _Prodotto_CADD)
            NodoXML.SetAttributeValue("Qta_KG", _Qta_KG.ToString)
            NodoXML.SetAttributeValue("Qta_Litri", _Qta_Litri.ToString)
            NodoXML.SetAttributeValue("DensitaKgLt", _DensitaKgLt.ToString)
            NodoXML.SetAttributeValue("TipoStoccaggio", _TipoStoccaggio)
            NodoXML.SetAttributeValue("QtaConfezione", _QtaConfezione.ToString)
            NodoXML.SetAttributeValue("NumeroConfezioni", _NumeroConfezioni.ToString)
            NodoXML.SetAttributeValue("TipoDocumento", _TipoDocumento)
            NodoXML.SetAttributeValue("NumeroDocumento", _NumeroDocumento)
            NodoXML.SetAttributeValue("DataDocumento", _DataDocumento.ToShortDateString)
            NodoXML.SetAttributeValue("NumeroDAS", _NumeroDAS)
            NodoXML.SetAttributeValue("SiglaCEE", _SiglaCEE)
            NodoXML.SetAttributeValue("AccisaIntestatario", _AccisaIntestatario)
            NodoXML.SetAttributeValue("TipoMovimentazione", _TipoMovimentazione)
            NodoXML.SetAttributeValue("CausaleMovimentazione", _CausaleMovimentazione)
            NodoXML.SetAttributeValue("PosizioneFiscale", _PosizioneFiscale)
            NodoXML.SetAttributeValue("Note", _Note)
            NodoXML.SetAttributeValue("tm_conto", _tm_conto.ToString)
            NodoXML.SetAttributeValue("an_descr1", _an_descr1)
            NodoXML.SetAttributeValue("an_codfis", _an_codfis)
            NodoXML.SetAttributeValue("tm_tipork", _tm_tipork)
            NodoXML.SetAttributeValue("tm_anno", _tm_anno.ToString)
            NodoXML.SetAttributeValue("tm_serie", _tm_serie)
            NodoXML.SetAttributeValue("tm_numdoc", _tm_numdoc.ToString)
            NodoXML.SetAttributeValue("mm_riga", _mm_riga.ToString)
            NodoXML.SetAttributeValue("mm_codart", _mm_codart)
            ' String fields that are Nothing are dropped from the element, because
            ' SetAttributeValue removes an attribute given Nothing. This applies, for example, to
            ' the register fields after loading XML that lacked them.
            NodoXML.SetAttributeValue("TipoRegistro", _TipoRegistro)
            NodoXML.SetAttributeValue("CodiceUfficio", _CodiceUfficio)
            NodoXML.SetAttributeValue("AnnoProtocollo", _AnnoProtocollo.ToString)
            NodoXML.SetAttributeValue("NumeroProtocollo", _NumeroProtocollo)
            NodoXML.SetAttributeValue("NumProgressivoDAA", _NumProgressivoDAA.ToString)
            NodoXML.SetAttributeValue("NumLocaleDAA", _NumLocaleDAA)
            NodoXML.SetAttributeValue("ProgressivoDettagliDAA", _ProgressivoDettagliDAA.ToString)
            ' The element is written only after every attribute has been set, so an exception
            ' while building it leaves xw untouched.
            NodoXML.WriteTo(xw)
            PreparaXML = True
        Catch ex As Exception
            PreparaXML = False
            Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Function

#Region " IComparable "

    ''' <summary>
    ''' Orders first by DataSpedizione, then ProgressivoRecord, then DataDocumento. For example, two
    ''' records shipped on the same day with ProgressivoRecord 3 and 5 give -1 from the one with 3,
    ''' whatever their document dates. Only these three fields count, so records with different
    ''' products or quantities can still return 0.
    ''' </summary>
    Public Function CompareTo(ByVal other As tmpMovimentoB) As Integer Implements IComparable(Of tmpMovimentoB).CompareTo
        ' A Nothing argument counts as smaller than any record, so Nothing entries sort first.
        If (other Is Nothing) Then Return 1
        If Me.DataSpedizione > other.DataSpedizione Then
            Return 1
        Else

            ' At each level the > test has already failed, so after the = test the only case left
            ' is less-than, which returns -1.
            If Me.DataSpedizione = other.DataSpedizione Then
                If Me.ProgressivoRecord > other.ProgressivoRecord Then
                    Return 1

                Else
                    If Me.ProgressivoRecord = other.ProgressivoRecord Then
                        If Me.DataDocumento > other.DataDocumento Then
                            Return 1
                        Else
                            If Me.DataDocumento = other.DataDocumento Then
                                Return 0
                            Else
                                Return -1
                            End If
                        End If
                    Else
                        Return -1
                    End If
                End If
            Else
                Return -1
            End If
        End If
    End Function

#End Region


#Region " IEquatable "
    ''' <summary>
    ''' Matches on tm_tipork, tm_anno, tm_serie, tm_numdoc and mm_riga only. Two records with the
    ''' same key but different quantities or dates are equal, even though CompareTo may order them
    ''' apart.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As tmpMovimentoB) As Boolean Implements IEquatable(Of tmpMovimentoB).Equals
        If (other Is Nothing) Then Return False
        ' VB string = treats Nothing as equal to "", so a record whose tm_tipork is Nothing or
        ' empty is never equal to anything, not even to itself.
        If (_tm_tipork = "") Then Return False
        ' The string parts use VB =, so a Nothing tm_serie on one side matches an empty tm_serie
        ' on the other.
        If (((_tm_tipork = other._tm_tipork) _
        AndAlso ((_tm_anno = other._tm_anno) _
        AndAlso ((_tm_serie = other._tm_serie) _
        AndAlso ((_tm_numdoc = other._tm_numdoc) _
        AndAlso (_mm_riga = other.mm_riga))))) = True) Then
            Return True
        End If
        Return False
    End Function
#End Region

#Region "Gestione Modifica"
    ''' <summary>
    ''' One snapshot field per backing field, filled by InizioModifica and read back by
    ''' AnnullaModifica. They carry no Column attribute, so LINQ to SQL does not map them.
    ''' </summary>
    Private __DataSpedizione As DateTime
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    Private __ProgressivoRecord As Integer
    Private __Prodotto_CPA As String
    Private __Prodotto_NC As String
    Private __Prodotto_TARIC As String
    Private __Prodotto_CADD As String
    Private __Qta_KG As Decimal
    Private __Qta_Litri As Decimal
    Private __DensitaKgLt As Decimal
    Private __TipoStoccaggio As String
    Private __QtaConfezione As Decimal
    Private __NumeroConfezioni As Integer
    Private __TipoDocumento As String
    Private __NumeroDocumento As String
    Private __DataDocumento As DateTime
    Private __NumeroDAS As String
    Private __SiglaCEE As String
    Private __AccisaIntestatario As String
    Private __TipoMovimentazione As String
    Private __CausaleMovimentazione As String
    Private __PosizioneFiscale As String
    Private __Note As String
    Private __TipoRegistro As String
    Private __CodiceUfficio As String
    Private __AnnoProtocollo As Integer
    Private __NumeroProtocollo As String

    Private __tm_conto As Integer
    Private __tm_tipork As String
    Private __tm_anno As Short
    Private __tm_serie As String
    Private __tm_numdoc As Integer
    Private __an_descr1 As String
    Private __an_codfis As String
    Private __mm_riga As Integer
    Private __mm_codart As String

    Private __NumProgressivoDAA As Integer
    Private __NumLocaleDAA As String
    Private __ProgressivoDettagliDAA As Integer


    ''' <summary>
    ''' Copies every backing field into its snapshot twin. Calling it again overwrites the previous
    ''' snapshot, so only the state at the latest call can be restored.
    ''' </summary>
    Public Sub InizioModifica()
        Me.__DataSpedizione = _DataSpedizione
        Me.__TipoRecord = _TipoRecord
        Me.__TipoRichiesta = _TipoRichiesta
        Me.__ProgressivoRecord = _ProgressivoRecord
        Me.__Prodotto_CPA = _Prodotto_CPA
        Me.__Prodotto_NC = _Prodotto_NC
        Me.__Prodotto_TARIC = _Prodotto_TARIC
        Me.__Prodotto_CADD = _Prodotto_CADD
        Me.__Qta_KG = _Qta_KG
        Me.__Qta_Litri = _Qta_Litri
        Me.__DensitaKgLt = _DensitaKgLt
        Me.__TipoStoccaggio = _TipoStoccaggio
        Me.__QtaConfezione = _QtaConfezione
        Me.__NumeroConfezioni = _NumeroConfezioni
        Me.__TipoDocumento = _TipoDocumento
        Me.__NumeroDocumento = _NumeroDocumento
        Me.__DataDocumento = _DataDocumento
        Me.__NumeroDAS = _NumeroDAS
        Me.__SiglaCEE = _SiglaCEE
        Me.__AccisaIntestatario = _AccisaIntestatario
        Me.__TipoMovimentazione = _TipoMovimentazione
        Me.__CausaleMovimentazione = _CausaleMovimentazione
        Me.__PosizioneFiscale = _PosizioneFiscale
        Me.__Note = _Note
        Me.__TipoRegistro = _TipoRegistro
        Me.__CodiceUfficio = _CodiceUfficio
        Me.__AnnoProtocollo = _AnnoProtocollo
        Me.__NumeroProtocollo = _NumeroProtocollo

        Me.__tm_conto = _tm_conto
        Me.__an_descr1 = _an_descr1
        Me.__an_codfis = _an_codfis
        Me.__tm_tipork = _tm_tipork
        Me.__tm_anno = _tm_anno
        Me.__tm_serie = _tm_serie
        Me.__tm_numdoc = _tm_numdoc
        Me.__mm_riga = _mm_riga
        Me.__mm_codart = _mm_codart

        Me.__NumProgressivoDAA = _NumProgressivoDAA
        Me.__NumLocaleDAA = _NumLocaleDAA
        Me.__ProgressivoDettagliDAA = _ProgressivoDettagliDAA
    End Sub

    ''' <summary>
    ''' Restores every backing field from the snapshot by direct assignment, bypassing the setters.
    ''' Without a prior InizioModifica it resets the record to the snapshot defaults: Nothing
    ''' strings, zeros and DateTime.MinValue. The snapshot is left unchanged, so a second call
    ''' restores the same state again.
    ''' </summary>
    Public Sub AnnullaModifica()
        Me._DataSpedizione = Me.__DataSpedizione
        Me._TipoRecord = Me.__TipoRecord
        Me._TipoRichiesta = Me.__TipoRichiesta
        Me._ProgressivoRecord = Me.__ProgressivoRecord
        Me._Prodotto_CPA = Me.__Prodotto_CPA
        Me._Prodotto_NC = Me.__Prodotto_NC
        Me._Prodotto_TARIC = Me.__Prodotto_TARIC
        Me._Prodotto_CADD = Me.__Prodotto_CADD
        Me._Qta_KG = Me.__Qta_KG
        Me._Qta_Litri = Me.__Qta_Litri
        Me._DensitaKgLt = Me.__DensitaKgLt
        Me._TipoStoccaggio = Me.__TipoStoccaggio
        Me._QtaConfezione = Me.__QtaConfezione
        Me._NumeroConfezioni = Me.__NumeroConfezioni
        Me._TipoDocumento = Me.__TipoDocumento
        Me._NumeroDocumento = Me.__NumeroDocumento
        Me._DataDocumento = Me.__DataDocumento
        Me._NumeroDAS = Me.__NumeroDAS
        Me._SiglaCEE = Me.__SiglaCEE
        Me._AccisaIntestatario = Me.__AccisaIntestatario
        Me._TipoMovimentazione = Me.__TipoMovimentazione
        Me._CausaleMovimentazione = Me.__CausaleMovimentazione
        Me._PosizioneFiscale = Me.__PosizioneFiscale
        Me._Note = Me.__Note
        Me._TipoRegistro = Me.__TipoRegistro
        Me._CodiceUfficio = Me.__CodiceUfficio
        Me._AnnoProtocollo = Me.__AnnoProtocollo
        Me._NumeroProtocollo = Me.__NumeroProtocollo

        Me._tm_conto = Me.__tm_conto
        Me._an_descr1 = Me.__an_descr1
        Me._an_codfis = Me.__an_codfis
        Me._tm_tipork = Me.__tm_tipork
        Me._tm_anno = Me.__tm_anno
        Me._tm_serie = Me.__tm_serie
        Me._tm_numdoc = Me.__tm_numdoc
        Me._mm_riga = Me.__mm_riga
        Me._mm_codart = Me.__mm_codart

        Me._NumProgressivoDAA = Me.__NumProgressivoDAA
        Me._NumLocaleDAA = Me.__NumLocaleDAA
        Me._ProgressivoDettagliDAA = Me.__ProgressivoDettagliDAA

    End Sub

#End Region


End Class
