' Carries the data for a message event: comment text, operation text and a TipoMessaggioEnum kind.
' As an EventArgs subclass it fits standard .NET event handlers, and every property stays writable
' after construction.
Imports System

Public Class MessaggioArgs
    Inherits EventArgs

    Private mCommento As String
    Private mOperazione As String
    Private mTipo As TipoMessaggioEnum

    Public Property Commento() As String
        Get
            Return mCommento
        End Get
        Set(ByVal Value As String)
            mCommento = Value
        End Set
    End Property

    Public Property Operazione() As String
        Get
            Return mOperazione
        End Get
        Set(ByVal Value As String)
            mOperazione = Value
        End Set
    End Property

    Public Property Tipo() As TipoMessaggioEnum
        Get
            Return mTipo
        End Get
        Set(ByVal Value As TipoMessaggioEnum)
            mTipo = Value
        End Set
    End Property

    ''' <summary>
    ''' Parameters come in the order comment, operation, kind, and each fills its own field, so
    ''' assignment order does not matter.
    ''' </summary>
    Public Sub New(ByVal vCommento As String, ByVal vOperazione As String, ByVal vTipo As TipoMessaggioEnum)
        Me.mOperazione = vOperazione
        Me.mCommento = vCommento
        Me.mTipo = vTipo
    End Sub
End Class
