-- Procedures of the ERP's master database that the library calls: the field list of a table
-- for cTabella, and the companies (one by code, or all with an empty code) for cAziende and
-- cAzienda.
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spxm_TrovaCampiTabella]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spxm_TrovaCampiTabella]
GO
CREATE PROCEDURE [dbo].[spxm_TrovaCampiTabella]
	@NomeTabella nvarchar(128)
AS
BEGIN
	SET NOCOUNT ON;
	SELECT c.name AS NomeCampo, c.system_type_id AS IdTipo,
		CAST(CASE WHEN ic.column_id IS NULL THEN 0 ELSE 1 END AS bit) AS ChiavePrimaria,
		c.max_length AS Lunghezza, c.precision AS Precisione, c.scale AS Decimali,
		c.default_object_id AS IdOggettoDefault, ISNULL(d.definition, N'') AS ValoreDefault
	FROM sys.columns c
	LEFT JOIN sys.indexes i ON i.object_id = c.object_id AND i.is_primary_key = 1
	LEFT JOIN sys.index_columns ic ON ic.object_id = i.object_id AND ic.index_id = i.index_id AND ic.column_id = c.column_id
	LEFT JOIN sys.default_constraints d ON d.object_id = c.default_object_id
	WHERE c.object_id = OBJECT_ID(@NomeTabella)
	ORDER BY c.column_id;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spAziendeSel]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spAziendeSel]
GO
CREATE PROCEDURE [dbo].[spAziendeSel]
	@AzCodaz nvarchar(12)
AS
BEGIN
	SET NOCOUNT ON;
	SELECT AzCodaz, AzDescr, AzExt, AzConnect, az_adoconnect, ts FROM aziende
	WHERE AzCodaz = @AzCodaz OR @AzCodaz = N''
	ORDER BY AzCodaz;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spAziendeIns]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spAziendeIns]
GO
CREATE PROCEDURE [dbo].[spAziendeIns]
	@AzCodaz nvarchar(12) OUTPUT,
	@AzDescr nvarchar(50),
	@AzExt nvarchar(3),
	@AzConnect nvarchar(255),
	@az_adoconnect nvarchar(255),
	@ts timestamp OUTPUT
AS
BEGIN
	SET NOCOUNT ON;
	INSERT INTO aziende (AzCodaz, AzDescr, AzExt, AzConnect, az_adoconnect) VALUES (@AzCodaz, @AzDescr, @AzExt, @AzConnect, @az_adoconnect);
	SELECT @ts = ts FROM aziende WHERE AzCodaz = @AzCodaz;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spAziendeUpd]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spAziendeUpd]
GO
CREATE PROCEDURE [dbo].[spAziendeUpd]
	@AzCodaz nvarchar(12),
	@AzDescr nvarchar(50),
	@AzExt nvarchar(3),
	@AzConnect nvarchar(255),
	@az_adoconnect nvarchar(255),
	@ts timestamp OUTPUT
AS
BEGIN
	UPDATE aziende SET AzDescr = @AzDescr, AzExt = @AzExt, AzConnect = @AzConnect, az_adoconnect = @az_adoconnect
	WHERE AzCodaz = @AzCodaz AND ts = @ts;
	SELECT @ts = ts FROM aziende WHERE AzCodaz = @AzCodaz;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spAziendeDel]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spAziendeDel]
GO
CREATE PROCEDURE [dbo].[spAziendeDel]
	@AzCodaz nvarchar(12),
	@ts timestamp
AS
BEGIN
	DELETE FROM aziende WHERE AzCodaz = @AzCodaz AND ts = @ts;
END
GO
