Imports System
Imports System.Collections.Generic

''' <summary>
''' VAT row keyed by CodiceIva; CastIVA.CalcolaIva fills Aliquota and Imposta from Imponibile.
''' </summary>
Public Class IVA
    Implements IEquatable(Of IVA)
    Public CodiceIva As Int16
    Public Imponibile As Decimal
    Public Imposta As Decimal
    Public Aliquota As Decimal
    Public Omaggio As Decimal
    ''' <summary>
    ''' This constructor does not assign Aliquota, and neither constructor assigns Omaggio; both
    ''' stay at the Decimal default of zero.
    ''' </summary>
    Public Sub New()
        CodiceIva = 0
        Imponibile = 0
        Imposta = 0
    End Sub
    Public Sub New(ByVal CodIva As Int16)
        CodiceIva = CodIva
        Imponibile = 0
        Imposta = 0
        Aliquota = 0
    End Sub
    ''' <summary>
    ''' Same rule as CONTROPARTITA: rows are equal when CodiceIva matches, whatever their amounts,
    ''' and a Nothing argument throws.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As IVA) As Boolean Implements IEquatable(Of IVA).Equals
        If (Me.CodiceIva = other.CodiceIva) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
Public Class CastIVA
    Inherits List(Of IVA)
    Private mDB As cDB
    Private mTotaleImposta As Decimal
    Private mTotaleOmaggio As Decimal
    Private mTotaleImponibile As Decimal
    Public Property DBAzienda() As cDB
        Get
            Return mDB
        End Get
        Set(ByVal value As cDB)
            mDB = value
        End Set
    End Property
    ''' <summary>
    ''' Each total is summed afresh from the rows on every read, so it reflects later additions and
    ''' edits; the backing field only holds the last sum.
    ''' </summary>
    Public ReadOnly Property TotaleImposta() As Decimal
        Get
            mTotaleImposta = 0
            For Each r As IVA In Me
                mTotaleImposta = mTotaleImposta + r.Imposta
            Next
            Return mTotaleImposta
        End Get
    End Property
    Public ReadOnly Property TotaleOmaggio() As Decimal
        Get
            mTotaleOmaggio = 0
            For Each r As IVA In Me
                mTotaleOmaggio = mTotaleOmaggio + r.Omaggio
            Next
            Return mTotaleOmaggio
        End Get
    End Property
    Public ReadOnly Property TotaleImponibile() As Decimal
        Get
            mTotaleImponibile = 0
            For Each r As IVA In Me
                mTotaleImponibile = mTotaleImponibile + r.Imponibile
            Next
            Return mTotaleImponibile
        End Get
    End Property
    Public Sub New(ByVal DB As cDB)
        mDB = DB
    End Sub
    Public Sub CalcolaIva()
        For Each r As IVA In Me
            Dim aliquota As Decimal = 0
            Dim a As Boolean
            ' Reads tb_aliq from tabciva for the row's code through cDB.LeggiCampoTabella. When
            ' that call returns False, the row keeps its previous Aliquota and Imposta.
            a = mDB.LeggiCampoTabella("tabciva", "tb_aliq", "tb_codciva=" & r.CodiceIva.ToString, aliquota)
            If a Then
                r.Aliquota = aliquota
                ' The percentage is rounded to cents with halves away from zero: Imponibile 10.05
                ' at 22 gives 2.211, stored as 2.21; 0.25 at 10 gives 0.025, stored as 0.03.
                r.Imposta = Math.Round(((r.Imponibile * aliquota) / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next
    End Sub
End Class
