Imports System
Imports System.Text

Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Management

Public Class cProtezione
    ''' <summary>
    ''' Returns True when the code saved in My.Settings.Attivazione decodes to this machine's
    ''' identifier. Otherwise it shows fAttivazione with the identifier. If the code typed there
    ''' decodes to the same identifier, it is saved so later runs skip the dialog; a mismatch or an
    ''' empty entry returns False and saves nothing.
    ''' </summary>
    Public Shared Function AttivaProcedura() As Boolean
        Dim Attivata As Boolean = False
        Dim maAttivazione As String = My.Settings.Attivazione
        Dim maCifraCodice As String = ""
        Dim idApplicazione As String = ""
        Dim Attivazione As String = ""
        Dim mDecifraCodice As String = ""
        idApplicazione = IdUnivocoComputer()
        If maAttivazione > "" Then
            maCifraCodice = DecifraStringa(maAttivazione)
        End If
        If maCifraCodice = idApplicazione Then
            Attivata = True
        Else
            Using F As New fAttivazione
                F.Titolo = "Attivazione procedura"
                F.IdApplicazione = idApplicazione
                ' The dialog is modal, so Attivazione is read after it closes and before Using
                ' disposes the form.
                F.ShowDialog()
                Attivazione = F.Attivazione
            End Using
            If Attivazione > "" Then
                mDecifraCodice = DecifraStringa(Attivazione)
                If mDecifraCodice = idApplicazione Then
                    Attivata = True

                    My.Settings.Attivazione = Attivazione
                    My.Settings.Save()
                End If
            End If

        End If
        Return Attivata
    End Function
    ''' <summary>
    ''' Joins WMI values into one identifier, each followed by "|": every processor's ProcessorID,
    ''' the MAC of every physical network adapter without colons, then the first disk's
    ''' SerialNumber. Each query has its own Try with an empty Catch, so a failing query or a
    ''' missing property only cuts that query short.
    ''' </summary>
    Private Shared Function IdUnivocoComputer() As String
        Dim Ris As String = ""

        Dim mMangementObject As ManagementObject

        Try
            Using mSearcher As New ManagementObjectSearcher("Select * From Win32_Processor")
                Dim mCollection As ManagementObjectCollection = mSearcher.Get()
                For Each mMangementObject In mCollection
                    Ris = Ris & mMangementObject("ProcessorID").ToString & "|"
                Next

                mCollection.Dispose()
                mCollection = Nothing
                mMangementObject = Nothing
            End Using
        Catch ex As Exception

        End Try

        Try
            Using mSearcher As New ManagementObjectSearcher("Select * From Win32_NetworkAdapter")
                Dim mCollection As ManagementObjectCollection = mSearcher.Get()
                For Each mMangementObject In mCollection
                    If Convert.ToBoolean(mMangementObject("PhysicalAdapter")) Then
                        Ris = Ris & mMangementObject("MACAddress").ToString.Replace(":", "") & "|"
                    End If
                Next

                mCollection.Dispose()
                mCollection = Nothing
                mMangementObject = Nothing
            End Using
        Catch ex As Exception

        End Try

        Try
            Using mSearcher As New ManagementObjectSearcher("Select * From Win32_DiskDrive")
                Dim mCollection As ManagementObjectCollection = mSearcher.Get()
                For Each mMangementObject In mCollection
                    ' Exit For keeps only the first disk returned, and every "20" substring is
                    ' removed from its serial.
                    Ris = Ris & mMangementObject("SerialNumber").ToString.Replace("20", "") & "|"
                    Exit For
                Next

                mCollection.Dispose()
                mCollection = Nothing
                mMangementObject = Nothing
            End Using
        Catch ex As Exception

        End Try

        ' When fewer than 20 characters were gathered, the operating system's SerialNumber without
        ' dashes is appended as well.
        If Ris.Length < 20 Then
            Try
                Using mSearcher As New ManagementObjectSearcher("Select * From Win32_OperatingSystem")
                    Dim mCollection As ManagementObjectCollection = mSearcher.Get
                    For Each mMangementObject In mCollection
                        Ris = Ris & mMangementObject("SerialNumber").ToString.Replace("-", "") & "|"
                        Exit For
                    Next

                    mCollection.Dispose()
                    mCollection = Nothing
                    mMangementObject = Nothing
                End Using
            Catch ex As Exception

            End Try

        End If

        ' Drops the final "|" and wraps the rest in braces, so "A|B|" becomes "{A|B}"; an empty
        ' result is returned empty.
        If Ris.EndsWith("|") Then
            Ris = "{" & Ris.Substring(0, Ris.Length - 1) & "}"
        End If

        Return Ris

    End Function
    ''' <summary>
    ''' Writes the text into an array of random bytes and returns it as hex pairs joined by "-", the
    ''' form DecifraStringa reads back. The length and each character are stored as 255 minus their
    ''' value in fixed slots.
    ''' </summary>
    Private Shared Function CifraStringa(ByVal StringaDaCifrare As String) As String
        'Cifra una stringa fino a 200 caratteri (anzi circa 99)
        If StringaDaCifrare.Length < 200 Then
            Dim k, chiave, Offset, chiaveEncrip, Pos As Integer
            Dim CharDaCifrare As Char
            ' Array length is 2×length+1 plus padding chosen by length: 6 characters give 13+8 =
            ' 21 bytes, and 10 characters give 21+12 = 33.
            k = StringaDaCifrare.Length * 2 + 1
            If StringaDaCifrare.Length < 6 Then
                k = k + 14
            ElseIf StringaDaCifrare.Length = 6 Then
                k = k + 8
            ElseIf StringaDaCifrare.Length = 7 Then
                k = k + 12
            ElseIf StringaDaCifrare.Length = 8 Then
                k = k + 10
            ElseIf StringaDaCifrare.Length = 9 Then
                k = k + 14
            ElseIf StringaDaCifrare.Length < 14 Then
                k = k + 12
            Else
                k = k + 8
            End If
            Dim Offsets(k - 1) As Byte
            Dim rng As RNGCryptoServiceProvider = New RNGCryptoServiceProvider
            rng.GetBytes(Offsets)
            Dim chars(StringaDaCifrare.Length - 1) As Byte
            For Pos = 0 To StringaDaCifrare.Length - 1 Step 1
                CharDaCifrare = Convert.ToChar(StringaDaCifrare.Substring(Pos, 1).ToString)
                ' Convert.ToByte throws OverflowException for characters above code 255.
                chars(Pos) = Convert.ToByte(CharDaCifrare)
            Next

            ' Convert.ToInt32 rounds halves to even, so 21/2 = 10.5 becomes 10 and Offset is 11.
            ' For 6 characters that slot gets 255−6 = 249.
            Offset = Convert.ToInt32(k / 2) + 1
            chiave = Convert.ToByte(StringaDaCifrare.Length)
            chiaveEncrip = Convert.ToByte(255 - chiave)
            Offsets(Offset) = chiaveEncrip
            ' Even positions land in slot Pos+2 and odd ones in Pos+2+Offset. For 6 characters
            ' with Offset 11, positions 0,2,4 go to slots 2,4,6 and positions 1,3,5 go to
            ' 14,16,18.
            For Pos = 0 To StringaDaCifrare.Length - 1 Step 1
                k = Pos + 2
                If k Mod 2 = 1 Then
                    k = k + Offset
                End If
                Offsets(k) = Convert.ToByte(255 - chars(Pos))
            Next
            Return BitConverter.ToString(Offsets)
        Else
            Throw New Exception("Non è possibile cifrare stringhe più lunghe di 200 caratteri.")
        End If
    End Function
    ''' <summary>
    ''' Reverses CifraStringa. Offset depends only on the number of hex pairs, so it finds the same
    ''' length slot; a length byte of 255 gives zero characters and an empty result.
    ''' </summary>
    Private Shared Function DecifraStringa(ByVal StringaDaDecifrare As String) As String
        Dim Validita As String = StringaDaDecifrare
        Dim actual() As String = Validita.Split(Convert.ToChar("-"))
        Dim chiavi(actual.Length - 1) As Byte
        Dim k, Pos, chiave, Offset As Integer

        For Pos = 0 To actual.Length - 1 Step 1
            ' A part that isn't a hex byte makes Byte.Parse throw, and neither this method nor
            ' AttivaProcedura catches the exception.
            chiavi(Pos) = Byte.Parse(actual(Pos), Globalization.NumberStyles.HexNumber)
        Next
        k = actual.Length
        Offset = Convert.ToInt32(k / 2) + 1
        chiave = 255 - chiavi(Offset)
        If chiave > 0 Then
            Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder(chiave)

            For Pos = 0 To chiave - 1 Step 1
                k = Pos + 2
                If k Mod 2 = 1 Then
                    k = k + Offset
                End If
                ' Chr(255 − byte) recovers each character from the slots CifraStringa filled.
                sb.Append(Chr(255 - chiavi(k)))
            Next


            Return sb.ToString
        Else
            Return ""
        End If
    End Function
 End Class
