''' <summary>
''' Reason of an unsatisfactory receipt (IE818), edited in fMotiviInsoddisfazione.
''' Plain data holder, as cDettaglioDAA: strings start as "" because cDAA pads and trims them.
''' </summary>
Public Class cMotiviInsoddisfazione
    Public ProgressivoMotiviInsoddisfazione As Integer
    Public MotivoInsoddisfazione As Short
    Public InformazioniAggiuntive As String = ""
    Public LinguaInformazioniAggiuntive As String = ""

End Class
