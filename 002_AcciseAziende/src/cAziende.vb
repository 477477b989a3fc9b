' Gives access to the Aziende table through the cTabella base. The constructor sets the table
' name, reads its fields over the given connection, builds the key and the select, insert, update
' and delete parameters, and only then prepares the adapter.
Imports Accise.Aziende.My.Resources
Imports Accise.Libreria
Imports System.Data.SqlClient

Public Class cAziende
  Inherits cTabella

  Public Sub New(ByVal vCN As SqlClient.SqlConnection)
    NomeTabella="Aziende"
    '
    ' Trova i criteri della tabella
    '
    cDB.TrovaCampiTabella(vCN, NomeTabella, CampiTabella)
    '
    ' Imposta i parametri comuni
    '
    ImpostaChiavePrimaria()
    ImpostaParametriSelect()
    
    ImpostaParametriInsert()
    ImpostaParametriUpdate()
    ImpostaParametriDelete()
    
    PreparaAdapter(vCN)
  End Sub

  
  Protected Overrides Sub ValoriParametriSelect(ByVal AncheZero As Boolean)
    ' The select key is always cleared to an empty string, whatever AncheZero is.
    cmdSel.Parameters("@AzCodaz").Value = ""
  End Sub

End Class
