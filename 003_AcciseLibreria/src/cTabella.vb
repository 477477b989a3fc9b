' Maps one table to four stored procedures named "sp" plus the table name plus Sel, Ins, Upd or
' Del, and runs them through a single SqlDataAdapter. A derived class fills NomeTabella and
' CampiTabella first. ImpostaChiavePrimaria must run before ImpostaParametriSelect, because the
' select parameters come from the key list. All the Imposta methods must run before
' PreparaAdapter, which copies the parameter lists into the commands and creates the adapter that
' Leggi, Salva and EsisteRecord need. Errors are shown in message boxes instead of being thrown,
' and update conflicts are settled by asking the user in ErroreAggiornamento.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Public MustInherit Class cTabella
  Implements iTabella

  'comandi sql (più sotto verranno creati)
  Protected cmdDel As New SqlCommand
  ''' <summary>
  ''' Each command is paired with a list that the Imposta methods fill and PreparaAdapter copies in.
  ''' PreparaAdapter should run once per instance, because adding the same SqlParameter to a
  ''' collection a second time throws.
  ''' </summary>
  Protected parDel As New List(Of SqlParameter)
  Protected cmdIns As New SqlCommand
  Protected parIns As New List(Of SqlParameter)
  Protected cmdSel As New SqlCommand
  Protected parSel As New List(Of SqlParameter)
  Protected cmdUpd As New SqlCommand
  Protected parUpd As New List(Of SqlParameter)
  ''' <summary>
  ''' Stays Nothing until PreparaAdapter runs.
  ''' </summary>
  Protected mDA As SqlDataAdapter

  Private mNomeTabella As String
  ''' <summary>
  ''' Filled by ImpostaChiavePrimaria; its order sets the order of the select parameters and of the
  ''' key values listed in the conflict messages.
  ''' </summary>
  Private mChiavePrimaria As New List(Of CampoTabella)
  Private mCampiTabella As New List(Of CampoTabella)
  Public Property NomeTabella() As String
    Get
      Return mNomeTabella
    End Get
    Set(ByVal Value As String)
      mNomeTabella = Value
    End Set
  End Property
  Public Property ChiavePrimaria() As List(Of CampoTabella)
    Get
      Return mChiavePrimaria
    End Get
    Set(ByVal Value As List(Of CampoTabella))
      mChiavePrimaria = Value
    End Set
  End Property
  Public Property CampiTabella() As List(Of CampoTabella)
    Get
      Return mCampiTabella
    End Get
    Set(ByVal Value As List(Of CampoTabella))
      mCampiTabella = Value
    End Set
  End Property

