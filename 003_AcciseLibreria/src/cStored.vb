' Wraps one SQL Server stored procedure in a reusable command whose parameter list is read from
' the server when the object is built. The caller sets values through Parametri, optionally
' attaches a transaction, and then runs the procedure with Esegui or reads its result with
' LeggeRecord or LeggeTabella. All members share the one connection and command. Errors are shown
' in a message box. PreparaStored also rethrows its errors, while the execute and read methods
' swallow them and report failure through their return value or an empty result.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class cStored
    ''' <summary>
    ''' Built once in PreparaStored and reused by every execution, so parameter values set through
    ''' Parametri persist between calls until they are overwritten.
    ''' </summary>
    Private cmd As SqlCommand
    Private mCN As SqlConnection
    Private mNomeStored As String

    Public ReadOnly Property NomeStored() As String
        Get
            Return mNomeStored
        End Get
    End Property

    Public ReadOnly Property Parametri() As SqlParameterCollection
        Get
            Return cmd.Parameters
        End Get
    End Property

    Public Property Transazione() As SqlTransaction
        Get
            Return cmd.Transaction
        End Get
        Set(ByVal Value As SqlTransaction)
            cmd.Transaction = Value
        End Set
    End Property

    'Reperimento connessione tramite istanza DB
    Public Sub New(ByVal vNomeStored As String, ByVal vDB As cDB)
        Me.New(vNomeStored, vDB.Connessione)
    End Sub

    'Reperimento Connessione tramite connessione DB
    Public Sub New(ByVal vNomeStored As String, ByVal vCN As SqlConnection)
        mNomeStored = vNomeStored
        mCN = vCN
        PreparaStored()
    End Sub

    'preparazione della stored, la connessione viene aperta e chiusa
    '(questo metodo viene svolto per semplicit di utilizzo della stored da interfaccia e sar compito successivo verificare se sia o meno
    'attivo il dbms)
    Private Sub PreparaStored()
        ' Records the prior state so that Finally closes only a connection opened here, leaving an
        ' already open connection open, for example one carrying a transaction.
        Dim bApertaQui As Boolean = (mCN.State = ConnectionState.Closed)
        Try
            If mCN.State = ConnectionState.Closed Then mCN.Open()
            cmd = New SqlCommand
            cmd.Connection = mCN
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = mNomeStored
            ' The timeout is in seconds, so long-running procedures get four minutes before
            ' failing.
            cmd.CommandTimeout = 240
            ' DeriveParameters asks the server for the procedure's parameter list, which needs an
            ' open connection; this is why the connection is opened above.
            SqlCommandBuilder.DeriveParameters(cmd)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, My.Application.Info.ProductName)
            ' Rethrowing makes the constructor fail, so no instance exists without a prepared
            ' command.
            Throw
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.ProductName)
            Throw
        Finally
            ' The connection is closed here only if it was opened here.
            If bApertaQui Then mCN.Close()
        End Try
    End Sub

    Public Function Esegui() As Boolean
        Return Esegui(False)
    End Function

    ''' <summary>
    ''' When bTransazione is False, the connection is closed afterwards in every case, even if it
    ''' was already open before the call. Passing True leaves it open for further commands.
    ''' </summary>
    Public Function Esegui(ByVal bTransazione As Boolean) As Boolean
        Dim bolRitorno As Boolean = True
        Dim Messaggio As String = ""

        Try
            If mCN.State = ConnectionState.Closed Then mCN.Open()
            cmd.ExecuteNonQuery()

        Catch ex As SqlException
            ' Any failure returns False instead of propagating, so callers must check the result.
            Messaggio = "Errore durante l'esecuzione della stored procedure: " & NomeStored
            Messaggio += vbCrLf
            Messaggio += ex.Message
            If Not ex.InnerException Is Nothing Then
                Messaggio += vbCrLf
                Messaggio += ex.InnerException.Message
            End If
            MessageBox.Show(Messaggio, My.Application.Info.ProductName)
            bolRitorno = False
        Catch ex As Exception
            Messaggio = "Errore durante l'esecuzione della stored procedure: " & NomeStored
            Messaggio += vbCrLf
            Messaggio += ex.Message
            If Not ex.InnerException Is Nothing Then
                Messaggio += vbCrLf
                Messaggio += ex.InnerException.Message
            End If
            MessageBox.Show(Messaggio, My.Application.Info.ProductName)
            bolRitorno = False
        Finally
            If Not bTransazione Then
                mCN.Close()
            End If
        End Try

        Return bolRitorno
    End Function

    ''' <summary>
    ''' Fill errors are only displayed, leaving the table empty. The method returns True only when
    ''' at least one row came back, and rw receives the first row. Otherwise rw gets a new detached
    ''' row built from the table's columns.
    ''' </summary>
    Public Function LeggeRecord(ByRef rw As DataRow) As Boolean
        Dim tb As DataTable
        tb = New DataTable(NomeStored)
        Dim bApertaQui As Boolean = (mCN.State = ConnectionState.Closed)
        Try
            If mCN.State = ConnectionState.Closed Then mCN.Open()
            Dim adp As SqlDataAdapter
            adp = New SqlDataAdapter(cmd)
            adp.Fill(tb)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, My.Application.Info.ProductName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.ProductName)
        Finally
            ' This closes the connection only if it was opened here.
            If bApertaQui Then mCN.Close()
        End Try

        If tb.Rows.Count > 0 Then
            rw = tb.Rows(0)
            Return True
        Else
            rw = tb.NewRow
            Return False
        End If
    End Function

    ''' <summary>
    ''' Discards the success flag, so an empty result can be told apart only by the returned row
    ''' being detached.
    ''' </summary>
    Public Function LeggeRecord() As DataRow
        Dim r As DataRow = Nothing
        LeggeRecord(r)
        Return r
    End Function

    Public Function LeggeTabella() As DataTable
        Dim tb As DataTable
        tb = New DataTable(NomeStored)
        Dim bApertaQui As Boolean = (mCN.State = ConnectionState.Closed)
        Try
            If mCN.State = ConnectionState.Closed Then mCN.Open()
            Dim adp As SqlDataAdapter
            adp = New SqlDataAdapter(cmd)
            adp.Fill(tb)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, My.Application.Info.ProductName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.ProductName)
        Finally
            If bApertaQui Then mCN.Close()
        End Try

        ' Both branches return the same table; an empty result or a failed fill yields a table
        ' with zero rows, never Nothing.
        If tb.Rows.Count > 0 Then
            Return tb
        Else
            Return tb
        End If
    End Function

End Class
