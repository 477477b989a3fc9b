' Part of the STAND-IN for Microsoft SQL Server (see Server.vb).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' Turns the T-SQL the program sends into SQLite's, only where SQLite does not already accept
''' it: schema prefixes, N'' literals, ISNULL, TOP, @@VERSION, SET options, and the SQL Server
''' clauses of CREATE TABLE (IDENTITY, CLUSTERED, ON [PRIMARY], WITH, timestamp). The sys catalog
''' and IF [NOT] EXISTS are served by Sistema and Esecutore.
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
    ''' Each character of Testo from Inizio that stands outside string literals, with the depth of
    ''' parentheses after it: where a list item, a clause or a parenthesis ends.
    ''' </summary>
    Public Shared Iterator Function Livelli(Testo As String, Optional Inizio As Integer = 0) As IEnumerable(Of KeyValuePair(Of Integer, Integer))
        Dim Livello = 0, Stringa = False
        For i = Inizio To Testo.Length - 1
            Dim c = Testo(i)
            If c = "'"c Then Stringa = Not Stringa
            If Stringa Then Continue For
            If c = "("c Then Livello += 1
            If c = ")"c Then Livello -= 1
            Yield New KeyValuePair(Of Integer, Integer)(i, Livello)
        Next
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
        Dim Inizio = 0, Fine = Elenco.Length
        Dim Colonne As New List(Of String)
        For Each p In Livelli(Elenco).Where(Function(x) x.Value = 0)
            If Elenco(p.Key) = ","c Then Colonne.Add(Elenco.Substring(Inizio, p.Key - Inizio)) : Inizio = p.Key + 1
            If Regex.IsMatch(Elenco.Substring(p.Key), "^\sFROM\s", Opzioni) Then Fine = p.Key : Exit For
        Next
        Colonne.Add(Elenco.Substring(Inizio, Fine - Inizio))
        For Each Colonna In Colonne
            Dim Cast = Regex.Match(Colonna.Trim, "^(CAST\s*\(.*\s+AS\s+([\w\s]+(\(\s*\d+\s*(,\s*\d+\s*)?\))?)\s*\))(\s+AS)?\s*\[?(\w*)\]?$", Opzioni)
            If Cast.Success Then Ris(If(Cast.Groups(6).Value > "", Cast.Groups(6).Value, Cast.Groups(1).Value)) = Cast.Groups(2).Value
        Next
        Return Ris
    End Function
End Class
