Imports Accise.Libreria

''' <summary>
''' The library's cReport through the Crystal Reports stand-in: the report file, the title, the
''' selection and the formula values it sets reach the exported PDF.
''' </summary>
Public Class cReportTest

    <Fact>
    Public Sub EsportaPDF_ScriveIlReportConFormuleETitolo()
        Dim Cartella = CartellaTemporanea()
        File.WriteAllLines(Path.Combine(Cartella, "registro.rpt"), {"Ditta=String", "Anno=Number"})
        Dim Pdf = Path.Combine(Cartella, "registro.pdf")
        Using Report As New cReport("Registro", Nothing, "Registro di carico", "{movimenti.anno} = 2026", Cartella)
            Report.Formule.Add("Ditta", "Cantina (Rossi)")
            Report.Formule.Add("Anno", "2026")
            Report.Orientamento = cReport.EnumOrientamento.Orizzontale
            Report.EsportaPDF(Pdf)
        End Using
        Dim Testo = File.ReadAllText(Pdf, Text.Encoding.GetEncoding(1252))
        Assert.StartsWith("%PDF-1.4", Testo)
        Assert.EndsWith("%%EOF" & vbLf, Testo)
        Assert.Contains("(Titolo: Registro di carico)", Testo)
        Assert.Contains("(Selezione: {movimenti.anno} = 2026)", Testo)
        Assert.Contains("(Formula Ditta: 'Cantina \050Rossi\051')", Testo)
        Assert.Contains("(Formula Anno: 2026)", Testo)
        Assert.Contains("Orientamento: Landscape", Testo)
    End Sub

End Class
