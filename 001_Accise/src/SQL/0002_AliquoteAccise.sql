-- Excise rates by EU state and excise product code (TipoVino), in force from DataInizio: per
-- litre (AliquotaGenerica) and by alcoholic strength band, as AliquoteAccise reads them.
IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[AliquoteAccise]') AND type in (N'U'))
CREATE TABLE [dbo].[AliquoteAccise] (
	[StatoCee] [nvarchar](2) NOT NULL,
	[TipoVino] [nvarchar](4) NOT NULL,
	[DataInizio] [datetime] NOT NULL,
	[AliquotaGenerica] [decimal](18, 6) NOT NULL,
	[A_Fino8_5] [decimal](18, 6) NULL,
	[B_Da1_2A6] [decimal](18, 6) NULL,
	[C_Da1_2A2_2] [decimal](18, 6) NULL,
	[D_Da2_2A5_5] [decimal](18, 6) NULL,
	[E_Da5_5A8] [decimal](18, 6) NULL,
	[F_Minore6] [decimal](18, 6) NULL,
	[G_Minore5_5] [decimal](18, 6) NULL,
	[H_Da1_2A4] [decimal](18, 6) NULL,
	[I_Da4A5_5] [decimal](18, 6) NULL,
	[L_Da5_5A8_5] [decimal](18, 6) NULL,
	[M_Da0A2_25] [decimal](18, 6) NULL,
	[N_Da2_25A4_5] [decimal](18, 6) NULL,
	[O_Da4_5A7] [decimal](18, 6) NULL,
	[P_Da7A8_5] [decimal](18, 6) NULL,
	[Q_Da6A15] [decimal](18, 6) NULL,
	[R_Da15A22] [decimal](18, 6) NULL,
	CONSTRAINT [PK_AliquoteAccise] PRIMARY KEY CLUSTERED ([StatoCee] ASC, [TipoVino] ASC, [DataInizio] ASC)
)
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spxm_AliquoteAcciseSel]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spxm_AliquoteAcciseSel]
GO
CREATE PROCEDURE [dbo].[spxm_AliquoteAcciseSel]
	@StatoCee nvarchar(2),
	@TipoVino nvarchar(4)
AS
BEGIN
	SET NOCOUNT ON;
	SELECT * FROM AliquoteAccise WHERE StatoCee = @StatoCee AND TipoVino = @TipoVino ORDER BY DataInizio;
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spxm_AliquoteAcciseIns]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spxm_AliquoteAcciseIns]
GO
CREATE PROCEDURE [dbo].[spxm_AliquoteAcciseIns]
	@StatoCee nvarchar(2),
	@TipoVino nvarchar(4),
	@DataInizio datetime,
	@AliquotaGenerica decimal(18,6),
	@A_Fino8_5 decimal(18,6) = NULL,
	@B_Da1_2A6 decimal(18,6) = NULL,
	@C_Da1_2A2_2 decimal(18,6) = NULL,
	@D_Da2_2A5_5 decimal(18,6) = NULL,
	@E_Da5_5A8 decimal(18,6) = NULL,
	@F_Minore6 decimal(18,6) = NULL,
	@G_Minore5_5 decimal(18,6) = NULL,
	@H_Da1_2A4 decimal(18,6) = NULL,
	@I_Da4A5_5 decimal(18,6) = NULL,
	@L_Da5_5A8_5 decimal(18,6) = NULL,
	@M_Da0A2_25 decimal(18,6) = NULL,
	@N_Da2_25A4_5 decimal(18,6) = NULL,
	@O_Da4_5A7 decimal(18,6) = NULL,
	@P_Da7A8_5 decimal(18,6) = NULL,
	@Q_Da6A15 decimal(18,6) = NULL,
	@R_Da15A22 decimal(18,6) = NULL
