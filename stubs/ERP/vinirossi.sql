-- STAND-IN for the sample company's database of the ERP (a host program, not rebuilt here),
-- loaded into the SQL Server stand-in at its start ("VINIROSSI=vinirossi.sql"): customers in
-- Italy and in other EU states with their excise codes, a delivery address, carriers, excise
-- articles (still and sparkling wine, spirits, beer, an energy product) and one month of
-- shipping documents with their rows. The excise fields that the program's own scripts add to
-- the ERP's tables (an_hhaccisa, dd_hhaccisa, tm_hhdaa, ar_hh*) are already there, filled as
-- the company would have filled them.
CREATE TABLE [dbo].[tabstat] (
	[tb_codstat] [nvarchar](3) NOT NULL,
	[tb_desstat] [nvarchar](30) NOT NULL,
	[tb_siglacee] [nvarchar](2) NOT NULL,
	CONSTRAINT [PK_tabstat] PRIMARY KEY CLUSTERED ([tb_codstat] ASC)
)
GO
CREATE TABLE [dbo].[anagra] (
	[an_conto] [int] NOT NULL,
	[an_descr1] [nvarchar](50) NOT NULL,
	[an_indir] [nvarchar](50) NOT NULL,
	[an_cap] [nvarchar](9) NOT NULL,
	[an_citta] [nvarchar](50) NOT NULL,
	[an_prov] [nvarchar](2) NOT NULL,
	[an_stato] [nvarchar](3) NOT NULL,
	[an_codfis] [nvarchar](16) NOT NULL,
	[an_pariva] [nvarchar](20) NOT NULL,
	[an_hhaccisa] [nvarchar](20) NULL,
	CONSTRAINT [PK_anagra] PRIMARY KEY CLUSTERED ([an_conto] ASC)
)
GO
CREATE TABLE [dbo].[destdiv] (
	[dd_conto] [int] NOT NULL,
	[dd_coddest] [int] NOT NULL,
	[dd_nomdest] [nvarchar](50) NOT NULL,
	[dd_inddest] [nvarchar](50) NOT NULL,
	[dd_locdest] [nvarchar](50) NOT NULL,
	[dd_capdest] [nvarchar](9) NOT NULL,
	[dd_stato] [nvarchar](3) NOT NULL,
	[dd_hhaccisa] [nvarchar](20) NULL,
	CONSTRAINT [PK_destdiv] PRIMARY KEY CLUSTERED ([dd_conto] ASC, [dd_coddest] ASC)
)
GO
CREATE TABLE [dbo].[tabvett] (
	[tb_codvett] [smallint] NOT NULL,
	[tb_desvett] [nvarchar](50) NOT NULL,
	[tb_desvet2] [nvarchar](50) NOT NULL,
	CONSTRAINT [PK_tabvett] PRIMARY KEY CLUSTERED ([tb_codvett] ASC)
)
GO
CREATE TABLE [dbo].[artico] (
	[ar_codart] [nvarchar](50) NOT NULL,
	[ar_descr] [nvarchar](50) NOT NULL,
	[ar_unmis] [nvarchar](3) NOT NULL,
	[ar_pesolor] [decimal](18, 3) NOT NULL,
	[ar_hhcpa] [nvarchar](4) NULL,
	[ar_hhnc] [nvarchar](8) NULL,
	[ar_hhtaric] [nvarchar](10) NULL,
	[ar_hhcadd] [nvarchar](4) NULL,
	[ar_hhgrado] [decimal](5, 2) NULL,
	[ar_hhcapacita] [decimal](18, 3) NULL,
	[ar_hhdensita] [decimal](18, 4) NULL,
	[ar_hhdenom] [nvarchar](50) NULL,
	CONSTRAINT [PK_artico] PRIMARY KEY CLUSTERED ([ar_codart] ASC)
)
GO
CREATE TABLE [dbo].[testmag] (
	[tm_tipork] [nvarchar](1) NOT NULL,
	[tm_anno] [smallint] NOT NULL,
	[tm_serie] [nvarchar](3) NOT NULL,
	[tm_numdoc] [int] NOT NULL,
	[tm_datdoc] [datetime] NOT NULL,
	[tm_conto] [int] NOT NULL,
	[tm_coddest] [int] NOT NULL,
	[tm_dtiniz] [datetime] NOT NULL,
	[tm_oriniz] [decimal](5, 2) NOT NULL,
	[tm_vettor] [smallint] NOT NULL,
	[tm_hhdaa] [nvarchar](30) NULL,
	CONSTRAINT [PK_testmag] PRIMARY KEY CLUSTERED ([tm_tipork] ASC, [tm_anno] ASC, [tm_serie] ASC, [tm_numdoc] ASC)
)
GO
CREATE TABLE [dbo].[movmag] (
	[mm_tipork] [nvarchar](1) NOT NULL,
	[mm_anno] [smallint] NOT NULL,
	[mm_serie] [nvarchar](3) NOT NULL,
	[mm_numdoc] [int] NOT NULL,
	[mm_riga] [int] NOT NULL,
	[mm_codart] [nvarchar](50) NOT NULL,
	[mm_descr] [nvarchar](50) NOT NULL,
	[mm_quant] [decimal](18, 3) NOT NULL,
	CONSTRAINT [PK_movmag] PRIMARY KEY CLUSTERED ([mm_tipork] ASC, [mm_anno] ASC, [mm_serie] ASC, [mm_numdoc] ASC, [mm_riga] ASC)
)
GO
CREATE TABLE [dbo].[ordertbl] (
	[ot_nometab] [nvarchar](50) NOT NULL,
	[ot_instid] [int] NOT NULL,
	CONSTRAINT [PK_ordertbl] PRIMARY KEY CLUSTERED ([ot_nometab] ASC)
)
GO
INSERT INTO [dbo].[tabstat] VALUES (N'ITA', N'Italia', N'IT'), (N'DEU', N'Germania', N'DE'), (N'FRA', N'Francia', N'FR'), (N'NLD', N'Paesi Bassi', N'NL')
GO
INSERT INTO [dbo].[anagra] VALUES
	(1001, N'Enoteca Bianchi srl', N'Via Manzoni 12', N'20121', N'Milano', N'MI', N'ITA', N'01234560157', N'IT01234560157', N''),
	(1002, N'Weinhaus Berlin GmbH', N'Hauptstrasse 5', N'10115', N'Berlin', N'', N'DEU', N'', N'DE123456789', N'DE00012345678'),
	(1003, N'Cave de Lyon SARL', N'Rue Victor Hugo 8', N'69002', N'Lyon', N'', N'FRA', N'', N'FR12345678901', N'FR00098765432'),
	(1004, N'Wijnhandel Amsterdam BV', N'Damrak 20', N'1012', N'Amsterdam', N'', N'NLD', N'', N'NL123456789B01', N'NL00055544433')
