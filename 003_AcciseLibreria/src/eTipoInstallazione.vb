''' <summary>
''' Installation kinds, all zero or negative; Utente is the enum's default zero value.
''' </summary>
Public Enum eTipoInstallazione
    NonIstallato = -2
    Macchina = -1
    Utente = 0
End Enum
