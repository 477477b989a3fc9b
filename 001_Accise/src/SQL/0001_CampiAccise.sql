-- Excise fields of the program on the ERP's tables: the excise code of customers and delivery
-- addresses, the e-AD of a document, the excise product codes, alcoholic strength, capacity,
-- density and designation of origin of an article.
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[anagra]') AND name = N'an_hhaccisa')
ALTER TABLE [dbo].[anagra] ADD [an_hhaccisa] [nvarchar](20) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[destdiv]') AND name = N'dd_hhaccisa')
ALTER TABLE [dbo].[destdiv] ADD [dd_hhaccisa] [nvarchar](20) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[testmag]') AND name = N'tm_hhdaa')
ALTER TABLE [dbo].[testmag] ADD [tm_hhdaa] [nvarchar](30) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhcpa')
ALTER TABLE [dbo].[artico] ADD [ar_hhcpa] [nvarchar](4) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhnc')
ALTER TABLE [dbo].[artico] ADD [ar_hhnc] [nvarchar](8) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhtaric')
ALTER TABLE [dbo].[artico] ADD [ar_hhtaric] [nvarchar](10) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhcadd')
ALTER TABLE [dbo].[artico] ADD [ar_hhcadd] [nvarchar](4) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhgrado')
ALTER TABLE [dbo].[artico] ADD [ar_hhgrado] [decimal](5, 2) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhcapacita')
ALTER TABLE [dbo].[artico] ADD [ar_hhcapacita] [decimal](18, 3) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhdensita')
ALTER TABLE [dbo].[artico] ADD [ar_hhdensita] [decimal](18, 4) NULL
GO
IF NOT EXISTS (SELECT * FROM sys.columns WHERE object_id = OBJECT_ID(N'[dbo].[artico]') AND name = N'ar_hhdenom')
ALTER TABLE [dbo].[artico] ADD [ar_hhdenom] [nvarchar](50) NULL
GO
