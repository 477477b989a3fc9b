' STAND-IN for Microsoft.Reporting.WinForms (the ReportViewer control of Microsoft Report Viewer),
' which no package registry here serves. It holds only what the program's fReport uses and renders
' no RDL layout: RefreshReport loads the report definition named by ReportEmbeddedResource from the
' assembly that named it, then shows the report's description as title, the parameter values, and
' a table of the bound data source's rows with the fields the report's dataset lists. A missing
' report, an undeclared parameter or a dataset with no data source is an error shown in the
' viewer, as the real control shows it.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly mLocalReport As New LocalReport
        Private ReadOnly lblTitolo As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Font = New Drawing.Font(Drawing.SystemFonts.DefaultFont.FontFamily, 12, Drawing.FontStyle.Bold)}
        Private ReadOnly lblParametri As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly dgvDati As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}

        Public Sub New()
            Controls.Add(dgvDati)
            Controls.Add(lblParametri)
            Controls.Add(lblTitolo)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return mLocalReport
            End Get
        End Property

        Public Sub RefreshReport()
            dgvDati.Columns.Clear()
            lblParametri.Text = ""
            Try
                Dim Definizione = mLocalReport.CaricaDefinizione()
                lblTitolo.Text = Definizione.Descendants.Where(Function(x) x.Name.LocalName = "Description").Select(Function(x) x.Value).FirstOrDefault
                Dim Dichiarati = Definizione.Descendants.Where(Function(x) x.Name.LocalName = "ReportParameter").Select(Function(x) x.Attribute("Name").Value).ToList
                For Each Parametro In mLocalReport.Parametri
                    If Not Dichiarati.Contains(Parametro.Name) Then Throw New InvalidOperationException("The report parameter '" & Parametro.Name & "' is not declared in the report definition.")
                Next
                lblParametri.Text = String.Join(Environment.NewLine, mLocalReport.Parametri.Select(Function(p) p.Name & ": " & String.Join(", ", p.Values)))

                Dim DataSet = Definizione.Descendants.First(Function(x) x.Name.LocalName = "DataSet")
                Dim NomeDataSet = DataSet.Attribute("Name").Value
                Dim Sorgente = mLocalReport.DataSources.FirstOrDefault(Function(d) d.Name = NomeDataSet)
                If Sorgente Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & NomeDataSet & "'.")
                Dim Campi = DataSet.Descendants.Where(Function(x) x.Name.LocalName = "Field").ToList
                For Each Campo In Campi
                    dgvDati.Columns.Add(Campo.Attribute("Name").Value, Campo.Attribute("Name").Value)
                Next
                For Each Riga As Object In CType(Sorgente.Value, IEnumerable)
                    Dim Proprieta = TypeDescriptor.GetProperties(Riga)
                    dgvDati.Rows.Add(Campi.Select(Function(c) Proprieta.Find(c.Elements.First(Function(x) x.Name.LocalName = "DataField").Value, False)?.GetValue(Riga)).ToArray)
                Next
            Catch ex As Exception
                lblTitolo.Text = "An error occurred during local report processing."
                lblParametri.Text = ex.Message
            End Try
        End Sub
    End Class

    Public Class LocalReport
        Private ReadOnly mDataSources As New ReportDataSourceCollection
        Private mReportEmbeddedResource As String
        Private mAssemblyReport As Assembly
        Friend ReadOnly Parametri As New List(Of ReportParameter)

        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return mDataSources
            End Get
        End Property

        ''' <summary>
        ''' The manifest name of the report definition, looked up in the assembly that sets it.
        ''' </summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return mReportEmbeddedResource
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(value As String)
                mReportEmbeddedResource = value
                mAssemblyReport = Assembly.GetCallingAssembly
            End Set
        End Property

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each Parametro In parameters
                Parametri.RemoveAll(Function(p) p.Name = Parametro.Name)
                Parametri.Add(Parametro)
            Next
        End Sub

        Friend Function CaricaDefinizione() As XElement
            Dim Flusso = If(mAssemblyReport Is Nothing OrElse mReportEmbeddedResource Is Nothing, Nothing, mAssemblyReport.GetManifestResourceStream(mReportEmbeddedResource))
            If Flusso Is Nothing Then Throw New InvalidOperationException("The report definition for report '" & mReportEmbeddedResource & "' has not been specified.")
            Using Flusso
                Return XElement.Load(Flusso)
            End Using
        End Function
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub

        Public Property Name As String
        Public ReadOnly Property Values As New List(Of String)
    End Class

End Namespace
