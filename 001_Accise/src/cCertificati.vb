''' <summary>
''' Certificate attached to an e-AD: one row of the certificates grid.
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cCertificati
    Public ProgressivoCertificati As Integer
    Public DescrizioneDocumento As String = ""
    Public LinguaDocumento As String = ""
    Public RiferimentoDocumento As String = ""
    Public LinguaRiferimento As String = ""

End Class
