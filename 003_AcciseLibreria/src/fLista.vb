''' <summary>
''' Visualizzazione dati <para/>
''' Ogni riga riporta la Chiave che può essere letta nella proprietà key del TAG <para/>
''' Nella cella occorre mettere l'elenco di testi che definiscono il contenuto della riga
''' </summary>
''' <remarks>
''' <h4>Crea nuovo progetto</h4>
''' <code>
''' Namespace Accise
''' Namespace Libreria
''' ''' &lt;summary&gt; 
''' ''' Visualizzazione dati  . 
''' ''' &lt;/summary&gt; 
''' Public Class fNomeDati
''' Inherits fLista
''' 
'''     ''' &lt;summary&gt; 
'''     ''' Prepara la tabella .Stabilisce colonne e struttura del DataTable (memoria) 
'''     ''' &lt;/summary&gt; 
'''     Protected Overrides Sub PreparaCampi() 
'''     End Sub
'''     
'''     ''' &lt;summary&gt; 
'''     ''' Rilegge la tabella dal database in memoria 
'''     ''' &lt;/summary&gt; 
'''     Protected Overrides Sub RileggiTabella() 
'''     End Sub 
'''     
'''     ''' &lt;summary&gt; 
'''     ''' Apre il record per la digitazione o la lettura 
'''     ''' &lt;/summary&gt; 
'''     ''' &lt;param name="Posizione"&gt;Posizione sul DataGrid del record da aprire&lt;/param&gt; 
'''     ''' &lt;remarks&gt; 
'''     ''' &lt;para&gt;Nuovo record: Posizione=-1&lt;/para&gt; 
'''     ''' &lt;/remarks&gt; 
'''     Protected Overrides Sub VisuaRecord(ByVal Posizione As Integer) 
'''         Dim Aggiungi As Boolean 
'''         Dim Salva As Boolean = False 
'''         Dim NuovoFormDati As fNomeDato 
'''         Dim Chiave As String 
'''         
'''         If Posizione &lt;&gt; -1 Then 
'''             Chiave = dgvLista.Rows.Item(Posizione).Tag.key 
'''             If Not mDT.Rows.Contains(Chiave) Then 
'''                 MsgBoxErr(" è stata modificata mentre la stavi modificando. Rilegge la tabella.") 
'''                 RileggiTabella() 
'''                 Exit Sub 
'''             End If 
'''         Else 
'''             Chiave = "" 
'''         End If 
'''         
'''         'Test di protezione al codice che deve essere inserito 
'''         If Posizione = -1 Then 
'''             'Aggiungi 
'''             Aggiungi = True 
'''             'è cambiato qualcosa 
'''             BS.AddNew() 
'''         Else 
'''             'modifica 
'''             Aggiungi = False 
'''             'per modificare il record occorre editarlo 
'''             BS.Edit() 
'''         End If 
'''         'prepara una form con i dati di una account. 
'''         NuovoFormDati = New fNomeDato 
'''         If NuovoFormDati.EditaRecord(Aggiungi, Posizione) = Windows.Forms.DialogResult.OK Then 
'''             'Account Aggiornato o Aggiunto 
'''             Salva = True 
'''         End If 
'''         NuovoFormDati = Nothing 
'''         
'''         If Salva = True Then 
'''             'Salva eseguito con successo occorre agire 
'''             If Aggiungi = True Then 
'''                 'se è un record da aggiungere 
'''                 BS.EndEdit() 
'''                 'occorre porre nella chiave il valore del codice appena letto 
'''                 Chiave = mDT.Rows(BS.Position).Item("Cod").ToUpper 
'''                 'ed aggiungerla alla collezione 
'''                 mDT.Rows.Add(Chiave, mDT.Rows.Count, mDT.Rows(BS.Position).Item("Cod")) 
'''             End If 
'''         Else 
'''             If Not mDT.HasChanges Then 
'''                 'Se non ha salvato perchè non era necessario lo segnala 
'''                 MsgBoxAvviso("Nessuna modifica da registrare.") 
'''             End If 
'''             'Se non ha salvato perchè non era necessario toglie le modifiche 
'''             CancellaModificheRecord(BS) 
'''         End If 
'''     End Sub 
'''     
''' End Class 
''' End Namespace 
''' End Namespace
''' </code>
''' <h4>Form Designer Ereditato</h4>
''' <code>
'''Imports Accise.Libreria
'''Namespace Accise
'''Namespace Libreria
'''&lt;Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()&gt; _
'''Partial Class fNomeDati
'''	Inherits Accise.Libreria.fLista
'''End Class
'''End Namespace
'''End Namespace
''' </code>
''' </remarks>
Public Class fLista
    Protected mApp As cApplicazione
    ''' <summary>
    ''' EliminaRecord calls RejectChanges on this table, so it must be the table BS shows for a
    ''' refused delete to come back.
    ''' </summary>
    Protected mDT As DataTable

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        BS = New BindingSource
        ' BS is declared in the designer file but created here, after InitializeComponent, because
        ' BN must exist before it can be bound. Derived screens can use BS from their own
        ' constructor onwards.
        CType(BS, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Binding the navigator makes its move buttons, position box and "di {0}" count follow BS.
        BN.BindingSource = BS
        CType(BS, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    'Prepara la form e il grid
    Private Sub fLista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'imposta le proprietà del form
        'imposta le proprietà Immagine
        bniModifica.Image = My.Resources.imgEdit16
        ' These images replace the ones set in the designer each time the form loads.
        bniAiuto.Image = My.Resources.imgHelp16
        bniRileggi.Image = My.Resources.imgRileggi16
        bniAnteprima.Image = My.Resources.imgAnteprima16
        bniStampa.Image = My.Resources.imgStampa16

        With dgvLista
            .AllowUserToResizeRows = False
            ' Columns are not generated from the data. The derived screen defines them in
            ' PreparaCampi.
            .AutoGenerateColumns = False
            ' Whole-row selection of a single row keeps the highlighted row the same as
            ' BS.Current, which edit and delete act on.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        End With
    End Sub
    '------------------------------------------------------------------
    'Procedure da riscrivere per personalizzare il grid
    '------------------------------------------------------------------
    ''' <summary>
    ''' Prepara la tabella .Stabilisce colonne e struttura del DataTable (memoria)
    ''' </summary>
    Protected Overridable Sub PreparaCampi()
    End Sub
    ''' <summary>
    ''' Elimina un record
    ''' </summary>
    ''' <param name="PosAttuale">Posizione disponibile dopo eliminazione</param>
    ''' <returns>Se è stato eliminato o no</returns>
    ''' <remarks>Elimina Current va bene con sorgenti su DataView e non DataTable</remarks>
    Protected Overridable Function EliminaRecord(ByVal PosAttuale As Integer) As Boolean
        Dim fineSalva As Boolean = False
        Dim EliminaSi As Boolean = True

        ' RemoveCurrent marks the current row deleted in the table behind BS, and EndEdit commits
        ' that edit before saving.
        BS.RemoveCurrent()
        BS.EndEdit()
        ' The loop ends on any result except Yes. Yes means try the save again, so
        ' ChiamaSalva is called until it returns something else.
        While Not fineSalva
            Select Case ChiamaSalva()
                Case DialogResult.OK, DialogResult.Ignore
                    fineSalva = True
                Case DialogResult.Yes
                    'Continua a provare
                Case DialogResult.No, DialogResult.Abort
                    fineSalva = True
                    EliminaSi = False
                    ' RejectChanges acts on the whole of mDT. It brings back the deleted row and
                    ' also drops any other pending change in the table.
                    mDT.RejectChanges()
                    BS.Position = PosAttuale
                ' Unlike No, the table's pending changes are kept here. Only the grid position
                ' goes back to where it was before the delete.
                Case DialogResult.Cancel, DialogResult.Retry
                    fineSalva = True
                    EliminaSi = False
                    BS.Position = PosAttuale
                ' None counts as a completed delete, the same as OK.
                Case DialogResult.None
                    fineSalva = True
                    EliminaSi = True
            End Select
        End While
        Return EliminaSi
    End Function
    ''' <summary>
    ''' Functione per il salvataggio del record
    ''' interviene durante la chiusura della form di aggiunta o modifica
    ''' </summary>
    ''' <returns>
    ''' DialogResult.OK riporta al salvataggio
    ''' DialogResult.Retry ridà la possibilita di modificare la form
    ''' DialogResult.Cancel toglie le modifiche
    ''' DialogResult.No Salva il record precedente
    ''' DialogResult.Ignore Prosegue
    ''' DialogResult.Abort - Abbandona chiusura come DialogResult.No</returns>
    Protected Overridable Function ChiamaSalva() As System.Windows.Forms.DialogResult
        Return DialogResult.Abort
    End Function
    ''' <summary>
    ''' Visualizza per l'aggiunta di un nuovo record
    ''' </summary>
    Protected Overridable Sub AggiungiRecord()
        'NON DISABILITA VISUALIZZAZIONE
        'prepara la cella all'aggiunta del record
        'sospende l’evento ListChanged tramite RaiseListChangedEvents
        BS.SuspendBinding()
        ' While the new record is being entered, ListChanged is silenced so the grid does not
        ' redraw around the half-added row.
        BS.RaiseListChangedEvents = False
        'lancia la form
        VisuaRecord(-1)
    End Sub
    ''' <summary>
    ''' Ripristina la visualizzazione del grid dopo aver terminato la scrittura del record
    ''' </summary>
    Protected Overridable Sub AggiungiRecordFine()
        ' This must mirror AggiungiRecord in reverse order. Otherwise BS stays suspended and the
        ' grid stops following the data.
        BS.RaiseListChangedEvents = True
        BS.ResumeBinding()
        ' False means only the rows changed, not the columns, so bound controls reread values but
        ' keep their layout.
        BS.ResetBindings(False)
    End Sub
    ''' <summary>
    ''' Visualizza per modificare un record esistente
    ''' </summary>
    Protected Overridable Sub ModificaRecord()
        ' With an empty list BS.Position is -1, which VisuaRecord reads as a new record.
        VisuaRecord(BS.Position)
    End Sub
    ''' <summary>
    ''' Rilegge la tabella dal database in memoria
    ''' </summary>
    Protected Overridable Sub RileggiTabella()
    End Sub
    ''' <summary>
    ''' Apre il record per la digitazione o la lettura
    ''' </summary>
    ''' <param name="Posizione">Posizione sul DataGrid del record da aprire</param>
    ''' <remarks>
    ''' <para>Nuovo record: Posizione=-1</para>
    ''' </remarks>
    Protected Overridable Sub VisuaRecord(ByVal Posizione As Integer)
    End Sub
    ''' <summary>
    ''' Visualizza il report
    ''' </summary>
    Protected Overridable Sub AnteprimaReport()
    End Sub
    ''' <summary>
    ''' Visualizza il suggerimento per il tooltip
    ''' </summary>
    Protected Overridable Sub ToolTipGriglia(ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs)
    End Sub
    ''' <summary>
    ''' Apre la form del report con i parametri impostati
    ''' </summary>
    Protected Overridable Sub ApriReport(ByVal TipoApertura As TipoAperturaReportEnum, _
                                         ByVal NomeReport As String, _
                                         ByVal DescrizioneReport As String)
    End Sub
    '------------------------------------------------------------------
    '------------------------------------------------------------------
    ' Gestione Tasti Standard
    '------------------------------------------------------------------
    Private Sub bniAnteprima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bniAnteprima.Click
        AnteprimaReport()
    End Sub

    Private Sub bniRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bniRileggi.Click
        RileggiTabella()
    End Sub

    Private Sub bniModifica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bniModifica.Click, miModifica.Click
        ModificaRecord()
    End Sub
    Protected Overridable Sub bniElimina_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bniElimina.Click, miElimina.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The position before deletion is passed so EliminaRecord can return to it when the
            ' delete is refused.
            If Not EliminaRecord(BS.Position) Then
            End If
        End If
    End Sub

    Private Sub bniAggiungi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bniAggiungi.Click, miAggiungi.Click
        ' AggiungiRecordFine always runs once VisuaRecord returns, whether the record was saved,
        ' cancelled or left early.
        AggiungiRecord()
        AggiungiRecordFine()
    End Sub
    '------------------------------------------------------------------
    'Gestione tasti menu che sotto le condizioni 
    'scatenano gli stessi eventi dei tasti corrispondenti 
    '------------------------------------------------------------------
    Private Sub miSuccessivoRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSuccessivoRecord.Click
        BS.MoveNext()
    End Sub

    Private Sub miPrimoRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrimoRecord.Click
        BS.MoveFirst()
    End Sub

    Private Sub miPrecedenteRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrecedenteRecord.Click
        BS.MovePrevious()
    End Sub

    Private Sub miUltimoRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miUltimoRecord.Click
        BS.MoveLast()
    End Sub
    'Abilita automaticamente il menu in base ai tasti 
    Private Sub miRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRecord.Click
        ' The navigator enables and disables only its own buttons as the position changes. The
        ' menu copies that state each time it is opened.
        miPrecedenteRecord.Enabled = bniPrecedente.Enabled
        miPrimoRecord.Enabled = bniPrimo.Enabled
        miUltimoRecord.Enabled = bniUltimo.Enabled
        miSuccessivoRecord.Enabled = bniSuccessivo.Enabled
        miAggiungi.Enabled = bniAggiungi.Enabled
        miElimina.Enabled = bniElimina.Enabled
        miModifica.Enabled = bniModifica.Enabled
    End Sub
    '------------------------------------------------------------------
    'Eventi standard per grid
    '------------------------------------------------------------------
    Private Sub dgvLista_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLista.CellDoubleClick
        ' RowIndex -1 is the column header row, so a double click there opens nothing.
        If e.RowIndex <> -1 Then ModificaRecord()
    End Sub

    Private Sub dgvLista_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles dgvLista.CellToolTipTextNeeded
        ' No tooltip is asked for on the header row.
        If e.RowIndex <> -1 Then ToolTipGriglia(e)
    End Sub

End Class
