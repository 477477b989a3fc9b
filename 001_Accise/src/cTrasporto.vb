''' <summary>
''' Transport unit of an e-AD (IE815, IE813): one row of the transport grid.
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cTrasporto
    Public ProgressivoTrasporto As Integer
    Public UnitaTrasporto As String = ""
    Public IdentificativoUnitaTrasporto As String = ""
    Public IdentificazioneCommercialeSigilli As String = ""
    Public InformazioniSigilli As String = ""
    Public LinguaSigilli As String = ""
    Public InformazioniAggiuntive As String = ""
    Public LinguaInformazioniAggiuntive As String = ""

End Class
