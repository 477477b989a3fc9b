''' <summary>
''' Package of an e-AD product line (cDettaglioDAA.Imballaggi), edited in fImballaggi.
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cImballaggi
    Public ProgressivoImballaggio As Integer
    Public TipoImballaggio As String = ""
    Public NumeroImballaggi As Decimal
    Public IdentificazioneCommercialeSigilli As String = ""
    Public InformazioniSigilli As String = ""
    Public LinguaInformazioniSigilli As String = ""

End Class
