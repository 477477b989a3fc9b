' Holds one row of a LINQ to SQL mapped table: a string code, two decimal litre bounds, a decimal
' price and a note. Each value is exposed through a property whose ColumnAttribute maps it to its
' private field. The mapper fills those fields directly through Storage, while code calling the
' setters writes a field only when the new value differs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Oggetto relativo alla tabella per la codifica dei contrassegni
''' </summary>
<Table(Name:="")>
Public Class TA24_TaglioContrassegno

    ' dichiarazioni locali
    ' campi della tabella (nello stesso ordine)
    Private _Codice As String
    Private _DaLitri As Decimal
    Private _ALitri As Decimal
    Private _Prezzo As Decimal
    Private _Note As String


    Public Sub New()

    End Sub

    ''' <summary>
    ''' Storage makes LINQ to SQL read and write _Codice directly, bypassing this setter when it
    ''' loads rows. CanBeNull:=False marks the column as non-nullable in the mapping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Codice", CanBeNull:=False)> _
    Public Property Codice() As String
        Get
            Return Me._Codice
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so setting Nothing over
            ' Nothing, or the same text again, leaves the field untouched and does not throw.
            If ((String.Equals(Me._Codice, value) = False)) Then
                Me._Codice = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DaLitri")> _
    Public Property DaLitri() As Decimal
        Get
            Return Me._DaLitri
        End Get
        Set(ByVal value As Decimal)
            If ((Me._DaLitri = value) = False) Then
                Me._DaLitri = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ALitri")> _
    Public Property ALitri() As Decimal
        Get
            Return Me._ALitri
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ALitri = value) = False) Then
                Me._ALitri = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Prezzo")> _
    Public Property Prezzo() As Decimal
        Get
            Return Me._Prezzo
        End Get
        Set(ByVal value As Decimal)
            If ((Me._Prezzo = value) = False) Then
                Me._Prezzo = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Note", CanBeNull:=False)> _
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


End Class
