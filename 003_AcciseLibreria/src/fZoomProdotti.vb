' Shows a lookup list of alcohol products read from TA20_ProdottiAlcoli.xml in the application's
' XML folder, and hands back the CPA, NC, TARIC and CADD codes of the chosen row through read-only
' properties. On Load it adds a "Seleziona" toolbar button, collapses the splitter's first panel,
' and calls PreparaGriglia, which loads the list, binds it through BSProdotti and sets up the grid
' columns. Enter, a double-click on a row, or the toolbar button each call ValoriScelti, which
' copies the current row's codes and sets DialogResult to OK. Callers must use the public
' constructor so that mApp is set before Load runs, then read the code properties after the dialog
' returns.
Imports System.Xml
Imports System.Xml.XPath
Imports System.IO
Imports System.Reflection
Imports System.Xml.Schema
Imports Microsoft.VisualBasic
Imports System.Xml.Linq

Public Class fZoomProdotti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies CartellaXML, the folder searched for the product file, so it must be set before
    ''' Load fires.
    ''' </summary>
    Private mApp As cApplicazione
    Private mNomeFileXML As String
    Friend bniSelezione As System.Windows.Forms.ToolStripItem

    Public ReadOnly Property ProdottoCADD() As String
        Get
            Return mProdottoCADD
        End Get
    End Property
    Public ReadOnly Property ProdottoTARIC() As String
        Get
            Return mProdottoTARIC
        End Get
    End Property
    Public ReadOnly Property ProdottoNC() As String
        Get
            Return mProdottoNC
        End Get
    End Property

    ''' <summary>
    ''' The four code fields start as empty strings, so a caller reading them before any selection
    ''' gets "" rather than Nothing.
    ''' </summary>
    Private mProdottoCPA As String = ""
    Public ReadOnly Property ProdottoCPA() As String
        Get
            Return mProdottoCPA
        End Get
    End Property

    Private mProdottoNC As String = ""
    Private mProdottoTARIC As String = ""
    Private mProdottoCADD As String = ""

    Private Prodotti As List(Of TA20_ProdottiAlcoli)
    ''' <summary>
    ''' Me.New() runs InitializeComponent first, so the designer controls exist before the
    ''' application reference and file name are stored.
    ''' </summary>
    Public Sub New(ByVal pApp As cApplicazione, ByVal pNomeFileXML As String)

        ' Chiamata richiesta da Progettazione Windows Form.
        Me.New()
        mApp = pApp
        mNomeFileXML = pNomeFileXML
    End Sub
    Private Sub fZoomProdotti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Elenco prodotti"

        ' Migliorie grafiche
        bniSelezione = BN.Items.Add("Seleziona", My.Resources.imgNuovo16, AddressOf bniSelezione_Click)
        bniSelezione.ToolTipText = "Seleziona il valore corrente."

        spContenitore.Panel1Collapsed = True
        spContenitore.IsSplitterFixed = True

        PreparaGriglia()
    End Sub
    ''' <summary>
    ''' Kept private so the form cannot be built without a cApplicazione, which PreparaGriglia
    ''' needs.
    ''' </summary>
    Private Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    ''' <summary>
    ''' The list is rebuilt on each call. If the file is missing, the grid is simply empty. If an
    ''' exception occurs, it goes to Errore, and the grid is still bound with whatever rows were
    ''' added before the failure.
    ''' </summary>
    Private Sub PreparaGriglia()
        ' In questo scritto leggo i dati dal file XML
        Prodotti = New List(Of TA20_ProdottiAlcoli)
        Try
            Dim mNomeFile As String = Path.Combine(mApp.CartellaXML, "TA20_ProdottiAlcoli.xml")

            If File.Exists(mNomeFile) Then
                Dim mXElms As XElement = XElement.Load(mNomeFile)
                ' Each descendant element of the root becomes one TA20_ProdottiAlcoli row, built
                ' from that element.
                For Each mXElm As XElement In mXElms.Descendants()
                    Prodotti.Add(New TA20_ProdottiAlcoli(mXElm))
                Next
            End If

        Catch ex As Exception
            Errore(ex, MethodInfo.GetCurrentMethod())
        End Try

        BSProdotti.DataSource = Prodotti
        ' False asks bound controls to reread the list values without rereading the property
        ' schema.
        BSProdotti.ResetBindings(False)

        With dgvZoom
            .AllowUserToResizeRows = False
            ' Without this, the grid would add a column for every public property. Only the ten
            ' columns below are shown, each tied to a property by its DataPropertyName.
            .AutoGenerateColumns = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect ' Selezione riga
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            .AllowUserToAddRows = False
        End With
        ' The order in this array sets the display order. The Name given to each column below is
        ' what RowEnter and ValoriScelti use to look up cells, so renaming one breaks those
        ' lookups.
        dgvZoom.Columns.AddRange(New DataGridViewColumn() {colProgressivo, colCodificaAccise, colProdottoCPA, colProdottoNC, _
                                                           colProdottoTARIC, colProdottoCADD, _
                                                           colDenominazione, colDettaglioDenominazione, _
                                                           colUM, colCapitolo})
        With colProgressivo
            .HeaderText = "Progr."
            .Name = "Progressivo"
            .ReadOnly = True
            .DataPropertyName = "Progressivo"
            .Width = 50
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With
        With colCodificaAccise
            .HeaderText = "Codifica accise"
            .Name = "CodificaAccise"
            .ReadOnly = True
            .DataPropertyName = "CodificaAccise"
            .Width = 200
        End With
        With colProdottoCPA
            .HeaderText = "CPA"
            .Name = "ProdottoCPA"
            .ReadOnly = True
            .DataPropertyName = "ProdottoCPA"
            .Width = 60
        End With
        With colProdottoNC
            .HeaderText = "NC"
            .Name = "ProdottoNC"
            .ReadOnly = True
            .DataPropertyName = "ProdottoNC"
            .Width = 90
        End With
        With colProdottoTARIC
            .HeaderText = "TARIC"
            .Name = "ProdottoTARIC"
            .ReadOnly = True
            .DataPropertyName = "ProdottoTARIC"
            .Width = 50
        End With
        With colProdottoCADD
            .HeaderText = "CADD"
            .Name = "ProdottoCADD"
            .ReadOnly = True
            .DataPropertyName = "ProdottoCADD"
            .Width = 50
        End With
        With colDenominazione
            .HeaderText = "Denominazione"
            .Name = "Denominazione"
            .ReadOnly = True
            .DataPropertyName = "Denominazione"
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
        With colUM
            .HeaderText = "UM"
            .Name = "UM"
            .ReadOnly = True
            .DataPropertyName = "UM"
            .Width = 40
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        With colCapitolo
            .HeaderText = "Capitolo"
            .Name = "Capitolo"
            .ReadOnly = True
            .DataPropertyName = "Capitolo"
            .Width = 60
        End With
        ' The column is hidden but still holds its value, so RowEnter can copy the full detail
        ' text into the label under the grid.
        With colDettaglioDenominazione
            .HeaderText = "Dettaglio"
            .Name = "DettaglioDenominazione"
            .ReadOnly = True
            .DataPropertyName = "DettaglioDenominazione"
            .Visible = False
        End With
        Me.dgvZoom.DataSource = BSProdotti
    End Sub

    Private Sub dgvZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvZoom.KeyDown
        If e.KeyCode = Keys.Enter Then
            ValoriScelti()
        End If
    End Sub

    Private Sub dgvZoom_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvZoom.RowEnter
        ' A RowIndex of -1 would mean the header row, which has no data cells to read.
        If e.RowIndex > -1 Then
            lbDettaglioDenominazione.Text = Convert.ToString(dgvZoom.Rows(e.RowIndex).Cells("DettaglioDenominazione").Value)
        End If
    End Sub

    Private Sub bniSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValoriScelti()
    End Sub

    Private Sub dgvZoom_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvZoom.CellDoubleClick
        If e.RowIndex <> -1 Then
            ValoriScelti()
        End If
    End Sub

    Private Sub ValoriScelti()
        ' With an empty list there is no current row. The codes then keep their previous values,
        ' and the dialog still closes with OK.
        If dgvZoom.CurrentRow IsNot Nothing Then
            mProdottoCPA = CStr(dgvZoom.CurrentRow.Cells("ProdottoCPA").Value)
            mProdottoNC = CStr(dgvZoom.CurrentRow.Cells("ProdottoNC").Value)
            mProdottoTARIC = CStr(dgvZoom.CurrentRow.Cells("ProdottoTARIC").Value)
            mProdottoCADD = CStr(dgvZoom.CurrentRow.Cells("ProdottoCADD").Value)
        End If

        ' On a form shown with ShowDialog, setting DialogResult closes the form and returns this
        ' value to the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
