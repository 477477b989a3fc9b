' Startup form that picks which excise workflow to run. On load it builds one shared cApplicazione
' from the saved settings and checks the radio button that matches the stored management code. On
' click it sets the chosen code, adds a subtitle to the title and opens the matching form modally,
' passing it the shared object and this form. It then saves the code for the next launch and
' closes.
Imports Accise.Libreria
Public Class fAvvio


    ''' <summary>
    ''' Created in Load and handed to whichever dialog is opened, so Click depends on Load having
    ''' run first.
    ''' </summary>
    Dim mApp As cApplicazione

    Private Sub fAvvio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        mApp = New cApplicazione("Accise telematiche", My.Settings.IntegratoConBusiness, My.Settings.CartellaBusCFG)

        mApp.TipoGestione = My.Settings.TipoGestione
        mApp.Tracciato2012 = My.Settings.Tracciato2012
        ' This only ever switches the flag on, in 2012 or later. It is not written back to
        ' My.Settings.
        If mApp.Tracciato2012 = False And Today.Year >= 2012 Then mApp.Tracciato2012 = True
        Me.Text = mApp.Titolo
        ' Codes 6 to 9 and anything unknown fall to Case Else. For example, a stored 0 checks
        ' rbDepositiVino, so clicking without changing the choice saves 1.
        Select Case mApp.TipoGestione
            Case 1
                rbDepositiVino.Checked = True
            Case 2
                rbDepositiOli.Checked = True
            Case 3
                rbDepositiAlcool.Checked = True
            Case 4
                rbEsercentiAlcoli.Checked = True
            Case 5
                rbOperatoriProfessionali.Checked = True
            Case 10
                rbDAATelematico.Checked = True
            Case 11
                rbDAATelematicoRicezione.Checked = True
            Case 12
                rbDAATelematicoAnnullamento.Checked = True
            Case 13
                rbDAATelematicoCambioDestinazione.Checked = True
            Case Else
                rbDepositiVino.Checked = True
        End Select
    End Sub

    Private Sub btnAvvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvvio.Click
        ' If no button is checked, no dialog opens, but the code from Load is still saved and the
        ' form closes.
        If rbDepositiVino.Checked = True Then
            mApp.TipoGestione = 1
            ' Appended once, because mApp is created fresh on each load and this form closes
            ' afterwards.
            mApp.Titolo &= " - Depositari autorizzati settori alcoli (vino e altre bevande)"
            Dim m As New fAccise(mApp, Me)
            m.ShowDialog()
        ElseIf rbDepositiOli.Checked = True Then
            mApp.TipoGestione = 2
            mApp.Titolo &= " - Esercenti depositi commerciali di prodotti energetici"
            Dim m As New fDepositiOli(mApp, Me)
            m.ShowDialog()
        ElseIf rbDepositiAlcool.Checked = True Then
            mApp.TipoGestione = 3
            mApp.Titolo &= " - Depositari autorizzati settore alcoli"
            Dim m As New fDepositiAlcoli(mApp, Me)
            m.ShowDialog()
        ElseIf rbEsercentiAlcoli.Checked = True Then
            mApp.TipoGestione = 4
            mApp.Titolo &= " - Esercenti depositi commerciali settore alcoli"
            Dim m As New fEsercentiAlcoli(mApp, Me)
            m.ShowDialog()
        ElseIf rbOperatoriProfessionali.Checked = True Then
            mApp.TipoGestione = 5
            mApp.Titolo &= " - Operatori professionali e rappresentanti fiscali"
            ' Code 5 opens the same form as code 3; only TipoGestione differs between them.
            Dim m As New fDepositiAlcoli(mApp, Me)
            m.ShowDialog()
        ElseIf rbDAATelematico.Checked = True Then
            mApp.TipoGestione = 10
            mApp.Titolo &= " - Preparazione DAA"
            Dim m As New fDAA(mApp, Me)
            m.ShowDialog()
        ElseIf rbDAATelematicoRicezione.Checked = True Then
            mApp.TipoGestione = 11
            mApp.Titolo &= " - Rapporto ricezione DAA"
            Dim m As New fRicDAA(mApp, Me)
            m.ShowDialog()
        ElseIf rbDAATelematicoAnnullamento.Checked = True Then
            mApp.TipoGestione = 12
            mApp.Titolo &= " - Annullamento DAA"
            Dim m As New fAnnullaDAA(mApp, Me)
            m.ShowDialog()
        ElseIf rbDAATelematicoCambioDestinazione.Checked = True Then
            mApp.TipoGestione = 13
            mApp.Titolo &= " - Cambio destinazione DAA"
            Dim m As New fCambioDestinazioneDAA(mApp, Me)
            m.ShowDialog()
        End If
        ' This runs after ShowDialog returns, so the choice is remembered whatever the dialog did.
        My.Settings.TipoGestione = mApp.TipoGestione
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
