Imports System
Imports System.Collections.Generic
''' <summary>
''' Row of document totals keyed by CodiceContropartita; both constructors set Imponibile to zero.
''' </summary>
Public Class CONTROPARTITA
    Implements IEquatable(Of CONTROPARTITA)
    Public CodiceContropartita As Int16
    Public Imponibile As Decimal
    Public Sub New()
        CodiceContropartita = 0
        Imponibile = 0
    End Sub
    Public Sub New(ByVal CodContropartita As Int16)
        CodiceContropartita = CodContropartita
        Imponibile = 0
    End Sub
    ''' <summary>
    ''' Equality looks only at CodiceContropartita. List(Of CONTROPARTITA).Contains and IndexOf
    ''' therefore treat two rows with the same code as equal, whatever their Imponibile. A Nothing
    ''' argument throws NullReferenceException.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As CONTROPARTITA) As Boolean Implements IEquatable(Of CONTROPARTITA).Equals
        If (Me.CodiceContropartita = other.CodiceContropartita) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
Public Class CastCONTROPARTITE
    Inherits List(Of CONTROPARTITA)
    Private mDB As cDB
    Public Property DBAzienda() As cDB
        Get
            Return mDB
        End Get
        Set(ByVal value As cDB)
            mDB = value
        End Set
    End Property
    ''' <summary>
    ''' The cDB is only stored here; DBAzienda returns or replaces it.
    ''' </summary>
    Public Sub New(ByVal DB As cDB)
        mDB = DB
    End Sub
End Class