#Region "metodi pubblici"
  ''' <summary>
  ''' Loads the row's key into the select parameters and fills a throwaway table. For a deleted row
  ''' it reads the Original version, because a deleted row has no current values. Keys go through
  ''' CStr, so a DBNull key throws.
  ''' </summary>
  Protected Overridable Function EsisteRecord(ByVal rw As DataRow) As Boolean Implements iTabella.EsisteRecord
    Dim dt As New DataTable(mNomeTabella)
    Dim cpk As CampoTabella
    If rw.RowState = DataRowState.Deleted Then
      For Each cpk In mChiavePrimaria
        cmdSel.Parameters("@" & cpk.Nome).Value = CStr(rw(cpk.Nome, DataRowVersion.Original))
      Next cpk
    Else
      For Each cpk In mChiavePrimaria
        cmdSel.Parameters("@" & cpk.Nome).Value = CStr(rw(cpk.Nome))
      Next cpk
    End If
    mDA.Fill(dt)
    ' True means the select returned no row, that is, the record no longer exists in the database.
    If dt.Rows.Count = 0 Then Return True Else Return False
  End Function
  Public Overridable Function Leggi() As DataTable Implements iTabella.Leggi
    Return Leggi(True)
  End Function
  ''' <summary>
  ''' On failure the message is shown and the table is returned empty or partly filled, so callers
  ''' cannot tell a failure from an empty result.
  ''' </summary>
  Public Overridable Function Leggi(ByVal AncheZero As Boolean) As DataTable Implements iTabella.Leggi
    Dim dt As New DataTable(NomeTabella)

    Try
      ' The base ValoriParametriSelect does nothing, so a derived class must override it to give
      ' the select parameters their values. AncheZero is passed through unchanged.
      ValoriParametriSelect(AncheZero)
      mDA.Fill(dt)
    Catch exS As SqlException
      MessageBox.Show(exS.Message, My.Application.Info.ProductName)
    Catch ex As Exception
      MessageBox.Show(ex.Message, My.Application.Info.ProductName)
    End Try

    Return dt
  End Function
  ''' <summary>
  ''' For a table named "Clienti" this wires spClientiSel, spClientiIns, spClientiUpd and
  ''' spClientiDel to vCN. The parameter names must match those of the stored procedures.
  ''' </summary>
  Protected Overridable Sub PreparaAdapter(ByVal vCN As SqlConnection) Implements iTabella.PreparaAdapter
    'comandi SELECT, INSERT, DELETE, UPDATE
    cmdSel.Connection = vCN
    cmdSel.CommandType = CommandType.StoredProcedure
    cmdSel.CommandText = "sp" & NomeTabella & "Sel"
    For Each p As SqlParameter In parSel
      cmdSel.Parameters.Add(p)
    Next p

    cmdIns.Connection = vCN
    cmdIns.CommandType = CommandType.StoredProcedure
    cmdIns.CommandText = "sp" & NomeTabella & "Ins"
    For Each p As SqlParameter In parIns
      cmdIns.Parameters.Add(p)
    Next p
    ' After an insert, the InputOutput key and ts parameters are copied back into the row, so
    ' values set by the procedure show up in the DataTable.
    cmdIns.UpdatedRowSource = UpdateRowSource.OutputParameters

    cmdUpd.Connection = vCN
    cmdUpd.CommandType = CommandType.StoredProcedure
    cmdUpd.CommandText = "sp" & NomeTabella & "Upd"
    For Each p As SqlParameter In parUpd
      cmdUpd.Parameters.Add(p)
    Next p
    ' After an update, ts is copied back into the row, so the next update sends the refreshed
    ' value.
    cmdUpd.UpdatedRowSource = UpdateRowSource.OutputParameters

    cmdDel.Connection = vCN
    cmdDel.CommandType = CommandType.StoredProcedure
    cmdDel.CommandText = "sp" & NomeTabella & "Del"
    For Each p As SqlParameter In parDel
      cmdDel.Parameters.Add(p)
    Next p

    'adapter
    mDA = New SqlDataAdapter
    mDA.SelectCommand = cmdSel
    mDA.InsertCommand = cmdIns
    mDA.DeleteCommand = cmdDel
    mDA.UpdateCommand = cmdUpd
    ' AddWithKey makes Fill bring in the primary key, which the Merge calls in ErroreAggiornamento
    ' use to match rows.
    mDA.MissingSchemaAction = MissingSchemaAction.AddWithKey
  End Sub
  ''' <summary>
  ''' Returns OK on success and No after an SQL or other error. On a DBConcurrencyException, which
  ''' the adapter raises when a command affects zero rows, it returns whatever ErroreAggiornamento
  ''' decides. Rows sent before the failing one stay saved.
  ''' </summary>
  Public Overridable Function Salva(ByVal vDT As DataTable) As DialogResult Implements iTabella.Salva
    Dim risOpFin As DialogResult = DialogResult.OK
    Try
      mDA.Update(vDT)
    Catch exS As SqlException
      MessageBox.Show(exS.Message, My.Application.Info.ProductName)
      risOpFin = DialogResult.No
    Catch exC As DBConcurrencyException
      risOpFin = ErroreAggiornamento(vDT, exC.Row)
    Catch ex As Exception
      MessageBox.Show(ex.Message, My.Application.Info.ProductName)
      risOpFin = DialogResult.No
    End Try
    Return risOpFin
  End Function
#End Region

