' Stand-in for System.Management (WMI) under Mono on Linux, whose ManagementObjectSearcher.Get()
' throws NotImplementedException. It answers only the classes and properties the licence check
' (cProtezione) reads, from this machine's own identifiers:
'   Win32_Processor        ProcessorID      vendor, family, model and stepping from /proc/cpuinfo
'   Win32_NetworkAdapter   PhysicalAdapter  True when /sys/class/net/<name>/device exists
'                          MACAddress       /sys/class/net/<name>/address
'   Win32_DiskDrive        SerialNumber     /sys/block/<disk>/device/serial (or the disk's wwid)
'   Win32_OperatingSystem  SerialNumber     /etc/machine-id (or /var/lib/dbus/machine-id)
' A value the machine does not give leaves the object out, as WMI gives no instance.

Namespace System.Management

    ''' <summary>Runs a "Select * From Win32_Class" query against this machine.</summary>
    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly mClasse As String

        Public Sub New(queryString As String)
            ' Only the word after From is kept, so the select list and any WHERE clause are
            ' ignored and every query returns all instances of its class, unlike WMI, which
            ' filters them.
            Dim Parole = queryString.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim Pos = Array.FindIndex(Parole, Function(p) p.Equals("From", StringComparison.OrdinalIgnoreCase))
            mClasse = If(Pos >= 0 AndAlso Pos < Parole.Length - 1, Parole(Pos + 1), "")
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Select Case mClasse.ToLowerInvariant
                Case "win32_processor"
                    Return New ManagementObjectCollection(Processori)
                Case "win32_networkadapter"
                    Return New ManagementObjectCollection(SchedeDiRete)
                Case "win32_diskdrive"
                    Return New ManagementObjectCollection(Dischi)
                Case "win32_operatingsystem"
                    Return New ManagementObjectCollection(SistemaOperativo)
                Case Else
                    ' An unknown class throws NotSupportedException here, where WMI raises a
                    ' ManagementException.
                    Throw New NotSupportedException("Invalid class " & mClasse)
            End Select
        End Function

        Private Shared Function Processori() As IEnumerable(Of ManagementObject)
            If Not File.Exists("/proc/cpuinfo") Then Return {}
            ' One instance per physical package, as WMI gives one per socket.
            Dim Ris As New Dictionary(Of String, ManagementObject)
            Dim Valori As New Dictionary(Of String, String)
            For Each Riga In File.ReadAllLines("/proc/cpuinfo").Concat({""})
                Dim Pos = Riga.IndexOf(":"c)
                If Pos > 0 Then
                    Valori(Riga.Substring(0, Pos).Trim) = Riga.Substring(Pos + 1).Trim
                ElseIf Valori.Count > 0 Then
                    Dim Id = String.Concat(Valore(Valori, "vendor_id"), Esadecimale(Valore(Valori, "cpu family")),
                                           Esadecimale(Valore(Valori, "model")), Esadecimale(Valore(Valori, "stepping")))
                    Dim Package = Valore(Valori, "physical id")
                    If Not Ris.ContainsKey(Package) Then Ris(Package) = New ManagementObject(New Dictionary(Of String, Object) From {{"ProcessorID", Id}})
                    Valori.Clear()
                End If
            Next
            Return Ris.Values
        End Function

        Private Shared Function SchedeDiRete() As IEnumerable(Of ManagementObject)
            If Not Directory.Exists("/sys/class/net") Then Return {}
            Return From Cartella In Directory.GetDirectories("/sys/class/net").OrderBy(Function(c) c)
                   Let Indirizzo = Leggi(Path.Combine(Cartella, "address")).ToUpperInvariant
                   Where Indirizzo > "" AndAlso Indirizzo <> "00:00:00:00:00:00"
                   Select New ManagementObject(New Dictionary(Of String, Object) From {
                       {"PhysicalAdapter", Directory.Exists(Path.Combine(Cartella, "device"))},
                       {"MACAddress", Indirizzo}})
        End Function

        Private Shared Function Dischi() As IEnumerable(Of ManagementObject)
            If Not Directory.Exists("/sys/block") Then Return {}
            Return From Cartella In Directory.GetDirectories("/sys/block").OrderBy(Function(c) c)
                   Let Serie = Leggi(Path.Combine(Cartella, "device", "serial"))
                   Let Seriale = If(Serie > "", Serie, Leggi(Path.Combine(Cartella, "device", "wwid")))
                   Where Seriale > ""
                   Select New ManagementObject(New Dictionary(Of String, Object) From {{"SerialNumber", Seriale}})
        End Function

        Private Shared Function SistemaOperativo() As IEnumerable(Of ManagementObject)
            Dim Seriale = Leggi("/etc/machine-id")
            If Seriale = "" Then Seriale = Leggi("/var/lib/dbus/machine-id")
            If Seriale = "" Then Return {}
            Return {New ManagementObject(New Dictionary(Of String, Object) From {{"SerialNumber", Seriale}})}
        End Function

        Private Shared Function Valore(Valori As Dictionary(Of String, String), Nome As String) As String
            Dim Ris As String = Nothing
            Return If(Valori.TryGetValue(Nome, Ris), Ris, "")
        End Function

        Private Shared Function Esadecimale(Numero As String) As String
            Dim N As Integer
            Return If(Integer.TryParse(Numero, N), N.ToString("X2"), "")
        End Function

        ''' <summary>The first line of a file, trimmed; "" when it cannot be read.</summary>
        Private Shared Function Leggi(Percorso As String) As String
            Try
                Return If(File.ReadLines(Percorso).FirstOrDefault, "").Trim
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return ""
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable(Of ManagementObject), IDisposable

        Private ReadOnly mOggetti As List(Of ManagementObject)

        Friend Sub New(Oggetti As IEnumerable(Of ManagementObject))
            mOggetti = Oggetti.ToList
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of ManagementObject) Implements IEnumerable(Of ManagementObject).GetEnumerator
            Return mOggetti.GetEnumerator
        End Function

        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly mProprieta As Dictionary(Of String, Object)

        Friend Sub New(Proprieta As Dictionary(Of String, Object))
            mProprieta = New Dictionary(Of String, Object)(Proprieta, StringComparer.OrdinalIgnoreCase)
        End Sub

        ''' <summary>A property's value; Nothing for one the instance does not hold, as in WMI.</summary>
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                ' A name that is not held gives Nothing here, while WMI throws ManagementException
                ' for a property the class does not have.
                Dim Ris As Object = Nothing
                mProprieta.TryGetValue(propertyName, Ris)
                Return Ris
            End Get
        End Property
    End Class

End Namespace
