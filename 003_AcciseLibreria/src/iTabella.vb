' Contract for a table class backed by SQL Server. It reads rows into a DataTable, saves changes
' back, and reports the save outcome as a DialogResult.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Interface iTabella
    Function EsisteRecord(ByVal rw As DataRow) As Boolean
    Function Leggi() As DataTable
    Function Leggi(ByVal AncheZero As Boolean) As DataTable
    ''' <summary>
    ''' Receives the SqlConnection that the table's adapter uses; the Imposta methods set up its key
    ''' and command parameters.
    ''' </summary>
    Sub PreparaAdapter(ByVal vCN As SqlConnection)
    Function Salva(ByVal vDT As DataTable) As DialogResult
    Sub ValoriParametriSelect()
    Sub ValoriParametriSelect(ByVal AncheZero As Boolean)
    Sub ImpostaChiavePrimaria()
    Sub ImpostaParametriSelect()
    Sub ImpostaParametriInsert()
    Sub ImpostaParametriDelete()
    Sub ImpostaParametriUpdate()
End Interface
