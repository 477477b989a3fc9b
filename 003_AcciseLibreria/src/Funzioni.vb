Imports System.Windows.Forms
Imports System.IO
Imports System.Diagnostics
Imports System.Reflection


''' <summary>
''' Shared helpers for reports, printing, exchange files, padding, messages and SQL quoting; no
''' instance state.
''' </summary>
Public Class Funzioni

    '--------------------------------------------------------------------------------
    ' COMPONI NOMI REPORTS
    ' Compone il nome del report da caricare.
    ' Se esiste un report nella forma  \rpt\NOMEUTENTE\REPORT.RPT lo carica
    ' altrimenti carica \rpt\REPORT.rpt
    ' Parametri:  vCartella			->	Cartella dove cercare il report
    '			  vReport			->  Nome del report
    '--------------------------------------------------------------------------------
    Public Shared Function ComponiNomeReport(ByVal vCartella As String, ByVal vReport As String) As String
        Dim vRisultato, Percorso, NomeUtente As String
        vRisultato = ""
        Percorso = ""
        NomeUtente = ""

        ' Lowercased and given the extension, e.g. Fattura becomes fattura.rpt; the warning also
        ' shows this form.
        vReport = vReport.ToLower
        If Not vReport.EndsWith(".rpt") Then vReport = vReport & ".rpt"

        'Esamina se esiste un report personalizzato per utente in una cartella con il suo nomeutente.rpt
        NomeUtente = My.User.Name
        If NomeUtente.Contains("\") Then
            NomeUtente = NomeUtente.Substring(NomeUtente.LastIndexOf("\") + 1)
        End If
        'Componi percorso
        Percorso = IO.Path.Combine(vCartella, NomeUtente)
        Percorso = IO.Path.Combine(Percorso, vReport)
        'Controlla se c'è il report
        If File.Exists(Percorso) Then
            'rimpiazza il path
            vRisultato = Percorso
        Else
            'Altrimenti verifica se c'è un report generico
            Percorso = IO.Path.Combine(vCartella, vReport)
            'controlla se c'è il report
            If File.Exists(Percorso) Then
                'rimpiazza il path
                vRisultato = Percorso
            End If
        End If
        'Se non ha trovato il report.....
        If vRisultato = "" Then _
        MessageBox.Show("Il report " & vReport & " non esiste.", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ' Returns "" when neither report exists, after the warning, so callers must check before
        ' loading.
        Return vRisultato
    End Function

    Public Shared Sub InviaAStampante(ByVal NomeFile As String)
        If File.Exists(NomeFile) Then
            ' Notepad with /P prints to the default printer; the quotes keep paths with spaces
            ' whole. A missing file is silently ignored.
            Shell("NOTEPAD.EXE /P """ & NomeFile & """", AppWinStyle.MinimizedFocus)
        End If
    End Sub


#Region "Files"


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Legge un file e ritorna le righe in testa all'array ArrayRighe
    ''' </summary>
    ''' <param name="Percorso">Path da cui legge i file</param>
    ''' <param name="NomeFile">nome del File</param>
    ''' <param name="ArrayRighe">Array di stringhe dove inserisce le righe</param>
    ''' <returns>ritorna se il file esiste o no</returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function LeggiFileScarico(ByVal Percorso As String, ByVal NomeFile As String, ByRef ArrayRighe() As String) As Boolean
        Dim Indice As Int32 = Nothing
        Dim Letto As Boolean = False
        Dim Riga As String = Nothing

        ' The array always keeps at least one element, so on a missing or empty file the caller
        ' gets one element set to Nothing and a False result.
        ReDim ArrayRighe(0)

        'Legge file.
        If Not Directory.Exists(Percorso) Then
            ' The folder is created even though this only reads.
            Directory.CreateDirectory(Percorso)
        End If


        NomeFile = IO.Path.Combine(Percorso, NomeFile)

        If File.Exists(NomeFile) Then

            Try
                Using SR As New StreamReader(NomeFile)
                    ' An empty file leaves Letto False, the same result as a missing file.
                    If Not SR.EndOfStream Then
                        Do While Not SR.EndOfStream
                            Riga = SR.ReadLine()
                            ' The array grows by one element per line read, so every line gets its
                            ' own slot.
                            ReDim Preserve ArrayRighe(Indice)
                            ArrayRighe(Indice) = Riga
                            Indice += 1
                        Loop
                        SR.Close()
                        Letto = True
                    End If
                End Using
            Catch ex As Exception
                ' On a read error the message is shown and False is returned, but lines read
                ' before the error stay in ArrayRighe.
                MsgBox(ex.Message)
            End Try
        End If
        Return Letto
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Scrive il file
    ''' </summary>
    ''' <param name="Percorso">Percorso del file</param>
    ''' <param name="NomeFile">Nome</param>
    ''' <param name="ArrayRighe">array delle righe da scrivere</param>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub ScriviFileCarico(ByVal Percorso As String, ByVal NomeFile As String, ByVal ArrayRighe() As String)
        Dim i As Integer
        If Not Directory.Exists(Percorso) Then
            Directory.CreateDirectory(Percorso)
        End If
        If Not Directory.Exists(IO.Path.Combine(Percorso, "BACKUP")) Then
            Directory.CreateDirectory(IO.Path.Combine(Percorso, "BACKUP"))
        End If

        NomeFile = IO.Path.Combine(Percorso, NomeFile)

        ' An existing file is replaced, never appended to.
        If File.Exists(NomeFile) Then File.Delete(NomeFile)

        ' File.CreateText writes UTF-8, so any character not replaced below takes more than one
        ' byte in the fixed-format record.
        Using writer As TextWriter = File.CreateText(NomeFile)
            ' The array is passed by reference, so the caller's lines are also left without
            ' accents. Only these eight lowercase characters are replaced; uppercase accented
            ' letters and other non-ASCII characters are written unchanged.
            For i = 0 To UBound(ArrayRighe)
                ' tolgo gli accenti alla stringa 
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(224), "a")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(232), "e")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(242), "o")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(249), "u")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(236), "i")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(233), "e")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(176), " ")
                ArrayRighe(i) = Replace(ArrayRighe(i), ChrW(231), "c")
                writer.WriteLine(ArrayRighe(i))
            Next
            writer.Flush()
            writer.Close()
        End Using
    End Sub


#End Region

#Region "Trasformazioni"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Toglie la virgola da un numero
    ''' </summary>
    ''' <param name="strNumero">Numero stringa da togliere la virgola</param>
    ''' <param name="ParteInt">N. caratteri Parte intera</param>
    ''' <param name="ParteDec">N. caratteri Parte decimale</param>
    ''' <returns>Strino con il numero senza virgola</returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function TogliVirgola(ByVal strNumero As String, ByVal ParteInt As Integer, ByVal ParteDec As Integer) As String
        ' Expects the integer part padded to exactly ParteInt characters, e.g. "00123,45" with 5
        ' and 2 gives "0012345". Left and Right return the whole string when it is shorter than
        ' the count.
        Return Left(strNumero, ParteInt) & Right(strNumero, ParteDec)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' aggiunge gli zeri alla stringa
    ''' </summary>
    ''' <param name="Lunghezza">Dimensione:Lunghezza finale della stringa</param>
    ''' <param name="strCampo">STringa da integrare con gli zeri</param>
    ''' <returns>une stringa con gli zeri</returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function AggiungiZeri(ByVal Lunghezza As Integer, ByVal strCampo As String) As String
        ' Never truncates: "42" with length 5 gives "00042", but a longer field comes back
        ' unchanged.
        Return strCampo.PadLeft(Lunghezza, "0"c)
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Aggiunge spazi senza limite di lunghezza
    ''' </summary>
    ''' <param name="Lunghezza">Lunghezza totale</param>
    ''' <param name="strCampo">Stringa originale</param>
    ''' <returns>Stringa originale + spazi</returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function AggiungiSpazi(ByVal Lunghezza As Integer, ByVal strCampo As String) As String
        ' Pads on the right and never truncates a longer field.
        Return strCampo.PadRight(Lunghezza)
    End Function

#End Region

#Region "Messaggi di Errore"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Errore da visualizzare nel blocco catch
    ''' </summary>
    ''' <param name="Eccezione">Eccezione che è stata causata</param>
    ''' <param name="Metodo">Metodo che ha la possibilità di generare l'errore</param>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub Errore(ByVal Eccezione As Exception, ByVal Metodo As MethodBase)
        'Legge l'eccezione
        Dim SB As New Text.StringBuilder(2000)

        SB.AppendLine("Errore nell'applicazione.")
        SB.AppendLine()
        SB.AppendLine("Eseguibile: " & Metodo.Module.Name)
        SB.AppendLine("Classe: " & Metodo.DeclaringType.Name)
        SB.AppendLine("Metodo: " & Metodo.Name)
        SB.AppendLine()
        SB.AppendLine("Componente che ha generato l'errore: " & Eccezione.Source)
        SB.AppendLine("Errore: " & Eccezione.Message)

        Dim innerException As Exception = Eccezione.InnerException

        ' Walks the whole chain of inner exceptions, adding each message.
        Do While innerException IsNot Nothing
            SB.AppendLine()
            SB.AppendLine("Errore: " & innerException.Message)
            innerException = innerException.InnerException
        Loop

        SB.AppendLine()
        SB.AppendLine("Stack di chiamate: " & Eccezione.StackTrace)

        ' Always logged, with Error level and id 99.
        Messaggio(SB.ToString, "Errore", MessageBoxIcon.Error, True, 99)
    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' visualizza un messaggio
    ''' </summary>
    ''' <param name="Testo">Testo del messaggio</param>
    ''' <param name="Titolo">Titolo</param>
    ''' <param name="Icona">tipo di icona da visuallizzare</param>
    ''' <param name="Pulsanti">Quali pulsanti visualizzare</param>
    ''' <param name="PulsanteDefault">Pulsante default</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function Messaggio(ByVal Testo As String, ByVal Titolo As String, ByVal Icona As MessageBoxIcon, ByVal Pulsanti As MessageBoxButtons, ByVal PulsanteDefault As MessageBoxDefaultButton, ByVal ScritturaLog As Boolean, ByVal IdLog As Integer) As DialogResult
        If ScritturaLog Then
            ' MessageBoxIcon.Asterisk has the same value as Information, and Hand and Stop the
            ' same as Error, so they are logged at those levels; Warning, Exclamation and Question
            ' log as Warning.
            If Icona = MessageBoxIcon.None Or Icona = MessageBoxIcon.Information Then
                My.Application.Log.WriteEntry(Testo, System.Diagnostics.TraceEventType.Information, IdLog)
            ElseIf Icona = MessageBoxIcon.Error Then
                My.Application.Log.WriteEntry(Testo, System.Diagnostics.TraceEventType.Error, IdLog)
            Else
                My.Application.Log.WriteEntry(Testo, System.Diagnostics.TraceEventType.Warning, IdLog)
            End If
        End If
        ' The log entry is written before the dialog opens, so it is kept whatever button the user
        ' presses.
        Return MessageBox.Show(Testo, Titolo, Pulsanti, Icona, PulsanteDefault)
    End Function
    ''' <summary>
    ''' This overload and the next two never write to the log.
    ''' </summary>
    Public Shared Function Messaggio(ByVal Testo As String, ByVal Titolo As String, ByVal Icona As MessageBoxIcon, ByVal Pulsanti As MessageBoxButtons, ByVal PulsanteDefault As MessageBoxDefaultButton) As DialogResult

        Return Messaggio(Testo, Titolo, Icona, Pulsanti, PulsanteDefault, False, 0)
    End Function

    Public Shared Function Messaggio(ByVal Testo As String, ByVal Titolo As String, ByVal Icona As MessageBoxIcon) As DialogResult
        Return Messaggio(Testo, Titolo, Icona, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, False, 0)
    End Function

    Public Shared Function Messaggio(ByVal Testo As String, ByVal Titolo As String) As DialogResult
        Return Messaggio(Testo, Titolo, MessageBoxIcon.None, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, False, 0)
    End Function

    Public Shared Function Messaggio(ByVal Testo As String, ByVal Titolo As String, ByVal Icona As MessageBoxIcon, ByVal ScritturaLog As Boolean, ByVal IdLog As Integer) As DialogResult
        Return Messaggio(Testo, Titolo, Icona, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, ScritturaLog, IdLog)
    End Function

    Public Shared Function Messaggio(ByVal Testo As String, ByVal Titolo As String, ByVal ScritturaLog As Boolean, ByVal IdLog As Integer) As DialogResult
        Return Messaggio(Testo, Titolo, MessageBoxIcon.None, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, ScritturaLog, IdLog)
    End Function

#End Region


#Region "Conversione stringhe"


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Ritorna il valore o NULL se stringa vuota
    ''' </summary>
    ''' <param name="vIn">stringa da inserire nel db</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function ConvStrNullSql(ByVal vIn As String) As Object

        ' In Visual Basic a String compared to Nothing is also true for an empty string, so both
        ' Nothing and "" return DBNull.Value here.
        If vIn = Nothing Then
            Return DBNull.Value

        ElseIf vIn = "" Then
            Return ""

        Else
            'converte stringa per SQL
            Return "'" & vIn.Replace("'", "''") & "'"

        End If

    End Function


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Vedi stringa
    ''' </summary>
    ''' <param name="vIn">valore fra quotes</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function ConvStrNullSql(ByVal vIn As Object) As Object

        If vIn Is Nothing Then
            Return DBNull.Value
        ElseIf Convert.IsDBNull(vIn) Then
            Return DBNull.Value
        Else
            ' CStr gives a String, so this calls the String overload; passing vIn uncast would
            ' pick this Object overload again and never end.
            Return ConvStrNullSql(CStr(vIn))
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Ritorna il valore o NULL se stringa vuota
    ''' </summary>
    ''' <param name="vIn">stringa da inserire nel db</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function ConvStrSql(ByVal vIn As Object) As String
        If vIn Is Nothing Then
            Return ""
        ElseIf Convert.IsDBNull(vIn) Then
            Return ""
        Else
            ' CStr makes this call the String overload instead of calling itself again.
            Return ConvStrSql(CStr(vIn))
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Ritorna una stringa corretta
    ''' </summary>
    ''' <param name="vIn">stringa da inserire nel db</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Date Created	:	15/12/2005
    ''' Date Modificate	:	15/12/2005
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function ConvStrSql(ByVal vIn As String) As String

        ' As in ConvStrNullSql, this test is true for both Nothing and "", so both return an empty
        ' string.
        If vIn = Nothing Then
            Return ""

        ElseIf vIn = "" Then
            Return ""

        Else
            'converte stringa per SQL
            Return "'" & vIn.Replace("'", "''") & "'"

        End If
    End Function

#End Region

End Class
