' Describes one company as stored in the Arcproc database: its code, Ditta value, description, two
' connection strings, a row-version byte array and an edit state. Leggi fills one instance from
' the row returned by the stored procedure spAziendeSel. LeggiTutti builds a list from the Aziende
' table, which uses different column names. Salva sends the code, description and row version to
' spAziendeUpd. cApplicazione calls Leggi and uses StringaConnessioneADO to open each company
' database.
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Classe per la definizione delle aziende.
''' </summary>
Public Class cAzienda

    Dim mAzienda As String
    Dim mDitta As String
    Dim mDescrizione As String
    Dim mDB As cDB
    Dim mStatoOggetto As StatoOggettoEnum
    Dim mTS() As Byte
    Dim mStringaConnessione As String
    Dim mStringaConnessioneADO As String


#Region "Enumerativi"
    ''' <summary>
    ''' All constructors set NonModificato, and nothing in this class changes the state afterwards,
    ''' so callers must set it themselves.
    ''' </summary>
    Enum StatoOggettoEnum
        NonModificato
        Modificato
        Aggiunto
        Eliminato
    End Enum

#End Region

#Region "Properties"
    Property TS() As Byte()
        Get
            Return mTS
        End Get
        Set(ByVal Value As Byte())
            mTS = Value
        End Set
    End Property
    Property Azienda() As String
        Get
            Return mAzienda
        End Get
        Set(ByVal Value As String)
            mAzienda = Value
        End Set
    End Property

    Property Ditta() As String
        Get
            Return mDitta
        End Get
        Set(ByVal Value As String)
            mDitta = Value
        End Set
    End Property

    Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal Value As String)
            mDescrizione = Value
        End Set
    End Property

    Property StringaConnessione() As String
        Get
            Return mStringaConnessione
        End Get
        Set(ByVal Value As String)
            mStringaConnessione = Value
        End Set
    End Property
    Property StringaConnessioneADO() As String
        Get
            Return mStringaConnessioneADO
        End Get
        Set(ByVal Value As String)
            mStringaConnessioneADO = Value
        End Set
    End Property


    Property StatoOggetto() As cAzienda.StatoOggettoEnum
        Get
            Return mStatoOggetto
        End Get
        Set(ByVal Value As cAzienda.StatoOggettoEnum)
            mStatoOggetto = Value
        End Set
    End Property

#End Region

#Region "Metodi"

    ''' <summary>
    ''' Leaves TS as Nothing and Ditta unset.
    ''' </summary>
    Public Sub New()
        Me.New("", "", "", "")
    End Sub

    Public Sub New(ByVal vAzienda As String, ByVal vDescrizione As String, ByVal vStringaConnessione As String, ByVal vStringaConnessioneADO As String)
        mAzienda = vAzienda
        mDescrizione = vDescrizione
        mStringaConnessione = vStringaConnessione
        mStringaConnessioneADO = vStringaConnessioneADO
        mStatoOggetto = StatoOggettoEnum.NonModificato
    End Sub
    Public Sub New(ByVal vTS() As Byte, ByVal vAzienda As String, ByVal vDescrizione As String, ByVal vStringaConnessione As String, ByVal vStringaConnessioneADO As String)
        mTS = vTS
        mAzienda = vAzienda
        mDescrizione = vDescrizione
        mStringaConnessione = vStringaConnessione
        mStringaConnessioneADO = vStringaConnessioneADO
        mStatoOggetto = StatoOggettoEnum.NonModificato
    End Sub

    ''' <summary>
    ''' The first parameter collects the procedure's return value; the second passes the company
    ''' code as NVarChar(12). CStr throws on DBNull, so every mapped column of the returned row must
    ''' hold a value. Ditta is filled from the AzExt column.
    ''' </summary>
    Public Shared Function Leggi(ByVal NomeAzienda As String, ByVal oDB As cDB) As cAzienda
        Dim oAzienda As New cAzienda
        Dim oParam(1) As SqlParameter
        Dim oRec As DataRow

        oParam(0) = New SqlParameter("@RETURN_VALUE", SqlDbType.Int)
        oParam(0).Direction = ParameterDirection.ReturnValue

        oParam(1) = New SqlParameter("@AzCodaz", SqlDbType.NVarChar, 12)
        oParam(1).Value = NomeAzienda
        oParam(1).Direction = ParameterDirection.Input

        oRec = oDB.LeggeRecord("spAziendeSel", oParam)
        With oAzienda
            .TS = CType(oRec("ts"), Byte())
            .Azienda = CStr(oRec("AzCodaz"))
            .Ditta = CStr(oRec("AzExt"))
            .Descrizione = CStr(oRec("AzDescr"))
            .StringaConnessione = CStr(oRec("AzConnect"))
            .StringaConnessioneADO = CStr(oRec("Az_AdoConnect"))
        End With
        Leggi = oAzienda
    End Function

    ''' <summary>
    ''' Uses the table's column names (Azienda, Descrizione, AzAdoConnect), which differ from those
    ''' returned by spAziendeSel. Ditta is not filled here. An empty table yields an empty list.
    ''' </summary>
    Public Shared Function LeggiTutti(ByVal oDB As cDB) As List(Of cAzienda)
        Dim oAzienda As New cAzienda
        Dim oTabella As DataTable
        Dim oList As New List(Of cAzienda)
        oTabella = oDB.LeggeTabella("Aziende")
        For Each oRow As DataRow In oTabella.Rows
            oList.Add(New cAzienda(CType(oRow("ts"), Byte()), CStr(oRow("Azienda")), CStr(oRow("Descrizione")), _
                                    CStr(oRow("AzConnect")), CStr(oRow("AzAdoConnect"))))
        Next
        Return oList
    End Function


    ''' <summary>
    ''' Builds the parameters for spAziendeUpd: the return value, the row version typed as a SQL
    ''' timestamp, the code as NVarChar(50) and the description as NVarChar(100).
    ''' </summary>
    Public Function Salva(ByVal oDB As cDB) As Boolean
        Dim arParam(5) As SqlParameter

        arParam(0) = New SqlParameter("@RETURN_VALUE", SqlDbType.Int)
        arParam(0).Direction = ParameterDirection.ReturnValue

        arParam(1) = New SqlParameter("@ts", SqlDbType.Timestamp)
        arParam(1).Value = mTS
        arParam(1).Direction = ParameterDirection.Input

        arParam(2) = New SqlParameter("@Azienda", SqlDbType.NVarChar, 50)
        arParam(2).Value = mAzienda
        arParam(2).Direction = ParameterDirection.Input

        arParam(3) = New SqlParameter("@Descrizione", SqlDbType.NVarChar, 100)
        arParam(3).Value = mDescrizione
        arParam(3).Direction = ParameterDirection.Input


        If oDB.SalvaRecord("spAziendeUpd", arParam) Then

        End If

    End Function

#End Region

End Class