AS
BEGIN
	SET NOCOUNT ON;
	-- The data file is loaded at every opening of the company: a rate already there is replaced.
	DELETE FROM AliquoteAccise WHERE StatoCee = @StatoCee AND TipoVino = @TipoVino AND DataInizio = @DataInizio;
	INSERT INTO AliquoteAccise (StatoCee, TipoVino, DataInizio, AliquotaGenerica, A_Fino8_5, B_Da1_2A6, C_Da1_2A2_2, D_Da2_2A5_5, E_Da5_5A8, F_Minore6, G_Minore5_5, H_Da1_2A4, I_Da4A5_5, L_Da5_5A8_5, M_Da0A2_25, N_Da2_25A4_5, O_Da4_5A7, P_Da7A8_5, Q_Da6A15, R_Da15A22)
	VALUES (@StatoCee, @TipoVino, @DataInizio, @AliquotaGenerica, @A_Fino8_5, @B_Da1_2A6, @C_Da1_2A2_2, @D_Da2_2A5_5, @E_Da5_5A8, @F_Minore6, @G_Minore5_5, @H_Da1_2A4, @I_Da4A5_5, @L_Da5_5A8_5, @M_Da0A2_25, @N_Da2_25A4_5, @O_Da4_5A7, @P_Da7A8_5, @Q_Da6A15, @R_Da15A22);
END
GO
IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[spxm_AliquoteAcciseUpd]') AND type in (N'P', N'PC'))
DROP PROCEDURE [dbo].[spxm_AliquoteAcciseUpd]
GO
CREATE PROCEDURE [dbo].[spxm_AliquoteAcciseUpd]
	@StatoCee nvarchar(2),
	@TipoVino nvarchar(4),
	@DataInizio datetime,
	@AliquotaGenerica decimal(18,6),
	@A_Fino8_5 decimal(18,6) = NULL,
	@B_Da1_2A6 decimal(18,6) = NULL,
	@C_Da1_2A2_2 decimal(18,6) = NULL,
	@D_Da2_2A5_5 decimal(18,6) = NULL,
	@E_Da5_5A8 decimal(18,6) = NULL,
	@F_Minore6 decimal(18,6) = NULL,
	@G_Minore5_5 decimal(18,6) = NULL,
	@H_Da1_2A4 decimal(18,6) = NULL,
	@I_Da4A5_5 decimal(18,6) = NULL,
	@L_Da5_5A8_5 decimal(18,6) = NULL,
	@M_Da0A2_25 decimal(18,6) = NULL,
	@N_Da2_25A4_5 decimal(18,6) = NULL,
	@O_Da4_5A7 decimal(18,6) = NULL,
	@P_Da7A8_5 decimal(18,6) = NULL,
	@Q_Da6A15 decimal(18,6) = NULL,
	@R_Da15A22 decimal(18,6) = NULL
AS
BEGIN
	UPDATE AliquoteAccise SET AliquotaGenerica = @AliquotaGenerica, A_Fino8_5 = @A_Fino8_5, B_Da1_2A6 = @B_Da1_2A6, C_Da1_2A2_2 = @C_Da1_2A2_2, D_Da2_2A5_5 = @D_Da2_2A5_5, E_Da5_5A8 = @E_Da5_5A8, F_Minore6 = @F_Minore6, G_Minore5_5 = @G_Minore5_5, H_Da1_2A4 = @H_Da1_2A4, I_Da4A5_5 = @I_Da4A5_5, L_Da5_5A8_5 = @L_Da5_5A8_5, M_Da0A2_25 = @M_Da0A2_25, N_Da2_25A4_5 = @N_Da2_25A4_5, O_Da4_5A7 = @O_Da4_5A7, P_Da7A8_5 = @P_Da7A8_5, Q_Da6A15 = @Q_Da6A15, R_Da15A22 = @R_Da15A22
	WHERE StatoCee = @StatoCee AND TipoVino = @TipoVino AND DataInizio = @DataInizio;
END
GO
