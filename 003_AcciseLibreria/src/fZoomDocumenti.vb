''' <summary>
''' Zoom form for picking documents by customer code: on load it keeps only the first search box. A
''' search, started by the Enter key or the search button, filters the grid's view on tm_conto and
''' then focuses the grid.
''' </summary>
Public Class fZoomDocumenti : Inherits fZoom
    Public Sub New(ByVal vCodiceTabella As String, ByVal vDB As cDB, ByVal vTitolo As String)
        MyBase.New(vCodiceTabella, vDB, vTitolo)
        'Inizializza componenti
        InitializeComponent()
    End Sub
    Public Sub New(ByVal vStoredProcedure As cStored, ByVal vDB As cDB, ByVal vTitolo As String)
        MyBase.New(vStoredProcedure, vDB, vTitolo)
        'Inizializza componenti
        InitializeComponent()
    End Sub

    Private Sub fZoomDocumenti_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                CercaRecord()
        End Select
    End Sub

    Private Sub fZoomDocumenti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spContenitore.Panel1Collapsed = False
        lbRicerca1.Text = "Codice cliente"
        lbRicerca2.Visible = False
        lbRicerca3.Visible = False
        tbRicerca2.Visible = False
        tbRicerca3.Visible = False
        Me.AcceptButton = btnCerca
        ' Queues a Tab keystroke, so focus moves to the next control in tab order once the
        ' keystroke is processed.
        SendKeys.Send("{TAB}")
    End Sub
    Protected Overrides Sub CercaRecord()
        MyBase.CercaRecord()
        If tbRicerca1.Text > "" Then
            mView.RowFilter = FiltroCodice("tm_conto", tbRicerca1.Text)
        Else
            ' With the box empty the filter is cleared, so every loaded row is listed.
            mView.RowFilter = ""
        End If
        dgvZoom.Focus()
    End Sub
End Class
