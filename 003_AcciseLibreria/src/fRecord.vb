Public Class fRecord
#Region "Routine base utilizzabili dai 'figli'"
  'Un campo e' inserito o modificato in base a questo flag
  Protected Inserimento As Boolean

  'Datatable passata dal form che richiama la maschera di creazione/modifica record
  'Viene poi utilizzata dalla procedura che elabora i dati dalla maschera per l'aggiornamento dell'elenco di colonne
  'Una tabella collegata al BindingSource tramite i DataBindings dei controlli grafici associati alle colonne sarebbe molto piu' efficiente
  'purtroppo alcuni errori dell'ambiente di sviluppo riguardanti il ToolStripButtons.DataBindings rendono necessario...
  'questo comportamento
  Protected oDT As DataTable

  ''' <summary>
  ''' Set by the calling form; -1 selects insert mode in PreparaCampi.
  ''' </summary>
  Protected mPosition As Integer
  Protected mModificato As Boolean

  Public Sub New()
    MyBase.New()

    Inserimento = False
    mModificato = False
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

  Private Sub pbAiuto_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAiuto.MouseEnter
    pbAiuto.Image = My.Resources.imgHelp48
  End Sub

  Private Sub pbAiuto_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAiuto.MouseLeave
    pbAiuto.Image = My.Resources.imgHelp48p
  End Sub

  Private Sub pbConferma_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConferma.MouseEnter
    pbConferma.Image = My.Resources.imgCheck48
  End Sub

  Private Sub pbConferma_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbConferma.MouseLeave
    pbConferma.Image = My.Resources.imgCheck48p
  End Sub

  Private Sub pbAnnulla_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.MouseEnter
    pbAnnulla.Image = My.Resources.imgElimina48
  End Sub

  Private Sub pbAnnulla_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.MouseLeave
    pbAnnulla.Image = My.Resources.imgElimina48p
  End Sub

  'Se questi controlli non esistono o per quelli il cui aspetto e' gia' definito...
  'ed e' sempre il tipo stesso del controllo non dinamicamente la modifica grafica...
  'si possono associare nel designer eventi comuni tramite Handles, eventualmente...
  'al presente evento 'protected'
  Protected Sub pbZoom_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    CType(sender, PictureBox).Image = My.Resources.imgZoom16
  End Sub

  Protected Sub pbZoom_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    CType(sender, PictureBox).Image = My.Resources.imgZoom16p
  End Sub

  Private Sub fRecord_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If mModificato Then
      ' No is the default button, so Enter keeps the form open.
      If MessageBox.Show("Uscire senza salvare le modifiche?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        BS.CancelEdit()
        mModificato = False
      Else
        e.Cancel = True
      End If
    End If
    ' Handlers are removed only when the close goes ahead, so a cancelled close keeps tracking
    ' changes. oDT must be assigned by now.
    If Not e.Cancel Then
      For Each ctrl As Control In Me.Controls
        Dim oCtrl As TextBox = TryCast(ctrl, TextBox)
        If Not oCtrl Is Nothing Then RemoveHandler oCtrl.TextChanged, AddressOf TestoModificato
      Next
      'Elimina gli eventi associati agli oggetti esterni
      RemoveHandler oDT.TableNewRow, AddressOf RigaAggiunta
      RemoveHandler oDT.ColumnChanged, AddressOf CampoModificato
    End If
  End Sub

  ''' <summary>
  ''' Works because KeyPreview is True: F2 cancels, F5 zooms the active field, F11 saves.
  ''' </summary>
  Private Sub fRecord_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.F2
        AnnullaChiudi()
      Case Keys.F5
        ZoomTabella(Me.ActiveControl.Name)
      Case Keys.F11
        SalvaChiudi()
    End Select
  End Sub

  Protected Overridable Sub ZoomTabella(ByVal NomeControllo As String)
    'Override in form figlio!
  End Sub

  ''' <summary>
  ''' Prepara i campi della scheda e associa gli eventi di modifica
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overridable Sub PreparaCampi()

    ' A position of -1 means a new record.
    If mPosition = -1 Then
      Inserimento = True
    Else
      Inserimento = False
    End If

    'Associa gli eventi esterni
    '(al posto di Handles e' stato usato AddHandler per poterlo facilmente rimuovere)
    AddHandler oDT.TableNewRow, AddressOf RigaAggiunta
    AddHandler oDT.ColumnChanged, AddressOf CampoModificato
    'Disabilita i campi che fanno parte della chiave primaria
    For Each oColumn As DataColumn In oDT.PrimaryKey
      ' Key fields are found by the name "txt" plus the column name, among the form's direct
      ' controls only.
      Dim objCtrl As TextBox = TryCast(Me.Controls.Item("txt" & oColumn.ColumnName), TextBox)
      If Not objCtrl Is Nothing Then
        'Disabilita l'input da tastiera ma lascia l'aspetto normale
        objCtrl.ReadOnly = True
        objCtrl.TabStop = False
      End If
    Next
    'Reagisce a qualunque modifica dei campi parte della scheda
    For Each ctrl As Control In Me.Controls
      Dim oCtrl As TextBox = TryCast(ctrl, TextBox)
      If Not oCtrl Is Nothing Then AddHandler oCtrl.TextChanged, AddressOf TestoModificato
    Next
  End Sub

  Protected Overridable Sub TestoModificato(ByVal sender As Object, ByVal e As System.EventArgs)
    mModificato = True
  End Sub

  Protected Overridable Sub CampoModificato(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    mModificato = True
  End Sub

  Protected Overridable Sub RigaAggiunta(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
  End Sub

  Private Sub SalvaChiudi()
    If ControlloDati() Then
      ' EndEdit commits the fields into oDT before SalvaRecord reads it; validation comes first,
      ' so an invalid record is never committed.
      BS.EndEdit()
      If SalvaRecord() Then
        ' Cleared before closing so FormClosing does not ask about unsaved changes.
        mModificato = False
        Chiudi()
      End If
    End If
  End Sub

  Private Sub AnnullaChiudi()
    BS.CancelEdit()
    ' Cleared so the close that follows skips the unsaved-changes prompt.
    mModificato = False
    Chiudi()
  End Sub

  Private Sub Chiudi()
    Close()
  End Sub

  Private Sub pbConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbConferma.Click
    SalvaChiudi()
  End Sub

  Private Sub pbAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnnulla.Click
    AnnullaChiudi()
  End Sub
#End Region

#Region "Record salva"
  ''' <summary>
  ''' Questo metodo verifica se lo stato dei dati presenti nella scheda corrisponde ad un record correttamente caricabile
  ''' oppure no.
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overridable Function ControlloDati() As Boolean
    ' AutoValidate is Disable, so leaving a field does not validate; every child is checked here.
    Return Me.ValidateChildren()
  End Function

  'Salva il record corrente. 
  'Il valore restituito indica se si puo' uscire dalla maschera oppure no.
  Protected Overridable Function SalvaRecord() As Boolean
    Dim Esito As Boolean = False
    Dim DaChiudere As Boolean = True
    ' Inserimento is recomputed from the rows Added to oDT, overriding the value set in
    ' PreparaCampi.
    If oDT.GetChanges(DataRowState.Added) IsNot Nothing Then
      Inserimento = True
    Else
      Inserimento = False
    End If
    ' Only OK, Yes, No, Cancel, Ignore, Abort and None are handled; any other result loops back to
    ' ChiamaSalva. The base Abort keeps the form open, so children must override it.
    While Not Esito
      Select Case ChiamaSalva()
        Case Windows.Forms.DialogResult.OK
          Esito = True
        ' Yes leaves Esito False and calls ChiamaSalva again.
        Case Windows.Forms.DialogResult.Yes
        Case Windows.Forms.DialogResult.No
          Esito = True
          DaChiudere = False
        Case Windows.Forms.DialogResult.Cancel
          Esito = True
          DaChiudere = False
        Case Windows.Forms.DialogResult.Abort
          Esito = True
          DaChiudere = False
        Case Windows.Forms.DialogResult.Ignore
          ' Ignore discards the edited row and tries the save again.
          BS.CancelEdit()
          BS.RemoveCurrent()
          BS.EndEdit()
        Case Windows.Forms.DialogResult.None
          Esito = True
          DaChiudere = True
      End Select
    End While
    If DaChiudere Then

    End If
    ' True means the form may close.
    Return DaChiudere
  End Function

  Protected Overridable Function ChiamaSalva() As System.Windows.Forms.DialogResult
    Return Windows.Forms.DialogResult.Abort
  End Function
#End Region

  ''' <summary>
  ''' TypeConverter da utilizzare per la gestione dei campi.
  ''' </summary>
  Protected Overridable Sub FormattaCheckBox(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
    ' Only "0" gives Unchecked; any other text, empty included, gives Checked.
    If e.DesiredType Is GetType(CheckState) Then
      If CStr(e.Value) = "0" Then
        e.Value = CheckState.Unchecked
      Else
        e.Value = CheckState.Checked
      End If
    End If
  End Sub

  ''' <summary>
  '''  TypeConverter da utilizzare per la gestione dei campi.
  ''' </summary>
  Protected Overridable Sub ParseCheckBox(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
    If e.DesiredType Is GetType(String) Then
      ' Checked (1) gives "1"; Unchecked (0) and Indeterminate (2) give "0". Non-numeric values
      ' make CInt throw.
      If CInt(e.Value) = 1 Then
        e.Value = "1"
      Else
        e.Value = "0"
      End If
    End If
  End Sub

End Class
