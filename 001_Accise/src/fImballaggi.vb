' Lets the user edit, in a grid, a list of packaging records supplied by the caller, using a row
' editor made of combos and text boxes. The caller sets Imballaggi before the form loads. On load
' the form fills the combos from XML code tables, copies the list into the grid and resets the
' editor. Selecting a grid row copies its cells into the editor, and the save button writes the
' editor back to the row with the same progressive number, or to a new row. On closing, the list
' is rebuilt from the grid rows in grid order.
Imports Accise.Libreria

Public Class fImballaggi

    Private mApp As cApplicazione

    ''' <summary>
    ''' Filled by TrovaComboBox with every leaf ComboBox found in the form's control tree.
    ''' </summary>
    Private ElencoCombo As List(Of ComboBox)
    ''' <summary>
    ''' One code list for each combo bound in PreparaCombo, added only when that combo's XML file
    ''' exists.
    ''' </summary>
    Private ElencoTabelle As ArrayList

    Private mImballaggi As List(Of cImballaggi)

    Public Property Imballaggi() As List(Of cImballaggi)
        Get
            Return mImballaggi
        End Get
        Set(value As List(Of cImballaggi))
            mImballaggi = value
        End Set
    End Property

    Private Sub New()

        ' Chiamata necessaria per la finestra di progettazione.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Stores the application object, whose CartellaXML locates the code tables read in
    ''' PreparaCombo.
    ''' </summary>
    Public Sub New(vApp As cApplicazione)
        Me.New()
        mApp = vApp
    End Sub

    Private Sub fImballaggi_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' The list object is cleared and refilled in place, so the instance given to the
            ' Imballaggi setter ends up holding the grid contents; text cells such as
            ' NumeroImballaggi are converted implicitly to the property types.
            mImballaggi.Clear()
            For Each v In dgvTabella.Rows
                Dim mImballaggio As New cImballaggi
                Dim r = DirectCast(v, DataGridViewRow)
                With r
                    mImballaggio.ProgressivoImballaggio = .Cells(0).Value
                    mImballaggio.TipoImballaggio = .Cells("TipoImballaggio").Value
                    mImballaggio.NumeroImballaggi = .Cells("NumeroImballaggi").Value
                    mImballaggio.IdentificazioneCommercialeSigilli = .Cells("IdentificazioneCommercialeSigilli").Value
                    mImballaggio.InformazioniSigilli = .Cells("InformazioniSigilli").Value
                    mImballaggio.LinguaInformazioniSigilli = .Cells("LinguaInformazioniSigilli").Value
                End With
                mImballaggi.Add(mImballaggio)
            Next
        Catch ex As Exception
            Errore(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub fImballaggi_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' carica le combo 
        PreparaCombo()

        ' Order matters: PulisciCampi selects index 0 and the value "it", so the combos must be
        ' bound first; CaricaGriglia reads mImballaggi, so the setter must have run before the
        ' form is shown.
        CaricaGriglia()
        PulisciCampi()

    End Sub

    ''' <summary>
    ''' Searches depth first; a control that has children is searched but not tested itself, so only
    ''' leaf ComboBoxes are collected.
    ''' </summary>
    Private Sub TrovaComboBox(ctls As Control)
        For Each ctl As Control In ctls.Controls
            If ctl.HasChildren Then
                TrovaComboBox(ctl)
            Else
                Dim mCombo As ComboBox = TryCast(ctl, ComboBox)
                If Not mCombo Is Nothing Then
                    ElencoCombo.Add(mCombo)
                End If
            End If
        Next
    End Sub

    Private Sub PreparaCombo()

        ElencoCombo = New List(Of ComboBox)
        Try
            TrovaComboBox(Me)
        Catch ex As Exception
            Errore(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
        ElencoTabelle = New ArrayList

        For Each mCombo As ComboBox In ElencoCombo
            mCombo.DropDownStyle = ComboBoxStyle.DropDownList
            If Not mCombo.Tag Is Nothing Then
                ' The Tag names the table: a tag "X" reads X.XML from the DAA subfolder of
                ' CartellaXML; a combo with no Tag, or whose file is absent, is left unbound.
                Dim FileXML As String = CStr(mCombo.Tag) & ".XML"
                If IO.File.Exists(IO.Path.Combine(mApp.CartellaXML, "DAA", FileXML)) Then
                    Dim mlista As New List(Of TAXX_CodiceDescrizione)
                    Dim rootX As XElement
                    Try
                        ' Placeholder at index 0 with an empty code; btnSalva treats index 0 as no
                        ' selection.
                        mlista.Add(New TAXX_CodiceDescrizione("", "Selezionare un elemento"))
                        Dim fileXMLCompleto As String = IO.Path.Combine(mApp.CartellaXML, "DAA", FileXML)
                        rootX = XElement.Load(fileXMLCompleto)
                        ' Each descendant element must carry Codice and Descrizione; a missing
                        ' attribute throws, the error is reported, and the combo is still bound to
                        ' the entries read up to that point.
                        For Each v In rootX.Descendants
                            Dim codice = v.Attribute("Codice").Value
                            Dim descrizione = v.Attribute("Descrizione").Value
                            mlista.Add(New TAXX_CodiceDescrizione(codice, descrizione))
                        Next
                    Catch ex As Exception
                        Errore(ex, Reflection.MethodInfo.GetCurrentMethod)
                    End Try
                    With mCombo
                        .DataSource = mlista
                        .DisplayMember = "Descrizione"
                        .ValueMember = "Codice"
                    End With
                    ElencoTabelle.Add(mlista)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Scans every row and compares cell 0 as an integer, returning the last match, or the grid's
    ''' RowTemplate as a not-found marker that callers test by reference.
    ''' </summary>
    Private Function TrovaRigaGriglia(dgv As DataGridView, riga As Integer) As DataGridViewRow
        Dim row As DataGridViewRow = dgv.RowTemplate
        For Each riga2 As DataGridViewRow In dgv.Rows
            If CInt(riga2.Cells(0).Value) = riga Then
                row = riga2
            End If
        Next
        Return row

    End Function


    ''' <summary>
    ''' The next progressive is the highest value in column 0 plus one: values 1, 3 and 2 give 4; an
    ''' empty grid gives 1; an empty cell counts as 0.
    ''' </summary>
    Private Function UltimoProgressivoGriglia(dgv As DataGridView) As Integer
        If dgv.Rows.Count = 0 Then
            Return 1
        End If
        Dim UltimoProgressivo As Integer = 0
        For Each row As DataGridViewRow In dgv.Rows
            If CInt(row.Cells(0).Value) > UltimoProgressivo Then
                UltimoProgressivo = CInt(row.Cells(0).Value)
            End If
        Next
        Return UltimoProgressivo + 1
    End Function

    Private Sub CaricaGriglia()

        dgvTabella.Rows.Clear()

        Dim r As DataGridViewRow
        For Each mImballaggio As cImballaggi In mImballaggi
            Dim row = dgvTabella.Rows.Add()
            r = dgvTabella.Rows(row)
            ' Numbers are stored as strings, the same form the editor writes.
            r.Cells(0).Value = mImballaggio.ProgressivoImballaggio.ToString
            r.Cells("TipoImballaggio").Value = mImballaggio.TipoImballaggio
            r.Cells("NumeroImballaggi").Value = mImballaggio.NumeroImballaggi.ToString
            r.Cells("IdentificazioneCommercialeSigilli").Value = mImballaggio.IdentificazioneCommercialeSigilli
            r.Cells("InformazioniSigilli").Value = mImballaggio.InformazioniSigilli
            r.Cells("LinguaInformazioniSigilli").Value = mImballaggio.LinguaInformazioniSigilli
        Next

    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        Try
            ' Index 0 is the placeholder, so nothing is saved until a real type is chosen, but the
            ' editor is still cleared below.
            If cbTipoImballaggio.SelectedIndex > 0 Then
                'Controlla se è stato inserito il progressivo
                If txtProgressivo.Text = "" Then
                    ' With no progressive, a new one is taken from the grid and a row holding only
                    ' that number is added, so the lookup below finds it; if the add changes the
                    ' selection, SelezionaRiga skips that row because its type cell is empty.
                    txtProgressivo.Text = UltimoProgressivoGriglia(dgvTabella).ToString()
                    Dim numrow = dgvTabella.Rows.Add()
                    dgvTabella.Rows(numrow).Cells(0).Value = txtProgressivo.Text
                End If
                Dim r As DataGridViewRow
                r = TrovaRigaGriglia(dgvTabella, CType(txtProgressivo.Text, Integer))
                ' A typed progressive that matches no row gets a new row.
                If r Is dgvTabella.RowTemplate Then
                    r = dgvTabella.Rows(dgvTabella.Rows.Add())
                End If

                With r
                    .Cells(0).Value = txtProgressivo.Text
                    .Cells("TipoImballaggio").Value = CType(cbTipoImballaggio.SelectedItem, TAXX_CodiceDescrizione).Codice
                    .Cells("NumeroImballaggi").Value = tbNumeroImballaggi.Text
                    .Cells("IdentificazioneCommercialeSigilli").Value = tbIdentificazioneCommercialeSigilli.Text
                    .Cells("InformazioniSigilli").Value = tbInformazioniSigilli.Text
                    ' Both combo values are stored as codes, which SelezionaRiga later restores
                    ' through SelectedValue.
                    .Cells("LinguaInformazioniSigilli").Value = CType(cbLinguaInformazioniSigilli.SelectedItem, TAXX_CodiceDescrizione).Codice
                End With


            End If
            PulisciCampi()
        Catch ex As Exception
            Errore(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub PulisciCampi()
        ' Resets to the placeholder and to the Italian language code as the default.
        cbTipoImballaggio.SelectedIndex = 0
        cbLinguaInformazioniSigilli.SelectedValue = "it"
        ' An empty progressive makes the next save create a new row.
        txtProgressivo.Text = ""

        tbIdentificazioneCommercialeSigilli.Text = ""
        tbInformazioniSigilli.Text = ""
        tbNumeroImballaggi.Text = "0"
    End Sub

    Private Sub dgvTabella_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvTabella.RowHeaderMouseClick
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Row header clicks and selection changes, whether from the keyboard or from code, both load
    ''' the editor.
    ''' </summary>
    Private Sub dgvTabella_SelectionChanged(sender As Object, e As EventArgs) Handles dgvTabella.SelectionChanged
        SelezionaRiga()
    End Sub

    Private Sub SelezionaRiga()
        Try
            If dgvTabella.SelectedRows.Count > 0 Then
                Dim row = dgvTabella.SelectedRows(0)
                ' Rows whose type cell has no value, such as a row holding only a progressive, are
                ' skipped and leave the editor unchanged.
                If Not row.Cells("TipoImballaggio").Value Is Nothing Then
                    With row
                        txtProgressivo.Text = .Cells(0).Value
                        cbTipoImballaggio.SelectedValue = .Cells("TipoImballaggio").Value
                        tbNumeroImballaggi.Text = .Cells("NumeroImballaggi").Value
                        tbIdentificazioneCommercialeSigilli.Text = .Cells("IdentificazioneCommercialeSigilli").Value
                        tbInformazioniSigilli.Text = .Cells("InformazioniSigilli").Value
                        cbLinguaInformazioniSigilli.SelectedValue = .Cells("LinguaInformazioniSigilli").Value
                    End With
                End If
            End If
        Catch ex As Exception
            Errore(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

End Class
