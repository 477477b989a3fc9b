''' <summary>
''' Message kinds starting at 1; Entrambi is 3, the sum of Commento and Operazione.
''' </summary>
Public Enum TipoMessaggioEnum
    Commento = 1
    Operazione = 2
    Entrambi = 3
End Enum
