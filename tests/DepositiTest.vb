Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The deposit modules' jobs through their own methods, as their buttons and dialogs call them.
''' </summary>
Public Class DepositiTest

    ''' <summary>
    ''' A record dialog filled as a user would ("control=value": combos by code, dates as
    ''' dd/MM/yyyy) and confirmed.
    ''' </summary>
    Private Shared Function Compila(ParamArray Campi() As String) As Action(Of Form)
        ' Returning a lambda delays the filling until ChiamaConDialogo hands over the dialog.
        ' Entries are applied in order, so a later entry for the same control overrides an earlier
        ' one.
        Return Sub(Finestra)
                   For Each Voce In Campi
                       ' The name ends at the first "=", and the value is everything after it, so
                       ' a value may itself contain "=". "name=" gives an empty value. An entry
                       ' without "=" makes Substring start past the end and throw
                       ' ArgumentOutOfRangeException.
                       Dim Nome = Voce.Split("="c)(0)
                       Imposta(Finestra, Nome, Voce.Substring(Nome.Length + 1))
                   Next
                   ' Confirming through pbConferma_Click runs the dialog's own handling of the
                   ' filled values, as the OK button would.
                   Chiama(Finestra, "pbConferma_Click", Nothing, EventArgs.Empty)
               End Sub
    End Function

    ''' <summary>
    ''' Opens the print report and counts the rows of the single DataGridView inside its rv control,
    ''' then closes the report.
    ''' </summary>
    Private Shared Function RigheStampate(Modulo As Form) As Integer
        ' The count starts at -1, so if the lambda never runs, the result matches no expected
        ' count.
        Dim Righe As Integer = -1
        ChiamaConDialogo(Modulo, "btnStampa_Click", Sub(Finestra)
                                                        Righe = CType(Finestra, fReport).rv.Controls.OfType(Of DataGridView).Single.Rows.Count
                                                        Finestra.Close()
                                                    End Sub, Nothing, EventArgs.Empty)
        Return Righe
    End Function

    ''' <summary>
    ''' Oil deposit module: B movements with their daily progressive, then save, Nuovo and reload,
    ''' and printing. It goes on to guarantees, a deposit typed as a lone comma, and parameters kept
    ''' across a reopen.
    ''' </summary>
    <Fact>
    Public Sub DepositiOli_RecordBParametriSalvaNuovoApriStampa()
        ' Each B movement has movement type S, product E430, state IT and the date 2 March 2026;
        ' only the litres differ.
        Dim MovimentoB = Function(Litri As String) Compila("dtpDataSpedizione=02/03/2026", "dtpDataDocumento=02/03/2026", "cbTipoRichiesta=I",
                                                           "cbTipoMovimentazione=S", "tbProdotto_CPA=E430", "tbQta_Litri=" & Litri, "cbSiglaCEE=IT")
        Using Modulo = ApriModulo(Of fDepositiOli)(2)
            Modulo.tbCodiceUA.Text = "OL34"
            Modulo.tbCodiceAccisa.Text = "IT00OLA00001Y"
            ' The deposit is typed in Italian format, with a dot for thousands and a comma for
            ' decimals, so 2.000,00 is two thousand.
            Modulo.tbCauzioneDisponibile.Text = "2.000,00"
            Chiama(Modulo, "CambiaPannello", 1)
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoB("1000"), Nothing, EventArgs.Empty)
            ' Campo returns the module's own list, not a copy: the second add below shows up in
            ' this same reference.
            Dim Movimenti = Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti")
            ' A movement stored with a time of day still counts for its date.
            Movimenti(0).DataSpedizione = #3/2/2026 10:30:00 AM#
            ' The second movement is added after the first one's date has gained a time of day, so
            ' the progressive must compare dates alone.
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoB("500"), Nothing, EventArgs.Empty)
            ' The daily progressive: the second movement of the same date gets 2.
            Assert.Equal({1, 2}, Movimenti.Select(Function(m) m.ProgressivoRecord))
            Assert.Equal({"E430", "E430"}, Movimenti.Select(Function(m) m.Prodotto_CPA))
            ' The second movement keeps the 500 litres typed in its own dialog.
            Assert.Equal(500D, Movimenti(1).Qta_Litri)
            With Movimenti(0)
                ' The register fields are set directly on the record, not through the dialog, so
                ' that the checks below show they survive saving.
                .TipoRegistro = "XC" : .CodiceUfficio = "001100" : .AnnoProtocollo = 2026 : .NumeroProtocollo = "5"
            End With

            ' The sequence is save, then Nuovo, which sets the list to Nothing, then
            ' RicaricaSituazione. The reload reads both movements back in the order they were
            ' added.
            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            Assert.Null(Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti"))
            Chiama(Modulo, "RicaricaSituazione")
            Assert.Equal({1000D, 500D}, Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti").Select(Function(m) m.Qta_Litri))
            ' The grid is rebound to the reloaded list, so row 1 shows E430.
            Assert.Equal("E430", Modulo.dgMovimenti.Rows(1).Cells("Prodotto_CPA").Value)
            ' The register data of a movement is saved with it.
            Assert.Equal({"XC", "001100", "2026", "5"}, Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti").Select(Function(m) {m.TipoRegistro, m.CodiceUfficio, m.AnnoProtocollo.ToString, m.NumeroProtocollo}).First)
            ' The printed report holds the two movements.
            Assert.Equal(2, RigheStampate(Modulo))

            ' The header step takes a guarantee before any is computed.
            Chiama(Modulo, "CambiaPannello", 1)
            ' The guarantee dialog commits 300 against the 2.000,00 typed above: 2000 − 300 = 1700
            ' available.
            ChiamaConDialogo(Modulo, "BNGaranzieAggiungi_Click", Compila("dtpDataRiferimento=02/03/2026", "cbTipoRichiesta=I", "tbImpegnato=300"), Nothing, EventArgs.Empty)
            Assert.Equal(1700D, Campo(Of List(Of tmpGaranzie))(Modulo, "Garanzie").Single.ImportoDisponibile)
            ' One guarantee a date: a second one for 2 March is refused, even where the first
            ' carries a time of day.
            Campo(Of List(Of tmpGaranzie))(Modulo, "Garanzie").Single.DataRiferimento = #3/2/2026 10:30:00 AM#
            Dim Accettata As Boolean = True
            ' ControlloDati is called directly to read its verdict, then pbAnnulla_Click closes
            ' the dialog without adding anything.
            ChiamaConDialogo(Modulo, "BNGaranzieAggiungi_Click", Sub(Finestra)
                                                                     Imposta(Finestra, "dtpDataRiferimento", "02/03/2026")
                                                                     Accettata = CBool(Chiama(Finestra, "ControlloDati"))
                                                                     Chiama(Finestra, "pbAnnulla_Click", Nothing, EventArgs.Empty)
                                                                 End Sub, Nothing, EventArgs.Empty)
            Assert.False(Accettata)
            ' Saving after Nuovo writes no movements, so none are read back.
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "RicaricaSituazione")
            Assert.Null(Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti"))
            ' A deposit typed as a lone comma reads as none.
            Modulo.tbCauzioneDisponibile.Text = ","
            ' The Validating handler is called as leaving the box would call it, and it rewrites
            ' the text as 0,00.
            Chiama(Modulo, "tbCauzioneDisponibile_Validating", Nothing, New System.ComponentModel.CancelEventArgs)
            Assert.Equal("0,00", Modulo.tbCauzioneDisponibile.Text)
        End Using
        ' The parameters typed are saved with the situation and read back.
        Using Modulo = ApriModulo(Of fDepositiOli)(2)
            Assert.Equal("OL34", Modulo.tbCodiceUA.Text)
            Assert.Equal("IT00OLA00001Y", Modulo.tbCodiceAccisa.Text)
            ' The 0,00 set after the last SalvaSituazione does not reach the reopened module,
            ' which shows 2.000,00.
            Assert.Equal("2.000,00", Modulo.tbCauzioneDisponibile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DepositiAlcoli_RecordCDEFGRRegistriSalvaApriStampa()
        ' The Registro entries come after the defaults, so Compila's in-order filling lets them
        ' override: C1's movement type C and state DE replace S and IT.
        Dim MovimentoC = Function(Litri As String, Registro As String()) _
            Compila({"dtpDataSpedizione=02/03/2026", "dtpDataDocumento=02/03/2026", "cbTipoRichiesta=I", "cbTipoMovimentazione=S",
                     "tbProdotto_CPA=S200", "tbQta_Lt_Idrati=" & Litri, "tbQta_Lt_Anidri=40", "cbSiglaCEE=IT"}.Concat(Registro).ToArray)
        Using Modulo = ApriModulo(Of fDepositiAlcoli)(3)
            ' Typed as a user would: each box is left, so its Validated handler files the value
            ' under the register chosen.
            Modulo.cbTipoRegistro.SelectedValue = "XC"
            Modulo.cbUfficioRegistro.SelectedValue = "001100"
            Modulo.tbAnnoProtocollo.Text = "2026"
            Chiama(Modulo, "tbAnnoProtocollo_Validated", Nothing, EventArgs.Empty)
            Modulo.tbNumProtocollo.Text = "5"
            Chiama(Modulo, "tbNumProtocollo_Validated", Nothing, EventArgs.Empty)
            ' The G fields have their own office, year and number, filed in the same way; the G
            ' records below take them over.
            Modulo.cbUfficioG.SelectedValue = "017100"
            Modulo.tbAnnoProtocolloG.Text = "2026"
            Chiama(Modulo, "tbAnnoProtocolloG_Validated", Nothing, EventArgs.Empty)
            Modulo.tbNumeroProtocolloG.Text = "9"
            Chiama(Modulo, "tbNumeroProtocolloG_Validated", Nothing, EventArgs.Empty)
            ' This deposit of 10.000,00 is the base for the guarantees' running balance below.
            Modulo.tbCauzioneDisponibile.Text = "10.000,00"

            Chiama(Modulo, "CambiaPannello", 1)
            ' C1 is a C movement with reason 03, state DE and a German excise code.
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoC("100", {"cbTipoMovimentazione=C", "cbCausaleMovimentazione=03",
                                                                                     "cbSiglaCEE=DE", "tbAccisaIntestatario=DE00123456789"}), Nothing, EventArgs.Empty)
            ' C2 uses the defaults only, on register XC number 5.
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoC("200", {}), Nothing, EventArgs.Empty)
            ' C3 moves to register XL, number 7, so its progressive starts again.
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoC("300", {"cbTipoRegistro=XL", "tbNumProtocollo=7"}), Nothing, EventArgs.Empty)
            Dim MovimentiC = Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC")
            ' C1 keeps its state and excise code through the other records' dialogs, when reopened,
            ' and Annulla leaves it as it was, an edited quantity included.
            Modulo.BSMovimenti.Position = 0
            ' The first Modifica confirms without changes, so reopening must keep DE and the
            ' excise code. The second types 999 and cancels.
            ChiamaConDialogo(Modulo, "BNMovimentiModifica_Click", Sub(Finestra) Chiama(Finestra, "pbConferma_Click", Nothing, EventArgs.Empty), Nothing, EventArgs.Empty)
            ChiamaConDialogo(Modulo, "BNMovimentiModifica_Click", Sub(Finestra)
                                                                      Imposta(Finestra, "tbQta_Lt_Idrati", "999")
                                                                      Chiama(Finestra, "pbAnnulla_Click", Nothing, EventArgs.Empty)
                                                                  End Sub, Nothing, EventArgs.Empty)
            Assert.Equal({"DE", "DE00123456789", "100"}, {MovimentiC(0).SiglaCEE, MovimentiC(0).AccisaIntestatario, MovimentiC(0).Qta_Lt_Idrati.ToString})
            ' The daily progressive counts within each register: XC 5 gets 1 and 2, XL 7 starts at 1.
            Assert.Equal({1, 2, 1}, MovimentiC.Select(Function(m) m.ProgressivoRecord))
            Assert.Equal({"XC", "XC", "XL"}, MovimentiC.Select(Function(m) m.TipoRegistro))
            ' C3 keeps its 300 litres.
            Assert.Equal(300D, MovimentiC(2).Qta_Lt_Idrati)
            Assert.Equal(3, RigheStampate(Modulo))

            Chiama(Modulo, "CambiaPannello", 1)
            ' D record: a total of 150 on office 001100, protocol 12.
            ChiamaConDialogo(Modulo, "BNDAggiungi_Click", Compila("cbTipoRichiesta=I", "cbCodiceUfficio=001100", "tbNumeroProtocollo=12", "tbImportoComplessivo=150"), Nothing, EventArgs.Empty)
            Assert.Equal(150D, Campo(Of List(Of tmpMovimentoD))(Modulo, "MovimentiD").Single.ImportoComplessivo)
            Chiama(Modulo, "CambiaPannello", 1)
            ' E record: imputation 1410 for March 2026.
            ChiamaConDialogo(Modulo, "BNEAggiungi_Click", Compila("cbTipoRichiesta=I", "cbPeriodoRiferimento=03", "tbAnnoRiferimento=2026", "cbImputazioneTributi=1410", "tbAccisaDebito=80"), Nothing, EventArgs.Empty)
            Assert.Equal("1410", Campo(Of List(Of tmpMovimentoE))(Modulo, "MovimentiE").Single.ImputazioneTributi)

            ' Guarantees: the available deposit is a running balance in date order.
            Chiama(Modulo, "CambiaPannello", 1)
            ' The later date, 5 March with 1000 committed, is added first. The earlier one, 2
            ' March with 3000 committed and 500 released, comes second.
            ChiamaConDialogo(Modulo, "BNGaranzieAggiungi_Click", Compila("dtpDataRiferimento=05/03/2026", "cbTipoRichiesta=I", "tbImpegnato=1000"), Nothing, EventArgs.Empty)
            ChiamaConDialogo(Modulo, "BNGaranzieAggiungi_Click", Compila("dtpDataRiferimento=02/03/2026", "cbTipoRichiesta=I", "tbImpegnato=3000", "tbSvincolato=500"), Nothing, EventArgs.Empty)
            Dim Garanzie = Campo(Of List(Of tmpGaranzie))(Modulo, "MovimentiF")
            Assert.Equal({#3/2/2026#, #3/5/2026#}, Garanzie.Select(Function(g) g.DataRiferimento))
            ' Sorted by date, the balance runs 10000 − 3000 + 500 = 7500 on 2 March, then 7500 −
            ' 1000 = 6500 on 5 March.
            Assert.Equal({7500D, 6500D}, Garanzie.Select(Function(g) g.ImportoDisponibile))
            ' Editing a guarantee and cancelling leaves both committed amounts as they were.
            ChiamaConDialogo(Modulo, "bniGaranzieModifica_Click", Sub(Finestra)
                                                                      Imposta(Finestra, "tbImpegnato", "999")
                                                                      Chiama(Finestra, "pbAnnulla_Click", Nothing, EventArgs.Empty)
                                                                  End Sub, Nothing, EventArgs.Empty)
            Assert.Equal({3000D, 1000D}, Garanzie.Select(Function(g) g.ImportoImpegnato))
            Assert.Equal(2, RigheStampate(Modulo))

            Chiama(Modulo, "CambiaPannello", 1)
            ChiamaConDialogo(Modulo, "BNGAggiungi_Click", Compila("cbTipoRichiesta=I", "cbTipoContrassegni=A", "cbTaglioContrassegni=03", "tbNumeroContrassegni=100", "tbLottoDa=1", "tbLottoA=100"), Nothing, EventArgs.Empty)
            ' The G dialog got only type, cut, count and lot. Office 017100 and number 9 come from
            ' the G fields set at the start, and cut 03 from the dialog.
            Dim Contrassegno = Campo(Of List(Of tmpMovimentoG))(Modulo, "MovimentiG").Single
            Assert.Equal({"017100", "9", "03"}, {Contrassegno.CodiceUfficio, Contrassegno.NumeroProtocollo, Contrassegno.TaglioContrassegni})
            Chiama(Modulo, "CambiaPannello", 1)
            ChiamaConDialogo(Modulo, "BNRAggiungi_Click", Compila("cbTipoRichiesta=I", "cbPeriodoRiferimento=02", "tbAnnoRiferimento=2026", "cbImputazioneTributi=1410", "tbMaggioriTributiDovuti=60"), Nothing, EventArgs.Empty)
            Assert.Equal(60D, Campo(Of List(Of tmpMovimentoR))(Modulo, "MovimentiR").Single.MaggioriTributiDovuti)
            ' The printed counts follow the panel in view: three C rows, then two guarantees, now
            ' one R record.
            Assert.Equal(1, RigheStampate(Modulo))

            ' Saving writes every list. After Nuovo and the reload, each list comes back with its
            ' count, and each grid is rebound.
            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            Assert.Null(Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC"))
            Chiama(Modulo, "RicaricaSituazione")
            Assert.Equal(3, Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC").Count)
            Assert.Equal(300D, Modulo.dgMovimenti.Rows(2).Cells("Qta_lt_idrati").Value)
            ' The available amount is formatted the Italian way: the second guarantee by date,
            ' 6500, shows as 6.500,00.
            Assert.Equal("6.500,00", Modulo.dgGaranzie.Rows(1).Cells("ImportoDisponibile").FormattedValue)
            Assert.Equal("1410", Modulo.gvMovimentiE.Rows(0).Cells("dgvEImputazioneTributi").Value)
            Assert.Equal({7500D, 6500D}, Campo(Of List(Of tmpGaranzie))(Modulo, "MovimentiF").Select(Function(g) g.ImportoDisponibile))
            Assert.Single(Campo(Of List(Of tmpMovimentoD))(Modulo, "MovimentiD"))
            Assert.Single(Campo(Of List(Of tmpMovimentoE))(Modulo, "MovimentiE"))
            Assert.Single(Campo(Of List(Of tmpMovimentoG))(Modulo, "MovimentiG"))
            Assert.Single(Campo(Of List(Of tmpMovimentoR))(Modulo, "MovimentiR"))
            ' Saving after Nuovo writes no movements, so none are read back.
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "RicaricaSituazione")
            Assert.Null(Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC"))
        End Using
        ' Each register keeps its own office, year and number: choosing one shows its data.
        Using Modulo = ApriModulo(Of fDepositiAlcoli)(3)
            Modulo.cbTipoRegistro.SelectedValue = "XL"
            Modulo.cbTipoRegistro.SelectedValue = "XC"
            Assert.Equal("001100", Modulo.cbUfficioRegistro.SelectedValue)
            Assert.Equal("5", Modulo.tbNumProtocollo.Text)
            ' Switching to XL and back to XC shows the office and number saved for XC. The G
            ' office, kept apart from the registers, comes back too.
            Assert.Equal("017100", Modulo.cbUfficioG.SelectedValue)
        End Using
    End Sub

    <Fact>
    Public Sub EsercentiAlcoli_RecordCGRinumerazioneSalvaApriStampa()
        ' Only the date and the movement type vary; every movement is 60 litres of S200 towards
        ' IT.
        Dim MovimentoC = Function(Data As String, Tipo As String) Compila("dtpDataSpedizione=" & Data, "dtpDataDocumento=" & Data, "cbTipoRichiesta=I",
                                                                          "cbTipoMovimentazione=" & Tipo, "tbProdotto_CPA=S200", "tbQta_Lt_Idrati=60", "cbSiglaCEE=IT")
        Using Modulo = ApriModulo(Of fEsercentiAlcoli)(4)
            Modulo.cbTipoRegistro.SelectedValue = "XC"
            Modulo.cbUfficioRegistro.SelectedValue = "043100"
            Modulo.tbAnnoProtocollo.Text = "2026"
            Modulo.tbNumProtocollo.Text = "3"
            Modulo.tbRigaRegistro.Text = "40"
            Modulo.cbUfficioG.SelectedValue = "043100"
            Modulo.tbAnnoProtocolloG.Text = "2026"
            Modulo.tbNumeroProtocolloG.Text = "4"

            Chiama(Modulo, "CambiaPannello", 1)
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoC("05/03/2026", "S"), Nothing, EventArgs.Empty)
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoC("02/03/2026", "G"), Nothing, EventArgs.Empty)
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoC("02/03/2026", "C"), Nothing, EventArgs.Empty)
            Dim MovimentiC = Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC")
            ' Each new movement takes the next register line.
            Assert.Equal({41, 42, 43}, MovimentiC.Select(Function(m) m.ProgressivoRecord))
            ' The box then holds the last line used, 43, for the next movement.
            Assert.Equal("43", Modulo.tbRigaRegistro.Text)

            ' Renumbering sorts by date and numbers the lines after the one typed; stock rows get 0.
            Modulo.tbRigaRegistro.Text = "10"
            ' With 10 typed, sorting puts the two 2 March records first, G then C, then the 5
            ' March one. The G row gets 0, the C and S rows get 11 and 12, and the box ends at 12.
            Chiama(Modulo, "BNMovimentiRicalcola_Click", Nothing, EventArgs.Empty)
            Assert.Equal({#3/2/2026#, #3/2/2026#, #3/5/2026#}, MovimentiC.Select(Function(m) m.DataSpedizione))
            Assert.Equal({"G", "C", "S"}, MovimentiC.Select(Function(m) m.TipoMovimentazione))
            Assert.Equal({0, 11, 12}, MovimentiC.Select(Function(m) m.ProgressivoRecord))
            Assert.Equal("12", Modulo.tbRigaRegistro.Text)
            ' All three rows print, the one numbered 0 included.
            Assert.Equal(3, RigheStampate(Modulo))

            Chiama(Modulo, "CambiaPannello", 1)
            ' The G record takes office 043100 and number 4 from the G fields set above, and cut
            ' 04 from the dialog.
            ChiamaConDialogo(Modulo, "BNGAggiungi_Click", Compila("cbTipoRichiesta=I", "cbTipoContrassegni=B", "cbTaglioContrassegni=04", "tbNumeroContrassegni=50", "tbLottoDa=101", "tbLottoA=150", "cbCausaleMovimentazione=11"), Nothing, EventArgs.Empty)
            Assert.Equal({"043100", "4", "04"}, Campo(Of List(Of tmpMovimentoG))(Modulo, "MovimentiG").Select(Function(m) {m.CodiceUfficio, m.NumeroProtocollo, m.TaglioContrassegni}).Single)

            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            Assert.Null(Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC"))
            Chiama(Modulo, "RicaricaSituazione")
            ' The renumbered lines survive save and reload, and the grid's third row shows 12.
            Assert.Equal({0, 11, 12}, Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC").Select(Function(m) m.ProgressivoRecord))
            Assert.Equal(12, Modulo.dgMovimenti.Rows(2).Cells("ProgressivoRecord").Value)
            Assert.Single(Campo(Of List(Of tmpMovimentoG))(Modulo, "MovimentiG"))
        End Using
    End Sub

End Class
