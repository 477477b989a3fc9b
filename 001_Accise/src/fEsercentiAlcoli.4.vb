' Keeps two in-memory record lists bound to grids and keeps register header data in step with the
' form fields. Movement records in MovimentiC are shown in dgMovimenti and renumbered from the
' starting row in tbRigaRegistro. Records in MovimentiG are shown in gvMovimentiG and are added or
' edited through a modal dialog. The DatiRegistri entries are copied into the register fields when
' a register type is chosen, and each field edit is written back to the matching entry. The
' Validating handlers turn an empty box into "0" before the Validated handlers run, so the
' Convert.ToInt32 calls there always receive text.
Imports Accise.Libreria
Imports Accise.Aziende

Partial Public Class fEsercentiAlcoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Binds MovimentiC through BSMovimenti and styles dgMovimenti. AutoGenerateColumns is False,
    ''' so the columns looked up by name below must already exist on the grid, or Columns(name)
    ''' fails.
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

        ' Auto-sizing runs first, so the fixed widths set below override it for the listed columns
        ' and every other column keeps its auto-sized width.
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

    Private Sub BNMovimentiRicalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiRicalcola.Click
        RinumeraMovimenti()
    End Sub

    Private Sub RinumeraMovimenti()
        ' List.Sort uses the element type's default comparison, so numbering follows that order;
        ' ResetBindings makes the grid show the new order.
        MovimentiC.Sort()
        BSMovimenti.ResetBindings(False)
        ' The box holds the last row already used. Its Validating handler puts "0" in place of
        ' empty text, but non-numeric text would still make Convert.ToInt32 throw here.
        Dim Riga As Integer = Convert.ToInt32(tbRigaRegistro.Text)
        For Each rec As tmpMovimenti In MovimentiC
            ' Records of type "G" take 0 and do not use up a row. Example: starting at 10 with
            ' records N, G, N, the records get 11, 0, 12 and the box ends at "12".
            If rec.TipoMovimentazione = "G" Then
                rec.ProgressivoRecord = 0
            Else
                Riga += 1
                rec.ProgressivoRecord = Riga
            End If
        Next
        ' Setting Text in code does not raise Validating or Validated, so DatiRegistro.Riga picks
        ' up this value only when the box is next validated.
        tbRigaRegistro.Text = Riga.ToString
    End Sub


    ''' <summary>
    ''' Makes sure MovimentiG exists before the grid is bound to it; a missing list forces Rileggi
    ''' to True.
    ''' </summary>
    Private Sub PreparaContrassegni(ByVal Rileggi As Boolean)
        Dim vDefault As Date = Date.Parse("01/01/1900")

        ' Creating the list here lets the binding source and BNGAggiungi_Click rely on MovimentiG
        ' not being Nothing.
        If MovimentiG Is Nothing Then
            MovimentiG = New List(Of tmpMovimentoG)
            Rileggi = True
        End If
        If Rileggi AndAlso mApp.IntegratoConBusiness Then

        End If
        PreparaGrigliaContrassegni()
    End Sub

    Private Sub PreparaGrigliaContrassegni()
        BSMovimentoG.DataSource = MovimentiG
        BSMovimentoG.ResetBindings(False)

        With gvMovimentiG
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            .AllowUserToAddRows = False
        End With

        ' These column names carry a dgvG prefix, unlike the bound property names used in
        ' dgMovimenti.
        With gvMovimentiG
            .AutoResizeColumns()

            .Columns("dgvGTipoRecord").Width = 40
            .Columns("dgvGTipoRecord").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns("dgvGTipoRichiesta").Width = 40
            .Columns("dgvGTipoRichiesta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    Private Sub BNGAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGAggiungi.Click
        ' Index 0 counts as no office chosen. Or evaluates every operand, but all three only read
        ' values. An emptied year box has already become "0" in Validating, so it passes this
        ' check as year 0.
        If cbUfficioG.SelectedIndex = 0 Or tbAnnoProtocolloG.Text = "" Or tbNumeroProtocolloG.Text = "" Then
            Messaggio("Specificare i dati relativi al registro prima di aggiungere un record", mApp.Titolo)
            Exit Sub
        End If
        ' The new record is dated today and appended, so Count - 1 is its index and the dialog
        ' opens on it at once.
        MovimentiG.Add(New tmpMovimentoG(Date.Today, cbUfficioG.SelectedValue.ToString, Convert.ToInt32(tbAnnoProtocolloG.Text), tbNumeroProtocolloG.Text))
        BSMovimentoG.ResetBindings(False)
        VisuaRecordContrassegni(MovimentiG.Count - 1)
    End Sub

    Private Sub BNGModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGModifica.Click
        ' Opens the dialog at the row that is current in the binding source.
        VisuaRecordContrassegni(BSMovimentoG.Position)
    End Sub


    ''' <summary>
    ''' Passes the shared MovimentiG list and a position so the dialog edits records in place rather
    ''' than returning a result.
    ''' </summary>
    Private Sub VisuaRecordContrassegni(ByVal Posizione As Integer)
        Dim fE As New fRecordMovimentiG(MovimentiG, Posizione, mApp)
        fE.Text = "Movimentazione contrassegni di stato"
        fE.Icon = Me.Icon
        fE.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here;
        ' Refresh then repaints the grid with any edits.
        fE.Dispose()
        gvMovimentiG.Refresh()
    End Sub

    Private Sub AggiornaDatiRegistri()
        ' There is no Exit For, so if several entries share the selected register type, the last
        ' one's values end up in the fields.
        For Each r As DatiRegistro In DatiRegistri
            If r.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                cbUfficioRegistro.SelectedValue = r.CodiceUfficio
                tbAnnoProtocollo.Text = r.AnnoProtocollo.ToString
                tbNumProtocollo.Text = r.NumeroProtocollo
                tbRigaRegistro.Text = r.Riga.ToString
            End If
        Next
    End Sub

    Private Sub cbTipoRegistro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRegistro.SelectedIndexChanged
        ' The handler can fire while the combo is being filled, before DatiRegistri has been
        ' loaded.
        If Not DatiRegistri Is Nothing Then AggiornaDatiRegistri()
    End Sub


    Private Sub cbUfficioRegistro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUfficioRegistro.SelectedIndexChanged

        ' SelectedValue can be Nothing while the combo is binding; the > "" test only lets
        ' non-empty codes through.
        If cbUfficioRegistro.SelectedValue IsNot Nothing AndAlso cbUfficioRegistro.SelectedValue.ToString > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        r.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
                    End If
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs after tbAnnoProtocollo_Validating, so the text is at least "0" and the year is stored
    ''' as an integer on every entry of the selected type.
    ''' </summary>
    Private Sub tbAnnoProtocollo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAnnoProtocollo.Validated
        If tbAnnoProtocollo.Text > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        r.AnnoProtocollo = Convert.ToInt32(tbAnnoProtocollo.Text)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The protocol number is stored as text, so it is copied without conversion.
    ''' </summary>
    Private Sub tbNumProtocollo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumProtocollo.Validated
        If tbNumProtocollo.Text > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        r.NumeroProtocollo = tbNumProtocollo.Text
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' These Validating handlers replace empty text with "0" so that the Validated handlers and
    ''' RinumeraMovimenti can convert it.
    ''' </summary>
    Private Sub tbRigaRegistro_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbRigaRegistro.Validating
        If tbRigaRegistro.Text = "" Then tbRigaRegistro.Text = "0"
    End Sub

    Private Sub tbAnnoProtocollo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAnnoProtocollo.Validating
        If tbAnnoProtocollo.Text = "" Then tbAnnoProtocollo.Text = "0"
    End Sub

    Private Sub tbAnnoProtocolloG_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAnnoProtocolloG.Validating
        If tbAnnoProtocolloG.Text = "" Then tbAnnoProtocolloG.Text = "0"
    End Sub

    ''' <summary>
    ''' Stores the starting row that RinumeraMovimenti reads from this box.
    ''' </summary>
    Private Sub tbRigaRegistro_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRigaRegistro.Validated
        If tbRigaRegistro.Text > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        r.Riga = Convert.ToInt32(tbRigaRegistro.Text)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The G-section fields always update the entry with register type "XG", whatever is selected
    ''' in cbTipoRegistro.
    ''' </summary>
    Private Sub cbUfficioG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUfficioG.SelectedIndexChanged

        If cbUfficioG.SelectedValue IsNot Nothing AndAlso cbUfficioG.SelectedValue.ToString > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = "XG" Then
                        r.CodiceUfficio = cbUfficioG.SelectedValue.ToString
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same write-back as tbAnnoProtocollo_Validated, but aimed at the "XG" register entry.
    ''' </summary>
    Private Sub tbAnnoProtocolloG_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAnnoProtocolloG.Validated
        If tbAnnoProtocolloG.Text > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = "XG" Then
                        r.AnnoProtocollo = Convert.ToInt32(tbAnnoProtocolloG.Text)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the G protocol number as text into the "XG" entry, as tbNumProtocollo_Validated does
    ''' for the selected register.
    ''' </summary>
    Private Sub tbNumeroProtocolloG_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumeroProtocolloG.Validated
        If tbNumeroProtocolloG.Text > "" Then
            If Not DatiRegistri Is Nothing Then
                For Each r As DatiRegistro In DatiRegistri
                    If r.TipoRegistro = "XG" Then
                        r.NumeroProtocollo = tbNumeroProtocolloG.Text
                    End If
                Next
            End If
        End If
    End Sub

End Class