#Region "metodi protetti"
  ''' <summary>
  ''' The Yes, No and Cancel choices described in these texts are carried out in
  ''' ErroreAggiornamento.
  ''' </summary>
  Protected Overridable Function PreparaMessaggioConflittoElimina() As String
    Dim sbMessage As New StringBuilder(2000)
    sbMessage.Append("Un altro utente ha modificato il record e salvato le proprie modifiche.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere SI per eliminare comunque il record.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere NO per non eliminare il record e recuperare i valori aggiornati.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere Annulla per non eliminare il record.")
    Return sbMessage.ToString
  End Function
  Protected Overridable Function PreparaMessaggioConflittoModificaEliminato(ByVal vRW As DataRow) As String
    Dim sbMessage As New StringBuilder(2000)
    sbMessage.Append("Non è possibile salvare le modifiche.")
    ' Appends each key field as " name: value", using the row's current value.
    For Each cpk As CampoTabella In mChiavePrimaria
      sbMessage.Append(" " & cpk.Nome & ": " & CStr(vRW(cpk.Nome)))
    Next cpk
    sbMessage.Append(vbCrLf)
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Un altro utente ha eliminato il record.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere SI per salvare comunque le proprie modifiche ricreando il record.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere NO per abbandonare le proprie modifiche ed eliminare definitivamente il record.")
    Return sbMessage.ToString
  End Function
  Protected Overridable Function PreparaMessaggioConflittoModifica(ByVal vRW As DataRow) As String
    Dim sbMessage As New StringBuilder(2000)
    sbMessage.Append("Non è possibile salvare le modifiche.")
    For Each cpk As CampoTabella In mChiavePrimaria
      sbMessage.Append(" " & cpk.Nome & ": " & CStr(vRW(cpk.Nome)))
    Next cpk
    sbMessage.Append(vbCrLf)
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Un altro utente ha modificato il record e salvato le proprie modifiche.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere SI per salvare comunque le proprie modifiche sovrascrivendo quelle dell'altro utente.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere NO per abbandonare le proprie modifiche e recuperare i valori aggiornati.")
    sbMessage.Append(vbCrLf)
    sbMessage.Append("Scegliere Annulla per abbandonare le proprie modifiche.")
    Return sbMessage.ToString
  End Function
  ''' <summary>
  ''' Picks among four cases from the row state and whether the record still exists. A deleted row
  ''' whose record is already gone is simply dropped with None. The other three cases ask the user
  ''' and then act on the answer.
  ''' </summary>
  Protected Overridable Function ErroreAggiornamento(ByRef vDT As DataTable, ByRef vRW As DataRow) As DialogResult
    Dim risOpFin As DialogResult = DialogResult.OK
    Dim message As String
    Dim haChiaveAggiornamento As Boolean = EsisteRecord(vRW)
    If vRW.RowState = DataRowState.Deleted Then
      If haChiaveAggiornamento Then
        vDT.Rows.Remove(vRW)
        risOpFin = DialogResult.None
      Else
        message = PreparaMessaggioConflittoElimina()
        risOpFin = MessageBox.Show(message, My.Application.Info.ProductName, MessageBoxButtons.YesNoCancel)
      End If
    Else
      ' Here the row was edited locally but the record is gone on the server, so only Yes
      ' (recreate) or No (drop) is offered.
      If haChiaveAggiornamento Then
        message = PreparaMessaggioConflittoModificaEliminato(vRW)
        risOpFin = MessageBox.Show(message, My.Application.Info.ProductName, MessageBoxButtons.YesNo)
      Else
        message = PreparaMessaggioConflittoModifica(vRW)
        risOpFin = MessageBox.Show(message, My.Application.Info.ProductName, MessageBoxButtons.YesNoCancel)
      End If
    End If
    Select Case risOpFin
      Case DialogResult.Yes
        Dim dtTmp As New DataTable(mNomeTabella)
        ' This is reached only for edited rows whose record is gone. SetAdded works only on an
        ' Unchanged row, so the current values are saved to a temporary row, RejectChanges brings
        ' the row back to Unchanged, and the values are copied back after SetAdded. The next Salva
        ' then inserts the row. ts keeps its original value.
        If haChiaveAggiornamento Then
          Dim rwTmp As DataRow = vDT.NewRow
          For Each dc As DataColumn In vDT.Columns
            If dc.ColumnName <> "ts" Then rwTmp(dc) = vRW(dc)
          Next dc
          vRW.RejectChanges()
          vRW.SetAdded()
          For Each dc As DataColumn In vDT.Columns
            If dc.ColumnName <> "ts" Then vRW(dc) = rwTmp(dc)
          Next dc
        Else
          ' The record still exists, so the server row is read back by key. The select parameters
          ' are then restored for Leggi. Merge with preserveChanges True keeps the local edit or
          ' deletion but takes the server's original values, so the next Salva overwrites the
          ' other user's changes.
          If vRW.RowState = DataRowState.Deleted Then
            For Each cpk As CampoTabella In mChiavePrimaria
              cmdSel.Parameters("@" & cpk.Nome).Value = CStr(vRW(cpk.Nome, DataRowVersion.Original))
            Next cpk
          Else
            For Each cpk As CampoTabella In mChiavePrimaria
              cmdSel.Parameters("@" & cpk.Nome).Value = CStr(vRW(cpk.Nome))
            Next cpk
          End If
          mDA.Fill(dtTmp)
          ValoriParametriSelect(True)
          vDT.Merge(dtTmp, True)
        End If
      Case DialogResult.No
        If haChiaveAggiornamento Then
          ' The local changes are abandoned and the row is dropped; Ignore tells the caller so.
          vDT.Rows.Remove(vRW)
          risOpFin = DialogResult.Ignore
        Else
          Dim dtTmp As New DataTable("Comuni")
          If vRW.RowState = DataRowState.Deleted Then
            For Each cpk As CampoTabella In mChiavePrimaria
              cmdSel.Parameters("@" & cpk.Nome).Value = CStr(vRW(cpk.Nome, DataRowVersion.Original))
            Next cpk
          Else
            For Each cpk As CampoTabella In mChiavePrimaria
              cmdSel.Parameters("@" & cpk.Nome).Value = CStr(vRW(cpk.Nome))
            Next cpk
          End If
          mDA.Fill(dtTmp)
          ValoriParametriSelect(True)
          vDT.Merge(dtTmp)
        End If
      Case DialogResult.Cancel
        ' RejectChanges works on the whole table, so it undoes every pending edit in vDT, not only
        ' the conflicting row.
        vDT.RejectChanges()
    End Select
    Return risOpFin
  End Function
#End Region

#Region "impostazioni parametri per l'accesso ai dati"
  ''' <summary>
  ''' Both overloads do nothing here; a derived class overrides them to set select parameter values
  ''' before Fill.
  ''' </summary>
  Protected Overridable Sub ValoriParametriSelect() Implements iTabella.ValoriParametriSelect
  End Sub
  Protected Overridable Sub ValoriParametriSelect(ByVal AncheZero As Boolean) Implements iTabella.ValoriParametriSelect
  End Sub
  ''' <summary>
  ''' Appends without clearing, so calling it twice duplicates the key list.
  ''' </summary>
  Protected Overridable Sub ImpostaChiavePrimaria() Implements iTabella.ImpostaChiavePrimaria
    For Each cmp As CampoTabella In mCampiTabella
      If cmp.ChiavePrimaria Then ChiavePrimaria.Add(cmp)
    Next cmp
  End Sub
  ''' <summary>
  ''' Builds a return value parameter plus one input parameter per key field, named "@" plus the
  ''' field name, with SourceColumn set to the same name.
  ''' </summary>
  Protected Overridable Sub ImpostaParametriSelect() Implements iTabella.ImpostaParametriSelect
    Dim par As New SqlParameter("@RETURN_VALUE", SqlDbType.Int)
    par.Direction = ParameterDirection.ReturnValue
    parSel.Add(par)
    For Each cmp As CampoTabella In mChiavePrimaria
      par = New SqlParameter("@" & cmp.Nome, cmp.Tipo)
      With par
        .Size = cmp.Dimensione
        .Scale = cmp.Decimali
        .Precision = cmp.Precisione
        .SourceColumn = cmp.Nome
        .Direction = ParameterDirection.Input
      End With
      parSel.Add(par)
    Next cmp
  End Sub
  Protected Overridable Sub ImpostaParametriInsert() Implements iTabella.ImpostaParametriInsert
    Dim par As New SqlParameter("@RETURN_VALUE", SqlDbType.Int)
    par.Direction = ParameterDirection.ReturnValue
    parIns.Add(par)
    For Each cmp As CampoTabella In mCampiTabella
      par = New SqlParameter("@" & cmp.Nome, cmp.Tipo)
      With par
        .Size = cmp.Dimensione
        .Scale = cmp.Decimali
        .Precision = cmp.Precisione
        .SourceColumn = cmp.Nome
        ' Key and ts are InputOutput so values set by the insert procedure can flow back into the
        ' row through UpdatedRowSource.
        If cmp.Nome = "ts" Or cmp.ChiavePrimaria Then
          .Direction = ParameterDirection.InputOutput
        Else
          .Direction = ParameterDirection.Input
        End If
      End With
      parIns.Add(par)
    Next cmp
  End Sub
  Protected Overridable Sub ImpostaParametriDelete() Implements iTabella.ImpostaParametriDelete
    Dim par As New SqlParameter("@RETURN_VALUE", SqlDbType.Int)
    par.Direction = ParameterDirection.ReturnValue
    parDel.Add(par)
    For Each cmp As CampoTabella In mCampiTabella
      ' The delete procedure receives only the key fields and ts.
      If cmp.Nome = "ts" Or cmp.ChiavePrimaria Then
        par = New SqlParameter("@" & cmp.Nome, cmp.Tipo)
        With par
          .Size = cmp.Dimensione
          .Scale = cmp.Decimali
          .Precision = cmp.Precisione
          .SourceColumn = cmp.Nome
          .Direction = ParameterDirection.Input
        End With
        parDel.Add(par)
      End If
    Next cmp
  End Sub
  Protected Overridable Sub ImpostaParametriUpdate() Implements iTabella.ImpostaParametriUpdate
    Dim par As New SqlParameter("@RETURN_VALUE", SqlDbType.Int)
    par.Direction = ParameterDirection.ReturnValue
    parUpd.Add(par)
    For Each cmp As CampoTabella In mCampiTabella
      par = New SqlParameter("@" & cmp.Nome, cmp.Tipo)
      With par
        .Size = cmp.Dimensione
        .Scale = cmp.Decimali
        .Precision = cmp.Precisione
        .SourceColumn = cmp.Nome
        ' ts is sent with the row's Original value and read back afterwards. Zero affected rows
        ' from this command is what raises the DBConcurrencyException handled in Salva.
        If cmp.Nome = "ts" Then
          .Direction = ParameterDirection.InputOutput
          .SourceVersion = DataRowVersion.Original
        Else
          .Direction = ParameterDirection.Input
        End If
      End With
      parUpd.Add(par)
    Next cmp
  End Sub
#End Region

End Class
