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
        Imposta(Modulo, "tbCartellaDestinazione", Cartella)
        Imposta(Modulo, "tbCodiceUA", "AB12")
        Imposta(Modulo, "tbCodiceFiscale", "01234567890")
        Imposta(Modulo, "tbSezioneDoganale", "07")
        Imposta(Modulo, "tbCodiceAccisa", "IT00ABC00001X")
        Imposta(Modulo, "tbAnnoProtocollo", "2026")
        Imposta(Modulo, "tbNumProtocollo", "1")
        Imposta(Modulo, "tbCauzioneDisponibile", "0,00")
        Chiama(Modulo, "CambiaPannello", 1)
        Campo(Of IList)(Modulo, ListaMovimenti).Add(Movimento)
        Return GeneraFlusso(Modulo, Cartella)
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
