''' <summary>
''' Guarantor of an e-AD (IE815): one row of the guarantors grid.
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cGaranti
    Public ProgressivoGaranti As Integer
    Public CodiceAccisa As String = ""
    Public PartitaIVA As String = ""
    Public Denominazione As String = ""
    Public Indirizzo As String = ""
    Public NumeroCivico As String = ""
    Public CAP As String = ""
    Public Citta As String = ""
    Public LinguaDescrizioni As String = ""

End Class
