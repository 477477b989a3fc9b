Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The modules' jobs on the ERP's sample company (stubs/ERP) through the SQL Server stand-in:
''' movements read again from the documents of March 2026, guarantees from spCalcoloAccisa, the
''' e-AD from an ERP document, and the flow files from the data read.
''' </summary>
Public Class IntegrazioneModuliTest

    ''' <summary>A module opened as fAvvio opens it, with the sample company already chosen.</summary>
    Private Shared Function ApriModuloIntegrato(Of T As Form)(TipoGestione As Short) As T
        Dim App = IntegrazioneTest.ApplicazioneIntegrata()
        App.TipoGestione = TipoGestione
        ' The setting is written before the form exists, so the module finds the sample company
        ' while it is built and shown, as if the company had been chosen at start-up.
        Global.Accise.My.MySettings.Default.Azienda = "VINIROSSI"
        ' Modules are built through the constructor that takes the application and a start form; a
        ' module type without that constructor fails here.
        Dim Modulo = CType(Activator.CreateInstance(GetType(T), App, New fAvvio), T)
        ' Message boxes raised while the module loads are answered here; once this block ends,
        ' later calls rely on the answerer that Chiama opens itself.
        Using New RispostaAutomatica
            Modulo.Show()
            ' Lets the form's load and first paint events run before the test drives it.
            Application.DoEvents()
        End Using
        Return Modulo
    End Function

    ''' <summary>The parameters of the period, of the register and of the flow.</summary>
    Private Shared Function Parametri(Modulo As Form) As String
        ' The generated flow file lands in this folder, and the caller reads it back from there.
        Dim Cartella = CartellaTemporanea()
        ' The modules differ in a few boxes: those a module lacks are passed over.
        Dim Imposta = Sub(Nome As String, Valore As Object)
                          ' Moduli.Imposta takes the first match and fails on a missing name,
                          ' hence the check.
                          If Modulo.Controls.Find(Nome, True).Any Then Moduli.Imposta(Modulo, Nome, Valore)
                      End Sub
        Imposta("tbCartellaDestinazione", Cartella)
        Imposta("tbCodiceUA", "AB12")
        Imposta("tbCodiceFiscale", "01234567890")
        Imposta("tbSezioneDoganale", "07")
        Imposta("tbCodiceAccisa", "IT00AVB00001Z")
        Imposta("cbTipoRegistro", "XC")
        Imposta("cbUfficioRegistro", "001100")
        Imposta("cbUfficio", "001100")
        Imposta("tbAnnoProtocollo", "2026")
        Imposta("tbNumProtocollo", "1")
        Imposta("tbRigaRegistro", "0")
        ' Italian number format, read as 10000: the deposit that the guarantees draw down in
        ' VerificaGaranzie.
        Imposta("tbCauzioneDisponibile", "10.000,00")
        ' Only the month bounded by these two pickers is read, so the later sample document falls
        ' outside the period.
        Imposta("dtpDataInizio", #3/1/2026#)
        Imposta("dtpDataFine", #3/31/2026#)
        Return Cartella
    End Function

    ''' <summary>The movements of the sample documents of March: the April one is left out.</summary>
    Private Shared Sub VerificaMovimenti(Movimenti As List(Of tmpMovimenti))
        ' Each row's document number joined to its article code: four documents, the second with
        ' two articles, in this order.
        Assert.Equal({"101ROSSO75", "102ROSSO75", "102PROSEC75", "103GRAPPA70", "104BIRRA33"}, Movimenti.Select(Function(m) m.tm_numdoc & m.mm_codart))
        ' Index 2 is the 102PROSEC75 row, which goes to the German consignee.
        Dim Prosecco = Movimenti(2)
        Assert.Equal({"W300", "DE", "DE00012345678", "Weinhaus Berlin GmbH"}, {Prosecco.Prodotto_CPA, Prosecco.SiglaCEE, Prosecco.AccisaIntestatario, Prosecco.an_descr1})
        Assert.Equal(225D, Prosecco.Qta_Lt_Idrati)
        ' 225 litres over 300 packages gives 0,75 each.
        Assert.Equal(300, Prosecco.NumeroConfezioni)
        ' Index 3 is 103GRAPPA70, checked on its anhydrous litres.
        Assert.Equal(28D, Movimenti(3).Qta_Lt_Anidri)
        ' The register type and office come from the boxes that Parametri fills, copied onto every
        ' movement.
        Assert.True(Movimenti.All(Function(m) m.TipoRegistro = "XC" AndAlso m.CodiceUfficio = "001100"))
    End Sub

    ''' <summary>
    ''' Duty of each date: litres x the rate of product and state in force that day (the German
    ''' sparkling-wine rate changes on 4 March), and the deposit falls by it.
    ''' </summary>
    Private Shared Sub VerificaGaranzie(Garanzie As List(Of tmpGaranzie))
        ' Guarantee rows come one per reference date, in date order.
        Assert.Equal({#3/5/2026#, #3/12/2026#, #3/20/2026#}, Garanzie.Select(Function(g) g.DataRiferimento))
        ' 306 is 225 l of sparkling wine at 1,36, as DAA_DocumentoDelGestionaleEIE815 also checks.
        Assert.Equal({306D, 503.16D, 11.84D}, Garanzie.Select(Function(g) g.ImportoImpegnato))
        ' A running balance from the 10.000,00 set by Parametri: 10000 - 306 = 9694, 9694 - 503,16
        ' = 9190,84, 9190,84 - 11,84 = 9179.
        Assert.Equal({9694D, 9190.84D, 9179D}, Garanzie.Select(Function(g) g.ImportoDisponibile))
    End Sub

    ''' <summary>Movements read again, guarantees computed, the flow generated.</summary>
    Private Shared Sub RileggiGaranzieEFlusso(Of T As Form)(TipoGestione As Short, CampoMovimenti As String, CampoGaranzie As String, TipoFile As String)
        ' The modules share these steps but keep their lists in private fields with different
        ' names, which the callers pass in.
        Using Modulo = ApriModuloIntegrato(Of T)(TipoGestione)
            Dim Cartella = Parametri(Modulo)
            ' Moves one wizard step forward from the parameters panel, after the parameters are
            ' filled and before the movements are read.
            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "CaricaMovimenti", True)
            VerificaMovimenti(Campo(Of List(Of tmpMovimenti))(Modulo, CampoMovimenti))
            ' Guarantees are computed from the movements just loaded, so this call must follow
            ' CaricaMovimenti.
            Chiama(Modulo, "CalcoloGaranzie", True)
            VerificaGaranzie(Campo(Of List(Of tmpGaranzie))(Modulo, CampoGaranzie))
            ' GeneraFlusso moves eight more steps and writes the file into the folder that
            ' Parametri chose.
            Dim Righe = GeneraFlusso(Modulo, Cartella)
            ' Two lines beyond one line per movement (five) and one per guarantee (three).
            Assert.Equal(2 + 5 + 3, Righe.Length)
            ' The second line opens with the module's file-type code.
            Assert.StartsWith(TipoFile, Righe(1))
        End Using
    End Sub

    <Fact>
    Public Sub Accise_RileggiGaranzieEFlusso()
        RileggiGaranzieEFlusso(Of fAccise)(1, "Movimenti", "Garanzie", "ALCOAV")
    End Sub

    <Fact>
    Public Sub DepositiAlcoli_RileggiGaranzieEFlusso()
        ' Takes the same path as fAccise, but its lists are MovimentiC and MovimentiF and its flow
        ' starts with ALCODA.
        RileggiGaranzieEFlusso(Of fDepositiAlcoli)(3, "MovimentiC", "MovimentiF", "ALCODA")
    End Sub

    <Fact>
    Public Sub EsercentiAlcoli_RileggiRinumeraEFlusso()
        Using Modulo = ApriModuloIntegrato(Of fEsercentiAlcoli)(4)
            Dim Cartella = Parametri(Modulo)
            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "CaricaMovimenti", True)
            Dim Movimenti = Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC")
            VerificaMovimenti(Movimenti)
            ' Each movement is numbered from 1 in list order.
            Assert.Equal({1, 2, 3, 4, 5}, Movimenti.Select(Function(m) m.ProgressivoRecord))
            Assert.True(Movimenti.All(Function(m) m.PosizioneFiscale = "004"))
            Dim Righe = GeneraFlusso(Modulo, Cartella)
            ' This flow has no guarantee lines: two lines plus the five movements.
            Assert.Equal(2 + 5, Righe.Length)
            Assert.StartsWith("ALCODC", Righe(1))
        End Using
    End Sub

    <Fact>
    Public Sub DepositiOli_RileggiEFlusso()
        Using Modulo = ApriModuloIntegrato(Of fDepositiOli)(2)
            Dim Cartella = Parametri(Modulo)
            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "CaricaMovimenti", True)
            ' A second read of the same period: Single below fails if the rows were added again
            ' instead of replaced.
            Chiama(Modulo, "CaricaMovimenti", True)
            ' Read twice, the energy-product movement of the period is there once.
            Dim Gasolio = Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti").Single
            Assert.Equal({"E430", "104", "B"}, {Gasolio.Prodotto_CPA, Gasolio.NumeroDocumento, Gasolio.TipoRecord})
            ' The weight is litres times density: 2000 x 0,835 = 1670 kg.
            Assert.Equal({2000D, 1670D, 0.835D}, {Gasolio.Qta_Litri, Gasolio.Qta_KG, Gasolio.DensitaKgLt})
            Dim Righe = GeneraFlusso(Modulo, Cartella)
            ' Two lines plus the single movement.
            Assert.Equal(3, Righe.Length)
            Assert.StartsWith("OLIMDC", Righe(1))
        End Using
    End Sub

    <Fact>
    Public Sub DAA_DocumentoDelGestionaleEIE815()
        Using Modulo = ApriModuloIntegrato(Of fDAA)(10)
            Dim Cartella = Parametri(Modulo)
            Chiama(Modulo, "CambiaPannello", 1)
            ' The document type is chosen by index before the search; the zoom then lists
            ' documents of the year typed just below.
            Modulo.cbTipoDocumento.SelectedIndex = 1
            Modulo.tbAnnoDocumento.Text = "2026"
            Dim Elencati As Integer
            ' The search opens a modal zoom; the lambda counts its rows, moves to the second row
            ' and confirms through the form's private ValoriScelti.
            ChiamaConDialogo(Modulo, "btnCercaDocumento_Click", Sub(Finestra)
                                                                    Dim Griglia = Finestra.Controls.Find("dgvZoom", True).Cast(Of DataGridView).Single
                                                                    Elencati = Griglia.Rows.Count
                                                                    Griglia.CurrentCell = Griglia.Rows(1).Cells(0)
                                                                    Chiama(Finestra, "ValoriScelti")
                                                                End Sub, Nothing, EventArgs.Empty)
            ' The zoom lists the invoices of the year; the second one is taken with its data.
            Assert.Equal(5, Elencati)
            ' The second zoom row is document 102, whose consignee, place of delivery, carrier and
            ' lines then fill the form.
            Assert.Equal("102", Modulo.tbNumeroDocumento.Text)
            Assert.Equal({"Weinhaus Berlin GmbH", "DE00012345678", "Berlin"}, {Modulo.tbDestinatarioDenominazione.Text, Modulo.tbDestinatarioCodiceIdentificativo.Text, Modulo.tbDestinatarioCitta.Text})
            Assert.Equal({"Weinhaus Berlin - Lager Potsdam", "DE00012345999"}, {Modulo.tbLuogoDestinazioneDenominazione.Text, Modulo.tbLuogoDestinazioneCodiceIdentificativo.Text})
            Assert.Equal("de", Modulo.cbDestinatarioLinguaDescrizioni.SelectedValue)
            Assert.Equal("Trasporti Rossi srl", Modulo.tbTrasportatoreDenominazione.Text)
            Assert.Equal(#3/5/2026 2:30:00 PM#, Modulo.dtpDAAOraSpedizione.Value)
            Dim Righe = Modulo.dgvDettagliDAA.Rows.Cast(Of DataGridViewRow).ToList
            Assert.Equal({"W200", "W300"}, Righe.Select(Function(r) CStr(r.Cells("CodiceCPA").Value)))
            Assert.Equal({450D, 225D}, Righe.Select(Function(r) CDec(r.Cells("Quantita").Value)))
            ' Guarantee: still wine to Germany has no duty, 225 l of sparkling wine at 1,36.
            Assert.Equal("306,00", Modulo.tbGaranziaSpeditoreImportoCauzione.Text)

            ' Set to a moment after now before the checks run; the time read from the document was
            ' already asserted above.
            Modulo.dtpDAAOraSpedizione.Value = Date.Now.AddDays(1)
            Modulo.tbIdentificativoLocaleDAA.Text = "LOC102"
            Modulo.tbAutoritaCodiceUfficio.Text = "IT001100"
            Modulo.cbSpeditoreLinguaDescrizioni.SelectedValue = "it"
            Modulo.cbLuogoSpedizioneLinguaDescrizioni.SelectedValue = "it"
            Modulo.cbTrasportatoreLinguaDescrizioni.SelectedValue = "it"
            Modulo.tbDurataTrasporto.Text = "2"
            Modulo.cbTrasportoUnita.SelectedValue = "2"
            Modulo.tbTrasportoIdentificativoUnita.Text = "AB123CD"
            ' Saves the transport data typed above into the module before the checks.
            Chiama(Modulo, "btnSalvaTrasporto_Click", Nothing, EventArgs.Empty)
            ' ControlliPreGenerazione returns whether the entered data pass its checks; here they
            ' must.
            Assert.True(CBool(Chiama(Modulo, "ControlliPreGenerazione")))
            ' One step forward, then the file is written directly rather than through
            ' GeneraFlusso.
            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "GeneraFile")
            Dim Flusso = File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text))
            Assert.Equal(3, Flusso.Length)
            ' Fixed-width start: IE815, then the excise code from Parametri padded with spaces to
            ' 18 characters, then the local identifier.
            Assert.StartsWith("IE815IT00AVB00001Z     LOC102", Flusso(1))
            ' The consignee code is padded the same way, and the fields are separated by tabs.
            Assert.Contains(vbTab & "DE00012345678     " & vbTab & "Weinhaus Berlin GmbH" & vbTab, Flusso(1))
        End Using
    End Sub

End Class
