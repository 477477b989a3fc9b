-- Procedures of the company database the modules call (dcAccise, cStored): the period's excise
-- movements of the ERP's documents, those of energy products, the rows of one document, the
-- documents of a year and type, and the duty of a quantity at the rate in force.
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spxm_MovimentiAccise]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spxm_MovimentiAccise]
GO
CREATE PROCEDURE [dbo].[spxm_MovimentiAccise]
	@DataInizio datetime = NULL,
	@DataFine datetime = NULL,
	@Energetici bit = 0,
	@TipoRecord nvarchar(1) = N'C',
	@Tipo nvarchar(1) = NULL,
	@Anno smallint = NULL,
	@Serie nvarchar(3) = NULL,
	@Numero int = NULL
AS
BEGIN
	SET NOCOUNT ON;
	-- The excise rows of the ERP's documents: of a period (alcohol products, or energy products),
	-- or of one document when its number is given.
	SELECT t.tm_conto, t.tm_tipork, t.tm_anno, t.tm_serie, t.tm_numdoc, a.an_descr1, a.an_codfis, ISNULL(t.tm_hhdaa, N'') AS tm_hhdaa,
		t.tm_datdoc AS DataSpedizione, @TipoRecord AS TipoRecord, N'I' AS TipoRichiesta, CAST(0 AS int) AS ProgressivoRecord,
		r.ar_hhcpa AS Prodotto_CPA, ISNULL(r.ar_hhnc, N'') AS Prodotto_NC, ISNULL(r.ar_hhtaric, N'') AS Prodotto_TARIC, ISNULL(r.ar_hhcadd, N'') AS Prodotto_CADD,
		CAST(m.mm_quant * r.ar_pesolor AS decimal(18,3)) AS Qta_KG, CAST(ISNULL(r.ar_hhgrado, 0) AS decimal(5,2)) AS GradoAlcolico, N'C' AS TipoStoccaggio,
		CAST(ISNULL(r.ar_hhcapacita, 0) AS decimal(18,3)) AS VolumeConfezioni, CAST(m.mm_quant AS int) AS NumeroConfezioni,
		CASE WHEN ISNULL(t.tm_hhdaa, N'') = N'' THEN N'FAT' ELSE N'EAD' END AS TipoDocumento, CAST(t.tm_numdoc AS nvarchar(10)) AS NumeroDocumento,
		N'' AS Note, m.mm_riga, m.mm_quant AS Quant, m.mm_codart,
		CAST(m.mm_quant * r.ar_hhcapacita * r.ar_hhgrado / 100 AS decimal(18,3)) AS Qta_Lt_Anidri,
		CAST(m.mm_quant * r.ar_hhcapacita AS decimal(18,3)) AS Qta_Lt_Idrati,
		CAST(m.mm_quant * r.ar_hhcapacita AS decimal(18,3)) AS Qta_Litri, CAST(ISNULL(r.ar_hhdensita, 0) AS decimal(18,4)) AS DensitaKgLt, CAST(ISNULL(r.ar_hhcapacita, 0) AS decimal(18,3)) AS QtaConfezione,
		t.tm_datdoc AS DataDocumento, s.tb_siglacee AS SiglaCEE, ISNULL(a.an_hhaccisa, N'') AS AccisaIntestatario,
		N'S' AS TipoMovimentazione, CASE WHEN s.tb_siglacee = N'IT' THEN N'11' ELSE N'13' END AS CausaleMovimentazione,
		CAST(0 AS int) AS MostoLitriIniziale, CAST(0 AS int) AS MostoLitriFinale, CAST(0 AS decimal(18,2)) AS Ettogrado,
		N'' AS NumeroDAS, N'' AS PosizioneFiscale, CAST(0 AS decimal(18,2)) AS AccisaErariale,
		N'' AS TipoRegistro, N'' AS CodiceUfficio, CAST(0 AS int) AS AnnoProtocollo, N'' AS NumeroProtocollo, N'' AS SezioneRegistro,
		r.ar_descr AS Descrizione, ISNULL(r.ar_hhdenom, N'') AS DenominazioneOrigine,
		CAST(0 AS int) AS NumProgressivoDAA, N'' AS NumLocaleDAA, CAST(0 AS int) AS ProgressivoDettagliDAA
	FROM testmag t
	INNER JOIN movmag m ON m.mm_tipork = t.tm_tipork AND m.mm_anno = t.tm_anno AND m.mm_serie = t.tm_serie AND m.mm_numdoc = t.tm_numdoc
	INNER JOIN artico r ON r.ar_codart = m.mm_codart
	INNER JOIN anagra a ON a.an_conto = t.tm_conto
	LEFT JOIN tabstat s ON s.tb_codstat = a.an_stato
	WHERE ISNULL(r.ar_hhcpa, N'') <> N''
		AND ((@Numero IS NULL AND t.tm_datdoc BETWEEN @DataInizio AND @DataFine
				AND ((@Energetici = 1 AND r.ar_hhcpa LIKE N'E%') OR (@Energetici = 0 AND r.ar_hhcpa NOT LIKE N'E%')))
			OR (t.tm_tipork = @Tipo AND t.tm_anno = @Anno AND t.tm_serie = @Serie AND t.tm_numdoc = @Numero))
	ORDER BY t.tm_datdoc, t.tm_numdoc, m.mm_riga;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spAccise]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spAccise]
