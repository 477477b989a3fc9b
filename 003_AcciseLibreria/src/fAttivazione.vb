' Dialog that shows an application identifier and collects an activation code typed by the user.
' The caller sets IdApplicazione and Titolo, shows the form, and reads Attivazione once the
' confirm button has been clicked.
Imports System
Imports System.Data.SqlClient

Public Class fAttivazione

#Region "Variabili private"
    Private mTitolo As String
    Private mIdApplicazione, mAttivazione As String
#End Region

#Region "Proprietà"

    Public ReadOnly Property Attivazione() As String
        Get
            Return mAttivazione
        End Get
    End Property
    Public Property IdApplicazione() As String
        Get
            Return mIdApplicazione
        End Get
        Set(ByVal pIdApplicazione As String)
            mIdApplicazione = pIdApplicazione
            ' The setter also copies the value into tbComputerID, so that field shows whatever was
            ' last assigned.
            tbComputerID.Text = mIdApplicazione
        End Set
    End Property

    Public Property Titolo() As String
        Get
            Return mTitolo
        End Get
        Set(ByVal pDesc As String)
            Me.mTitolo = pDesc
            ' The window caption follows the title.
            Me.Text = mTitolo
        End Set
    End Property
#End Region

    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click

        ' Attivazione stays Nothing unless this handler runs. It holds the text as it was at click
        ' time, and later edits to the box are not picked up.
        mAttivazione = tbAttivazione.Text

    End Sub

End Class
