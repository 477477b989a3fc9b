' Part of the STAND-IN for Microsoft SQL Server (see Server.vb).
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' The stored procedures of a database, kept with their text in the table __procedure of its
''' SQLite file.
''' </summary>
Public Class Catalogo
    Private Const Tabella As String = "CREATE TABLE IF NOT EXISTS __procedure (nome TEXT PRIMARY KEY COLLATE NOCASE, testo TEXT NOT NULL)"

    ''' <summary>
    ''' Only the last part of a dotted name is kept, so dbo.p and the p of any other schema name the
    ''' same procedure, whereas SQL Server keeps a separate procedure in each schema.
    ''' </summary>
    Public Shared Function NomeSemplice(Nome As String) As String
        Return Nome.Split("."c).Last.Trim.Trim("["c, "]"c)
    End Function

    Public Shared Sub Salva(Connessione As SqliteConnection, Testo As String)
        Dim Procedura = New Procedura(Testo)
        Using Comando = Connessione.CreateCommand
            ' A procedure whose name is already stored is replaced without error, whereas SQL
            ' Server's CREATE PROCEDURE fails with error 2714 in that case.
            Comando.CommandText = Tabella & "; INSERT OR REPLACE INTO __procedure (nome, testo) VALUES ($n, $t)"
            Comando.Parameters.AddWithValue("$n", Procedura.Nome)
            Comando.Parameters.AddWithValue("$t", Testo)
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub Elimina(Connessione As SqliteConnection, Nome As String)
        Using Comando = Connessione.CreateCommand
            ' A name that is not stored deletes nothing and raises no error, whereas SQL Server's
            ' DROP PROCEDURE raises error 3701 for it.
            Comando.CommandText = Tabella & "; DELETE FROM __procedure WHERE nome = $n"
            Comando.Parameters.AddWithValue("$n", NomeSemplice(Nome))
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The procedure; error 2812 when the database has none of that name.</summary>
    Public Shared Function Leggi(Connessione As SqliteConnection, Nome As String) As Procedura
        Dim Ris = Cerca(Connessione, Nome)
        If Ris Is Nothing Then Throw New ErroreSql(2812, "Could not find stored procedure '" & NomeSemplice(Nome) & "'.")
        Return Ris
    End Function

    Public Shared Function Cerca(Connessione As SqliteConnection, Nome As String) As Procedura
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = Tabella & "; SELECT testo FROM __procedure WHERE nome = $n"
            Comando.Parameters.AddWithValue("$n", NomeSemplice(Nome))
            Dim Testo = Comando.ExecuteScalar
            Return If(Testo Is Nothing, Nothing, New Procedura(CStr(Testo)))
        End Using
    End Function
End Class

Public Class ParametroProcedura
    Public Nome As String
    Public Dichiarazione As String
    Public Predefinito As String
    Public Uscita As Boolean
End Class