GO
CREATE PROCEDURE [dbo].[spAccise]
	@DataInizio datetime,
	@DataFine datetime,
	@Tipo char(1)
AS
BEGIN
	SET NOCOUNT ON;
	EXEC spxm_MovimentiAccise @DataInizio = @DataInizio, @DataFine = @DataFine;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spAcciseOli]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spAcciseOli]
GO
CREATE PROCEDURE [dbo].[spAcciseOli]
	@DataInizio datetime,
	@DataFine datetime
AS
BEGIN
	SET NOCOUNT ON;
	EXEC spxm_MovimentiAccise @DataInizio = @DataInizio, @DataFine = @DataFine, @Energetici = 1, @TipoRecord = N'B';
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spRigheDocumento]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spRigheDocumento]
GO
CREATE PROCEDURE [dbo].[spRigheDocumento]
	@Tipo nvarchar(1),
	@Anno smallint,
	@Serie nvarchar(3),
	@Numero int
AS
BEGIN
	SET NOCOUNT ON;
	EXEC spxm_MovimentiAccise @Tipo = @Tipo, @Anno = @Anno, @Serie = @Serie, @Numero = @Numero;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spDocumentiSel]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spDocumentiSel]
GO
CREATE PROCEDURE [dbo].[spDocumentiSel]
	@tm_anno smallint,
	@tm_tipork nvarchar(1)
AS
BEGIN
	SET NOCOUNT ON;
	SELECT t.tm_numdoc, t.tm_serie, t.tm_datdoc, t.tm_conto, a.an_descr1, t.tm_coddest AS dd_coddest, ISNULL(d.dd_nomdest, N'') AS dd_nomdest
	FROM testmag t
	INNER JOIN anagra a ON a.an_conto = t.tm_conto
	LEFT JOIN destdiv d ON d.dd_conto = t.tm_conto AND d.dd_coddest = t.tm_coddest
	WHERE t.tm_anno = @tm_anno AND t.tm_tipork = @tm_tipork
	ORDER BY t.tm_numdoc;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spCalcoloAccisa]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spCalcoloAccisa]
GO
CREATE PROCEDURE [dbo].[spCalcoloAccisa]
	@Data datetime,
	@SiglaCEE nvarchar(2),
	@CodArt nvarchar(50),
	@Quantita decimal(18,6),
	@Importo decimal(18,2) OUTPUT
AS
BEGIN
	SET NOCOUNT ON;
	-- The duty of a quantity (litres) of an article shipped to an EU state: the quantity times
	-- the rate of the article's excise product and of that state in force at the date.
	SET @Importo = 0;
	SELECT TOP 1 @Importo = ROUND(@Quantita * l.AliquotaGenerica, 2)
	FROM AliquoteAccise l
	INNER JOIN artico r ON r.ar_hhcpa = l.TipoVino
	WHERE r.ar_codart = @CodArt AND l.StatoCee = @SiglaCEE AND l.DataInizio <= @Data
	ORDER BY l.DataInizio DESC;
END
GO
