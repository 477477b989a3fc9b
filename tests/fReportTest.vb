Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The register preview through the program's fReport and the ReportViewer stand-in.
''' </summary>
Public Class fReportTest

    <Fact>
    Public Sub Anteprima_MostraLeRigheLegateEIlPeriodo()
        Dim Garanzie As New List(Of tmpGaranzie) From {
            New tmpGaranzie(#3/2/2026#, "F", "I", 120.5D, 0, 0, 0, 879.5D, "", "prima"),
            New tmpGaranzie(#3/3/2026#, "F", "I", 80D, 0, 0, 0, 799.5D, "", "seconda")}
        Using Carta As New fReport
            Carta.bsMovimentiF.DataSource = Garanzie
            Carta.TipoReport = "F"
            Carta.Titolo = "Garanzie"
            Carta.DataInizio = #3/1/2026#
            Carta.DataFine = #3/31/2026#
            Carta.Ditta = "Cantina di prova"
            Carta.Show()
            Application.DoEvents()

            Dim Griglia = Carta.rv.Controls.OfType(Of DataGridView).Single
            Assert.Equal(2, Griglia.Rows.Count)
            Assert.Equal("seconda", Griglia.Rows(1).Cells("Note").Value)
            Assert.Equal(879.5D, Griglia.Rows(0).Cells("ImportoDisponibile").Value)
            Dim Testi = String.Join(vbLf, Carta.rv.Controls.OfType(Of Label).Select(Function(l) l.Text))
            Assert.Contains("Garanzie sulla circolazione", Testi)
            Assert.Contains("DataInizio: " & #3/1/2026#.ToShortDateString, Testi)
            Assert.Contains("Ditta: Cantina di prova", Testi)
        End Using
    End Sub

End Class
