' Shows a Crystal Reports document in a form viewer, titling the window with the description
' passed in.
Imports System.Windows.Forms

Public Class fReport

  Public Sub New(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal DescrizioneReport As String)
    ' Chains to the parameterless constructor first, so InitializeComponent creates crvTabella
    ' before its ReportSource is assigned.
    Me.New()
    Me.crvTabella.ReportSource = rpt
    Me.Text = DescrizioneReport
  End Sub

  Public Sub New()
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

  Private Sub ConfigureCrystalReports(ByVal NomeReport As String, ByVal NomeServerSQL As String, ByVal NomeDatabaseSQL As String)
  End Sub
End Class
