' Provides helper routines for the DAA form. One maps two-letter country codes to language codes,
' and one matches an excise rate against the AliquotaConfronto field. The third validates header,
' shipment, destination, transport and product controls before the file is generated. Each missing
' value is reported separately through Messaggio, so the user sees every problem in one pass
' instead of one per attempt.
Imports Accise.Libreria.Funzioni

Partial Public Class fDAA
    Inherits System.Windows.Forms.Form

#Region "FUNZIONI PER I CONTROLLI DEI DATI"

    ''' <summary>
    ''' The comparison ignores case and the result is lowercase. Codes not listed pass through
    ''' unchanged, so "IT" yields "it" while "GB" and "IE" both yield "en". A Nothing argument would
    ''' fail on ToLower, so callers must pass a string.
    ''' </summary>
    Private Function DaStatoAlingua(ByVal Stato As String) As String
        Dim Linguaggio As String = ""


        Select Case Stato.ToLower
            Case "gb", "ie"
                Linguaggio = "en"

            Case "cz"
                Linguaggio = "cs"

            Case "at"
                Linguaggio = "de"

            Case "be"
                Linguaggio = "fr"

            Case "dk"
                Linguaggio = "da"

            Case "ee"
                Linguaggio = "et"

            Case "el"
                Linguaggio = "el"

            Case "lu"
                Linguaggio = "fr"

            Case "se"
                Linguaggio = "sv"

            Case "si"
                Linguaggio = "sl"

            Case Else
                Linguaggio = Stato.ToLower
        End Select

        Return Linguaggio
    End Function

    ''' <summary>
    ''' The signature fits Predicate(Of AliquoteAccise), so it can be handed to list search methods.
    ''' AliquotaConfronto must be set before such a search, because the comparison reads that field
    ''' rather than a parameter.
    ''' </summary>
    Private Function TrovaAliquota(ByVal el As AliquoteAccise) As Boolean
        Return el.Equals(AliquotaConfronto)
    End Function

    ''' <summary>
    ''' Every check runs even after an earlier failure. A failure only sets ris to False and shows
    ''' its own message, so the caller should proceed with generation only when True comes back.
    ''' </summary>
    Private Function ControlliPreGenerazione() As Boolean

        'CONTROLLO TESTATA

        Dim ris As Boolean = True

        If tbIdentificativoLocaleDAA.Text.Trim = "" Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Numero identificativo locale del Draft DAA", "Testata"), "Generazione DAA")
            ris = False
        End If

        '<LanguageDescriptions>
        If cbSpeditoreLinguaDescrizioni.SelectedIndex = -1 Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni speditore", "Testata"), "Generazione DAA")
            ris = False
        End If

        If cbLuogoSpedizioneLinguaDescrizioni.SelectedIndex = -1 Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni luogo spedizione", "Spedizione"), "Generazione DAA")
            ris = False
        End If
        If tbAutoritaCodiceUfficio.Text.Trim = "" Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Codice ufficio Autorità fiscale competente sul luogo di spedizione", "Spedizione"), "Generazione DAA")
            ris = False
        End If

        If cbDestinatarioLinguaDescrizioni.SelectedIndex = -1 Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni destinatario", "Destinatario/Luogo destinazione"), "Generazione DAA")
            ris = False
        End If
        If cbLuogoDestinazioneLinguaDescrizioni.SelectedIndex = -1 Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni luogo destinazione", "Destinatario/Luogo destinazione"), "Generazione DAA")
            ris = False
        End If
        ' SelectedIndex is tested first, so SelectedValue is read only when an item is chosen. The
        ' destination office code is required solely when that value is "6".
        If cbTipoDestinazione.SelectedIndex > -1 AndAlso CStr(cbTipoDestinazione.SelectedValue) = "6" Then
            If tbDestinazioneCodiceUfficio.Text.Trim = "" Then
                Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Ufficio di destinazione (solo esportazione)", "Destinatario/Luogo destinazione"), "Generazione DAA")
                ris = False
            End If
        End If
        If cbTrasportatoreLinguaDescrizioni.SelectedIndex = -1 Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore. Generazione del file interrotta.", "Lingua descrizioni primo trasportatore", "Trasporto"), "Generazione DAA")
            ris = False
        End If

        ' At least one vehicle row must exist in the transport grid, and the product grid is
        ' checked the same way further down.
        If dgvTrasporto.Rows.Count = 0 Then
            Messaggio(String.Format("Bisogna specificare almeno un veicolo con la relativa targa nella scheda '{0}'. Generazione del file interrotta.", "Dettagli trasporto"), "Generazione DAA")
            ris = False
        End If

        ' OrElse short-circuits, so CInt only runs on text that IsNumeric accepts. For example,
        ' "3" passes, while "0", an empty box or "abc" are rejected.
        If Not IsNumeric(tbDurataTrasporto.Text) OrElse CInt(tbDurataTrasporto.Text) < 1 Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore maggiore di 0 (zero). Generazione del file interrotta.", "Durata del trasporto", "Testata"), "Generazione DAA")
            ris = False
        End If


        ' The shipment time must be at least one minute after the current clock. At 10:00:30, a
        ' value of 10:01:00 is rejected and 10:02:00 is accepted.
        If dtpDAAOraSpedizione.Value < DateTime.Now.AddMinutes(1) Then
            Messaggio(String.Format("Il campo '{0}' della scheda '{1}' deve contenere un valore maggiore dell'orario di invio del messaggio. Generazione del file interrotta.", "Ora spedizione", "DAA Elettronico"), "Generazione DAA")
            ris = False
        End If

        If dgvDettagliDAA.Rows.Count = 0 Then
            Messaggio(String.Format("Bisogna specificare almeno un prodotto nella scheda '{0}'. Generazione del file interrotta.", "Dettagli DAA"), "Generazione DAA")
            ris = False
        End If


        Return ris
    End Function

#End Region

End Class
