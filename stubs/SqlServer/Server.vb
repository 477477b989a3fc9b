' STAND-IN for Microsoft SQL Server, which cannot run on these machines and which no package
' registry serves. It speaks enough of SQL Server's wire protocol (TDS 7.x, as the program's own
' System.Data.SqlClient speaks it) to serve the statements the program sends, and keeps each
' database in its own SQLite file in the data folder given at start; Microsoft.Data.Sqlite runs the
' SQL once Traduttore has turned the T-SQL that SQLite does not accept into SQLite's.
'
'   mono SqlServerStandIn.exe <port> <data folder> [DATABASE=seed.sql ...]
'
' It listens on 127.0.0.1 only. PRELOGIN answers "no encryption"; LOGIN7 takes any SQL user and
' opens the database named at login (created empty when new); LOGINACK gives a SQL Server 2008
' version. SQL batches, RPC calls (stored procedures by name, sp_executesql with its output
' parameters, and the parameter list SqlCommandBuilder.DeriveParameters asks for), attention and
' the reset-connection flag of a pooled connection are served.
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
        ' Further arguments DATABASE=script.sql seed a database anew: the script's batches (split
        ' at GO lines) run through the stand-in as a client's would.
        For Each Seme In args.Skip(2)
            Dim Nome = Seme.Split("="c)(0)
            File.Delete(Path.Combine(CartellaDati, Nome.ToLowerInvariant & ".sqlite"))
            Using Connessione = ApriDatabase(Nome)
                For Each Batch In Text.RegularExpressions.Regex.Split(File.ReadAllText(Seme.Substring(Nome.Length + 1)), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If Batch.Trim = "" Then Continue For
                    Dim Risposta As New Tds
                    If Not New Esecutore(Connessione).Esegui(Batch, Risposta) Then
                        Console.Error.WriteLine("Errore nel seme di " & Nome & ": " & Batch.Trim)
                        Environment.Exit(1)
                    End If
                Next
            End Using
        Next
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
        Sistema.Prepara(Connessione)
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
                    Case &H3 : Invia(EseguiRpc(Dati))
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
        Catch ex As Exception
            ' A fault of the stand-in ends this connection only; the server goes on.
            Console.Error.WriteLine(ex.ToString)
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
            ' Bytes 4 and 5, the SPID, stay zero here, whereas SQL Server puts the session's id in
            ' every packet header.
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
        ' The packet size is reported as 4096 in both the old and the new value, whatever size
        ' LOGIN7 asked for, whereas SQL Server grants the size the client requested.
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

    ''' <summary>
    ''' An RPC request: sp_executesql, the parameter list of DeriveParameters, or a procedure by
    ''' name; output parameters come back as RETURNVALUE tokens after the RETURNSTATUS.
    ''' </summary>
    Private Function EseguiRpc(Dati As Byte()) As Tds
        Dim Risposta As New Tds
        Dim Lettore As New LettoreRpc(Dati)
        Dim Nome = Lettore.NomeProcedura
        Dim Parametri = Lettore.Parametri
        Try
            Dim Semplice = Catalogo.NomeSemplice(Nome)
            If Semplice.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim Esecuzione As New Esecutore(Connessione, True)
                ' The second argument, the declared parameter list, is skipped: each parameter
                ' keeps the type it was sent with on the wire, whereas SQL Server converts every
                ' argument to the type declared for it in that list.
                For Each p In Parametri.Skip(2)
                    Esecuzione.Variabili(p.Nome) = p.Valore
                    Esecuzione.Tipi(p.Nome) = p.Tipo
                Next
                Esecuzione.Esegui(CStr(Parametri(0).Valore), Risposta)
                For Each p In Parametri.Skip(2).Where(Function(x) x.Uscita)
                    p.Valore = Esecuzione.Variabili(p.Nome)
                Next
                Risposta.ReturnStatus(0)
            ElseIf Semplice.StartsWith("sp_procedure_params", StringComparison.OrdinalIgnoreCase) Then
                ' Any procedure name that begins with sp_procedure_params lands here, and only
                ' @procedure_name is read; the other filter arguments that SQL Server's procedure
                ' takes are ignored.
                ParametriProcedura(CStr(Parametri.First(Function(p) p.Nome.Equals("@procedure_name", StringComparison.OrdinalIgnoreCase)).Valore), Risposta)
                Risposta.ReturnStatus(0)
            Else
                Dim Stato = Catalogo.Leggi(Connessione, Nome).Esegui(Connessione, Parametri, Risposta)
                Risposta.ReturnStatus(Stato)
            End If
            For i = 0 To Parametri.Count - 1
                If Parametri(i).Uscita Then Risposta.ReturnValue(i, Parametri(i).Tipo.Con(Parametri(i).Nome), Parametri(i).Valore)
            Next
            Risposta.Done(0, 0, 0, &HFE)
        Catch ex As ErroreSql
            Risposta.Errore(ex.Numero, ex.Message)
            Risposta.Done(&H2, 0, 0, &HFE)
        End Try
        Return Risposta
    End Function

    ''' <summary>
    ''' The rows of sp_procedure_params_100_managed: @RETURN_VALUE first, then each parameter with
    ''' the SqlDbType SqlClient builds it with. An unknown procedure has no rows.
    ''' </summary>
    Private Sub ParametriProcedura(Nome As String, Risposta As Tds)
        Dim Testo = Function(n As String) New Colonna With {.Nome = n, .Tipo = TipoColonna.NVarChar}
        Dim Breve = Function(n As String) New Colonna With {.Nome = n, .Tipo = TipoColonna.SmallInt}
        Dim Elenco As New List(Of Colonna) From {
            Testo("PROCEDURE_NAME"), Testo("PARAMETER_NAME"), Breve("ORDINAL_POSITION"), Breve("PARAMETER_TYPE"),
            Breve("DATA_TYPE"), Breve("MANAGED_DATA_TYPE"), New Colonna With {.Nome = "CHARACTER_MAXIMUM_LENGTH", .Tipo = TipoColonna.Int},
            Breve("NUMERIC_PRECISION"), Breve("NUMERIC_SCALE"), Testo("TYPE_NAME"),
            Testo("XML_CATALOGNAME"), Testo("XML_SCHEMANAME"), Testo("XML_SCHEMACOLLECTIONNAME"),
            Testo("UDT_CATALOGNAME"), Testo("UDT_SCHEMANAME"), Testo("UDT_NAME"), Breve("SS_DATETIME_PRECISION")}
        Dim Righe As New List(Of Object())
        Dim Procedura = Catalogo.Cerca(Connessione, Nome)
        If Procedura IsNot Nothing Then
            Dim Riga = Function(NomeParametro As String, Posizione As Integer, Direzione As Short, Dichiarazione As String) As Object()
                           Dim c = Colonna.DaDichiarazione(NomeParametro, Dichiarazione)
                           Dim Base = Dichiarazione.ToLowerInvariant.Split("("c)(0).Trim
                           Dim Lunghezza As Object = DBNull.Value
                           If c.Tipo = TipoColonna.NVarChar OrElse c.Tipo = TipoColonna.VarChar OrElse c.Tipo = TipoColonna.Char OrElse c.Tipo = TipoColonna.VarBinary Then
                               Dim n = Text.RegularExpressions.Regex.Match(Dichiarazione, "\(\s*(\d+)\s*\)")
                               Lunghezza = If(n.Success, Integer.Parse(n.Groups(1).Value), 0)
                           End If
                           Dim Numerico = c.Tipo = TipoColonna.Decimal OrElse c.Tipo = TipoColonna.Int OrElse c.Tipo = TipoColonna.SmallInt OrElse c.Tipo = TipoColonna.TinyInt OrElse c.Tipo = TipoColonna.BigInt
                           Return {Procedura.Nome, NomeParametro, CShort(Posizione), Direzione, CShort(0), TipoSqlClient(c.Tipo), Lunghezza,
                                   If(Numerico, CObj(CShort(If(c.Tipo = TipoColonna.Decimal, c.Precisione, 10))), DBNull.Value),
                                   If(Numerico, CObj(CShort(c.Scala)), DBNull.Value), Base,
                                   DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value}
                       End Function
            Righe.Add(Riga("@RETURN_VALUE", 0, 4, "int"))
            For i = 0 To Procedura.Parametri.Count - 1
                Dim p = Procedura.Parametri(i)
                Righe.Add(Riga(p.Nome, i + 1, CShort(If(p.Uscita, 2, 1)), p.Dichiarazione))
            Next
        End If
        Risposta.Colonne(Elenco)
        For Each r In Righe
            Risposta.Riga(Elenco, r)
        Next
        Risposta.Done(&H10, &HC1, Righe.Count, &HFF)
    End Sub

    ''' <summary>System.Data.SqlDbType of each column type.</summary>
    Private Shared Function TipoSqlClient(Tipo As TipoColonna) As Short
        Select Case Tipo
            Case TipoColonna.BigInt : Return 0
            Case TipoColonna.Bit : Return 2
            Case TipoColonna.Char : Return 3
            Case TipoColonna.DateTime : Return 4
            Case TipoColonna.Decimal : Return 5
            Case TipoColonna.Float : Return 6
            Case TipoColonna.Int : Return 8
            Case TipoColonna.Money : Return 9
            Case TipoColonna.SmallInt : Return 16
            Case TipoColonna.Timestamp : Return 19
            Case TipoColonna.TinyInt : Return 20
            Case TipoColonna.VarBinary : Return 21
            Case TipoColonna.VarChar : Return 22
            Case Else : Return 12
        End Select
    End Function
End Class

''' <summary>Reads an RPC request: the procedure and its parameters with their types and values.</summary>
Public Class LettoreRpc
    Private ReadOnly Dati As Byte()
    Private Posizione As Integer
    Public ReadOnly NomeProcedura As String
    Public ReadOnly Parametri As New List(Of Argomento)
    Private Shared ReadOnly Latino As Encoding = Encoding.GetEncoding(1252)

    Public Sub New(vDati As Byte())
        Dati = vDati
        Posizione = BitConverter.ToInt32(Dati, 0)
        Dim Lunghezza = UShort2()
        If Lunghezza = &HFFFF Then
            Dim Id = UShort2()
            ' Only special id 10 gets a name; any other id, such as that of sp_prepare or
            ' sp_execute, becomes sp_ followed by the number, which the catalog then fails to find
            ' with error 2812, whereas SQL Server runs those procedures.
            NomeProcedura = If(Id = 10, "sp_executesql", "sp_" & Id)
        Else
            NomeProcedura = Encoding.Unicode.GetString(Leggi(Lunghezza * 2))
        End If
        UShort2()
        While Posizione < Dati.Length
            Dim a As New Argomento With {.Nome = Encoding.Unicode.GetString(Leggi(Byte1() * 2))}
            Dim Stato = Byte1()
            a.Uscita = (Stato And 1) <> 0
            a.Predefinito = (Stato And 2) <> 0
            LeggiValore(a)
            Parametri.Add(a)
        End While
    End Sub

    Private Function Byte1() As Integer
        Posizione += 1
        Return Dati(Posizione - 1)
    End Function
    Private Function UShort2() As Integer
        Posizione += 2
        Return BitConverter.ToUInt16(Dati, Posizione - 2)
    End Function
    Private Function Leggi(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Buffer.BlockCopy(Dati, Posizione, b, 0, n)
        Posizione += n
        Return b
    End Function

    ''' <summary>TYPE_INFO then the value, for the types SqlClient sends parameters as.</summary>
    Private Sub LeggiValore(a As Argomento)
        Dim Tipo = Byte1()
        Dim c As New Colonna With {.Nome = a.Nome, .Tipo = TipoColonna.NVarChar}
        a.Tipo = c
        a.Valore = DBNull.Value
        Select Case Tipo
            ' A uniqueidentifier argument (&H24) becomes the text of its Guid and is typed
            ' NVarChar, not uniqueidentifier as in SQL Server.
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Dim Massimo = Byte1()
                Dim l = Byte1()
                c.Tipo = If(Tipo = &H68, TipoColonna.Bit, If(Tipo = &H6D, TipoColonna.Float, If(Tipo = &H6E, TipoColonna.Money, If(Tipo = &H6F, TipoColonna.DateTime, If(Tipo = &H24, TipoColonna.NVarChar,
                         If(Massimo = 1, TipoColonna.TinyInt, If(Massimo = 2, TipoColonna.SmallInt, If(Massimo = 8, TipoColonna.BigInt, TipoColonna.Int))))))))
                If l = 0 Then Exit Sub
                Dim b = Leggi(l)
                Select Case Tipo
                    Case &H26 : a.Valore = If(l = 1, CLng(b(0)), If(l = 2, CLng(BitConverter.ToInt16(b, 0)), If(l = 4, CLng(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
                    Case &H68 : a.Valore = b(0) <> 0
                    Case &H6D : a.Valore = If(l = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E : a.Valore = If(l = 4, BitConverter.ToInt32(b, 0) / 10000D, ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D)
                    Case &H6F
                        a.Valore = If(l = 4, #1/1/1900#.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)),
                                      #1/1/1900#.AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3)))
                    Case &H24 : a.Valore = New Guid(b).ToString
                End Select
            Case &H6A, &H6C
                Byte1()
                c.Tipo = TipoColonna.Decimal
                c.Precisione = CByte(Byte1())
                c.Scala = CByte(Byte1())
                Dim l = Byte1()
                If l = 0 Then Exit Sub
                Dim Segno = Byte1()
                Dim b(15) As Byte
                Buffer.BlockCopy(Leggi(l - 1), 0, b, 0, l - 1)
                a.Valore = New Decimal(BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 4), BitConverter.ToInt32(b, 8), Segno = 0, c.Scala)
            Case &H28
                c.Tipo = TipoColonna.DateTime
                If Byte1() = 0 Then Exit Sub
                Dim b = Leggi(3)
                a.Valore = New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case &H2A
                c.Tipo = TipoColonna.DateTime
                Dim Scala = Byte1()
                Dim l = Byte1()
                If l = 0 Then Exit Sub
                Dim b = Leggi(l)
                Dim Tempo As Long = 0
                For i = l - 4 To 0 Step -1
                    Tempo = (Tempo << 8) Or b(i)
                Next
                Dim Giorni = b(l - 3) Or (CInt(b(l - 2)) << 8) Or (CInt(b(l - 1)) << 16)
                a.Valore = New DateTime(1, 1, 1).AddDays(Giorni).AddTicks(Tempo * CLng(Math.Pow(10, 7 - Scala)))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim Massimo = UShort2()
                Dim Testo = Tipo <> &HA5 AndAlso Tipo <> &HAD
                If Testo Then Leggi(5)
                c.Tipo = If(Tipo = &HE7 OrElse Tipo = &HEF, TipoColonna.NVarChar, If(Tipo = &HA7, TipoColonna.VarChar, If(Tipo = &HAF, TipoColonna.Char, TipoColonna.VarBinary)))
                Dim b As Byte()
                If Massimo = &HFFFF Then
                    b = LeggiPlp()
                Else
                    Dim l = UShort2()
                    b = If(l = &HFFFF, Nothing, Leggi(l))
                End If
                If b Is Nothing Then Exit Sub
                ' The five collation bytes skipped above go unused: non-Unicode text is always
                ' decoded as code page 1252, whereas SQL Server uses the code page of the
                ' collation that was sent.
                a.Valore = If(c.Tipo = TipoColonna.NVarChar, CObj(Encoding.Unicode.GetString(b)), If(Testo, CObj(Latino.GetString(b)), b))
            ' Other TYPE_INFO codes, among them time, datetimeoffset, xml and table-valued
            ' parameters, are not read and make the request fail with error 8016, though SQL
            ' Server accepts them.
            Case Else
                Throw New ErroreSql(8016, "The incoming TDS RPC parameter type " & Tipo.ToString("X2") & " is not served by the stand-in.")
        End Select
    End Sub

    ''' <summary>A partially length-prefixed value (the MAX types): chunks up to a zero length.</summary>
    Private Function LeggiPlp() As Byte()
        Dim Totale = BitConverter.ToUInt64(Leggi(8), 0)
        If Totale = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim Ris As New MemoryStream
        Do
            Dim l = BitConverter.ToInt32(Leggi(4), 0)
            If l = 0 Then Exit Do
            Ris.Write(Leggi(l), 0, l)
        Loop
        Return Ris.ToArray
    End Function
End Class
