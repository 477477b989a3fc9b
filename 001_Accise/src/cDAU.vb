''' <summary>
''' Import customs document (DAU) of an e-AD: one row of the DAU grid.
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cDAU
    Public ProgressivoDAU As Integer
    Public DAUImportazione As String = ""

End Class
