Imports Accise.Libreria

''' <summary>
''' Rules of the library that the program's jobs rest on.
''' </summary>
Public Class LibreriaTest

    ''' <summary>
    ''' cTabella builds its command parameters from the field list that spxm_TrovaCampiTabella
    ''' returns, whose types are SQL Server's system type ids (sys.types).
    ''' </summary>
    <Fact>
    Public Sub TipoCampo_TraduceITipiDiSqlServer()
        Assert.Equal(SqlDbType.NVarChar, cDB.TipoCampo(231))
        Assert.Equal(SqlDbType.Timestamp, cDB.TipoCampo(189))
        Assert.Equal(SqlDbType.Decimal, cDB.TipoCampo(108))
        Assert.Equal(SqlDbType.Decimal, cDB.TipoCampo(106))
        Assert.Equal(SqlDbType.Int, cDB.TipoCampo(56))
        Assert.Equal(SqlDbType.DateTime, cDB.TipoCampo(61))
    End Sub

    ''' <summary>
    ''' The licence check asks for an activation code against this machine's id, and neither a
    ''' closed dialog nor a wrong code activates the program.
    ''' </summary>
    <Fact>
    Public Sub Attivazione_RifiutaCodiceErratoOAssente()
        For Each Codice In {Nothing, "00-00-BE-00-00-FE-00-00"}
            Using Risposta As New RispostaAutomatica(Codice)
                Dim App As New cApplicazione("Accise telematiche", "N", "")
                Assert.False(App.Attivata)
                Assert.StartsWith("{", Risposta.IdMostrato)
            End Using
        Next
    End Sub

End Class
