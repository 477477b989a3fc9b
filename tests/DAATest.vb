Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The e-AD modules' jobs through their own methods, as their buttons call them.
''' </summary>
Public Class DAATest

    ''' <summary>
    ''' Builds one line of the shipments text file: 42 fields (indices 0 to 41) joined by
    ''' semicolons. Field 0 holds the departure date and time, 1 the product code, 3 the litres, 6
    ''' the packages and 14 the grade. Fields 36 and 37 hold the two transport units. Every other
    ''' field gets the same fixed value in each row, so rows differ only where the test passes
    ''' arguments.
    ''' </summary>
    Private Shared Function Spedizione(Data As Date, CPA As String, Litri As String, Confezioni As String, Grado As String) As String
        Dim Campi(41) As String
        For i = 0 To 41 : Campi(i) = "" : Next
        Campi(0) = Data.ToString("dd/MM/yyyy HH:mm") : Campi(1) = CPA : Campi(2) = "22042110" : Campi(3) = Litri
        Campi(6) = Confezioni : Campi(9) = "DE" : Campi(14) = Grado : Campi(17) = "LOC7"
        Campi(18) = "DE 00012345678" : Campi(19) = "Weinhaus Berlin" : Campi(20) = "Hauptstrasse" : Campi(21) = "5"
        Campi(22) = "10115" : Campi(23) = "Berlin" : Campi(24) = "DE00012345678" : Campi(25) = "Lager Berlin"
        Campi(30) = "IT01234567890" : Campi(31) = "Trasporti Rossi" : Campi(36) = "AB123CD" : Campi(37) = "XY456ZW"
        ' Field 40 holds the date without the time, and field 41 ends the line with 800. The
        ' test's third row appends "x" to the joined line, so its field 41 reads "800x".
        Campi(39) = "F12" : Campi(40) = Data.ToString("dd/MM/yyyy") : Campi(41) = "800"
        Return String.Join(";", Campi)
    End Function

    ''' <summary>
    ''' Drives the e-AD module from a shipments text file and a rates file through to the IE815 flow
    ''' it writes. It checks merging, the guarantee, archiving, the pre-generation checks and the
    ''' segments of the written file.
    ''' </summary>
    <Fact>
    Public Sub DAA_ImportaDaTestoControllaEGeneraIE815()
        Dim Cartella = CartellaTemporanea()
        ' Departure is three days from today at 09:00, so the shipment date lies ahead of the run
        ' day whenever the test runs.
        Dim Partenza = Date.Today.AddDays(3).AddHours(9)
        ' The header has 41 semicolons, hence 42 fields like every data row. The rows are W200 for
        ' 450 and 225 litres, a W200 row spoiled in its last field, and S200 for 100 litres.
        File.WriteAllLines(Path.Combine(Cartella, Global.Accise.My.MySettings.Default.NomeFileDiTesto), {
            "DataSpedizione" & New String(";"c, 41),
            Spedizione(Partenza, "W200", "450", "600", "12,5"),
            Spedizione(Partenza, "W200", "225", "300", "12,5"),
            Spedizione(Partenza, "W200", "50", "60", "12,5") & "x",
            Spedizione(Partenza, "S200", "100", "100", "40")})
        ' Each rates row pads its three values to 19 fields with 16 semicolons. The rates use the
        ' decimal comma and are keyed by DE, the state written in field 9 of every shipment row.
        File.WriteAllLines(Path.Combine(Cartella, Global.Accise.My.MySettings.Default.NomeFileAliquote), {
            "Stato;Tipo;Generica" & New String(";"c, 16),
            "DE;W200;0,0125" & New String(";"c, 16),
            "DE;S200;13,03" & New String(";"c, 16)})
        ' The import switch lives in the shared default settings. It is set only for this test and
        ' put back in the Finally below, even when an assertion fails.
        Global.Accise.My.MySettings.Default("ImportaDaFileDiTesto") = True
        Try
            Using Modulo = ApriModulo(Of fDAA)(10)
                Modulo.tbCartellaDestinazione.Text = Cartella
                Modulo.tbCodiceUA.Text = "AB12"
                Modulo.tbCodiceFiscale.Text = "01234567890"
                Modulo.tbSezioneDoganale.Text = "07"
                Modulo.tbCodiceAccisa.Text = "IT00AVB00001Z"
                ' The module is moved on one panel before CaricaMovimenti reads the text file from
                ' the folder typed in tbCartellaDestinazione.
                Chiama(Modulo, "CambiaPannello", 1)
                Chiama(Modulo, "CaricaMovimenti", True)

                ' Rows of the same product and grade are merged; each has its packages. A row whose
                ' gross weight is not a number is refused whole, and adds nothing to the sums.
                Dim Righe = Modulo.dgvDettagliDAA.Rows.Cast(Of DataGridViewRow).ToList
                ' Only two detail rows remain, W200 before S200. W200 is 450 + 225 = 675 litres,
                ' and the refused 50-litre row is in neither.
                Assert.Equal({"W200", "S200"}, Righe.Select(Function(r) CStr(r.Cells("CodiceCPA").Value)))
                Assert.Equal({675D, 100D}, Righe.Select(Function(r) CDec(r.Cells("Quantita").Value)))
                ' Packages add up the same way: 600 + 300 = 900, in a single cImballaggi entry,
                ' without the refused row's 60.
                Assert.Equal(900, CType(Righe(0).Cells("Imballaggi").Value, List(Of cImballaggi)).Single.NumeroImballaggi)
                ' Every accepted row names the same two transport units, yet the transport grid
                ' holds each of them only once.
                Assert.Equal({"AB123CD", "XY456ZW"}, Modulo.dgvTrasporto.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("IdentificativoUnitaTrasporto").Value)))
                ' The consignee's name comes from field 19 of the rows.
                Assert.Equal("Weinhaus Berlin", Modulo.tbDestinatarioDenominazione.Text)
                ' A consignee's state gives the language of its descriptions: Greece (EL) writes Greek.
                Assert.Equal("el", Chiama(Modulo, "DaStatoAlingua", "EL"))
                ' Guarantee: litres x the rate of the state and product, 675 x 0,0125 + 100 x 13,03.
                Assert.Equal("1311,44", Modulo.tbGaranziaSpeditoreImportoCauzione.Text)
                ' The shipments file is archived in OLD.
                Assert.False(File.Exists(Path.Combine(Cartella, Global.Accise.My.MySettings.Default.NomeFileDiTesto)))
                ' Exactly one file ends up in the OLD subfolder of the same folder.
                Assert.Single(Directory.GetFiles(Path.Combine(Cartella, "OLD")))
                ' Reading again without a shipments file recomputes the guarantee from the products.
                Chiama(Modulo, "CaricaMovimenti", True)
                Assert.Equal("1311,44", Modulo.tbGaranziaSpeditoreImportoCauzione.Text)

                ' The checks stop the generation until the mandatory fields are given.
                Modulo.tbAutoritaCodiceUfficio.Text = ""
                ' With the office code emptied and the languages and duration not yet set,
                ' ControlliPreGenerazione returns False.
                Assert.False(CBool(Chiama(Modulo, "ControlliPreGenerazione")))
                Modulo.tbAutoritaCodiceUfficio.Text = "IT001100"
                Modulo.cbSpeditoreLinguaDescrizioni.SelectedValue = "it"
                Modulo.cbLuogoSpedizioneLinguaDescrizioni.SelectedValue = "it"
                Modulo.tbDurataTrasporto.Text = "2"
                ' Once the office, both language combos and the transport duration are given, the
                ' checks return True.
                Assert.True(CBool(Chiama(Modulo, "ControlliPreGenerazione")))

                Chiama(Modulo, "CambiaPannello", 1)
                ' GeneraFile writes the flow into the destination folder and leaves its file name
                ' in tbNomeFlusso, which the next line reads back.
                Chiama(Modulo, "GeneraFile")
                Dim Flusso = File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text))
                Assert.Equal(3, Flusso.Length)
                Assert.EndsWith("00003", Flusso(0))
                ' The IE815 line starts with the excise code padded to 18 characters (13 plus 5
                ' spaces), then LOC7, the value in field 17 of the rows.
                Assert.StartsWith("IE815IT00AVB00001Z     LOC7", Flusso(1))
                Assert.Contains("A" & vbTab & "0002" & vbTab & "0001" & vbTab, Flusso(1))
                ' The C segment with 0003 is on the file's third line, after the IE815 line with
                ' its A segment.
                Assert.Contains("C" & vbTab & "0003" & vbTab, Flusso(2))

                ' A guarantor left half filled fails the file: no cut A line is written.
                Modulo.dgvGaranti.Rows(Modulo.dgvGaranti.Rows.Add()).Cells("ProgressivoGaranti").Value = 1
                Chiama(Modulo, "GeneraFile")
                ' The second GeneraFile is read back under the name it leaves in tbNomeFlusso.
                ' Only the absence of the A 0002 segment is checked.
                Assert.DoesNotContain(File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text)), Function(r) r.Contains("A" & vbTab & "0002"))
            End Using
        Finally
            ' The switch is reset even when the Using block throws, so later tests start with it
            ' off.
            Global.Accise.My.MySettings.Default("ImportaDaFileDiTesto") = False
        End Try
    End Sub

    ''' <summary>
    ''' Picks a product from the zoom dialog and adds it as a detail row, then fills its packages
    ''' through their own dialog. Finally it saves and reopens the module to check that the
    ''' parameters persist.
    ''' </summary>
    <Fact>
    Public Sub DAA_ProdottoDalloZoomImballaggiEParametri()
        Using Modulo = ApriModulo(Of fDAA)(10)
            Modulo.tbCodiceUA.Text = "CD56"
            Modulo.tbCodiceAccisa.Text = "IT00AVB00002Q"
            Chiama(Modulo, "CambiaPannello", 1)
            ' ChiamaConDialogo calls the click handler and hands the dialog it opens to the
            ' lambda. The lambda selects the ProdottoCPA cell of the grid's second row (index 1),
            ' and ValoriScelti returns that choice to the module.
            ChiamaConDialogo(Modulo, "btnCercaProdotto_Click", Sub(Finestra)
                                                                   Dim Griglia = Finestra.Controls.Find("dgvZoom", True).Cast(Of DataGridView).Single
                                                                   Griglia.CurrentCell = Griglia.Rows(1).Cells("ProdottoCPA")
                                                                   Chiama(Finestra, "ValoriScelti")
                                                               End Sub, Nothing, EventArgs.Empty)
            ' The second zoom row is W300, and its NC code 22041011 fills tbProdotto_NC along with
            ' the CPA.
            Assert.Equal("W300", Modulo.tbProdotto_CPA.Text)
            Assert.Equal("22041011", Modulo.tbProdotto_NC.Text)
            ' T012 tells which measures apply to the product: a sparkling wine has no Plato degree.
            Assert.True(Modulo.tbGradoAlcolico.Enabled)
            Assert.False(Modulo.tbGradoPlato.Enabled)
            Modulo.tbQuantita.Text = "300"
            ' Saving with a quantity of 300 adds exactly one detail row.
            Chiama(Modulo, "btnSalvaDettagliDAA_Click", Nothing, EventArgs.Empty)
            Dim Riga = Modulo.dgvDettagliDAA.Rows.Cast(Of DataGridViewRow).Single
            Assert.Equal("W300", Riga.Cells("CodiceCPA").Value)

            ' A content click on column 1 of row 0 opens the packages dialog for that row. The
            ' lambda sets type CT, 50 packages and seal SIG1, saves, then closes the dialog.
            ChiamaConDialogo(Modulo, "dgvDettagliDAA_CellContentClick", Sub(Finestra)
                                                                            Dim Imballaggi = CType(Finestra, fImballaggi)
                                                                            Imballaggi.cbTipoImballaggio.SelectedValue = "CT"
                                                                            Imballaggi.tbNumeroImballaggi.Text = "50"
                                                                            Imballaggi.tbIdentificazioneCommercialeSigilli.Text = "SIG1"
                                                                            Chiama(Imballaggi, "btnSalva_Click", Nothing, EventArgs.Empty)
                                                                            Imballaggi.Close()
                                                                        End Sub, Nothing, New DataGridViewCellEventArgs(1, 0))
            ' The packages are kept in the row's Imballaggi cell, as a list holding a single entry
            ' with those values.
            Dim Imballo = CType(Riga.Cells("Imballaggi").Value, List(Of cImballaggi)).Single
            Assert.Equal({"CT", "SIG1"}, {Imballo.TipoImballaggio, Imballo.IdentificazioneCommercialeSigilli})
            Assert.Equal(50, Imballo.NumeroImballaggi)
            ' SalvaSituazione stores the parameters, so a fresh module of the same kind opens with
            ' CD56 and IT00AVB00002Q.
            Chiama(Modulo, "SalvaSituazione")
        End Using
        Using Modulo = ApriModulo(Of fDAA)(10)
            Assert.Equal("CD56", Modulo.tbCodiceUA.Text)
            Assert.Equal("IT00AVB00002Q", Modulo.tbCodiceAccisa.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Cancellation module: the checks refuse generation until the ARC and the reason are given,
    ''' and the IE810 flow then carries both.
    ''' </summary>
    <Fact>
    Public Sub AnnullaDAA_ControlliEIE810()
        Dim Cartella = CartellaTemporanea()
        Using Modulo = ApriModulo(Of fAnnullaDAA)(12)
            Modulo.tbCartellaDestinazione.Text = Cartella
            Modulo.tbCodiceUA.Text = "AB12"
            Modulo.tbCodiceAccisa.Text = "IT00AVB00001Z"
            Chiama(Modulo, "CambiaPannello", 1)
            ' Without the ARC and the reason the file is not generated.
            Assert.False(CBool(Chiama(Modulo, "ControlliPreGenerazione")))
            Modulo.tbNumeroARC.Text = "26IT00AVB00001Z0000017"
            Modulo.cbMotivoAnnullamento.SelectedValue = "1"
            Assert.True(CBool(Chiama(Modulo, "ControlliPreGenerazione")))
            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "GeneraFile")
            Dim Flusso = File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text))
            ' The flow has two lines: an opening line and the IE810 message.
            Assert.Equal(2, Flusso.Length)
            ' After IE810 comes the excise code padded to 18 characters, then the 22-character
            ' ARC. Reason 1 follows 0002 in the D segment.
            Assert.StartsWith("IE810IT00AVB00001Z     26IT00AVB00001Z0000017", Flusso(1))
            Assert.Contains("D" & vbTab & "0002" & vbTab & "1" & vbTab, Flusso(1))
        End Using
    End Sub

    ''' <summary>
    ''' Change of destination module: a transport unit is required before generation, and the IE813
    ''' flow writes it together with its seals.
    ''' </summary>
    <Fact>
    Public Sub CambioDestinazioneDAA_TrasportoConSigilliEIE813()
        Dim Cartella = CartellaTemporanea()
        Using Modulo = ApriModulo(Of fCambioDestinazioneDAA)(13)
            Modulo.tbCartellaDestinazione.Text = Cartella
            Modulo.tbCodiceUA.Text = "AB12"
            Modulo.tbCodiceAccisa.Text = "IT00AVB00001Z"
            Chiama(Modulo, "CambiaPannello", 1)
            Modulo.tbARCRiferimento.Text = "26IT00AVB00001Z0000017"
            Modulo.cbDestinatarioLinguaDescrizioni.SelectedValue = "de"
            Modulo.cbLuogoDestinazioneLinguaDescrizioni.SelectedValue = "de"
            Modulo.cbTrasportatoreLinguaDescrizioni.SelectedValue = "it"
            Modulo.cbUmDurataTrasporto.SelectedValue = "D"
            Modulo.cbResponsabileTrasporto.SelectedValue = "1"
            ' Everything else the checks ask for is set here, as the True result after the
            ' transport save below shows.
            Modulo.tbDurataTrasporto.Text = "3"
            ' Without a transport unit the checks stop the generation.
            Assert.False(CBool(Chiama(Modulo, "ControlliPreGenerazione")))
            Modulo.cbTrasportoUnita.SelectedValue = "2"
            Modulo.tbTrasportoIdentificativoUnita.Text = "AB123CD"
            Modulo.tbTrasportoIdentificazioneSigilli.Text = "SIG-77"
            Modulo.tbTrasportoInformazioniSigilli.Text = "Sigilli doganali"
            Modulo.cbTrasportoLinguaInformazioniSigilli.SelectedValue = "it"
            ' The transport fields are committed through the save button, as a user would, before
            ' the checks run again.
            Chiama(Modulo, "btnSalvaTrasporto_Click", Nothing, EventArgs.Empty)
            Assert.True(CBool(Chiama(Modulo, "ControlliPreGenerazione")))
            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "GeneraFile")
            Dim Flusso = File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text))
            ' The flow has two lines, an opening line and the IE813 message. In its P segment,
            ' unit type 2 goes out as 02, and AB123CD is padded to 35 characters (7 plus 28
            ' spaces).
            Assert.Equal(2, Flusso.Length)
            ' The E segment of the IE813 line carries 0002 and 0001.
            Assert.Contains("E" & vbTab & "0002" & vbTab & "0001" & vbTab, Flusso(1))
            ' The transport unit goes out with its seals, as typed.
            Assert.Contains("P" & vbTab & "001" & vbTab & "02" & vbTab & "AB123CD".PadRight(35) & vbTab & "SIG-77" & vbTab & "Sigilli doganali" & vbTab & "it", Flusso(1))
        End Using
    End Sub

End Class
