Imports System.Data.SqlClient
Imports Accise.Libreria

''' <summary>
''' The library's cDB against the SQL Server stand-in: version, plain statements, the
''' temporary-table counter and the errors SqlClient reports.
''' </summary>
Public Class SqlServerTest

    Private Shared Function NuovoDB() As cDB
        Using New RispostaAutomatica
            ' The procedures' scripts are looked for in SQL\ of the current folder; none here.
            Return New cDB(ConnessioneStandIn("Prova" & Guid.NewGuid.ToString("N")), True)
        End Using
    End Function

    <Fact>
    Public Sub cDB_VersioneComandiCampiETabellaTemporanea()
        Dim Db = NuovoDB()
        Assert.Equal(2008, Db.VersioneSQL)
        Assert.Equal(0, Db.ExecuteNonQuery("IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[ordertbl]') AND type in (N'U')) DROP TABLE [dbo].[ordertbl]"))
        Db.ExecuteNonQuery("CREATE TABLE [dbo].[ordertbl]([ot_nometab] [nvarchar](50) NOT NULL, [ot_instid] [int] NOT NULL, " &
                           "CONSTRAINT [PK_ordertbl] PRIMARY KEY CLUSTERED ([ot_nometab] ASC) WITH (PAD_INDEX  = OFF) ON [PRIMARY]) ON [PRIMARY]")
        Db.ExecuteNonQuery("CREATE TABLE [dbo].[tmpstampa]([id] [int] IDENTITY(1,1) NOT NULL, [instid] [int] NOT NULL, [importo] [decimal](18, 2) NULL, [data] [datetime] NULL, [ts] [timestamp] NULL)")
        Assert.Equal(1, Db.ExecuteNonQuery("INSERT INTO [dbo].[ordertbl] (ot_nometab, ot_instid) VALUES (N'tmpstampa', 0)"))
        Assert.Equal(2, Db.ExecuteNonQuery("INSERT INTO tmpstampa (instid, importo, data) VALUES (1, 12.345, '2026-03-02'); INSERT INTO tmpstampa (instid) VALUES (2)"))

        Dim Importo As Decimal, Data As Date, Testo As String = "", Numero As Integer
        Assert.True(Db.LeggiCampoTabella("tmpstampa", "importo", "instid = 1", Importo))
        Assert.Equal(12.35D, Importo)
        Assert.True(Db.LeggiCampoTabella("tmpstampa", "data", "instid = 1", Data))
        Assert.Equal(#3/2/2026#, Data)
        Assert.True(Db.ExecuteScalar("SELECT ISNULL(MAX(importo), 0) FROM [dbo].[tmpstampa] WHERE instid = 2", Testo))
        Assert.Equal("0", Testo)
        Assert.True(Db.ExecuteScalar("SELECT COUNT(*) FROM tmpstampa", Numero))
        Assert.Equal(2, Numero)

        ' Each caller takes the next instance number and finds its rows emptied.
        Assert.Equal(1, Db.TabellaTemporanea("tmpstampa"))
        Assert.True(Db.ExecuteScalar("SELECT COUNT(*) FROM tmpstampa", Numero))
        Assert.Equal(1, Numero)
        Assert.Equal(2, Db.TabellaTemporanea("tmpstampa"))
        Db.TabellaTemporaneaChiudi("tmpstampa", 2)
        Assert.True(Db.LeggiCampoTabella("ordertbl", "ot_instid", "ot_nometab = 'tmpstampa'", Numero))
        Assert.Equal(1, Numero)
    End Sub

    <Fact>
    Public Sub Errori_ArrivanoComeSqlException()
        Using Connessione As New SqlConnection(ConnessioneStandIn("Errori"))
            Connessione.Open()
            Dim Errore = Assert.Throws(Of SqlException)(Sub() Call New SqlCommand("SELECT x FROM nontrovata", Connessione).ExecuteScalar())
            Assert.Equal(208, Errore.Number)
            Assert.Contains("nontrovata", Errore.Message)
            ' The connection stays usable after the error.
            Assert.Equal(1, CInt(New SqlCommand("SELECT 1", Connessione).ExecuteScalar()))
        End Using
    End Sub

End Class
