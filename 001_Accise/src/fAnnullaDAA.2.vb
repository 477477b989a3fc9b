' Lets the user fill in and generate a DAA cancellation file of type IE810 from a panel-based
' form. The constructor stores the application object and the start form, which the later handlers
' use. Handlers for database and printer changes refresh the status strip and keep the chosen
' company and printer in My.Settings. Back and Forward move between panels through CambiaPannello.
' Generation runs in a fixed order: confirmation, then ControlliPreGenerazione, then GeneraFile,
' which saves the current state before it fills a cDAA and writes it.
Imports Accise.Libreria
Imports System.IO

Partial Public Class fAnnullaDAA
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Number of the panel now shown; btnRileggi_Click acts only when it is 2 or 3.
	''' </summary>
	Private PannelloCorrente As Integer = 0
	''' <summary>
	''' The 3 is only the starting capacity of the dictionary, not a limit on how many panels it
	''' holds.
	''' </summary>
	Private ElencoPannelli As Dictionary(Of Integer, Panel) = New Dictionary(Of Integer, Panel)(3)

	Private Sub New()

		InitializeComponent()

	End Sub

	''' <summary>
	''' Chains to the private constructor so the designer controls exist before the application and
	''' start form are stored.
	''' </summary>
	Public Sub New(ByVal vApp As cApplicazione, ByVal vFormAvvio As fAvvio)
		Me.New()

		mApp = vApp
		mFormAvvio = vFormAvvio

	End Sub

	''' <summary>
	''' When integrated with Business, the company comes from mApp and is written to the settings
	''' only if it differs, so an unchanged company causes no save. Otherwise the last saved company
	''' is shown and the label is no longer a link.
	''' </summary>
	Private Sub mApp_DBCambiato(ByVal sender As Object, ByVal e As EventArgs)

		If mApp.IntegratoConBusiness Then
			tssAzienda.Text = mApp.Azienda.Azienda
			tssAzienda.Image = My.Resources.imgBuilding16
			tssAzienda.ToolTipText = "Azienda: " & mApp.Azienda.Azienda & " - " & mApp.Azienda.Descrizione

			If My.Settings.Azienda <> mApp.Azienda.Azienda Then
				My.Settings.Azienda = mApp.Azienda.Azienda
				My.Settings.Save()
			End If

		Else
			tssAzienda.IsLink = False
			tssAzienda.Text = My.Settings.Azienda
			tssAzienda.Image = My.Resources.imgBuilding16
		End If

	End Sub

	''' <summary>
	''' Copies every printer and page setting into My.Settings and saves once at the end, so the
	''' same printer can be restored in a later session.
	''' </summary>
	Private Sub mApp_StampanteCambiata(ByVal sender As Object, ByVal e As EventArgs)

		tssStampante.Image = My.Resources.imgStampanteScegli16
		tssStampante.Text = mApp.Stampante.PrinterName
		tssStampante.ToolTipText = mApp.DescrizioneStampante

		With My.Settings
			.NomeStampante = mApp.Stampante.PrinterName
			.StampanteCollate = mApp.Stampante.Collate
			.StampanteCopies = mApp.Stampante.Copies
			.StampanteLandscape = mApp.Stampante.DefaultPageSettings.Landscape
			.StampantePaperHeight = mApp.Stampante.DefaultPageSettings.PaperSize.Height
			.StampantePaperName = mApp.Stampante.DefaultPageSettings.PaperSize.PaperName
			.StampantePaperRawKind = mApp.Stampante.DefaultPageSettings.PaperSize.RawKind
			.StampantePaperWidth = mApp.Stampante.DefaultPageSettings.PaperSize.Width
			.StampantePrintToFile = mApp.Stampante.PrintToFile
			.StampanteSourceName = mApp.Stampante.DefaultPageSettings.PaperSource.SourceName
			.StampanteSourceRawKind = mApp.Stampante.DefaultPageSettings.PaperSource.RawKind

			.Save()
		End With

	End Sub

	Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As Aziende.AttivaAziendaEventArgs)
		mApp.ImpostaAzienda(e.AziendaDaAttivare)
	End Sub

	Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click

	End Sub

	''' <summary>
	''' Steps back one panel; CambiaPannello receives -1 here and +1 from Forward.
	''' </summary>
	Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
		CambiaPannello(-1)
	End Sub

	Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
		CambiaPannello(1)
	End Sub

	Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click

		' Button2 is the default, so pressing Enter answers No and stops generation.
		If Funzioni.Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
			Exit Sub
		End If

		If Not ControlliPreGenerazione() Then
			Exit Sub
		End If

		GeneraFile()

	End Sub

	Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click

	End Sub

	Private Sub btnRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRileggi.Click

		' The question changes with the panel: panel 2 concerns movements, read from a text file
		' or from Business depending on the setting, and panel 3 concerns guarantees.
		If PannelloCorrente = 2 Then

			If My.Settings.ImportaDaFileDiTesto Then

				If Funzioni.Messaggio("Aggiornare i movimenti rileggendo i dati da file di testo.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				End If

			Else

				If Funzioni.Messaggio("Aggiornare i movimenti rileggendo i dati da Business.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				End If

			End If

		ElseIf PannelloCorrente = 3 Then

			If Funzioni.Messaggio("Aggiornare le garanzie rileggendo i movimenti.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
			End If

		End If

	End Sub

	Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click

		If Funzioni.Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
			SalvaSituazione()
			Funzioni.Messaggio("Dati salvati.", mApp.Titolo)
		End If

	End Sub

	Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click

	End Sub

	''' <summary>
	''' All checks always run, so the user sees every missing field in one pass; the result is
	''' False if any check fails.
	''' </summary>
	Private Function ControlliPreGenerazione() As Boolean
		Dim Ritorno As Boolean = True

		If tbNumeroARC.Text.Trim = "" Then
			Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Numero ARC di riferimento", "Testata"), "Annullamento DAA")
			Ritorno = False
		End If

		' An index below 1 counts as no choice, so both -1 (nothing selected) and 0 (the first
		' entry) fail the check.
		If cbMotivoAnnullamento.SelectedIndex < 1 Then
			Funzioni.Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Motivo annullamento", "Testata"), "Annullamento DAA")
			Ritorno = False
		End If

		Dim ProgressivoSede As Short
		' TryParse also rejects values outside the Short range, such as "40000", which protects
		' the Convert.ToInt16 call in GeneraFile.
		If Not Short.TryParse(tbProgressivoSede.Text, ProgressivoSede) Then
			Funzioni.Messaggio(String.Format("Il campo '{0}' deve contenere un valore numerico. Generazione del file interrotta.", "Progressivo sede"), "Annullamento DAA")
			Ritorno = False
		End If

		Return Ritorno

	End Function

	Private Sub GeneraFile()

		' Saving comes first, so the parameters are stored even if writing the file fails later.
		SalvaSituazione()

		Dim Dichiarazione As New cDAA

		With Dichiarazione
			.CodiceUA = tbCodiceUA.Text
			.SezioneDoganale = tbSezioneDoganale.Text
			.CodiceFiscalePartitaIVA = tbCodiceFiscale.Text
			.CartellaDestinazione = tbCartellaDestinazione.Text
			.NomeFlusso = tbNomeFlusso.Text
			.ProgressivoSede = Convert.ToInt16(tbProgressivoSede.Text)
			.CodiceAccisa = tbCodiceAccisa.Text
			' The file type is always IE810, whatever the form contains.
			.TipoFile = "IE810"
			.Tracciato2012 = mApp.Tracciato2012
		End With

		Dim DAA As cDAA = Dichiarazione
		With DAA

			.tbARCRiferimento = tbNumeroARC.Text
			' The DAA progressive number is always "1".
			.tbNumeroProgressivoDAA = "1"

			.cbMotivoAnnullamento = CStr(cbMotivoAnnullamento.SelectedValue)
			.tbInformazioniAggiuntive = tbInformazioniAggiuntive.Text
			.cbLinguaInformazioniAggiuntive = CStr(cbLinguaInformazioniAggiuntive.SelectedValue)

			' The date comes from the processing date picker, not from the system clock.
			.DataTrasmissione = dtpDataElaborazione.Value

		End With

		' The result of ScriviFile is reported only through Dichiarazione.Messaggio, which is
		' shown in every case.
		Dichiarazione.ScriviFile()

		Funzioni.Messaggio(Dichiarazione.Messaggio, mApp.Titolo)

	End Sub

	Private Sub SalvaSituazione()

		Dim NomeFileMovimentiC As String = Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
		Dim NomeFileMovimentiF As String = Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")

		' Only the parameters are saved here; both file names are built inside mApp.CartellaXML.
		SalvaParametri()

	End Sub

End Class
