Imports System.Windows.Forms
Imports Accise.Libreria

''' <summary>
''' Integrated mode against the SQL Server stand-in and the ERP's sample databases (stubs/ERP):
''' the company list, the preparation of a company's database, and its rebuild.
''' </summary>
Public Class IntegrazioneTest

    ''' <summary>The application as fAvvio builds it in integrated mode, from a folder with the ERP's .cfg.</summary>
    Public Shared Function ApplicazioneIntegrata() As cApplicazione
        ' The program reads SQL\ relative to its folder, as the README's start command runs it.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim Cartella = CartellaTemporanea()
        File.WriteAllText(Path.Combine(Cartella, "Business.cfg"), ConnessioneStandIn("ARCPROC"))
        Using New RispostaAutomatica
            Return New cApplicazione("Accise telematiche", "S", Cartella)
        End Using
    End Function

    <Fact>
    Public Sub Aziende_ElencoEScelta()
        Dim App = ApplicazioneIntegrata()
        Dim Elenco = New Global.Accise.Aziende.cAziende(App.DBArcproc.Connessione).Leggi(False)
        Assert.Equal("VINIROSSI", Elenco.Rows.Cast(Of DataRow).Single()("AzCodaz"))
        Using Scelta As New Global.Accise.Aziende.fAzienda(App)
            Dim Scelta_ As String = Nothing
            AddHandler Scelta.AttivaAzienda, Sub(s, e) Scelta_ = e.AziendaDaAttivare
            Scelta.Show()
            Application.DoEvents()
            Assert.Equal(1, Scelta.Controls.Find("dgvLista", True).Cast(Of DataGridView).Single.Rows.Count)
            Chiama(Scelta, "bniAttiva_Click", Nothing, EventArgs.Empty)
            Assert.Equal("VINIROSSI", Scelta_)
        End Using
    End Sub

    <Fact>
    Public Sub ImpostaAzienda_PreparaERicostruisceIlDatabase()
        Dim App = ApplicazioneIntegrata()
        Assert.Equal(2008, App.DBArcproc.VersioneSQL)
        Dim Cambiato = False
        AddHandler App.DBCambiato, Sub() Cambiato = True
        Using New RispostaAutomatica
            App.ImpostaAzienda("VINIROSSI")
        End Using
        Assert.True(Cambiato)
        Assert.Equal("Vini Rossi srl - cantina e deposito", App.Azienda.Descrizione)
        Dim Aliquote As Integer, Accisa As String = ""
        ' The program's scripts ran (excise fields, rates table, procedures) and the rates were loaded.
        Assert.True(App.DBAzienda.ExecuteScalar("SELECT COUNT(*) FROM AliquoteAccise", Aliquote))
        Assert.Equal(13, Aliquote)
        Assert.True(App.DBAzienda.LeggiCampoTabella("anagra", "an_hhaccisa", "an_conto = 1002", Accisa))
        Assert.Equal("DE00012345678", Accisa)
        Dim Documenti As New cStored("spDocumentiSel", App.DBAzienda)
        Documenti.Parametri("@tm_anno").Value = 2026S
        Documenti.Parametri("@tm_tipork").Value = "A"
        Assert.Equal(5, Documenti.LeggeTabella().Rows.Count)

        ' AzzeraDB drops what ElencoOggettiDB.xml lists, then the scripts and the data rebuild it.
        App.DBAzienda.ExecuteNonQuery("DELETE FROM AliquoteAccise WHERE StatoCee = 'NL'")
        Using New RispostaAutomatica
            App.ImpostaAzienda(App.NomeServerSQL, "VINIROSSI", True)
        End Using
        Assert.True(App.DBAzienda.ExecuteScalar("SELECT COUNT(*) FROM AliquoteAccise", Aliquote))
        Assert.Equal(13, Aliquote)
    End Sub

End Class
