Imports System.Data.SqlClient
Imports Accise.Libreria

''' <summary>
''' The library's cDB against the SQL Server stand-in: version, plain statements, the
''' temporary-table counter, procedures and a zoom.
''' </summary>
Public Class SqlServerTest

    ''' <summary>
    ''' Each call makes a database whose name is made unique by a Guid without hyphens, so the tests
    ''' share no tables; message boxes raised while cDB connects are answered.
    ''' </summary>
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
        ' ExecuteNonQuery passes on SqlCommand's count, which is -1 for statements other than
        ' INSERT, UPDATE and DELETE.
        Assert.Equal(-1, Db.ExecuteNonQuery("IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[ordertbl]') AND type in (N'U')) DROP TABLE [dbo].[ordertbl]"))
        ' ordertbl keeps, per table, the last instance number handed out; TabellaTemporanea reads
        ' and moves that number.
        Db.ExecuteNonQuery("CREATE TABLE [dbo].[ordertbl]([ot_nometab] [nvarchar](50) NOT NULL, [ot_instid] [int] NOT NULL, " &
                           "CONSTRAINT [PK_ordertbl] PRIMARY KEY CLUSTERED ([ot_nometab] ASC) WITH (PAD_INDEX  = OFF) ON [PRIMARY]) ON [PRIMARY]")
        Db.ExecuteNonQuery("CREATE TABLE [dbo].[tmpstampa]([id] [int] IDENTITY(1,1) NOT NULL, [instid] [int] NOT NULL, [importo] [decimal](18, 2) NULL, [data] [datetime] NULL, [ts] [timestamp] NULL)")
        Assert.Equal(1, Db.ExecuteNonQuery("INSERT INTO [dbo].[ordertbl] (ot_nometab, ot_instid) VALUES (N'tmpstampa', 0)"))
        ' Two inserts in one batch: their row counts add up to 2.
        Assert.Equal(2, Db.ExecuteNonQuery("INSERT INTO tmpstampa (instid, importo, data) VALUES (1, 12.345, '2026-03-02'); INSERT INTO tmpstampa (instid) VALUES (2)"))

        Dim Importo As Decimal, Data As Date, Testo As String = "", Numero As Integer
        Assert.True(Db.LeggiCampoTabella("tmpstampa", "importo", "instid = 1", Importo))
        ' 12.345 was stored into decimal(18,2) as 12.35, and that is what comes back.
        Assert.Equal(12.35D, Importo)
        Assert.True(Db.LeggiCampoTabella("tmpstampa", "data", "instid = 1", Data))
        Assert.Equal(#3/2/2026#, Data)
        ' Row 2 has no amount, so MAX gives NULL, which ISNULL turns into zero, read back as text.
        Assert.True(Db.ExecuteScalar("SELECT ISNULL(MAX(importo), 0) FROM [dbo].[tmpstampa] WHERE instid = 2", Testo))
        Assert.Equal("0", Testo)
        Assert.True(Db.ExecuteScalar("SELECT COUNT(*) FROM tmpstampa", Numero))
        Assert.Equal(2, Numero)

        ' Each caller takes the next instance number and finds its rows emptied.
        Assert.Equal(1, Db.TabellaTemporanea("tmpstampa"))
        ' Taking instance 1 emptied the rows with instid 1, and the row with instid 2 remains.
        Assert.True(Db.ExecuteScalar("SELECT COUNT(*) FROM tmpstampa", Numero))
        Assert.Equal(1, Numero)
        Assert.Equal(2, Db.TabellaTemporanea("tmpstampa"))
        Db.TabellaTemporaneaChiudi("tmpstampa", 2)
        Assert.True(Db.LeggiCampoTabella("ordertbl", "ot_instid", "ot_nometab = 'tmpstampa'", Numero))
        ' Counter traced: it starts at 0, hands out 1 and then 2, and closing 2 brings it back to
        ' 1.
        Assert.Equal(1, Numero)
    End Sub

    Private Const Procedura As String =
        "CREATE PROCEDURE [dbo].[spCalcoloAccisa]" & vbCrLf &
        "  @Data datetime, @SiglaCEE nvarchar(2), @CodArt nvarchar(50), @Quantita decimal(18,6)," & vbCrLf &
        "  @Importo decimal(18,2) OUTPUT" & vbCrLf &
        "AS" & vbCrLf &
        "BEGIN" & vbCrLf &
        "  SET NOCOUNT ON;" & vbCrLf &
        "  SET @Importo = 0;" & vbCrLf &
        "  SELECT @Importo = @Quantita * aliquota FROM aliquote WHERE stato = @SiglaCEE AND codart = @CodArt AND dal <= @Data;" & vbCrLf &
        "  RETURN 1;" & vbCrLf &
        "END"

    Private Shared Function DBConProcedura() As cDB
        Dim Db = NuovoDB()
        Db.ExecuteNonQuery("CREATE TABLE aliquote (stato nvarchar(2), codart nvarchar(50), dal datetime, aliquota decimal(18,6))")
        ' A single rate of 0,0125 for W200 shipped to DE, the only row the procedure can match.
        Db.ExecuteNonQuery("INSERT INTO aliquote VALUES (N'DE', N'W200', '2026-01-01 00:00:00.000', 0.0125)")
        Db.ExecuteNonQuery("IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spCalcoloAccisa]') AND type in (N'P', N'PC')) DROP PROCEDURE [dbo].[spCalcoloAccisa]")
        Db.ExecuteNonQuery(Procedura)
        Return Db
    End Function

    <Fact>
    Public Sub cStored_ParametriDerivatiEUscitaRiletta()
        Dim Db = DBConProcedura()
        Dim Stored As New cStored("spCalcoloAccisa", Db)
        ' Derived from the procedure's definition: the return value first, then the declared
        ' parameters in order.
        Assert.Equal({"@RETURN_VALUE", "@Data", "@SiglaCEE", "@CodArt", "@Quantita", "@Importo"}, Stored.Parametri.Cast(Of SqlParameter).Select(Function(p) p.ParameterName))
        ' An OUTPUT parameter comes back derived as InputOutput.
        Assert.Equal(ParameterDirection.InputOutput, Stored.Parametri("@Importo").Direction)
        Assert.Equal(CByte(2), Stored.Parametri("@Importo").Scale)
        Stored.Parametri("@Data").Value = #3/2/2026#
        Stored.Parametri("@SiglaCEE").Value = "DE"
        Stored.Parametri("@CodArt").Value = "W200"
        Stored.Parametri("@Quantita").Value = 675D
        Assert.True(Stored.Esegui())
        ' 675 x 0,0125 = 8,4375, rounded to the two decimals of @Importo: 8,44.
        Assert.Equal(8.44D, Stored.Parametri("@Importo").Value)
        Assert.Equal(1, Stored.Parametri("@RETURN_VALUE").Value)
    End Sub

    <Fact>
    Public Sub dcAccise_ChiamataConParametroDiUscita()
        Dim Db = DBConProcedura()
        Using Contesto As New Global.Accise.dcAccise(New SqlConnection(Db.Connessione.ConnectionString))
            Dim Importo As Decimal? = Nothing
            Contesto.spCalcoloAccisa(#3/2/2026#, "DE", "W200", 100D, Importo)
            ' 100 x 0,0125 = 1,25, read back through the argument passed by reference.
            Assert.Equal(1.25D, Importo.Value)
            ' Before the rate is in force the duty is zero.
            Contesto.spCalcoloAccisa(#12/31/2025#, "DE", "W200", 100D, Importo)
            Assert.Equal(0D, Importo.Value)
        End Using
    End Sub

    <Fact>
    Public Sub cZoom_TabellaDiCodiciScelta()
        Dim Db = NuovoDB()
        Db.ExecuteNonQuery("CREATE TABLE tab07 (codice nvarchar(3) NOT NULL, descrizione nvarchar(50) NOT NULL)")
        Db.ExecuteNonQuery("INSERT INTO tab07 VALUES (N'C', N'Carico'), (N'S', N'Scarico')")
        ' The zoom for code 07 lists through this procedure, whose rows come ordered by codice: C,
        ' then S.
        Db.ExecuteNonQuery("CREATE PROCEDURE [dbo].[spxm_tab07Sel] @Codice int AS BEGIN SELECT codice, descrizione FROM tab07 ORDER BY codice; END")
        Dim Codice As New Windows.Forms.TextBox, Descrizione As New Windows.Forms.TextBox
        Dim Scelta As Boolean
        Using New RispostaAutomatica(Dialogo:=Sub(Finestra)
                                                  Dim Griglia = Finestra.Controls.Find("dgvZoom", True).Cast(Of Windows.Forms.DataGridView).Single
                                                  ' Row 1 is S, the second code.
                                                  Griglia.CurrentCell = Griglia.Rows(1).Cells(0)
                                                  Chiama(Finestra, "ValoriScelti")
                                              End Sub)
            ' Zoom returns True here because a row was chosen, and it writes that row's code and
            ' description into the two text boxes.
            Scelta = New cZoom(Db).Zoom("Tipi di movimentazione", "07", Codice, Descrizione)
        End Using
        Assert.True(Scelta)
        Assert.Equal({"S", "Scarico"}, {Codice.Text, Descrizione.Text})
    End Sub

End Class
