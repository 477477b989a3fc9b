' Builds a tab-separated text file for one of four excise messages, chosen by TipoFile, from
' values the caller stores in the public fields and in the detail lists. ScriviFile checks the
' header data with ControllaParametri, replaces the target file, writes the header from
' RecordTesta and then, by message type, one main line plus, for IE815 and IE818, one further line
' per extra list element. Each record method starts its line with the message name, excise code, a
' fixed-width reference and the transmission date, then appends tab-ended fields. Nested blocks (a
' count, then items tagged by a letter) go on that same line. RecordTesta stores the total line
' count in NumeroRecord, and the outcome or any error text ends up in Messaggio.
Imports System.IO
''' <summary>
''' One instance holds everything for a single output file; ScriviFile can be called again after
''' changing fields, and each call rebuilds the whole file from the current state.
''' </summary>
Public Class cDAA
    ''' <summary>
    ''' Starts the header line and must be exactly 4 characters long, or ControllaParametri rejects
    ''' the write.
    ''' </summary>
    Private _CodiceUA As String
    ''' <summary>
    ''' Used twice: joined to CartellaDestinazione to form the output path, and written unpadded
    ''' into the header line.
    ''' </summary>
    Private _NomeFlusso As String
    Private _SezioneDoganale As String
    Private _CodiceFiscalePartitaIva As String
    ''' <summary>
    ''' A value of 0 is turned into 1 by ControllaParametri before the header is built; it is then
    ''' written as 3 digits, so 7 becomes "007".
    ''' </summary>
    Private _ProgressivoSede As Short
    Private _CartellaDestinazione As String
    ''' <summary>
    ''' Padded to 18 characters at the start of every data line; PadRight never cuts, so a longer
    ''' code shifts every later column of the fixed prefix.
    ''' </summary>
    Private _CodiceAccisa As String
    ''' <summary>
    ''' Cleared by ControllaParametri at the start of each write, then filled with one vbCrLf-ended
    ''' line per problem, or with the completion text on success.
    ''' </summary>
    Private _Messaggio As String
    ''' <summary>
    ''' The six lists are created empty by the parameterless constructor, so Count reads are valid
    ''' unless a caller assigns Nothing through a property setter.
    ''' </summary>
    Private _Garanti As List(Of cGaranti)
    Private _DAU As List(Of cDAU)
    Private _Certificati As List(Of cCertificati)
    Private _DettaglioDAA As List(Of cDettaglioDAA)
    Private _DettagliRicevimento As List(Of cDettagliRicevimento)
    Private _Trasporto As List(Of cTrasporto)
    ''' <summary>
    ''' Selects the records ScriviFile writes and how RecordTesta counts lines: "IE815", "IE818",
    ''' "IE810" and "IE813" are handled; any other value writes only the header line.
    ''' </summary>
    Private _TipoFile As String
    ''' <summary>
    ''' Written as yyyyMMdd on every data line; if never set it holds Date.MinValue and prints
    ''' "00010101".
    ''' </summary>
    Private _DataTrasmissione As Date
    ''' <summary>
    ''' When True, RecordDAA inserts two extra columns after the transport mode; when False those
    ''' columns are left out entirely, so every later column moves left by two.
    ''' </summary>
    Public Tracciato2012 As Boolean = False
    ''' <summary>
    ''' The public fields below are read directly by the record methods. Any string that a method
    ''' reads through Trim, PadLeft or PadRight must not be Nothing when its record is built, or the
    ''' call throws and ScriviFile returns False.
    ''' </summary>
    Public cbMotivoAnnullamento As String
    Public cbAziendaTrasportoLinguaDescrizioni As String
    Public cbCategoriaVino As String
    Public cbDAATipologiaSpeditore As String
    Public cbDestinatarioCodiceStatoMembro As String
    Public cbDestinatarioLinguaDescrizioni As String
    Public cbGaranziaCodiceTipologia As String
    Public cbGaranziaDestinatarioTipologia As String
    Public cbGaranziaProprietarioTipologia As String
    Public cbGaranziaSpeditoreTipologia As String
    Public cbGaranziaTrasportatoreTipologia As String
    Public cbLinguaAltreInformazioni As String
    Public cbLinguaContrassegnoFiscale As String
    Public cbLinguaDenominazioneOrigine As String
    Public cbLinguaDescrizioneCommerciale As String
    Public cbLinguaMarchioProdotti As String
    Public cbLuogoDestinazioneLinguaDescrizioni As String
    Public cbLuogoSpedizioneLinguaDescrizioni As String
    Public cbPaeseTerzoOrigine As String
    Public cbResponsabileTrasporto As String
    Public cbSpeditoreLinguaDescrizioni As String
    Public cbTipoDestinazione As String
    Public cbTrasportatoreLinguaDescrizioni As String
    Public cbTrasportoCodiceModalita As String
    Public tbTrasportoInformazioniAggiuntive As String
    Public cbLinguaTrasportoInformazioniAggiuntive As String
    Public cbUmDurataTrasporto As String
    Public cbZonaColtivazione As String
    Public ckUsoContrassegnoFiscale As String
    Public ckFlagInvioDifferito As String
    ''' <summary>
    ''' Both dates are written as yyyyMMdd; only the time part of the next field is used, as HHmmss.
    ''' </summary>
    Public dtpDAADataFattura As Date
    Public dtpDAADataSpedizione As Date
    Public dtpDAAOraSpedizione As Date
    Public tbAltreInformazioni As String
    Public tbAutoritaCodiceUfficio As String
    Public tbAziendaTrasportoCAP As String
    Public tbAziendaTrasportoCitta As String
    Public tbAziendaTrasportoDenominazione As String
    Public tbAziendaTrasportoIndirizzo As String
    Public tbAziendaTrasportoNumeroCivico As String
    Public tbAziendaTrasportoPartitaIVA As String
    Public tbContrassegnoFiscale As String
    Public tbDAANumeroFattura As String
    Public tbDenominazioneOrigine As String
    Public tbDensita As String
    Public tbDescrizioneCommerciale As String
    Public tbDestinatarioCAP As String
    Public tbDestinatarioCertificatoEsenzione As String
    Public tbDestinatarioCitta As String
    Public tbDestinatarioCodiceIdentificativo As String
    Public tbDestinatarioDenominazione As String
    Public tbDestinatarioIndirizzo As String
    Public tbDestinatarioNumeroCivico As String
    Public tbDestinazioneCodiceUfficio As String
    Public tbDimensioniProduttore As String
    Public tbDurataTrasporto As String
    Public tbGaranziaDestinatarioCodiceConto As String
    Public tbGaranziaDestinatarioImportoCauzione As Decimal
    Public tbGaranziaProprietarioCodiceConto As String
    Public tbGaranziaProprietarioImportoCauzione As Decimal
    Public tbGaranziaSpeditoreCodiceConto As String
    ''' <summary>
    ''' Written in the A line with two decimals and a dot separator: 250.5 becomes "250.50", with no
    ''' thousands grouping since the format has no comma.
    ''' </summary>
    Public tbGaranziaSpeditoreImportoCauzione As Decimal
    Public tbGaranziaTrasportatoreCodiceConto As String
    Public tbGaranziaTrasportatoreImportoCauzione As Decimal
    Public tbGradoAlcolico As String
    Public tbGradoPlato As String
    Public tbLuogoDestinazioneCAP As String
    Public tbLuogoDestinazioneCitta As String
    Public tbLuogoDestinazioneCodiceIdentificativo As String
    Public tbLuogoDestinazioneDenominazione As String
    Public tbLuogoDestinazioneIndirizzo As String
    Public tbLuogoDestinazioneNumeroCivico As String
    Public tbLuogoSpedizioneCAP As String
    Public tbLuogoSpedizioneCitta As String
    Public tbLuogoSpedizioneCodiceIdentificativo As String
    Public tbLuogoSpedizioneDenominazione As String
    Public tbLuogoSpedizioneIndirizzo As String
    Public tbLuogoSpedizioneNumeroCivico As String
    Public tbMarchioProdotti As String
    Public tbPesoLordo As String
    Public tbPesoNetto As String
    Public tbProdotto_AAMS As String
    Public tbProdotto_CADD As String
    Public tbProdotto_CPA As String
    Public tbProdotto_NC As String
    Public tbProdotto_TARIC As String
    Public tbQuantita As String
    Public tbSpeditoreCAP As String
    Public tbSpeditoreCitta As String
    Public tbSpeditoreCodiceIdentificativo As String
    Public tbSpeditoreDenominazione As String
    Public tbSpeditoreIndirizzo As String
    Public tbSpeditoreNumeroCivico As String
    Public tbSpedizioneCodiceUfficio As String
    Public tbTrasportatoreCAP As String
    Public tbTrasportatoreCitta As String
    Public tbTrasportatoreDenominazione As String
    Public tbTrasportatoreIndirizzo As String
    Public tbTrasportatoreNumeroCivico As String
    Public tbTrasportatorePartitaIVA As String
    Public txtProgressivoDAA As String
    ''' <summary>
    ''' Takes the place of the ARC reference in IE815 lines and is padded to 22 characters, one
    ''' wider than the reference used by the other messages.
    ''' </summary>
    Public tbIdentificativoLocaleDAA As String
    Public cbTipoMessaggio As String
    Public tbInformazioniAggiuntive As String
    Public cbLinguaInformazioniAggiuntive As String
    ''' <summary>
    ''' Compared through its text form: "1" writes the J line's reason count as 000 and suppresses
    ''' every K line, while "4" makes the rejected or accepted quantity appear.
    ''' </summary>
    Public cbEsitoGlobaleRicezione As Short
    Public dtpDataArrivoProdotti As Date
    ''' <summary>
    ''' Copied into the J line exactly as stored, with no trim or padding.
    ''' </summary>
    Public tbNumeroProgressivoDAA As String
    ''' <summary>
    ''' Padded to 21 characters in the J, D and E lines, right after the excise code.
    ''' </summary>
    Public tbARCRiferimento As String
    Public tbRicevimentoInformazioni As String
    Public cbLinguaRicevimentoInformazioni As String
    ''' <summary>
    ''' Overwritten by RecordTesta for the four handled message types; for any other type it keeps
    ''' whatever value was last set, and that value goes into the header.
    ''' </summary>
    Private _NumeroRecord As Integer
    ''' <summary>
    ''' Like the properties that follow, a plain pass-through with no checks; values are only
    ''' validated when ScriviFile runs ControllaParametri.
    ''' </summary>
    Public Property TipoFile() As String
        Get
            Return _TipoFile
        End Get
        Set(value As String)
            _TipoFile = value
        End Set
    End Property
    ''' <summary>
    ''' Setting a list replaces the instance's own list; the record methods read whichever list is
    ''' assigned at write time.
    ''' </summary>
    Public Property DettagliRicevimento() As List(Of cDettagliRicevimento)
        Get
            Return _DettagliRicevimento
        End Get
        Set(value As List(Of cDettagliRicevimento))
            _DettagliRicevimento = value
        End Set
    End Property
    Public Property Certificati() As List(Of cCertificati)
        Get
            Return _Certificati
        End Get
        Set(value As List(Of cCertificati))
            _Certificati = value
        End Set
    End Property
    Public Property DAU() As List(Of cDAU)
        Get
            Return _DAU
        End Get
        Set(value As List(Of cDAU))
            _DAU = value
        End Set
    End Property
    Public Property DettaglioDAA() As List(Of cDettaglioDAA)
        Get
            Return _DettaglioDAA
        End Get
        Set(value As List(Of cDettaglioDAA))
            _DettaglioDAA = value
        End Set
    End Property
    Public Property Garanti() As List(Of cGaranti)
        Get
            Return _Garanti
        End Get
        Set(value As List(Of cGaranti))
            _Garanti = value
        End Set
    End Property
    Public Property Trasporto() As List(Of cTrasporto)
        Get
            Return _Trasporto
        End Get
        Set(value As List(Of cTrasporto))
            _Trasporto = value
        End Set
    End Property
    Public Property CodiceAccisa() As String
        Get
            Return _CodiceAccisa
        End Get
        Set(value As String)
            _CodiceAccisa = value
        End Set
    End Property
    Public Property Messaggio() As String
        Get
            Return _Messaggio
        End Get
        Set(value As String)
            _Messaggio = value
        End Set
    End Property
    Public Property CartellaDestinazione() As String
        Get
            Return _CartellaDestinazione
        End Get
        Set(value As String)
            _CartellaDestinazione = value
        End Set
    End Property
    Public Property CodiceUA() As String
        Get
            Return _CodiceUA
        End Get
        Set(value As String)
            _CodiceUA = value
        End Set
    End Property
    Public Property NomeFlusso() As String
        Get
            Return _NomeFlusso
        End Get
        Set(value As String)
            _NomeFlusso = value
        End Set
    End Property
    Public Property SezioneDoganale() As String
        Get
            Return _SezioneDoganale
        End Get
        Set(value As String)
            _SezioneDoganale = value
        End Set
    End Property
    Public Property CodiceFiscalePartitaIVA() As String
        Get
            Return _CodiceFiscalePartitaIva
        End Get
        Set(value As String)
            _CodiceFiscalePartitaIva = value
        End Set
    End Property
    Public Property ProgressivoSede() As Short
        Get
            Return _ProgressivoSede
        End Get
        Set(value As Short)
            _ProgressivoSede = value
        End Set
    End Property
    Public Property NumeroRecord() As Integer
        Get
            Return _NumeroRecord
        End Get
        Set(value As Integer)
            _NumeroRecord = value
        End Set
    End Property
    Public Property DataTrasmissione() As Date
        Get
            Return _DataTrasmissione
        End Get
        Set(value As Date)
            _DataTrasmissione = value
        End Set
    End Property
    ''' <summary>
    ''' Creates every detail list empty, so an instance can be filled element by element before
    ''' writing.
    ''' </summary>
    Public Sub New()
        _Certificati = New List(Of cCertificati)
        _DAU = New List(Of cDAU)
        _DettaglioDAA = New List(Of cDettaglioDAA)
        _Garanti = New List(Of cGaranti)
        _Trasporto = New List(Of cTrasporto)
        _DettagliRicevimento = New List(Of cDettagliRicevimento)
    End Sub
    ''' <summary>
    ''' Takes the header data up front; the detail data, TipoFile and the public fields still have
    ''' to be set before calling ScriviFile.
    ''' </summary>
    Public Sub New(ByVal pCodiceUA As String, _
                   ByVal pCodiceAccisa As String, _
                   ByVal pCartellaDestinazione As String, _
                   ByVal pNomeFlusso As String, _
                   ByVal pSezioneDoganale As String, _
                   ByVal pCodiceFiscalePartitaIva As String, _
                   ByVal pProgressivoSede As Short)
        ' Must run first so that the lists exist before any field is assigned.
        Me.New()
        _CodiceUA = pCodiceUA
        _CodiceAccisa = pCodiceAccisa
        _CartellaDestinazione = pCartellaDestinazione
        _NomeFlusso = pNomeFlusso
        _SezioneDoganale = pSezioneDoganale
        _CodiceFiscalePartitaIva = pCodiceFiscalePartitaIva
        _ProgressivoSede = pProgressivoSede
    End Sub
    ''' <summary>
    ''' Returns True only when validation passes and every line was written. On failure the reasons
    ''' are in Messaggio, except for exceptions handled by the outer Catch, which are logged
    ''' instead.
    ''' </summary>
    Public Function ScriviFile() As Boolean
        Dim Ritorno As Boolean = False
        Try
            'Faccio il controllo sui parametri
            Ritorno = ControllaParametri()
            ' On a validation failure nothing is created or deleted on disk; Messaggio already
            ' lists every missing or wrong value.
            If Ritorno = True Then
                ' Path.Combine returns NomeFlusso alone when it is an absolute path, so the folder
                ' is ignored in that case.
                Dim NomeFlusso As String = Path.Combine(_CartellaDestinazione, _NomeFlusso)
                ' Any existing file is deleted and a new one created through File.CreateText,
                ' which writes UTF-8; a locked or read-only file makes this throw into the inner
                ' Catch.
                Try
                    'Cerco il file e se esiste lo cancello
                    If File.Exists(NomeFlusso) Then File.Delete(NomeFlusso)
                    'Creo il file
                    Using oWriterFile As TextWriter = File.CreateText(NomeFlusso)
                        ' The header must be built first, since RecordTesta also sets NumeroRecord
                        ' from the list counts and the message type.
                        Dim Riga As String = RecordTesta()
                        Dim Dettagli As cDettaglioDAA
                        Dim DettaglioRicevimento As cDettagliRicevimento

                        oWriterFile.WriteLine(Riga)
                        If _TipoFile = "IE815" Then
                            ' The first detail always goes into the A line, so IE815 needs at
                            ' least one element; an empty list throws here and the write fails.
                            Dettagli = _DettaglioDAA(0)
                            Riga = RecordDAA(Dettagli, 1)
                            oWriterFile.WriteLine(Riga)
                            If _DettaglioDAA.Count > 1 Then
                                For I = 1 To _DettaglioDAA.Count - 1
                                    Dettagli = _DettaglioDAA(I)
                                    Riga = RecordDettaglioDAA(Dettagli, I + 1)
                                    oWriterFile.WriteLine(Riga)
                                Next
                            End If
                        End If

                        If _TipoFile = "IE818" Then
                            ' The first receipt element feeds the J line, so IE818 also needs at
                            ' least one element.
                            DettaglioRicevimento = _DettagliRicevimento(0)
                            Riga = RecordRicevimento(DettaglioRicevimento, 1)
                            oWriterFile.WriteLine(Riga)
                            ' K lines are written only when there is more than one element and the
                            ' overall outcome is not 1; this matches the count RecordTesta put in
                            ' the header.
                            If _DettagliRicevimento.Count > 1 AndAlso cbEsitoGlobaleRicezione.ToString <> "1" Then
                                For I = 1 To _DettagliRicevimento.Count - 1
                                    DettaglioRicevimento = _DettagliRicevimento(I)
                                    Riga = RecordDettaglioRicevimento(DettaglioRicevimento, I)
                                    oWriterFile.WriteLine(Riga)
                                Next
                            End If

                        End If
                        If _TipoFile = "IE810" Then
                            ' IE810 and IE813 each produce exactly one data line after the header.
                            Riga = RecordAnnullamento()
                            oWriterFile.WriteLine(Riga)
                        End If
                        If _TipoFile = "IE813" Then
                            Riga = RecordModificaDestinazione()
                            oWriterFile.WriteLine(Riga)
                        End If
                        oWriterFile.Flush()
                        oWriterFile.Close()
                        ' Only reached after every line has been written and the writer closed, so
                        ' this text marks a complete file.
                        _Messaggio = "Elaborazione completata"
                    End Using
                Catch ex As Exception
                    ' Catches I/O failures and any exception a record method lets through; the
                    ' text is appended to Messaggio, which ControllaParametri has just reset.
                    Ritorno = False
                    _Messaggio += ex.Message & vbCrLf
                End Try
            End If

        Catch ex As Exception
            ' Exceptions raised outside the inner block, for example while reading CodiceUA during
            ' validation, are logged through Libreria.Funzioni.Errore and do not go into
            ' Messaggio.
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return Ritorno
    End Function
    ''' <summary>
    ''' Builds the single E line for IE813. The fixed prefix is 5 + 18 + 21 + 8 = 52 characters when
    ''' no field exceeds its width, followed by the record letter and tab-ended fields; transport
    ''' units follow as P blocks on the same line.
    ''' </summary>
    Private Function RecordModificaDestinazione() As String
        Dim Riga As New Text.StringBuilder(1500)

        'Riga richiesta in presenza di partita iva o denominazione del Luogo di destinazione

        Riga.Append(_TipoFile)  'Nome messaggio IEXXX
        ' PadRight pads but never truncates, so the prefix has a fixed width only while the excise
        ' code and the ARC stay within 18 and 21 characters.
        Riga.Append(_CodiceAccisa.PadRight(18, " "c)) 'Codice Accisa Aggregato
        Riga.Append(tbARCRiferimento.PadRight(21, " "c)) 'riferimento ARC immatricolazione
        Riga.Append(_DataTrasmissione.ToString("yyyyMMdd")) 'Data Trasmissione
        Riga.Append("E")
        Riga.Append(vbTab)
        Riga.Append(2.ToString.PadLeft(4, "0"c)) 'Numero Riga
        Riga.Append(vbTab)
        Riga.Append(1.ToString.PadLeft(4, "0"c)) 'Numero documento accompagnamento
        Riga.Append(vbTab) '1^ parametro
        ' A fixed two-digit "00" column.
        Riga.Append(0.ToString.PadLeft(2, "0"c)) '2^ parametro
        Riga.Append(vbTab)
        Riga.Append(cbUmDurataTrasporto) '3^ parametro
        Riga.Append(vbTab)
        ' PadLeft only fills short values: "5" becomes "05", while "120" stays "120".
        Riga.Append(tbDurataTrasporto.PadLeft(2, "0"c)) '4^ parametro
        Riga.Append(vbTab)
        Riga.Append(cbResponsabileTrasporto) '5^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDAANumeroFattura.Trim) '6^ parametro
        Riga.Append(vbTab)
        Riga.Append(dtpDAADataFattura.ToString("yyyyMMdd")) '7^ parametro
        Riga.Append(vbTab)
        ' Padded to two digits for output ("0" becomes "00"), but the test below compares the
        ' unpadded field, so only an exact "0" keeps the additional transport information.
        Riga.Append(cbTrasportoCodiceModalita.PadLeft(2, "0"c)) '8^ parametro
        Riga.Append(vbTab)

        'Aggiunte variazioni da emettere dal 13/02/2014
        If Today.Date >= #2/13/2014# Then
            ' Today is compared with a fixed date literal; before it the two columns below are
            ' absent and every later column sits two places earlier, as the "9^ o 11^" numbering
            ' shows.
            If cbTrasportoCodiceModalita = "0" Then
                Riga.Append(tbTrasportoInformazioniAggiuntive.Trim) '9^ parametro
            Else
                ' Clears the public field itself, so the language check below finds it empty and
                ' the caller also sees it emptied after the write.
                tbTrasportoInformazioniAggiuntive = ""
            End If
            Riga.Append(vbTab)
            ' Comparing a trimmed string with "" using > is a non-empty test; the language column
            ' is filled only when there is text to describe.
            If tbTrasportoInformazioniAggiuntive.Trim > "" Then
                Riga.Append(cbLinguaTrasportoInformazioniAggiuntive.PadRight(2, " "c)) '10^ parametro
            End If
            Riga.Append(vbTab)
        End If
        'Fino a qui


        Riga.Append(cbTipoDestinazione) '9^ o 11^ parametro
        ' From here on the parameter comments give both numbers, the first for files without the
        ' date-dependent columns and the second for files with them.
        Riga.Append(vbTab)
        ' Padded to 18 characters and always written, even when blank, which yields 18 spaces.
        Riga.Append(tbDestinatarioCodiceIdentificativo.PadRight(18, " "c)) '10^ o 12^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioDenominazione.Trim) '11^ o 13^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioIndirizzo.Trim) '12^ o 14^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioNumeroCivico.Trim) '13^ o 15^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioCAP.Trim) '14^ o 16^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioCitta.Trim) '15^ o 17^ parametro
        Riga.Append(vbTab)

        'La lingua è condizionale ed è obbligatoria solo se vengono riportati dati dell’unità di trasporto
        'Modifica 02/11/2010
        If tbDestinatarioCodiceIdentificativo.Trim > "" Or tbDestinatarioDenominazione.Trim > "" Then
            ' The language is written only when a recipient code or name is present; otherwise the
            ' column stays empty but its tab is still appended.
            Riga.Append(cbDestinatarioLinguaDescrizioni.PadRight(2, " "c)) '16^ o 18^ parametro
        End If
        'Fine modifica
        Riga.Append(vbTab)
        ' An empty place code leaves the column empty instead of writing 18 spaces.
        If tbLuogoDestinazioneCodiceIdentificativo.Trim > "" Then
            Riga.Append(tbLuogoDestinazioneCodiceIdentificativo.PadRight(18, " "c)) '17^ o 19^ parametro
        End If
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneDenominazione.Trim) '18^ o 20^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneIndirizzo.Trim) '19^ o 21^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneNumeroCivico.Trim) '20^ o 22^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneCAP.Trim) '21^ o 23^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneCitta.Trim) '22^ o 24^ parametro
        Riga.Append(vbTab)
        'La lingua è condizionale ed è obbligatoria solo se vengono riportati dati dell’unità di trasporto
        'Modifica 02/11/2010
        If tbLuogoDestinazioneCodiceIdentificativo.Trim > "" Or tbLuogoDestinazioneDenominazione.Trim > "" Then
            ' Same rule as the recipient language: written only when a place code or name is
            ' present.
            Riga.Append(cbLuogoDestinazioneLinguaDescrizioni.PadRight(2, " "c)) '23^ o 25^ parametro
        End If
        'Fine Modifica
        Riga.Append(vbTab)
        ' The office code appears only for destination type "6", padded to 8 characters.
        If cbTipoDestinazione = "6" Then
            Riga.Append(tbDestinazioneCodiceUfficio.PadRight(8, " "c)) '24^ o 26^ parametro
        End If
        Riga.Append(vbTab)
        Riga.Append(tbAziendaTrasportoPartitaIVA.Trim) '25^ o 27^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbAziendaTrasportoDenominazione.Trim) '26^ o 28^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbAziendaTrasportoIndirizzo.Trim) '27^ o 29^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbAziendaTrasportoNumeroCivico.Trim) '28^ o 30^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbAziendaTrasportoCAP.Trim) '29^ o 31^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbAziendaTrasportoCitta.Trim) '30^ o 32^ parametro
        Riga.Append(vbTab)
        'La lingua è condizionale ed è obbligatoria solo se vengono riportati dati dell’unità di trasporto
        'Modifica 02/11/2010
        If tbAziendaTrasportoDenominazione.Trim > "" Then
            ' The transport company language is written only when the company name is present.
            Riga.Append(cbAziendaTrasportoLinguaDescrizioni.PadRight(2, " "c)) '31^ o 33^ parametro
        End If
        'Fine modifica
        Riga.Append(vbTab)
        Riga.Append(tbTrasportatorePartitaIVA.Trim) '32^ o 34^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbTrasportatoreDenominazione.Trim) '33^ o 35^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbTrasportatoreIndirizzo.Trim) '34^ o 36^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbTrasportatoreNumeroCivico.Trim) '35^ o 37^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbTrasportatoreCAP.Trim) '36^ o 38^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbTrasportatoreCitta.Trim) '37^ o 39^ parametro
        Riga.Append(vbTab)
        ' Unlike the other language columns, the carrier language is always written; an empty
        ' value becomes two spaces.
        Riga.Append(cbTrasportatoreLinguaDescrizioni.PadRight(2, " "c)) '38^ o 40^ parametro
        Riga.Append(vbTab)
        ' Number of P blocks as three digits, so two transport units give "002"; the blocks
        ' themselves follow on the same line.
        Riga.Append(_Trasporto.Count.ToString.PadLeft(3, "0"c)) '39^ o 41^ parametro
        Riga.Append(vbTab)
        ' Each P block holds a 3-digit progressive starting at 001, then the unit data; no P block
        ' is written when the list is empty, though the count is still present.
        If _Trasporto.Count > 0 Then
            For r As Integer = 0 To _Trasporto.Count - 1
                Riga.Append("P")
                Riga.Append(vbTab)
                Riga.Append((r + 1).ToString.PadLeft(3, "0"c)) '1^ parametro
                Riga.Append(vbTab)
                ' The unit code is left-padded with zeros: "5" becomes "05".
                Riga.Append(_Trasporto(r).UnitaTrasporto.PadLeft(2, "0"c)) '2^ parametro 
                Riga.Append(vbTab)
                ' The unit identifier is padded to 35 characters.
                Riga.Append(_Trasporto(r).IdentificativoUnitaTrasporto.PadRight(35, " "c)) '3^ parametro
                Riga.Append(vbTab)
                Riga.Append(_Trasporto(r).IdentificazioneCommercialeSigilli.Trim) '4^ parametro
                Riga.Append(vbTab)
                Riga.Append(_Trasporto(r).InformazioniSigilli.Trim) '5^ parametro
                Riga.Append(vbTab)
                ' The seal language appears only when seal information is present, and the
                ' additional-information language follows the same rule.
                If _Trasporto(r).InformazioniSigilli.Trim > "" Then
                    Riga.Append(_Trasporto(r).LinguaSigilli.PadRight(2, " "c)) '6^ parametro
                End If
                Riga.Append(vbTab)
                Riga.Append(_Trasporto(r).InformazioniAggiuntive.Trim) '7^ parametro
                Riga.Append(vbTab)
                If _Trasporto(r).InformazioniAggiuntive.Trim > "" Then
                    Riga.Append(_Trasporto(r).LinguaInformazioniAggiuntive.PadRight(2, " "c)) '8^ parametro
                End If
                Riga.Append(vbTab)
            Next
        End If
        ' The result has no trailing newline; ScriviFile adds it with WriteLine.
        Return Riga.ToString
    End Function
    Private Function RecordAnnullamento() As String
        Dim Riga As New Text.StringBuilder(1500)

        Riga.Append(_TipoFile) 'Nome messaggio
        Riga.Append(_CodiceAccisa.PadRight(18, " "c)) 'Codice Accisa Aggregato
        Riga.Append(tbARCRiferimento.PadRight(21, " "c)) 'riferimento ARC immatricolazione
        Riga.Append(_DataTrasmissione.ToString("yyyyMMdd")) 'Data Trasmissione
        ' D is the record type letter for a cancellation line.
        Riga.Append("D")
        Riga.Append(vbTab)
        Riga.Append(2.ToString.PadLeft(4, "0"c))
        Riga.Append(vbTab)
        Riga.Append(cbMotivoAnnullamento)
        Riga.Append(vbTab)
        Riga.Append(tbInformazioniAggiuntive.Trim)
        Riga.Append(vbTab)
        ' The language code is written only when the additional information has text.
        If tbInformazioniAggiuntive.Trim > "" Then
            Riga.Append(cbLinguaInformazioniAggiuntive.PadRight(2, " "c)) '8^ parametro
        End If
        Riga.Append(vbTab)
        Return Riga.ToString
    End Function
    ''' <summary>
    ''' Builds the J line for IE818. It carries the recipient, the place and the outcome, then the
    ''' first element's shortage or excess data and its Q blocks, all on one line; NumeroRecord is 1
    ''' when ScriviFile calls it.
    ''' </summary>
    Private Function RecordRicevimento(ByVal ele As cDettagliRicevimento, ByVal NumeroRecord As Integer) As String
        Dim Riga As New Text.StringBuilder(1500)

        Riga.Append(_TipoFile) 'Nome messaggio
        Riga.Append(_CodiceAccisa.PadRight(18, " "c)) 'Codice Accisa Aggregato
        Riga.Append(tbARCRiferimento.PadRight(21, " "c)) 'riferimento ARC immatricolazione
        Riga.Append(_DataTrasmissione.ToString("yyyyMMdd")) 'Data Trasmissione
        Riga.Append("J")
        Riga.Append(vbTab)
        ' With NumeroRecord 1, the line number is "0002" and the document number is "0001".
        Riga.Append((NumeroRecord + 1).ToString.PadLeft(4, "0"c)) 'Numero Riga
        Riga.Append(vbTab)
        Riga.Append(NumeroRecord.ToString.PadLeft(4, "0"c)) 'Numero documento accompagnamento
        Riga.Append(vbTab)
        ' With outcome 1 no K lines are written, so the count is 000; otherwise it is the number
        ' of extra elements, so three elements give "002".
        If cbEsitoGlobaleRicezione.ToString = "1" Then
            Riga.Append(0.ToString.PadLeft(3, "0"c)) 'Motivo globale
        Else
            Riga.Append((_DettagliRicevimento.Count - 1).ToString.PadLeft(3, "0"c)) 'Motivo globale
        End If
        Riga.Append(vbTab) '1^ parametro
        ' Copied into the line exactly as stored, without padding.
        Riga.Append(tbNumeroProgressivoDAA) '2^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioCodiceIdentificativo.PadRight(18, " "c)) '3^ parametro
        Riga.Append(vbTab)
        ' These recipient and place values are written as stored, without the Trim used by the
        ' IE815 and IE813 layouts.
        Riga.Append(tbDestinatarioDenominazione) '4^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioIndirizzo) '5^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioNumeroCivico) '6^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioCAP) '7^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbDestinatarioCitta) '8^ parametro
        Riga.Append(vbTab)
        ' Here only a non-empty name triggers the language; a code alone leaves the column empty.
        If tbDestinatarioDenominazione.Trim > "" Then
            Riga.Append(cbDestinatarioLinguaDescrizioni) '9^ parametro
        End If
        Riga.Append(vbTab)
        If tbLuogoDestinazioneCodiceIdentificativo.Trim > "" Then
            Riga.Append(tbLuogoDestinazioneCodiceIdentificativo.PadRight(18, " "c)) '10^ parametro
        End If
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneDenominazione) '11^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneIndirizzo) '12^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneNumeroCivico) '13^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneCAP) '14^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbLuogoDestinazioneCitta) '15^ parametro
        Riga.Append(vbTab)
        If tbLuogoDestinazioneDenominazione.Trim > "" Then
            Riga.Append(cbLuogoDestinazioneLinguaDescrizioni) '16^ parametro
        End If
        Riga.Append(vbTab)
        ' The office code is always written here, padded to 8, whatever the destination type.
        Riga.Append(tbDestinazioneCodiceUfficio.PadRight(8, " "c)) '17^ parametro
        Riga.Append(vbTab)
        ' The arrival date is written as yyyyMMdd.
        Riga.Append(dtpDataArrivoProdotti.ToString("yyyyMMdd")) '18^ parametro
        Riga.Append(vbTab)
        ' The outcome code is written as plain digits, so 2 becomes "2".
        Riga.Append(cbEsitoGlobaleRicezione.ToString) '19^ parametro
        Riga.Append(vbTab)
        Riga.Append(tbRicevimentoInformazioni.Trim) '20^ parametro
        Riga.Append(vbTab)
        If tbRicevimentoInformazioni.Trim > "" Then
            Riga.Append(cbLinguaRicevimentoInformazioni) '21^ parametro
        End If
        Riga.Append(vbTab)

        ' The next four columns are filled only when CaloEccedenzaRilevati is non-zero; with zero,
        ' four empty tab-ended columns remain. A value of 1.5 is written as "1.500".
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.ProgressivoDAAUnivoco.ToString.PadLeft(3, "0"c)) '22^ parametro
        End If

        Riga.Append(vbTab)
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.IndicatoreCaloEccedenza) '23^ parametro
        End If

        Riga.Append(vbTab)
        If Not ele.CaloEccedenzaRilevati = 0 Then
            ' "0.000" gives three decimals, and Replace turns the culture's decimal comma into a
            ' dot: "1,500" becomes "1.500".
            Riga.Append(ele.CaloEccedenzaRilevati.ToString("0.000").Replace(",", ".")) '24^ parametro
        End If

        Riga.Append(vbTab)
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.CodiceProdottoCPA) '25^ parametro
        End If

        Riga.Append(vbTab)
        ' The quantity is written only for outcome 4; for any other outcome the column is empty.
        If cbEsitoGlobaleRicezione.ToString = "4" Then
            Riga.Append(ele.QuantitaRifiutataAccettata.ToString("0.000").Replace(",", ".")) '26^ parametro
        End If

        Riga.Append(vbTab)
        ' Three-digit count of Q blocks, followed by the blocks on the same line; with no reasons
        ' it writes "000".
        Riga.Append(ele.MotiviInsoddisfazione.Count.ToString.PadLeft(3, "0"c)) '27^ parametro
        Riga.Append(vbTab)

        ' Each Q block holds a 1-based progressive, the reason code and the optional text; the
        ' language follows only when there is text.
        If ele.MotiviInsoddisfazione.Count > 0 Then
            For t As Integer = 0 To ele.MotiviInsoddisfazione.Count - 1
                Riga.Append("Q")
                Riga.Append(vbTab)
                Riga.Append((t + 1).ToString.PadLeft(3, "0"c))
                Riga.Append(vbTab)
                Riga.Append(ele.MotiviInsoddisfazione(t).MotivoInsoddisfazione.ToString)
                Riga.Append(vbTab)
                Riga.Append(ele.MotiviInsoddisfazione(t).InformazioniAggiuntive.Trim)
                Riga.Append(vbTab)
                If ele.MotiviInsoddisfazione(t).InformazioniAggiuntive.Trim > "" Then
                    Riga.Append(ele.MotiviInsoddisfazione(t).LinguaInformazioniAggiuntive)
                End If
                Riga.Append(vbTab)
            Next
        End If
        Return Riga.ToString
    End Function
    ''' <summary>
    ''' Builds a K line for each receipt element after the first. Its fields match the J line's tail
    ''' from the shortage or excess columns onward, and there is no document number column.
    ''' </summary>
    Private Function RecordDettaglioRicevimento(ByVal ele As cDettagliRicevimento, ByVal NumeroRecord As Integer) As String
        Dim Riga As New Text.StringBuilder(1500)

        Riga.Append(_TipoFile) 'Nome messaggio
        Riga.Append(_CodiceAccisa.PadRight(18, " "c)) 'Codice Accisa Aggregato
        Riga.Append(tbARCRiferimento.PadRight(21, " "c)) 'riferimento ARC immatricolazione
        Riga.Append(_DataTrasmissione.ToString("yyyyMMdd")) 'Data Trasmissione
        Riga.Append("K")
        Riga.Append(vbTab)
        ' The caller passes the loop index starting at 1, so +2 makes the first K line "0003",
        ' after the header and the J line.
        Riga.Append((NumeroRecord + 2).ToString.PadLeft(4, "0"c)) 'Numero Riga
        Riga.Append(vbTab)
        ' As in the J line, the four shortage or excess columns are filled only for a non-zero
        ' value.
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.ProgressivoDAAUnivoco.ToString.PadLeft(3, "0"c)) '22^ parametro
        End If

        Riga.Append(vbTab)
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.IndicatoreCaloEccedenza) '23^ parametro
        End If

        Riga.Append(vbTab)
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.CaloEccedenzaRilevati.ToString("0.000").Replace(",", ".")) '24^ parametro
        End If

        Riga.Append(vbTab)
        If Not ele.CaloEccedenzaRilevati = 0 Then
            Riga.Append(ele.CodiceProdottoCPA) '25^ parametro
        End If

        Riga.Append(vbTab)
        ' The outcome is read from the instance field rather than from the element, so all K lines
        ' follow the same overall outcome.
        If cbEsitoGlobaleRicezione.ToString = "4" Then
            Riga.Append(ele.QuantitaRifiutataAccettata.ToString("0.000").Replace(",", ".")) '26^ parametro
        End If

        Riga.Append(vbTab)
        Riga.Append(ele.MotiviInsoddisfazione.Count.ToString.PadLeft(3, "0"c)) '27^ parametro
        Riga.Append(vbTab)
        If ele.MotiviInsoddisfazione.Count > 0 Then
            For t As Integer = 0 To ele.MotiviInsoddisfazione.Count - 1
                Riga.Append("Q")
                Riga.Append(vbTab)
                Riga.Append((t + 1).ToString.PadLeft(3, "0"c))
                Riga.Append(vbTab)
                Riga.Append(ele.MotiviInsoddisfazione(t).MotivoInsoddisfazione.ToString)
                Riga.Append(vbTab)
                Riga.Append(ele.MotiviInsoddisfazione(t).InformazioniAggiuntive.Trim)
                Riga.Append(vbTab)
                If ele.MotiviInsoddisfazione(t).InformazioniAggiuntive.Trim > "" Then
                    Riga.Append(ele.MotiviInsoddisfazione(t).LinguaInformazioniAggiuntive)
                End If
                Riga.Append(vbTab)
            Next
        End If
        Return Riga.ToString
    End Function

    ''' <summary>
    ''' Builds a C line for each IE815 detail after the first: the common prefix with the local
    ''' identifier, the record letter, the line number, and then the shared detail fields.
    ''' </summary>
    Private Function RecordDettaglioDAA(ByVal ele As cDettaglioDAA, ByVal NumeroRecord As Integer) As String
        Dim Riga As New Text.StringBuilder(1500)

        Riga.Append(_TipoFile) 'Nome messaggio
        Riga.Append(_CodiceAccisa.PadRight(18, " "c)) 'Codice Accisa Aggregato
        ' The local identifier, padded to 22, makes this prefix 5 + 18 + 22 + 8 = 53 characters
        ' when no field exceeds its width.
        Riga.Append(tbIdentificativoLocaleDAA.PadRight(22, " "c)) 'Identificativo Locale
        Riga.Append(_DataTrasmissione.ToString("yyyyMMdd")) 'Data Trasmissione
        Riga.Append("C")
        Riga.Append(vbTab)
        ' NumeroRecord 2 gives line "0003", one higher than the detail's progressive.
        Riga.Append((NumeroRecord + 1).ToString.PadLeft(4, "0"c)) 'Numero Riga
        Riga.Append(vbTab)

        ' The same NumeroRecord also becomes the detail's 3-digit progressive, so the detail
        ' passed as 2 is written as "002".
        AccodaDettaglioDAA(Riga, ele, NumeroRecord)

        Return Riga.ToString

    End Function
    ''' <summary>
    ''' Builds the A line for IE815. The general data comes first, then the guarantors (H), import
    ''' declarations (G), transport units (I) and certificates (L), each as a count plus blocks, and
    ''' finally the first detail through AccodaDettaglioDAA.
    ''' </summary>
    Private Function RecordDAA(ByVal ele As cDettaglioDAA, ByVal NumeroRecord As Integer) As String
        Dim Riga As New Text.StringBuilder(1500)
        Try
            Riga.Append(_TipoFile) 'Nome messaggio
            Riga.Append(_CodiceAccisa.PadRight(18, " "c)) 'Codice Accisa Aggregato
            Riga.Append(tbIdentificativoLocaleDAA.PadRight(22, " "c)) 'Identificativo Locale
            Riga.Append(_DataTrasmissione.ToString("yyyyMMdd")) 'Data Trasmissione
            Riga.Append("A")
            Riga.Append(vbTab)
            ' The header is line 1, so the A line is line 2 and the C lines follow from 3, as the
            ' J, D and E lines of the other messages.
            Riga.Append((NumeroRecord + 1).ToString.PadLeft(4, "0"c)) 'Numero Riga
            Riga.Append(vbTab)
            ' NumeroRecord is 1 when ScriviFile calls this, so the document number is "0001".
            Riga.Append(NumeroRecord.ToString.PadLeft(4, "0"c)) 'Numero documento accompagnamento
            Riga.Append(vbTab)
            ' A fixed two-digit "00" column.
            Riga.Append("00")
            Riga.Append(vbTab)
            ' Number of C lines that follow: three details give "002". The list is never empty
            ' here, because ScriviFile has already read its first element.
            Riga.Append((_DettaglioDAA.Count - 1).ToString.PadLeft(3, "0"c)) '1^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbTipoMessaggio) '2^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbTipoDestinazione) '3^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbUmDurataTrasporto) '4^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbDurataTrasporto.PadLeft(2, "0"c)) '5^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbResponsabileTrasporto) '6^ parametro
            Riga.Append(vbTab)
            Riga.Append(ckFlagInvioDifferito) '7^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbSpeditoreCodiceIdentificativo.PadRight(18, " "c)) '8^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbSpeditoreDenominazione.Trim) '9^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbSpeditoreIndirizzo.Trim) '10^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbSpeditoreNumeroCivico.Trim) '11^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbSpeditoreCAP.Trim) '12^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbSpeditoreCitta.Trim) '13^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbSpeditoreLinguaDescrizioni.PadRight(2, " "c)) '14^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoSpedizioneCodiceIdentificativo.PadRight(18, " "c)) '15^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoSpedizioneDenominazione.Trim) '16^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoSpedizioneIndirizzo.Trim) '17^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoSpedizioneNumeroCivico.Trim) '18^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoSpedizioneCAP.Trim) '19^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoSpedizioneCitta.Trim) '20^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbLuogoSpedizioneLinguaDescrizioni.PadRight(2, " "c)) '21^ parametro
            Riga.Append(vbTab)
            ' Two tabs in a row leave one empty column at this position.
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(tbAutoritaCodiceUfficio.Trim) '(*) 22^ parametro
            Riga.Append(vbTab)
            ' The recipient code is left out for destination type "5" and for message type "2";
            ' the column itself is kept.
            If Not (cbTipoDestinazione = "5" Or cbTipoMessaggio = "2") Then
                Riga.Append(tbDestinatarioCodiceIdentificativo.PadRight(18, " "c)) '23^ parametro
            End If
            Riga.Append(vbTab)
            Riga.Append(tbDestinatarioDenominazione.Trim) '24^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbDestinatarioIndirizzo.Trim) '25^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbDestinatarioNumeroCivico.Trim) '26^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbDestinatarioCAP.Trim) '27^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbDestinatarioCitta.Trim) '28^ parametro
            Riga.Append(vbTab)
            ' With message type "2" the recipient language column stays empty.
            If Not (cbTipoMessaggio = "2") Then
                Riga.Append(cbDestinatarioLinguaDescrizioni.PadRight(2, " "c)) '29^ parametro
            End If
            Riga.Append(vbTab)
            ' The member state code is written only for destination type "5", padded to 2
            ' characters.
            If cbTipoDestinazione = "5" Then
                Riga.Append(cbDestinatarioCodiceStatoMembro.PadRight(2, " "c)) '30^ parametro
            End If
            Riga.Append(vbTab)
            ' The exemption certificate appears only for type "5" with a non-empty value, padded
            ' to 255 characters.
            If cbTipoDestinazione = "5" AndAlso tbDestinatarioCertificatoEsenzione.Trim > "" Then
                Riga.Append(tbDestinatarioCertificatoEsenzione.PadRight(255, " "c)) '31^ parametro
            End If
            Riga.Append(vbTab)
            ' An empty place code leaves the column empty instead of padding it.
            If tbLuogoDestinazioneCodiceIdentificativo.Trim > "" Then
                Riga.Append(tbLuogoDestinazioneCodiceIdentificativo.PadRight(18, " "c)) '32^ parametro
            End If
            Riga.Append(vbTab)
            Riga.Append(tbLuogoDestinazioneDenominazione.Trim) '33^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoDestinazioneIndirizzo.Trim) '34^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoDestinazioneNumeroCivico.Trim) '35^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoDestinazioneCAP.Trim) '36^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbLuogoDestinazioneCitta.Trim) '37^ parametro
            Riga.Append(vbTab)
            ' The place language is written only when a place code or name is present.
            If tbLuogoDestinazioneCodiceIdentificativo.Trim > "" Or tbLuogoDestinazioneDenominazione.Trim > "" Then
                Riga.Append(cbLuogoDestinazioneLinguaDescrizioni.PadRight(2, " "c)) '38^ parametro
            End If
            Riga.Append(vbTab)
            ' The office code is written only for destination type "6", padded to 8 characters.
            If cbTipoDestinazione = "6" Then
                Riga.Append(tbDestinazioneCodiceUfficio.PadRight(8, " "c)) '39^ parametro
            End If
            Riga.Append(vbTab)
            ' The transport mode is padded to two digits: "3" becomes "03".
            Riga.Append(cbTrasportoCodiceModalita.PadLeft(2, "0"c)) '40^ parametro
            Riga.Append(vbTab)

            ' The text is written only when the unpadded mode is exactly "0". Unlike the IE813
            ' line, the field is not cleared, so the language check below looks at the stored
            ' text.
            If Tracciato2012 Then
                If cbTrasportoCodiceModalita = "0" Then
                    Riga.Append(tbTrasportoInformazioniAggiuntive.Trim) '9^ parametro
                End If
                Riga.Append(vbTab)
                If tbTrasportoInformazioniAggiuntive.Trim > "" Then
                    Riga.Append(cbLinguaTrasportoInformazioniAggiuntive.PadRight(2, " "c)) '10^ parametro
                End If
                Riga.Append(vbTab)
            End If

            Riga.Append(tbAziendaTrasportoPartitaIVA.Trim) '41^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbAziendaTrasportoDenominazione.Trim) '42^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbAziendaTrasportoIndirizzo.Trim) '43^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbAziendaTrasportoNumeroCivico.Trim) '44^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbAziendaTrasportoCAP.Trim) '45^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbAziendaTrasportoCitta.Trim) '46^ parametro
            Riga.Append(vbTab)
            If tbAziendaTrasportoDenominazione.Trim > "" Then
                Riga.Append(cbAziendaTrasportoLinguaDescrizioni.PadRight(2, " "c)) '47^ parametro
            End If
            Riga.Append(vbTab)
            Riga.Append(tbTrasportatorePartitaIVA.Trim) '48^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbTrasportatoreDenominazione.Trim) '49^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbTrasportatoreIndirizzo.Trim) '50^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbTrasportatoreNumeroCivico.Trim) '51^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbTrasportatoreCAP.Trim) '52^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbTrasportatoreCitta.Trim) '53^ parametro
            Riga.Append(vbTab)
            ' The carrier language is always written; an empty value gives two spaces.
            Riga.Append(cbTrasportatoreLinguaDescrizioni.PadRight(2, " "c)) '54^ parametro
            Riga.Append(vbTab)
            Riga.Append(tbDAANumeroFattura.Trim) '55^ parametro
            Riga.Append(vbTab)
            Riga.Append(dtpDAADataFattura.ToString("yyyyMMdd")) '56^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbDAATipologiaSpeditore) '57^ parametro
            Riga.Append(vbTab)
            Riga.Append(dtpDAADataSpedizione.ToString("yyyyMMdd")) '58^ parametro
            Riga.Append(vbTab)
            ' Only the time part of this Date is used, so 14:05:09 becomes "140509".
            Riga.Append(dtpDAAOraSpedizione.ToString("HHmmss")) '59^ parametro
            Riga.Append(vbTab)
            ' The guarantee type is left-padded to 4 digits: "1" becomes "0001".
            Riga.Append(cbGaranziaCodiceTipologia.PadLeft(4, "0"c)) '60^ parametro
            Riga.Append(vbTab)
            ' The account code is padded to 17 characters.
            Riga.Append(tbGaranziaSpeditoreCodiceConto.PadRight(17, " "c)) '61^ parametro
            Riga.Append(vbTab)
            Riga.Append(cbGaranziaSpeditoreTipologia) '62^ parametro
            Riga.Append(vbTab)
            ' "0.00" rounds to two decimals and has no grouping: 1234.5 becomes "1234,50" under a
            ' comma culture and "1234.50" after the replace.
            Riga.Append(tbGaranziaSpeditoreImportoCauzione.ToString("0.00").Replace(",", ".")) '63^ parametro
            Riga.Append(vbTab)
            ' Each of the three guarantee types below sits between fixed empty columns, written as
            ' bare tabs, so the column count stays constant.
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(cbGaranziaDestinatarioTipologia)
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(cbGaranziaTrasportatoreTipologia)
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(cbGaranziaProprietarioTipologia)
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
            ' Three-digit guarantor count, followed by one H block per guarantor on the same line.
            Riga.Append(_Garanti.Count.ToString.PadLeft(3, "0"c))
            Riga.Append(vbTab)
            If _Garanti.Count > 0 Then
                For r As Integer = 0 To _Garanti.Count - 1
                    Riga.Append("H")
                    Riga.Append(vbTab)
                    Riga.Append((r + 1).ToString.PadLeft(3, "0"c))
                    Riga.Append(vbTab)
                    ' Every guarantor field is right-padded to a fixed width (13, 35, 182, 65, 11,
                    ' 10, 50 and 2); longer values are not cut and widen the block.
                    Riga.Append(_Garanti(r).CodiceAccisa.PadRight(13, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).PartitaIVA.PadRight(35, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).Denominazione.PadRight(182, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).Indirizzo.PadRight(65, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).NumeroCivico.PadRight(11, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).CAP.PadRight(10, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).Citta.PadRight(50, " "c))
                    Riga.Append(vbTab)
                    Riga.Append(_Garanti(r).LinguaDescrizioni.PadRight(2, " "c))
                    Riga.Append(vbTab)
                Next
            End If


            ' Three-digit count of G blocks; each block holds a progressive and the import
            ' reference, padded to 21.
            Riga.Append(_DAU.Count.ToString.PadLeft(3, "0"c)) '62^ parametro
            Riga.Append(vbTab)
            If _DAU.Count > 0 Then
                For r As Integer = 0 To _DAU.Count - 1
                    Riga.Append("G")
                    Riga.Append(vbTab)
                    Riga.Append((r + 1).ToString.PadLeft(3, "0"c)) '1^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_DAU(r).DAUImportazione.PadRight(21, " "c)) '2^ parametro
                    Riga.Append(vbTab) 'Riportare “vuoto” in quanto il parametro non è previsto
                Next
            End If

            Riga.Append(_Trasporto.Count.ToString.PadLeft(3, "0"c)) '41^ parametro
            Riga.Append(vbTab)
            If _Trasporto.Count > 0 Then
                For r As Integer = 0 To _Trasporto.Count - 1
                    Riga.Append("I")
                    Riga.Append(vbTab)
                    Riga.Append((r + 1).ToString.PadLeft(3, "0"c)) '1^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_Trasporto(r).UnitaTrasporto.PadLeft(2, "0"c)) '2^ parametro
                    Riga.Append(vbTab)
                    ' The identifier is skipped only when the stored unit code is exactly "5"; the
                    ' test runs before padding, so a stored "05" still writes it.
                    If Not _Trasporto(r).UnitaTrasporto = "5" Then
                        Riga.Append(_Trasporto(r).IdentificativoUnitaTrasporto.PadRight(35, " "c)) '3^ parametro
                    End If
                    Riga.Append(vbTab)
                    Riga.Append(_Trasporto(r).IdentificazioneCommercialeSigilli.Trim) '4^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_Trasporto(r).InformazioniSigilli.Trim) '5^ parametro
                    Riga.Append(vbTab)
                    If _Trasporto(r).InformazioniSigilli.Trim > "" Then
                        Riga.Append(_Trasporto(r).LinguaSigilli.PadRight(2, " "c)) '6^ parametro
                    End If
                    Riga.Append(vbTab)
                    Riga.Append(_Trasporto(r).InformazioniAggiuntive.Trim) '7^ parametro
                    Riga.Append(vbTab)
                    If _Trasporto(r).InformazioniAggiuntive.Trim > "" Then
                        Riga.Append(_Trasporto(r).LinguaInformazioniAggiuntive.PadRight(2, " "c)) '8^ parametro
                    End If
                    Riga.Append(vbTab)

                Next
            End If

            ' Three-digit count of L blocks; each block holds a description and a reference padded
            ' to 350 characters, each followed by a 2-character language.
            Riga.Append(_Certificati.Count.ToString.PadLeft(3, "0"c)) '66^ parametro
            Riga.Append(vbTab)
            If _Certificati.Count > 0 Then
                For r As Integer = 0 To _Certificati.Count - 1
                    Riga.Append("L")
                    Riga.Append(vbTab)
                    Riga.Append((r + 1).ToString.PadLeft(3, "0"c)) '1^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_Certificati(r).DescrizioneDocumento.PadRight(350, " "c)) '2^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_Certificati(r).LinguaDocumento.PadRight(2, " "c)) '3^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_Certificati(r).RiferimentoDocumento.PadRight(350, " "c)) '4^ parametro
                    Riga.Append(vbTab)
                    Riga.Append(_Certificati(r).LinguaRiferimento.PadRight(2, " "c)) '5^ parametro
                    Riga.Append(vbTab)
                Next
            End If

            ' The first detail is always numbered 1, so the C lines continue from 2.
            AccodaDettaglioDAA(Riga, ele, 1)
        Catch ex As Exception
            ' The error is logged here and rethrown; when it comes from AccodaDettaglioDAA, it has
            ' already been logged once there.
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' ScriviFile writes no cut line: it reports the failure.
            Throw
        End Try
        Return Riga.ToString
    End Function

    ''' <summary>
    ''' Appends the detail fields into the caller's builder, so the A and C lines share one detail
    ''' layout; packaging (M) and wine treatment (O) blocks go on the same line.
    ''' </summary>
    Private Sub AccodaDettaglioDAA(ByRef Riga As Text.StringBuilder, ByVal ele As cDettaglioDAA, ByVal NumeroRecord As Integer)
        Try
            ' The caller's number becomes the 3-digit progressive, so 1 becomes "001".
            Riga.Append(NumeroRecord.ToString.PadLeft(3, "0"c)) '1^ parametro
            Riga.Append(vbTab)
            ' The CPA code is right-padded to 4 characters.
            Riga.Append(ele.CodiceCPA.PadRight(4, " "c)) '2^ parametro
            Riga.Append(vbTab)
            ' The NC code is left-padded with zeros to 8 digits: "2204" becomes "00002204".
            Riga.Append(ele.CodiceNC.PadLeft(8, "0"c)) '3^ parametro
            Riga.Append(vbTab)
            ' Three decimals with a dot separator: a quantity of 12.5 becomes "12.500".
            Riga.Append(ele.Quantita.ToString("0.000").Replace(",", ".")) '4^ parametro
            Riga.Append(vbTab)
            Riga.Append(ele.PesoLordo.ToString("0.00").Replace(",", ".")) '5^ parametro
            Riga.Append(vbTab)
            Riga.Append(ele.PesoNetto.ToString("0.00").Replace(",", ".")) '6^ parametro
            Riga.Append(vbTab)
            ' A zero density, alcohol degree or Plato degree leaves its column empty, so zero
            ' cannot be written as a value.
            If Not ele.Densita = 0 Then
                Riga.Append(ele.Densita.ToString("0.00").Replace(",", ".")) '7^ parametro
            End If
            Riga.Append(vbTab)
            If Not ele.GradoAlcolico = 0 Then
                Riga.Append(ele.GradoAlcolico.ToString("0.00").Replace(",", ".")) '8^ parametro
            End If
            Riga.Append(vbTab)
            If Not ele.GradoPlato = 0 Then
                Riga.Append(ele.GradoPlato.ToString("0.00").Replace(",", ".")) '9^ parametro
            End If
            Riga.Append(vbTab)
            Riga.Append(ele.ContrassegnoFiscale.Trim) '10^ parametro
            Riga.Append(vbTab)
            If ele.ContrassegnoFiscale.Trim > "" Then
                Riga.Append(ele.LinguaContrassegnoFiscale.PadRight(2, " "c)) '11^ parametro
            End If
            Riga.Append(vbTab)
            ' Taken from the detail element as stored, with no trim or padding.
            Riga.Append(ele.UsoContrassegnoFiscale) '12^ parametro 
            Riga.Append(vbTab)
            Riga.Append(ele.DenominazioneOrigine.Trim) '13^ parametro
            Riga.Append(vbTab)
            If ele.DenominazioneOrigine.Trim > "" Then
                Riga.Append(ele.LinguaDenominazioneOrigine.PadRight(2, " "c)) '14^ parametro
            End If
            Riga.Append(vbTab)
            ' Written only when positive, rounded by "0" and zero-padded to 15 digits: 1234.6
            ' becomes "000000000001235".
            If ele.DimensioniProduttore > 0 Then
                Riga.Append(ele.DimensioniProduttore.ToString("0").PadLeft(15, "0"c)) '15^ parametro
            End If
            Riga.Append(vbTab)
            ' A missing or blank TARIC code leaves the column empty; the empty Then branch carries
            ' no action.
            If ele.CodiceTARIC Is Nothing OrElse ele.CodiceTARIC.Trim = "" Then
            Else
                Riga.Append(ele.CodiceTARIC.Trim) '16^ parametro
            End If
            Riga.Append(vbTab)
            ' CADD, AAMS and the brand name are trimmed without a Nothing check, so they must be
            ' set on every detail.
            Riga.Append(ele.CodiceCADD.Trim) '17^ parametro
            Riga.Append(vbTab)
            Riga.Append(ele.CodiceAAMS.Trim) '18^ parametro
            Riga.Append(vbTab)
            ' A Nothing description gives an empty column; the language below is written only for
            ' a non-empty description.
            If Not ele.DescrizioneCommerciale Is Nothing Then
                Riga.Append(ele.DescrizioneCommerciale.Trim) '19^ parametro
            Else
                Riga.Append("")
            End If
            Riga.Append(vbTab)

            If Not ele.DescrizioneCommerciale Is Nothing AndAlso ele.DescrizioneCommerciale.Trim > "" Then
                Riga.Append(ele.LinguaDescrizioneCommerciale.PadRight(2, " "c)) '20^ parametro
            End If
            Riga.Append(vbTab)
            Riga.Append(ele.MarchioProdotti.Trim) '21^ parametro
            Riga.Append(vbTab)
            If ele.MarchioProdotti.Trim > "" Then
                Riga.Append(ele.LinguaMarchioProdotti.PadRight(2, " "c)) '22^ parametro
            End If
            Riga.Append(vbTab)
            ' Three-digit packaging count, followed by one M block per package type on the same
            ' line.
            Riga.Append(ele.Imballaggi.Count.ToString.PadLeft(3, "0"c)) '23^ parametro
            Riga.Append(vbTab)
            If ele.Imballaggi.Count > 0 Then
                For t As Integer = 0 To ele.Imballaggi.Count - 1
                    Riga.Append("M")
                    Riga.Append(vbTab)
                    Riga.Append((t + 1).ToString.PadLeft(3, "0"c))
                    Riga.Append(vbTab)
                    Riga.Append(ele.Imballaggi(t).TipoImballaggio.PadRight(2, " "c))
                    Riga.Append(vbTab)
                    ' The package count is rounded by "0" and zero-padded to 15 digits, so 40
                    ' becomes "000000000000040".
                    Riga.Append(ele.Imballaggi(t).NumeroImballaggi.ToString("0").PadLeft(15, "0"c))
                    Riga.Append(vbTab)
                    Riga.Append(ele.Imballaggi(t).IdentificazioneCommercialeSigilli.Trim)
                    Riga.Append(vbTab)
                    Riga.Append(ele.Imballaggi(t).InformazioniSigilli.Trim)
                    Riga.Append(vbTab)
                    If ele.Imballaggi(t).InformazioniSigilli.Trim > "" Then
                        Riga.Append(ele.Imballaggi(t).LinguaInformazioniSigilli.PadRight(2, " "c))
                    End If
                    Riga.Append(vbTab)
                Next
            End If
            ' The wine category is written as stored.
            Riga.Append(ele.CategoriaVino) '24^ parametro
            Riga.Append(vbTab)
            Riga.Append(ele.ZonaColtivazione.Trim) '25^ parametro
            Riga.Append(vbTab)
            Riga.Append(ele.PaeseTerzoOrigine.Trim) '26^ parametro
            Riga.Append(vbTab)
            Riga.Append(ele.AltreInformazioni.Trim) '27^ parametro
            Riga.Append(vbTab)
            If ele.AltreInformazioni.Trim > "" Then
                Riga.Append(ele.LinguaAltreInformazioni.PadRight(2, " "c)) '28^ parametro
            End If
            Riga.Append(vbTab)
            ' Three-digit count of O blocks; each block holds a progressive and the treatment
            ' code.
            Riga.Append(ele.TrattamentiVino.Count.ToString.PadLeft(3, "0"c)) '30^ parametro
            Riga.Append(vbTab)
            If ele.TrattamentiVino.Count > 0 Then
                For t As Integer = 0 To ele.TrattamentiVino.Count - 1
                    Riga.Append("O")
                    Riga.Append(vbTab)
                    Riga.Append((t + 1).ToString.PadLeft(3, "0"c)) '1^ parametro
                    Riga.Append(vbTab)
                    ' The treatment code is left-padded to two digits: "3" becomes "03".
                    Riga.Append(ele.TrattamentiVino(t).CodiceTrattamento.PadLeft(2, "0"c)) '2^ parametro
                    Riga.Append(vbTab)
                Next
            End If
        Catch ex As Exception
            ' Logs and rethrows, so the calling record method and then ScriviFile still see the
            ' failure.
            Libreria.Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Builds the header line from the fixed fields, with fillers between them. It also computes
    ''' NumeroRecord, the total line count including the header, and writes it as the last field.
    ''' </summary>
    Private Function RecordTesta() As String
        Dim Riga As New Text.StringBuilder(500)

        ' The width is 4 + 12 + NomeFlusso + 12 + SezioneDoganale + 4 + 16 + 3 + 1 + 5 characters;
        ' only the flow name and the section vary in length.
        Riga.Append(_CodiceUA) '1^ parametro
        'Somma delle lunghezze dei parametri 2,3,4
        Riga.Append(" ".PadRight(12))
        '2^ parametro
        Riga.Append(_NomeFlusso)
        '3^ parametro
        Riga.Append(" ".PadRight(12))
        '4^ parametro
        Riga.Append(_SezioneDoganale)
        '5^ parametro
        Riga.Append(" ".PadRight(4))
        '6^ parametro
        Riga.Append(_CodiceFiscalePartitaIva.PadRight(16, " "c))
        '7^ parametro
        Riga.Append(_ProgressivoSede.ToString.PadLeft(3, "0"c))
        '8^ parametro
        Riga.Append(" ")
        ' IE815 has the header, the A line and one C line per extra detail: three details give 1 +
        ' 3 = 4 lines.
        If _TipoFile = "IE815" Then
            _NumeroRecord = 1
            _NumeroRecord += _DettaglioDAA.Count
        End If
        ' IE818 has the header and the J line, plus one K line per extra element unless the
        ' outcome is 1: three elements with outcome 2 give 2 + 2 = 4 lines.
        If _TipoFile = "IE818" Then
            _NumeroRecord = 2
            If Not cbEsitoGlobaleRicezione.ToString = "1" Then
                _NumeroRecord += _DettagliRicevimento.Count - 1
            End If
        End If
        ' IE810 and IE813 always have the header and one data line.
        If _TipoFile = "IE810" Then
            _NumeroRecord = 2
        End If
        If _TipoFile = "IE813" Then
            _NumeroRecord = 2
        End If
        '9^ parametro
        Riga.Append(_NumeroRecord.ToString.PadLeft(5, "0"c))
        ' The count is written with 5 digits, so 4 becomes "00004".
        Return Riga.ToString
    End Function
    Private Function ContaRecord(ByVal Tipo As String) As Integer

    End Function
    ''' <summary>
    ''' Runs every check instead of stopping at the first, so Messaggio collects all problems; it
    ''' also replaces a zero ProgressivoSede with 1, even when it returns False.
    ''' </summary>
    Private Function ControllaParametri() As Boolean
        Dim Ritorno As Boolean = True
        ' Clearing Messaggio here means a failed write never shows text left over from an earlier
        ' call.
        _Messaggio = ""
        ' In VB, comparing with "" using = is also true for Nothing. An empty path also fails
        ' Directory.Exists, so both folder checks add their line.
        If _CartellaDestinazione = "" Then
            _Messaggio += "Manca la cartella di destinazione" & vbCrLf
            Ritorno = False
        End If

        If Not Directory.Exists(_CartellaDestinazione) Then
            _Messaggio += "Manca la cartella di destinazione" & vbCrLf
            Ritorno = False
        End If
        If _NomeFlusso = "" Then
            _Messaggio += "Manca il nome del flusso" & vbCrLf
            Ritorno = False
        End If
        If _CodiceFiscalePartitaIva = "" Then
            _Messaggio += "Manca il codice fiscale/partita iva dell'utente abilitato. " & vbCrLf
            Ritorno = False
        End If

        If _CodiceUA = "" Then
            _Messaggio += "Manca il codice dell'utente abilitato. " & vbCrLf
            Ritorno = False
        End If
        ' Length is read without a Nothing guard, so CodiceUA must be set; a Nothing value throws
        ' and is handled by ScriviFile's outer Catch.
        If Not _CodiceUA.Length = 4 Then
            _Messaggio += "Lunghezza errata codice utente abilitato. Deve essere di 4 caratteri. " & vbCrLf
            Ritorno = False
        End If
        If _SezioneDoganale = "" Then
            _Messaggio += "Manca il codice sezione doganale. " & vbCrLf
            Ritorno = False
        End If
        ' Zero is treated as not given and becomes 1, so the header shows "001".
        If _ProgressivoSede = 0 Then
            _ProgressivoSede = 1
        End If

        Return Ritorno
    End Function
End Class
