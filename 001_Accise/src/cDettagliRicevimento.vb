Public Class cDettagliRicevimento
    ''' <summary>
    ''' Short, so the range is -32768 to 32767. Assigning a larger Integer, such as 40000,
    ''' throws OverflowException when integer overflow checks are on.
    ''' </summary>
    Public ProgressivoDAAUnivoco As Short
    Public IndicatoreCaloEccedenza As String
    ' Used in: per ogni DAA oggetto di verifica
    ' Optional
    Public CaloEccedenzaRilevati As Decimal
    ' Used in: per ogni DAA oggetto di verifica
    ' mandatory if IndicatoreCaloEccedenza is filled
    Public CodiceProdottoCPA As String
    ' Used in: per ogni DAA oggetto di verifica
    ' mandatory
    Public QuantitaRifiutataAccettata As Decimal
    ' Used in: per ogni DAA oggetto di verifica
    ' mandatory
    Public MotiviInsoddisfazione As New List(Of cMotiviInsoddisfazione)

End Class
