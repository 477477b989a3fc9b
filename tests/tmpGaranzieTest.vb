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
        ' The recomputed row differs in request type and amounts, yet Contains finds it. A row
        ' dated 11 March does not match.
        Dim Ricalcolata As New tmpGaranzie(#3/10/2026#, "F", "I", 250D, 10D, 0D, 0D, 760D, "", "")

        Assert.True(Garanzie.Contains(Ricalcolata))
        Assert.False(Garanzie.Contains(New tmpGaranzie(#3/11/2026#)))
        ' Aggiorna takes the amounts from the recomputed row but keeps the request type,
        ' co-guarantor and notes already on the existing row.
        Garanzie.Find(Function(g) g.Equals(Ricalcolata)).Aggiorna(Ricalcolata)

        ' The row is updated in place rather than added, so there is still one row per date.
        Assert.Single(Garanzie)
        Assert.Equal(250D, Esistente.ImportoImpegnato)
        Assert.Equal(10D, Esistente.ImportoSvincolato)
        Assert.Equal(760D, Esistente.ImportoDisponibile)
        Assert.Equal("C", Esistente.TipoRichiesta)
        Assert.Equal("RSSMRA80A01H501U", Esistente.CoGarante)
        Assert.Equal("nota", Esistente.Note)
    End Sub

End Class
