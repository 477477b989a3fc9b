Imports System.Windows.Forms
Imports Accise

''' <summary>
''' One flow file per deposit module, generated from the program's start of the module: the
''' parameters typed, one movement C (B for energy products) added to the module's list, the
''' wizard walked to its last step, then its GeneraFile.
''' </summary>
Public Class FlussiTest

    Private Shared Function Genera(Modulo As Form, ListaMovimenti As String, Movimento As Object) As String()
        Dim Cartella = CartellaTemporanea()
        Dim Controllo = Function(Nome As String) CType(Modulo.GetType.GetField("_" & Nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Modulo), Control)
        Controllo("tbCartellaDestinazione").Text = Cartella
        Controllo("tbCodiceUA").Text = "AB12"
        Controllo("tbCodiceFiscale").Text = "01234567890"
        Controllo("tbSezioneDoganale").Text = "07"
        Controllo("tbCodiceAccisa").Text = "IT00ABC00001X"
        Controllo("tbAnnoProtocollo").Text = "2026"
        Controllo("tbNumProtocollo").Text = "1"
        Controllo("tbCauzioneDisponibile").Text = "0,00"
        Chiama(Modulo, "CambiaPannello", 1)
        Campo(Of IList)(Modulo, ListaMovimenti).Add(Movimento)
        For i = 1 To 8
            Chiama(Modulo, "CambiaPannello", 1)
        Next
        Chiama(Modulo, "GeneraFile")
        Return File.ReadAllLines(Path.Combine(Cartella, Controllo("tbNomeFlusso").Text))
    End Function

    <Theory>
    <InlineData(3, "ALCODA")>
    <InlineData(5, "ALCOPP")>
    Public Sub DepositiAlcoli(TipoGestione As Short, TipoFile As String)
        Using Modulo = ApriModulo(Of fDepositiAlcoli)(TipoGestione)
            Dim Righe = Genera(Modulo, "MovimentiC", New tmpMovimenti(#3/2/2026#, "", "", 2026, "1"))
            Assert.Equal(3, Righe.Length)
            Assert.StartsWith(TipoFile, Righe(1))
            Assert.StartsWith(TipoFile & "IT00ABC00001X     20260302C", Righe(2))
        End Using
    End Sub

    <Fact>
    Public Sub EsercentiAlcoli_ALCODC()
        Using Modulo = ApriModulo(Of fEsercentiAlcoli)(4)
            Dim Righe = Genera(Modulo, "MovimentiC", New tmpMovimenti(#3/2/2026#, "", "", 2026, "1"))
            Assert.Equal(3, Righe.Length)
            Assert.StartsWith("ALCODC", Righe(1))
            Assert.StartsWith("ALCODCIT00ABC00001X     20260302C", Righe(2))
        End Using
    End Sub

    <Fact>
    Public Sub DepositiOli_OLIMDC()
        Using Modulo = ApriModulo(Of fDepositiOli)(2)
            Dim Righe = Genera(Modulo, "Movimenti", New tmpMovimentoB(#3/2/2026#))
            Assert.Equal(3, Righe.Length)
            Assert.StartsWith("OLIMDC", Righe(1))
            Assert.StartsWith("OLIMDCIT00ABC00001X     20260302B", Righe(2))
        End Using
    End Sub

End Class
