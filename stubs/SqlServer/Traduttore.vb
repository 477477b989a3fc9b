Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' Turns the T-SQL the program sends into SQLite's, only where SQLite does not already accept
''' it: schema prefixes, N'' literals, ISNULL, @@VERSION, SET options, the sys.objects guards of
''' DROP, and the SQL Server clauses of CREATE TABLE (IDENTITY, CLUSTERED, ON [PRIMARY], WITH).
''' </summary>
Public Class Traduttore
    Public Const Versione As String = "Microsoft SQL Server 2008 (RTM) - 10.00.1600.22 (X64) Standard Edition (stand-in)"
    Private Const Opzioni As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    Public Shared Sub RegistraFunzioni(Connessione As SqliteConnection)
        Connessione.CreateFunction("GETDATE", Function() DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture))
    End Sub

    ''' <summary>Splits a batch at the semicolons that stand outside strings, names and comments.</summary>
    Public Shared Function Dividi(Batch As String) As List(Of String)
        Dim Ris As New List(Of String)
        Dim Corrente As New StringBuilder
        Dim i = 0
        While i < Batch.Length
            Dim c = Batch(i)
            If c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim Fine = If(c = "["c, "]"c, c)
                Dim j = Batch.IndexOf(Fine, i + 1)
                If j < 0 Then j = Batch.Length - 1
                Corrente.Append(Batch, i, j - i + 1)
                i = j + 1
                Continue While
            End If
            If c = "-"c AndAlso i + 1 < Batch.Length AndAlso Batch(i + 1) = "-"c Then
                Dim j = Batch.IndexOf(vbLf, i)
                If j < 0 Then j = Batch.Length
                i = j
                Continue While
            End If
            If c = ";"c Then
                Ris.Add(Corrente.ToString)
                Corrente.Clear()
            Else
                Corrente.Append(c)
            End If
            i += 1
        End While
        Ris.Add(Corrente.ToString)
        Return Ris.Where(Function(s) s.Trim > "").ToList
    End Function

    ''' <summary>The statement in SQLite's dialect; Nothing for one that is accepted and ignored.</summary>
    Public Shared Function Traduci(Istruzione As String) As String
        Dim s = Istruzione.Trim
        ' SET options (NOCOUNT, ANSI_NULLS, FMTONLY, NO_BROWSETABLE, ...) change nothing here.
        If Regex.IsMatch(s, "^SET\s+[A-Z_]", Opzioni) Then Return Nothing
        s = Regex.Replace(s, "(\[dbo\]|\bdbo)\s*\.\s*", "", Opzioni)
        s = Regex.Replace(s, "(?<![\w'])N'", "'")
        s = Regex.Replace(s, "\bISNULL\s*\(", "IFNULL(", Opzioni)
        s = Regex.Replace(s, "@@VERSION\b", "'" & Versione & "'", Opzioni)

        ' IF EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID('[x]') ...) DROP TABLE [x]
        Dim Guardia = Regex.Match(s, "^IF\s+EXISTS\s*\(.*OBJECT_ID\s*\(\s*'([^']*)'\s*\).*\)\s*DROP\s+(TABLE|VIEW|PROCEDURE|FUNCTION)\s+(.+)$", Opzioni)
        If Guardia.Success Then
            Dim Tipo = Guardia.Groups(2).Value.ToUpperInvariant
            If Tipo = "PROCEDURE" OrElse Tipo = "FUNCTION" Then Return Nothing
            Return "DROP " & Tipo & " IF EXISTS " & Guardia.Groups(3).Value.Trim
        End If

        Dim Top = Regex.Match(s, "^SELECT\s+TOP\s*\(?\s*(\d+)\s*\)?\s+(.*)$", Opzioni)
        If Top.Success Then s = "SELECT " & Top.Groups(2).Value & " LIMIT " & Top.Groups(1).Value

        If Regex.IsMatch(s, "^CREATE\s+TABLE\b", Opzioni) Then s = CreaTabella(s)
        Return s
    End Function

    Private Shared Function CreaTabella(s As String) As String
        s = Regex.Replace(s, "\b(NON)?CLUSTERED\b", "", Opzioni)
        s = Regex.Replace(s, "\bWITH\s*\(\s*(PAD_INDEX|STATISTICS_NORECOMPUTE|IGNORE_DUP_KEY|ALLOW_ROW_LOCKS|ALLOW_PAGE_LOCKS|FILLFACTOR)[^)]*\)", "", Opzioni)
        s = Regex.Replace(s, "\b(TEXTIMAGE_)?ON\s+\[PRIMARY\]", "", Opzioni)
        ' An IDENTITY column becomes SQLite's own counter, which must be the table's key.
        Dim Identita = Regex.Match(s, "(\[?\w+\]?)\s+\[?\w+\]?\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+NOT\s+NULL)?", Opzioni)
        If Identita.Success Then
            s = s.Remove(Identita.Index, Identita.Length).Insert(Identita.Index, Identita.Groups(1).Value & " INTEGER PRIMARY KEY AUTOINCREMENT")
            s = Regex.Replace(s, ",\s*(CONSTRAINT\s+\[?\w+\]?\s+)?PRIMARY\s+KEY\s*\([^)]*\)", "", Opzioni)
        End If
        ' A rowversion gets a value on insert; SQLite has no such column type of its own.
        s = Regex.Replace(s, "\[?\b(timestamp|rowversion)\b\]?(\s+NOT\s+NULL|\s+NULL)?", "$1 DEFAULT (randomblob(8))", Opzioni)
        Return s
    End Function

    ''' <summary>True for a statement that gives a result set.</summary>
    Public Shared Function Interrogazione(s As String) As Boolean
        Return Regex.IsMatch(s, "^\s*(SELECT|WITH|PRAGMA)\b", Opzioni)
    End Function

    ''' <summary>
    ''' The types a query's select list casts its columns to, by result column name: SQLite keeps
    ''' no declared type for an expression, so CAST(x AS decimal(18,2)) AS y is read from the text.
    ''' </summary>
    Public Shared Function TipiCast(s As String) As Dictionary(Of String, String)
        Dim Ris As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim m = Regex.Match(s, "^\s*SELECT\s+(DISTINCT\s+)?(.*)$", Opzioni)
        If Not m.Success Then Return Ris
        Dim Elenco = m.Groups(2).Value
        Dim Livello = 0, Inizio = 0, Fine = Elenco.Length
        Dim Colonne As New List(Of String)
        For i = 0 To Elenco.Length - 1
            Dim c = Elenco(i)
            If c = "("c Then Livello += 1
            If c = ")"c Then Livello -= 1
            If Livello = 0 AndAlso c = ","c Then Colonne.Add(Elenco.Substring(Inizio, i - Inizio)) : Inizio = i + 1
            If Livello = 0 AndAlso Regex.IsMatch(Elenco.Substring(i), "^\sFROM\s", Opzioni) Then Fine = i : Exit For
        Next
        Colonne.Add(Elenco.Substring(Inizio, Fine - Inizio))
        For Each Colonna In Colonne
            Dim Cast = Regex.Match(Colonna.Trim, "^(CAST\s*\(.*\s+AS\s+([\w\s]+(\(\s*\d+\s*(,\s*\d+\s*)?\))?)\s*\))(\s+AS)?\s*\[?(\w*)\]?$", Opzioni)
            If Cast.Success Then Ris(If(Cast.Groups(6).Value > "", Cast.Groups(6).Value, Cast.Groups(1).Value)) = Cast.Groups(2).Value
        Next
        Return Ris
    End Function
