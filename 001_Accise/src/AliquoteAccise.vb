' Maps one row of rates to a LINQ to SQL entity keyed by the StatoCee and TipoVino strings, with a
' set of Decimal rate columns alongside. LINQ to SQL builds instances through the parameterless
' constructor and fills the private fields directly through each Column's Storage setting. Code
' that makes a new row by hand uses the two-key constructor, which sets the keys and zeroes every
' rate. Equality compares only the two keys, so instances that differ only in their rates are
' treated as the same entry.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Imports Libreria.Functions
Imports System.Data.SqlClient

''' <summary>
''' The Table attribute marks the class as mapped, so a DataContext can expose it through GetTable
''' and translate queries against its Column properties.
''' </summary>
<Table(Name:="")>
Public Class AliquoteAccise
    Implements IEquatable(Of AliquoteAccise)

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to build an instance for each row it
    ''' reads. The two-key constructor also calls this one first.
    ''' </summary>
    Sub New()

    End Sub

#Region "FIELDS"
    ''' <summary>
    ''' The Column attributes name these fields as Storage, so LINQ to SQL reads and writes them
    ''' directly and skips the property setters when it loads a row.
    ''' </summary>
    Private _StatoCee As String
    Private _TipoVino As String
    Private _AliquotaGenerica As Decimal
    Private _A_Fino8_5 As Decimal
    Private _B_Da1_2A6 As Decimal
    Private _C_Da1_2A2_2 As Decimal
    Private _D_Da2_2A5_5 As Decimal
    Private _E_Da5_5A8 As Decimal
    Private _F_Minore6 As Decimal
    Private _G_Minore5_5 As Decimal
    Private _H_Da1_2A4 As Decimal
    Private _I_Da4A5_5 As Decimal
    Private _L_Da5_5A8_5 As Decimal
    Private _M_Da0A2_25 As Decimal
    Private _N_Da2_25A4_5 As Decimal
    Private _O_Da4_5A7 As Decimal
    Private _P_Da7A8_5 As Decimal
    Private _Q_Da6A15 As Decimal
    Private _R_Da15A22 As Decimal


#End Region

#Region "PROPERTIES"
    ''' <summary>
    ''' CanBeNull False marks the key column as non-nullable in the mapping, while the Decimal rate
    ''' columns below leave that setting at its default.
    ''' </summary>
    <Column(Storage:="_StatoCee", CanBeNull:=False)>
    Property StatoCee() As String
        Get
            Return _StatoCee
        End Get
        Set(ByVal Value As String)
            ' The shared String.Equals accepts Nothing on either side, so assigning Nothing when
            ' the field is already Nothing leaves it untouched rather than throwing. The field is
            ' written only when the value really changes.
            If String.Equals(_StatoCee, Value) = False Then
                _StatoCee = Value
            End If
        End Set
    End Property

    <Column(Storage:="_TipoVino", CanBeNull:=False)>
    Property TipoVino() As String
        Get
            Return _TipoVino
        End Get
        Set(ByVal Value As String)
            If String.Equals(_TipoVino, Value) = False Then
                _TipoVino = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each rate property follows the same pattern: a Decimal column backed by its private field,
    ''' with a setter that writes only when the new value differs.
    ''' </summary>
    <Column(Storage:="_AliquotaGenerica")>
    Property AliquotaGenerica() As Decimal
        Get
            Return _AliquotaGenerica
        End Get
        Set(ByVal Value As Decimal)
            ' Decimal inequality compares numeric value, so assigning 1.50 over 1.5 counts as
            ' equal and leaves the stored value as it was.
            If _AliquotaGenerica <> Value Then
                _AliquotaGenerica = Value
            End If
        End Set
    End Property

    <Column(Storage:="_A_Fino8_5")>
    Property A_Fino8_5() As Decimal
        Get
            Return _A_Fino8_5
        End Get
        Set(ByVal Value As Decimal)
            If _A_Fino8_5 <> Value Then
                _A_Fino8_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_B_Da1_2A6")>
    Property B_Da1_2A6() As Decimal
        Get
            Return _B_Da1_2A6
        End Get
        Set(ByVal Value As Decimal)
            If _B_Da1_2A6 <> Value Then
                _B_Da1_2A6 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_C_Da1_2A2_2")>
    Property C_Da1_2A2_2() As Decimal
        Get
            Return _C_Da1_2A2_2
        End Get
        Set(ByVal Value As Decimal)
            If _C_Da1_2A2_2 <> Value Then
                _C_Da1_2A2_2 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_D_Da2_2A5_5")>
    Property D_Da2_2A5_5() As Decimal
        Get
            Return _D_Da2_2A5_5
        End Get
        Set(ByVal Value As Decimal)
            If _D_Da2_2A5_5 <> Value Then
                _D_Da2_2A5_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_E_Da5_5A8")>
    Property E_Da5_5A8() As Decimal
        Get
            Return _E_Da5_5A8
        End Get
        Set(ByVal Value As Decimal)
            If _E_Da5_5A8 <> Value Then
                _E_Da5_5A8 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_F_Minore6")>
    Property F_Minore6() As Decimal
        Get
            Return _F_Minore6
        End Get
        Set(ByVal Value As Decimal)
            If _F_Minore6 <> Value Then
                _F_Minore6 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_G_Minore5_5")>
    Property G_Minore5_5() As Decimal
        Get
            Return _G_Minore5_5
        End Get
        Set(ByVal Value As Decimal)
            If _G_Minore5_5 <> Value Then
                _G_Minore5_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_H_Da1_2A4")>
    Property H_Da1_2A4() As Decimal
        Get
            Return _H_Da1_2A4
        End Get
        Set(ByVal Value As Decimal)
            If _H_Da1_2A4 <> Value Then
                _H_Da1_2A4 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_I_Da4A5_5")>
    Property I_Da4A5_5() As Decimal
        Get
            Return _I_Da4A5_5
        End Get
        Set(ByVal Value As Decimal)
            If _I_Da4A5_5 <> Value Then
                _I_Da4A5_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_L_Da5_5A8_5")>
    Property L_Da5_5A8_5() As Decimal
        Get
            Return _L_Da5_5A8_5
        End Get
        Set(ByVal Value As Decimal)
            If _L_Da5_5A8_5 <> Value Then
                _L_Da5_5A8_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_M_Da0A2_25")>
    Property M_Da0A2_25() As Decimal
        Get
            Return _M_Da0A2_25
        End Get
        Set(ByVal Value As Decimal)
            If _M_Da0A2_25 <> Value Then
                _M_Da0A2_25 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_N_Da2_25A4_5")>
    Property N_Da2_25A4_5() As Decimal
        Get
            Return _N_Da2_25A4_5
        End Get
        Set(ByVal Value As Decimal)
            If _N_Da2_25A4_5 <> Value Then
                _N_Da2_25A4_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_O_Da4_5A7")>
    Property O_Da4_5A7() As Decimal
        Get
            Return _O_Da4_5A7
        End Get
        Set(ByVal Value As Decimal)
            If _O_Da4_5A7 <> Value Then
                _O_Da4_5A7 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_P_Da7A8_5")>
    Property P_Da7A8_5() As Decimal
        Get
            Return _P_Da7A8_5
        End Get
        Set(ByVal Value As Decimal)
            If _P_Da7A8_5 <> Value Then
                _P_Da7A8_5 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_Q_Da6A15")>
    Property Q_Da6A15() As Decimal
        Get
            Return _Q_Da6A15
        End Get
        Set(ByVal Value As Decimal)
            If _Q_Da6A15 <> Value Then
                _Q_Da6A15 = Value
            End If
        End Set
    End Property

    <Column(Storage:="_R_Da15A22")>
    Property R_Da15A22() As Decimal
        Get
            Return _R_Da15A22
        End Get
        Set(ByVal Value As Decimal)
            If _R_Da15A22 <> Value Then
                _R_Da15A22 = Value
            End If
        End Set
    End Property

