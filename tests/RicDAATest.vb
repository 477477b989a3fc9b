Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The receipt report IE818 of fRicDAA: an e-AD read from its XML file, the reasons of an
''' unsatisfactory receipt through fMotiviInsoddisfazione, and the file.
''' </summary>
Public Class RicDAATest

    ''' <summary>Picks a file in the open-file dialog as a user would.</summary>
    Private Shared Function ScegliFile(Percorso As String) As Action(Of Form)
        ' The returned filler relies on the dialog holding exactly one combo with empty text,
        ' taken as the file-name box, and one button labelled Open; Single throws otherwise.
        Return Sub(Finestra)
                   Finestra.Controls.OfType(Of ComboBox).Single(Function(c) c.Text = "").Text = Percorso
                   Finestra.Controls.OfType(Of Button).Single(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub RicDAA_LeggeEADMotiviEGeneraIE818()
        Dim Cartella = CartellaTemporanea()
        Dim EAD = Path.Combine(Cartella, "ead.xml")
        ' A minimal e-AD in the IE801 namespace: the consignee, the ARC, a sequence number and two
        ' body rows, 675 of W200 and 100 of S200.
        File.WriteAllText(EAD,
            "<IE801 xmlns=""urn:publicid:-:EC:DGTAXUD:EMCS:PHASE3:IE801:V1.76""><Body><AADContainer>" &
            "<ConsigneeTrader language=""de""><Traderid>DE00012345678</Traderid><TraderName>Weinhaus Berlin</TraderName>" &
            "<StreetName>Hauptstrasse</StreetName><StreetNumber>5</StreetNumber><Postcode>10115</Postcode><City>Berlin</City></ConsigneeTrader>" &
            "<ExciseMovementEaad><AdministrativeReferenceCode>26IT00AVB00001Z0000017</AdministrativeReferenceCode></ExciseMovementEaad>" &
            "<HeaderEaad><SequenceNumber>1</SequenceNumber></HeaderEaad>" &
            "<BodyEaad><BodyRecordUniqueReference>1</BodyRecordUniqueReference><ExciseProductCode>W200</ExciseProductCode><Quantity>675.000</Quantity></BodyEaad>" &
            "<BodyEaad><BodyRecordUniqueReference>2</BodyRecordUniqueReference><ExciseProductCode>S200</ExciseProductCode><Quantity>100.000</Quantity></BodyEaad>" &
            "</AADContainer></Body></IE801>")
        ' Opened stand-alone, without the ERP, since the e-AD comes from a file.
        Using Modulo = ApriModulo(Of fRicDAA)(11)
            Modulo.tbCartellaDestinazione.Text = Cartella
            Modulo.tbCodiceUA.Text = "AB12"
            Modulo.tbCodiceFiscale.Text = "01234567890"
            ' The sender code of the receipt, which the IE818 line carries right after the message
            ' type.
            Modulo.tbCodiceAccisa.Text = "DE00012345678"
            Chiama(Modulo, "CambiaPannello", 1)
            ' The reading opens a file dialog, which is filled with the path of the XML just
            ' written.
            ChiamaConDialogo(Modulo, "LetturaFileRapporto", ScegliFile(EAD))
            Assert.Equal("26IT00AVB00001Z0000017", Modulo.tbARCRiferimento.Text)
            Assert.Equal("Weinhaus Berlin", Modulo.tbDestinatarioDenominazione.Text)
            Dim Righe = Modulo.dgvDettagliNotaRicevimento.Rows.Cast(Of DataGridViewRow).ToList
            Assert.Equal({"W200", "S200"}, Righe.Select(Function(r) CStr(r.Cells("CodiceProdottoAccisa").Value)))
            ' Quantities are shown as text with a decimal comma and three decimals.
            Assert.Equal("675,000", Righe(0).Cells("QuantitaRifiutataAccettata").Value)

            ' The global outcome is set by its code before reasons are entered row by row.
            Modulo.cbEsitoGlobaleRicezione.SelectedValue = "2"
            ' Builds a filler for the reasons dialog that picks the given code, adds a note, saves
            ' and closes the dialog.
            Dim Motivo = Function(Codice As String) As Action(Of Form)
                             Return Sub(Finestra)
                                        Dim Motivi = CType(Finestra, fMotiviInsoddisfazione)
                                        Motivi.cbCodiceMotivoInsoddisfazione.SelectedValue = Codice
                                        Motivi.tbInformazioniAggiuntive.Text = "Mancano due cartoni"
                                        Chiama(Motivi, "btnSalva_Click", Nothing, EventArgs.Empty)
                                        Motivi.Close()
                                    End Sub
                         End Function
            ' A click on column 1 of row 0 opens the reasons dialog for the W200 row.
            ChiamaConDialogo(Modulo, "dgvDettagliNotaRicevimento_CellContentClick", Motivo("2"), Nothing, New DataGridViewCellEventArgs(1, 0))
            ' The saved reason sits on the row as a one-entry list, with its code now a Short.
            Assert.Equal(2S, CType(Righe(0).Cells("MotiviInsoddisfazione").Value, List(Of cMotiviInsoddisfazione)).Single.MotivoInsoddisfazione)
            ' Opened again, the saved reason is found in the combo.
            Dim Ritrovato As Object = Nothing
            ChiamaConDialogo(Modulo, "dgvDettagliNotaRicevimento_CellContentClick", Sub(Finestra)
                                                                                        Dim Motivi = CType(Finestra, fMotiviInsoddisfazione)
                                                                                        ' Selecting the first saved row and raising the
                                                                                        ' handler by hand loads that row back into the
                                                                                        ' editing controls.
                                                                                        Motivi.dgvTabella.Rows(0).Selected = True
                                                                                        Chiama(Motivi, "dgvTabella_SelectionChanged", Nothing, EventArgs.Empty)
                                                                                        Ritrovato = Motivi.cbCodiceMotivoInsoddisfazione.SelectedValue
                                                                                        Motivi.Close()
                                                                                    End Sub, Nothing, New DataGridViewCellEventArgs(1, 0))
            Assert.Equal("2", Ritrovato)

            Chiama(Modulo, "CambiaPannello", 1)
            Chiama(Modulo, "GeneraFile")
            Dim Flusso = File.ReadAllLines(Path.Combine(Cartella, Modulo.tbNomeFlusso.Text))
            Assert.Equal(3, Flusso.Length)
            ' The header ends with 00003, the same count as the file's three lines.
            Assert.EndsWith("00003", Flusso(0))
            Assert.StartsWith("IE818DE00012345678     26IT00AVB00001Z0000017", Flusso(1))
            ' The J record holds tab-separated fields, with numbers padded to four digits.
            Assert.Contains("J" & vbTab & "0002" & vbTab & "0001" & vbTab, Flusso(1))
            ' The K record follows on the third line.
            Assert.Contains("K" & vbTab & "0003" & vbTab, Flusso(2))
        End Using
    End Sub

End Class
