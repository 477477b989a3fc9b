' Runs a four-step wizard on one form, showing one panel at a time and setting the toolbar buttons
' for each step. CaricaPannelli must run first to register the panels and show step 1. Each later
' move goes through CambiaPannello, which also loads the movements, calculates guarantees or
' prepares the final data for the step it shows.
Imports Accise.Libreria
Partial Public Class fAccise
    Inherits System.Windows.Forms.Form

    Private Sub New()
        InitializeComponent()

        ' Aggiunge qualsiasi inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Chains to the private constructor so the designer controls exist before the application and
    ''' launch form are kept for later steps.
    ''' </summary>
    Public Sub New(ByVal vApp As cApplicazione, ByVal vFormAvvio As fAvvio)
        Me.New()

        mApp = vApp
        mFormAvvio = vFormAvvio
    End Sub

#Region "Pannelli"
    ''' <summary>
    ''' Holds the key of the visible panel; it stays 0 until CaricaPannelli sets it to 1.
    ''' </summary>
    Private PannelloCorrente As Integer = 0
    Private ElencoPannelli As New Dictionary(Of Integer, Panel)(3)

    ''' <summary>
    ''' Keys must run 1 to 4 in step order, because CambiaPannello moves by one and stops at Count;
    ''' a second call would throw on the duplicate keys from Dictionary.Add.
    ''' </summary>
    Private Sub CaricaPannelli()
        ElencoPannelli.Add(1, pParametri)
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pGaranzie)
        ElencoPannelli.Add(4, pRecordTesta)
        PannelloCorrente = 1
        ' A move of 0 keeps the step and only applies step 1's visibility and buttons.
        CambiaPannello(0)
    End Sub

    ''' <summary>
    ''' Only the sign of Spostamento counts, and the step is held between 1 and Count: at step 4, a
    ''' move of +1 keeps 4 and reruns its work.
    ''' </summary>
    Private Overloads Sub CambiaPannello(ByVal Spostamento As Integer)
        Me.Cursor = Cursors.WaitCursor
        If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then
            PannelloCorrente += 1
        End If
        If Spostamento < 0 And PannelloCorrente > 1 Then
            PannelloCorrente -= 1
        End If
        ' Only the current panel is shown and docked to fill the form; all the others are hidden.
        For Each cur As KeyValuePair(Of Integer, Panel) In ElencoPannelli
            If cur.Key = PannelloCorrente Then
                cur.Value.Visible = True
                cur.Value.Dock = DockStyle.Fill
            Else
                cur.Value.Visible = False
            End If
        Next

        Select Case PannelloCorrente
            Case 1
                btnAvanti.Enabled = True
                btnIndietro.Enabled = False

                btnNuovo.Enabled = True
                btnApri.Enabled = True
                btnSalva.Enabled = False
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = False
                tssAiuto.Text = ""

            Case 2
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True

                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = mApp.IntegratoConBusiness Or My.Settings.ImportaDaFileDiTesto
                btnGenera.Enabled = False
                btnStampa.Enabled = True
                tssAiuto.Text = "Movimentazione prodotti alcolici - Record 'C'"

                CaricaMovimenti(False)

            Case 3
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True

                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = mApp.IntegratoConBusiness Or My.Settings.ImportaDaFileDiTesto
                btnGenera.Enabled = False
                btnStampa.Enabled = True
                tssAiuto.Text = "Garanzia sulla circolazione - Record 'F'"

                CalcoloGaranzie(False)

            Case 4
                ' Guarantees are recalculated before the final data is prepared for the last step.
                RicalcolaGaranzie()

                btnAvanti.Enabled = False
                btnIndietro.Enabled = True

                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = True
                btnRileggi.Enabled = False
                btnStampa.Enabled = False

                ' Generation is offered only when the application is activated.
                If mApp.Attivata Then
                    btnGenera.Enabled = True
                Else
                    btnGenera.Enabled = False
                End If
                tssAiuto.Text = ""

                PreparaDatiFinali()
        End Select
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
