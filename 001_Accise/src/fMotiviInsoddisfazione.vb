''' <summary>
''' Edits a list of cMotiviInsoddisfazione items through a grid and a small entry panel. On Load,
''' combos found anywhere in the form are filled from XML files named by their Tag. The grid is then
''' filled from MotiviInsoddisfazione and the entry fields are reset. Saving writes the fields into
''' the grid row whose first cell holds the same progressive number, and selecting a row copies it
''' back into the fields. On closing, the same list object is cleared and rebuilt from the grid, so
''' the caller must set the property before Load and reads the edits from it afterwards.
''' </summary>
Public Class fMotiviInsoddisfazione
    ''' <summary>
    ''' Supplies CartellaXML, the base folder under which PreparaCombo looks for each combo's XML
    ''' file.
    ''' </summary>
    Dim mApp As Libreria.cApplicazione
    'Combo popolate da files XML
    Dim ElencoCombo As List(Of ComboBox)
    Dim ElencoTabelle As ArrayList
    Dim mMotiviInsoddisfazione As List(Of cMotiviInsoddisfazione)
    Public Property MotiviInsoddisfazione() As List(Of cMotiviInsoddisfazione)
        Get
            Return mMotiviInsoddisfazione
        End Get
        Set(ByVal value As List(Of cMotiviInsoddisfazione))
            mMotiviInsoddisfazione = value
        End Set
    End Property
    ''' <summary>
    ''' Kept private so that every instance also receives mApp, which PreparaCombo needs.
    ''' </summary>
    Private Sub New()
        ' Inizializzare componenti() chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal vApp As Libreria.cApplicazione)
        Me.New()
        Me.mApp = vApp
    End Sub
    Private Sub fMotiviInsoddisfazione_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim riga As DataGridViewRow
            Dim motivo As cMotiviInsoddisfazione

            ' The list is refilled in place rather than replaced, so any reference the caller
            ' holds sees the edited rows. Cell 0 and CodiceMotivo hold strings written by the grid
            ' code, hence the CInt and CShort conversions.
            mMotiviInsoddisfazione.Clear()
            For Each riga In dgvTabella.Rows
                motivo = New cMotiviInsoddisfazione
                With riga
                    motivo.ProgressivoMotiviInsoddisfazione = CInt(.Cells(0).Value)
                    motivo.MotivoInsoddisfazione = CShort(.Cells("CodiceMotivo").Value)
                    motivo.InformazioniAggiuntive = CStr(.Cells("InformazioniAggiuntive").Value)
                    motivo.LinguaInformazioniAggiuntive = CStr(.Cells("LinguaInformazioniAggiuntive").Value)
                End With
                mMotiviInsoddisfazione.Add(motivo)
            Next
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    Private Sub fMotiviInsoddisfazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the combos must be bound before PulisciCampi selects index 0 and the "it"
        ' value. The grid must also be filled first, because that fill raises SelectionChanged,
        ' which writes into the same fields that PulisciCampi then resets.
        PreparaCombo()
        CaricaGriglia()
        PulisciCampi()
    End Sub

    ''' <summary>
    ''' Recurses into any control that has children without testing that control itself. A ComboBox
    ''' is collected only when it has no child controls.
    ''' </summary>
    Private Sub TrovaComboBox(ByVal ctls As Control)
        Dim ctl As Control
        For Each ctl In ctls.Controls
            If ctl.HasChildren = True Then
                TrovaComboBox(ctl)
            Else
                Dim tmpCombo As ComboBox
                tmpCombo = TryCast(ctl, ComboBox)
                If Not tmpCombo Is Nothing Then
                    ElencoCombo.Add(tmpCombo)
                End If
            End If
        Next
    End Sub
    Private Sub PreparaCombo()
        Dim Doc As XElement
        ElencoCombo = New List(Of ComboBox)

        Try
            TrovaComboBox(Me)
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        'leggo i files XML legati a tutte le combo
        'e li carico nelle liste da assegnare alle combo stesse
        ElencoTabelle = New ArrayList
        ' Every collected combo becomes DropDownList. Only combos with a Tag are bound, and only
        ' when the file exists, e.g. a Tag of X is read from CartellaXML\DAA\X.XML.
        For Each cmb As ComboBox In ElencoCombo
            cmb.DropDownStyle = ComboBoxStyle.DropDownList
            If Not cmb.Tag Is Nothing Then
                Dim FileXml As String = CStr(cmb.Tag) & ".XML"
                If IO.File.Exists(IO.Path.Combine(mApp.CartellaXML, "DAA", FileXml)) = True Then
                    Dim tmpLista As New List(Of TAXX_CodiceDescrizione)
                    Try
                        Dim PathFileXml As String
                        ' The placeholder at index 0 has an empty code. btnSalva treats index 0 as
                        ' "nothing chosen", and PulisciCampi returns to it.
                        tmpLista.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
                        PathFileXml = IO.Path.Combine(mApp.CartellaXML, "DAA", FileXml)
                        Doc = XElement.Load(PathFileXml)
                        ' Descendants yields every nested element, and each one needs both
                        ' attributes. If reading fails, the items gathered so far are still bound
                        ' below.
                        For Each dati As XElement In Doc.Descendants
                            tmpLista.Add(New TAXX_CodiceDescrizione(dati.Attribute("Codice").Value, dati.Attribute("Descrizione").Value))
                        Next
                    Catch ex As Exception
                        Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                    End Try
                    With cmb
                        .DataSource = tmpLista
                        .DisplayMember = "Descrizione"
                        .ValueMember = "Codice"
                    End With
                    ElencoTabelle.Add(tmpLista)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Scans all rows and keeps the last one whose first cell equals riga. When none matches it
    ''' returns RowTemplate, which callers detect by reference comparison.
    ''' </summary>
    Private Function TrovaRigaGriglia(ByVal dgv As DataGridView, ByVal riga As Integer) As DataGridViewRow
        Dim riga2 As DataGridViewRow
        riga2 = dgv.RowTemplate
        For Each riga1 As DataGridViewRow In dgv.Rows
            If CInt(riga1.Cells(0).Value) = riga Then
                riga2 = riga1
            End If
        Next
        TrovaRigaGriglia = riga2
    End Function

    ''' <summary>
    ''' Returns the largest progressive plus one. For rows 1 and 3 it returns 4, and an empty grid
    ''' gives 1.
    ''' </summary>
    Private Function UltimoProgressivoGriglia(ByVal dgv As DataGridView) As Integer
        Dim ris As Integer
        Dim riga As DataGridViewRow

        If dgv.Rows.Count = 0 Then Return 1

        ris = 0
        For Each riga In dgv.Rows
            If CInt(riga.Cells(0).Value) > ris Then
                ris = CInt(riga.Cells(0).Value)
            End If
        Next
        Return (ris + 1)
    End Function

    Private Sub CaricaGriglia()
        Dim riga As DataGridViewRow
        Dim indiceRiga As Integer
        Dim motivo As cMotiviInsoddisfazione

        dgvTabella.Rows.Clear()

        For Each motivo In mMotiviInsoddisfazione
            indiceRiga = dgvTabella.Rows.Add()
            riga = dgvTabella.Rows(indiceRiga)
            riga.Cells(0).Value = motivo.ProgressivoMotiviInsoddisfazione.ToString
            riga.Cells("CodiceMotivo").Value = motivo.MotivoInsoddisfazione.ToString
            riga.Cells("InformazioniAggiuntive").Value = motivo.InformazioniAggiuntive
            riga.Cells("LinguaInformazioniAggiuntive").Value = motivo.LinguaInformazioniAggiuntive
        Next
    End Sub
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Try
            ' Nothing is stored unless a real reason is selected, but the fields are cleared
            ' either way.
            If cbCodiceMotivoInsoddisfazione.SelectedIndex > 0 Then
                Dim riga As DataGridViewRow
                Dim indiceRiga As Integer

                ' An empty progressive marks a new entry. The next number is assigned and a row
                ' carrying only that number is appended, so the lookup below finds it. For
                ' example, a grid holding 1 and 2 gets row 3.
                If txtProgressivo.Text = "" Then
                    txtProgressivo.Text = UltimoProgressivoGriglia(dgvTabella).ToString
                    indiceRiga = dgvTabella.Rows.Add()
                    dgvTabella.Rows(indiceRiga).Cells(0).Value = txtProgressivo.Text
                End If
                riga = TrovaRigaGriglia(dgvTabella, CInt(txtProgressivo.Text))
                ' Covers a progressive that matches no row: a fresh row is appended and then
                ' filled.
                If riga Is dgvTabella.RowTemplate Then riga = dgvTabella.Rows(dgvTabella.Rows.Add())
                With riga
                    .Cells(0).Value = txtProgressivo.Text
                    .Cells("CodiceMotivo").Value = CType(cbCodiceMotivoInsoddisfazione.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("InformazioniAggiuntive").Value = tbInformazioniAggiuntive.Text
                    .Cells("LinguaInformazioniAggiuntive").Value = CType(cbLinguaInformazioniAggiuntive.SelectedItem, TAXX_CodiceDescrizione).Codice
                End With
            End If
            PulisciCampi()
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    Private Sub PulisciCampi()
        cbCodiceMotivoInsoddisfazione.SelectedIndex = 0
        'Il default potrebbe dipendere dai dati aziendali...
        cbLinguaInformazioniAggiuntive.SelectedValue = "it"

        txtProgressivo.Text = ""
        tbInformazioniAggiuntive.Text = ""
    End Sub

    Private Sub dgvTabella_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTabella.RowHeaderMouseClick
        Try
            Dim riga As DataGridViewRow
            ' Reads the first selected row, so the grid's selection mode decides which row this
            ' is. With no selection the indexer throws and the error is reported through Errore.
            riga = dgvTabella.SelectedRows(0)
            ' Skips rows with no reason code, such as the row btnSalva has just appended with only
            ' its number. Without this check, its empty cells would overwrite the fields before
            ' they are saved.
            If Not riga.Cells("CodiceMotivo").Value Is Nothing Then
                With riga
                    txtProgressivo.Text = CStr(.Cells(0).Value)
                    cbCodiceMotivoInsoddisfazione.SelectedValue = .Cells("CodiceMotivo").Value
                    tbInformazioniAggiuntive.Text = CStr(.Cells("InformazioniAggiuntive").Value)
                    cbLinguaInformazioniAggiuntive.SelectedValue = .Cells("LinguaInformazioniAggiuntive").Value
                End With
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same work as the row-header click, but runs on every selection change, including
    ''' keyboard moves and rows added while the grid is filled.
    ''' </summary>
    Private Sub dgvTabella_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTabella.SelectionChanged
        Try
            Dim riga As DataGridViewRow
            riga = dgvTabella.SelectedRows(0)
            ' Skipping rows without CodiceMotivo leaves the typed fields intact while btnSalva is
            ' adding a new row.
            If Not riga.Cells("CodiceMotivo").Value Is Nothing Then
                With riga
                    txtProgressivo.Text = CStr(.Cells(0).Value)
                    cbCodiceMotivoInsoddisfazione.SelectedValue = .Cells("CodiceMotivo").Value
                    tbInformazioniAggiuntive.Text = CStr(.Cells("InformazioniAggiuntive").Value)
                    cbLinguaInformazioniAggiuntive.SelectedValue = .Cells("LinguaInformazioniAggiuntive").Value
                End With
            End If
        Catch ex As Exception
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
End Class
