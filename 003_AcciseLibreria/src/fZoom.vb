''' <summary>
''' A lookup dialog that reads rows through a stored procedure, shows them in a grid, and closes
''' with DialogResult OK once the user picks a row. Either public constructor adds the Seleziona
''' toolbar item, creates the default code and description columns, and binds a new BindingSource to
''' the navigator. The Load handler then fills the table and calls PreparaCampi to attach columns.
''' Double-click, the toolbar item and the menu item each call ValoriScelti. ValoriScelti copies the
''' current row into Campi when ElencoColonne was set, or otherwise into Codice and Descrizione.
''' </summary>
Public Class fZoom

#Region " Privati "
    ''' <summary>
    ''' Table returned by LeggeTabella on Load. With no custom columns, its first two columns feed
    ''' the default grid columns.
    ''' </summary>
    Protected mDT As DataTable
    ''' <summary>
    ''' DefaultView of mDT and the data source of BS, so setting RowFilter here narrows what the
    ''' grid shows.
    ''' </summary>
    Protected mView As DataView
    Friend bniSelezione As ToolStripItem
    Private mStored As cStored
    Private mDB As cDB
    Private mCodiceTabella As String
    Private mDescrizione As String
    Private mCodice As String
    ''' <summary>
    ''' Filled by ValoriScelti with one string per entry of ElencoColonne, taken from the cells in
    ''' the same order; DBNull becomes "".
    ''' </summary>
    Private mCampi() As String
    ''' <summary>
    ''' Must be assigned before Load, because PreparaCampi adds the grid columns only once, while
    ''' the form loads.
    ''' </summary>
    Private mElencoColonne() As DataGridViewColumn
#End Region

#Region " Proprieta' "
    Public ReadOnly Property Campi() As String()
        Get
            Return mCampi
        End Get
    End Property

    Public ReadOnly Property Codice() As String
        Get
            Return mCodice
        End Get
    End Property

    Public ReadOnly Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
    End Property

    Public Property DB() As cDB
        Get
            Return mDB
        End Get
        Set(ByVal value As cDB)
            mDB = value
        End Set
    End Property

    Public Property ElencoColonne() As DataGridViewColumn()
        Get
            Return mElencoColonne
        End Get
        Set(ByVal value As DataGridViewColumn())
            mElencoColonne = value
        End Set
    End Property
#End Region

