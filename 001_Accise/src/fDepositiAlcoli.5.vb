' Part of a Windows Forms form that saves and restores six working lists (C, D, E, F, G, R) as
' temporary XML files in the application's XML folder, and handles the buttons that save, reload,
' reset, print and generate the file. SalvaSituazione writes each non-empty list under its own
' root element; only the C file also carries the period dates as attributes. RicaricaSituazione
' reads each file back, turns every descendant element into a record, replaces the list and
' redraws its grid. Registry combo boxes and text boxes copy office, year and protocol number into
' DatiRegistro entries: the main controls target the entry of the selected register type, the G
' controls the "XG" entry. The delete buttons remove the current row of each grid's binding source
' after the user confirms.
Imports System.Linq
Imports Accise.Libreria
Imports Accise.Libreria.Funzioni
Imports System.Xml
Imports System.Xml.Linq
Imports System.IO
Imports System.Collections.Generic
Partial Public Class fDepositiAlcoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes one file per list. Each file is deleted first and written again only when its list
    ''' holds at least one record, so an empty or Nothing list leaves no file on disk.
    ''' </summary>
    Private Sub SalvaSituazione()
        Dim sdMovimentiC As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim sdMovimentiE As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiE.xml")
        Dim sdMovimentiD As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiD.xml")
        Dim sdMovimentiF As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")
        Dim sdMovimentiG As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiG.xml")
        Dim sdMovimentiR As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiR.xml")


        ' Parameters are saved before the lists, even when every list is empty.
        SalvaParametri()

        ' Deleting up front matters on reload: with no file, RicaricaSituazione leaves that list
        ' as it is in memory instead of clearing it.
        If File.Exists(sdMovimentiC) Then
            File.Delete(sdMovimentiC)
        End If
        If MovimentiC IsNot Nothing AndAlso MovimentiC.Count > 0 Then
            ' XmlWriter.Create truncates or creates the file at this path. The Using block
            ' disposes the writer even if a PreparaXML call throws, which can leave a partial
            ' file.
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiC)
                sw.WriteStartDocument(True) ' Scrive il tag di apertura 
                sw.WriteStartElement("Movimenti")
                ' Dates are written in the current culture's short format and read back with
                ' DateTime.Parse, so the round trip relies on the same culture settings when the
                ' file is loaded.
                sw.WriteAttributeString("DataInizio", dtpDataInizio.Value.ToShortDateString)
                sw.WriteAttributeString("DataFine", dtpDataFine.Value.ToShortDateString)

                ' Each record writes its own XML through PreparaXML, with the writer positioned
                ' inside the open root element; the element layout is defined by the record class.
                For Each Mov As tmpMovimenti In MovimentiC
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
                sw.Close()
            End Using
        End If

        ' Guarantees file: same pattern as the C file, root "Garanzie", no date attributes.
        If File.Exists(sdMovimentiF) Then
            File.Delete(sdMovimentiF)
        End If
        If MovimentiF IsNot Nothing AndAlso MovimentiF.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiF)
                sw.WriteStartDocument(True) ' Scrive il tag di apertura 
                sw.WriteStartElement("Garanzie")

                For Each Mov As tmpGaranzie In MovimentiF
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
                sw.Close()
            End Using
        End If

        ' Ravvedimenti file for list R, written the same way.
        If File.Exists(sdMovimentiR) Then
            File.Delete(sdMovimentiR)
        End If
        If MovimentiR IsNot Nothing AndAlso MovimentiR.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiR)
                sw.WriteStartDocument(True) ' Scrive il tag di apertura 
                sw.WriteStartElement("Ravvedimenti")

                For Each Mov As tmpMovimentoR In MovimentiR
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
                sw.Close()
            End Using
        End If

        ' List E goes under root "RiepilogoAccisa".
        If File.Exists(sdMovimentiE) Then
            File.Delete(sdMovimentiE)
        End If
        If MovimentiE IsNot Nothing AndAlso MovimentiE.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiE)
                sw.WriteStartDocument(True) ' Scrive il tag di apertura 
                sw.WriteStartElement("RiepilogoAccisa")

                For Each Mov As tmpMovimentoE In MovimentiE
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
                sw.Close()
            End Using
        End If

        ' List D goes under root "RiepilogoCreditiRiaccrediti".
        If File.Exists(sdMovimentiD) Then
            File.Delete(sdMovimentiD)
        End If
        If MovimentiD IsNot Nothing AndAlso MovimentiD.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiD)
                sw.WriteStartDocument(True) ' Scrive il tag di apertura 
                sw.WriteStartElement("RiepilogoCreditiRiaccrediti")

                For Each Mov As tmpMovimentoD In MovimentiD
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
                sw.Close()
            End Using
        End If

        ' List G goes under root "Contrassegni"; it is the last of the six files.
        If File.Exists(sdMovimentiG) Then
            File.Delete(sdMovimentiG)
        End If
        If MovimentiG IsNot Nothing AndAlso MovimentiG.Count > 0 Then
            Using sw As XmlWriter = XmlWriter.Create(sdMovimentiG)
                sw.WriteStartDocument(True) ' Scrive il tag di apertura 
                sw.WriteStartElement("Contrassegni")

                For Each Mov As tmpMovimentoG In MovimentiG
                    Mov.PreparaXML(sw)
                Next
                sw.WriteEndElement()
                sw.WriteEndDocument()
                sw.Close()
            End Using
        End If

    End Sub
    ''' <summary>
    ''' Mirror of SalvaSituazione, using the same six file names. Each file is read independently,
    ''' so a missing file affects only its own list and grid.
    ''' </summary>
    Private Sub RicaricaSituazione()
        Dim sdMovimentiC As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiC.xml")
        Dim sdMovimentiE As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiE.xml")
        Dim sdMovimentiD As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiD.xml")
        Dim sdMovimentiF As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiF.xml")
        Dim sdMovimentiG As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiG.xml")
        Dim sdMovimentiR As String = IO.Path.Combine(mApp.CartellaXML, "tmpMovimentiR.xml")


        ' Only the C file restores the period; if it is absent, the date pickers keep their
        ' current values.
        If File.Exists(sdMovimentiC) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiC)

            ' Attribute returns Nothing when the attribute is absent, so reading Value then
            ' throws. The C file must have been written by SalvaSituazione with both attributes.
            dtpDataInizio.Value = DateTime.Parse(xRadice.Attribute("DataInizio").Value)
            dtpDataFine.Value = DateTime.Parse(xRadice.Attribute("DataFine").Value)
            ' A new list replaces the old one rather than appending to it, so reloading twice does
            ' not duplicate records.
            MovimentiC = New List(Of tmpMovimenti)
            ' Descendants yields elements at every depth, not only the root's direct children.
            ' Each yielded element, nested or not, is passed to the record constructor.
            For Each xRecord As XElement In xRadice.Descendants
                MovimentiC.Add(New tmpMovimenti(xRecord))
            Next
            ' The grid is rebuilt only after the list is complete, so it binds to the reloaded
            ' records.
            PreparaGrigliaMovimenti()
        End If

        ' The guarantees list and grid are restored the same way, but without dates.
        If File.Exists(sdMovimentiF) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiF)
            MovimentiF = New List(Of tmpGaranzie)
            For Each xRecord As XElement In xRadice.Descendants
                MovimentiF.Add(New tmpGaranzie(xRecord))
            Next
            PreparaGrigliaGaranzie()
        End If


        ' List R is restored, then the ravvedimenti grid is redrawn.
        If File.Exists(sdMovimentiR) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiR)
            MovimentiR = New List(Of tmpMovimentoR)
            For Each xRecord As XElement In xRadice.Descendants
                MovimentiR.Add(New tmpMovimentoR(xRecord))
            Next
            PreparaGrigliaRavvedimenti()
        End If

        ' List E is restored, then the excise summary grid is redrawn.
        If File.Exists(sdMovimentiE) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiE)
            MovimentiE = New List(Of tmpMovimentoE)
            For Each xRecord As XElement In xRadice.Descendants
                MovimentiE.Add(New tmpMovimentoE(xRecord))
            Next
            PreparaGrigliaRiepilogoAccisa()
        End If

        ' List D is restored, then the credits and refunds grid is redrawn.
        If File.Exists(sdMovimentiD) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiD)
            MovimentiD = New List(Of tmpMovimentoD)
            For Each xRecord As XElement In xRadice.Descendants
                MovimentiD.Add(New tmpMovimentoD(xRecord))
            Next
            PreparaGrigliaRiepilogoCreditiRiaccrediti()
        End If

        ' List G is restored, then the contrassegni grid is redrawn.
        If File.Exists(sdMovimentiG) Then
            Dim xRadice As XElement = XElement.Load(sdMovimentiG)
            MovimentiG = New List(Of tmpMovimentoG)
            For Each xRecord As XElement In xRadice.Descendants
                MovimentiG.Add(New tmpMovimentoG(xRecord))
            Next
            PreparaGrigliaContrassegni()
        End If

    End Sub
    ''' <summary>
    ''' The default button is the second one (No), so pressing Enter does not start file generation.
    ''' </summary>
    Private Sub btnGenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenera.Click
        If Messaggio("Preparare il file telematico.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            GeneraFile()
        End If
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        ' Moves one panel back; CambiaPannello takes the step as a signed offset.
        Call CambiaPannello(-1)
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        ' Moves one panel forward.
        Call CambiaPannello(1)
    End Sub

    ''' <summary>
    ''' The confirmation message appears only after SalvaSituazione returns; an exception while
    ''' writing skips it.
    ''' </summary>
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If Messaggio("Salvare i dati su disco per elaborazioni successive.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            Call SalvaSituazione()
            Messaggio("Dati salvati.", mApp.Titolo)
        End If

    End Sub

    ''' <summary>
    ''' The reload action depends on the visible panel. Panel 2 reloads movements from Business,
    ''' panel 5 recalculates guarantees from the movements, and any other panel does nothing.
    ''' </summary>
    Private Sub btnRileggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRileggi.Click
        If PannelloCorrente = 2 Then
            If Messaggio("Aggiornare i movimenti rileggendo i dati da Business.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                CaricaMovimenti(True)
            End If
        ElseIf PannelloCorrente = 5 Then
            If Messaggio("Aggiornare le garanzie rileggendo i movimenti.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                CalcoloGaranzie(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when list C exists; with no C list everything is reset without
    ''' asking, even if other lists hold data.
    ''' </summary>
    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        If MovimentiC Is Nothing = False Then
            If Messaggio("Azzerare i movimenti.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
                MovimentiC = Nothing
                MovimentiD = Nothing
                MovimentiE = Nothing
                MovimentiF = Nothing
                MovimentiG = Nothing
                MovimentiR = Nothing
                dtpDataElaborazione.Value = DateTime.Today
                ' Subtracting (day - 1) days gives day 1 of the current month; for example, on day
                ' 17 the code adds -16 days.
                dtpDataInizio.Value = DateTime.Today.AddDays((DateTime.Today.Day - 1) * -1)
                ' Going to the first of the next month and stepping back one day gives the last
                ' day of the start month, whatever its length. From day 1 of a 30-day month, the
                ' result is day 30.
                dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
            End If
        Else
            MovimentiC = Nothing
            MovimentiD = Nothing
            MovimentiE = Nothing
            MovimentiF = Nothing
            MovimentiG = Nothing
            MovimentiR = Nothing
            dtpDataElaborazione.Value = DateTime.Today
            dtpDataInizio.Value = DateTime.Today.AddDays((DateTime.Today.Day - 1) * -1)
            dtpDataFine.Value = dtpDataInizio.Value.AddMonths(1).AddDays(-1)
        End If
    End Sub

    ''' <summary>
    ''' Reloading overwrites the period and every list that has a saved file; lists without a file
    ''' stay as they are.
    ''' </summary>
    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click
        If Messaggio("Ricaricare i dati salvati in precedenza.", mApp.Titolo, MessageBoxIcon.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, False, 0) = Windows.Forms.DialogResult.Yes Then
            Call RicaricaSituazione()
        End If
    End Sub

    ''' <summary>
    ''' The report always receives the C, F and R lists and the register header; panel 2, 5 or 7
    ''' decides which report it shows. On any other panel, TipoReport and Titolo are not set here.
    ''' </summary>
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Dim fRep As New fReport
        fRep.bsMovimentiC.DataSource = MovimentiC
        fRep.bsMovimentiF.DataSource = MovimentiF
        fRep.BSMovimentiR.DataSource = MovimentiR
        fRep.DataInizio = dtpDataInizio.Value.Date
        fRep.DataFine = dtpDataFine.Value.Date
        fRep.Ditta = tbDenominazione.Text
        fRep.CodiceAccisa = tbCodiceAccisa.Text
        ' With no office selected, SelectedValue can be Nothing, so an empty string is passed
        ' instead of calling ToString on it.
        If cbUfficioRegistro.SelectedIndex = -1 Then
            fRep.Ufficio = ""
        Else
            fRep.Ufficio = cbUfficioRegistro.SelectedValue.ToString
        End If
        fRep.ProtocolloRegistro = tbNumProtocollo.Text
        fRep.AnnoRegistro = tbAnnoProtocollo.Text
        If PannelloCorrente = 2 Then
            fRep.TipoReport = "C"
            fRep.Titolo = "Movimentazione prodotti alcolici"
        ElseIf PannelloCorrente = 5 Then
            fRep.TipoReport = "F"
            fRep.Titolo = "Garanzia sulla circolazione"
        ElseIf PannelloCorrente = 7 Then
            fRep.TipoReport = "R"
            fRep.Titolo = "Ravvedimento"
        End If
        fRep.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is disposed explicitly here.
        fRep.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the office, year and number boxes from the DatiRegistro entry of the selected type; if
    ''' several entries match, the last one wins. Setting cbUfficioRegistro.SelectedValue raises its
    ''' SelectedIndexChanged, which writes the same code back into the entry. Any exception ends the
    ''' loop silently, and values already assigned stay in place.
    ''' </summary>
    Private Sub cbTipoRegistro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRegistro.SelectedIndexChanged
        Try
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    If reg.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        cbUfficioRegistro.SelectedValue = reg.CodiceUfficio
                        tbAnnoProtocollo.Text = reg.AnnoProtocollo.ToString
                        tbNumProtocollo.Text = reg.NumeroProtocollo
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The "&gt; ''" comparison passes only non-empty text. Every entry whose type matches gets the
    ''' new office code, so the change is held in DatiRegistri and not only in the combo box.
    ''' </summary>
    Private Sub cbUfficioRegistro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUfficioRegistro.SelectedIndexChanged
        If cbUfficioRegistro.SelectedValue IsNot Nothing AndAlso cbUfficioRegistro.SelectedValue.ToString > "" Then
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    ' This line reads cbTipoRegistro.SelectedValue with no Nothing check, unlike
                    ' its own SelectedValue above.
                    If reg.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        reg.CodiceUfficio = cbUfficioRegistro.SelectedValue.ToString
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after tbAnnoProtocollo_Validating has turned an empty box into "0", so an empty year is
    ''' stored as 0. Text that is not a whole number is not stored.
    ''' </summary>
    Private Sub tbAnnoProtocollo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAnnoProtocollo.Validated
        If tbAnnoProtocollo.Text > "" Then
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    If reg.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        Dim anno As Integer
                        ' A failed parse leaves the entry's current year unchanged.
                        If Integer.TryParse(tbAnnoProtocollo.Text, anno) Then reg.AnnoProtocollo = anno
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The protocol number is stored as text with no parsing. An empty box is skipped, so clearing
    ''' it keeps the previously stored number.
    ''' </summary>
    Private Sub tbNumProtocollo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumProtocollo.Validated
        If tbNumProtocollo.Text > "" Then
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    If reg.TipoRegistro = cbTipoRegistro.SelectedValue.ToString Then
                        reg.NumeroProtocollo = tbNumProtocollo.Text
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The event is never cancelled, so focus can always leave the box; its only effect is
    ''' replacing empty text with "0" before Validated runs.
    ''' </summary>
    Private Sub tbAnnoProtocollo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAnnoProtocollo.Validating
        If tbAnnoProtocollo.Text = "" Then
            tbAnnoProtocollo.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the G year box, so tbAnnoProtocolloG_Validated then stores 0 in the "XG"
    ''' entry.
    ''' </summary>
    Private Sub tbAnnoProtocolloG_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAnnoProtocolloG.Validating
        If tbAnnoProtocolloG.Text = "" Then
            tbAnnoProtocolloG.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The G controls always target the "XG" entry, whatever register type cbTipoRegistro shows.
    ''' </summary>
    Private Sub cbUfficioG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUfficioG.SelectedIndexChanged
        If cbUfficioG.SelectedValue IsNot Nothing AndAlso cbUfficioG.SelectedValue.ToString > "" Then
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    If reg.TipoRegistro = "XG" Then
                        reg.CodiceUfficio = cbUfficioG.SelectedValue.ToString
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the G year in the "XG" entry only when the text parses as an Integer.
    ''' </summary>
    Private Sub tbAnnoProtocolloG_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAnnoProtocolloG.Validated
        If tbAnnoProtocolloG.Text > "" Then
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    If reg.TipoRegistro = "XG" Then
                        Dim anno As Integer
                        If Integer.TryParse(tbAnnoProtocolloG.Text, anno) Then reg.AnnoProtocollo = anno
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the G protocol number as text in the "XG" entry; an empty box keeps the previous
    ''' number.
    ''' </summary>
    Private Sub tbNumeroProtocolloG_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumeroProtocolloG.Validated
        If tbNumeroProtocolloG.Text > "" Then
            If DatiRegistri Is Nothing = False Then
                For Each reg As DatiRegistro In DatiRegistri
                    If reg.TipoRegistro = "XG" Then
                        reg.NumeroProtocollo = tbNumeroProtocolloG.Text
                    End If
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' RemoveCurrent removes the selected row from the binding source's list, and EndEdit then
    ''' commits any pending edit. With no current row, RemoveCurrent throws.
    ''' </summary>
    Private Sub BNMovimentiDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNMovimentiDeleteItem.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSMovimenti.RemoveCurrent()
            BSMovimenti.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' The same confirm-and-remove pattern, applied to the guarantees grid through BSGaranzie.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSGaranzie.RemoveCurrent()
            BSGaranzie.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Removes the current record of list D's grid after confirmation.
    ''' </summary>
    Private Sub BNDElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNDElimina.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSMovimentoD.RemoveCurrent()
            BSMovimentoD.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Removes the current record of list E's grid after confirmation.
    ''' </summary>
    Private Sub BNEElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNEElimina.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSMovimentoE.RemoveCurrent()
            BSMovimentoE.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Removes the current record of list G's grid after confirmation.
    ''' </summary>
    Private Sub BNGElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNGElimina.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSMovimentoG.RemoveCurrent()
            BSMovimentoG.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Removes the current record of list R's grid after confirmation.
    ''' </summary>
    Private Sub BNRElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNRElimina.Click
        If MessageBox.Show("Eliminare il record?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSMovimentoR.RemoveCurrent()
            BSMovimentoR.EndEdit()
        End If
    End Sub

End Class
