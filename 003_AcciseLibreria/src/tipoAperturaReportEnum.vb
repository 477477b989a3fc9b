''' <summary>
''' Ways to open a report: print, preview, choose printer then print, or export PDF.
''' </summary>
Public Enum TipoAperturaReportEnum
    Stampa = 1
    Anteprima = 2
    ScegliStampanteStampa = 3
    EsportaPDF = 4
End Enum
