''' <summary>
''' Configures the generic cTabella wrapper for the Comuni table, keyed on the integer IdComune. The
''' constructor sets the key and the table name, builds the select, insert, update and delete
''' parameter sets, then passes the connection to PreparaAdapter. The overrides here only add the
''' Comune, Provincia and Descrizione parameters on top of what the base class builds.
''' </summary>
Public Class cComuni
    Inherits cTabella
    Public Sub New(ByVal vCN As SqlClient.SqlConnection)
        Me.ChiavePrimaria.Add(New Libreria.CampoTabella("IdComune", SqlDbType.Int))
        Me.NomeTabella = "Comuni"
        Me.ImpostaParametriSelect()
        Me.ImpostaParametriInsert()
        Me.ImpostaParametriUpdate()
        Me.ImpostaParametriDelete()
        ' Runs last, so the adapter is prepared after all four parameter collections are complete.
        Me.PreparaAdapter(vCN)
    End Sub
    Protected Overrides Sub ValoriParametriSelect()
        Me.ValoriParametriSelect(True)
    End Sub
    Protected Overrides Sub ValoriParametriSelect(ByVal AncheZero As Boolean)
        cmdSel.Parameters("@IdComune").Value = 0
        cmdSel.Parameters("@Comune").Value = ""
    End Sub

    Protected Overrides Sub ImpostaParametriSelect()
        MyBase.ImpostaParametriSelect()
        Dim Par As SqlClient.SqlParameter
        ' Select parameters carry no SourceColumn because they filter the query rather than map
        ' row values.
        Par = New SqlClient.SqlParameter("@Comune", SqlDbType.NVarChar, 50)
        Par.Direction = ParameterDirection.Input
        parSel.Add(Par)
    End Sub
    Protected Overrides Sub ImpostaParametriUpdate()
        MyBase.ImpostaParametriUpdate()
        Dim Par As SqlClient.SqlParameter
        ' SourceColumn binds each parameter to the DataTable column of the same name, so the
        ' adapter reads row values when it sends updates. The lengths 50, 50 and 100 cap the
        ' strings.
        Par = New SqlClient.SqlParameter("@Comune", SqlDbType.NVarChar, 50)
        Par.Direction = ParameterDirection.Input
        Par.SourceColumn = "Comune"
        parUpd.Add(Par)

        Par = New SqlClient.SqlParameter("@Provincia", SqlDbType.NVarChar, 50)
        Par.Direction = ParameterDirection.Input
        Par.SourceColumn = "Provincia"
        parUpd.Add(Par)
        Par = New SqlClient.SqlParameter("@Descrizione", SqlDbType.NVarChar, 100)
        Par.Direction = ParameterDirection.Input
        Par.SourceColumn = "Descrizione"
        parUpd.Add(Par)
    End Sub
    Protected Overrides Sub ImpostaParametriInsert()
        MyBase.ImpostaParametriInsert()
        Dim Par As SqlClient.SqlParameter
        ' Uses the same three columns and sizes as the update set, so inserted and updated rows
        ' carry the same fields.
        Par = New SqlClient.SqlParameter("@Comune", SqlDbType.NVarChar, 50)
        Par.Direction = ParameterDirection.Input
        Par.SourceColumn = "Comune"
        parIns.Add(Par)
        Par = New SqlClient.SqlParameter("@Provincia", SqlDbType.NVarChar, 50)
        Par.Direction = ParameterDirection.Input
        Par.SourceColumn = "Provincia"
        parIns.Add(Par)
        Par = New SqlClient.SqlParameter("@Descrizione", SqlDbType.NVarChar, 100)
        Par.Direction = ParameterDirection.Input
        Par.SourceColumn = "Descrizione"
        parIns.Add(Par)
    End Sub

End Class
