''' <summary>
''' Zoom form for picking customers: on load it opens the search panel with three labelled boxes.
''' Each search filters the grid's view by code, company name or locality, then moves focus to the
''' grid.
''' </summary>
Public Class fZoomClienti : Inherits fZoom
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
    Private Sub fZoomClienti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spContenitore.Panel1Collapsed = False
        lbRicerca1.Text = "Codice cliente"
        lbRicerca2.Text = "Ragione sociale"
        lbRicerca3.Text = "Località"
        Me.AcceptButton = btnCerca
    End Sub
    Protected Overrides Sub CercaRecord()
        MyBase.CercaRecord()
        ' Only the first non-empty box is used, in the order code, name, locality; comparing above
        ' the empty string is true for any text.
        If tbRicerca1.Text > "" Then
            mView.RowFilter = FiltroCodice("an_conto", tbRicerca1.Text)
        ElseIf tbRicerca2.Text > "" Then
            ' Single quotes are doubled so a name with an apostrophe does not end the LIKE literal
            ' early.
            mView.RowFilter = "an_descr1 LIKE '%" & tbRicerca2.Text.Replace("'", "''") & "%'"
        ElseIf tbRicerca3.Text > "" Then
            mView.RowFilter = "an_citta LIKE '%" & tbRicerca3.Text.Replace("'", "''") & "%'"
        Else
            mView.RowFilter = ""
        End If
        dgvZoom.Focus()
    End Sub
End Class
