Imports Accise

''' <summary>
''' The wine module (flow ALCOAV), through fAccise's own methods as its buttons call them.
''' </summary>
Public Class fAcciseTest

    <Fact>
    Public Sub Parametri_SalvatiERilettiAllaRiapertura()
        Using Modulo = ApriModulo(Of fAccise)(1)
            Modulo.tbCodiceUA.Text = "AB12"
            Modulo.tbCodiceAccisa.Text = "IT00AVB00001Z"
            Modulo.tbCauzioneDisponibile.Text = "1.500,00"
            Modulo.tbSezioneDoganale.Text = "07"
            Modulo.tbProgressivoSede.Text = "2"
            ' Chiama runs the form's method as its button does. Saving happens inside the first
            ' Using so that the second opening reads the saved values.
            Chiama(Modulo, "SalvaParametri")
        End Using
        Using Modulo = ApriModulo(Of fAccise)(1)
            Assert.Equal("AB12", Modulo.tbCodiceUA.Text)
            Assert.Equal("IT00AVB00001Z", Modulo.tbCodiceAccisa.Text)
            Assert.Equal("1.500,00", Modulo.tbCauzioneDisponibile.Text)
            Assert.Equal("07", Modulo.tbSezioneDoganale.Text)
            ' The flow name was never typed; it comes from the saved UA code, so only its start is
            ' fixed.
            Assert.StartsWith("AB12", Modulo.tbNomeFlusso.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FileDiTesto_MovimentiGaranzieEFlussoALCOAV()
        Dim Cartella = CartellaTemporanea()
        ' Builds one 42-field semicolon row. Only the columns used here are filled: date, CPA
        ' code, litres, packages, and the state at index 9, which the rate file matches on.
        Dim Riga = Function(Data As String, CPA As String, Litri As String, Confezioni As String)
                       Dim Campi(41) As String
                       For i = 0 To 41 : Campi(i) = "" : Next
                       Campi(0) = Data : Campi(1) = CPA : Campi(2) = "22042138" : Campi(3) = Litri
                       Campi(6) = Confezioni : Campi(9) = "DE" : Campi(14) = "12,5" : Campi(17) = "LOC1"
                       Campi(41) = "0"
                       Return String.Join(";", Campi)
                   End Function
        ' A header row and three data rows: two on 2 March and one on 5 March, all for CPA 1203
        ' and state DE.
        File.WriteAllLines(Path.Combine(Cartella, Global.Accise.My.MySettings.Default.NomeFileDiTesto), {
            "DataSpedizione" & New String(";"c, 41),
            Riga("02/03/2026", "1203", "750", "1000"),
            Riga("02/03/2026", "1203", "250", "500"),
            Riga("05/03/2026", "1203", "100", "200")})
        ' One rate of 0,10 for DE and 1203; the guarantees below multiply it by the litres.
        File.WriteAllLines(Path.Combine(Cartella, Global.Accise.My.MySettings.Default.NomeFileAliquote), {
            "Stato;Tipo;Generica" & New String(";"c, 16),
            "DE;1203;0,10" & New String(";"c, 16)})
        ' The setting switches loading to the text file. The Finally resets it because the
        ' settings object is shared with other tests.
        Global.Accise.My.MySettings.Default("ImportaDaFileDiTesto") = True
        Try
            Using Modulo = ApriModulo(Of fAccise)(1)
                Modulo.tbCartellaDestinazione.Text = Cartella
                Modulo.tbCodiceUA.Text = "AB12"
                Modulo.tbCodiceFiscale.Text = "01234567890"
                Modulo.tbSezioneDoganale.Text = "07"
                Modulo.tbCodiceAccisa.Text = "IT00AVB00001Z"
                Modulo.tbAnnoProtocollo.Text = "2026"
                Modulo.tbNumProtocollo.Text = "1"
                Modulo.tbCauzioneDisponibile.Text = "1.000,00"

                Chiama(Modulo, "CaricaMovimenti", True)
                ' Once read, the file is moved to OLD: reading again finds no file and adds nothing.
                Chiama(Modulo, "CaricaMovimenti", True)
                ' The file is gone and OLD holds exactly one file, the one moved by the first
                ' load.
                Assert.False(File.Exists(Path.Combine(Cartella, Global.Accise.My.MySettings.Default.NomeFileDiTesto)))
                Assert.Single(Directory.GetFiles(Path.Combine(Cartella, "OLD")))
                Dim Movimenti = Campo(Of List(Of tmpMovimenti))(Modulo, "Movimenti")
                ' Three movements, not six, shows that the second load added nothing.
                Assert.Equal(3, Movimenti.Count)
                Assert.Equal({750D, 250D, 100D}, Movimenti.Select(Function(m) m.Qta_Lt_Idrati).ToArray)
                Assert.Equal("1203", Movimenti(0).Prodotto_CPA)
                Assert.Equal("LOC1", Movimenti(2).NumLocaleDAA)
                ' The grid shows the list: row 1 holds the second movement's 250 litres.
                Assert.Equal(250D, Modulo.dgMovimenti.Rows(1).Cells("Qta_lt_idrati").Value)

                Chiama(Modulo, "CalcoloGaranzie", True)
                Dim Garanzie = Campo(Of List(Of tmpGaranzie))(Modulo, "Garanzie")
                ' Guarantees are one per date. 2 March merges 750+250=1000 litres, and
                ' 1000×0,10=100. 5 March gives 100×0,10=10.
                Assert.Equal(2, Garanzie.Count)
                Assert.Equal(100D, Garanzie(0).ImportoImpegnato)
                ' Availability runs down from the 1.000,00 deposit: 1000−100=900, then 900−10=890.
                ' This relies on the rows being in date order.
                Assert.Equal(900D, Garanzie(0).ImportoDisponibile)
                Assert.Equal(10D, Garanzie(1).ImportoImpegnato)
                Assert.Equal(890D, Garanzie(1).ImportoDisponibile)
                ' The grid shows amounts with a comma and two decimals, like the entries typed
                ' above.
                Assert.Equal("890,00", Modulo.dgGaranzie.Rows(1).Cells("ImportoDisponibile").FormattedValue)

                Chiama(Modulo, "PreparaDatiFinali")
                ' 7 is two header lines plus three C movement records plus two F guarantee
                ' records.
                Assert.Equal("7", Modulo.tbNumeroRecord.Text)
                Chiama(Modulo, "GeneraFile")
                Dim Righe = File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text))
                Assert.Equal(7, Righe.Length)
                Assert.EndsWith("00007", Righe(0))
                Assert.StartsWith("ALCOAV", Righe(1))
                ' Counter slot 2 holds the three C records and slot 5 the two F records.
                Assert.Equal("00003", Righe(1).Split(ControlChars.Tab)(2))
                Assert.Equal("00002", Righe(1).Split(ControlChars.Tab)(5))
                ' The letter at offset 32 shows that all movements are written before the
                ' guarantees.
                Assert.Equal({"C", "C", "C", "F", "F"}, Righe.Skip(2).Select(Function(r) r.Substring(32, 1)).ToArray)
            End Using
        Finally
            Global.Accise.My.MySettings.Default("ImportaDaFileDiTesto") = False
        End Try
    End Sub

    <Fact>
    Public Sub Situazione_SalvaNuovoApri()
        Using Modulo = ApriModulo(Of fAccise)(1)
            Modulo.tbAnnoProtocollo.Text = "2026"
            Modulo.tbNumProtocollo.Text = "1"
            Chiama(Modulo, "CaricaMovimenti", False)
            Dim Movimenti = Campo(Of List(Of tmpMovimenti))(Modulo, "Movimenti")
            ' The movement is added straight to the list, so whatever is reloaded later can only
            ' come from the saved situation.
            Movimenti.Add(New tmpMovimenti(#3/2/2026#, "", "", 2026, "1") With {.DenominazioneOrigine = "DOC"})
            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            ' btnNuovo leaves Movimenti as Nothing, not an empty list.
            Assert.Null(Campo(Of List(Of tmpMovimenti))(Modulo, "Movimenti"))
            Chiama(Modulo, "RicaricaSituazione")
            Assert.Equal(#3/2/2026#, Campo(Of List(Of tmpMovimenti))(Modulo, "Movimenti").Single.DataSpedizione)
            ' The designation of origin read from the ERP is saved with the movement.
            Assert.Equal("DOC", Campo(Of List(Of tmpMovimenti))(Modulo, "Movimenti").Single.DenominazioneOrigine)
        End Using
    End Sub

End Class
