''' <summary>
''' Builds literal text for SQL statements: ODBC date, time and timestamp escape literals from a
''' DateTime, each field zero-padded, and quoted string literals.
''' </summary>
Module Strutture
    Function ToODBCDataString(ByVal pData As DateTime) As String
        Dim vRis As String = ""
        vRis = "{d'"
        ' Year is padded to four digits and month and day to two, so 5 March 2024 gives
        ' {d'2024-03-05'}.
        vRis += pData.Year.ToString("0000") & "-"
        vRis += pData.Month.ToString("00") & "-"
        vRis += pData.Day.ToString("00") & "'}"
        Return vRis
    End Function

    Function ToODBCTimeString(ByVal pData As DateTime) As String
        Dim vRis As String = ""
        vRis = "{t'"
        vRis += pData.Hour.ToString("00") & ":"
        vRis += pData.Minute.ToString("00") & ":"
        ' Milliseconds follow a dot, padded to three digits, so 9:05:07.042 gives
        ' {t'09:05:07.042'}.
        vRis += pData.Second.ToString("00") & "."
        vRis += pData.Millisecond.ToString("000") & "'}"
        Return vRis
    End Function

    Function ToODBCDateTimeString(ByVal pData As DateTime) As String
        Dim vRis As String = ""
        vRis = "{ts'"
        vRis += pData.Year.ToString("0000") & "-"
        vRis += pData.Month.ToString("00") & "-"
        vRis += pData.Day.ToString("00") & " "
        vRis += pData.Hour.ToString("00") & ":"
        vRis += pData.Minute.ToString("00") & ":"
        vRis += pData.Second.ToString("00") & "."
        vRis += pData.Millisecond.ToString("000") & "'}"
        Return vRis
    End Function

    Function ToSQLString(ByVal pStringa As String) As String
        Dim vRis As String = ""
        vRis = "'"
        ' Doubling each single quote keeps it inside the literal: it's becomes 'it''s'. A Nothing
        ' argument throws here.
        vRis &= pStringa.Replace("'", "''")
        vRis &= "'"
        Return vRis
    End Function
End Module
