Imports System.Text
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Holds one SqlConnection together with the server and database names it was built from. It runs
''' the script files and XML files in the SQL folder to create and fill the database, and it has
''' helpers that run procedures and plain SQL. Some helpers put the connection back in its previous
''' open or closed state; the others always close it.
''' </summary>
Public Class cDB
  ''' <summary>
  ''' CreaOggetti, CreaOggettiAzienda, CreaOggettiArcproc and CaricaDati raise this event in a fixed
  ''' order. First Nome is "Inizio" and Numero is the count of files found, skipped files included.
  ''' Then it is raised once for each processed file, with the file's path and the three digits
  ''' after "SQL\". Last, Nome is "Fine" and Numero is 0. Tipo is "Tabelle", "Stored procedure" or
  ''' "Insert".
  ''' </summary>
  Public Event CreaOggettoDB(ByVal Tipo As String, ByVal Nome As String, ByVal Numero As Integer)

  ''' <summary>
  ''' Holds either the bare server name or "server\instance". When the object is built from a
  ''' connection string, it holds that string's Data Source.
  ''' </summary>
  Private mNomeServerSQL As String
  Private mNomeIstanzaSQL As String
  ''' <summary>
  ''' Only the name-based constructors set this field and mNomeIstanzaSQL; the connection-string
  ''' constructors leave both as Nothing.
  ''' </summary>
  Private mNomeServerSQLSenzaIstanza As String
  Private mNomeDbSQL As String
  ''' <summary>
  ''' Stays Nothing after the parameterless constructor, and whenever the server or database name is
  ''' empty. Instance methods that use it therefore need NomeDbSQL to be assigned first.
  ''' </summary>
  Private mConnessione As SqlConnection
  Private mDbPrincipale As Boolean
  ''' <summary>
  ''' Only CreaOggetti sets this, to the version prefix of the last table script it ran; otherwise
  ''' it stays 0.
  ''' </summary>
  Private mVersioneDB As Short
  Private mPercorso As String
  Private mVersioneSQL As Integer

  Public Sub New()
    ' Server and database are empty, so the four-argument constructor creates no connection.
    Me.New("", "", "", False)
  End Sub

  Public Sub New(ByVal vStringaConnessione As String)
    Me.New(vStringaConnessione, False)
  End Sub

  Public Sub New(ByVal vStringaConnessione As String, ByVal vDbProcedura As Boolean)
    Me.New(vStringaConnessione, vDbProcedura, False)
  End Sub

  ''' <summary>
  ''' Builds the connection from a full connection string and also sets up the database. With
  ''' vDbProcedura set, only the 9*.sql scripts run. Otherwise the listed objects are dropped if
  ''' vSvuotaDB is set, the other scripts run, and the XML data is loaded. Each step opens and
  ''' closes the connection itself.
  ''' </summary>
  Public Sub New(ByVal vStringaConnessione As String, ByVal vDbProcedura As Boolean, ByVal vSvuotaDB As Boolean)
    mConnessione = New SqlConnection(vStringaConnessione)
    ' DataSource and Database are parsed from the string; the connection is not opened here.
    mNomeServerSQL = mConnessione.DataSource
    mNomeDbSQL = mConnessione.Database
    If vDbProcedura Then
      CreaOggettiArcproc()
    Else
      If vSvuotaDB Then
        CancellaOggetti()
      End If
      ' CreaOggettiAzienda shows and skips a failing batch and still returns True. Only an error
      ' outside the batches, such as a missing SQL folder, prevents CaricaDati.
      If CreaOggettiAzienda() Then
        CaricaDati()
      End If
    End If
    ' Earlier steps have closed the connection, so the scalar helper reopens it for the @@VERSION
    ' query and closes it again.
    LeggeVersione()
  End Sub

  Public Sub New(ByVal vNomeServer As String, ByVal vNomeIstanza As String)
    Me.New(vNomeServer, vNomeIstanza, "", False)
  End Sub

  Public Sub New(ByVal vNomeServer As String, ByVal vNomeIstanza As String, ByVal vNomeDB As String)
    Me.New(vNomeServer, vNomeIstanza, vNomeDB, False)
  End Sub

  ''' <summary>
  ''' Builds an integrated-security connection from names. For example, server "SRV01", instance
  ''' "SQLEXPRESS" and database "Accise" give "Data Source=SRV01\SQLEXPRESS;Initial
  ''' Catalog=Accise;Integrated Security=True".
  ''' </summary>
  Public Sub New(ByVal vNomeServer As String, ByVal vNomeIstanza As String, ByVal vNomeDB As String, ByVal vDbProcedura As Boolean)
    Dim Stringa() As String

    'NomeServerSQL
    If vNomeIstanza = "" Then
      ' Senza istanza
      mNomeServerSQL = vNomeServer
    Else
      ' Con istanza
      mNomeServerSQL = vNomeServer & "\" & vNomeIstanza
    End If

    'NomeDBSQL
    mNomeDbSQL = vNomeDB

    'NomeIstanzaSQL (Property)
    mNomeIstanzaSQL = vNomeIstanza

    'NomeServerSQLSenzaIstanza (Property)
    mNomeServerSQLSenzaIstanza = vNomeServer

    ' A string compared with > "" is True when it is non-empty and False when it is empty or
    ' Nothing. The connection and the version query are therefore skipped unless both names are
    ' given.
    If ((mNomeDbSQL > "") AndAlso (mNomeServerSQL > "")) Then
      mConnessione = New SqlConnection("Data Source=" & mNomeServerSQL & ";Initial Catalog=" & mNomeDbSQL & ";Integrated Security=True")
      LeggeVersione()
    End If
  End Sub

  Public Property NomeServerSQL() As String
    Get
      Return mNomeServerSQL
    End Get
    Set(ByVal Value As String)
      ' Setting the server alone does not rebuild the connection; the new name takes effect the
      ' next time NomeDbSQL is assigned.
      mNomeServerSQL = Value
    End Set
  End Property

  Public ReadOnly Property NomeIstanzaSQL() As String
    Get
      Return mNomeIstanzaSQL
    End Get
  End Property

  Public ReadOnly Property NomeServerSQLSenzaIstanza() As String
    Get
      Return mNomeServerSQLSenzaIstanza
    End Get
  End Property

  Public Property NomeDbSQL() As String
    Get
      Return mNomeDbSQL
    End Get
    Set(ByVal Value As String)
      mNomeDbSQL = Value
      ' Replaces the connection with an integrated-security one built from the current server
      ' name. Any other settings from a connection string are dropped, and the previous connection
      ' object is not closed here.
      mConnessione = New SqlConnection("Data Source=" & mNomeServerSQL & ";Initial Catalog=" & mNomeDbSQL & ";Integrated Security=True")
    End Set
  End Property

  Public Property DbPrincipale() As Boolean
    Get
      Return mDbPrincipale
    End Get
    Set(ByVal Value As Boolean)
      mDbPrincipale = Value
    End Set
  End Property

  ''' <summary>
  ''' The returned object is the one every method here uses; most of those methods close it when
  ''' they finish.
  ''' </summary>
  Public ReadOnly Property Connessione() As SqlConnection
    Get
      Return mConnessione
    End Get
  End Property

  Public ReadOnly Property Percorso() As String
    Get
      Return mPercorso
    End Get
  End Property

  Public ReadOnly Property VersioneDB() As Short
    Get
      Return mVersioneDB
    End Get
  End Property

  Public ReadOnly Property VersioneSQL() As Integer
    Get
      Return mVersioneSQL
    End Get
  End Property

  ''' <summary>
  ''' Drops the objects listed in SQL\ElencoOggettiDB.xml, with the path taken relative to the
  ''' current directory. It returns True when the file is missing, because nothing is dropped, and
  ''' also after all rows have been processed.
  ''' </summary>
  Public Function CancellaOggetti() As Boolean
    Dim cmdSQL As SqlCommand
    Dim oggetto As String
    Dim strSQL As String
    Dim Tipo As String
    Dim Dima As DataTable
    Dim Riga As DataRow
    CancellaOggetti = False
    Try
      If mConnessione.State = ConnectionState.Closed Then
        mConnessione.Open()
      End If
      cmdSQL = New SqlCommand
      cmdSQL.Connection = mConnessione
      If File.Exists(Path.Combine("SQL", "ElencoOggettiDB.xml")) Then
        Dima = New DataTable("Oggetto")
        Try
          ' The columns are declared before ReadXml so that each row's values land in NomeOggetto
          ' and TipoOggetto by name.
          Dima.Columns.Add("NomeOggetto", Type.GetType("System.String"))
          Dima.Columns.Add("TipoOggetto", Type.GetType("System.String"))
          Dima.ReadXml(Path.Combine("SQL", "ElencoOggettiDB.xml"))
          For Each Riga In Dima.Rows
            oggetto = Riga("NomeOggetto")
            Tipo = Riga("TipoOggetto")
            ' Type "T" drops only a user table (sys.objects type U) and "P" only a procedure (type
            ' P or PC). Rows with any other type are ignored, and the IF EXISTS guard makes a
            ' missing object a no-op.
            If Tipo = "T" Then
              strSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & oggetto & "]') AND type in (N'U')) "
              strSQL = strSQL & "DROP TABLE [dbo].[" & oggetto & "]"
              cmdSQL.CommandType = CommandType.Text
              cmdSQL.CommandText = strSQL
              ' A failed table drop is shown, and the loop goes on to the next row.
              Try
                cmdSQL.ExecuteNonQuery()
              Catch exSQL As SqlException
                MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
              Catch Ex As Exception
                MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
              End Try
            End If
            If Tipo = "P" Then
              strSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & oggetto & "]') AND type in (N'P', N'PC')) "
              strSQL = strSQL & "DROP PROCEDURE [dbo].[" & oggetto & "]"
              cmdSQL.CommandType = CommandType.Text
              cmdSQL.CommandText = strSQL
              ' A failed procedure drop is not caught here. It leaves the loop and is shown by the
              ' outer handler, the method returns False, and the remaining rows are not processed.
              cmdSQL.ExecuteNonQuery()
            End If
          Next
        Finally
          If Dima IsNot Nothing Then
            Dima.Dispose()
          End If
        End Try
      End If
      CancellaOggetti = True
      cmdSQL.Dispose()
      mConnessione.Close()
    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Runs the versioned table scripts. Each script outside the 9 series whose prefix is above the
  ''' last one run is split into batches and executed. mVersioneDB ends at the last prefix run.
  ''' </summary>
  Public Function CreaOggetti() As Boolean
    Dim cm As New SqlCommand
    Dim CreaDB As TextReader
    Dim strSQL() As String
    Dim strArray(0) As String
    Dim Mani As String
    Dim i As String
    Dim File As String
    Dim VersioneDB As Short

    'Creazione tabelle
    CreaOggetti = False
    Try
      mConnessione.Open()
      cm.Connection = mConnessione
      cm.CommandType = CommandType.Text

      VersioneDB = 0
      ' Leggere solo *.sql
      '  Prendere le tabelle
      '     Prendere versione tabella da nome file
      '     Confrontare con variabile globale + metterla in variabile globale
      strSQL = Directory.GetFiles("SQL", "*.sql")
      RaiseEvent CreaOggettoDB("Tabelle", "Inizio", strSQL.Length)
      ' For Each reads the file array once, when the loop starts. Reusing strSQL below for one
      ' file's batches therefore does not change which files are visited.
      For Each File In strSQL
        If File.Substring(4, 1) <> "9" Then ' XXXX_9XXX.sql = stored che possono variare tempo per tempo
          ' Paths look like "SQL\0012_Nome.sql", so Substring(4, 4) is "0012", which gives 12. A
          ' prefix not above the last one run is skipped: with 0003_A and 0003_B, only the first
          ' one found runs. Files come in GetFiles order, unsorted. A non-numeric prefix makes
          ' CType throw, which ends the whole method.
          If CType(File.Substring(4, 4), Short) > VersioneDB Then
            ' Aprire file
            CreaDB = New StreamReader(File)
            ' Leggere file
            Mani = CreaDB.ReadToEnd()

            ' Splittare Mani
            strArray(0) = vbCr & vbLf & "GO" & vbCr & vbLf
            ' Batches are split only at "GO" standing between two CR LF pairs, and empty pieces
            ' are dropped. For example, "A" CRLF "GO" CRLF "B" gives "A" and "B".
            strSQL = Mani.Split(strArray, StringSplitOptions.RemoveEmptyEntries)

            For Each i In strSQL
              ' Eseguire ognuna di queste come comando SQL
              cm.CommandText = i
              If (cm.CommandText.Trim > "") Then
                ' A failing batch is shown with its file and text, and execution continues, so the
                ' file still counts as run and its version is recorded.
                Try
                  cm.ExecuteNonQuery()
                Catch exSQL As SqlException
                  MessageBox.Show(File & vbCr & vbLf & exSQL.Message & vbCr & vbLf & cm.CommandText, My.Application.Info.ProductName)
                Catch Ex As Exception
                  MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
                End Try
              End If
            Next
            ' Chiudere file
            CreaDB.Close()
            ' Numero is the first three digits of the prefix: "0012" gives "001", which is 1.
            RaiseEvent CreaOggettoDB("Tabelle", File, CType(File.Substring(4, 3), Integer))
            VersioneDB = CType(File.Substring(4, 4), Short)
          End If
        End If
      Next
      RaiseEvent CreaOggettoDB("Tabelle", "Fine", 0)

      CreaOggetti = True
      ' This line is reached only when no exception left the loop; otherwise mVersioneDB keeps its
      ' old value.
      mVersioneDB = VersioneDB

      cm.Dispose()
      mConnessione.Close()

    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message & vbCr & vbLf & cm.CommandText, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Uses the same batch execution as CreaOggetti but without the version check. Every .sql file
  ''' whose first character after "SQL\" is not 9 runs, in GetFiles order, and no version is stored.
  ''' </summary>
  Public Function CreaOggettiAzienda() As Boolean
    Dim cm As SqlCommand
    Dim CreaDB As TextReader
    Dim strSQL() As String
    Dim strArray(0) As String
    Dim Mani As String
    Dim i As String
    Dim File As String

    'Creazione tabelle
    CreaOggettiAzienda = False
    Try
      mConnessione.Open()
      cm = New SqlCommand
      cm.Connection = mConnessione
      cm.CommandType = CommandType.Text

      ' Leggere solo *.sql
      strSQL = Directory.GetFiles("SQL", "*.sql")
      RaiseEvent CreaOggettoDB("Stored procedure", "Inizio", strSQL.Length)
      For Each File In strSQL
        If File.Substring(4, 1) <> "9" Then ' XXXX_9XXX.sql = stored che possono variare tempo per tempo
          ' Aprire file
          CreaDB = New StreamReader(File)
          ' Leggere file
          Mani = CreaDB.ReadToEnd()

          ' Splittare Mani
          strArray(0) = vbCr & vbLf & "GO" & vbCr & vbLf
          strSQL = Mani.Split(strArray, StringSplitOptions.RemoveEmptyEntries)

          For Each i In strSQL
            ' Eseguire ognuna di queste come comando SQL
            cm.CommandText = i
            If (cm.CommandText.Trim > "") Then
              Try
                cm.ExecuteNonQuery()
              Catch exSQL As SqlException
                MessageBox.Show(File & vbCr & vbLf & exSQL.Message & vbCr & vbLf & cm.CommandText, My.Application.Info.ProductName)
              Catch Ex As Exception
                MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
              End Try
            End If
          Next
          ' Chiudere file
          CreaDB.Close()
          RaiseEvent CreaOggettoDB("Stored procedure", File, CType(File.Substring(4, 3), Integer))
        End If
      Next
      RaiseEvent CreaOggettoDB("Stored procedure", "Fine", 0)

      CreaOggettiAzienda = True

      cm.Dispose()
      mConnessione.Close()

    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Runs only the 9*.sql scripts, with no version check. For "SQL\9001_x.sql", Substring(4, 3) is
  ''' "900", so the event's Numero is 900.
  ''' </summary>
  Public Function CreaOggettiArcproc() As Boolean
    Dim cm As SqlCommand
    Dim CreaDB As TextReader
    Dim strSQL() As String
    Dim strArray(0) As String
    Dim Mani As String
    Dim i As String
    Dim File As String

    'Creazione stored procedure
    CreaOggettiArcproc = False
    Try
      mConnessione.Open()
      cm = New SqlCommand
      cm.Connection = mConnessione
      cm.CommandType = CommandType.Text

      ' Leggere solo 9*.sql
      strSQL = Directory.GetFiles("SQL", "9*.sql")
      RaiseEvent CreaOggettoDB("Stored procedure", "Inizio", strSQL.Length)
      For Each File In strSQL
        ' Aprire file
        CreaDB = New StreamReader(File)
        ' Leggere file
        Mani = CreaDB.ReadToEnd()

        ' Splittare Mani
        strArray(0) = vbCr & vbLf & "GO" & vbCr & vbLf
        strSQL = Mani.Split(strArray, StringSplitOptions.RemoveEmptyEntries)

        For Each i In strSQL
          ' Eseguire ognuna di queste come comando SQL
          cm.CommandText = i
          If (cm.CommandText.Trim > "") Then
            Try
              cm.ExecuteNonQuery()
            Catch exSQL As SqlException
              MessageBox.Show(File & vbCr & vbLf & exSQL.Message & vbCr & vbLf & cm.CommandText, My.Application.Info.ProductName)
            Catch Ex As Exception
              MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
            End Try
          End If
        Next
        ' Chiudere file
        CreaDB.Close()
        RaiseEvent CreaOggettoDB("Stored procedure", File, CType(File.Substring(4, 3), Integer))
      Next
      RaiseEvent CreaOggettoDB("Stored procedure", "Fine", 0)

      CreaOggettiArcproc = True

      cm.Dispose()
      mConnessione.Close()

    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Loads data from the SQL\*.xml files. A file is taken when its prefix digit is 0–8 and its
  ''' version is above the last one loaded. The table name in the file name selects the procedures
  ''' spxm_&lt;name&gt;Sel, Ins and Upd.
  ''' </summary>
  Public Function CaricaDati() As Boolean
    Dim cm As SqlCommand
    Dim cmI As SqlCommand
    Dim cmU As SqlCommand
    Dim Datt As String
    Dim Dima As DataTable
    Dim da As SqlDataAdapter
    Dim File() As String
    Dim pt As SqlParameter
    Dim ptI As SqlParameter
    Dim ptU As SqlParameter
    Dim VersioneXml As Short

    CaricaDati = False
    Try
      If mConnessione.State = ConnectionState.Closed Then
        mConnessione.Open()
      End If
      cm = New SqlCommand
      cm.Connection = mConnessione
      VersioneXml = 0
      cm.CommandType = CommandType.StoredProcedure
      cmI = New SqlCommand
      cmI.Connection = mConnessione
      cmI.CommandType = CommandType.StoredProcedure
      cmU = New SqlCommand
      cmU.Connection = mConnessione
      cmU.CommandType = CommandType.StoredProcedure
      ' Leggere solo *.xml
      '  Prendere versione tabella da nome file
      '  Confrontare con variabile globale + metterla in variabile globale
      File = Directory.GetFiles("SQL", "*.xml")
      ' The versions are taken in ascending name order, which Directory.GetFiles does not give on
      ' every system.
      Array.Sort(File)
      RaiseEvent CreaOggettoDB("Insert", "Inizio", File.Length)
      For Each Datt In File
        If Datt.Substring(4, 1) Like "[0-8]" Then ' Prevedere [0-7] lato server per tabelle comuni
          If CType(Datt.Substring(4, 4), Short) > VersioneXml Then
            Dim nomeTabella As String
            ' Aggiunta tabella
            nomeTabella = Datt.Substring(Datt.IndexOf("_") + 1, Datt.IndexOf(".") - (Datt.IndexOf("_") + 1))
            cm.CommandText = "spxm_" & nomeTabella & "Sel"
            cmI.CommandText = "spxm_" & nomeTabella & "Ins"
            cmU.CommandText = "spxm_" & nomeTabella & "Upd"
            ' DeriveParameters needs the connection opened above. It asks the server for each
            ' procedure's parameters, @RETURN_VALUE included, and the loops below skip that one.
            SqlCommandBuilder.DeriveParameters(cm)
            SqlCommandBuilder.DeriveParameters(cmI)
            SqlCommandBuilder.DeriveParameters(cmU)
            For Each pt In cm.Parameters
              If pt.ParameterName <> "@RETURN_VALUE" Then
                ' SourceColumn is the parameter name without "@", so @Codice binds to the column
                ' Codice. The table's columns must therefore carry the same names as the procedure
                ' parameters.
                pt.SourceColumn = pt.ParameterName.Substring(1)
                ' The select's Int, SmallInt and NVarChar parameters get 0 or ""; parameters of
                ' other types are left without a value.
                If pt.SqlDbType = SqlDbType.Int Then
                  pt.Value = 0
                ElseIf pt.SqlDbType = SqlDbType.SmallInt Then
                  pt.Value = 0
                ElseIf pt.SqlDbType = SqlDbType.NVarChar Then
                  pt.Value = ""
                End If
              End If
            Next
            For Each ptI In cmI.Parameters
              If ptI.ParameterName <> "@RETURN_VALUE" Then
                ptI.SourceColumn = ptI.ParameterName.Substring(1)
              End If
            Next
            For Each ptU In cmU.Parameters
              If ptU.ParameterName <> "@RETURN_VALUE" Then
                ptU.SourceColumn = ptU.ParameterName.Substring(1)
              End If
            Next
            da = New SqlDataAdapter(cm)
            da.InsertCommand = cmI
            da.UpdateCommand = cmU

            Dima = New DataTable(nomeTabella)

            ' Fill loads the current rows unchanged, then ReadXml reads the file's rows into the
            ' same table. Update sends each row by its state: Added rows through the Ins procedure
            ' and Modified rows through Upd. Rows left untouched are not sent.
            da.Fill(Dima)
            Dima.ReadXml(Datt)
            ' An Update error is shown and the loop goes on, so this file's version is still
            ' recorded.
            Try
              da.Update(Dima)
            Catch Ex As Exception
              MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
            End Try

            da.Dispose()
            RaiseEvent CreaOggettoDB("Insert", Datt, CType(Datt.Substring(4, 3), Integer))
            VersioneXml = CType(Datt.Substring(4, 4), Short)
          End If
        End If
      Next

      RaiseEvent CreaOggettoDB("Insert", "Fine", 0)

      CaricaDati = True

      cm.Dispose()
      cmI.Dispose()
      cmU.Dispose()
      mConnessione.Close()

    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Reads the field descriptions of a table through spxm_TrovaCampiTabella and turns each row into
  ''' a CampoTabella, with IdTipo mapped by TipoCampo. The ByRef list is assigned even after an
  ''' error; it then holds the rows converted before the failure.
  ''' </summary>
  Public Shared Function TrovaCampiTabella(ByVal vCN As SqlConnection, ByVal vNomeTabella As String, ByRef vCampiTabella As List(Of CampoTabella)) As Boolean
    Dim cm As New cStored("spxm_TrovaCampiTabella", vCN)
    Dim i As DataRow
    Dim iCampiTabella As List(Of CampoTabella)

    TrovaCampiTabella = False

    cm.Parametri("@NomeTabella").Value = vNomeTabella

    iCampiTabella = New List(Of CampoTabella)

    Try
      For Each i In cm.LeggeTabella().Rows
        ' When IdOggettoDefault is non-zero, the longer constructor form is used, which also
        ' receives True and ValoreDefault.
        If Convert.ToInt32(i.Item("IdOggettoDefault")) <> 0 Then
          iCampiTabella.Add(New CampoTabella(Convert.ToString(i.Item("NomeCampo")), TipoCampo(Convert.ToInt32(i.Item("IdTipo"))), Convert.ToBoolean(i.Item("ChiavePrimaria")), CType(Convert.ToInt16(i.Item("Lunghezza")), Integer), CType(i.Item("Precisione"), Byte), CType(i.Item("Decimali"), Byte), True, Convert.ToString(i.Item("ValoreDefault"))))
        Else
          iCampiTabella.Add(New CampoTabella(Convert.ToString(i.Item("NomeCampo")), TipoCampo(Convert.ToInt32(i.Item("IdTipo"))), Convert.ToBoolean(i.Item("ChiavePrimaria")), CType(Convert.ToInt16(i.Item("Lunghezza")), Integer), CType(i.Item("Precisione"), Byte), CType(i.Item("Decimali"), Byte)))
        End If
      Next

      TrovaCampiTabella = True
    Catch ex As Exception
      MessageBox.Show(ex.Message, My.Application.Info.ProductName)
    End Try

    vCampiTabella = iCampiTabella
  End Function

  ''' <summary>
  ''' Maps an integer type id to an SqlDbType, for example 56 to Int. Both 106 and 108 give Decimal,
  ''' and any id not listed gives Variant.
  ''' </summary>
  Public Shared Function TipoCampo(ByVal vTipo As Integer) As SqlDbType
    Select Case vTipo
      Case 127
        Return SqlDbType.BigInt
      Case 173
        Return SqlDbType.Binary
      Case 104
        Return SqlDbType.Bit
      Case 175
        Return SqlDbType.Char
      Case 61
        Return SqlDbType.DateTime
      Case 106
        Return SqlDbType.Decimal
      Case 62
        Return SqlDbType.Float
      Case 34
        Return SqlDbType.Image
      Case 56
        Return SqlDbType.Int
      Case 60
        Return SqlDbType.Money
      Case 239
        Return SqlDbType.NChar
      Case 99
        Return SqlDbType.NText
      Case 108
        Return SqlDbType.Decimal
      Case 231
        Return SqlDbType.NVarChar
      Case 59
        Return SqlDbType.Real
      Case 58
        Return SqlDbType.SmallDateTime
      Case 52
        Return SqlDbType.SmallInt
      Case 122
        Return SqlDbType.SmallMoney
      Case 231
        Return SqlDbType.NVarChar
      Case 35
        Return SqlDbType.Text
      Case 189
        Return SqlDbType.Timestamp
      Case 48
        Return SqlDbType.TinyInt
      Case 36
        Return SqlDbType.UniqueIdentifier
      Case 165
        Return SqlDbType.VarBinary
      Case 167
        Return SqlDbType.VarChar
      Case 241
        Return SqlDbType.Xml
      Case 40
        Return SqlDbType.Date
      Case 41
        Return SqlDbType.Time
      Case 42
        Return SqlDbType.DateTime2
      Case 43
        Return SqlDbType.DateTimeOffset
      Case Else
        Return SqlDbType.Variant
    End Select
  End Function

  ''' <summary>
  ''' Tests a connection string by opening and closing a throwaway connection, which the Using block
  ''' disposes on every path. Funzioni.Errore is called only when pMessaggio is True; the result is
  ''' False either way.
  ''' </summary>
  Public Shared Function VerificaConnessione(ByVal pConnessione As String, ByVal pMessaggio As Boolean) As Boolean
    Try
      Using cn As New SqlConnection(pConnessione)
        cn.Open()
        cn.Close()
        Return True
      End Using
    Catch Ex As Exception
      If pMessaggio Then
        Funzioni.Errore(Ex, System.Reflection.MethodBase.GetCurrentMethod)
      End If
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Checks for the markers in the order 9.00, 8.00, 10.00. IndexOf &gt; 0 requires the marker to
  ''' appear after the first character. For example, text containing "10.00" but neither "9.00" nor
  ''' "8.00" gives 2008, and no match leaves 0.
  ''' </summary>
  Private Sub LeggeVersione()
    Dim CmdOut As String = ""
    mVersioneSQL = 0
    If ExecuteScalar("SELECT @@VERSION", CmdOut) Then
      If (CmdOut.IndexOf("9.00") > 0) Then
        mVersioneSQL = 2005
      ElseIf (CmdOut.IndexOf("8.00") > 0) Then
        mVersioneSQL = 2000
      ElseIf (CmdOut.IndexOf("10.00") > 0) Then
        mVersioneSQL = 2008
      End If
    End If
  End Sub

  ''' <summary>
  ''' Decodes the version like the instance method, but for any connection. The connection is opened
  ''' only if it was closed, and only then closed again, so a caller's open connection stays open.
  ''' On error Ris stays Nothing, and the result is 0.
  ''' </summary>
  Public Shared Function LeggeVersione(ByVal vCN As SqlConnection) As Integer
    Dim CmdOut As String = ""
    Dim Ris As Object = Nothing
    Dim cm As New SqlCommand("SELECT @@VERSION", vCN)
    Dim _state As ConnectionState

    Try
      _state = vCN.State
      If vCN.State = ConnectionState.Closed Then
        vCN.Open()
      End If
      Ris = cm.ExecuteScalar
    Catch Ex As Exception
      Funzioni.Errore(Ex, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      If _state = ConnectionState.Closed Then
        vCN.Close()
      End If
    End Try

    LeggeVersione = 0
    If Ris IsNot Nothing Then
      CmdOut = Convert.ToString(Ris)
      If (CmdOut.IndexOf("9.00") > 0) Then
        LeggeVersione = 2005
      ElseIf (CmdOut.IndexOf("8.00") > 0) Then
        LeggeVersione = 2000
      ElseIf (CmdOut.IndexOf("10.00") > 0) Then
        LeggeVersione = 2008
      End If
    End If
  End Function

  ''' <summary>
  ''' Runs a procedure and returns its first row. When no row comes back, it returns a new detached
  ''' row; after a failure that row has no columns, because the table was never filled. The
  ''' connection is closed at the end even if it was open before.
  ''' </summary>
  Public Function LeggeRecord(ByVal NomeStored As String, ByVal aPar() As SqlParameter) As DataRow
    Dim cmSQL As SqlCommand
    Dim Dima As DataTable
    Dim da As SqlDataAdapter

    Dima = New DataTable(NomeStored)
    Try
      If mConnessione.State = ConnectionState.Closed Then
        mConnessione.Open()
      End If
      cmSQL = New SqlCommand
      cmSQL.Connection = mConnessione
      cmSQL.CommandType = CommandType.StoredProcedure
      cmSQL.CommandText = NomeStored
      ' AddRange attaches the caller's SqlParameter objects to this command. A SqlParameter can
      ' belong to only one collection, so the same objects cannot be added to another command
      ' later.
      cmSQL.Parameters.AddRange(aPar)

      da = New SqlDataAdapter(cmSQL)
      da.Fill(Dima)
    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try

    If Dima.Rows.Count > 0 Then
      Return Dima.Rows(0)
    Else
      Return Dima.NewRow
    End If
  End Function

  ''' <summary>
  ''' Fills a table from the procedure "sp" &amp; NomeTabella &amp; "Sel", without the "spxm_"
  ''' prefix; for example, "Clienti" calls spClientiSel. The Int, SmallInt, VarChar and NVarChar
  ''' parameters get 0 or "", so the call needs no input from the caller. On error, the returned
  ''' table is empty.
  ''' </summary>
  Public Function LeggeTabella(ByVal NomeTabella As String) As DataTable
    Dim cmSQL As SqlCommand
    Dim Dima As DataTable
    Dim da As SqlDataAdapter
    Dim pt As SqlParameter

    Dima = New DataTable(NomeTabella)
    Try
      If mConnessione.State = ConnectionState.Closed Then
        mConnessione.Open()
      End If
      cmSQL = New SqlCommand
      cmSQL.Connection = mConnessione
      cmSQL.CommandType = CommandType.StoredProcedure
      cmSQL.CommandText = "sp" & NomeTabella & "Sel"
      SqlCommandBuilder.DeriveParameters(cmSQL)
      For Each pt In cmSQL.Parameters
        If pt.ParameterName <> "@RETURN_VALUE" Then
          pt.SourceColumn = pt.ParameterName.Substring(1)
          If pt.SqlDbType = SqlDbType.Int Then
            pt.Value = 0
          ElseIf pt.SqlDbType = SqlDbType.SmallInt Then
            pt.Value = 0
          ElseIf pt.SqlDbType = SqlDbType.VarChar Then
            pt.Value = ""
          ElseIf pt.SqlDbType = SqlDbType.NVarChar Then
            pt.Value = ""
          End If
        End If
      Next
      da = New SqlDataAdapter(cmSQL)
      da.Fill(Dima)
    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
    Finally
      mConnessione.Close()
    End Try

    Return Dima
  End Function

  ''' <summary>
  ''' Runs a procedure for its side effects. The result is True unless an exception was raised; the
  ''' affected row count is not checked. The parameter array becomes attached to this command, as in
  ''' LeggeRecord.
  ''' </summary>
  Public Function SalvaRecord(ByVal NomeStored As String, ByVal aPar() As SqlParameter) As Boolean
    Dim cmSQL As SqlCommand

    SalvaRecord = True
    Try
      If mConnessione.State = ConnectionState.Closed Then
        mConnessione.Open()
      End If
      cmSQL = New SqlCommand
      cmSQL.Connection = mConnessione
      cmSQL.CommandType = CommandType.StoredProcedure
      cmSQL.CommandText = NomeStored
      cmSQL.Parameters.AddRange(aPar)
      cmSQL.ExecuteNonQuery()
    Catch exSQL As SqlException
      MessageBox.Show(exSQL.Message, My.Application.Info.ProductName)
      SalvaRecord = False
    Catch Ex As Exception
      MessageBox.Show(Ex.Message, My.Application.Info.ProductName)
      SalvaRecord = False
    Finally
      mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Builds "SELECT field FROM table WHERE clause" from the strings as given; ("Clienti", "Nome",
  ''' "Id = 5") gives "SELECT Nome FROM Clienti WHERE Id = 5". On failure or NULL it returns False
  ''' with 01/01/1900. Since day and month are both 01, the parse gives the same date in either
  ''' order.
  ''' </summary>
  Public Function LeggiCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String, ByRef Valore As Date) As Boolean
    Dim sQuery As New StringBuilder(500)
    LeggiCampoTabella = True
    sQuery.Append("SELECT " & NomeCampo)
    sQuery.Append(" FROM " & NomeTabella)
    sQuery.Append(" WHERE " & ClausolaWhere)
    If Not ExecuteScalar(sQuery.ToString, Valore) Then
      Valore = Date.Parse("01/01/1900")
      LeggiCampoTabella = False
    End If
  End Function

  ''' <summary>
  ''' Same query as the Date overload; on failure or NULL, Valore is 0 and the result is False.
  ''' </summary>
  Public Function LeggiCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String, ByRef Valore As Short) As Boolean
    Dim sQuery As New StringBuilder(500)
    LeggiCampoTabella = True
    sQuery.Append("SELECT " & NomeCampo)
    sQuery.Append(" FROM " & NomeTabella)
    sQuery.Append(" WHERE " & ClausolaWhere)
    If Not ExecuteScalar(sQuery.ToString, Valore) Then
      Valore = 0
      LeggiCampoTabella = False
    End If
  End Function

  ''' <summary>
  ''' Same query shape, read into a Decimal; on failure or NULL, Valore is 0 and the result is
  ''' False.
  ''' </summary>
  Public Function LeggiCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String, ByRef Valore As Decimal) As Boolean
    Dim sQuery As New StringBuilder(500)
    LeggiCampoTabella = True
    sQuery.Append("SELECT " & NomeCampo)
    sQuery.Append(" FROM " & NomeTabella)
    sQuery.Append(" WHERE " & ClausolaWhere)
    If Not ExecuteScalar(sQuery.ToString, Valore) Then
      Valore = 0
      LeggiCampoTabella = False
    End If
  End Function

  ''' <summary>
  ''' Same query shape, read into a String; on failure or NULL, Valore is "" and the result is
  ''' False.
  ''' </summary>
  Public Function LeggiCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String, ByRef Valore As String) As Boolean
    Dim sQuery As New StringBuilder(500)
    LeggiCampoTabella = True
    sQuery.Append("SELECT " & NomeCampo)
    sQuery.Append(" FROM " & NomeTabella)
    sQuery.Append(" WHERE " & ClausolaWhere)
    If Not ExecuteScalar(sQuery.ToString, Valore) Then
      Valore = ""
      LeggiCampoTabella = False
    End If
  End Function

  ''' <summary>
  ''' Same query shape, read into an Integer; on failure or NULL, Valore is 0 and the result is
  ''' False.
  ''' </summary>
  Public Function LeggiCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String, ByRef Valore As Integer) As Boolean
    Dim sQuery As New StringBuilder(500)
    LeggiCampoTabella = True
    sQuery.Append("SELECT " & NomeCampo)
    sQuery.Append(" FROM " & NomeTabella)
    sQuery.Append(" WHERE " & ClausolaWhere)
    If Not ExecuteScalar(sQuery.ToString, Valore) Then
      Valore = 0
      LeggiCampoTabella = False
    End If
  End Function

  ''' <summary>
  ''' A NULL value gives "" and False. A query that returns no rows yields Nothing rather than
  ''' DBNull, which takes the conversion branch and returns True.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As String, ByRef Valore As String) As Boolean
    Dim Risultato As Object = Nothing
    If ExecuteScalar(ComandoSQL, Risultato) Then
      If Risultato Is DBNull.Value Then
        Valore = ""
        ExecuteScalar = False
      Else
        Valore = CStr(Risultato)
        ExecuteScalar = True
      End If
    Else
      Valore = ""
      ExecuteScalar = False
    End If
  End Function

  ''' <summary>
  ''' A query with no rows yields Nothing, which CInt turns into 0 with True. So 0 with True can
  ''' mean either a stored 0 or no row at all.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As String, ByRef Valore As Integer) As Boolean
    Dim Risultato As Object = Nothing
    If ExecuteScalar(ComandoSQL, Risultato) Then
      If Risultato Is DBNull.Value Then
        Valore = 0
        ExecuteScalar = False
      Else
        Valore = CInt(Risultato)
        ExecuteScalar = True
      End If
    Else
      Valore = 0
      ExecuteScalar = False
    End If
  End Function

  ''' <summary>
  ''' Convert.ToDateTime of Nothing gives DateTime.MinValue, so a query with no rows returns True
  ''' with that value, not 01/01/1900.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As String, ByRef Valore As Date) As Boolean
    Dim Risultato As Object = Nothing
    If ExecuteScalar(ComandoSQL, Risultato) Then
      If Risultato Is DBNull.Value Then
        Valore = Date.Parse("01/01/1900")
        ExecuteScalar = False
      Else
        Valore = Convert.ToDateTime(Risultato)
        ExecuteScalar = True
      End If
    Else
      Valore = Date.Parse("01/01/1900")
      ExecuteScalar = False
    End If
  End Function

  ''' <summary>
  ''' CType narrows the value to Short; a value outside -32768..32767 throws an OverflowException,
  ''' which is not caught here.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As String, ByRef Valore As Short) As Boolean
    Dim Risultato As Object = Nothing
    If ExecuteScalar(ComandoSQL, Risultato) Then
      If Risultato Is DBNull.Value Then
        Valore = 0
        ExecuteScalar = False
      Else
        Valore = CType(Risultato, Short)
        ExecuteScalar = True
      End If
    Else
      Valore = 0
      ExecuteScalar = False
    End If
  End Function

  Public Function ExecuteScalar(ByVal ComandoSQL As String, ByRef Valore As Decimal) As Boolean
    Dim Risultato As Object = Nothing
    If ExecuteScalar(ComandoSQL, Risultato) Then
      If Risultato Is DBNull.Value Then
        Valore = 0
        ExecuteScalar = False
      Else
        Valore = CType(Risultato, Decimal)
        ExecuteScalar = True
      End If
    Else
      Valore = 0
      ExecuteScalar = False
    End If
  End Function

  ''' <summary>
  ''' Works on a prepared command through the SqlCommand/Object overload, which rebinds the command
  ''' to this object's connection.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As SqlCommand, ByRef Valore As Decimal) As Boolean
    Dim Risultato As Object = Nothing
    If ExecuteScalar(ComandoSQL, Risultato) Then
      If Risultato Is DBNull.Value Then
        Valore = 0
        ExecuteScalar = False
      Else
        Valore = CType(Risultato, Decimal)
        ExecuteScalar = True
      End If
    Else
      Valore = 0
      ExecuteScalar = False
    End If
  End Function

  ''' <summary>
  ''' Rebinds the command to mConnessione. The connection is opened only if it was closed and is
  ''' closed only in that case, so a caller who opened it can run several commands on it. True means
  ''' no exception was raised, even if the result is Nothing.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As SqlCommand, ByRef Valore As Object) As Boolean
    Dim _state As ConnectionState

    With ComandoSQL
      .Connection = mConnessione
    End With
    ExecuteScalar = False
    Try
      _state = mConnessione.State
      If mConnessione.State = ConnectionState.Closed Then mConnessione.Open()
      Valore = ComandoSQL.ExecuteScalar
      ExecuteScalar = True
    Catch exc As Exception
      Funzioni.Errore(exc, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      ' _state defaults to Closed, so if reading the state failed, the Finally still tries to
      ' close the connection.
      If _state = ConnectionState.Closed Then mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Same open-and-restore rule for plain SQL text. On error it also passes the connection string
  ''' to Funzioni.Messaggio before calling Funzioni.Errore.
  ''' </summary>
  Public Function ExecuteScalar(ByVal ComandoSQL As String, ByRef Valore As Object) As Boolean
    Dim cmSQL As New SqlCommand(ComandoSQL, mConnessione)
    Dim _state As ConnectionState

    ExecuteScalar = False
    Try
      _state = mConnessione.State
      If mConnessione.State = ConnectionState.Closed Then mConnessione.Open()
      Valore = cmSQL.ExecuteScalar
      ExecuteScalar = True
    Catch exc As Exception
      Funzioni.Messaggio(mConnessione.ConnectionString, "Connessione")
      Funzioni.Errore(exc, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      If _state = ConnectionState.Closed Then mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Returns the rows affected, or -111 after an exception. -111 is distinct from the -1 that
  ''' ExecuteNonQuery returns when no row count applies, such as under SET NOCOUNT ON. The
  ''' connection state is restored as in ExecuteScalar.
  ''' </summary>
  Public Function ExecuteNonQuery(ByVal ComandoSQL As SqlCommand) As Integer
    Dim _state As ConnectionState

    With ComandoSQL
      .Connection = mConnessione
    End With
    ExecuteNonQuery = 0
    Try
      _state = mConnessione.State
      If mConnessione.State = ConnectionState.Closed Then mConnessione.Open()
      ExecuteNonQuery = ComandoSQL.ExecuteNonQuery()
    Catch exc As Exception
      Funzioni.Errore(exc, System.Reflection.MethodBase.GetCurrentMethod)
      ExecuteNonQuery = -111
    Finally
      If _state = ConnectionState.Closed Then mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Same result codes and state handling as the SqlCommand overload, for SQL text.
  ''' </summary>
  Public Function ExecuteNonQuery(ByVal ComandoSQL As String) As Integer
    Dim cmSQL As New SqlCommand(ComandoSQL, mConnessione)
    Dim _state As ConnectionState

    ExecuteNonQuery = 0
    Try
      _state = mConnessione.State
      If mConnessione.State = ConnectionState.Closed Then mConnessione.Open()
      ExecuteNonQuery = cmSQL.ExecuteNonQuery()
    Catch exc As Exception
      Funzioni.Errore(exc, System.Reflection.MethodBase.GetCurrentMethod)
      ExecuteNonQuery = -111
    Finally
      If _state = ConnectionState.Closed Then mConnessione.Close()
    End Try
  End Function

  ''' <summary>
  ''' Reserves an instance number for a shared work table. The batch increments ot_instid in the
  ''' ordertbl row named NomeTabella and reads it back, then deletes leftover rows with that instid.
  ''' For example, 3 becomes 4, rows with instid = 4 are deleted, and 4 is returned.
  ''' </summary>
  Public Function TabellaTemporanea(ByVal NomeTabella As String) As Integer
    Dim sQuery As New StringBuilder(500)
    ' Single quotes are doubled so the name fits inside the '...' literals;
    ' SvuotaTabellaTemporanea receives the original name and uses it as a table name.
    Dim NomeTabellaSQL As String = Replace(NomeTabella, "'", "''")
    TabellaTemporanea = 0
    sQuery.Append("UPDATE ordertbl ")
    sQuery.Append("SET ot_instid = ot_instid + 1 ")
    sQuery.Append("WHERE ot_nometab = '" & NomeTabellaSQL & "';")
    sQuery.Append("SELECT ot_instid ")
    sQuery.Append("FROM ordertbl ")
    sQuery.Append("WHERE ot_nometab = '" & NomeTabellaSQL & "'")
    ' If no ordertbl row matches, the SELECT yields no row and the Integer overload gives 0, so
    ' nothing is deleted and 0 is returned.
    If Not ExecuteScalar(sQuery.ToString, TabellaTemporanea) Then
      TabellaTemporanea = 0
    End If
    If TabellaTemporanea > 0 Then
      SvuotaTabellaTemporanea(NomeTabella, TabellaTemporanea)
    End If
  End Function

  ''' <summary>
  ''' Releases an instance: its rows are deleted, then the counter goes down only if it still equals
  ''' instid. For example, with instances 4 and 5 taken and the counter at 5, closing 4 leaves 5,
  ''' while closing 5 brings it to 4.
  ''' </summary>
  Public Sub TabellaTemporaneaChiudi(ByVal NomeTabella As String, ByVal instid As Integer)
    SvuotaTabellaTemporanea(NomeTabella, instid)
    Dim sQuery As New StringBuilder(500)
    sQuery.Append("UPDATE ordertbl ")
    sQuery.Append("SET ot_instid = ot_instid - 1 ")
    sQuery.Append("WHERE ot_nometab = '" & Replace(NomeTabella, "'", "''") & "' AND ot_instid = " & instid)
    ' The UPDATE returns no result set; ExecuteScalar is used only to run it, and its value goes
    ' into the ByVal copy of instid.
    ExecuteScalar(sQuery.ToString, instid)
  End Sub

  ''' <summary>
  ''' Deletes every row of NomeTabella whose instid column equals the given number. It goes through
  ''' ExecuteNonQuery, so an error yields -111 and is not raised to the caller.
  ''' </summary>
  Public Sub SvuotaTabellaTemporanea(ByVal NomeTabella As String, ByVal instid As Integer)
    Dim sQuery As New StringBuilder(500)
    sQuery.Append("DELETE FROM " & NomeTabella)
    sQuery.Append(" WHERE instid = " & instid.ToString)
    ExecuteNonQuery(sQuery.ToString)
  End Sub

End Class
