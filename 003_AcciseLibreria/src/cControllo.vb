''' <summary>
''' Shared helpers for validating form controls. CampoValido runs a supplied check on a control and
''' shows or clears its message on an ErrorProvider. One overload takes checks on the text alone,
''' the other takes checks against a DataTable.
''' </summary>
Public NotInheritable Class cControllo
    Public Delegate Function CampoValidator(ByVal Campo As Control) As Boolean
    Public Delegate Function CampoTabellaValidator(ByVal Campo As Control, ByVal DT As DataTable) As Boolean
    Public Shared Function CampoValido(ByVal EP As ErrorProvider, ByVal Campo As Control, ByVal MessaggioErrore As String, ByVal validator As CampoValidator) As Boolean
        Dim CampoVld As Boolean = False
        If validator(Campo) = False Then
            EP.SetError(Campo, MessaggioErrore)
            CampoVld = False
        Else
            ' Setting an empty string clears any earlier error shown on the control.
            EP.SetError(Campo, "")
            CampoVld = True
        End If
        Return CampoVld
    End Function
    Public Shared Function CampoValido(ByVal EP As ErrorProvider, ByVal Campo As Control, ByVal DT As DataTable, ByVal MessaggioErrore As String, ByVal validatorTabella As CampoTabellaValidator) As Boolean
        Dim CampoVld As Boolean = False
        If validatorTabella(Campo, DT) = False Then
            EP.SetError(Campo, MessaggioErrore)
            CampoVld = False
        Else
            EP.SetError(Campo, "")
            CampoVld = True
        End If
        Return CampoVld
    End Function
    Public Shared Function ContieneTestoValidator(ByVal Campo As Control) As Boolean
        Return Campo.Text.Trim.Length > 0
    End Function
    Public Shared Function RecordNonEsisteValidator(ByVal Campo As Control, ByVal DT As DataTable) As Boolean
        Dim rows() As DataRow
        ' The column name is the control name minus its first three characters, so a control named
        ' txtComune filters the column Comune. Single quotes in the text are doubled so the value
        ' stays one literal. Returns True when no row matches.
        rows = DT.Select(Campo.Name.Substring(3) & "='" & Campo.Text.Replace("'", "''") & "'")
        If rows.Length > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
