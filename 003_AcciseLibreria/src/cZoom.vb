''' <summary>
''' Opens modal lookup forms over the database and copies the row the user picks back to the caller.
''' Each method builds its form from the cDB given to the constructor plus either a table code or a
''' cStored. It shows the form modally and reads the chosen values only when the dialog returns OK.
''' The form is disposed after its values are read, and the Boolean result tells the caller whether
''' a choice was made.
''' </summary>
Public Class cZoom

#Region "Variabili private"
    ''' <summary>
    ''' Set once by the constructor and passed unchanged to every form these methods create.
    ''' </summary>
    Private mDB As cDB
#End Region


#Region "Costruttori"
    Public Sub New(ByVal pDB As cDB)
        mDB = pDB
    End Sub
#End Region

    ''' <summary>
    ''' Zoom su tabella semplice, ritorna Codice e Descrizione
    ''' </summary>
    Public Function Zoom(ByVal Titolo As String, ByVal CodiceTabella As String, ByVal txtCodice As TextBox, ByVal txtDescrizione As TextBox) As Boolean

        Dim RetDialog As Boolean = False

        ' Table variant: the form gets the table code, so which rows appear depends on fZoom, not
        ' on this class.
        Dim F As New fZoom(CodiceTabella, mDB, Titolo)

        ' On Cancel or close the two text boxes keep their previous contents and False is
        ' returned.
        If F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtCodice.Text = F.Codice
            txtDescrizione.Text = F.Descrizione
            RetDialog = True
        End If
        ' ShowDialog does not dispose a form when it closes, so it is released here, after Codice
        ' and Descrizione have been read.
        F.Dispose()

        Return RetDialog
    End Function

    ''' <summary>
    ''' Zoom su Stored Procedure, ritorna Codice e Descrizione
    ''' </summary>
    Public Function Zoom(ByVal Titolo As String, ByVal StoredProcedure As cStored, ByVal txtCodice As TextBox, ByVal txtDescrizione As TextBox) As Boolean

        Dim RetDialog As Boolean = False

        ' Same flow as the table overload, but the form gets the stored procedure object instead
        ' of a table code.
        Dim F As New fZoom(StoredProcedure, mDB, Titolo)

        If F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtCodice.Text = F.Codice
            txtDescrizione.Text = F.Descrizione
            RetDialog = True
        End If
        F.Dispose()

        Return RetDialog
    End Function

    ''' <summary>
    ''' Zoom su Stored Procedure, ritorna Codice e Descrizione, con colonne da stabilire
    ''' </summary>
    Public Function Zoom(ByVal Titolo As String, ByVal StoredProcedure As cStored, ByRef Valori() As String, ByVal ElencoColonne() As DataGridViewColumn) As Boolean

        Dim RetDialog As Boolean = False

        Dim i As Integer = 0
        ' Valori is rebuilt with one empty string per column, so a cancelled dialog still gives
        ' back an array sized to ElencoColonne. With no columns it keeps a single empty element.
        ReDim Valori(0)
        For i = 0 To ElencoColonne.Length - 1
            ReDim Preserve Valori(i)
            Valori(i) = ""
        Next

        i = 0
        Dim F As New fZoom(StoredProcedure, mDB, Titolo)
        F.ElencoColonne = ElencoColonne

        If F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' Each ReDim Preserve sets the length to i+1, so the first pass can shrink the array.
            ' With 3 columns and Campi yielding "A" then Nothing, Valori ends as {"A", ""} of
            ' length 2. If Campi yields nothing, the blank column-sized array stays.
            For Each stringa In F.Campi
                ReDim Preserve Valori(i)
                ' Nothing entries become empty strings; any other value goes through CStr.
                If IsNothing(stringa) Then
                    Valori(i) = ""
                Else
                    Valori(i) = CStr(stringa)
                End If
                i += 1
            Next

            RetDialog = True
        End If
        F.Dispose()

        Return RetDialog
    End Function

    ''' <summary>
    ''' Zoom su Stored Procedure, ritorna Codice e Descrizione, con colonne da stabilire
    ''' </summary>
    Public Function ZoomClienti(ByVal Titolo As String, ByVal StoredProcedure As cStored, ByRef Valori() As String, ByVal ElencoColonne() As DataGridViewColumn) As Boolean

        Dim RetDialog As Boolean = False

        Dim i As Integer = 0
        ReDim Valori(0)
        For i = 0 To ElencoColonne.Length - 1
            ReDim Preserve Valori(i)
            Valori(i) = ""
        Next

        i = 0
        ' Same steps as the column-list Zoom overload, except that the form shown is fZoomClienti.
        Dim F As New fZoomClienti(StoredProcedure, mDB, Titolo)
        F.ElencoColonne = ElencoColonne

        If F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            For Each stringa In F.Campi
                ReDim Preserve Valori(i)
                If IsNothing(stringa) Then
                    Valori(i) = ""
                Else
                    Valori(i) = CStr(stringa)
                End If
                i += 1
            Next

            RetDialog = True
        End If
        F.Dispose()

        Return RetDialog
    End Function


    ''' <summary>
    ''' Zoom su Stored Procedure, ritorna Codice e Descrizione, con colonne da stabilire
    ''' </summary>
    Public Function ZoomDocumenti(ByVal Titolo As String, ByVal StoredProcedure As cStored, ByRef Valori() As String, ByVal ElencoColonne() As DataGridViewColumn) As Boolean

        Dim RetDialog As Boolean = False

        Dim i As Integer = 0
        ReDim Valori(0)
        For i = 0 To ElencoColonne.Length - 1
            ReDim Preserve Valori(i)
            Valori(i) = ""
        Next

        i = 0
        ' Same steps as ZoomClienti, with fZoomDocumenti as the form.
        Dim F As New fZoomDocumenti(StoredProcedure, mDB, Titolo)
        F.ElencoColonne = ElencoColonne

        If F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            For Each stringa In F.Campi
                ReDim Preserve Valori(i)
                If IsNothing(stringa) Then
                    Valori(i) = ""
                Else
                    Valori(i) = CStr(stringa)
                End If
                i += 1
            Next

            RetDialog = True
        End If
        F.Dispose()

        Return RetDialog
    End Function


End Class
