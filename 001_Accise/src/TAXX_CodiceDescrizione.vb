' Maps a code-and-description pair of strings to a LINQ to SQL table through ColumnAttribute
' Storage. A two-argument constructor builds pairs in code, alongside the empty constructor that
' the mapper needs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Oggetto relativo alla tabella per la codifica delle descrizioni
''' </summary>
<Table(Name:="")>
Public Class TAXX_CodiceDescrizione

    ' dichiarazioni locali
    ' campi della tabella (nello stesso ordine)
    Private _Codice As String
    Private _Descrizione As String


    Public Sub New()

    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Codice", CanBeNull:=False)>
    Public Property Codice() As String
        Get
            Return Me._Codice
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._Codice, value) = False)) Then
                Me._Codice = value
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descrizione", CanBeNull:=False)>
    Public Property Descrizione() As String
        Get
            Return Me._Descrizione
        End Get
        Set(ByVal value As String)
            If ((String.Equals(Me._Descrizione, value) = False)) Then
                Me._Descrizione = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigns through the properties rather than the fields, so the setters' change checks run.
    ''' Both fields start as Nothing, so a Nothing argument leaves its field as Nothing.
    ''' </summary>
    Public Sub New(pCodice As String, pDescrizione As String)
        Codice = pCodice
        Descrizione = pDescrizione
    End Sub

End Class
