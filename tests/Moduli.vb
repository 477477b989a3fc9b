Imports System.Reflection
Imports System.Windows.Forms
Imports Accise

' The forms all run on one thread: WinForms under Mono does not take tests in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers of the module tests: opens a module as fAvvio opens it, calls the form's own private
''' methods, and answers the program's message boxes as a user would (OK, or Yes to a question).
''' </summary>
Public Module Moduli

    Public Function ApriModulo(Of T As Form)(TipoGestione As Short) As T
        Dim App As Libreria.cApplicazione
        Using New RispostaAutomatica
            App = New Libreria.cApplicazione("Accise telematiche", "N", "")
        End Using
        App.TipoGestione = TipoGestione
        Dim Modulo = CType(Activator.CreateInstance(GetType(T), App, New fAvvio), T)
        Modulo.Show()
        Application.DoEvents()
        Return Modulo
    End Function

    ''' <summary>A method of the object's class or of a class it inherits, private ones included.</summary>
    Private Function Metodo(Oggetto As Object, Nome As String) As MethodInfo
        Dim Tipo = Oggetto.GetType
        Dim Ris As MethodInfo = Nothing
        While Ris Is Nothing
            Ris = Tipo.GetMethod(Nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            Tipo = Tipo.BaseType
        End While
        Return Ris
    End Function

    Public Function Chiama(Modulo As Object, NomeMetodo As String, ParamArray Argomenti() As Object) As Object
        Using New RispostaAutomatica
            Return Metodo(Modulo, NomeMetodo).Invoke(Modulo, Argomenti)
        End Using
    End Function

    ''' <summary>
    ''' Calls a method that opens a dialog, and fills that dialog as a user would with Compila.
    ''' </summary>
    Public Function ChiamaConDialogo(Modulo As Object, NomeMetodo As String, Compila As Action(Of Form), ParamArray Argomenti() As Object) As Object
        Using New RispostaAutomatica(Dialogo:=Compila)
            Return Metodo(Modulo, NomeMetodo).Invoke(Modulo, Argomenti)
        End Using
    End Function

    ''' <summary>
    ''' Types a value into a control of the form as a user would: a combo by its code, a date
    ''' picker by its date, any other control by its text.
    ''' </summary>
    Public Sub Imposta(Contenitore As Control, Nome As String, Valore As Object)
        Dim Controllo = Contenitore.Controls.Find(Nome, True)(0)
        If TypeOf Controllo Is ComboBox Then
            CType(Controllo, ComboBox).SelectedValue = Valore
        ElseIf TypeOf Controllo Is DateTimePicker Then
            CType(Controllo, DateTimePicker).Value = CDate(Valore)
        Else
            Controllo.Text = CStr(Valore)
        End If
    End Sub

    ''' <summary>Walks a module's wizard to its last step, generates the flow and reads it back.</summary>
    Public Function GeneraFlusso(Modulo As Form, Cartella As String) As String()
        For i = 1 To 8
            Chiama(Modulo, "CambiaPannello", 1)
        Next
        Chiama(Modulo, "GeneraFile")
        Return File.ReadAllLines(Path.Combine(Cartella, Modulo.Controls.Find("tbNomeFlusso", True)(0).Text))
    End Function

    Public Function Campo(Of T)(Modulo As Object, Nome As String) As T
        Return CType(Modulo.GetType.GetField(Nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Modulo), T)
    End Function

    ''' <summary>
    ''' Connection string of a database on the SQL Server stand-in that tests/run.sh starts
    ''' on the port that the ERP's sample data names.
    ''' </summary>
    Public Function ConnessioneStandIn(Database As String) As String
        Return "Data Source=127.0.0.1,14330;Initial Catalog=" & Database & ";User ID=sa;Password=stand-in"
    End Function

    Public Function CartellaTemporanea() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)).FullName
    End Function

    ''' <summary>
    ''' While it lives, every message box the program opens is answered: Yes where it asks,
    ''' OK otherwise. The activation dialog is closed, or confirmed with the code given; any other
    ''' dialog is handed once to Dialogo.
    ''' </summary>
    Public Class RispostaAutomatica
        Implements IDisposable
        Private ReadOnly Timer As New Timer With {.Interval = 50}
        Private ReadOnly Attivazione As String
        Private ReadOnly Dialogo As Action(Of Form)
        Private ReadOnly Compilati As New List(Of Form)
        Public IdMostrato As String

        Public Sub New(Optional CodiceAttivazione As String = Nothing, Optional Dialogo As Action(Of Form) = Nothing)
            Attivazione = CodiceAttivazione
            Me.Dialogo = Dialogo
            AddHandler Timer.Tick, AddressOf Rispondi
            Timer.Start()
        End Sub

        Private Sub Rispondi(sender As Object, e As EventArgs)
            For Each Finestra As Form In Application.OpenForms.Cast(Of Form).ToList
                If Finestra.GetType.Name = "MessageBoxForm" Then
                    Dim Risposta = If(Finestra.Controls.OfType(Of Button).Count > 1, DialogResult.Yes, DialogResult.OK)
                    Finestra.DialogResult = Risposta
                ElseIf TypeOf Finestra Is Libreria.fAttivazione Then
                    IdMostrato = Finestra.Controls.Find("tbComputerID", True)(0).Text
                    If Attivazione Is Nothing Then
                        Finestra.DialogResult = DialogResult.Cancel
                    Else
                        Finestra.Controls.Find("tbAttivazione", True)(0).Text = Attivazione
                        CType(Finestra.Controls.Find("btnConferma", True)(0), Button).PerformClick()
                    End If
                ElseIf Dialogo IsNot Nothing AndAlso Finestra.Modal AndAlso Not Compilati.Contains(Finestra) Then
                    Compilati.Add(Finestra)
                    Dialogo(Finestra)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class
End Module
