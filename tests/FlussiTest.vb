Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The professional operators' flow file (ALCOPP), generated from the program's start of the
''' module: the parameters typed, one movement C added to the module's list, the wizard walked to
''' its last step, then its GeneraFile.
''' </summary>
Public Class FlussiTest

    <Fact>
    Public Sub DepositiAlcoli_ALCOPP()
        Using Modulo = ApriModulo(Of fDepositiAlcoli)(5)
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
            Campo(Of List(Of tmpMovimenti))(Modulo, "MovimentiC").Add(New tmpMovimenti(#3/2/2026#, "", "", 2026, "1"))
            Dim Righe = GeneraFlusso(Modulo, Cartella)
            Assert.Equal(3, Righe.Length)
            Assert.StartsWith("ALCOPP", Righe(1))
            Assert.StartsWith("ALCOPPIT00ABC00001X     20260302C", Righe(2))
        End Using
    End Sub

End Class
