''' <summary>
''' Wine treatment of an e-AD product line (cDettaglioDAA.TrattamentiVino).
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cTrattamentiVino
    Public CodiceTrattamento As String = ""

End Class
