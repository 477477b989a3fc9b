Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The deposit modules' jobs through their own methods, as their buttons and dialogs call them.
''' </summary>
Public Class DepositiTest

    Private Shared Sub Premi(Finestra As Form, Gestore As String)
        Finestra.GetType.GetMethod(Gestore, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Finestra, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>A movement B typed in fRecordMovimentiB and confirmed.</summary>
    Private Shared Function MovimentoB(CPA As String, Litri As String, Tipo As String) As Action(Of Form)
        Return Sub(Finestra)
                   Dim Dialogo = CType(Finestra, fRecordMovimentiB)
                   Dialogo.dtpDataSpedizione.Value = #3/2/2026#
                   Dialogo.dtpDataDocumento.Value = #3/2/2026#
                   Dialogo.cbTipoRichiesta.SelectedValue = "I"
                   Dialogo.cbTipoMovimentazione.SelectedValue = Tipo
                   Dialogo.tbProdotto_CPA.Text = CPA
                   Dialogo.tbQta_Litri.Text = Litri
                   Dialogo.cbSiglaCEE.SelectedValue = "IT"
                   Premi(Dialogo, "pbConferma_Click")
               End Sub
    End Function

    <Fact>
    Public Sub DepositiOli_RecordBParametriSalvaNuovoApriStampa()
        Using Modulo = ApriModulo(Of fDepositiOli)(2)
            Modulo.tbCodiceUA.Text = "OL34"
            Modulo.tbCodiceAccisa.Text = "IT00OLA00001Y"
            Modulo.tbCauzioneDisponibile.Text = "2.000,00"
            Chiama(Modulo, "CambiaPannello", 1)
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoB("E430", "1000", "S"), Nothing, EventArgs.Empty)
            ChiamaConDialogo(Modulo, "BNMovimentiAddNewItem_Click", MovimentoB("E430", "500", "S"), Nothing, EventArgs.Empty)
            Dim Movimenti = Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti")
            Assert.Equal(2, Movimenti.Count)
            ' The daily progressive: the second movement of the same date gets 2.
            Assert.Equal({1, 2}, Movimenti.Select(Function(m) m.ProgressivoRecord))
            Assert.Equal("E430", Movimenti(1).Prodotto_CPA)
            Assert.Equal(500D, Movimenti(1).Qta_Litri)

            Chiama(Modulo, "SalvaSituazione")
            Chiama(Modulo, "btnNuovo_Click", Nothing, EventArgs.Empty)
            Assert.Null(Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti"))
            Chiama(Modulo, "RicaricaSituazione")
            Assert.Equal({1000D, 500D}, Campo(Of List(Of tmpMovimentoB))(Modulo, "Movimenti").Select(Function(m) m.Qta_Litri))

            Dim Righe As Integer = -1
            ChiamaConDialogo(Modulo, "btnStampa_Click", Sub(Finestra)
                                                            Righe = CType(Finestra, fReport).rv.Controls.OfType(Of DataGridView).Single.Rows.Count
                                                            Finestra.Close()
                                                        End Sub, Nothing, EventArgs.Empty)
            Assert.Equal(2, Righe)
        End Using
        ' The parameters typed are saved with the situation and read back.
        Using Modulo = ApriModulo(Of fDepositiOli)(2)
            Assert.Equal("OL34", Modulo.tbCodiceUA.Text)
            Assert.Equal("IT00OLA00001Y", Modulo.tbCodiceAccisa.Text)
            Assert.Equal("2.000,00", Modulo.tbCauzioneDisponibile.Text)
        End Using
    End Sub

End Class
