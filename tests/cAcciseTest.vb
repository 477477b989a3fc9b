Imports Accise

''' <summary>
''' The flow writer of the deposit modules: layout of the file and the parameter checks.
''' </summary>
Public Class cAcciseTest

    ''' <summary>
    ''' Builds a writer with every header parameter filled. Each test then overrides only the fields
    ''' it checks, so a failure points to those fields.
    ''' </summary>
    Private Function NuovoFlusso(Cartella As String) As cAccise
        Dim Flusso As New cAccise
        Flusso.CodiceUA = "AB12"
        Flusso.SezioneDoganale = "01"
        Flusso.CodiceFiscalePartitaIVA = "01234567890"
        Flusso.CartellaDestinazione = Cartella
        Flusso.NomeFlusso = "ALCODA_TEST"
        Flusso.CodiceAccisa = "IT00ABC00001X"
        Return Flusso
    End Function

    <Fact>
    Public Sub ScriviFile_TestaAperturaEUnaRigaPerRecordInOrdine()
        ' A GUID-named folder under the temp path keeps this run's output apart from other runs.
        Dim Cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)).FullName
        Dim Flusso = NuovoFlusso(Cartella)
        Dim Scarico As New tmpMovimentoB(#3/2/2026#)
        Scarico.TipoMovimentazione = "S"
        Scarico.TipoDocumento = "SCF"
        Scarico.NumeroDocumento = "123"
        Scarico.Prodotto_CPA = "27101943"
        Scarico.Qta_Litri = 1500.5D
        Scarico.tm_numdoc = 77
        Dim Giacenza As New tmpMovimentoB(#3/1/2026#)
        Giacenza.TipoMovimentazione = "G"
        Giacenza.Prodotto_CPA = "27101943"
        ' The movements are given out of date order (2 March, then 1 March), and the records below
        ' expect list order rather than sorting by date.
        Flusso.MovimentiB = New List(Of tmpMovimentoB) From {Scarico, Giacenza}
        Flusso.MovimentiF = New List(Of tmpGaranzie) From {New tmpGaranzie(#3/2/2026#, "F", "I", 120.5D, 0, 0, 0, 879.5D, "", "")}
        ' NumeroRecord counts every line: two header lines plus three records (two B, one F) gives
        ' 5. That value ends the first line as 00005.
        Flusso.NumeroRecord = 2 + 3
        Flusso.ProgressivoSede = 0
        Flusso.TipoFile = "OLIMDC"

        Assert.True(Flusso.ScriviFile(), Flusso.Messaggio)
        Assert.Equal("Elaborazione completata", Flusso.Messaggio)
        Dim Righe = File.ReadAllLines(Path.Combine(Cartella, "ALCODA_TEST"))
        Assert.Equal(5, Righe.Length)
        ' The first line is fixed-width: the UA code is padded to 16 characters and the fiscal
        ' code to 16, followed by 001 and the record count.
        Assert.Equal("AB12" & Space(12) & "ALCODA_TEST" & Space(12) & "01" & Space(4) & "01234567890     001 00005", Righe(0))
        ' The second line is the type and excise code padded to 24 characters, then today's date
        ' and A, then tab-separated counters. Here the first counter holds the two B records and
        ' the fifth holds the single F.
        Assert.Equal("OLIMDCIT00ABC00001X     " & Today.ToString("yyyyMMdd") & "A" & vbTab & "00002" & vbTab & "00000" & vbTab & "00000" & vbTab & "00000" & vbTab & "00001" & vbTab & "00000" & vbTab & "00000" & vbTab, Righe(1))
        ' Each record repeats the 24-character prefix, adds its own date as yyyyMMdd, and puts its
        ' record letter at offset 32.
        Assert.StartsWith("OLIMDCIT00ABC00001X     20260302B" & vbTab, Righe(2))
        Assert.StartsWith("OLIMDCIT00ABC00001X     20260301B" & vbTab, Righe(3))
        Assert.StartsWith("OLIMDCIT00ABC00001X     20260302F" & vbTab, Righe(4))

        Dim CampiScarico = Righe(2).Split(ControlChars.Tab)
        Assert.Contains("27101943", CampiScarico)
        ' Litres are written with a dot and three decimals (1500.5 becomes 1500.500). Guarantee
        ' amounts get two decimals (120.5 becomes 120.50).
        Assert.Contains("1500.500", CampiScarico)
        Assert.Contains("120.50", Righe(4).Split(ControlChars.Tab))
        Assert.Contains("879.50", Righe(4).Split(ControlChars.Tab))
        ' Both B rows split into the same number of fields, so a stock row with most values empty
        ' still writes every column.
        Assert.Equal(Righe(2).Split(ControlChars.Tab).Length, Righe(3).Split(ControlChars.Tab).Length)
    End Sub

    <Fact>
    Public Sub ScriviFile_ParametriMancantiNonScriveNulla()
        Dim Cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)).FullName
        ' The destination is a subfolder that does not exist.
        Dim Flusso = NuovoFlusso(Path.Combine(Cartella, "manca"))
        ' A three-character UA code and an empty section are each invalid. Together with the
        ' missing folder, all three problems appear in one message.
        Flusso.CodiceUA = "AB1"
        Flusso.SezioneDoganale = ""
        Flusso.TipoFile = "ALCODC"
        Flusso.NumeroRecord = 2

        Assert.False(Flusso.ScriviFile())
        Assert.Contains("Manca la cartella di destinazione", Flusso.Messaggio)
        Assert.Contains("Lunghezza errata codice utente abilitato", Flusso.Messaggio)
        Assert.Contains("Manca il codice sezione doganale", Flusso.Messaggio)
        ' No file exists anywhere under the folder, so the checks fail before anything is created,
        ' including the missing subfolder.
        Assert.Empty(Directory.GetFiles(Cartella, "*", SearchOption.AllDirectories))
    End Sub

End Class
