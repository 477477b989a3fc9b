' Drives the main form for alcohol deposits: it picks the company, restores the saved printer and
' fills the status bar, then keeps several in-memory lists that feed the grids through binding
' sources. Movements are read from the company database for the chosen date range and merged into
' MovimentiC. Guarantee rows in MovimentiF are built from MovimentiC, adding up per shipping date
' the excise each movement returns. A running balance is then carried from the available deposit
' text box. The other lists only start empty and are filled through the record dialogs.
' EleConfronto and GaranziaConfronto are shared with the Find predicates and must be set just
' before each Find.
Imports System.Data.Linq
Imports Accise.Aziende
Imports Accise.Libreria

Partial Public Class fDepositiAlcoli
   Inherits System.Windows.Forms.Form

   Private Sub fDepositiAlcoli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      ' Hides the startup form once the main form starts loading.
      mFormAvvio.Hide()

      ' In an unactivated copy the title gets " - DEMO" after it, e.g. Titolo "Accise" becomes
      ' "Accise - DEMO".
      Me.Text = IIf(mApp.Attivata, mApp.Titolo, mApp.Titolo & " - DEMO")
      ' The handlers are attached before the company and printer are set below, so any DBCambiato
      ' or StampanteCambiata raised by those calls already reaches this form.
      AddHandler mApp.DBCambiato, AddressOf mApp_DBCambiato
      AddHandler mApp.StampanteCambiata, AddressOf mApp_StampanteCambiata

      ' Without the integration the company is always "LOCALE". With it, a leftover "LOCALE" is
      ' cleared so the selection dialog below opens instead of using a code the database does not
      ' know.
      If Not mApp.IntegratoConBusiness Then
         My.Settings.Azienda = "LOCALE"
      ElseIf My.Settings.Azienda = "LOCALE" Then
         My.Settings.Azienda = ""
      End If

      If My.Settings.Azienda = "" Then
         ' No company is remembered, so the user picks one. The choice comes back through the
         ' AttivaAzienda event, not through the dialog's return value.
         Dim Azi As New fAzienda(mApp)
         Azi.StartPosition = FormStartPosition.CenterScreen
         AddHandler Azi.AttivaAzienda, AddressOf AttivaAzienda
         Azi.ShowDialog()
         Azi.Dispose()
      Else
         mApp.ImpostaAzienda(mApp.NomeServerSQL, My.Settings.Azienda, My.Settings.AzzeraDB)
      End If

      ' The arguments follow the order in which mApp_StampanteCambiata saves them, so the printer
      ' chosen last time is restored.
      mApp.ImpostaStampante(My.Settings.NomeStampante, My.Settings.StampanteCollate,
                     My.Settings.StampanteCopies, My.Settings.StampantePrintToFile,
                     My.Settings.StampanteLandscape, My.Settings.StampantePaperName,
                     My.Settings.StampantePaperHeight, My.Settings.StampantePaperWidth,
                     My.Settings.StampanteSourceName, My.Settings.StampantePaperRawKind,
                     My.Settings.StampanteSourceRawKind)

      Me.Icon = My.Resources.Resources.icoApplicazione
      Me.tssServer.Text = mApp.NomeServerSQL
      Me.tssServer.Image = My.Resources.Resources.imgServerDB16
      Me.tssServer.ToolTipText = "Server: " & mApp.NomeServerSQL
      mApp.EsisteDBParallelo = False
      Me.tssAiuto.Text = ""
      Me.tssOperazione.Text = ""

      ' These three calls run after the company and printer are set, since they may read them.
      PreparaCombo()
      LeggeParametri()
      CaricaPannelli()

   End Sub

   ''' <summary>
   ''' Keeps the status bar in step with the active company. When integrated, the settings are saved
   ''' only if the code actually changed, so the next load reopens the same company without the
   ''' dialog.
   ''' </summary>
   Private Sub mApp_DBCambiato(ByVal sender As Object, ByVal e As System.EventArgs)
      If mApp.IntegratoConBusiness Then
         tssAzienda.Text = mApp.Azienda.Azienda
         tssAzienda.Image = My.Resources.Resources.imgBuilding16
         tssAzienda.ToolTipText = "Azienda: " & mApp.Azienda.Azienda & " - " & mApp.Azienda.Descrizione
         If My.Settings.Azienda <> mApp.Azienda.Azienda Then
            My.Settings.Azienda = mApp.Azienda.Azienda
            My.Settings.Save()
         End If
      Else
         tssAzienda.IsLink = False
         tssAzienda.Text = My.Settings.Azienda
         tssAzienda.Image = My.Resources.Resources.imgBuilding16
      End If

   End Sub
   ''' <summary>
   ''' Copies every printer and page setting into the user settings and saves them, so the next Load
   ''' can pass them back to ImpostaStampante.
   ''' </summary>
   Private Sub mApp_StampanteCambiata(ByVal sender As Object, ByVal e As System.EventArgs)

      tssStampante.Image = My.Resources.Resources.imgStampanteScegli16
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

   ''' <summary>
   ''' Called by fAzienda when the user confirms a company; makes it the active one.
   ''' </summary>
   Private Sub AttivaAzienda(ByVal sender As Object, ByVal e As AttivaAziendaEventArgs)
      mApp.ImpostaAzienda(e.AziendaDaAttivare)
   End Sub

