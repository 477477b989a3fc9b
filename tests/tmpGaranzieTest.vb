Imports System.Xml
Imports Accise

''' <summary>
''' The rules of the guarantee rows (record F) that the guarantee jobs rest on.
''' </summary>
Public Class tmpGaranzieTest

    <Fact>
    Public Sub UnaRigaPerData_AggiornaTieneCioCheHaScrittoLUtente()
        Dim Garanzie As New List(Of tmpGaranzie)
        Dim Esistente As New tmpGaranzie(#3/10/2026#, "F", "C", 100D, 0D, 0D, 0D, 900D, "RSSMRA80A01H501U", "nota")
        Garanzie.Add(Esistente)
        Dim Ricalcolata As New tmpGaranzie(#3/10/2026#, "F", "I", 250D, 10D, 0D, 0D, 760D, "", "")

        Assert.True(Garanzie.Contains(Ricalcolata))
        Assert.False(Garanzie.Contains(New tmpGaranzie(#3/11/2026#)))
        Garanzie.Find(Function(g) g.Equals(Ricalcolata)).Aggiorna(Ricalcolata)

        Assert.Single(Garanzie)
        Assert.Equal(250D, Esistente.ImportoImpegnato)
        Assert.Equal(10D, Esistente.ImportoSvincolato)
        Assert.Equal(760D, Esistente.ImportoDisponibile)
        Assert.Equal("C", Esistente.TipoRichiesta)
        Assert.Equal("RSSMRA80A01H501U", Esistente.CoGarante)
        Assert.Equal("nota", Esistente.Note)
    End Sub

    <Fact>
    Public Sub OrdinePerData()
        Dim Garanzie As New List(Of tmpGaranzie) From {
            New tmpGaranzie(#3/12/2026#), New tmpGaranzie(#3/1/2026#), New tmpGaranzie(#3/5/2026#)}
        Garanzie.Sort()
        Assert.Equal({#3/1/2026#, #3/5/2026#, #3/12/2026#}, Garanzie.Select(Function(g) g.DataRiferimento).ToArray)
        Assert.Equal(1, Garanzie(0).CompareTo(Nothing))
    End Sub

    <Fact>
    Public Sub AnnullaModifica_RipristinaOgniCampo()
        Dim Garanzia As New tmpGaranzie(#3/10/2026#, "F", "I", 1D, 2D, 3D, 4D, 5D, "A", "B")
        Garanzia.InizioModifica()
        Garanzia.DataRiferimento = #4/1/2026#
        Garanzia.TipoRichiesta = "C"
        Garanzia.ImportoImpegnato = 10D
        Garanzia.ImportoSvincolato = 20D
        Garanzia.ImportoProvvedimentiAccettati = 30D
        Garanzia.ImportoProvvedimentiScaduti = 40D
        Garanzia.ImportoDisponibile = 50D
        Garanzia.CoGarante = "X"
        Garanzia.Note = "Y"
        Garanzia.AnnullaModifica()

        Assert.Equal(#3/10/2026#, Garanzia.DataRiferimento)
        Assert.Equal("I", Garanzia.TipoRichiesta)
        Assert.Equal({1D, 2D, 3D, 4D, 5D}, {Garanzia.ImportoImpegnato, Garanzia.ImportoSvincolato,
                     Garanzia.ImportoProvvedimentiAccettati, Garanzia.ImportoProvvedimentiScaduti, Garanzia.ImportoDisponibile})
        Assert.Equal("A", Garanzia.CoGarante)
        Assert.Equal("B", Garanzia.Note)
    End Sub

    <Fact>
    Public Sub XML_RiletturaDiCioCheScrive()
        Dim Originale As New tmpGaranzie(#3/10/2026#, "F", "I", 1234.56D, 2D, 3.5D, 4D, 8765.44D, "", "nota")
        Dim SB As New Text.StringBuilder
        Using xw As XmlWriter = XmlWriter.Create(SB)
            xw.WriteStartElement("Garanzie")
            Assert.True(Originale.PreparaXML(xw))
            xw.WriteEndElement()
        End Using
        Dim Righe = XElement.Parse(SB.ToString).Descendants.ToList
        Assert.Single(Righe)

        Dim Letta As New tmpGaranzie(Righe(0))
        Assert.Equal(Originale.DataRiferimento, Letta.DataRiferimento)
        Assert.Equal("F", Letta.TipoRecord)
        Assert.Equal("I", Letta.TipoRichiesta)
        Assert.Equal(1234.56D, Letta.ImportoImpegnato)
        Assert.Equal(3.5D, Letta.ImportoProvvedimentiAccettati)
        Assert.Equal(8765.44D, Letta.ImportoDisponibile)
        Assert.Equal("", Letta.CoGarante)
        Assert.Equal("nota", Letta.Note)
    End Sub

End Class
