''' <summary>
''' Holds one document's PesoLordo and PesoNetto, both zero at construction, together with a CastIVA
''' list and a CastCONTROPARTITE list. The constructor creates both lists empty around the same cDB,
''' and only their setters replace them. The cDB field has no accessor of its own, so other code
''' reaches it through each list's DBAzienda property.
''' </summary>
Public Class cDocumento
    Private mIVA As CastIVA
    Private mCONTROPARTITE As CastCONTROPARTITE
    Private mDB As cDB
    Private mPesoLordo As Decimal
    Private mPesoNetto As Decimal
    Public Property PesoLordo() As Decimal
        Get
            Return mPesoLordo
        End Get
        Set(ByVal value As Decimal)
            mPesoLordo = value
        End Set
    End Property
    Public Property PesoNetto() As Decimal
        Get
            Return mPesoNetto
        End Get
        Set(ByVal value As Decimal)
            mPesoNetto = value
        End Set
    End Property
    Public Property IVA() As CastIVA
        Get
            Return mIVA
        End Get
        Set(ByVal value As CastIVA)
            mIVA = value
        End Set
    End Property
    Public Property CONTROPARTITE() As CastCONTROPARTITE
        Get
            Return mCONTROPARTITE
        End Get
        Set(ByVal value As CastCONTROPARTITE)
            mCONTROPARTITE = value
        End Set
    End Property
    Public Sub New(ByVal DB As cDB)
        mDB = DB
        mIVA = New CastIVA(mDB)
        mCONTROPARTITE = New CastCONTROPARTITE(mDB)
        mPesoLordo = 0
        mPesoNetto = 0
    End Sub
End Class
