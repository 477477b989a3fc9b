' Finds where the management software is installed and loads its list of companies. The
' constructor calls LeggiRegistro, which reads the installation type and folders from the machine
' registry, then from the current-user registry, and finally from .cfg files in the given folder,
' whose text is used as a SQL Server connection string. ElencoAziende then fills dtAziende from
' Arcproc.mdb through OLE DB when no connection string was found, or from SQL Server otherwise.
' The Azienda setter looks up the chosen code in that table, so ElencoAziende must have run first.
Imports System.Data.OleDb
Public Class cBusiness
    Private cnAccess As OleDb.OleDbConnection
    Private cnSql As SqlClient.SqlConnection
    ''' <summary>
    ''' Filled by ElencoAziende with the columns AzCodaz, AzDescr and az_adoconnect, and stays
    ''' Nothing until then.
    ''' </summary>
    Private mdtAziende As DataTable
    ''' <summary>
    ''' Starts as NonIstallato and is changed only by LeggiRegistro during construction.
    ''' </summary>
    Private mTipoInstallazione As eTipoInstallazione = eTipoInstallazione.NonIstallato
    ''' <summary>
    ''' Empty or Nothing (equal to "" in VB) sends ElencoAziende to the Access file; any other value
    ''' is used as a SQL Server connection string.
    ''' </summary>
    Private mConnessioneArcproc As String
    Private mCartellaBus As String
    Private mCartellaOffice As String
    Private mCartellaReport As String
    Private mAzienda As String
    Private mAziendaNome As String
    Private mAziendaConnessione As String
    Public ReadOnly Property dtAziende() As DataTable
        Get
            Return Me.mdtAziende
        End Get
    End Property
    Public ReadOnly Property TipoInstallazione() As eTipoInstallazione
        Get
            Return Me.mTipoInstallazione
        End Get
    End Property
    Public ReadOnly Property ConnessioneArcproc() As String
        Get
            Return Me.mConnessioneArcproc
        End Get
    End Property
    Public ReadOnly Property CartellaBus() As String
        Get
            Return Me.mCartellaBus
        End Get
    End Property
    Public ReadOnly Property CartellaOffice() As String
        Get
            Return Me.mCartellaOffice
        End Get
    End Property
    Public ReadOnly Property CartellaReport() As String
        Get
            Return Me.mCartellaReport
        End Get
    End Property
    Public Property Azienda() As String
        Get
            Return mAzienda
        End Get
        Set(ByVal value As String)
            mAzienda = value
            Dim rows() As DataRow
            ' The code is quoted into a filter expression, so dtAziende must already be filled and
            ' hold a row with this code. The first matching row supplies the name and connection,
            ' which the AziendaNome and AziendaConnessione setters can still overwrite later.
            rows = dtAziende.Select("AzCodaz='" & mAzienda & "'")
            mAziendaNome = rows(0)("AzDescr")
            mAziendaConnessione = rows(0)("az_adoconnect")
        End Set
    End Property
    Public Property AziendaNome() As String
        Get
            Return mAziendaNome
        End Get
        Set(ByVal value As String)
            mAziendaNome = value
        End Set
    End Property
    Public Property AziendaConnessione() As String
        Get
            Return mAziendaConnessione
        End Get
        Set(ByVal value As String)
            mAziendaConnessione = value
        End Set
    End Property
    Public Sub New(ByVal vCartellaBusCFG As String)
        LeggiRegistro(vCartellaBusCFG)
    End Sub
    ''' <summary>
    ''' Returns True only when the query runs and returns at least one row. On any error the message
    ''' is shown in a box and False is returned.
    ''' </summary>
    Public Function ElencoAziende() As Boolean
        Dim resp As Boolean = False
        If mConnessioneArcproc = "" Then
            Dim cmdAziende As OleDb.OleDbCommand
            Dim adpAziende As OleDb.OleDbDataAdapter
            Dim ex As Exception
            cnAccess = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(Me.mCartellaBus, "Arcproc.mdb"))
            ' iif/isnull turns a null connection into an empty string, matching ISNULL in the SQL
            ' Server branch, so az_adoconnect always reads as a String.
            cmdAziende = New OleDb.OleDbCommand("SELECT AzCodaz, AzDescr, iif(isnull(az_adoconnect), '', az_adoconnect) AS az_adoconnect FROM aziende", cnAccess)
            adpAziende = New OleDbDataAdapter(cmdAziende)
            mdtAziende = New DataTable("aziende")
            Try
                cnAccess.Open()
                adpAziende.Fill(mdtAziende)
                If mdtAziende.Rows.Count > 0 Then
                    resp = True
                End If
            Catch ex
                MsgBox(ex.Message)
            Finally
                ' Closing in Finally releases the connection both on success and on error.
                cnAccess.Close()
            End Try
        Else
            Dim cmdAziende As SqlClient.SqlCommand
            Dim adpAziende As SqlClient.SqlDataAdapter
            Dim ex As Exception
            cnSql = New SqlClient.SqlConnection(Me.mConnessioneArcproc)
            cmdAziende = New SqlClient.SqlCommand("SELECT AzCodaz, AzDescr, ISNULL(az_adoconnect, '') AS az_adoconnect FROM aziende", cnSql)
            adpAziende = New SqlClient.SqlDataAdapter(cmdAziende)
            mdtAziende = New DataTable("aziende")
            Try
                cnSql.Open()
                adpAziende.Fill(mdtAziende)
                If mdtAziende.Rows.Count > 0 Then
                    resp = True
                End If
            Catch ex
                MsgBox(ex.Message)
            Finally
                cnSql.Close()
            End Try

        End If
        Return resp
    End Function
    Private Sub LeggiDatiAzienda()

    End Sub
    ''' <summary>
    ''' Decides the installation type in stages. A missing machine key, a missing SystemInst value
    ''' or a SystemInst of 0 means per-user; a nonzero value means machine-wide; a missing settings
    ''' subkey on either path gives NonIstallato. For example, SystemInst = 1 with no BUSINESS
    ''' subkey gives NonIstallato, which triggers the .cfg fallback.
    ''' </summary>
    Private Sub LeggiRegistro(ByVal vCartellaBusCFG As String)
        Dim regmac As Microsoft.Win32.RegistryKey
        Dim regbmac As Microsoft.Win32.RegistryKey = Nothing
        Dim regutn As Microsoft.Win32.RegistryKey
        Dim regbus As Microsoft.Win32.RegistryKey
        Dim value As Object
        regmac = My.Computer.Registry.LocalMachine
        regutn = My.Computer.Registry.CurrentUser
        regbus = regmac.OpenSubKey("SOFTWARE\NTS\BUSINESS")
        If regbus Is Nothing Then
            mTipoInstallazione = eTipoInstallazione.Utente
        Else
            value = regbus.GetValue("SystemInst")
            If value Is Nothing Then
                mTipoInstallazione = eTipoInstallazione.Utente
            Else
                If CInt(value) = 0 Then
                    mTipoInstallazione = eTipoInstallazione.Utente
                Else
                    mTipoInstallazione = eTipoInstallazione.Macchina
                    regbmac = regbus.OpenSubKey("BUSINESS")
                    If regbmac Is Nothing Then
                        mTipoInstallazione = eTipoInstallazione.NonIstallato
                    End If
                End If
            End If
        End If
        ' Reached both when the machine key says per-user and when the machine key is absent.
        If mTipoInstallazione = eTipoInstallazione.Utente Then
            regbmac = regutn.OpenSubKey("SOFTWARE\VB AND VBA PROGRAM SETTINGS\BUSINESS\BUSINESS")
            If regbmac Is Nothing Then
                mTipoInstallazione = eTipoInstallazione.NonIstallato
            End If
        End If

        ' regbmac cannot be Nothing here, because every path that leaves it Nothing also sets
        ' NonIstallato.
        If Me.mTipoInstallazione <> eTipoInstallazione.NonIstallato Then
            Me.mCartellaBus = regbmac.GetValue("Dir")
            Me.mCartellaOffice = regbmac.GetValue("OfficeDir")
            Me.mCartellaReport = regbmac.GetValue("RptDir")
            Me.mConnessioneArcproc = regbmac.GetValue("PrcAdoConnect")
        End If
        ' The keys are closed only after all of their values have been read.
        If regbmac IsNot Nothing Then regbmac.Close()
        If regbus IsNot Nothing Then regbus.Close()
        If Me.mTipoInstallazione = eTipoInstallazione.NonIstallato Then
            'Leggo la configurazione dal file di testo nella directory di Business
            Dim files() As String
            Dim i As Integer
            Dim CFGText As String
            ' Each .cfg file overwrites the settings in turn, so the last file processed decides
            ' the result. The file's whole text becomes the connection string, and the folder
            ' itself becomes CartellaBus.
            files = IO.Directory.GetFiles(vCartellaBusCFG, "*.cfg")
            For i = 0 To files.Length - 1
                CFGText = My.Computer.FileSystem.ReadAllText(files(i))
                Me.mConnessioneArcproc = CFGText
                Me.mCartellaBus = vCartellaBusCFG
                Me.mTipoInstallazione = eTipoInstallazione.Macchina
                Try
                    ' Opening the connection tests the file. Any failure, including a failed
                    ' query, resets the type to NonIstallato, although a later file can set it
                    ' back to Macchina.
                    Using cnBus As New SqlClient.SqlConnection(Me.mConnessioneArcproc)
                        cnBus.Open()
                        Dim cmd As SqlClient.SqlCommand
                        cmd = cnBus.CreateCommand
                        cmd.CommandText = "SELECT re_valprop FROM regedit WHERE re_nomprop = 'OfficeDir'"
                        cmd.CommandType = CommandType.Text
                        ' The office and report folders come from the regedit table. ExecuteScalar
                        ' gives Nothing when the property row is missing.
                        Me.mCartellaOffice = cmd.ExecuteScalar
                        cmd.CommandText = "SELECT re_valprop FROM regedit WHERE re_nomprop = 'RptDir'"
                        cmd.CommandType = CommandType.Text
                        Me.mCartellaReport = cmd.ExecuteScalar
                    End Using
                Catch ex As Exception
                    Me.mTipoInstallazione = eTipoInstallazione.NonIstallato
                End Try
            Next
        End If
    End Sub
End Class
