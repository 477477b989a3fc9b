' Shows the companies read through cAziende in a read-only grid bound through BS, so the user can
' pick one. Load and RileggiTabella fill mDT, which ChiamaSalva and the delete handler then use.
' The added toolbar item raises AttivaAzienda with the current row's AzCodaz and closes the form.
' The form must be built with the cApplicazione constructor, because Load uses the mAziende that
' only that constructor creates.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports Accise.Aziende.My.Resources
Imports Accise.Libreria
Public Class fAzienda

  Private mAziende As cAziende
  Friend btiAttivaAzienda As ToolStripItem

  Public Sub New()
    MyBase.New
    'This call is required by the Windows Form Designer.
    InitializeComponent()
    ' The columns are created here so that PreparaCampi can add them to the grid and set them up.
    Azienda = new DataGridViewTextBoxColumn
    Descrizione = new DataGridViewTextBoxColumn
    '
    ' Aggiungi qui le istruzioni di inizializzazione dopo la chiamata a InitComponent.
    '
  End Sub

  Public Sub New(ByVal vApp As cApplicazione)
    Me.New()
    mApp=vApp

    mAziende=New cAziende(mApp.DBArcproc.Connessione)
    
    ' The handler is attached when the item is added, so a click on "Scegli azienda" runs
    ' bniAttiva_Click.
    btiAttivaAzienda=BN.Items.Add("Scegli azienda",My.Resources.imgNuovo16,AddressOf bniAttiva_Click)
    btiAttivaAzienda.ToolTipText="Attiva l'azienda selezionata"
  End Sub

  Private Sub bniAttiva_Click(ByVal sender As Object, ByVal e As EventArgs)
    ' The row shown at the current position, also once the grid is sorted.
    Dim vAzienda As String=CType(BS.Current, DataRowView)("AzCodaz")
    ' Subscribers get the code before Close runs, so they can switch to that company while the
    ' form still exists.
    RaiseEvent AttivaAzienda(Me, New AttivaAziendaEventArgs(vAzienda))
    Me.Close()
  End Sub

  Private Sub fAziende_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '
    ' Legge la tabella 
    '
    Me.Icon=My.Resources.icoBuilding
    Me.Text="Aziende"
    mDT=mAziende.Leggi(False)
    BS.DataSource=mDT
    PreparaCampi
    '
    ' Elimina i pulsanti 
    '
    bniAggiungi.Enabled=False
    bniElimina.Enabled=False
    bniModifica.Enabled=False
    bniRileggi.Enabled=False
    bniAnteprima.Enabled=False
    bniStampa.Enabled=False
  End Sub
  
  Protected Overrides Function ChiamaSalva() As System.Windows.Forms.DialogResult
    Return mAziende.Salva(mDT)
  End Function
  
  Protected Overrides Sub PreparaCampi()
    MyBase.PreparaCampi()

    ' The column settings below map the grid fields to AzCodaz and AzDescr. The grid is then bound
    ' to BS.
    dgvLista.Columns.AddRange(Azienda,Descrizione)

    With Azienda
      .HeaderText="Azienda"
      .Name="Azienda"
      .ReadOnly=True
      .DataPropertyName="AzCodaz"
      .Width=90
    End With

    With Descrizione
      .HeaderText="Descrizione"
      .Name="Descrizione"
      .ReadOnly=True
      .DataPropertyName="AzDescr"
      .AutoSizeMode=DataGridViewAutoSizeColumnMode.Fill
    End With
    dgvLista.DataSource=BS
  End Sub
  
  Protected Overrides Sub VisuaRecord(ByVal Posizione as Integer)
  End Sub
  
  Protected Overrides Sub RileggiTabella()
    MyBase.RileggiTabella()
    mDT=mAziende.Leggi(False)
    BS.DataSource=mDT
  End Sub
  
  Protected Overrides Sub bniElimina_Click(ByVal sender As Object,ByVal e As System.EventArgs)
    Dim vAzienda As String=mDT.Rows(BS.Position)("Azienda")
    ' Deletion is refused for the database open now and for the BASE archive. The user is asked to
    ' confirm only after both checks pass.
    If vAzienda=mApp.DBArcproc.NomeDbSQL Then
      MessageBox.Show("Non è possibile eliminare l'azienda attiva.",My.Application.Info.ProductName,MessageBoxButtons.OK,MessageBoxIcon.Information)
      Exit Sub
    End If
    If vAzienda="BASE" Then
      MessageBox.Show("Non è possibile eliminare l'archivio principale.",My.Application.Info.ProductName,MessageBoxButtons.OK,MessageBoxIcon.Information)
      Exit Sub
    End If
    If MessageBox.Show("Eliminare il record e l'archivio con tutte le informazioni di questo comune?",My.Application.Info.ProductName,MessageBoxButtons.YesNo,MessageBoxIcon.Question)= DialogResult.Yes Then
      If EliminaRecord(BS.Position) Then
      End If
    End If
  End Sub
  
  Public Event AttivaAzienda(ByVal sender As Object, ByVal e As AttivaAziendaEventArgs)
End Class