#Region " Procedure "

    ''' <summary>
    ''' Runs only the designer setup; both public constructors chain here before adding their own
    ''' items.
    ''' </summary>
    Private Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal vCodiceTabella As String, ByVal vDB As cDB, ByVal vTitolo As String)
        Me.New()

        'AGGIUNTA MENU STRIP
        bniSelezione = BN.Items.Add("Seleziona", My.Resources.imgNuovo16, AddressOf bniSelezione_Click)
        bniSelezione.ToolTipText = "Seleziona il valore corrente."

        colCodice = New DataGridViewTextBoxColumn()
        colDescrizione = New DataGridViewTextBoxColumn()

        mDB = vDB
        mCodiceTabella = vCodiceTabella
        ' The procedure name is built from the table code, e.g. code "Iva" gives "spxm_tabIvaSel".
        mStored = New cStored("spxm_tab" & mCodiceTabella & "Sel", mDB)
        mStored.Parametri(1).Value = -1     '-1: TUTTI
        ' A fresh BindingSource is given to the navigator, so its buttons move over the same
        ' source the grid binds to in PreparaCampi.
        BS = New BindingSource()
        CType(BS, System.ComponentModel.ISupportInitialize).BeginInit()
        BN.BindingSource = BS
        CType(BS, System.ComponentModel.ISupportInitialize).EndInit()

        Text = vTitolo
    End Sub

    ''' <summary>
    ''' Takes a prepared procedure whose parameters stay as the caller set them; no table code is
    ''' kept.
    ''' </summary>
    Public Sub New(ByVal vStoredProcedure As cStored, ByVal vDB As cDB, ByVal vTitolo As String)
        Me.New()

        'AGGIUNTA MENU STRIP
        bniSelezione = BN.Items.Add("Seleziona", My.Resources.imgNuovo16, AddressOf bniSelezione_Click)
        bniSelezione.ToolTipText = "Seleziona il valore corrente."

        colCodice = New DataGridViewTextBoxColumn()
        colDescrizione = New DataGridViewTextBoxColumn()

        mDB = vDB
        mCodiceTabella = ""
        mStored = vStoredProcedure
        BS = New BindingSource()
        CType(BS, System.ComponentModel.ISupportInitialize).BeginInit()
        BN.BindingSource = BS
        CType(BS, System.ComponentModel.ISupportInitialize).EndInit()

        Text = vTitolo
    End Sub

    Private Sub fZoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'IMPOSTAZIONI DGV
        With dgvZoom
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        End With

        ' Without a procedure nothing is read or bound, and the grid stays empty.
        If Not mStored Is Nothing Then
            mDT = mStored.LeggeTabella()
            mView = mDT.DefaultView
            BS.DataSource = mView

            ' Hides the first split panel and locks the splitter, leaving the grid the whole area.
            spContenitore.Panel1Collapsed = True
            spContenitore.IsSplitterFixed = True

            PreparaCampi()
        End If

    End Sub

    Private Sub bniSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValoriScelti()
    End Sub

    ''' <summary>
    ''' The base version only clears the filter, showing again every row already loaded; it does not
    ''' query the database again.
    ''' </summary>
    Protected Overridable Sub RileggiTabella()
        mView.RowFilter = ""
    End Sub

    Protected Sub PreparaCampi()
        ' Custom columns replace the default pair entirely; ValoriScelti makes the same test to
        ' decide what to return.
        If Not mElencoColonne Is Nothing AndAlso mElencoColonne.Length > 0 Then
            dgvZoom.Columns.AddRange(mElencoColonne)
        Else
            dgvZoom.Columns.AddRange(New DataGridViewColumn() {colCodice, colDescrizione})

            With colCodice
                .HeaderText = "Codice"
                .Name = "Codice"
                .ReadOnly = True
                ' Bound by position, so the procedure's result needs at least two columns; the
                ' names "Codice" and "Descrizione" are what ValoriScelti reads back.
                .DataPropertyName = mDT.Columns(0).ColumnName
                .Width = 80
            End With

            With colDescrizione
                .HeaderText = "Descrizione"
                .Name = "Descrizione"
                .ReadOnly = True
                .DataPropertyName = mDT.Columns(1).ColumnName
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
        End If

        ' Bound after the columns are added; with AutoGenerateColumns off, only these columns
        ' appear.
        dgvZoom.DataSource = BS

    End Sub

    Private Sub dgvZoom_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvZoom.CellDoubleClick
        ' A RowIndex of -1 is the header row, so double-clicking a header does not select.
        If e.RowIndex <> -1 Then
            ValoriScelti()
        End If
    End Sub

    ''' <summary>
    ''' With no current row nothing is stored and the dialog stays open.
    ''' </summary>
    Private Sub ValoriScelti()
        If Not dgvZoom.CurrentRow Is Nothing Then

            If Not mElencoColonne Is Nothing AndAlso mElencoColonne.Length > 0 Then
                ReDim mCampi(0)
                Dim cont As Int32 = 0

                For Each DgvColonnaCorrente As DataGridViewColumn In mElencoColonne
                    ' The array grows by one slot per column, and the cell is read by index cont;
                    ' three columns, for example, fill mCampi(0) to mCampi(2).
                    ReDim Preserve mCampi(cont)
                    If DBNull.Value.Equals(dgvZoom.CurrentRow.Cells(cont).Value) Then
                        mCampi(cont) = ""
                    Else
                        mCampi(cont) = dgvZoom.CurrentRow.Cells(cont).Value
                    End If
                    cont += 1
                Next
            Else
                mCodice = If(DBNull.Value.Equals(dgvZoom.CurrentRow.Cells("Codice").Value), "", dgvZoom.CurrentRow.Cells("Codice").Value)
                mDescrizione = If(DBNull.Value.Equals(dgvZoom.CurrentRow.Cells("Descrizione").Value), "", dgvZoom.CurrentRow.Cells("Descrizione").Value)
            End If

            ' Setting DialogResult closes a dialog shown modally and reports OK to the caller.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub bniRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniRileggi.Click
        RileggiTabella()
    End Sub

    Private Sub miSuccessivoRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSuccessivoRecord.Click
        BS.MoveNext()
    End Sub

    Private Sub miPrimoRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrimoRecord.Click
        BS.MoveFirst()
    End Sub

    Private Sub miPrecedenteRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrecedenteRecord.Click
        BS.MovePrevious()
    End Sub

    Private Sub miUltimoRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miUltimoRecord.Click
        BS.MoveLast()
    End Sub

    ''' <summary>
    ''' When the menu opens, each item is enabled only if the matching navigator button is enabled,
    ''' so the menu cannot move past either end.
    ''' </summary>
    Private Sub miRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRecord.Click
        miPrecedenteRecord.Enabled = bniPrecedente.Enabled
        miPrimoRecord.Enabled = bniPrimo.Enabled
        miUltimoRecord.Enabled = bniUltimo.Enabled
        miSuccessivoRecord.Enabled = bniSuccessivo.Enabled
    End Sub

    Private Sub miSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSeleziona.Click
        ValoriScelti()
    End Sub


#Region " Pulsante Cerca "
    Private Sub btnCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerca.Click
        CercaRecord()
    End Sub

    ''' <summary>
    ''' Empty in the base form; derived forms supply the search, for example with FiltroCodice.
    ''' </summary>
    Protected Overridable Sub CercaRecord()

    End Sub

    ''' <summary>
    ''' Row filter of a numeric code column on the code typed. A number filters by value; any other
    ''' text is compared, quoted, with the code as text, so it matches no row instead of making the
    ''' filter expression invalid.
    ''' </summary>
    Protected Function FiltroCodice(ByVal Colonna As String, ByVal Testo As String) As String
        Dim vCodice As Long
        ' For example, column "Cod" with text "12" gives "Cod=12", while "A'1" gives "Convert(Cod,
        ' 'System.String')='A''1'", with the quote doubled.
        If Long.TryParse(Testo, vCodice) Then Return Colonna & "=" & Testo
        Return "Convert(" & Colonna & ", 'System.String')='" & Testo.Replace("'", "''") & "'"
    End Function
#End Region

#End Region

End Class