''' <summary>CREATE PROCEDURE name @p type [= default] [OUTPUT], ... AS [BEGIN] body [END].</summary>
Public Class Procedura
    Private Const Opzioni As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Public ReadOnly Nome As String
    Public ReadOnly Parametri As New List(Of ParametroProcedura)
    Public ReadOnly Corpo As String

    Public Sub New(Testo As String)
        Dim m = Regex.Match(Testo.Trim, "^CREATE\s+PROCEDURE\s+((\[[^\]]+\]|\w+)(\s*\.\s*(\[[^\]]+\]|\w+))?)(.*)$", Opzioni)
        If Not m.Success Then Throw New ErroreSql(156, "Incorrect syntax near the keyword 'PROCEDURE'.")
        Nome = Catalogo.NomeSemplice(m.Groups(1).Value)
        Dim Resto = m.Groups(5).Value
        ' The parameter list ends at the first AS that stands outside strings and parentheses.
        Dim Fine = Traduttore.Livelli(Resto).Where(Function(p) p.Value = 0 AndAlso Regex.IsMatch(Resto.Substring(p.Key), "^\sAS\s", Opzioni)).
            Select(Function(p) p.Key).DefaultIfEmpty(-1).First
        If Fine < 0 Then Throw New ErroreSql(156, "Incorrect syntax near the keyword 'AS'.")
        Dim Elenco = Resto.Substring(0, Fine).Trim
        If Elenco.StartsWith("(") AndAlso Elenco.EndsWith(")") Then Elenco = Elenco.Substring(1, Elenco.Length - 2)
        For Each Parte In Esecutore.DividiVirgole(Elenco)
            Dim p = Regex.Match(Parte.Trim, "^(@\w+)\s+(AS\s+)?([\w\s]+?(\([\d\s,]+\)|\(\s*max\s*\))?)(\s*=\s*(.+?))?(\s+(OUT|OUTPUT))?(\s+READONLY)?$", Opzioni)
            Parametri.Add(New ParametroProcedura With {.Nome = p.Groups(1).Value, .Dichiarazione = p.Groups(3).Value.Trim,
                          .Predefinito = If(p.Groups(6).Success, p.Groups(6).Value.Trim, Nothing), .Uscita = p.Groups(7).Success})
        Next
        Dim Testo2 = Resto.Substring(Fine).Trim.Substring(2).Trim
        Dim Blocco = Regex.Match(Testo2, "^BEGIN\b(.*)\bEND\s*;?\s*$", Opzioni)
        Corpo = If(Blocco.Success, Blocco.Groups(1).Value, Testo2)
    End Sub

    ''' <summary>
    ''' Runs the body with the arguments bound to the parameters (by name, else by position;
    ''' DEFAULT or a missing one takes the declared default). Output arguments get the final
    ''' values. Returns the RETURN status.
    ''' </summary>
    Public Function Esegui(Connessione As SqliteConnection, Argomenti As List(Of Argomento), Risposta As Tds) As Integer
        Dim Contesto As New Esecutore(Connessione, True)
        Dim Legati As New Dictionary(Of ParametroProcedura, Argomento)
        For i = 0 To Argomenti.Count - 1
            Dim a = Argomenti(i)
            Dim p = If(a.Nome IsNot Nothing, Parametri.FirstOrDefault(Function(x) x.Nome.Equals(a.Nome, StringComparison.OrdinalIgnoreCase)), If(i < Parametri.Count, Parametri(i), Nothing))
            ' An extra positional argument has no name, so it gets this error 8145 with an empty
            ' name, whereas SQL Server reports error 8144 for too many arguments.
            If p Is Nothing Then Throw New ErroreSql(8145, a.Nome & " is not a parameter for procedure " & Nome & ".")
            Legati(p) = a
        Next
        For Each p In Parametri
            Dim a As Argomento = Nothing
            Dim Valore As Object
            If Legati.TryGetValue(p, a) AndAlso Not a.Predefinito Then
                Valore = a.Valore
            ElseIf a IsNot Nothing AndAlso a.Uscita AndAlso p.Predefinito Is Nothing Then
                ' An output parameter given no value starts as NULL.
                Valore = DBNull.Value
            ElseIf p.Predefinito IsNot Nothing Then
                Using Comando = Connessione.CreateCommand
                    Comando.CommandText = "SELECT " & Traduttore.Traduci("SELECT " & p.Predefinito).Substring(7)
                    Valore = If(Comando.ExecuteScalar, DBNull.Value)
                End Using
            Else
                Throw New ErroreSql(201, "Procedure or function '" & Nome & "' expects parameter '" & p.Nome & "', which was not supplied.")
            End If
            Contesto.Variabili(p.Nome) = Valore
            Contesto.Tipi(p.Nome) = Colonna.DaDichiarazione(p.Nome, p.Dichiarazione)
        Next
        Contesto.Esegui(Corpo, Risposta)
        For Each Coppia In Legati.Where(Function(x) x.Key.Uscita AndAlso x.Value.Uscita)
            Coppia.Value.Valore = Contesto.Variabili(Coppia.Key.Nome)
        Next
        Return Contesto.Stato
    End Function
End Class
