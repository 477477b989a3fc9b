Imports System.Data.SqlClient
Imports System
Imports System.Drawing.Printing

Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

''' <summary>
''' Wraps one Crystal Reports ReportDocument. Properties set the report name, folder, printer,
''' margins, orientation, selection formula and formula values. Anteprima, Stampa and EsportaPDF
''' then each reload and configure the report from those settings before using it, and Dispose
''' closes the last document loaded.
''' </summary>
Public Class cReport
    Implements IDisposable
    ''' <summary>
    ''' UsaOrientamentoStampante is the first member and therefore the default of mOrientamento; it
    ''' copies the printer's Landscape flag, while the other two members force an orientation.
    ''' </summary>
    Enum EnumOrientamento
        UsaOrientamentoStampante
        Verticale
        Orizzontale
    End Enum

    Private mNomeReport As String
    Private mDescrizioneReport As String
    Private mFormulaSelezioneReport As String
    Private mCartellaReport As String
    Private mNomeServerSQL As String
    Private mNomeDatabaseSQL As String
    Private mStampante As PrinterSettings
    ''' <summary>
    ''' Keys are formula field names in the report. PreparaReport writes each value as that field's
    ''' formula text, quoting it only for string fields.
    ''' </summary>
    Private mFormule As Dictionary(Of String, String) = New Dictionary(Of String, String)
    Private mMargineSinistro As Int32
    Private mMargineDestro As Int32
    Private mMargineSuperiore As Int32
    Private mMargineInferiore As Int32
    Private mOrientamento As EnumOrientamento
    ''' <summary>
    ''' Nothing until the first Anteprima, Stampa or EsportaPDF; each of those calls replaces it
    ''' with a new document.
    ''' </summary>
    Private rpt As ReportDocument
    ''' <summary>
    ''' Rebuilt on each PreparaReport call and applied to every table in the report.
    ''' </summary>
    Private rptCI As ConnectionInfo
    Private rptDD As DataDefinition
    Private rptFFD As FormulaFieldDefinitions
    Private bReportAperto As Boolean = False
    Public Property Orientamento() As cReport.EnumOrientamento
        Get
            Return mOrientamento
        End Get
        Set(ByVal value As EnumOrientamento)
            mOrientamento = value
        End Set
    End Property
    Public Property NomeReport() As String
        Get
            Return mNomeReport
        End Get
        Set(ByVal value As String)
            mNomeReport = value
        End Set
    End Property
    Public Property DescrizioneReport() As String
        Get
            Return mDescrizioneReport
        End Get
        Set(ByVal value As String)
            mDescrizioneReport = value
        End Set
    End Property
    Public Property FormulaSelezioneReport() As String
        Get
            Return mFormulaSelezioneReport
        End Get
        Set(ByVal value As String)
            mFormulaSelezioneReport = value
        End Set
    End Property
    Public Property CartellaReport() As String
        Get
            Return mCartellaReport
        End Get
        Set(ByVal value As String)
            mCartellaReport = value
        End Set
    End Property
    Public Property NomeServerSQL() As String
        Get
            Return mNomeServerSQL
        End Get
        Set(ByVal value As String)
            mNomeServerSQL = value
        End Set
    End Property
    Public Property NomeDatabaseSQL() As String
        Get
            Return mNomeDatabaseSQL
        End Get
        Set(ByVal value As String)
            mNomeDatabaseSQL = value
        End Set
    End Property
    Public Property Formule() As Dictionary(Of String, String)
        Get
            Return mFormule
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            mFormule = value
        End Set
    End Property
    Public Property Stampante() As PrinterSettings
        Get
            Return mStampante
        End Get
        Set(ByVal value As PrinterSettings)
            mStampante = value
        End Set
    End Property
    Public Property MargineInferiore() As Int32
        Get
            Return mMargineInferiore
        End Get
        Set(ByVal value As Int32)
            mMargineInferiore = value
        End Set
    End Property
    Public Property MargineSuperiore() As Int32
        Get
            Return mMargineSuperiore
        End Get
        Set(ByVal value As Int32)
            mMargineSuperiore = value
        End Set
    End Property
    Public Property MargineDestro() As Int32
        Get
            Return mMargineDestro
        End Get
        Set(ByVal value As Int32)
            mMargineDestro = value
        End Set
    End Property
    Public Property MargineSinistro() As Int32
        Get
            Return mMargineSinistro
        End Get
        Set(ByVal value As Int32)
            mMargineSinistro = value
        End Set
    End Property

    ''' <summary>
    ''' Every shorter constructor forwards to the seven-argument one, passing empty strings for
    ''' missing text and Nothing for a missing printer.
    ''' </summary>
    Public Sub New()
        Me.New("", Nothing, "", "", "", "", "")
    End Sub
    Public Sub New(ByVal vNomeReport As String)
        Me.New(vNomeReport, Nothing, "", "", "", "", "")
    End Sub
    Public Sub New(ByVal vNomeReport As String, ByVal vStampante As PrinterSettings)
        Me.New(vNomeReport, vStampante, "", "", "", "", "")
    End Sub
    Public Sub New(ByVal vNomeReport As String, ByVal vStampante As PrinterSettings, ByVal vDescrizioneReport As String)
        Me.New(vNomeReport, vStampante, vDescrizioneReport, "", "", "", "")
    End Sub
    Public Sub New(ByVal vNomeReport As String, ByVal vStampante As PrinterSettings, ByVal vDescrizioneReport As String, ByVal vFormulaSelezioneReport As String, ByVal vCartellaReport As String)
        Me.New(vNomeReport, vStampante, vDescrizioneReport, vFormulaSelezioneReport, vCartellaReport, "", "")
    End Sub
    Public Sub New(ByVal vNomeReport As String, ByVal vStampante As PrinterSettings, ByVal vDescrizioneReport As String, ByVal vFormulaSelezioneReport As String, ByVal vCartellaReport As String, ByVal vNomeServerSQL As String, ByVal vNomeDatabaseSQL As String)

        mNomeReport = vNomeReport
        ' A Nothing printer is replaced by a new PrinterSettings, which refers to the system
        ' default printer.
        If vStampante IsNot Nothing Then
            mStampante = vStampante
        Else
            mStampante = New PrinterSettings
        End If
        mDescrizioneReport = vDescrizioneReport
        mFormulaSelezioneReport = vFormulaSelezioneReport
        mCartellaReport = vCartellaReport
        mNomeServerSQL = vNomeServerSQL
        mNomeDatabaseSQL = vNomeDatabaseSQL
        ' Default margins passed to the report's PageMargins: 700 on the left and 350 on the other
        ' sides. PreparaReport reads the properties on every call, so changes made before an
        ' output method take effect.
        mMargineDestro = 350
        mMargineInferiore = 350
        mMargineSinistro = 700
        mMargineSuperiore = 350
    End Sub
    ''' <summary>
    ''' Closes and disposes the loaded document when there is one; before any output call rpt is
    ''' Nothing and this does nothing.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        If rpt IsNot Nothing Then
            rpt.Close()
            rpt.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Loads the report file at the given path into a fresh ReportDocument and configures it in
    ''' order: printer and orientation, paper size and source, margins, database logon for every
    ''' table, selection formula, title, then formula values. Exceptions are rethrown to the calling
    ''' output method.
    ''' </summary>
    Private Sub PreparaReport(ByVal NomeReportCompleto As String)
        Try
            ' Any document from an earlier call is closed first, so each output call starts from
            ' the file on disk and earlier documents are not left open.
            If rpt IsNot Nothing Then
                rpt.Close()
                rpt.Dispose()
            End If
            rpt = New ReportDocument
            rptCI = New ConnectionInfo
            rptCI.DatabaseName = mNomeDatabaseSQL
            rptCI.ServerName = mNomeServerSQL
            ' Every table will point at mNomeServerSQL and mNomeDatabaseSQL with Windows
            ' integrated authentication, so no user name or password is set. The shorter
            ' constructors leave both names empty.
            rptCI.IntegratedSecurity = True
            With rpt
                .FileName = NomeReportCompleto
                ' PrinterName is assigned again after CopyFrom, and the orientation, paper size
                ' and paper source set below replace whatever CopyFrom applied.
                .PrintOptions.CopyFrom(mStampante, mStampante.DefaultPageSettings)
                .PrintOptions.PrinterName = mStampante.PrinterName
                ' An EnumOrientamento value outside the three members matches no branch and keeps
                ' the orientation CopyFrom set.
                If mOrientamento = EnumOrientamento.UsaOrientamentoStampante Then
                    If mStampante.DefaultPageSettings.Landscape Then
                        .PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    Else
                        .PrintOptions.PaperOrientation = PaperOrientation.Portrait
                    End If
                ElseIf mOrientamento = EnumOrientamento.Orizzontale Then
                    .PrintOptions.PaperOrientation = PaperOrientation.Landscape
                ElseIf mOrientamento = EnumOrientamento.Verticale Then
                    .PrintOptions.PaperOrientation = PaperOrientation.Portrait
                End If

                'Convert the standard paper sizes from the printer into the identical ones
                'in the Crystal Reports PrintOptions
                Select Case mStampante.DefaultPageSettings.PaperSize.Kind
                    Case PaperKind.A4 : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                    Case PaperKind.A3 : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA3
                    Case PaperKind.A5 : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA5
                    Case PaperKind.B4 : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperB4
                    Case PaperKind.B5 : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperB5
                    Case PaperKind.Legal : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLegal
                    Case PaperKind.Letter : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLetter
                    ' Any other kind, including custom sizes, falls back to the report's default
                    ' paper size.
                    Case Else : .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
                End Select

                Select Case mStampante.DefaultPageSettings.PaperSource.Kind
                    Case PaperSourceKind.AutomaticFeed : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                    Case PaperSourceKind.Cassette : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Cassette
                    Case PaperSourceKind.Envelope : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Envelope
                    Case PaperSourceKind.FormSource : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.FormSource
                    Case PaperSourceKind.LargeCapacity : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.LargeCapacity
                    Case PaperSourceKind.LargeFormat : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.LargeFormat
                    Case PaperSourceKind.Lower : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Lower
                    Case PaperSourceKind.Manual : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Manual
                    Case PaperSourceKind.Middle : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Middle
                    Case PaperSourceKind.SmallFormat : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.SmallFormat
                    Case PaperSourceKind.TractorFeed : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Tractor
                    Case PaperSourceKind.Upper : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Upper
                    ' Unlisted kinds, such as Custom, fall back to Auto.
                    Case Else : .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                End Select

                ' The margins are read into a local value, edited and written back with
                ' ApplyPageMargins, so all four come from the properties on every call.
                Dim margini As PageMargins = .PrintOptions.PageMargins
                margini.bottomMargin = mMargineInferiore
                margini.leftMargin = mMargineSinistro
                margini.rightMargin = mMargineDestro
                margini.topMargin = mMargineSuperiore
                .PrintOptions.ApplyPageMargins(margini)

                ' Each table's current logon info is fetched, its ConnectionInfo is swapped for
                ' rptCI and the info is reapplied. The report then reads from the configured
                ' server and database instead of those stored in the file.
                For Each rptTable As CrystalDecisions.CrystalReports.Engine.Table In .Database.Tables
                    Dim rptLI As CrystalDecisions.Shared.TableLogOnInfo
                    rptLI = rptTable.LogOnInfo
                    rptLI.ConnectionInfo = rptCI
                    rptTable.ApplyLogOnInfo(rptLI)
                Next

                ' An empty or Nothing selection formula leaves the selection already saved in the
                ' report file.
                If mFormulaSelezioneReport > "" Then
                    .RecordSelectionFormula = mFormulaSelezioneReport
                End If

                ' The title shown to the viewer is the description; an empty description clears
                ' any title stored in the file.
                .SummaryInfo.ReportTitle = mDescrizioneReport

                rptDD = rpt.DataDefinition
                rptFFD = rptDD.FormulaFields
                ' Each pair is matched by exact name against every formula field in the report.
                ' Keys matching no field are ignored, and a field's text is replaced only for the
                ' two value types handled below.
                For Each pair As KeyValuePair(Of String, String) In mFormule
                    For Each formula As FormulaFieldDefinition In rptFFD
                        If formula.Name = pair.Key Then
                            Select Case formula.ValueType
                                Case CrystalDecisions.Shared.FieldValueType.StringField
                                    ' String values become a quoted literal with inner single
                                    ' quotes doubled, so l'anno becomes 'l''anno'.
                                    formula.Text = "'" + pair.Value.Replace("'", "''") + "'"
                                Case CrystalDecisions.Shared.FieldValueType.NumberField
                                    ' Number values are inserted unquoted as the whole formula
                                    ' text, so the value must itself be a valid numeric
                                    ' expression, such as 12.5.
                                    formula.Text = pair.Value
                                Case Else
                                    ' For any other field type, such as dates, the text is left
                                    ' unchanged. A message box names the field and its type, then
                                    ' processing continues with the next field.
                                    MsgBox("Nome formula: " & formula.Name & " Tipo: " & formula.ValueType.ToString, , "cReport:Anteprima")
                            End Select
                        End If
                    Next
                Next
            End With
            ' Reached only when every step above succeeded.
            bReportAperto = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Shows the report in the modal fReport window. Nothing happens when ComponiNomeReport returns
    ''' an empty string for the folder and name.
    ''' </summary>
    Public Sub Anteprima()
        Dim NomeReportCompleto As String = Funzioni.ComponiNomeReport(mCartellaReport, mNomeReport)
        If NomeReportCompleto > "" Then
            PreparaReport(NomeReportCompleto)
            Using F As New fReport(rpt, mDescrizioneReport)
                F.ShowDialog()
            End Using
        End If
    End Sub
    Public Sub Stampa()
        Dim NomeReportCompleto As String = Funzioni.ComponiNomeReport(mCartellaReport, mNomeReport)
        If NomeReportCompleto > "" Then
            PreparaReport(NomeReportCompleto)
            ' Prints one copy, not collated, from page 1 to page 99999, which covers every report
            ' shorter than that.
            rpt.PrintToPrinter(1, False, 1, 99999)
        End If
    End Sub
    ''' <summary>
    ''' Prepares the report, then exports it as PDF. An empty or Nothing NomeFile opens a save
    ''' dialog in the user's Documents folder, and the export runs only on OK; cancelling leaves the
    ''' report loaded but writes nothing. Any other NomeFile is exported directly.
    ''' </summary>
    Public Sub EsportaPDF(ByVal NomeFile As String)
        Dim NomeReportCompleto As String = Funzioni.ComponiNomeReport(mCartellaReport, mNomeReport)
        If NomeReportCompleto > "" Then
            PreparaReport(NomeReportCompleto)
            If NomeFile = "" Then
                Dim SaveFileDialog1 As New SaveFileDialog
                SaveFileDialog1.Filter = "PDF |*.PDF"
                SaveFileDialog1.FilterIndex = 1
                SaveFileDialog1.RestoreDirectory = True
                SaveFileDialog1.AddExtension = True
                SaveFileDialog1.AutoUpgradeEnabled = True
                SaveFileDialog1.CheckPathExists = True
                SaveFileDialog1.DefaultExt = "PDF"
                SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                SaveFileDialog1.OverwritePrompt = True
                SaveFileDialog1.Title = "Pubblica come PDF"
                If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    NomeFile = SaveFileDialog1.FileName
                    Try
                        ' Export errors from the dialog path propagate to the caller.
                        rpt.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, NomeFile)
                    Catch ex As Exception
                        Throw ex
                    End Try
                End If
            Else
                Try
                    ' Export errors on the direct path also propagate to the caller.
                    rpt.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, NomeFile)
                Catch ex As Exception
                    Throw ex
                End Try


            End If
        End If

    End Sub
End Class
