' STAND-IN for Crystal Reports (CrystalDecisions.Shared, CrystalDecisions.CrystalReports.Engine,
' CrystalDecisions.Windows.Forms), which no package registry serves. It holds only the types and
' members the library's cReport and fReport use, and renders no report layout: a ReportDocument
' keeps what its caller sets (report file, title, selection formula, formula values, printer,
' orientation, paper, margins), the viewer lists those, PrintToPrinter prints that list on one
' page to the printer named in PrintOptions, and ExportToDisk writes it as a one-page PDF.
' Setting FileName to a missing file is an error, as in the real engine. The formula fields of a
' report are read from its file: each line "Name=String" or "Name=Number" declares one (a report
' file without such lines has none).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Text
Imports System.Windows.Forms

Namespace CrystalDecisions.Shared

    Public Enum PaperOrientation
        DefaultPaperOrientation
        Portrait
        Landscape
    End Enum

    Public Enum PaperSize
        DefaultPaperSize
        PaperLetter
        PaperLegal
        PaperA3
        PaperA4
        PaperA5
        PaperB4
        PaperB5
    End Enum

    Public Enum PaperSource
        Auto
        Upper
        Lower
        Middle
        Manual
        Envelope
        Tractor
        SmallFormat
        LargeFormat
        LargeCapacity
        Cassette
        FormSource
    End Enum

    Public Enum FieldValueType
        NumberField
        StringField
    End Enum

    Public Enum ExportFormatType
        PortableDocFormat
    End Enum

    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property IntegratedSecurity As Boolean
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    ''' <summary>Margins in twips.</summary>
    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer
    End Structure

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private mFileName As String = ""
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property SummaryInfo As New SummaryInfo
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public Property RecordSelectionFormula As String = ""

        ''' <summary>Opens the report file; its "Name=String|Number" lines declare the formula fields.</summary>
        Public Property FileName As String
            Get
                Return mFileName
            End Get
            Set(value As String)
                If Not File.Exists(value) Then Throw New LoadSaveReportException("Load report failed: " & value)
                mFileName = value
                DataDefinition.FormulaFields.Clear()
                For Each Riga In File.ReadLines(value, Encoding.Default)
                    Dim Parti = Riga.Split("="c)
                    Dim Tipo As CrystalDecisions.Shared.FieldValueType
                    If Parti.Length = 2 AndAlso [Enum].TryParse(Parti(1).Trim & "Field", Tipo) Then
                        DataDefinition.FormulaFields.Add(New FormulaFieldDefinition(Parti(0).Trim, Tipo))
                    End If
                Next
            End Set
        End Property

        ''' <summary>What the stand-in shows, prints and exports: one line each.</summary>
        Public Function Righe() As List(Of String)
            Dim M = PrintOptions.PageMargins
            Dim Ris As New List(Of String) From {
                "Titolo: " & SummaryInfo.ReportTitle,
                "Report: " & mFileName,
                "Selezione: " & RecordSelectionFormula}
            Ris.AddRange(DataDefinition.FormulaFields.Select(Function(f) "Formula " & f.Name & ": " & f.Text))
            Ris.Add("Stampante: " & PrintOptions.PrinterName)
            Ris.Add("Orientamento: " & PrintOptions.PaperOrientation.ToString & ", carta: " & PrintOptions.PaperSize.ToString & ", alimentazione: " & PrintOptions.PaperSource.ToString)
            Ris.Add(String.Format("Margini (twip): sinistro {0}, destro {1}, superiore {2}, inferiore {3}", M.leftMargin, M.rightMargin, M.topMargin, M.bottomMargin))
            Return Ris
        End Function

        ''' <summary>
        ''' startPageN and endPageN are ignored by this stub, which prints one page listing the
        ''' stored settings. Crystal Reports prints the report's own pages in the given range.
        ''' </summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Using Documento As New PrintDocument
                Documento.PrinterSettings.PrinterName = PrintOptions.PrinterName
                Documento.PrinterSettings.Copies = CShort(nCopies)
                Documento.PrinterSettings.Collate = collated
                Documento.DefaultPageSettings.Landscape = PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                Dim M = PrintOptions.PageMargins
                Documento.DefaultPageSettings.Margins = New Margins(M.leftMargin \ 14, M.rightMargin \ 14, M.topMargin \ 14, M.bottomMargin \ 14)
                AddHandler Documento.PrintPage,
                    Sub(sender, e)
                        Using Carattere As New Font(FontFamily.GenericSansSerif, 10)
                            e.Graphics.DrawString(String.Join(Environment.NewLine, Righe()), Carattere, Brushes.Black, e.MarginBounds)
                        End Using
                    End Sub
                Documento.Print()
            End Using
        End Sub

        ''' <summary>Writes the lines as a one-page A4 PDF (Helvetica, WinAnsi).</summary>
        Public Sub ExportToDisk(formatType As CrystalDecisions.Shared.ExportFormatType, fileName As String)
            ' formatType is ignored and the output is always a one-page PDF of Righe. The Crystal
            ' Reports ExportToDisk writes the rendered report in the format it is given.
            Dim Latino = Encoding.GetEncoding(1252)
            Dim Testo As New StringBuilder("BT /F1 10 Tf 14 TL 50 790 Td" & vbLf)
            For Each Riga In Righe()
                Testo.Append("("c)
                For Each b In Latino.GetBytes(Riga)
                    Testo.Append(If(b < 32 OrElse b > 126 OrElse b = 40 OrElse b = 41 OrElse b = 92, "\" & Convert.ToString(b, 8).PadLeft(3, "0"c), ChrW(b).ToString))
                Next
                Testo.Append(") Tj T*" & vbLf)
            Next
            Testo.Append("ET")
            Dim Oggetti = {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
                "<< /Length " & Testo.Length & " >>" & vbLf & "stream" & vbLf & Testo.ToString & vbLf & "endstream"}
            Dim Pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim Posizioni As New List(Of Integer)
            For i = 0 To Oggetti.Length - 1
                Posizioni.Add(Pdf.Length)
                Pdf.Append(i + 1 & " 0 obj" & vbLf & Oggetti(i) & vbLf & "endobj" & vbLf)
            Next
            Dim Xref = Pdf.Length
            Pdf.Append("xref" & vbLf & "0 " & Oggetti.Length + 1 & vbLf & "0000000000 65535 f " & vbLf)
            For Each p In Posizioni
                Pdf.Append(p.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            Pdf.Append("trailer" & vbLf & "<< /Size " & Oggetti.Length + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref & vbLf & "%%EOF" & vbLf)
            File.WriteAllBytes(fileName, Latino.GetBytes(Pdf.ToString))
        End Sub

        ''' <summary>
        ''' In this stub Close only clears the file name. In Crystal Reports, Close also releases
        ''' the loaded report.
        ''' </summary>
        Public Sub Close()
            mFileName = ""
        End Sub
    End Class

    Public Class LoadSaveReportException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class PrintOptions
        Private mMargini As CrystalDecisions.Shared.PageMargins
        Public Property PrinterName As String = ""
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation
        Public Property PaperSize As CrystalDecisions.Shared.PaperSize
        Public Property PaperSource As CrystalDecisions.Shared.PaperSource

        Public ReadOnly Property PageMargins As CrystalDecisions.Shared.PageMargins
            Get
                Return mMargini
            End Get
        End Property

        Public Sub ApplyPageMargins(margins As CrystalDecisions.Shared.PageMargins)
            mMargini = margins
        End Sub

        Public Sub CopyFrom(printer As PrinterSettings, page As PageSettings)
            PrinterName = printer.PrinterName
            PaperOrientation = If(page.Landscape, CrystalDecisions.Shared.PaperOrientation.Landscape, CrystalDecisions.Shared.PaperOrientation.Portrait)
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    ''' <summary>The report's tables; the stand-in reads no layout, so it has none.</summary>
    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Table
        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(logonInfo As CrystalDecisions.Shared.TableLogOnInfo)
            Me.LogOnInfo.ConnectionInfo = logonInfo.ConnectionInfo
        End Sub
    End Class

    Public Class SummaryInfo
        Public Property ReportTitle As String = ""
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    Public Class FormulaFieldDefinitions
        Inherits List(Of FormulaFieldDefinition)
    End Class

    Public Class FormulaFieldDefinition
        Public ReadOnly Property Name As String
        Public ReadOnly Property ValueType As CrystalDecisions.Shared.FieldValueType
        Public Property Text As String = ""

        Friend Sub New(Nome As String, Tipo As CrystalDecisions.Shared.FieldValueType)
            Name = Nome
            ValueType = Tipo
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>Lists what the report document holds.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly tbContenuto As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both}
        Private mReportSource As Object

        Public Sub New()
            Controls.Add(tbContenuto)
        End Sub

        Public Property ActiveViewIndex As Integer
        ''' <summary>
        ''' ActiveViewIndex and DisplayGroupTree are stored but change nothing in this stub. In the
        ''' Crystal Reports viewer, DisplayGroupTree shows or hides the group tree.
        ''' </summary>
        Public Property DisplayGroupTree As Boolean

        Public Property ReportSource As Object
            Get
                Return mReportSource
            End Get
            Set(value As Object)
                mReportSource = value
                Dim Documento = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                tbContenuto.Lines = If(Documento Is Nothing, {}, Documento.Righe.ToArray)
            End Set
        End Property
    End Class

End Namespace
