' STAND-IN for Microsoft SQL Server, which cannot run on these machines and which no package
' registry serves. It speaks enough of SQL Server's wire protocol (TDS 7.x, as the program's own
' System.Data.SqlClient speaks it) to serve the statements the program sends, and keeps each
' database in its own SQLite file in the data folder given at start; Microsoft.Data.Sqlite runs the
' SQL once Traduttore has turned the T-SQL that SQLite does not accept into SQLite's.
'
'   mono SqlServerStandIn.exe <port> <data folder>
'
' It listens on 127.0.0.1 only. PRELOGIN answers "no encryption"; LOGIN7 takes any SQL user and
' opens the database named at login (created empty when new); LOGINACK gives a SQL Server 2008
' version. SQL batches, attention and the reset-connection flag of a pooled connection are served.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Data.Sqlite

Public Class Server

    Public Shared CartellaDati As String

    Public Shared Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("uso: SqlServerStandIn.exe <porta> <cartella dati>")
            Environment.Exit(2)
        End If
        CartellaDati = Directory.CreateDirectory(args(1)).FullName
        SQLitePCL.Batteries_V2.Init()
        Dim Ascolto As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        Ascolto.Start()
        Console.WriteLine("SQL Server stand-in su 127.0.0.1," & args(0) & ", dati in " & CartellaDati)
        Do
            Dim Cliente = Ascolto.AcceptTcpClient()
            Dim Filo As New Thread(Sub() Call New Sessione(Cliente).Esegui()) With {.IsBackground = True}
            Filo.Start()
        Loop
    End Sub

    ''' <summary>The SQLite file of a database, opened with the stand-in's functions.</summary>
    Public Shared Function ApriDatabase(Nome As String) As SqliteConnection
        Dim Connessione As New SqliteConnection("Data Source=" & Path.Combine(CartellaDati, Nome.ToLowerInvariant & ".sqlite"))
        Connessione.Open()
        Traduttore.RegistraFunzioni(Connessione)
        Return Connessione
    End Function
End Class

''' <summary>One client connection: TDS messages in, TDS token streams out.</summary>
Public Class Sessione
    Private Const PacchettoMassimo As Integer = 4096
    Private ReadOnly Cliente As TcpClient
    Private ReadOnly Flusso As NetworkStream
    Private DatabaseLogin As String = "master"
    Private Database As String
    Private Connessione As SqliteConnection

    Public Sub New(vCliente As TcpClient)
        Cliente = vCliente
        Flusso = vCliente.GetStream
    End Sub

    Public Sub Esegui()
        Try
            Do
                Dim Tipo As Byte, Stato As Byte
                Dim Dati = LeggiMessaggio(Tipo, Stato)
                If Dati Is Nothing Then Exit Do
                ' A pooled connection taken again asks for its session to be reset.
                If (Stato And &H8) <> 0 Then CambiaDatabase(DatabaseLogin)
                Select Case Tipo
                    Case &H12 : Invia(RispostaPrelogin())
                    Case &H10 : Invia(RispostaLogin(Dati))
                    Case &H1 : Invia(EseguiBatch(Dati))
                    Case &H6
                        Dim Risposta As New Tds
                        Risposta.Done(&H20, 0, 0)
                        Invia(Risposta)
                    Case Else
                        Dim Risposta As New Tds
                        Risposta.Errore(50000, "Richiesta TDS non servita dallo stand-in: " & Tipo.ToString("X2"))
                        Risposta.Done(&H2, 0, 0)
                        Invia(Risposta)
                End Select
            Loop
        Catch ex As IOException
        Finally
            If Connessione IsNot Nothing Then Connessione.Dispose()
            Cliente.Close()
        End Try
    End Sub

    ''' <summary>Reads the packets of one message; Nothing when the client has gone.</summary>
    Private Function LeggiMessaggio(ByRef Tipo As Byte, ByRef Stato As Byte) As Byte()
        Dim Messaggio As New MemoryStream
        Dim Primo = True
        Do
            Dim Testa = LeggiEsatti(8)
            If Testa Is Nothing Then Return Nothing
            If Primo Then Tipo = Testa(0) : Stato = Testa(1) : Primo = False
            Dim Lunghezza = (CInt(Testa(2)) << 8) Or Testa(3)
            Dim Corpo = LeggiEsatti(Lunghezza - 8)
            If Corpo Is Nothing Then Return Nothing
            Messaggio.Write(Corpo, 0, Corpo.Length)
            If (Testa(1) And &H1) <> 0 Then Exit Do
        Loop
        Return Messaggio.ToArray
    End Function

    Private Function LeggiEsatti(Quanti As Integer) As Byte()
        Dim Buffer(Quanti - 1) As Byte
        Dim Letti = 0
        While Letti < Quanti
            Dim n = Flusso.Read(Buffer, Letti, Quanti - Letti)
            If n = 0 Then Return Nothing
            Letti += n
        End While
        Return Buffer
    End Function

    ''' <summary>Sends a tabular result (type 4) split into packets.</summary>
    Private Sub Invia(Risposta As Tds)
        Dim Dati = Risposta.ToArray
        Dim Posizione = 0
        Dim Numero As Byte = 1
        Do
            Dim Quanti = Math.Min(PacchettoMassimo - 8, Dati.Length - Posizione)
            Dim Ultimo = Posizione + Quanti >= Dati.Length
            Dim Pacchetto(Quanti + 7) As Byte
            Pacchetto(0) = 4
            Pacchetto(1) = CByte(If(Ultimo, 1, 0))
            Pacchetto(2) = CByte((Quanti + 8) >> 8)
            Pacchetto(3) = CByte((Quanti + 8) And &HFF)
            Pacchetto(6) = Numero
            Buffer.BlockCopy(Dati, Posizione, Pacchetto, 8, Quanti)
            Flusso.Write(Pacchetto, 0, Pacchetto.Length)
            Posizione += Quanti
            Numero = CByte((Numero + 1) Mod 256)
            If Ultimo Then Exit Do
        Loop
    End Sub

    Private Function RispostaPrelogin() As Tds
        ' VERSION 10.0.1600, ENCRYPTION not supported, INSTOPT, THREADID, MARS off.
        Dim Opzioni = {New Byte() {10, 0, 6, &H40, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim Risposta As New Tds
        Dim Offset = Opzioni.Length * 5 + 1
        For i = 0 To Opzioni.Length - 1
            Risposta.Byte1(CByte(i))
            Risposta.Byte1(CByte(Offset >> 8)) : Risposta.Byte1(CByte(Offset And &HFF))
            Risposta.Byte1(0) : Risposta.Byte1(CByte(Opzioni(i).Length))
            Offset += Opzioni(i).Length
        Next
        Risposta.Byte1(&HFF)
        For Each Opzione In Opzioni
            Risposta.Bytes(Opzione)
        Next
        Return Risposta
    End Function

    Private Function RispostaLogin(Dati As Byte()) As Tds
        ' LOGIN7: offset and length (in characters) of each variable field from byte 36.
        Dim Campo = Function(Posizione As Integer) As String
                        Dim Inizio = BitConverter.ToUInt16(Dati, Posizione)
                        Dim Lunghezza = BitConverter.ToUInt16(Dati, Posizione + 2)
                        Return Encoding.Unicode.GetString(Dati, Inizio, Lunghezza * 2)
                    End Function
        Dim Nome = Campo(68)
        DatabaseLogin = If(Nome = "", "master", Nome)
        Dim Risposta As New Tds
        CambiaDatabase(DatabaseLogin)
        Risposta.EnvChange(1, DatabaseLogin, "master")
        Risposta.EnvChangeCollazione()
        Risposta.EnvChange(2, "us_english", "")
        Risposta.LoginAck()
        Risposta.EnvChange(4, PacchettoMassimo.ToString, PacchettoMassimo.ToString)
        Risposta.Done(0, 0, 0)
        Return Risposta
    End Function

    Private Sub CambiaDatabase(Nome As String)
        If Connessione IsNot Nothing AndAlso Database = Nome Then Exit Sub
        If Connessione IsNot Nothing Then Connessione.Dispose()
        Connessione = Server.ApriDatabase(Nome)
        Database = Nome
    End Sub

    Private Function EseguiBatch(Dati As Byte()) As Tds
        ' ALL_HEADERS first (TDS 7.2 and later), then the batch text.
        Dim Intestazioni = BitConverter.ToInt32(Dati, 0)
        Dim Testo = Encoding.Unicode.GetString(Dati, Intestazioni, Dati.Length - Intestazioni)
        Dim Risposta As New Tds
        Call New Esecutore(Connessione).Esegui(Testo, Risposta)
        Return Risposta
    End Function
End Class