#Region "Movimenti"

   ''' <summary>
   ''' Rebuilds MovimentiC from the database when Rileggi is True or the list does not exist yet. In
   ''' every case it then rebinds the grid. Without the integration no read is done and the grid
   ''' just shows the current list.
   ''' </summary>
   Private Sub CaricaMovimenti(ByVal Rileggi As Boolean)
      If MovimentiC Is Nothing Then
         MovimentiC = New List(Of tmpMovimenti)
         Rileggi = True
      End If
      If Rileggi AndAlso mApp.IntegratoConBusiness Then

         ' The register type, office, year and protocol number are copied into every imported row,
         ' so the read is refused while any of them is missing.
         If cbTipoRegistro.SelectedIndex < 0 Or cbUfficioRegistro.SelectedIndex < 0 _
               Or tbAnnoProtocollo.Text = "" Or tbNumProtocollo.Text = "" Then
            Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
         Else
            Dim dc As dcAccise
            dc = New dcAccise(mApp.DBAzienda.Connessione)
            Try
               Dim ris As ISingleResult(Of tmpMovimenti)
               ' Calls the stored procedure over the whole days of the two pickers (time part
               ' dropped), with the literal 'P' as third argument.
               ris = dc.spAccise(dtpDataInizio.Value.Date, dtpDataFine.Value.Date, "P"c)
               For Each ele As tmpMovimenti In ris
                  ele.TipoRegistro = cbTipoRegistro.SelectedValue.ToString()
                  ele.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
                  If IsNumeric(tbAnnoProtocollo.Text) Then
                     ' A non-numeric year does not stop the import; it is stored as 0.
                     ele.AnnoProtocollo = Convert.ToInt32(tbAnnoProtocollo.Text)
                  Else
                     ele.AnnoProtocollo = 0
                  End If
                  ' The protocol number of each row is the typed number with the row's register
                  ' section appended as text.
                  ele.NumeroProtocollo = tbNumProtocollo.Text & ele.SezioneRegistro
                  ' Contains and Find both use tmpMovimenti.Equals, so an imported row equal to
                  ' one already listed refreshes that object in place instead of adding a
                  ' duplicate. EleConfronto must hold the row before Find, because the predicate
                  ' reads it.
                  If MovimentiC.Contains(ele) Then
                     EleConfronto = ele
                     Dim ele2 As tmpMovimenti = MovimentiC.Find(AddressOf TrovaMovimento)
                     ele2.Aggiorna(ele)
                     ele2.NumeroDAS = ""
                     ele2.PosizioneFiscale = "002"
                  Else
                     MovimentiC.Add(ele)
                  End If
                  If ele.VolumeConfezioni <> 0 Then
                     ' Checks that the package count matches litres divided by package volume. For
                     ' example, 120 litres in 0.75 litre packages must be 160 packages; 150 would
                     ' show the import error. Rows with volume 0 are skipped, which also avoids
                     ' dividing by zero.
                     If ele.NumeroConfezioni <> ele.Qta_Lt_Idrati / ele.VolumeConfezioni Then
                        Messaggio("Errore di importazione. Il numero confezioni non corrisponde per il documento " & ele.tm_numdoc & " Nomenclatura " & ele.Prodotto_NC, mApp.Titolo)
                     End If
                  End If
                  ele.NumeroDAS = ""
                  ele.PosizioneFiscale = "002"

               Next
               ' Sorting uses the items' own comparison; RinumeraMovimenti and CalcoloGaranzie
               ' rely on the list being in this order.
               MovimentiC.Sort()
            Finally
               ' The data context is disposed even if the procedure or a conversion throws.
               If dc IsNot Nothing Then dc.Dispose()
            End Try

         End If

      End If
      PreparaGrigliaMovimenti()

   End Sub
   ''' <summary>
   ''' Predicate for List.Find: it takes one argument only, so the item to match is passed through
   ''' the EleConfronto field.
   ''' </summary>
   Private Function TrovaMovimento(ByVal el As tmpMovimenti) As Boolean
      Return el.Equals(EleConfronto)
   End Function

   ''' <summary>
   ''' Numbers the movements from 1 within each shipping date and restarts at every change of date,
   ''' so the list must already be sorted by date. Rows of movement type "G" get 0 and do not
   ''' advance the counter. For dates d1,d1,d1(type G),d2 this gives 1,2,0,1.
   ''' </summary>
   Private Sub RinumeraMovimenti()
      Dim temp As New List(Of tmpMovimenti)
      For Each ele As tmpMovimenti In MovimentiC
         temp.Add(ele)
      Next
      MovimentiC.Clear()
      Dim riga As Integer = 0
      ' The 1900 date only serves as "no previous date", so the first row always starts a new
      ' group.
      Dim DataPrec As Date = #01/01/1900#
      For Each ele As tmpMovimenti In temp
         If DataPrec <> ele.DataSpedizione Then
            DataPrec = ele.DataSpedizione
            riga = 0
         End If
         If ele.TipoMovimentazione = "G" Then
            ele.ProgressivoRecord = 0
         Else
            riga += 1
            ele.ProgressivoRecord = riga
         End If
         MovimentiC.Add(ele)
      Next
   End Sub

   Private Sub BNMovimentiAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiAddNewItem.Click

      ' Same check as the import, plus the year must parse as Integer, because Convert.ToInt32
      ' below would throw otherwise.
      If cbTipoRegistro.SelectedIndex < 0 Or cbUfficioRegistro.SelectedIndex < 0 _
                  Or tbAnnoProtocollo.Text = "" Or tbNumProtocollo.Text = "" Or Not Integer.TryParse(tbAnnoProtocollo.Text, Nothing) Then
         Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
      Else
         ' With the setting "S", the new row is pre-filled with the values of the last row added,
         ' which are kept in the ...Proposto fields.
         If My.Settings.ProponeValoriMovimenti = "S" Then
            MovimentiC.Add(New tmpMovimenti(Date.Today, cbTipoRegistro.SelectedValue.ToString(), cbUfficioRegistro.SelectedValue.ToString(), Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text, 0, CPAProposto, NCProposto, TARICProposto, CADDProposto, StoccaggioProposto, TipoDocumentoProposto, StatoEsteroProposto, CodiceAccisaProposto, TipoMovimentazioneProposta, CausaleProposta, PosizioneFiscaleProposta, LitriAnidriProposti, LitriIdratiProposti, VolumeConfezioniProposto, NumeroConfezioniProposto))
         Else
            MovimentiC.Add(New tmpMovimenti(Date.Today, cbTipoRegistro.SelectedValue.ToString(), cbUfficioRegistro.SelectedValue.ToString(), Convert.ToInt32(tbAnnoProtocollo.Text), tbNumProtocollo.Text))
         End If
         ' List(Of T) raises no change events, so the binding source must be reset for the grid to
         ' show the new row.
         BSMovimenti.ResetBindings(False)
         VisuaRecord(MovimentiC.Count - 1)
         ' These values are read after the edit dialog has closed, so the next new row takes over
         ' what the user entered in this one.
         If My.Settings.ProponeValoriMovimenti = "S" Then
            CPAProposto = MovimentiC.Item(MovimentiC.Count - 1).Prodotto_CPA
            NCProposto = MovimentiC.Item(MovimentiC.Count - 1).Prodotto_NC
            TARICProposto = MovimentiC.Item(MovimentiC.Count - 1).Prodotto_TARIC
            CADDProposto = MovimentiC.Item(MovimentiC.Count - 1).Prodotto_CADD
            StoccaggioProposto = MovimentiC.Item(MovimentiC.Count - 1).TipoStoccaggio
            StatoEsteroProposto = MovimentiC.Item(MovimentiC.Count - 1).SiglaCEE
            TipoDocumentoProposto = MovimentiC.Item(MovimentiC.Count - 1).TipoDocumento
            CodiceAccisaProposto = MovimentiC.Item(MovimentiC.Count - 1).AccisaIntestatario
            TipoMovimentazioneProposta = MovimentiC.Item(MovimentiC.Count - 1).TipoMovimentazione
            CausaleProposta = MovimentiC.Item(MovimentiC.Count - 1).CausaleMovimentazione
            PosizioneFiscaleProposta = MovimentiC.Item(MovimentiC.Count - 1).PosizioneFiscale
            LitriIdratiProposti = MovimentiC.Item(MovimentiC.Count - 1).Qta_Lt_Idrati
            LitriAnidriProposti = MovimentiC.Item(MovimentiC.Count - 1).Qta_Lt_Anidri
            VolumeConfezioniProposto = MovimentiC.Item(MovimentiC.Count - 1).VolumeConfezioni
            NumeroConfezioniProposto = MovimentiC.Item(MovimentiC.Count - 1).NumeroConfezioni
         End If
      End If
   End Sub

   Private Sub BNMovimentiModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiModifica.Click
      VisuaRecord(BSMovimenti.Position)
   End Sub

   ''' <summary>
   ''' The dialog gets the list itself and a position, and edits the items in place. Afterwards only
   ''' a grid refresh is needed, not a rebind.
   ''' </summary>
   Private Sub VisuaRecord(ByVal Posizione As Integer)
      ' maschera per la modifica dei dati
      Dim Mov As New fRecordMovimenti(MovimentiC, Posizione, mApp)
      Mov.Text = "Movimentazione prodotti alcolici"
      Mov.Icon = Me.Icon
      Mov.TipoFile = "ALCODA"
      Mov.ShowDialog()
      Mov.Dispose()
      dgMovimenti.Refresh()

   End Sub

   ''' <summary>
   ''' Columns are not generated, so every column below must exist in the designer under that exact
   ''' Name. Renaming one there breaks these lookups.
   ''' </summary>
   Private Sub PreparaGrigliaMovimenti()
      BSMovimenti.DataSource = MovimentiC
      BSMovimenti.ResetBindings(False)

      With dgMovimenti
         .AllowUserToResizeRows = False
         .AutoGenerateColumns = False
         .MultiSelect = False
         .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
         .AllowUserToAddRows = False
      End With
      ' Autosizing comes first so the fixed widths set afterwards override it for those columns.
      dgMovimenti.AutoResizeColumns()

      dgMovimenti.Columns("TipoRecord").Width = 40
      dgMovimenti.Columns("TipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      dgMovimenti.Columns("TipoRichiesta").Width = 40
      dgMovimenti.Columns("TipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

      dgMovimenti.Columns("ProgressivoRecord").Width = 40
      dgMovimenti.Columns("ProgressivoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

      dgMovimenti.Columns("Qta_lt_idrati").Width = 60
      dgMovimenti.Columns("Qta_lt_idrati").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      dgMovimenti.Columns("Qta_lt_idrati").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
      dgMovimenti.Columns("TipoStoccaggio").Width = 40
      dgMovimenti.Columns("TipoStoccaggio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      dgMovimenti.Columns("VolumeConfezioni").Width = 60
      dgMovimenti.Columns("VolumeConfezioni").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      dgMovimenti.Columns("NumeroConfezioni").Width = 60
      dgMovimenti.Columns("NumeroConfezioni").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      dgMovimenti.Columns("SiglaCEE").Width = 40
      dgMovimenti.Columns("TipoDocumento").Width = 40
      dgMovimenti.Columns("TipoDocumento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      dgMovimenti.Columns("TipoMovimentazione").Width = 40
      dgMovimenti.Columns("TipoMovimentazione").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      dgMovimenti.Columns("CausaleMovimentazione").Width = 60
      dgMovimenti.Columns("CausaleMovimentazione").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      dgMovimenti.Columns("NumeroDDT").Width = 60
      dgMovimenti.Columns("NumeroDDT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

   End Sub

#End Region

#Region "Garanzie"

   ''' <summary>
   ''' Empty cells in these two columns are turned into "" before the row is committed, so the bound
   ''' properties receive an empty string rather than Nothing.
   ''' </summary>
   Private Sub dgGaranzie_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgGaranzie.RowValidating
      With dgGaranzie.Rows(e.RowIndex)
         If .Cells("CoGarante").Value Is Nothing Then .Cells("CoGarante").Value = ""
         If .Cells("dgvFNote").Value Is Nothing Then .Cells("dgvFNote").Value = ""
      End With
   End Sub
   ''' <summary>
   ''' Builds one guarantee row per shipping date from the movements, summing the excise each one
   ''' returns. It reads MovimentiC, so the movements must be loaded first. The starting available
   ''' amount comes from tbCauzioneDisponibile, whose text must convert to Decimal.
   ''' </summary>
   Private Sub CalcoloGaranzie(ByVal Rileggi As Boolean)

      Dim LeggiDaData As Date = #01/01/1900#
      Dim AccImpegnato, AccProvvAcc, AccProvvSca, AccSvincolato As Decimal
      AccImpegnato = 0
      AccProvvAcc = 0
      AccProvvSca = 0
      AccSvincolato = 0

      ' This balance is not reset between dates, so each row shows what is left after all earlier
      ' days. For example, with 1000 available, a day costing 100+50 gives a row 150 / 850, and a
      ' next day costing 200 gives 200 / 650.
      Dim AccImpDisponibile As Decimal = Convert.ToDecimal(tbCauzioneDisponibile.Text)

      If MovimentiF Is Nothing Then
         MovimentiF = New List(Of tmpGaranzie)
         Rileggi = True
      End If
      If Rileggi AndAlso mApp.IntegratoConBusiness Then
         Dim dc As dcAccise
         dc = New dcAccise(mApp.DBAzienda.Connessione)
         Try
            ' Grouping by date only works if equal dates are next to each other, hence the sort
            ' first.
            MovimentiC.Sort()
            For Each ele As tmpMovimenti In MovimentiC
               If LeggiDaData = #01/01/1900# Then LeggiDaData = ele.DataSpedizione
               ' A change of date closes the previous day's group. A day whose four totals are all
               ' zero produces no row.
               If ele.DataSpedizione <> LeggiDaData Then
                  ' cambio data
                  If AccImpegnato <> 0 Or AccProvvAcc <> 0 Or AccProvvSca <> 0 Or AccSvincolato <> 0 Then
                     ' As with movements, a row equal to an existing one updates that object
                     ' through Aggiorna, and GaranziaConfronto feeds the Find predicate.
                     Dim ele1 As New tmpGaranzie(LeggiDaData, "F", "I", AccImpegnato, AccProvvAcc, AccProvvSca, AccSvincolato, AccImpDisponibile, "", "")
                     If MovimentiF.Contains(ele1) Then
                        GaranziaConfronto = ele1
                        Dim ele2 As tmpGaranzie = MovimentiF.Find(AddressOf TrovaGaranzia)
                        ele2.Aggiorna(ele1)
                     Else
                        MovimentiF.Add(ele1)
                     End If
                  End If
                  AccImpegnato = 0
                  AccProvvAcc = 0
                  AccProvvSca = 0
                  AccSvincolato = 0
                  LeggiDaData = ele.DataSpedizione
               End If
               Dim ris1 As New Nullable(Of Decimal)(0)
               Try
                  ' The excise comes back in the output parameter ris1. A SQL error is reported
                  ' and the loop goes on; if the value comes back null, the movement adds nothing.
                  dc.spCalcoloAccisa(ele.DataSpedizione, ele.SiglaCEE, ele.mm_codart, ele.Qta_Lt_Idrati, ris1)
               Catch ex As System.Data.SqlClient.SqlException
                  Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
               End Try
               If ris1.HasValue Then
                  AccImpegnato += ris1.Value
                  AccImpDisponibile -= ris1.Value
               End If
            Next
            ' The last date has no following change of date, so its group is flushed here after
            ' the loop.
            If AccImpegnato <> 0 Or AccProvvAcc <> 0 Or AccProvvSca <> 0 Or AccSvincolato <> 0 Then
               Dim ele1 As New tmpGaranzie(LeggiDaData, "F", "I", AccImpegnato, AccProvvAcc, AccProvvSca, AccSvincolato, AccImpDisponibile, "", "")
               If MovimentiF.Contains(ele1) Then
                  GaranziaConfronto = ele1
                  Dim ele2 As tmpGaranzie = MovimentiF.Find(AddressOf TrovaGaranzia)
                  ele2.Aggiorna(ele1)
               Else
                  MovimentiF.Add(ele1)
               End If
            End If
            MovimentiF.Sort()
         Finally
            If dc IsNot Nothing Then dc.Dispose()
         End Try

      End If
      PreparaGrigliaGaranzie()

   End Sub
   ''' <summary>
   ''' Find predicate for guarantees; the target is passed in GaranziaConfronto.
   ''' </summary>
   Private Function TrovaGaranzia(ByVal el As tmpGaranzie) As Boolean
      Return el.Equals(GaranziaConfronto)
   End Function

   ''' <summary>
   ''' Binds MovimentiF and sets the fixed widths of the two narrow columns, looked up by designer
   ''' Name as in the movements grid.
   ''' </summary>
   Private Sub PreparaGrigliaGaranzie()
      BSGaranzie.DataSource = MovimentiF
      BSGaranzie.ResetBindings(False)
      With dgGaranzie
         .AllowUserToResizeRows = False
         .AutoGenerateColumns = False
         .MultiSelect = False
         .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
         .AllowUserToAddRows = False
      End With
      With dgGaranzie
         .AutoResizeColumns()

         .Columns("dgvFTipoRecord").Width = 40
         .Columns("dgvFTipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
         .Columns("dgvFTipoRichiesta").Width = 40
         .Columns("dgvFTipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      End With
   End Sub

   ''' <summary>
   ''' Appends an empty guarantee dated today and opens it at once for editing.
   ''' </summary>
   Private Sub BNGaranzieAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGaranzieAggiungi.Click
      MovimentiF.Add(New tmpGaranzie(Date.Today))
      BSGaranzie.ResetBindings(False)
      VisuaRecordGaranzie(MovimentiF.Count - 1)
   End Sub
   Private Sub bniGaranzieModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniGaranzieModifica.Click
      VisuaRecordGaranzie(BSGaranzie.Position)
   End Sub

   Private Sub bniGaranzieRicalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniGaranzieRicalcola.Click
      RicalcolaGaranzie()
   End Sub
   ''' <summary>
   ''' Recomputes the available amount of every row in date order, as a running balance from the
   ''' deposit text box. Released and expired amounts add back, committed and accepted amounts
   ''' subtract. For example, from 1000, a row committing 150 shows 850, and a next row releasing
   ''' 100 shows 950.
   ''' </summary>
   Private Sub RicalcolaGaranzie()
      MovimentiF.Sort()
      BSGaranzie.ResetBindings(False)
      Dim Cauzione As Decimal = Convert.ToDecimal(tbCauzioneDisponibile.Text)
      For Each ele As tmpGaranzie In MovimentiF
         Cauzione += ele.ImportoSvincolato
         Cauzione -= ele.ImportoImpegnato
         Cauzione += ele.ImportoProvvedimentiScaduti
         Cauzione -= ele.ImportoProvvedimentiAccettati
         ele.ImportoDisponibile = Cauzione
      Next
   End Sub

   Private Sub VisuaRecordGaranzie(ByVal Posizione As Integer)

      Dim Mov As New fRecordGaranzie(MovimentiF, Posizione, mApp)
      Mov.Text = "Garanzia sulla circolazione"
      Mov.Icon = Me.Icon
      Mov.ShowDialog()
      Mov.Dispose()
      ' Recalculates after each edit, because a change to one row alters the available amount of
      ' all later rows.
      RicalcolaGaranzie()
      dgGaranzie.Refresh()

   End Sub

#End Region

#Region "Ravvedimento"
   ''' <summary>
   ''' Only makes sure the list exists, forcing Rileggi on first use, and binds it. Rows are added
   ''' through the dialog.
   ''' </summary>
   Private Sub PreparaRavvedimenti(ByVal Rileggi As Boolean)
      Dim LeggiDaData As Date = #01/01/1900#
      If MovimentiR Is Nothing Then
         MovimentiR = New List(Of tmpMovimentoR)
         Rileggi = True
      End If
      If Rileggi AndAlso mApp.IntegratoConBusiness Then
      End If
      PreparaGrigliaRavvedimenti()


   End Sub

   ''' <summary>
   ''' Binds MovimentiR; the two narrow columns are found by designer Name.
   ''' </summary>
   Private Sub PreparaGrigliaRavvedimenti()
      BSMovimentoR.DataSource = MovimentiR
      BSMovimentoR.ResetBindings(False)
      With gvMovimentiR
         .AllowUserToResizeRows = False
         .AutoGenerateColumns = False
         .MultiSelect = False
         .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
         .AllowUserToAddRows = False
      End With
      With gvMovimentiR
         .AutoResizeColumns()

         .Columns("dgvRTipoRecord").Width = 40
         .Columns("dgvRTipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
         .Columns("dgvRTipoRichiesta").Width = 40
         .Columns("dgvRTipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      End With
   End Sub

   ''' <summary>
   ''' Adds a record dated today and opens it in the edit dialog.
   ''' </summary>
   Private Sub BNRAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNRAggiungi.Click
      MovimentiR.Add(New tmpMovimentoR(Date.Today))
      BSMovimentoR.ResetBindings(False)
      VisuaRecordRavvedimento(MovimentiR.Count - 1)
   End Sub

   Private Sub BNRModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNRModifica.Click
      VisuaRecordRavvedimento(BSMovimentoR.Position)
   End Sub
   ''' <summary>
   ''' The dialog edits MovimentiR in place at the given position; the grid is only refreshed
   ''' afterwards.
   ''' </summary>
   Private Sub VisuaRecordRavvedimento(ByVal Posizione As Integer)

      Dim Mov As New fRecordMovimentiR(MovimentiR, Posizione, mApp)
      Mov.Text = "Ravvedimento"
      Mov.Icon = Me.Icon
      Mov.ShowDialog()
      Mov.Dispose()
      gvMovimentiR.Refresh()

   End Sub

#End Region

#Region "Riepilogo Accisa"
   ''' <summary>
   ''' Creates the summary list on first use, forcing Rileggi, then binds it to its grid.
   ''' </summary>
   Private Sub PreparaRiepilogoAccisa(ByVal Rileggi As Boolean)
      Dim LeggiDaData As Date = #01/01/1900#
      If MovimentiE Is Nothing Then
         MovimentiE = New List(Of tmpMovimentoE)
         Rileggi = True
      End If
      If Rileggi AndAlso mApp.IntegratoConBusiness Then
      End If
      PreparaGrigliaRiepilogoAccisa()
   End Sub

   ''' <summary>
   ''' Binds MovimentiE; the two narrow columns are found by designer Name.
   ''' </summary>
   Private Sub PreparaGrigliaRiepilogoAccisa()
      BSMovimentoE.DataSource = MovimentiE
      BSMovimentoE.ResetBindings(False)
      With gvMovimentiE
         .AllowUserToResizeRows = False
         .AutoGenerateColumns = False
         .MultiSelect = False
         .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
         .AllowUserToAddRows = False
      End With
      With gvMovimentiE
         .AutoResizeColumns()

         .Columns("dgvETipoRecord").Width = 40
         .Columns("dgvETipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
         .Columns("dgvETipoRichiesta").Width = 40
         .Columns("dgvETipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      End With
   End Sub

   ''' <summary>
   ''' Adds a summary record dated today and opens it for editing.
   ''' </summary>
   Private Sub BNEAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNEAggiungi.Click
      MovimentiE.Add(New tmpMovimentoE(Date.Today))
      BSMovimentoE.ResetBindings(False)
      VisuaRecordRiepilogoAccisa(MovimentiE.Count - 1)
   End Sub

   Private Sub BNEModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNEModifica.Click
      VisuaRecordRiepilogoAccisa(BSMovimentoE.Position)
   End Sub
   ''' <summary>
   ''' The dialog edits MovimentiE in place at the given position; the grid is only refreshed
   ''' afterwards.
   ''' </summary>
   Private Sub VisuaRecordRiepilogoAccisa(ByVal Posizione As Integer)

      Dim Mov As New fRecordMovimentiE(MovimentiE, Posizione, mApp)
      Mov.Text = "Riepilogo dell'accisa"
      Mov.Icon = Me.Icon
      Mov.ShowDialog()
      Mov.Dispose()
      gvMovimentiE.Refresh()

   End Sub

#End Region

#Region "Riepilogo Crediti e Riaccrediti"
   ''' <summary>
   ''' Creates the credits list on first use, forcing Rileggi, then prepares its grid.
   ''' </summary>
   Private Sub PreparaRiepilogoCreditiRiaccrediti(ByVal Rileggi As Boolean)
      Dim LeggiDaData As Date = #01/01/1900#
      If MovimentiD Is Nothing Then
         MovimentiD = New List(Of tmpMovimentoD)
         Rileggi = True
      End If
      If Rileggi AndAlso mApp.IntegratoConBusiness Then
      End If
      PreparaGrigliaRiepilogoCreditiRiaccrediti()
   End Sub

#End Region

End Class
