-- STAND-IN for the ERP's master database (ARCPROC), which belongs to the ERP, a host program that
-- is not rebuilt here. Loaded into the SQL Server stand-in at its start ("ARCPROC=arcproc.sql"):
-- the companies the ERP knows (aziende) and its settings (regedit). The sample company's
-- connection string points at its database on the stand-in (127.0.0.1, port 14330).
CREATE TABLE [dbo].[aziende] (
	[AzCodaz] [nvarchar](12) NOT NULL,
	[AzDescr] [nvarchar](50) NOT NULL,
	[AzExt] [nvarchar](3) NOT NULL,
	[AzConnect] [nvarchar](255) NOT NULL,
	[az_adoconnect] [nvarchar](255) NULL,
	[ts] [timestamp] NULL,
	CONSTRAINT [PK_aziende] PRIMARY KEY CLUSTERED ([AzCodaz] ASC)
)
GO
CREATE TABLE [dbo].[regedit] (
	[re_nomprop] [nvarchar](50) NOT NULL,
	[re_valprop] [nvarchar](255) NULL,
	CONSTRAINT [PK_regedit] PRIMARY KEY CLUSTERED ([re_nomprop] ASC)
)
GO
INSERT INTO [dbo].[aziende] ([AzCodaz], [AzDescr], [AzExt], [AzConnect], [az_adoconnect])
VALUES (N'VINIROSSI', N'Vini Rossi srl - cantina e deposito', N'VRS', N'VINIROSSI',
	N'Data Source=127.0.0.1,14330;Initial Catalog=VINIROSSI;User ID=sa;Password=stand-in')
GO
INSERT INTO [dbo].[regedit] ([re_nomprop], [re_valprop]) VALUES (N'OfficeDir', N'office'), (N'RptDir', N'report')
GO