GO
INSERT INTO [dbo].[destdiv] VALUES (1002, 1, N'Weinhaus Berlin - Lager Potsdam', N'Industriestrasse 3', N'Potsdam', N'14467', N'DEU', N'DE00012345999')
GO
INSERT INTO [dbo].[tabvett] VALUES (1, N'Trasporti Rossi srl', N'Via dell''Industria 4, Verona'), (2, N'Autotrasporti Adige snc', N'Via Brennero 10, Trento')
GO
INSERT INTO [dbo].[artico] VALUES
	(N'ROSSO75', N'Rosso Veneto IGT 0,75 l', N'BT', 1.300, N'W200', N'22042110', N'', N'', 12.50, 0.750, 0, N'Veneto IGT'),
	(N'PROSEC75', N'Prosecco DOC 0,75 l', N'BT', 1.400, N'W300', N'22041011', N'', N'', 11.00, 0.750, 0, N'Prosecco DOC'),
	(N'GRAPPA70', N'Grappa del Veneto 0,70 l', N'BT', 1.200, N'S200', N'22089045', N'', N'', 40.00, 0.700, 0, N''),
	(N'BIRRA33', N'Birra artigianale 0,33 l', N'BT', 0.550, N'B000', N'22030001', N'', N'', 5.00, 0.330, 0, N''),
	(N'GASOLIO', N'Gasolio per autotrazione', N'LT', 0.835, N'E430', N'27102011', N'', N'', 0, 1.000, 0.8350, N''),
	(N'CAVATAPPI', N'Cavatappi', N'PZ', 0.100, N'', N'', N'', N'', 0, 0, 0, N'')
GO
INSERT INTO [dbo].[testmag] VALUES
	(N'A', 2026, N'', 101, '2026-03-02 00:00:00.000', 1001, 0, '2026-03-02 00:00:00.000', 9.30, 1, N''),
	(N'A', 2026, N'', 102, '2026-03-05 00:00:00.000', 1002, 1, '2026-03-05 00:00:00.000', 14.30, 1, N'26IT00AVB00001Z0000017'),
	(N'A', 2026, N'', 103, '2026-03-12 00:00:00.000', 1003, 0, '2026-03-12 00:00:00.000', 8.00, 2, N''),
	(N'A', 2026, N'', 104, '2026-03-20 00:00:00.000', 1001, 0, '2026-03-20 00:00:00.000', 10.00, 1, N''),
	(N'A', 2026, N'', 105, '2026-04-02 00:00:00.000', 1004, 0, '2026-04-02 00:00:00.000', 9.00, 1, N'')
GO
INSERT INTO [dbo].[movmag] VALUES
	(N'A', 2026, N'', 101, 1, N'ROSSO75', N'Rosso Veneto IGT 0,75 l', 120),
	(N'A', 2026, N'', 101, 2, N'CAVATAPPI', N'Cavatappi', 10),
	(N'A', 2026, N'', 102, 1, N'ROSSO75', N'Rosso Veneto IGT 0,75 l', 600),
	(N'A', 2026, N'', 102, 2, N'PROSEC75', N'Prosecco DOC 0,75 l', 300),
	(N'A', 2026, N'', 103, 1, N'GRAPPA70', N'Grappa del Veneto 0,70 l', 100),
	(N'A', 2026, N'', 104, 1, N'GASOLIO', N'Gasolio per autotrazione', 2000),
	(N'A', 2026, N'', 104, 2, N'BIRRA33', N'Birra artigianale 0,33 l', 240),
	(N'A', 2026, N'', 105, 1, N'ROSSO75', N'Rosso Veneto IGT 0,75 l', 60)
GO
INSERT INTO [dbo].[ordertbl] VALUES (N'tmpstampa', 0)
GO
