' Part of the STAND-IN for Microsoft SQL Server (see Server.vb).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' Runs batches and stored procedures statement by statement and writes what SqlClient expects
''' back. Variables (@name) are the parameters of a procedure or of sp_executesql and those a
''' DECLARE makes; SQLite takes them as its own @name parameters.
''' </summary>
Public Class Esecutore
    Private Const Opzioni As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private ReadOnly Connessione As SqliteConnection
    Public ReadOnly Variabili As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Tipi As New Dictionary(Of String, Colonna)(StringComparer.OrdinalIgnoreCase)
    Public Stato As Integer
    Private ReadOnly Token As Byte

    Public Sub New(vConnessione As SqliteConnection, Optional InProcedura As Boolean = False)
        Connessione = vConnessione
        Token = CByte(If(InProcedura, &HFF, &HFD))
    End Sub

    ''' <summary>Runs a batch; False when a statement failed (its error is already written).</summary>
    Public Function Esegui(Batch As String, Risposta As Tds) As Boolean
        Dim Istruzioni As List(Of String)
        If Regex.IsMatch(Batch, "^\s*(--[^\n]*\n\s*)*(CREATE|ALTER)\s+PROC(EDURE)?\b", Opzioni) Then
            ' CREATE PROCEDURE is a batch of its own: its body keeps its semicolons.
            Istruzioni = New List(Of String) From {Batch}
        Else
            Istruzioni = Traduttore.Dividi(Batch)
        End If
        If Istruzioni.Count = 0 Then Risposta.Done(0, 0, 0, Token) : Return True
        For i = 0 To Istruzioni.Count - 1
            Dim Altre = If(i < Istruzioni.Count - 1, 1, 0)
            Try
                If Not Istruzione(Istruzioni(i), Altre, Risposta) Then Return True
            Catch ex As SqliteException
                Errore(ex, Risposta)
                ' Any failing statement ends the batch here, so the statements after it are not
                ' run; SQL Server goes on to the next statement after a statement-level error such
                ' as a duplicate key, unless XACT_ABORT is on.
                Return False
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                Risposta.Errore(8114, "Error converting data type. " & ex.Message)
                Risposta.Done(&H2, 0, 0, Token)
                Return False
            Catch ex As ErroreSql
                Risposta.Errore(ex.Numero, ex.Message)
                Risposta.Done(&H2, 0, 0, Token)
                Return False
            End Try
        Next
        Return True
    End Function

    ''' <summary>One statement; False after RETURN, which ends the batch.</summary>
    Private Function Istruzione(Testo As String, Altre As Integer, Risposta As Tds) As Boolean
        Dim Procedura = Regex.Match(Testo.Trim, "^(CREATE|ALTER)\s+PROC(EDURE)?\s+(.*)$", Opzioni)
        If Procedura.Success Then
            Catalogo.Salva(Connessione, Traduttore.Traduci("CREATE PROCEDURE " & Procedura.Groups(3).Value))
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If
        Dim Sql = Traduttore.Traduci(Testo)
        If Sql Is Nothing Then Risposta.Done(Altre, 0, 0, Token) : Return True

        ' IF [NOT] EXISTS (query) statement: the query may read the sys catalog.
        Dim Se = Regex.Match(Sql, "^IF\s+(NOT\s+)?EXISTS\s*\(", Opzioni)
        If Se.Success Then
            Dim Fine = Chiusa(Sql, Se.Length - 1)
            Sistema.Aggiorna(Connessione)
            Dim Vero As Boolean
            Using Comando = Crea("SELECT EXISTS(" & Sql.Substring(Se.Length, Fine - Se.Length) & ")")
                Vero = CLng(Comando.ExecuteScalar) <> 0
            End Using
            If Vero Xor Se.Groups(1).Success Then Return Istruzione(Sql.Substring(Fine + 1), Altre, Risposta)
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If
        If Regex.IsMatch(Sql, "\bsys\.\w+", Opzioni) Then Sistema.Aggiorna(Connessione)

        Dim m = Regex.Match(Sql, "^DROP\s+(PROC|PROCEDURE|FUNCTION)\s+(IF\s+EXISTS\s+)?(.+)$", Opzioni)
        If m.Success Then
            Catalogo.Elimina(Connessione, m.Groups(3).Value)
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If
        m = Regex.Match(Sql, "^DECLARE\s+(@\w+)\s+([\w\s]+(\([\d\s,]+\))?)\s*(=\s*(.+))?$", Opzioni)
        If m.Success Then
            Tipi(m.Groups(1).Value) = Colonna.DaDichiarazione(m.Groups(1).Value, m.Groups(2).Value)
            Variabili(m.Groups(1).Value) = If(m.Groups(5).Success, Valuta(m.Groups(5).Value), DBNull.Value)
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If
        m = Regex.Match(Sql, "^SET\s+(@\w+)\s*=\s*(.+)$", Opzioni)
        If m.Success Then
            Variabili(m.Groups(1).Value) = Valuta(m.Groups(2).Value)
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If
        m = Regex.Match(Sql, "^SELECT\s+(@\w+\s*=.*)$", Opzioni)
        If m.Success Then
            Assegna(m.Groups(1).Value)
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If
        m = Regex.Match(Sql, "^RETURN(\s+(.+))?$", Opzioni)
        If m.Success Then
            Stato = If(m.Groups(2).Success, CInt(Tds.Intero(Valuta(m.Groups(2).Value))), 0)
            Risposta.Done(0, 0, 0, Token)
            Return False
        End If
        m = Regex.Match(Sql, "^EXEC(UTE)?\s+((@\w+)\s*=\s*)?(\[[^\]]+\]|[\w.]+)\s*(.*)$", Opzioni)
        If m.Success Then
            Esegui(m.Groups(4).Value, m.Groups(5).Value, If(m.Groups(3).Success, m.Groups(3).Value, Nothing), Risposta)
            Risposta.Done(Altre, 0, 0, Token)
            Return True
        End If

        If Traduttore.Interrogazione(Sql) Then
            Risposta.Done(Altre Or &H10, &HC1, Interroga(Sql, Risposta), Token)
        Else
            Using Comando = Crea(Sql)
                Dim Righe = Comando.ExecuteNonQuery
                Risposta.Done(Altre Or If(Righe >= 0, &H10, 0), 0, Math.Max(Righe, 0), Token)
            End Using
        End If
        Return True
    End Function

    ''' <summary>A SQLite command with the variables it names bound as its parameters.</summary>
    Private Function Crea(Sql As String) As SqliteCommand
        Dim Comando = Connessione.CreateCommand
        Comando.CommandText = Sql
        For Each Nome As Match In Regex.Matches(Sql, "@\w+")
            If Variabili.ContainsKey(Nome.Value) AndAlso Not Comando.Parameters.Contains(Nome.Value) Then
                Comando.Parameters.AddWithValue(Nome.Value, PerSqlite(Variabili(Nome.Value)))
            End If
        Next
        Return Comando
    End Function

    ''' <summary>Values as SQLite keeps them: dates as sortable text, decimals as reals.</summary>
    Public Shared Function PerSqlite(v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        If TypeOf v Is Decimal Then Return CDbl(CDec(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        Return v
    End Function

    Private Function Valuta(Espressione As String) As Object
        Using Comando = Crea("SELECT " & Espressione)
            Dim v = Comando.ExecuteScalar
            Return If(v, DBNull.Value)
        End Using
    End Function

    ''' <summary>SELECT @a = x, @b = y [FROM ...]: the first row's values, nothing when there is none.</summary>
    Private Sub Assegna(Resto As String)
        Dim Da = Regex.Match(Resto, "\sFROM\s", Opzioni)
        Dim Elenco = If(Da.Success, Resto.Substring(0, Da.Index), Resto)
        Dim Coda = If(Da.Success, Resto.Substring(Da.Index), "")
        Dim Nomi As New List(Of String), Espressioni As New List(Of String)
        For Each Parte In DividiVirgole(Elenco)
            Dim a = Regex.Match(Parte.Trim, "^(@\w+)\s*=\s*(.+)$", Opzioni)
            Nomi.Add(a.Groups(1).Value)
            Espressioni.Add(a.Groups(2).Value)
        Next
        Using Comando = Crea("SELECT " & String.Join(", ", Espressioni) & Coda)
            Using Lettore = Comando.ExecuteReader
                ' Only the first row is assigned here; SQL Server assigns from every row the query
                ' returns, so its variables end up holding the last row's values.
                If Lettore.Read Then
                    For i = 0 To Nomi.Count - 1
                        Variabili(Nomi(i)) = Lettore.GetValue(i)
                    Next
                End If
            End Using
        End Using
    End Sub

    ''' <summary>The position of the parenthesis that closes the one at Apertura.</summary>
    Private Shared Function Chiusa(Testo As String, Apertura As Integer) As Integer
        For Each p In Traduttore.Livelli(Testo, Apertura)
            If p.Value = 0 Then Return p.Key
        Next
        Throw New ErroreSql(102, "Incorrect syntax near '('.")
    End Function

    Public Shared Function DividiVirgole(Testo As String) As List(Of String)
        Dim Ris As New List(Of String)
        Dim Inizio = 0
        For Each p In Traduttore.Livelli(Testo).Where(Function(x) x.Value = 0 AndAlso Testo(x.Key) = ","c)
            Ris.Add(Testo.Substring(Inizio, p.Key - Inizio))
            Inizio = p.Key + 1
        Next
        Ris.Add(Testo.Substring(Inizio))
        Return Ris.Where(Function(p) p.Trim > "").ToList
    End Function

    ''' <summary>EXEC [@ret =] proc [@a =] value [OUTPUT], ...: output values back into the variables.</summary>
    Private Sub Esegui(Nome As String, Argomenti As String, Ritorno As String, Risposta As Tds)
        Dim Procedura = Catalogo.Leggi(Connessione, Nome)
        Dim Valori As New List(Of Argomento)
        For Each Parte In DividiVirgole(Argomenti)
            Dim a = Regex.Match(Parte.Trim, "^((@\w+)\s*=\s*)?(.+?)(\s+OUT(PUT)?)?$", Opzioni)
            Dim Testo = a.Groups(3).Value.Trim
            Valori.Add(New Argomento With {
                .Nome = If(a.Groups(2).Success, a.Groups(2).Value, Nothing),
                .Valore = If(Testo.StartsWith("@"), If(Variabili.ContainsKey(Testo), Variabili(Testo), DBNull.Value), Valuta(Testo)),
                .Uscita = a.Groups(4).Success,
                .Variabile = If(Testo.StartsWith("@"), Testo, Nothing),
                .Predefinito = Testo.Equals("DEFAULT", StringComparison.OrdinalIgnoreCase)})
        Next
        Dim Interno = Procedura.Esegui(Connessione, Valori, Risposta)
        For Each a In Valori.Where(Function(x) x.Uscita AndAlso x.Variabile IsNot Nothing)
            Variabili(a.Variabile) = a.Valore
        Next
        If Ritorno IsNot Nothing Then Variabili(Ritorno) = Interno
    End Sub

    ''' <summary>Sends the result set and returns its row count.</summary>
    Private Function Interroga(Sql As String, Risposta As Tds) As Long
        Using Comando = Crea(Sql)
            Using Lettore = Comando.ExecuteReader
                Dim Righe As New List(Of Object())
                While Lettore.Read
                    Dim Valori(Lettore.FieldCount - 1) As Object
                    Lettore.GetValues(Valori)
                    Righe.Add(Valori)
                End While
                Dim Cast = Traduttore.TipiCast(Sql)
                Dim Schema = Lettore.GetSchemaTable
                Dim Elenco As New List(Of Colonna)
                For c = 0 To Lettore.FieldCount - 1
                    Dim Nome = Lettore.GetName(c)
                    Dim Tipo As Colonna = Nothing
                    If Cast.ContainsKey(Nome) Then Tipo = Colonna.DaDichiarazione(Nome, Cast(Nome))
                    ' A column of a table, aliased or not: its whole declaration in that table.
                    Dim Tabella = Schema.Rows(c)("BaseTableName"), Origine = Schema.Rows(c)("BaseColumnName")
                    If Tipo Is Nothing AndAlso TypeOf Tabella Is String AndAlso TypeOf Origine Is String Then Tipo = Colonna.DaDichiarazione(Nome, Dichiarata(CStr(Tabella), CStr(Origine)))
                    If Tipo Is Nothing Then Tipo = Colonna.DaDichiarazione(Nome, Dichiarazione(Sql, Nome))
                    If Tipo Is Nothing AndAlso Tipi.ContainsKey(Nome) AndAlso Tipi(Nome) IsNot Nothing Then Tipo = Tipi(Nome).Con(Nome)
                    If Tipo Is Nothing Then
                        Try
                            Tipo = Colonna.DaDichiarazione(Nome, Lettore.GetDataTypeName(c))
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                    If Tipo Is Nothing Then
                        Dim Primo = Righe.Select(Function(r) r(c)).FirstOrDefault(Function(v) Not TypeOf v Is DBNull)
                        Tipo = Colonna.DaValore(Nome, Primo)
                    End If
                    Elenco.Add(Tipo)
                Next
                Risposta.Colonne(Elenco)
                For Each Riga In Righe
                    Risposta.Riga(Elenco, Riga)
                Next
                Return Righe.Count
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The whole declared type ("decimal(18,2)") of a column of the tables the query reads: the
    ''' reader gives the type's name only, without its precision and scale.
    ''' </summary>
    Private Function Dichiarazione(Sql As String, Nome As String) As String
        For Each Tabella As Match In Regex.Matches(Sql, "\b(FROM|JOIN)\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
            Dim Tipo = Dichiarata(Tabella.Groups(2).Value, Nome)
            If Tipo IsNot Nothing Then Return Tipo
        Next
        Return Nothing
    End Function

    Private Function Dichiarata(Tabella As String, Nome As String) As String
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = "SELECT type FROM pragma_table_info($t) WHERE name = $c COLLATE NOCASE"
            Comando.Parameters.AddWithValue("$t", Tabella)
            Comando.Parameters.AddWithValue("$c", Nome)
            Return CStr(Comando.ExecuteScalar)
        End Using
    End Function

    ''' <summary>SQLite's error as the SQL Server error the program would meet.</summary>
    Private Sub Errore(ex As SqliteException, Risposta As Tds)
        Dim Testo = ex.Message
        Dim Tabella = Regex.Match(Testo, "no such table: ([\w.]+)")
        Dim Campo = Regex.Match(Testo, "no such column: ([\w.]+)")
        If Tabella.Success Then
            Risposta.Errore(208, "Invalid object name '" & Tabella.Groups(1).Value & "'.")
        ElseIf Campo.Success Then
            Risposta.Errore(207, "Invalid column name '" & Campo.Groups(1).Value & "'.")
        ElseIf Testo.Contains("UNIQUE constraint failed") Then
            ' Every SQLite UNIQUE failure becomes 2627 here; SQL Server raises 2601 instead when
            ' the duplicate hits a unique index rather than a PRIMARY KEY or UNIQUE constraint.
            Risposta.Errore(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. " & Testo)
        ElseIf Testo.Contains("already exists") Then
            ' The message carries SQLite's text after the fixed words, where SQL Server puts the
            ' object's quoted name after "named".
            Risposta.Errore(2714, "There is already an object named in the database. " & Testo)
        Else
            ' Every other SQLite error becomes 102 with SQLite's own message, where SQL Server
            ' raises a number and text specific to the fault.
            Risposta.Errore(102, Testo)
        End If
        Risposta.Done(&H2, 0, 0, Token)
    End Sub
End Class

''' <summary>A server error with its SQL Server number.</summary>
Public Class ErroreSql
    Inherits Exception
    Public ReadOnly Numero As Integer
    Public Sub New(vNumero As Integer, Messaggio As String)
        MyBase.New(Messaggio)
        Numero = vNumero
    End Sub
End Class

''' <summary>A value handed to a procedure: by name or by position, in or out.</summary>
Public Class Argomento
    Public Nome As String
    Public Valore As Object
    Public Uscita As Boolean
    Public Predefinito As Boolean
    Public Variabile As String
    Public Tipo As Colonna
End Class
