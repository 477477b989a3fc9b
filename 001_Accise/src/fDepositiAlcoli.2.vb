' Runs the form as an eight-step wizard: each step is a panel, only one is visible at a time, and
' navigation moves one step forward or back. Each step sets which toolbar buttons are enabled,
' sets the status-bar help text and calls its own preparation routine. CaricaPannelli must run
' before any call to CambiaPannello, because it fills the panel dictionary and sets the starting
' step. The public constructor sets mApp, which the navigation code reads later.
Imports Accise.Libreria

Partial Public Class fDepositiAlcoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One-based key into ElencoPannelli for the visible step; it stays 0 until CaricaPannelli sets
    ''' it to 1.
    ''' </summary>
    Private PannelloCorrente As Integer = 0
    ''' <summary>
    ''' The 3 is only an initial capacity; the dictionary grows to hold the eight panels that
    ''' CaricaPannelli adds.
    ''' </summary>
    Private ElencoPannelli As New Dictionary(Of Integer, Panel)(3)

    Private Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Chains to the private constructor so the designer controls exist before the application and
    ''' start form are stored.
    ''' </summary>
    Public Sub New(ByVal vApp As Libreria.cApplicazione, ByVal vFormAvvio As fAvvio)

        ' Chiamata richiesta da Progettazione Windows Form.
        Me.New()

        ' CambiaPannello reads IntegratoConBusiness and Attivata from this object, so it must be
        ' set before navigation starts.
        mApp = vApp

        mFormAvvio = vFormAvvio

    End Sub

    Private Sub CaricaPannelli()
        'Carica i Pannelli: Parametri [1], Movimentazione Prodotto [C] [2], Riepilogo crediti e I riaccrediti [D] [3], 
        'Riepilogo dell'Accisa [E] [4], Garanzie sulla circolazione [F] [5], Movimentazione contrassegni di stato [G] [6], Ravvedimento [R] [7], Dati Finali [8]
        ElencoPannelli.Add(1, pParametri)
        ' Dictionary.Add throws on a duplicate key, so CaricaPannelli can run only once per form
        ' instance.
        ElencoPannelli.Add(2, pMovimenti)
        ElencoPannelli.Add(3, pMovimentiD)
        ElencoPannelli.Add(4, pMovimentiE)
        ElencoPannelli.Add(5, pGaranzie)
        ElencoPannelli.Add(6, pMovimentiG)
        ElencoPannelli.Add(7, pMovimentiR)
        ElencoPannelli.Add(8, pRecordTesta)

        PannelloCorrente = 1

        ' A shift of 0 leaves the index at 1, so this call only shows the first panel and applies
        ' its button states.
        CambiaPannello(0)

    End Sub

    Private Sub CambiaPannello(ByVal Spostamento As Integer)
        Me.Cursor = Cursors.WaitCursor

        ' The index moves by exactly one whatever the size of Spostamento, and it is clamped at
        ' both ends. For example, a shift of +1 on step 8 leaves it at 8, and a shift of -1 on
        ' step 1 leaves it at 1.
        If Spostamento > 0 And PannelloCorrente < ElencoPannelli.Count Then
            PannelloCorrente += 1
        End If

        If Spostamento < 0 And PannelloCorrente > 1 Then
            PannelloCorrente -= 1
        End If

        ' Every panel except the current one is hidden, so only the filled panel shows in the
        ' shared area.
        For Each vPannello As KeyValuePair(Of Integer, Panel) In ElencoPannelli
            If vPannello.Key = PannelloCorrente Then
                vPannello.Value.Visible = True
                vPannello.Value.Dock = DockStyle.Fill
            Else
                vPannello.Value.Visible = False
            End If
        Next

        ' Avanti is disabled only on step 8, and Indietro only on step 1.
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

            Case 2 'Movimentazione prodotti alcolici - Record 'C'
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                ' Rileggi can be enabled only on steps 2 and 5, and only when the application
                ' reports business integration.
                btnRileggi.Enabled = mApp.IntegratoConBusiness
                btnGenera.Enabled = False
                btnStampa.Enabled = True

                tssAiuto.Text = "Movimentazione prodotti alcolici - Record 'C'"

                ' Each step's routine runs every time the step is entered, including when it is
                ' reached again with Indietro.
                CaricaMovimenti(False)

            Case 3 'Riepilogo crediti e I riaccrediti - Record 'D'
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = False

                tssAiuto.Text = "Riepilogo crediti e riaccrediti - Record 'D'"

                PreparaRiepilogoCreditiRiaccrediti(False)

            Case 4 'Riepilogo dell'Accisa - Record 'E'
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = False

                tssAiuto.Text = "Riepilogo dell'accisa - Record 'E'"

                PreparaRiepilogoAccisa(False)

            Case 5 'Garanzia sulla circolazione - Record 'F'
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = mApp.IntegratoConBusiness
                btnGenera.Enabled = False
                btnStampa.Enabled = True

                tssAiuto.Text = "Garanzia sulla circolazione - Record 'F'"

                CalcoloGaranzie(False)

            Case 6 'Movimentazione contrassegni di stato - Record 'G'
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = False

                tssAiuto.Text = "Movimentazione contrassegni di stato - Record 'G'"

                PreparaContrassegni(False)

            Case 7 'Ravvedimento - Record 'R'
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = False
                btnRileggi.Enabled = False
                btnGenera.Enabled = False
                btnStampa.Enabled = True

                tssAiuto.Text = "Ravvedimento - Record 'R'"

                PreparaRavvedimenti(False)

            Case 8
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                btnNuovo.Enabled = False
                btnApri.Enabled = False
                btnSalva.Enabled = True
                btnRileggi.Enabled = False
                btnStampa.Enabled = False

                ' Genera can be enabled only on the final step, and only when the application is
                ' activated.
                If mApp.Attivata Then btnGenera.Enabled = True Else btnGenera.Enabled = False

                tssAiuto.Text = ""

                PreparaDatiFinali()


        End Select

        ' The normal cursor comes back only after the step's preparation routine returns.
        Me.Cursor = Cursors.Default
    End Sub


End Class
