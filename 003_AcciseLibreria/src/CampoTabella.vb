' Describes one column of a database table, giving its name, SqlDbType, whether it belongs to the
' primary key, size, precision, scale and an optional default value. cTabella reads these fields
' to build a SqlParameter for each column and to collect the primary key columns. The constructors
' chain from the shortest overload to the full one. Each shorter overload fills the missing values
' with False, zero sizes and an empty, absent default.
Imports System.Data.SqlClient

Public Class CampoTabella
  Private mNome As String
  Private mTipo As SqlDbType
  Private mChiavePrimaria As Boolean
  Private mDimensione As Integer
  Private mPrecisione As Byte
  Private mDecimali As Byte
  ''' <summary>
  ''' Holds the default text exactly as it was given; only the ValoreDefault getter cleans it up.
  ''' </summary>
  Private mValoreDefault As String
  ''' <summary>
  ''' Kept separately from the default text and never derived from it, so callers must keep the two
  ''' consistent.
  ''' </summary>
  Private mEsisteDefault As Boolean
  Public Property Nome() As String
    Get
      Return mNome
    End Get
    Set(ByVal Value As String)
      mNome = Value
    End Set
  End Property
  Public Property Tipo() As SqlDbType
    Get
      Return mTipo
    End Get
    Set(ByVal Value As SqlDbType)
      mTipo = Value
    End Set
  End Property
  Public Property ChiavePrimaria() As Boolean
    Get
      Return mChiavePrimaria
    End Get
    Set(ByVal Value As Boolean)
      mChiavePrimaria = Value
    End Set
  End Property
  Public Property Dimensione() As Integer
    Get
      Return mDimensione
    End Get
    Set(ByVal Value As Integer)
      mDimensione = Value
    End Set
  End Property
  Public Property Precisione() As Byte
    Get
      Return mPrecisione
    End Get
    Set(ByVal Value As Byte)
      mPrecisione = Value
    End Set
  End Property
  Public Property Decimali() As Byte
    Get
      Return mDecimali
    End Get
    Set(ByVal Value As Byte)
      mDecimali = Value
    End Set
  End Property
  Public Property EsisteDefault() As Boolean
    Get
      Return mEsisteDefault
    End Get
    Set(ByVal Value As Boolean)
      mEsisteDefault = Value
    End Set
  End Property
  ''' <summary>
  ''' The getter removes every "(", ")" and "'" anywhere in the text, so "((0))" reads back as "0"
  ''' and "('N')" as "N". A default whose value itself contains these characters loses them. The
  ''' setter stores the text unchanged.
  ''' </summary>
  Public Property ValoreDefault() As String
    Get
      Dim vR As String = mValoreDefault.Replace("(", "")
      vR = vR.Replace(")", "")
      vR = vR.Replace("'", "")
      Return vR

    End Get
    Set(ByVal Value As String)
      mValoreDefault = Value
    End Set
  End Property

  ''' <summary>
  ''' Every field keeps its default here, including the default text as Nothing, so ValoreDefault
  ''' must be assigned before it is read.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal vNome As String, ByVal vTipo As SqlDbType)
    Me.New(vNome, vTipo, False)
  End Sub
  Public Sub New(ByVal vNome As String, ByVal vTipo As SqlDbType, ByVal vChiavePrimaria As Boolean)
    Me.New(vNome, vTipo, vChiavePrimaria, 0, 0, 0)
  End Sub
  Public Sub New(ByVal vNome As String, ByVal vTipo As SqlDbType, ByVal vChiavePrimaria As Boolean, ByVal vDimensione As Integer, ByVal vPrecisione As Byte, ByVal vDecimali As Byte)
    Me.New(vNome, vTipo, vChiavePrimaria, vDimensione, vPrecisione, vDecimali, False, "")
  End Sub
  Public Sub New(ByVal vNome As String, vTipo As SqlDbType, ByVal vChiavePrimaria As Boolean, ByVal vDimensione As Integer, ByVal vPrecisione As Byte, ByVal vDecimali As Byte, ByVal vEsisteDefault As Boolean, ByVal vValoreDefault As String)
    mNome = vNome
    mTipo = vTipo
    mChiavePrimaria = vChiavePrimaria
    ' A size of -1 is stored as 30000; every other value, 0 included, is stored unchanged.
    If vDimensione = -1 Then
      mDimensione = 30000
    Else
      mDimensione = vDimensione
    End If
    mPrecisione = vPrecisione
    mDecimali = vDecimali
    mEsisteDefault = vEsisteDefault
    mValoreDefault = vValoreDefault
  End Sub
End Class