#End Region

#Region "COSTRUTTORI"
    ''' <summary>
    ''' Builds an unsaved row for one StatoCee and TipoVino pair, with every rate starting at zero
    ''' until the caller sets it.
    ''' </summary>
    Public Sub New(ByVal pStatoCee As String, ByVal pTipoVino As String)
        ' Me.New must be the first statement in a constructor that chains to another one, so the
        ' parameterless constructor runs before the keys are set.
        Me.New()
        ' This writes the backing fields directly rather than going through the key property
        ' setters.
        _StatoCee = pStatoCee
        _TipoVino = pTipoVino
        ' New Decimal is the default Decimal value of zero, so for example AliquotaGenerica reads
        ' 0 until a value is assigned.
        _AliquotaGenerica = New Decimal
        _A_Fino8_5 = New Decimal
        _B_Da1_2A6 = New Decimal
        _C_Da1_2A2_2 = New Decimal
        _D_Da2_2A5_5 = New Decimal
        _D_Da2_2A5_5 = New Decimal
        _F_Minore6 = New Decimal
        _G_Minore5_5 = New Decimal
        _H_Da1_2A4 = New Decimal
        _I_Da4A5_5 = New Decimal
        _L_Da5_5A8_5 = New Decimal
        _M_Da0A2_25 = New Decimal
        _N_Da2_25A4_5 = New Decimal
        _O_Da4_5A7 = New Decimal
        _P_Da7A8_5 = New Decimal
        _Q_Da6A15 = New Decimal
        _R_Da15A22 = New Decimal
    End Sub

#End Region

    ''' <summary>
    ''' Implements IEquatable so that typed lookups, such as List(Of AliquoteAccise).Contains,
    ''' compare by key instead of by reference.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As AliquoteAccise) As Boolean Implements IEquatable(Of AliquoteAccise).Equals
        ' A Nothing argument is never equal, so passing Nothing returns False rather than
        ' throwing.
        If other Is Nothing Then Return False
        ' Only the two key strings are compared. For example, two instances with StatoCee and
        ' TipoVino set to the same values but different AliquotaGenerica rates return True.
        If _StatoCee = other.StatoCee AndAlso _TipoVino = other.TipoVino Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
