' Shows a local ReportViewer report of movements or guarantees, chosen by a one-letter type, for a
' date range and a set of register details. The caller sets the public properties before the form
' loads, because Load reads only their backing fields. Load binds one of the form's binding
' sources to the report, picks the matching embedded RDLC definition, passes seven text parameters
' and then refreshes the viewer. Any failure during setup is shown in a message box titled with
' the form caption, and the report is then left unrefreshed.
Imports Microsoft.Reporting.WinForms


Public Class fReport

    ''' <summary>
    ''' Backing fields for the properties below; they are read only once, in Load, so changes made
    ''' after the form has loaded do not reach the report.
    ''' </summary>
    Private _DataInizio As Date
    Private _DataFine As Date
    Private _Ditta As String
    Private _CodiceAccisa As String
    Private _Ufficio As String
    Private _ProtocolloRegistro As String
    Private _AnnoRegistro As String
    ''' <summary>
    ''' Expected to be "B", "C", "F" or "R"; each code pairs one binding source with one embedded
    ''' report.
    ''' </summary>
    Private _TipoReport As String
    Private _Titolo As String

    Public Property Titolo() As String
        Get
            Return _Titolo
        End Get
        Set(ByVal value As String)
            _Titolo = value
        End Set
    End Property

    Public Property TipoReport() As String
        Get
            Return _TipoReport
        End Get
        Set(ByVal value As String)
            _TipoReport = value
        End Set
    End Property

    Public Property AnnoRegistro() As String
        Get
            Return _AnnoRegistro
        End Get
        Set(ByVal value As String)
            _AnnoRegistro = value
        End Set
    End Property

    Public Property ProtocolloRegistro() As String
        Get
            Return _ProtocolloRegistro
        End Get
        Set(ByVal value As String)
            _ProtocolloRegistro = value
        End Set
    End Property

    Public Property Ufficio() As String
        Get
            Return _Ufficio
        End Get
        Set(ByVal value As String)
            _Ufficio = value
        End Set
    End Property

    Public Property CodiceAccisa() As String
        Get
            Return _CodiceAccisa
        End Get
        Set(ByVal value As String)
            _CodiceAccisa = value
        End Set
    End Property

    Public Property Ditta() As String
        Get
            Return _Ditta
        End Get
        Set(ByVal value As String)
            _Ditta = value
        End Set
    End Property

    Public Property DataFine() As Date
        Get
            Return _DataFine
        End Get
        Set(ByVal value As Date)
            _DataFine = value
        End Set
    End Property

    Public Property DataInizio() As Date
        Get
            Return _DataInizio
        End Get
        Set(ByVal value As Date)
            _DataInizio = value
        End Set
    End Property

    ''' <summary>
    ''' Runs once when the form is first shown, so a report's source, definition and parameters are
    ''' fixed at that point.
    ''' </summary>
    Private Sub fReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = _Titolo
        Try


            Dim mView As New ReportDataSource
            ' Any other code, including Nothing or an empty string, matches no case, so no data
            ' source or report definition is assigned before the parameters are set.
            Select Case _TipoReport
                Case "B"
                    mView.Name = "Accise_tmpMovimentoB" '<- Nome presente nel DataSet del report
                    mView.Value = BSMovimentiB
                    ' Clearing first leaves exactly one source, whose name the chosen RDLC dataset
                    ' must match.
                    Me.rv.LocalReport.DataSources.Clear()
                    Me.rv.LocalReport.DataSources.Add(mView)
                    Me.rv.LocalReport.ReportEmbeddedResource = "Accise.rptMovimenti_B.rdlc"
                Case "C"
                    mView.Name = "tmpMovimenti" '<- Nome presente nel DataSet del report
                    mView.Value = bsMovimentiC
                    Me.rv.LocalReport.DataSources.Clear()
                    Me.rv.LocalReport.DataSources.Add(mView)
                    Me.rv.LocalReport.ReportEmbeddedResource = "Accise.rptMovimenti_C.rdlc"
                Case "F"
                    mView.Name = "tmpGaranzie" '<- Nome presente nel DataSet del report
                    mView.Value = bsMovimentiF
                    Me.rv.LocalReport.DataSources.Clear()
                    Me.rv.LocalReport.DataSources.Add(mView)
                    Me.rv.LocalReport.ReportEmbeddedResource = "Accise.rptMovimenti_F.rdlc"
                Case "R"
                    mView.Name = "Accise_tmpMovimentoR" '<- Nome presente nel DataSet del report
                    mView.Value = BSMovimentiR
                    Me.rv.LocalReport.DataSources.Clear()
                    Me.rv.LocalReport.DataSources.Add(mView)
                    Me.rv.LocalReport.ReportEmbeddedResource = "Accise.rptMovimenti_R.rdlc"
            End Select


            'Parametri
            Dim ParamDataInizio As New ReportParameter("DataInizio", _DataInizio.ToShortDateString)
            ' ToShortDateString uses the current culture, so the report receives already-formatted
            ' text rather than a date value.
            Dim ParamDataFine As New ReportParameter("DataFine", _DataFine.ToShortDateString)
            Dim ParamDitta As New ReportParameter("Ditta", _Ditta)
            Dim ParamCodiceAccisa As New ReportParameter("CodiceAccisa", _CodiceAccisa)
            Dim ParamUfficio As New ReportParameter("Ufficio", _Ufficio)
            Dim ParamProtocolloRegistro As New ReportParameter("ProtocolloRegistro", _ProtocolloRegistro)
            Dim ParamAnnoRegistro As New ReportParameter("AnnoRegistro", _AnnoRegistro)

            'Set Parametri nel report
            Dim _Parameters As New List(Of ReportParameter)
            ' The names given to these parameters must match those declared in each of the four
            ' report definitions.
            _Parameters.Add(ParamDataInizio)
            _Parameters.Add(ParamDataFine)
            _Parameters.Add(ParamDitta)
            _Parameters.Add(ParamCodiceAccisa)
            _Parameters.Add(ParamUfficio)
            _Parameters.Add(ParamProtocolloRegistro)
            _Parameters.Add(ParamAnnoRegistro)

            ' Errors raised here, or anywhere above, fall into the Catch, which skips the refresh.
            rv.LocalReport.SetParameters(_Parameters)
        Catch ex As Exception
            ' Only the exception message is shown; the viewer stays empty and the form remains
            ' open.
            MessageBox.Show(ex.Message, _Titolo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        ' Outside the Try; reached only when the setup above completed, so the report shown has
        ' its data source and parameters applied.
        rv.RefreshReport()

    End Sub

End Class
