' Part of the STAND-IN for Microsoft SQL Server (see Server.vb).
Imports Microsoft.Data.Sqlite

''' <summary>
''' The part of SQL Server's catalog the program's scripts read (sys.objects, sys.columns,
''' sys.types, sys.indexes, sys.index_columns, sys.default_constraints) and OBJECT_ID: an
''' in-memory schema "sys" attached to each database, filled from SQLite's own catalog before a
''' statement reads it.
''' </summary>
Public Class Sistema
    Private Shared ReadOnly TipiDiSistema As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase) From {
        {"int", 56}, {"integer", 56}, {"smallint", 52}, {"tinyint", 48}, {"bigint", 127}, {"bit", 104}, {"float", 62}, {"real", 59},
        {"money", 60}, {"smallmoney", 122}, {"datetime", 61}, {"smalldatetime", 58}, {"date", 40}, {"decimal", 106}, {"numeric", 108},
        {"nvarchar", 231}, {"nchar", 239}, {"varchar", 167}, {"char", 175}, {"varbinary", 165}, {"binary", 173}, {"timestamp", 189},
        {"rowversion", 189}, {"uniqueidentifier", 36}, {"text", 35}, {"ntext", 99}, {"image", 34}}

    Public Shared Sub Prepara(Connessione As SqliteConnection)
        ' OBJECT_ID here takes a name only and gives a number for any name, whether or not such an
        ' object exists, whereas SQL Server's OBJECT_ID also takes an object type and returns NULL
        ' for a name with no object.
        Connessione.CreateFunction("OBJECT_ID", Function(Nome As String) If(Nome Is Nothing, CType(Nothing, Integer?), Id(Nome)))
        ' A connection taken again from SQLite's pool has the schema already.
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = "SELECT COUNT(*) FROM pragma_database_list WHERE name = 'sys'"
            If CLng(Comando.ExecuteScalar) > 0 Then Exit Sub
        End Using
        Esegui(Connessione, "ATTACH DATABASE ':memory:' AS sys;" &
            "CREATE TABLE sys.objects (object_id int, name nvarchar(128), type char(2), type_desc nvarchar(60));" &
            "CREATE TABLE sys.columns (object_id int, name nvarchar(128), column_id int, system_type_id tinyint, user_type_id int, max_length smallint, " &
            "precision tinyint, scale tinyint, is_nullable bit, is_identity bit, default_object_id int);" &
            "CREATE TABLE sys.types (system_type_id tinyint, user_type_id int, name nvarchar(128));" &
            "CREATE TABLE sys.indexes (object_id int, index_id int, name nvarchar(128), is_primary_key bit);" &
            "CREATE TABLE sys.index_columns (object_id int, index_id int, column_id int, key_ordinal tinyint);" &
            "CREATE TABLE sys.default_constraints (object_id int, parent_object_id int, parent_column_id int, definition nvarchar(4000));")
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = "INSERT INTO sys.types VALUES ($i, $i, $n)"
            For Each t In TipiDiSistema.Where(Function(x) x.Key <> "integer" AndAlso x.Key <> "rowversion")
                Comando.Parameters.Clear()
                Comando.Parameters.AddWithValue("$i", t.Value)
                Comando.Parameters.AddWithValue("$n", t.Key)
                Comando.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>The object id of a name, as OBJECT_ID gives it: the same for [dbo].[x], dbo.x and x.</summary>
    Public Shared Function Id(Nome As String) As Integer
        ' The schema and the letter case are dropped before hashing, so names in different schemas
        ' share one id, unlike SQL Server, where each object is given its own id rather than one
        ' derived from its name.
        Dim Semplice = Catalogo.NomeSemplice(Nome).ToLowerInvariant
        Dim h As UInteger = 2166136261UI
        For Each c In Semplice
            h = CUInt((CULng(h Xor AscW(c)) * 16777619UL) And &HFFFFFFFFUL)
        Next
        Return CInt(h And &H7FFFFFFFUI)
    End Function

    ''' <summary>Refills the sys tables from the tables, columns and procedures the database holds.</summary>
    Public Shared Sub Aggiorna(Connessione As SqliteConnection)
        Esegui(Connessione, "DELETE FROM sys.objects; DELETE FROM sys.columns; DELETE FROM sys.indexes; DELETE FROM sys.index_columns; DELETE FROM sys.default_constraints;")
        Dim Tabelle As New List(Of String())
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = "SELECT name, type, IFNULL(sql, '') FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite_%' AND name <> '__procedure'"
            Using Lettore = Comando.ExecuteReader
                While Lettore.Read
                    Tabelle.Add({Lettore.GetString(0), Lettore.GetString(1), Lettore.GetString(2)})
                End While
            End Using
        End Using
        For Each t In Tabelle
            Dim Oggetto = Id(t(0))
            ' Only tables, views and the stored procedures added below get sys.objects rows,
            ' whereas SQL Server's sys.objects also lists constraints such as primary keys and
            ' defaults as objects of their own.
            Inserisci(Connessione, "sys.objects", Oggetto, t(0), If(t(1) = "view", "V", "U"), If(t(1) = "view", "VIEW", "USER_TABLE"))
            Dim ChiaveScritta = False
            Using Comando = Connessione.CreateCommand
                Comando.CommandText = "SELECT cid, name, type, [notnull], dflt_value, pk FROM pragma_table_info($t)"
                Comando.Parameters.AddWithValue("$t", t(0))
                Dim Colonne As New List(Of Object())
                Using Lettore = Comando.ExecuteReader
                    While Lettore.Read
                        Dim v(5) As Object
                        Lettore.GetValues(v)
                        Colonne.Add(v)
                    End While
                End Using
                For Each c In Colonne
                    Dim Numero = CInt(CLng(c(0))) + 1
                    Dim Nome = CStr(c(1))
                    Dim Dichiarazione = CStr(c(2)).Replace("[", "").Replace("]", "")
                    Dim Base = Dichiarazione.Split("("c)(0).Trim
                    Dim Tipo = Colonna.DaDichiarazione(Nome, Dichiarazione)
                    Dim Parametro = Text.RegularExpressions.Regex.Match(Dichiarazione, "\(\s*(\d+|max)")
                    Dim Lunghezza = Misura(Base, If(Parametro.Success, Parametro.Groups(1).Value, ""), If(Tipo Is Nothing, 18, Tipo.Precisione))
                    Dim Precisione = If(Tipo IsNot Nothing AndAlso Tipo.Tipo = TipoColonna.Decimal, Tipo.Precisione, PrecisioneDi(Base))
                    Dim Scala = If(Tipo IsNot Nothing AndAlso Tipo.Tipo = TipoColonna.Decimal, Tipo.Scala, CByte(If(Base.ToLowerInvariant = "datetime", 3, 0)))
                    Dim Identita = CLng(c(5)) > 0 AndAlso t(2).ToUpperInvariant.Contains("AUTOINCREMENT") AndAlso Base.ToLowerInvariant = "integer"
                    Dim Predefinito = If(TypeOf c(4) Is DBNull OrElse Identita OrElse Base.ToLowerInvariant = "timestamp", 0, Id(t(0) & "." & Nome & ".DF"))
                    Dim IdTipo As Integer = 0
                    TipiDiSistema.TryGetValue(Base, IdTipo)
                    Inserisci(Connessione, "sys.columns", Oggetto, Nome, Numero, IdTipo, IdTipo, Lunghezza, Precisione, Scala,
                              If(CLng(c(3)) = 0 AndAlso CLng(c(5)) = 0, 1, 0), If(Identita, 1, 0), Predefinito)
                    If Predefinito <> 0 Then Inserisci(Connessione, "sys.default_constraints", Predefinito, Oggetto, Numero, "(" & CStr(c(4)) & ")")
                    ' Only primary key columns produce index rows, whereas SQL Server's
                    ' sys.indexes also has a heap or clustered row for every table and a row for
                    ' each of its other indexes.
                    If CLng(c(5)) > 0 Then
                        If Not ChiaveScritta Then Inserisci(Connessione, "sys.indexes", Oggetto, 1, "PK_" & t(0), 1) : ChiaveScritta = True
                        Inserisci(Connessione, "sys.index_columns", Oggetto, 1, Numero, CLng(c(5)))
                    End If
                Next
            End Using
        Next
        Esegui(Connessione, "CREATE TABLE IF NOT EXISTS main.__procedure (nome TEXT PRIMARY KEY COLLATE NOCASE, testo TEXT NOT NULL)")
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = "SELECT nome FROM main.__procedure"
            Dim Procedure As New List(Of String)
            Using Lettore = Comando.ExecuteReader
                While Lettore.Read
                    Procedure.Add(Lettore.GetString(0))
                End While
            End Using
            For Each p In Procedure
                Inserisci(Connessione, "sys.objects", Id(p), p, "P", "SQL_STORED_PROCEDURE")
            Next
        End Using
    End Sub

    ''' <summary>max_length in bytes, as SQL Server keeps it (-1 for the MAX types).</summary>
    Private Shared Function Misura(Base As String, Parametro As String, Precisione As Integer) As Integer
        Dim n = If(Parametro = "", 1, If(Parametro.ToLowerInvariant = "max", -1, Integer.Parse(Parametro)))
        Select Case Base.ToLowerInvariant
            Case "nvarchar", "nchar" : Return If(n = -1, -1, n * 2)
            Case "varchar", "char", "varbinary", "binary" : Return n
            Case "int", "integer", "real", "smalldatetime", "smallmoney" : Return 4
            Case "smallint" : Return 2
            Case "tinyint", "bit" : Return 1
            Case "bigint", "float", "money", "datetime", "timestamp", "rowversion" : Return 8
            Case "date" : Return 3
            Case "uniqueidentifier" : Return 16
            Case "decimal", "numeric" : Return If(Precisione <= 9, 5, If(Precisione <= 19, 9, If(Precisione <= 28, 13, 17)))
            Case Else : Return 16
        End Select
    End Function

    Private Shared Function PrecisioneDi(Base As String) As Byte
        Select Case Base.ToLowerInvariant
            Case "int", "integer" : Return 10
            Case "smallint" : Return 5
            Case "tinyint" : Return 3
            Case "bigint", "money" : Return 19
            Case "bit" : Return 1
            Case "float" : Return 53
            Case "real" : Return 24
            Case "datetime" : Return 23
            Case Else : Return 0
        End Select
    End Function

    Private Shared Sub Inserisci(Connessione As SqliteConnection, Tabella As String, ParamArray Valori() As Object)
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = "INSERT INTO " & Tabella & " VALUES (" & String.Join(", ", Valori.Select(Function(v, i) "$p" & i)) & ")"
            For i = 0 To Valori.Length - 1
                Comando.Parameters.AddWithValue("$p" & i, Valori(i))
            Next
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub Esegui(Connessione As SqliteConnection, Sql As String)
        Using Comando = Connessione.CreateCommand
            Comando.CommandText = Sql
            Comando.ExecuteNonQuery()
        End Using
    End Sub
End Class
