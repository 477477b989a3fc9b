' Part of the STAND-IN for Microsoft SQL Server (see Server.vb).
Imports System.Globalization

''' <summary>A TDS token stream as SqlClient reads it (TDS 7.2 and later layouts).</summary>
Public Class Tds
    Private ReadOnly Dati As New MemoryStream
    ''' <summary>SQL_Latin1_General_CP1_CI_AS: LCID 1033, code page 1252.</summary>
    Public Shared ReadOnly Collazione As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Latino As Encoding = Encoding.GetEncoding(1252)

    Public Function ToArray() As Byte()
        Return Dati.ToArray
    End Function

    Public Sub Byte1(b As Byte)
        Dati.WriteByte(b)
    End Sub
    Public Sub Bytes(b As Byte())
        Dati.Write(b, 0, b.Length)
    End Sub
    Public Sub UShort2(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v)))
    End Sub
    Public Sub Int4(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub BVarchar(s As String)
        Byte1(CByte(s.Length))
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarchar(s As String)
        UShort2(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>Writes a token whose body is preceded by its length (USHORT).</summary>
    Private Sub ConLunghezza(Token As Byte, Corpo As Action(Of Tds))
        Dim Interno As New Tds
        Corpo(Interno)
        Dim b = Interno.ToArray
        Byte1(Token)
        UShort2(b.Length)
        Bytes(b)
    End Sub

    Public Sub EnvChange(Tipo As Byte, Nuovo As String, Vecchio As String)
        ConLunghezza(&HE3, Sub(t)
                               t.Byte1(Tipo)
                               t.BVarchar(Nuovo)
                               t.BVarchar(Vecchio)
                           End Sub)
    End Sub

    Public Sub EnvChangeCollazione()
        ConLunghezza(&HE3, Sub(t)
                               t.Byte1(7)
                               t.Byte1(CByte(Collazione.Length))
                               t.Bytes(Collazione)
                               t.Byte1(0)
                           End Sub)
    End Sub

    ''' <summary>LOGINACK of SQL Server 2008 (TDS 7.3B, version 10.0.1600).</summary>
    Public Sub LoginAck()
        ConLunghezza(&HAD, Sub(t)
                               t.Byte1(1)
                               t.Bytes({&H73, &HB, &H0, &H3})
                               t.BVarchar("Microsoft SQL Server")
                               t.Bytes({10, 0, 6, &H40})
                           End Sub)
    End Sub

    ''' <summary>DONE (&amp;HFD), DONEINPROC (&amp;HFF) or DONEPROC (&amp;HFE).</summary>
    Public Sub Done(Stato As Integer, Comando As Integer, Righe As Long, Optional Token As Byte = &HFD)
        Byte1(Token)
        UShort2(Stato)
        UShort2(Comando)
        Bytes(BitConverter.GetBytes(Righe))
    End Sub

    Public Sub Errore(Numero As Integer, Messaggio As String, Optional Classe As Byte = 16)
        ConLunghezza(&HAA, Sub(t)
                               t.Int4(Numero)
                               t.Byte1(1)
                               t.Byte1(Classe)
                               t.UsVarchar(Messaggio)
                               ' The server name, the state (1) and the line number (1) are fixed
                               ' here, where SQL Server reports its own name and the line of the
                               ' batch that failed.
                               t.BVarchar("STANDIN")
                               t.BVarchar("")
                               t.Int4(1)
                           End Sub)
    End Sub

    Public Sub Colonne(Elenco As IList(Of Colonna))
        Byte1(&H81)
        UShort2(Elenco.Count)
        For Each c In Elenco
            Int4(If(c.Tipo = TipoColonna.Timestamp, 80, 0))
            UShort2(&H9)
            TipoInfo(c)
            BVarchar(c.Nome)
        Next
    End Sub

    Public Sub TipoInfo(c As Colonna)
        Select Case c.Tipo
            Case TipoColonna.TinyInt : Byte1(&H26) : Byte1(1)
            Case TipoColonna.SmallInt : Byte1(&H26) : Byte1(2)
            Case TipoColonna.Int : Byte1(&H26) : Byte1(4)
            Case TipoColonna.BigInt : Byte1(&H26) : Byte1(8)
            Case TipoColonna.Bit : Byte1(&H68) : Byte1(1)
            Case TipoColonna.Float : Byte1(&H6D) : Byte1(8)
            Case TipoColonna.Money : Byte1(&H6E) : Byte1(8)
            Case TipoColonna.DateTime : Byte1(&H6F) : Byte1(8)
            ' Every DECIMALN value travels in 17 bytes here, whatever the precision, where SQL
            ' Server sizes it by precision at 5, 9, 13 or 17 bytes.
            Case TipoColonna.Decimal : Byte1(&H6A) : Byte1(17) : Byte1(c.Precisione) : Byte1(c.Scala)
            ' Every character and binary column reports a maximum length of 8000 bytes whatever
            ' its declaration said, where SQL Server reports the declared length; Valore cuts
            ' nvarchar text to 4000 characters and varchar or char text to 8000 to stay within
            ' that limit.
            Case TipoColonna.NVarChar : Byte1(&HE7) : UShort2(8000) : Bytes(Collazione)
            Case TipoColonna.VarChar : Byte1(&HA7) : UShort2(8000) : Bytes(Collazione)
            Case TipoColonna.Char : Byte1(&HAF) : UShort2(8000) : Bytes(Collazione)
            Case TipoColonna.VarBinary : Byte1(&HA5) : UShort2(8000)
            Case TipoColonna.Timestamp : Byte1(&HA5) : UShort2(8)
        End Select
    End Sub

    Public Sub ReturnStatus(Valore As Integer)
        Byte1(&H79)
        Int4(Valore)
    End Sub

    ''' <summary>RETURNVALUE of an output parameter, in the type the caller declared.</summary>
    Public Sub ReturnValue(Ordinale As Integer, c As Colonna, v As Object)
        Byte1(&HAC)
        UShort2(Ordinale)
        BVarchar(c.Nome)
        Byte1(1)
        Int4(0)
        UShort2(&H9)
        TipoInfo(c)
        Valore(c, v)
    End Sub

    Public Sub Riga(Elenco As IList(Of Colonna), Valori As Object())
        Byte1(&HD1)
        For i = 0 To Elenco.Count - 1
            Valore(Elenco(i), Valori(i))
        Next
    End Sub

    ''' <summary>One value in the column's TDS type; DBNull as the type's null.</summary>
    Public Sub Valore(c As Colonna, v As Object)
        Dim Nullo = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Tipo
            Case TipoColonna.NVarChar, TipoColonna.VarChar, TipoColonna.Char, TipoColonna.VarBinary, TipoColonna.Timestamp
                If Nullo Then UShort2(&HFFFF) : Exit Sub
                Dim b As Byte()
                If c.Tipo = TipoColonna.NVarChar Then
                    b = Encoding.Unicode.GetBytes(Left(Testo(v), 4000))
                ElseIf c.Tipo = TipoColonna.VarChar OrElse c.Tipo = TipoColonna.Char Then
                    b = Latino.GetBytes(Left(Testo(v), 8000))
                Else
                    b = If(TryCast(v, Byte()), Encoding.UTF8.GetBytes(Testo(v)))
                End If
                UShort2(b.Length)
                Bytes(b)
                Exit Sub
        End Select
        If Nullo Then Byte1(0) : Exit Sub
        Select Case c.Tipo
            Case TipoColonna.TinyInt : Byte1(1) : Byte1(CByte(Intero(v)))
            Case TipoColonna.SmallInt : Byte1(2) : Bytes(BitConverter.GetBytes(CShort(Intero(v))))
            Case TipoColonna.Int : Byte1(4) : Bytes(BitConverter.GetBytes(CInt(Intero(v))))
            Case TipoColonna.BigInt : Byte1(8) : Bytes(BitConverter.GetBytes(Intero(v)))
            Case TipoColonna.Bit : Byte1(1) : Byte1(CByte(If(Logico(v), 1, 0)))
            Case TipoColonna.Float : Byte1(8) : Bytes(BitConverter.GetBytes(CDbl(Decimale(v))))
            Case TipoColonna.Money
                Dim n = CLng(Math.Round(Decimale(v) * 10000D))
                Byte1(8)
                Int4(CInt(n >> 32))
                Bytes(BitConverter.GetBytes(CUInt(n And &HFFFFFFFFL)))
            Case TipoColonna.DateTime
                Dim d = Data(v)
                Byte1(8)
                Int4(CInt((d.Date - #1/1/1900#).TotalDays))
                Bytes(BitConverter.GetBytes(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))))
            Case TipoColonna.Decimal
                Dim d = Math.Round(Decimale(v), c.Scala, MidpointRounding.AwayFromZero)
                Dim Scalato = Decimal.Truncate(d * CDec(Math.Pow(10, c.Scala)))
                Dim Parti = Decimal.GetBits(Math.Abs(Scalato))
                Byte1(17)
                Byte1(CByte(If(Scalato < 0, 0, 1)))
                Int4(Parti(0)) : Int4(Parti(1)) : Int4(Parti(2)) : Int4(0)
        End Select
    End Sub

    Private Shared Function Testo(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString(CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Public Shared Function Intero(v As Object) As Long
        If TypeOf v Is String Then Return CLng(Decimal.Parse(CStr(v), CultureInfo.InvariantCulture))
        Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
    End Function

    Public Shared Function Decimale(v As Object) As Decimal
        If TypeOf v Is String Then Return Decimal.Parse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture)
        Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Logico(v As Object) As Boolean
        If TypeOf v Is String Then Return CStr(v) = "1" OrElse String.Equals(CStr(v), "true", StringComparison.OrdinalIgnoreCase)
        Return Intero(v) <> 0
    End Function

    ''' <summary>Dates are kept as text, as Traduttore writes them or as literals give them.</summary>
    Public Shared Function Data(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        Return DateTime.ParseExact(CStr(v).Trim, {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm"},
                                   CultureInfo.InvariantCulture, DateTimeStyles.None)
    End Function

    Private Shared Function Left(s As String, n As Integer) As String
        Return If(s.Length > n, s.Substring(0, n), s)
    End Function
End Class

Public Enum TipoColonna
    Int
    SmallInt
    TinyInt
    BigInt
    Bit
    Float
    Money
    DateTime
    [Decimal]
    NVarChar
    VarChar
    [Char]
    VarBinary
    Timestamp
End Enum

''' <summary>A result column with the SQL Server type SqlClient reads it as.</summary>
Public Class Colonna
    Public Nome As String
    Public Tipo As TipoColonna
    Public Precisione As Byte = 18
    Public Scala As Byte = 0

    ''' <summary>The type of a SQL Server declaration ("decimal(18,2)", "nvarchar(50)"); Nothing when unknown.</summary>
    Public Shared Function DaDichiarazione(Nome As String, Dichiarazione As String) As Colonna
        If String.IsNullOrWhiteSpace(Dichiarazione) Then Return Nothing
        Dim d = Dichiarazione.Trim.ToLowerInvariant.Replace("[", "").Replace("]", "")
        Dim Base = d.Split("("c)(0).Trim
        Dim c As New Colonna With {.Nome = Nome}
        Select Case Base
            Case "int" : c.Tipo = TipoColonna.Int
            Case "smallint" : c.Tipo = TipoColonna.SmallInt
            Case "tinyint" : c.Tipo = TipoColonna.TinyInt
            Case "bigint" : c.Tipo = TipoColonna.BigInt
            Case "bit" : c.Tipo = TipoColonna.Bit
            ' Several types are folded together here. Real travels as an 8-byte float. Date,
            ' smalldatetime and datetime2 travel as datetime. Nchar, ntext, sysname and
            ' uniqueidentifier travel as nvarchar, text as varchar, and binary and image as
            ' varbinary. SQL Server sends each of these in its own TDS type.
            Case "float", "real" : c.Tipo = TipoColonna.Float
            Case "money", "smallmoney" : c.Tipo = TipoColonna.Money
            Case "datetime", "smalldatetime", "date", "datetime2" : c.Tipo = TipoColonna.DateTime
            Case "nvarchar", "nchar", "ntext", "sysname", "uniqueidentifier" : c.Tipo = TipoColonna.NVarChar
            Case "varchar", "text" : c.Tipo = TipoColonna.VarChar
            Case "char" : c.Tipo = TipoColonna.Char
            Case "varbinary", "binary", "image" : c.Tipo = TipoColonna.VarBinary
            Case "timestamp", "rowversion" : c.Tipo = TipoColonna.Timestamp
            Case "decimal", "numeric"
                c.Tipo = TipoColonna.Decimal
                Dim Parametri = d.Substring(Base.Length).Trim(" "c, "("c, ")"c).Split(","c)
                If Parametri(0).Trim > "" Then c.Precisione = Byte.Parse(Parametri(0).Trim)
                If Parametri.Length > 1 Then c.Scala = Byte.Parse(Parametri(1).Trim)
            Case Else : Return Nothing
        End Select
        Return c
    End Function

    ''' <summary>The same type under another name.</summary>
    Public Function Con(vNome As String) As Colonna
        Dim Copia = CType(MemberwiseClone(), Colonna)
        Copia.Nome = vNome
        Return Copia
    End Function

    ''' <summary>The type of a value SQLite gives back, when nothing declares it.</summary>
    Public Shared Function DaValore(Nome As String, v As Object) As Colonna
        Dim c As New Colonna With {.Nome = Nome, .Tipo = TipoColonna.NVarChar}
        If TypeOf v Is Long Then
            c.Tipo = If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, TipoColonna.Int, TipoColonna.BigInt)
        ElseIf TypeOf v Is Double Then
            c.Tipo = TipoColonna.Float
        ElseIf TypeOf v Is Byte() Then
            c.Tipo = TipoColonna.VarBinary
        End If
        Return c
    End Function
End Class