End Class

''' <summary>Runs a batch statement by statement and writes what SqlClient expects back.</summary>
Public Class Esecutore
    Private ReadOnly Connessione As SqliteConnection

    Public Sub New(vConnessione As SqliteConnection)
        Connessione = vConnessione
    End Sub

    Public Sub Esegui(Batch As String, Risposta As Tds)
        Dim Istruzioni = Traduttore.Dividi(Batch)
        If Istruzioni.Count = 0 Then Risposta.Done(0, 0, 0) : Exit Sub
        For i = 0 To Istruzioni.Count - 1
            Dim Altre = If(i < Istruzioni.Count - 1, 1, 0)
            Try
                Dim Sql = Traduttore.Traduci(Istruzioni(i))
                If Sql Is Nothing Then
                    Risposta.Done(Altre, 0, 0)
                ElseIf Traduttore.Interrogazione(Sql) Then
                    Risposta.Done(Altre Or &H10, &HC1, Interroga(Sql, Risposta))
                Else
                    Using Comando = Connessione.CreateCommand
                        Comando.CommandText = Sql
                        Dim Righe = Comando.ExecuteNonQuery
                        Risposta.Done(Altre Or If(Righe >= 0, &H10, 0), 0, Math.Max(Righe, 0))
                    End Using
                End If
            Catch ex As SqliteException
                Errore(ex, Risposta)
                Exit Sub
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                Risposta.Errore(8114, "Error converting data type. " & ex.Message)
                Risposta.Done(&H2, 0, 0)
                Exit Sub
            End Try
        Next
    End Sub

    ''' <summary>Sends the result set and returns its row count.</summary>
    Private Function Interroga(Sql As String, Risposta As Tds) As Long
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = Sql
            Using Lettore = Comando.ExecuteReader
                Dim Righe As New List(Of Object())
                While Lettore.Read
                    Dim Valori(Lettore.FieldCount - 1) As Object
                    Lettore.GetValues(Valori)
                    Righe.Add(Valori)
                End While
                Dim Cast = Traduttore.TipiCast(Sql)
                Dim Elenco As New List(Of Colonna)
                For c = 0 To Lettore.FieldCount - 1
                    Dim Nome = Lettore.GetName(c)
                    Dim Colonna As Colonna = Nothing
                    If Cast.ContainsKey(Nome) Then Colonna = Colonna.DaDichiarazione(Nome, Cast(Nome))
                    If Colonna Is Nothing Then Colonna = Colonna.DaDichiarazione(Nome, Dichiarazione(Sql, Nome))
                    If Colonna Is Nothing Then
                        Try
                            Colonna = Colonna.DaDichiarazione(Nome, Lettore.GetDataTypeName(c))
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                    If Colonna Is Nothing Then
                        Dim Primo = Righe.Select(Function(r) r(c)).FirstOrDefault(Function(v) Not TypeOf v Is DBNull)
                        Colonna = Colonna.DaValore(Nome, Primo)
                    End If
                    Elenco.Add(Colonna)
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
        For Each Tabella As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(Sql, "\b(FROM|JOIN)\s+\[?(\w+)\]?", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Using Comando = Connessione.CreateCommand
                Comando.CommandText = "SELECT type FROM pragma_table_info($t) WHERE name = $c COLLATE NOCASE"
                Comando.Parameters.AddWithValue("$t", Tabella.Groups(2).Value)
                Comando.Parameters.AddWithValue("$c", Nome)
                Dim Tipo = Comando.ExecuteScalar
                If Tipo IsNot Nothing Then Return CStr(Tipo)
            End Using
        Next
        Return Nothing
    End Function

    ''' <summary>SQLite's error as the SQL Server error the program would meet.</summary>
    Private Shared Sub Errore(ex As SqliteException, Risposta As Tds)
        Dim Testo = ex.Message
        Dim Tabella = Text.RegularExpressions.Regex.Match(Testo, "no such table: ([\w.]+)")
        Dim Campo = Text.RegularExpressions.Regex.Match(Testo, "no such column: ([\w.]+)")
        If Tabella.Success Then
            Risposta.Errore(208, "Invalid object name '" & Tabella.Groups(1).Value & "'.")
        ElseIf Campo.Success Then
            Risposta.Errore(207, "Invalid column name '" & Campo.Groups(1).Value & "'.")
        ElseIf Testo.Contains("UNIQUE constraint failed") Then
            Risposta.Errore(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. " & Testo)
        ElseIf Testo.Contains("already exists") Then
            Risposta.Errore(2714, "There is already an object named in the database. " & Testo)
        Else
            Risposta.Errore(102, Testo)
        End If
        Risposta.Done(&H2, 0, 0)
    End Sub
End Class
