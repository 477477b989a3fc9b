Imports Accise.Libreria
Imports System.Data.Linq
Imports System.Collections.Generic
Imports Aziende.BusinessLogic
Imports Accise.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fDAA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents tbTrasportoInformazioniAggiuntiveC067 As System.Windows.Forms.TextBox
    Friend WithEvents cbLinguaTrasportoInformazioniAggiuntiveC067 As System.Windows.Forms.ComboBox
    Friend WithEvents Label124 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private declarations below. It
    ''' is Nothing until assigned.
    ''' </summary>
    Dim mApp As Libreria.cApplicazione
    Private mFormAvvio As fAvvio

    Private AliquotaConfronto As AliquoteAccise
    ''' <summary>
    ''' This is Nothing until assigned; reading or adding to it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private ElencoCombo As List(Of ComboBox)
    ''' <summary>
    ''' An ArrayList holds its items as Object, so each read needs a cast, and an item of the wrong
    ''' type fails only at run time.
    ''' </summary>
    Private ElencoTabelle As ArrayList
    Private Prodotto As stProdotto
    ''' <summary>
    ''' Empty until the first import of the shipments file, which replaces it. A List keeps
    ''' insertion order and allows duplicates, so nothing here stops the same entry appearing twice.
    ''' </summary>
    Private ProdottoTesto As New List(Of cProdottoTesto)

End Class
