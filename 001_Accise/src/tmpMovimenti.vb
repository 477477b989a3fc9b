' Holds one excise movement row as LINQ to SQL mapped fields, plus a second, unmapped set of
' fields that serves as an undo snapshot. Rows come in from a Movimento XML element through the
' XElement constructor, or through positional constructors that all chain into the full-parameter
' one. PreparaXML writes them back out as one Movimento element, using the same attribute names
' the XElement constructor reads. InizioModifica copies the live fields into the double-underscore
' set and AnnullaModifica copies them back, so the undo only means something after a snapshot has
' been taken. CompareTo sorts by dates and record progressive, Equals matches by document key and
' row, and Aggiorna copies a chosen subset of fields from another instance.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Xml
Imports System.Xml.Linq
Imports System.Reflection
Imports Accise.Libreria

''' <summary>
''' CompareTo and Equals use different keys. Two rows can compare as 0 and still not be Equal, or be
''' Equal and sort apart, so a sorted list and an equality lookup need not agree.
''' </summary>
<Table(Name:="")> _
Public Class tmpMovimenti
    Implements IComparable(Of tmpMovimenti), IEquatable(Of tmpMovimenti)

    ''' <summary>
    ''' These are the live values that the Column attributes point to by name through Storage.
    ''' Renaming a field means also changing the Storage string that names it, or the mapping no
    ''' longer finds the field.
    ''' </summary>
    Private _tm_conto As Integer
    Private _tm_tipork As String
    Private _tm_anno As Short
    Private _tm_serie As String
    Private _tm_numdoc As Integer
    ''' <summary>
    ''' an_descr1 and an_codfis are plain copied values. Aggiorna overwrites them, but Equals
    ''' ignores them.
    ''' </summary>
    Private _an_descr1 As String
    Private _an_codfis As String
    Private _tm_hhdaa As String
    ''' <summary>
    ''' DataSpedizione is the first CompareTo key. The shorter constructors also reuse it as the
    ''' default DataDocumento.
    ''' </summary>
    Private _DataSpedizione As Date
    Private _TipoRecord As String
    Private _TipoRichiesta As String
    Private _ProgressivoRecord As Integer
    Private _Prodotto_CPA As String
    Private _Prodotto_NC As String
    Private _Prodotto_TARIC As String
    Private _Prodotto_CADD As String
    ''' <summary>
    ''' The Decimal fields below start at 0 and are written in PreparaXML with the current culture's
    ''' ToString, so their text form follows that culture.
    ''' </summary>
    Private _Qta_KG As Decimal
    Private _GradoAlcolico As Decimal
    Private _TipoStoccaggio As String
    Private _VolumeConfezioni As Decimal
    Private _NumeroConfezioni As Integer
    Private _TipoDocumento As String
    Private _NumeroDocumento As String
    Private _Note As String
    Private _mm_riga As Integer
    Private _Quant As Decimal
    Private _mm_codart As String
    Private _Qta_Lt_Anidri As Decimal
    Private _Qta_Lt_Idrati As Decimal
    Private _DataDocumento As Date
    Private _SiglaCEE As String
    Private _AccisaIntestatario As String
    Private _TipoMovimentazione As String
    Private _CausaleMovimentazione As String
    ''' <summary>
    ''' MostoLitriIniziale and MostoLitriFinale travel in XML under the plural names
    ''' MostoLitriIniziali and MostoLitriFinali, not under the field names.
    ''' </summary>
    Private _MostoLitriIniziale As Integer
    Private _MostoLitriFinale As Integer
    Private _Ettogrado As Decimal
    Private _NumeroDAS As String
    Private _PosizioneFiscale As String
    Private _AccisaErariale As Decimal
    Private _TipoRegistro As String
    Private _CodiceUfficio As String
    Private _AnnoProtocollo As Integer
    Private _NumeroProtocollo As String
    Private _SezioneRegistro As String
    Private _Descrizione As String
    Private _DenominazioneOrigine As String
    Private _NumProgressivoDAA As Integer
    Private _NumLocaleDAA As String
    Private _ProgressivoDettagliDAA As Integer

    ''' <summary>
    ''' Snapshot fields are not mapped to columns. They are written only by InizioModifica and read
    ''' only by AnnullaModifica. Until a snapshot is taken they hold type defaults: Nothing, 0 or
    ''' Date.MinValue.
    ''' </summary>
    Private __DataDocumento As Date
    Private __tm_conto As Integer
    Private __tm_tipork As String
    Private __tm_anno As Short
    Private __tm_serie As String
    Private __tm_numdoc As Integer
    Private __an_descr1 As String
    Private __an_codfis As String
    Private __AccisaIntestatario As String
    Private __tm_hhdaa As String
    Private __Note As String
    Private __TipoMovimentazione As String
    Private __CausaleMovimentazione As String
    Private __mm_riga As Integer
    Private __mm_codart As String
    Private __Quant As Decimal
    Private __SiglaCEE As String
    Private __DataSpedizione As Date
    Private __TipoRecord As String
    Private __TipoRichiesta As String
    Private __TipoRegistro As String
    Private __CodiceUfficio As String
    Private __AnnoProtocollo As Integer
    Private __NumeroProtocollo As String
    Private __ProgressivoRecord As Integer
    Private __Prodotto_CPA As String
    Private __Prodotto_NC As String
    Private __Prodotto_TARIC As String
    Private __Prodotto_CADD As String
    Private __Qta_KG As Decimal
    Private __Qta_Lt_Anidri As Decimal
    Private __Qta_Lt_Idrati As Decimal
    Private __GradoAlcolico As Decimal
    Private __TipoStoccaggio As String
    Private __VolumeConfezioni As Decimal
    Private __NumeroConfezioni As Integer
    Private __TipoDocumento As String
    Private __NumeroDocumento As String
    Private __MostoLitriIniziale As Integer
    Private __MostoLitriFinale As Integer
    Private __Ettogrado As Decimal
    Private __NumeroDAS As String
    Private __PosizioneFiscale As String
    Private __AccisaErariale As Decimal
    Private __SezioneRegistro As String
    Private __Descrizione As String
    Private __DenominazioneOrigine As String
    Private __NumProgressivoDAA As Integer
    Private __NumLocaleDAA As String
    Private __ProgressivoDettagliDAA As Integer

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to build objects from rows, and every other
    ''' constructor here starts by calling this one. Fields left unset stay Nothing for strings, 0
    ''' for numbers and Date.MinValue for dates.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' With Storage set, LINQ to SQL reads and writes the field directly and skips this setter. The
    ''' setter stores only when the value differs, and it raises no change notification, so the
    ''' check only avoids a redundant store.
    ''' </summary>
    <Column(Storage:="_tm_conto")> _
    Public Property tm_conto() As Integer
        Get
            Return Me._tm_conto
        End Get
        Set(ByVal value As Integer)
            If Not (Me._tm_conto = value) Then Me._tm_conto = value
        End Set
    End Property

    ''' <summary>
    ''' tm_tipork is part of the Equals key. An empty or Nothing value makes Equals return False at
    ''' once, even against the same instance.
    ''' </summary>
    <Column(Storage:="_tm_tipork", CanBeNull:=False)> _
    Public Property tm_tipork() As String
        Get
            Return Me._tm_tipork
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Setting Nothing over
            ' Nothing therefore changes nothing, and setting "" over Nothing stores "".
            If Not String.Equals(Me._tm_tipork, value) Then Me._tm_tipork = value
        End Set
    End Property

    ''' <summary>
    ''' tm_anno is a Short, so an XML value above 32767 overflows during conversion and the XElement
    ''' constructor falls back to 0.
    ''' </summary>
    <Column(Storage:="_tm_anno")> _
    Public Property tm_anno() As Short
        Get
            Return Me._tm_anno
        End Get
        Set(ByVal value As Short)
            If Not (Me._tm_anno = value) Then Me._tm_anno = value
        End Set
    End Property

    <Column(Storage:="_tm_serie", CanBeNull:=False)> _
    Public Property tm_serie() As String
        Get
            Return Me._tm_serie
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._tm_serie, value) Then Me._tm_serie = value
        End Set
    End Property

    ''' <summary>
    ''' tm_numdoc is part of the Equals key together with tm_tipork, tm_anno, tm_serie and mm_riga.
    ''' </summary>
    <Column(Storage:="_tm_numdoc")> _
    Public Property tm_numdoc() As Integer
        Get
            Return Me._tm_numdoc
        End Get
        Set(ByVal value As Integer)
            If Not (Me._tm_numdoc = value) Then Me._tm_numdoc = value
        End Set
    End Property

    <Column(Storage:="_an_descr1", CanBeNull:=False)> _
    Public Property an_descr1() As String
        Get
            Return Me._an_descr1
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._an_descr1, value) Then Me._an_descr1 = value
        End Set
    End Property

    <Column(Storage:="_an_codfis", CanBeNull:=False)> _
    Public Property an_codfis() As String
        Get
            Return Me._an_codfis
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._an_codfis, value) Then Me._an_codfis = value
        End Set
    End Property

    <Column(Storage:="_tm_hhdaa", CanBeNull:=False)> _
    Public Property tm_hhdaa() As String
        Get
            Return Me._tm_hhdaa
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._tm_hhdaa, value) Then Me._tm_hhdaa = value
        End Set
    End Property

    ''' <summary>
    ''' Date comparison includes the time of day, so two values on the same day but at different
    ''' times count as different, both here and in CompareTo.
    ''' </summary>
    <Column(Storage:="_DataSpedizione")> _
    Public Property DataSpedizione() As Date
        Get
            Return Me._DataSpedizione
        End Get
        Set(ByVal value As Date)
            If Me._DataSpedizione <> value Then Me._DataSpedizione = value
        End Set
    End Property

    <Column(Storage:="_TipoRecord", CanBeNull:=False)> _
    Public Property TipoRecord() As String
        Get
            Return Me._TipoRecord
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRecord, value) Then Me._TipoRecord = value
        End Set
    End Property

    <Column(Storage:="_TipoRichiesta", CanBeNull:=False)> _
    Public Property TipoRichiesta() As String
        Get
            Return Me._TipoRichiesta
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRichiesta, value) Then Me._TipoRichiesta = value
        End Set
    End Property

    ''' <summary>
    ''' ProgressivoRecord is the second CompareTo key and is used only when DataSpedizione is equal.
    ''' The shorter constructors set it to 0 unless it is passed in.
    ''' </summary>
    <Column(Storage:="_ProgressivoRecord")> _
    Public Property ProgressivoRecord() As Integer
        Get
            Return Me._ProgressivoRecord
        End Get
        Set(ByVal value As Integer)
            If Not (Me._ProgressivoRecord = value) Then Me._ProgressivoRecord = value
        End Set
    End Property

    <Column(Storage:="_Prodotto_CPA", CanBeNull:=False)> _
    Public Property Prodotto_CPA() As String
        Get
            Return Me._Prodotto_CPA
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Prodotto_CPA, value) Then Me._Prodotto_CPA = value
        End Set
    End Property

    <Column(Storage:="_Prodotto_NC", CanBeNull:=False)> _
    Public Property Prodotto_NC() As String
        Get
            Return Me._Prodotto_NC
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Prodotto_NC, value) Then Me._Prodotto_NC = value
        End Set
    End Property

    <Column(Storage:="_Prodotto_TARIC", CanBeNull:=False)> _
    Public Property Prodotto_TARIC() As String
        Get
            Return Me._Prodotto_TARIC
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Prodotto_TARIC, value) Then Me._Prodotto_TARIC = value
        End Set
    End Property

    <Column(Storage:="_Prodotto_CADD", CanBeNull:=False)> _
    Public Property Prodotto_CADD() As String
        Get
            Return Me._Prodotto_CADD
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Prodotto_CADD, value) Then Me._Prodotto_CADD = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal &lt;&gt; compares numeric value and ignores scale. Setting 1.00 over 1.0 stores
    ''' nothing, so PreparaXML keeps writing the old scale, for example "1.0" rather than "1.00".
    ''' </summary>
    <Column(Storage:="_Qta_KG")> _
    Public Property Qta_KG() As Decimal
        Get
            Return Me._Qta_KG
        End Get
        Set(ByVal value As Decimal)
            If Me._Qta_KG <> value Then Me._Qta_KG = value
        End Set
    End Property

    <Column(Storage:="_GradoAlcolico")> _
    Public Property GradoAlcolico() As Decimal
        Get
            Return Me._GradoAlcolico
        End Get
        Set(ByVal value As Decimal)
            If Me._GradoAlcolico <> value Then Me._GradoAlcolico = value
        End Set
    End Property

    <Column(Storage:="_TipoStoccaggio", CanBeNull:=False)> _
    Public Property TipoStoccaggio() As String
        Get
            Return Me._TipoStoccaggio
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._TipoStoccaggio, value) Then Me._TipoStoccaggio = value
        End Set
    End Property

    <Column(Storage:="_VolumeConfezioni")> _
    Public Property VolumeConfezioni() As Decimal
        Get
            Return Me._VolumeConfezioni
        End Get
        Set(ByVal value As Decimal)
            If Me._VolumeConfezioni <> value Then Me._VolumeConfezioni = value
        End Set
    End Property

    <Column(Storage:="_NumeroConfezioni")> _
    Public Property NumeroConfezioni() As Integer
        Get
            Return Me._NumeroConfezioni
        End Get
        Set(ByVal value As Integer)
            If Not (Me._NumeroConfezioni = value) Then Me._NumeroConfezioni = value
        End Set
    End Property

    <Column(Storage:="_TipoDocumento", CanBeNull:=False)> _
    Public Property TipoDocumento() As String
        Get
            Return Me._TipoDocumento
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._TipoDocumento, value) Then Me._TipoDocumento = value
        End Set
    End Property

    <Column(Storage:="_NumeroDocumento", CanBeNull:=False)> _
    Public Property NumeroDocumento() As String
        Get
            Return Me._NumeroDocumento
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._NumeroDocumento, value) Then Me._NumeroDocumento = value
        End Set
    End Property

    <Column(Storage:="_Note", CanBeNull:=False)> _
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Note, value) Then Me._Note = value
        End Set
    End Property

    ''' <summary>
    ''' mm_riga is the last Equals key and separates the rows of one document, so two rows with the
    ''' same document key but different mm_riga are not Equal.
    ''' </summary>
    <Column(Storage:="_mm_riga")> _
    Public Property mm_riga() As Integer
        Get
            Return Me._mm_riga
        End Get
        Set(ByVal value As Integer)
            If Not (Me._mm_riga = value) Then Me._mm_riga = value
        End Set
    End Property

    <Column(Storage:="_Quant")> _
    Public Property Quant() As Decimal
        Get
            Return Me._Quant
        End Get
        Set(ByVal value As Decimal)
            If Me._Quant <> value Then Me._Quant = value
        End Set
    End Property

    <Column(Storage:="_mm_codart", CanBeNull:=False)> _
    Public Property mm_codart() As String
        Get
            Return Me._mm_codart
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._mm_codart, value) Then Me._mm_codart = value
        End Set
    End Property

    <Column(Storage:="_Qta_Lt_Anidri")> _
    Public Property Qta_Lt_Anidri() As Decimal
        Get
            Return Me._Qta_Lt_Anidri
        End Get
        Set(ByVal value As Decimal)
            If Me._Qta_Lt_Anidri <> value Then Me._Qta_Lt_Anidri = value
        End Set
    End Property

    <Column(Storage:="_Qta_Lt_Idrati")> _
    Public Property Qta_Lt_Idrati() As Decimal
        Get
            Return Me._Qta_Lt_Idrati
        End Get
        Set(ByVal value As Decimal)
            If Me._Qta_Lt_Idrati <> value Then Me._Qta_Lt_Idrati = value
        End Set
    End Property

    ''' <summary>
    ''' DataDocumento is the third CompareTo key and is consulted only when DataSpedizione and
    ''' ProgressivoRecord both tie.
    ''' </summary>
    <Column(Storage:="_DataDocumento")> _
    Public Property DataDocumento() As Date
        Get
            Return Me._DataDocumento
        End Get
        Set(ByVal value As Date)
            If Me._DataDocumento <> value Then Me._DataDocumento = value
        End Set
    End Property

    <Column(Storage:="_SiglaCEE", CanBeNull:=False)> _
    Public Property SiglaCEE() As String
        Get
            Return Me._SiglaCEE
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._SiglaCEE, value) Then Me._SiglaCEE = value
        End Set
    End Property

    <Column(Storage:="_AccisaIntestatario", CanBeNull:=False)> _
    Public Property AccisaIntestatario() As String
        Get
            Return Me._AccisaIntestatario
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._AccisaIntestatario, value) Then Me._AccisaIntestatario = value
        End Set
    End Property

    <Column(Storage:="_TipoMovimentazione", CanBeNull:=False)> _
    Public Property TipoMovimentazione() As String
        Get
            Return Me._TipoMovimentazione
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._TipoMovimentazione, value) Then Me._TipoMovimentazione = value
        End Set
    End Property

    <Column(Storage:="_CausaleMovimentazione", CanBeNull:=False)> _
    Public Property CausaleMovimentazione() As String
        Get
            Return Me._CausaleMovimentazione
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._CausaleMovimentazione, value) Then Me._CausaleMovimentazione = value
        End Set
    End Property

    ''' <summary>
    ''' This property maps to the MostoLitriIniziali XML attribute. The XElement constructor and
    ''' PreparaXML must keep that attribute name in step.
    ''' </summary>
    <Column(Storage:="_MostoLitriIniziale")> _
    Public Property MostoLitriIniziale() As Integer
        Get
            Return Me._MostoLitriIniziale
        End Get
        Set(ByVal value As Integer)
            If Not (Me._MostoLitriIniziale = value) Then Me._MostoLitriIniziale = value
        End Set
    End Property

    <Column(Storage:="_MostoLitriFinale")> _
    Public Property MostoLitriFinale() As Integer
        Get
            Return Me._MostoLitriFinale
        End Get
        Set(ByVal value As Integer)
            If Not (Me._MostoLitriFinale = value) Then Me._MostoLitriFinale = value
        End Set
    End Property

    <Column(Storage:="_Ettogrado")> _
    Public Property Ettogrado() As Decimal
        Get
            Return Me._Ettogrado
        End Get
        Set(ByVal value As Decimal)
            If Me._Ettogrado <> value Then Me._Ettogrado = value
        End Set
    End Property

    <Column(Storage:="_NumeroDAS", CanBeNull:=False)> _
    Public Property NumeroDAS() As String
        Get
            Return Me._NumeroDAS
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._NumeroDAS, value) Then Me._NumeroDAS = value
        End Set
    End Property

    <Column(Storage:="_PosizioneFiscale", CanBeNull:=False)> _
    Public Property PosizioneFiscale() As String
        Get
            Return Me._PosizioneFiscale
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._PosizioneFiscale, value) Then Me._PosizioneFiscale = value
        End Set
    End Property

    <Column(Storage:="_AccisaErariale")> _
    Public Property AccisaErariale() As Decimal
        Get
            Return Me._AccisaErariale
        End Get
        Set(ByVal value As Decimal)
            If Me._AccisaErariale <> value Then Me._AccisaErariale = value
        End Set
    End Property

    <Column(Storage:="_TipoRegistro", CanBeNull:=False)> _
    Public Property TipoRegistro() As String
        Get
            Return Me._TipoRegistro
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._TipoRegistro, value) Then Me._TipoRegistro = value
        End Set
    End Property

    <Column(Storage:="_CodiceUfficio", CanBeNull:=False)> _
    Public Property CodiceUfficio() As String
        Get
            Return Me._CodiceUfficio
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._CodiceUfficio, value) Then Me._CodiceUfficio = value
        End Set
    End Property

    ''' <summary>
    ''' AnnoProtocollo is read in the same Try as the other three protocol fields, so a bad year
    ''' also clears TipoRegistro, CodiceUfficio and NumeroProtocollo on load.
    ''' </summary>
    <Column(Storage:="_AnnoProtocollo")> _
    Public Property AnnoProtocollo() As Integer
        Get
            Return Me._AnnoProtocollo
        End Get
        Set(ByVal value As Integer)
            If Not (Me._AnnoProtocollo = value) Then Me._AnnoProtocollo = value
        End Set
    End Property

    <Column(Storage:="_NumeroProtocollo", CanBeNull:=False)> _
    Public Property NumeroProtocollo() As String
        Get
            Return Me._NumeroProtocollo
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._NumeroProtocollo, value) Then Me._NumeroProtocollo = value
        End Set
    End Property

    <Column(Storage:="_SezioneRegistro", CanBeNull:=False)> _
    Public Property SezioneRegistro() As String
        Get
            Return Me._SezioneRegistro
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._SezioneRegistro, value) Then Me._SezioneRegistro = value
        End Set
    End Property

    <Column(Storage:="_Descrizione", CanBeNull:=False)> _
    Public Property Descrizione() As String
        Get
            Return Me._Descrizione
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Descrizione, value) Then Me._Descrizione = value
        End Set
    End Property

    ''' <summary>
    ''' DenominazioneOrigine has no parameter in the full constructor, so it keeps its parameterless
    ''' default there. Only the XElement constructor and direct assignment set it.
    ''' </summary>
    <Column(Storage:="_DenominazioneOrigine", CanBeNull:=False)> _
    Public Property DenominazioneOrigine() As String
        Get
            Return Me._DenominazioneOrigine
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._DenominazioneOrigine, value) Then Me._DenominazioneOrigine = value
        End Set
    End Property

    ''' <summary>
    ''' The three DAA fields are read in one Try in the XElement constructor and reset together when
    ''' any one of them fails.
    ''' </summary>
    <Column(Storage:="_NumProgressivoDAA")> _
    Public Property NumProgressivoDAA() As Integer
        Get
            Return Me._NumProgressivoDAA
        End Get
        Set(ByVal value As Integer)
            If Not (Me._NumProgressivoDAA = value) Then Me._NumProgressivoDAA = value
        End Set
    End Property

    <Column(Storage:="_NumLocaleDAA", CanBeNull:=False)> _
    Public Property NumLocaleDAA() As String
        Get
            Return Me._NumLocaleDAA
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._NumLocaleDAA, value) Then Me._NumLocaleDAA = value
        End Set
    End Property

    <Column(Storage:="_ProgressivoDettagliDAA")> _
    Public Property ProgressivoDettagliDAA() As Integer
        Get
            Return Me._ProgressivoDettagliDAA
        End Get
        Set(ByVal value As Integer)
            If Not (Me._ProgressivoDettagliDAA = value) Then Me._ProgressivoDettagliDAA = value
        End Set
    End Property

    ''' <summary>
    ''' Each attribute is read inside its own Try. A missing attribute makes Attribute return
    ''' Nothing, so .Value throws and the Catch sets a default. Numeric targets use implicit
    ''' conversion from text with the current culture, and text that does not convert throws and
    ''' also falls back. For example, Qta_KG="abc" gives 0 and a missing Note gives "". Passing
    ''' Nothing for xl sends every block to its Catch, so the object ends with all defaults.
    ''' </summary>
    Sub New(ByVal xl As XElement)
        'DataSpedizione, TipoRegistro, CodiceUfficio, AnnoProtocollo, NumeroProtocollo, ProgressivoRecord, TipoRecord, TipoRichiesta, prodotto_cpa, prodotto_nc, prodotto_taric, prodotto_cadd, TipoStoccaggio, VolumeConfezioni, NumeroConfezioni, _
        'TipoDocumento, NumeroDocumento, DataDocumento, SiglaCEE, AccisaIntestatario, TipoMovimentazione, CausaleMovimentazione, Note, tm_conto, _
        'an_descr1, an_codfis, tm_tipork, tm_anno, tm_serie, tm_numdoc, mm_riga, tm_hhdaa, mm_codart, Quant, mo_ep, qta_alcolica, _
        'MostoLitriIniziali, MostoLitriFinali, Ettogrado, negoz_altro, NumeroDAS, PosizioneFiscale, AccisaErariale, SezioneRegistro, Descrizione, DenominazioneOrigine
        Me.New()
        Try
            ' Date.Parse reads with the current culture, which is the same culture PreparaXML's
            ' ToShortDateString writes with. A missing or unparseable date gives today's date
            ' instead of an error.
            _DataSpedizione = Date.Parse(xl.Attribute("DataSpedizione").Value)
        Catch ex As Exception
            Me._DataSpedizione = Today.Date
        End Try

        Try
            _TipoRecord = xl.Attribute("TipoRecord").Value
        Catch ex As Exception
            Me._TipoRecord = ""
        End Try

        Try
            _TipoRichiesta = xl.Attribute("TipoRichiesta").Value
        Catch ex As Exception
            Me._TipoRichiesta = ""
        End Try

        Try
            ' Assigning the attribute text to an Integer converts it implicitly. "12" gives 12,
            ' while an empty or non-numeric value throws and falls back to 0.
            _ProgressivoRecord = xl.Attribute("ProgressivoRecord").Value
        Catch ex As Exception
            ' Nothing assigned to an Integer is 0.
            Me._ProgressivoRecord = Nothing
        End Try

        Try
            _Prodotto_CPA = xl.Attribute("Prodotto_CPA").Value
        Catch ex As Exception
            Me._Prodotto_CPA = ""
        End Try

        Try
            _Prodotto_NC = xl.Attribute("Prodotto_NC").Value
        Catch ex As Exception
            Me._Prodotto_NC = ""
        End Try

        Try
            _Prodotto_TARIC = xl.Attribute("Prodotto_TARIC").Value
        Catch ex As Exception
            Me._Prodotto_TARIC = ""
        End Try

        Try
            _Prodotto_CADD = xl.Attribute("Prodotto_CADD").Value
        Catch ex As Exception
            Me._Prodotto_CADD = ""
        End Try

        Try
            ' Decimal conversion follows the current culture. Under an Italian culture "12,5"
            ' reads as 12.5, which matches how PreparaXML writes 12.5 under that culture.
            _Qta_KG = xl.Attribute("Qta_KG").Value
        Catch ex As Exception
            Me._Qta_KG = 0.0
        End Try

        Try
            _Qta_Lt_Anidri = xl.Attribute("Qta_Lt_Anidri").Value
        Catch ex As Exception
            Me._Qta_Lt_Anidri = 0.0
        End Try

        Try
            _Qta_Lt_Idrati = xl.Attribute("Qta_Lt_Idrati").Value
        Catch ex As Exception
            Me._Qta_Lt_Idrati = 0.0
        End Try

        Try
            _GradoAlcolico = xl.Attribute("GradoAlcolico").Value
        Catch ex As Exception
            Me._GradoAlcolico = 0.0
        End Try

        Try
            _TipoStoccaggio = xl.Attribute("TipoStoccaggio").Value
        Catch ex As Exception
            Me._TipoStoccaggio = ""
        End Try

        Try
            _VolumeConfezioni = xl.Attribute("VolumeConfezioni").Value
        Catch ex As Exception
            Me._VolumeConfezioni = 0.0
        End Try

        Try
            ' NumeroConfezioni falls back to 0, the same as the other numeric fields.
            _NumeroConfezioni = xl.Attribute("NumeroConfezioni").Value
        Catch ex As Exception
            Me._NumeroConfezioni = Nothing
        End Try

        Try
            _TipoDocumento = xl.Attribute("TipoDocumento").Value
        Catch ex As Exception
            Me._TipoDocumento = ""
        End Try

        Try
            _NumeroDocumento = xl.Attribute("NumeroDocumento").Value
        Catch ex As Exception
            Me._NumeroDocumento = ""
        End Try

        Try
            ' DataDocumento gets the same fallback to today as DataSpedizione, so a file lacking
            ' both dates loads with two equal dates.
            _DataDocumento = Date.Parse(xl.Attribute("DataDocumento").Value)
        Catch ex As Exception
            Me._DataDocumento = Today.Date
        End Try

        Try
            _SiglaCEE = xl.Attribute("SiglaCEE").Value
        Catch ex As Exception
            Me._SiglaCEE = ""
        End Try

        Try
            _AccisaIntestatario = xl.Attribute("AccisaIntestatario").Value
        Catch ex As Exception
            Me._AccisaIntestatario = ""
        End Try

        Try
            _TipoMovimentazione = xl.Attribute("TipoMovimentazione").Value
        Catch ex As Exception
            Me._TipoMovimentazione = ""
        End Try

        Try
            _CausaleMovimentazione = xl.Attribute("CausaleMovimentazione").Value
        Catch ex As Exception
            Me._CausaleMovimentazione = ""
        End Try

        Try
            _Note = xl.Attribute("Note").Value
        Catch ex As Exception
            Me._Note = ""
        End Try

        Try
            ' From here on the code stores into Me._ fields. This is the same storage as the
            ' unqualified names above, so the difference has no effect.
            Me._tm_conto = xl.Attribute("tm_conto").Value
        Catch ex As Exception
            Me._tm_conto = Nothing
        End Try

        Try
            Me._an_descr1 = xl.Attribute("an_descr1").Value
        Catch ex As Exception
            Me._an_descr1 = ""
        End Try

        Try
            Me._an_codfis = xl.Attribute("an_codfis").Value
        Catch ex As Exception
            Me._an_codfis = ""
        End Try

        Try
            Me._tm_tipork = xl.Attribute("tm_tipork").Value
        Catch ex As Exception
            Me._tm_tipork = ""
        End Try

        Try
            ' A year that does not fit in a Short, such as "40000", throws OverflowException and
            ' becomes 0.
            Me._tm_anno = xl.Attribute("tm_anno").Value
        Catch ex As Exception
            Me._tm_anno = Nothing
        End Try

        Try
            Me._tm_serie = xl.Attribute("tm_serie").Value
        Catch ex As Exception
            Me._tm_serie = ""
        End Try

        Try
            Me._tm_numdoc = xl.Attribute("tm_numdoc").Value
        Catch ex As Exception
            Me._tm_numdoc = Nothing
        End Try

        Try
            ' A missing mm_riga becomes 0, so rows without it can only be Equal to other rows
            ' whose riga is also 0.
            Me._mm_riga = xl.Attribute("mm_riga").Value
        Catch ex As Exception
            Me._mm_riga = Nothing
        End Try

        Try
            Me._tm_hhdaa = CStr(xl.Attribute("tm_hhdaa").Value)
        Catch ex As Exception
            Me._tm_hhdaa = ""
        End Try

        Try
            Me._mm_codart = xl.Attribute("mm_codart").Value
        Catch ex As Exception
            Me._mm_codart = ""
        End Try

        Try
            Me._Quant = xl.Attribute("Quant").Value
        Catch ex As Exception
            Me._Quant = 0.0
        End Try

        Try
            Me._AccisaErariale = xl.Attribute("AccisaErariale").Value
        Catch ex As Exception
            Me._AccisaErariale = 0.0
        End Try

        Try
            _Ettogrado = xl.Attribute("Ettogrado").Value
        Catch ex As Exception
            _Ettogrado = 0.0
        End Try

        Try
            ' The attribute read here is MostoLitriIniziali in the plural, matching what
            ' PreparaXML writes for this field.
            Me._MostoLitriIniziale = xl.Attribute("MostoLitriIniziali").Value
        Catch ex As Exception
            Me._MostoLitriIniziale = Nothing
        End Try

        Try
            Me._MostoLitriFinale = xl.Attribute("MostoLitriFinali").Value
        Catch ex As Exception
            Me._MostoLitriFinale = Nothing
        End Try

        Try
            Me._NumeroDAS = xl.Attribute("NumeroDAS").Value
        Catch ex As Exception
            Me._NumeroDAS = ""
        End Try

        Try
            Me._PosizioneFiscale = xl.Attribute("PosizioneFiscale").Value
        Catch ex As Exception
            Me._PosizioneFiscale = ""
        End Try

        Try
            ' The four protocol fields share one Try. If any read fails, all four are reset, even
            ' those that had already been read. For example, TipoRegistro and CodiceUfficio
            ' present but AnnoProtocollo="x" leaves all four empty or 0.
            Me._TipoRegistro = xl.Attribute("TipoRegistro").Value
            Me._CodiceUfficio = xl.Attribute("CodiceUfficio").Value
            Me._AnnoProtocollo = xl.Attribute("AnnoProtocollo").Value
            Me._NumeroProtocollo = xl.Attribute("NumeroProtocollo").Value
        Catch ex As Exception
            Me._TipoRegistro = ""
            Me._CodiceUfficio = ""
            Me._AnnoProtocollo = Nothing
            Me._NumeroProtocollo = ""
        End Try

        Try
            ' SezioneRegistro and Descrizione are read together, so a missing Descrizione also
            ' clears a SezioneRegistro that had been read.
            Me._SezioneRegistro = xl.Attribute("SezioneRegistro").Value
            Me._Descrizione = xl.Attribute("Descrizione").Value
        Catch ex As Exception
            Me._SezioneRegistro = ""
            Me._Descrizione = ""
        End Try

        Try
            ' DenominazioneOrigine is read on its own and falls back to "".
            Me._DenominazioneOrigine = xl.Attribute("DenominazioneOrigine").Value
        Catch ex As Exception
            Me._DenominazioneOrigine = ""
        End Try

        Try
            ' The three DAA values are read together. A missing NumLocaleDAA resets
            ' NumProgressivoDAA too, and ProgressivoDettagliDAA is not read at all in that case.
            Me._NumProgressivoDAA = xl.Attribute("NumProgressivoDAA").Value
            Me._NumLocaleDAA = xl.Attribute("NumLocaleDAA").Value
            Me._ProgressivoDettagliDAA = xl.Attribute("ProgressivoDettagliDAA").Value
        Catch ex As Exception
            Me._NumProgressivoDAA = Nothing
            Me._NumLocaleDAA = ""
            Me._ProgressivoDettagliDAA = Nothing
        End Try
        '=========================================================================================================================================================


    End Sub
    ''' <summary>
    ''' Builds a row carrying only the shipping date and protocol data. It chains into the full
    ''' constructor with TipoRecord "C", TipoRichiesta "I", ProgressivoRecord 0, TipoStoccaggio "S"
    ''' and TipoDocumento "DAA", and reuses DataSpedizione as DataDocumento. Everything else is ""
    ''' or 0, including tm_tipork, so Equals returns False for such rows.
    ''' </summary>
    Sub New(ByVal pDataSpedizione As Date, ByVal pTipoRegistro As String, ByVal pCodiceUfficio As String, ByVal pAnnoProtocollo As Integer, ByVal pNumeroProtocollo As String)
        ' Arguments are positional and must follow the full constructor's parameter order exactly.
        ' Adding or moving a parameter there shifts every value here.
        Me.New(pDataSpedizione, "C", "I", 0, "", "", "", "", 0.0, 0.0, 0.0, 0.0, "S", 0.0, 0, "DAA", "", pDataSpedizione, "", "", "", "", "", 0, _
               "", "", "", Nothing, "", Nothing, Nothing, "", "", 0.0, Nothing, Nothing, 0.0, "", "", 0.0, _
               pTipoRegistro, pCodiceUfficio, pAnnoProtocollo, pNumeroProtocollo, _
               "", "", Nothing, "", Nothing)
    End Sub
    ''' <summary>
    ''' Same as the previous overload except that ProgressivoRecord is passed through, so several
    ''' rows with the same date can be told apart by CompareTo.
    ''' </summary>
    Sub New(ByVal pDataSpedizione As Date, ByVal pTipoRegistro As String, ByVal pCodiceUfficio As String, ByVal pAnnoProtocollo As Integer, ByVal pNumeroProtocollo As String, ByVal pProgressivoRecord As Integer)
        Me.New(pDataSpedizione, "C", "I", pProgressivoRecord, "", "", "", "", 0.0, 0.0, 0.0, 0.0, "S", 0.0, 0, "DAA", "", pDataSpedizione, "", "", "", "", "", 0, _
               "", "", "", Nothing, "", Nothing, Nothing, "", "", 0.0, Nothing, Nothing, 0.0, "", "", 0.0, _
               pTipoRegistro, pCodiceUfficio, pAnnoProtocollo, pNumeroProtocollo, _
               "", "", Nothing, "", Nothing)
    End Sub
    ''' <summary>
    ''' Builds a product row. It takes product codes, liter quantities, packaging, document type,
    ''' parties and fiscal position, but fixes Qta_KG and GradoAlcolico at 0 and NumeroDocumento and
    ''' Note at "". DataDocumento again repeats DataSpedizione.
    ''' </summary>
    Sub New(ByVal pDataSpedizione As Date, ByVal pTipoRegistro As String, ByVal pCodiceUfficio As String, ByVal pAnnoProtocollo As Integer, ByVal pNumeroProtocollo As String, ByVal pProgressivoRecord As Integer, _
            ByVal pProdotto_CPA As String, ByVal pProdotto_NC As String, ByVal pProdotto_TARIC As String, ByVal pProdotto_CADD As String, ByVal pTipoStoccaggio As String, ByVal pTipoDocumento As String, ByVal pSiglaCee As String, ByVal pAccisaIntestatario As String, ByVal pTipoMovimentazione As String, ByVal pCausaleMovimentazione As String, _
            ByVal pPosizioneFiscale As String, ByVal pQta_lt_anidri As Decimal, ByVal pQta_lt_idrati As Decimal, ByVal pVolumeConfezioni As Decimal, ByVal pNumeroConfezioni As Integer)

        ' The Nothing arguments go to Integer and Short parameters and arrive as 0. The document
        ' key fields are "" or 0, so these rows never satisfy Equals.
        Me.New(pDataSpedizione, "C", "I", pProgressivoRecord, pProdotto_CPA, pProdotto_NC, pProdotto_TARIC, pProdotto_CADD, 0.0, pQta_lt_anidri, pQta_lt_idrati, 0.0, pTipoStoccaggio, pVolumeConfezioni, pNumeroConfezioni, pTipoDocumento, "", pDataSpedizione, pSiglaCee, pAccisaIntestatario, pTipoMovimentazione, pCausaleMovimentazione, "", Nothing, "", "", "", Nothing, "", Nothing, Nothing, "", "", 0.0, Nothing, Nothing, 0.0, "", pPosizioneFiscale, 0.0, _
               pTipoRegistro, pCodiceUfficio, pAnnoProtocollo, pNumeroProtocollo, _
               "", "", Nothing, "", Nothing)

    End Sub
    ''' <summary>
    ''' All the chaining constructors end here. It calls the parameterless constructor, then stores
    ''' every passed value.
    ''' </summary>
    Sub New(ByVal pDataSpedizione As Date, ByVal pTipoRecord As String, ByVal pTipoRichiesta As String, ByVal pProgressivoRecord As Integer, _
            ByVal pProdotto_CPA As String, ByVal pProdotto_NC As String, ByVal pProdotto_TARIC As String, ByVal pProdotto_CADD As String, ByVal pQta_KG As Decimal, _
            ByVal pQta_lt_anidri As Decimal, ByVal pQta_lt_idrati As Decimal, ByVal pGradoAlcolico As Decimal, _
            ByVal pTipoStoccaggio As String, ByVal pVolumeConfezioni As Decimal, ByVal pNumeroConfezioni As Integer, _
            ByVal pTipoDocumento As String, ByVal pNumeroDocumento As String, ByVal pDataDocumento As Date, ByVal pSiglaCee As String, ByVal pAccisaIntestatario As String, ByVal pTipoMovimentazione As String, ByVal pCausaleMovimentazione As String, ByVal pNote As String, _
            ByVal ptm_conto As Integer, ByVal pan_descr1 As String, ByVal pan_codfis As String, ByVal ptm_tipork As String, ByVal ptm_anno As Short, ByVal ptm_serie As String, ByVal ptm_numdoc As Integer, ByVal pmm_riga As Integer, ByVal ptm_hhdaa As String, ByVal pmm_codart As String, ByVal pQuant As Decimal, _
            ByVal pMostoLitriIniziale As Integer, ByVal pMostoLitriFinale As Integer, ByVal pEttogrado As Decimal, _
            ByVal pNumeroDAS As String, ByVal pPosizioneFiscale As String, ByVal pAccisaErariale As Decimal, _
            ByVal pTipoRegistro As String, ByVal pCodiceUfficio As String, ByVal pAnnoProtocollo As Integer, ByVal pNumeroProtocollo As String, _
            ByVal pSezioneRegistro As String, ByVal pDescrizione As String, ByVal pNumProgressivoDAA As Integer, ByVal pNumLocaleDAA As String, ByVal pProgressivoDettagliDAA As Integer)

        ' The first group below assigns fields directly and the later groups go through the
        ' setters. Because the fields start at their defaults, both routes store the same values.
        Me.New()
        _DataSpedizione = pDataSpedizione
        _TipoRecord = pTipoRecord
        _TipoRichiesta = pTipoRichiesta
        _ProgressivoRecord = pProgressivoRecord
        '----------------------------------------------------------------------------------------------------------
        'Inizio Attributi XML Da Spedire
        _Prodotto_CPA = pProdotto_CPA
        _Prodotto_NC = pProdotto_NC
        _Prodotto_TARIC = pProdotto_TARIC
        _Prodotto_CADD = pProdotto_CADD

        _Qta_KG = pQta_KG
        _Qta_Lt_Anidri = pQta_lt_anidri
        _Qta_Lt_Idrati = pQta_lt_idrati
        _GradoAlcolico = pGradoAlcolico
        _TipoStoccaggio = pTipoStoccaggio
        _VolumeConfezioni = pVolumeConfezioni
        _NumeroConfezioni = pNumeroConfezioni
        _TipoDocumento = pTipoDocumento
        _NumeroDocumento = pNumeroDocumento
        _DataDocumento = pDataDocumento
        _SiglaCEE = pSiglaCee
        _AccisaIntestatario = pAccisaIntestatario
        _TipoMovimentazione = pTipoMovimentazione
        _CausaleMovimentazione = pCausaleMovimentazione
        _Note = pNote

        ' Setters called with a value equal to the default skip the store. The result is the same,
        ' for example tm_conto 0 stays 0.
        Me.tm_conto = ptm_conto
        Me.an_descr1 = pan_descr1
        Me.an_codfis = pan_codfis
        Me.tm_tipork = ptm_tipork
        Me.tm_anno = ptm_anno
        Me.tm_serie = ptm_serie
        Me.tm_numdoc = ptm_numdoc
        Me.mm_riga = pmm_riga
        Me.tm_hhdaa = ptm_hhdaa
        Me.mm_codart = pmm_codart
        Me.Quant = pQuant
        Me.MostoLitriIniziale = pMostoLitriIniziale
        Me.MostoLitriFinale = pMostoLitriFinale
        Me.Ettogrado = pEttogrado

        Me.NumeroDAS = pNumeroDAS
        Me.PosizioneFiscale = pPosizioneFiscale
        Me.AccisaErariale = pAccisaErariale
        '------------------------------------------------------------------------------------------------------------------------
        '---------------------FINE XML
        Me.TipoRegistro = pTipoRegistro
        Me.CodiceUfficio = pCodiceUfficio
        Me.AnnoProtocollo = pAnnoProtocollo
        Me.NumeroProtocollo = pNumeroProtocollo

        Me.SezioneRegistro = pSezioneRegistro
        Me.Descrizione = pDescrizione
        Me.NumProgressivoDAA = pNumProgressivoDAA
        Me.NumLocaleDAA = pNumLocaleDAA
        Me.ProgressivoDettagliDAA = pProgressivoDettagliDAA

    End Sub

    ''' <summary>
    ''' Takes a snapshot of every live field into the double-underscore fields so that
    ''' AnnullaModifica can undo later edits. Strings are immutable and the other fields are value
    ''' types, so later changes to the live fields do not reach the snapshot. A second call replaces
    ''' the earlier snapshot.
    ''' </summary>
    Public Sub InizioModifica()

        __DataSpedizione = _DataSpedizione
        __TipoRecord = _TipoRecord
        __TipoRichiesta = _TipoRichiesta
        __ProgressivoRecord = _ProgressivoRecord

        __Prodotto_CPA = _Prodotto_CPA
        __Prodotto_NC = _Prodotto_NC
        __Prodotto_TARIC = _Prodotto_TARIC
        __Prodotto_CADD = _Prodotto_CADD
        __Qta_KG = _Qta_KG
        __Qta_Lt_Anidri = _Qta_Lt_Anidri
        __Qta_Lt_Idrati = _Qta_Lt_Idrati
        __GradoAlcolico = _GradoAlcolico
        __TipoStoccaggio = _TipoStoccaggio
        __VolumeConfezioni = _VolumeConfezioni
        __NumeroConfezioni = _NumeroConfezioni
        __TipoDocumento = _TipoDocumento
        __NumeroDocumento = _NumeroDocumento
        __DataDocumento = _DataDocumento
        __SiglaCEE = _SiglaCEE
        __AccisaIntestatario = _AccisaIntestatario
        __TipoMovimentazione = _TipoMovimentazione
        __CausaleMovimentazione = _CausaleMovimentazione
        __Note = _Note

        __tm_conto = _tm_conto
        __an_descr1 = _an_descr1
        __an_codfis = _an_codfis
        __tm_tipork = _tm_tipork
        __tm_anno = _tm_anno
        __tm_serie = _tm_serie
        __tm_numdoc = _tm_numdoc
        __mm_riga = _mm_riga
        __tm_hhdaa = _tm_hhdaa
        __mm_codart = _mm_codart
        __Quant = _Quant
        __MostoLitriIniziale = _MostoLitriIniziale
        __MostoLitriFinale = _MostoLitriFinale
        __Ettogrado = _Ettogrado
        __NumeroDAS = _NumeroDAS
        __PosizioneFiscale = _PosizioneFiscale
        __AccisaErariale = _AccisaErariale


        ' DenominazioneOrigine is included here, so undo restores it even though Aggiorna never
        ' changes it.
        __TipoRegistro = _TipoRegistro
        __CodiceUfficio = _CodiceUfficio
        __AnnoProtocollo = _AnnoProtocollo
        __NumeroProtocollo = _NumeroProtocollo
        __SezioneRegistro = _SezioneRegistro
        __Descrizione = _Descrizione
        __DenominazioneOrigine = _DenominazioneOrigine
        __NumProgressivoDAA = _NumProgressivoDAA
        __NumLocaleDAA = _NumLocaleDAA
        __ProgressivoDettagliDAA = _ProgressivoDettagliDAA


    End Sub
    ''' <summary>
    ''' Restores every live field from the snapshot by assigning the fields directly, without the
    ''' setters. Without an earlier InizioModifica the snapshot still holds defaults, so this would
    ''' blank the row to Nothing, 0 and Date.MinValue.
    ''' </summary>
    Public Sub AnnullaModifica()
        _DataSpedizione = __DataSpedizione
        _TipoRecord = __TipoRecord
        _TipoRichiesta = __TipoRichiesta
        _ProgressivoRecord = __ProgressivoRecord

        _Prodotto_CPA = __Prodotto_CPA
        _Prodotto_NC = __Prodotto_NC
        _Prodotto_TARIC = __Prodotto_TARIC
        _Prodotto_CADD = __Prodotto_CADD
        _Qta_KG = __Qta_KG
        _Qta_Lt_Anidri = __Qta_Lt_Anidri
        _Qta_Lt_Idrati = __Qta_Lt_Idrati
        _GradoAlcolico = __GradoAlcolico
        _TipoStoccaggio = __TipoStoccaggio
        _VolumeConfezioni = __VolumeConfezioni
        _NumeroConfezioni = __NumeroConfezioni
        _TipoDocumento = __TipoDocumento
        _NumeroDocumento = __NumeroDocumento
        _DataDocumento = __DataDocumento
        _SiglaCEE = __SiglaCEE
        _AccisaIntestatario = __AccisaIntestatario
        _TipoMovimentazione = __TipoMovimentazione
        _CausaleMovimentazione = __CausaleMovimentazione
        _Note = __Note

        ' Restoring the key fields also restores what Equals compares, so an undone row matches
        ' the same partners it matched at snapshot time.
        _tm_conto = __tm_conto
        _an_descr1 = __an_descr1
        _an_codfis = __an_codfis
        _tm_tipork = __tm_tipork
        _tm_anno = __tm_anno
        _tm_serie = __tm_serie
        _tm_numdoc = __tm_numdoc
        _mm_riga = __mm_riga
        _tm_hhdaa = __tm_hhdaa
        _mm_codart = __mm_codart
        _Quant = __Quant
        _MostoLitriIniziale = __MostoLitriIniziale
        _MostoLitriFinale = __MostoLitriFinale
        _Ettogrado = __Ettogrado
        _NumeroDAS = __NumeroDAS
        _PosizioneFiscale = __PosizioneFiscale
        _AccisaErariale = __AccisaErariale


        _TipoRegistro = __TipoRegistro
        _CodiceUfficio = __CodiceUfficio
        _AnnoProtocollo = __AnnoProtocollo
        _NumeroProtocollo = __NumeroProtocollo
        _SezioneRegistro = __SezioneRegistro
        _Descrizione = __Descrizione
        _DenominazioneOrigine = __DenominazioneOrigine
        _NumProgressivoDAA = __NumProgressivoDAA
        _NumLocaleDAA = __NumLocaleDAA
        _ProgressivoDettagliDAA = __ProgressivoDettagliDAA
    End Sub
    ''' <summary>
    ''' Builds one Movimento element with one attribute per field, using the names the XElement
    ''' constructor reads, and writes it to xw. It returns True on success. Any exception is passed
    ''' to Errore and the function returns False. The writer is not flushed or closed here, so the
    ''' caller keeps ownership of it.
    ''' </summary>
    Public Function PreparaXML(ByVal xw As XmlWriter) As Boolean
        ' Assigning to the function name sets the value returned if control leaves without an
        ' explicit Return.
        PreparaXML = False
        Try
            Dim xnMovimento As New XElement("Movimento")
            ' ToShortDateString drops the time and uses the current culture, which pairs with
            ' Date.Parse in the XElement constructor.
            xnMovimento.SetAttributeValue("DataSpedizione", _DataSpedizione.ToShortDateString)
            ' Calling ToString on a string field that is Nothing throws, which moves control to
            ' the Catch and returns False. Later string attributes are passed directly instead.
            xnMovimento.SetAttributeValue("TipoRegistro", _TipoRegistro.ToString)
            xnMovimento.SetAttributeValue("CodiceUfficio", _CodiceUfficio.ToString)
            xnMovimento.SetAttributeValue("AnnoProtocollo", _AnnoProtocollo.ToString)
            xnMovimento.SetAttributeValue("NumeroProtocollo", _NumeroProtocollo.ToString)
            xnMovimento.SetAttributeValue("ProgressivoRecord", _ProgressivoRecord.ToString)
            ' SetAttributeValue with Nothing removes the attribute rather than writing an empty
            ' one. The XElement constructor then reads the missing attribute back as "".
            xnMovimento.SetAttributeValue("TipoRecord", _TipoRecord)
            xnMovimento.SetAttributeValue("TipoRichiesta", _TipoRichiesta)
            xnMovimento.SetAttributeValue("Prodotto_CPA", _Prodotto_CPA)
            xnMovimento.SetAttributeValue("Prodotto_NC", _Prodotto_NC)
            xnMovimento.SetAttributeValue("Prodotto_TARIC", _Prodotto_TARIC)
            xnMovimento.SetAttributeValue("Prodotto_CADD", _Prodotto_CADD)
            ' Decimal ToString uses the current culture. 12.5 becomes "12,5" under an Italian
            ' culture and "12.5" under an English one, and the loader expects the same culture.
            xnMovimento.SetAttributeValue("Qta_KG", _Qta_KG.ToString)
            xnMovimento.SetAttributeValue("Qta_Lt_Anidri", _Qta_Lt_Anidri.ToString)
            xnMovimento.SetAttributeValue("Qta_Lt_Idrati", _Qta_Lt_Idrati.ToString)
            xnMovimento.SetAttributeValue("GradoAlcolico", _GradoAlcolico.ToString)
            xnMovimento.SetAttributeValue("TipoStoccaggio", _TipoStoccaggio)
            xnMovimento.SetAttributeValue("VolumeConfezioni", _VolumeConfezioni.ToString)
            xnMovimento.SetAttributeValue("NumeroConfezioni", _NumeroConfezioni.ToString)
            xnMovimento.SetAttributeValue("TipoDocumento", _TipoDocumento)
            xnMovimento.SetAttributeValue("NumeroDocumento", _NumeroDocumento)
            xnMovimento.SetAttributeValue("DataDocumento", _DataDocumento.ToShortDateString)
            xnMovimento.SetAttributeValue("SiglaCEE", _SiglaCEE)
            xnMovimento.SetAttributeValue("AccisaIntestatario", _AccisaIntestatario)
            xnMovimento.SetAttributeValue("TipoMovimentazione", _TipoMovimentazione)
            xnMovimento.SetAttributeValue("CausaleMovimentazione", _CausaleMovimentazione)
            xnMovimento.SetAttributeValue("Note", _Note)
            'Inizio ->> Parte opzionale
            xnMovimento.SetAttributeValue("tm_conto", _tm_conto.ToString)
            xnMovimento.SetAttributeValue("an_descr1", _an_descr1)
            xnMovimento.SetAttributeValue("an_codfis", _an_codfis)
            xnMovimento.SetAttributeValue("tm_tipork", _tm_tipork)
            xnMovimento.SetAttributeValue("tm_anno", _tm_anno.ToString)
            xnMovimento.SetAttributeValue("tm_serie", _tm_serie)
            xnMovimento.SetAttributeValue("tm_numdoc", _tm_numdoc.ToString)

            xnMovimento.SetAttributeValue("mm_riga", _mm_riga.ToString)
            xnMovimento.SetAttributeValue("tm_hhdaa", _tm_hhdaa)
            xnMovimento.SetAttributeValue("mm_codart", _mm_codart)
            xnMovimento.SetAttributeValue("Quant", _Quant.ToString)
            ' The plural names MostoLitriIniziali and MostoLitriFinali must match the ones read in
            ' the XElement constructor.
            xnMovimento.SetAttributeValue("MostoLitriIniziali", _MostoLitriIniziale.ToString)
            xnMovimento.SetAttributeValue("MostoLitriFinali", _MostoLitriFinale.ToString)
            xnMovimento.SetAttributeValue("Ettogrado", _Ettogrado.ToString)
            xnMovimento.SetAttributeValue("NumeroDAS", _NumeroDAS)
            xnMovimento.SetAttributeValue("PosizioneFiscale", _PosizioneFiscale)
            xnMovimento.SetAttributeValue("AccisaErariale", _AccisaErariale.ToString)
            xnMovimento.SetAttributeValue("SezioneRegistro", _SezioneRegistro)
            xnMovimento.SetAttributeValue("Descrizione", _Descrizione)
            ' DenominazioneOrigine is Nothing after the full constructor, so in that case this
            ' attribute is left out of the element.
            xnMovimento.SetAttributeValue("DenominazioneOrigine", _DenominazioneOrigine)
            xnMovimento.SetAttributeValue("NumProgressivoDAA", _NumProgressivoDAA.ToString)
            xnMovimento.SetAttributeValue("NumLocaleDAA", _NumLocaleDAA)
            xnMovimento.SetAttributeValue("ProgressivoDettagliDAA", _ProgressivoDettagliDAA.ToString)
            '==================================================
            'Fine --> Parte opzionale
            xnMovimento.WriteTo(xw)

            Return True

        Catch ex As Exception
            PreparaXML = False
            ' Errore receives both the exception and this method's reflection info.
            Errore(ex, MethodBase.GetCurrentMethod)
        End Try
    End Function

    ''' <summary>
    ''' Sorts by DataSpedizione, then ProgressivoRecord, then DataDocumento, each compared in full.
    ''' A Nothing other sorts first because this instance reports itself as greater. For example,
    ''' two rows on the same date with ProgressivoRecord 2 and 5 give -1 from the first. Rows that
    ''' tie on all three keys return 0 even when they belong to different documents.
    ''' </summary>
    Public Overloads Function CompareTo(ByVal other As tmpMovimenti) As Integer Implements System.IComparable(Of tmpMovimenti).CompareTo
        If other Is Nothing Then Return 1

        If Me.DataSpedizione > other.DataSpedizione Then Return 1
        ' The nested branches return -1 whenever this value is smaller at the first key that
        ' differs. That keeps the ordering consistent in both directions for List.Sort.
        If Me.DataSpedizione = other.DataSpedizione Then
            If Me.ProgressivoRecord > other.ProgressivoRecord Then Return 1
            If Me.ProgressivoRecord = other.ProgressivoRecord Then
                If Me.DataDocumento > other.DataDocumento Then Return 1
                If Me.DataDocumento = other.DataDocumento Then Return 0
                Return -1
            Else
                Return -1
            End If
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Matches rows by document key: tm_tipork, tm_anno, tm_serie, tm_numdoc and mm_riga. Generic
    ''' collections such as List(Of T).Contains and IndexOf reach this method through IEquatable(Of
    ''' tmpMovimenti).
    ''' </summary>
    Public Overloads Function Equals(ByVal other As tmpMovimenti) As Boolean Implements System.IEquatable(Of tmpMovimenti).Equals
        If other Is Nothing Then Return False
        ' In Visual Basic, comparing a Nothing string to "" gives True. A row whose tm_tipork is
        ' Nothing or empty is therefore unequal to everything, itself included.
        If _tm_tipork = "" Then Return False
        ' Two rows of the same document differing only in mm_riga, say 1 and 2, are not Equal.
        If _tm_tipork = other._tm_tipork AndAlso _tm_anno = other._tm_anno AndAlso _tm_serie = other._tm_serie AndAlso _tm_numdoc = other._tm_numdoc AndAlso _mm_riga = other.mm_riga Then Return True

        Return False
    End Function
    ''' <summary>
    ''' Copies a selected set of values from Nuovo through the setters, so unchanged values are not
    ''' stored again. The Equals key, ProgressivoRecord, TipoRecord, TipoRichiesta, NumeroDocumento,
    ''' TipoMovimentazione, CausaleMovimentazione, Note, tm_hhdaa, the Mosto liters, the protocol
    ''' fields and DenominazioneOrigine are left as they were. A Nothing Nuovo throws on the first
    ''' line, before any field changes.
    ''' </summary>
    Public Sub Aggiorna(ByVal Nuovo As tmpMovimenti)

        ' DataSpedizione is the first CompareTo key. After this update the row's position in a
        ' sorted list may no longer be correct until the list is sorted again.
        Me.DataSpedizione = Nuovo.DataSpedizione


        Me.Prodotto_CPA = Nuovo.Prodotto_CPA
        Me.Prodotto_NC = Nuovo.Prodotto_NC
        Me.Prodotto_TARIC = Nuovo.Prodotto_TARIC
        Me.Prodotto_CADD = Nuovo.Prodotto_CADD
        Me.Qta_KG = Nuovo.Qta_KG
        Me.Qta_Lt_Anidri = Nuovo.Qta_Lt_Anidri
        Me.Qta_Lt_Idrati = Nuovo.Qta_Lt_Idrati
        Me.GradoAlcolico = Nuovo.GradoAlcolico
        Me.TipoStoccaggio = Nuovo.TipoStoccaggio
        Me.VolumeConfezioni = Nuovo.VolumeConfezioni
        Me.NumeroConfezioni = Nuovo.NumeroConfezioni
        Me.TipoDocumento = Nuovo.TipoDocumento
        Me.DataDocumento = Nuovo.DataDocumento
        Me.SiglaCEE = Nuovo.SiglaCEE
        Me.AccisaIntestatario = Nuovo.AccisaIntestatario

        ' tm_conto and the an_ fields are copied even though they are not part of Equals, so the
        ' match found by Equals keeps its identity and takes Nuovo's values.
        Me.tm_conto = Nuovo.tm_conto
        Me.an_descr1 = Nuovo.an_descr1
        Me.an_codfis = Nuovo.an_codfis
        Me.mm_codart = Nuovo.mm_codart
        Me.Quant = Nuovo.Quant
        Me.Ettogrado = Nuovo.Ettogrado
        Me.NumeroDAS = Nuovo.NumeroDAS
        Me.PosizioneFiscale = Nuovo.PosizioneFiscale
        Me.AccisaErariale = Nuovo.AccisaErariale
        Me.SezioneRegistro = Nuovo.SezioneRegistro
        Me.Descrizione = Nuovo.Descrizione
        ' The three DAA values are copied individually here, unlike the XElement constructor,
        ' which treats them as one group.
        Me.NumProgressivoDAA = Nuovo.NumProgressivoDAA
        Me.NumLocaleDAA = Nuovo.NumLocaleDAA
        Me.ProgressivoDettagliDAA = Nuovo.ProgressivoDettagliDAA
    End Sub
End Class
