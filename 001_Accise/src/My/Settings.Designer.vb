Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AnnoProtocollo() As String
            Get
                Return CType(Me("AnnoProtocollo"),String)
            End Get
            Set
                Me("AnnoProtocollo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AnnoProtocolloG() As String
            Get
                Return CType(Me("AnnoProtocolloG"),String)
            End Get
            Set
                Me("AnnoProtocolloG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoritaCodiceUfficio() As String
            Get
                Return CType(Me("AutoritaCodiceUfficio"),String)
            End Get
            Set
                Me("AutoritaCodiceUfficio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Azienda() As String
            Get
                Return CType(Me("Azienda"),String)
            End Get
            Set
                Me("Azienda") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public ReadOnly Property AzzeraDB() As Boolean
            Get
                Return CType(Me("AzzeraDB"),Boolean)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CADDProposto() As String
            Get
                Return CType(Me("CADDProposto"),String)
            End Get
            Set
                Me("CADDProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property CartellaBusCFG() As String
            Get
                Return CType(Me("CartellaBusCFG"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CartellaDestinazione() As String
            Get
                Return CType(Me("CartellaDestinazione"),String)
            End Get
            Set
                Me("CartellaDestinazione") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CausaleProposta() As String
            Get
                Return CType(Me("CausaleProposta"),String)
            End Get
            Set
                Me("CausaleProposta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CauzioneDisponibile() As Decimal
            Get
                Return CType(Me("CauzioneDisponibile"),Decimal)
            End Get
            Set
                Me("CauzioneDisponibile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CodiceAccisa() As String
            Get
                Return CType(Me("CodiceAccisa"),String)
            End Get
            Set
                Me("CodiceAccisa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CodiceAccisaProposto() As String
            Get
                Return CType(Me("CodiceAccisaProposto"),String)
            End Get
            Set
                Me("CodiceAccisaProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CodiceFiscalePartitaIVA() As String
            Get
                Return CType(Me("CodiceFiscalePartitaIVA"),String)
            End Get
            Set
                Me("CodiceFiscalePartitaIVA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CodiceUfficio() As String
            Get
                Return CType(Me("CodiceUfficio"),String)
            End Get
            Set
                Me("CodiceUfficio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CodiceUfficioG() As String
            Get
                Return CType(Me("CodiceUfficioG"),String)
            End Get
            Set
                Me("CodiceUfficioG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CodiceUtenteAbilitato() As String
            Get
                Return CType(Me("CodiceUtenteAbilitato"),String)
            End Get
            Set
                Me("CodiceUtenteAbilitato") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CPAProposto() As String
            Get
                Return CType(Me("CPAProposto"),String)
            End Get
            Set
                Me("CPAProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Denominazione() As String
            Get
                Return CType(Me("Denominazione"),String)
            End Get
            Set
                Me("Denominazione") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DurataTrasporto() As String
            Get
                Return CType(Me("DurataTrasporto"),String)
            End Get
            Set
                Me("DurataTrasporto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property GaranziaSpeditoreCodiceConto() As String
            Get
                Return CType(Me("GaranziaSpeditoreCodiceConto"),String)
            End Get
            Set
                Me("GaranziaSpeditoreCodiceConto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property GaranziaSpeditoreTipologia() As String
            Get
                Return CType(Me("GaranziaSpeditoreTipologia"),String)
            End Get
            Set
                Me("GaranziaSpeditoreTipologia") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public ReadOnly Property ImportaDaFileDiTesto() As Boolean
            Get
                Return CType(Me("ImportaDaFileDiTesto"),Boolean)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public ReadOnly Property IntegratoConBusiness() As String
            Get
                Return CType(Me("IntegratoConBusiness"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LitriAnidriProposti() As Decimal
            Get
                Return CType(Me("LitriAnidriProposti"),Decimal)
            End Get
            Set
                Me("LitriAnidriProposti") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LitriIdratiProposti() As Decimal
            Get
                Return CType(Me("LitriIdratiProposti"),Decimal)
            End Get
            Set
                Me("LitriIdratiProposti") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LuogoSpedizioneCAP() As String
            Get
                Return CType(Me("LuogoSpedizioneCAP"),String)
            End Get
            Set
                Me("LuogoSpedizioneCAP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LuogoSpedizioneCitta() As String
            Get
                Return CType(Me("LuogoSpedizioneCitta"),String)
            End Get
            Set
                Me("LuogoSpedizioneCitta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LuogoSpedizioneCodiceIdentificativo() As String
            Get
                Return CType(Me("LuogoSpedizioneCodiceIdentificativo"),String)
            End Get
            Set
                Me("LuogoSpedizioneCodiceIdentificativo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LuogoSpedizioneDenominazione() As String
            Get
                Return CType(Me("LuogoSpedizioneDenominazione"),String)
            End Get
            Set
                Me("LuogoSpedizioneDenominazione") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LuogoSpedizioneIndirizzo() As String
            Get
                Return CType(Me("LuogoSpedizioneIndirizzo"),String)
            End Get
            Set
                Me("LuogoSpedizioneIndirizzo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LuogoSpedizioneNumeroCivico() As String
            Get
                Return CType(Me("LuogoSpedizioneNumeroCivico"),String)
            End Get
            Set
                Me("LuogoSpedizioneNumeroCivico") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NCProposto() As String
            Get
                Return CType(Me("NCProposto"),String)
            End Get
            Set
                Me("NCProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Aliquote.txt")>  _
        Public ReadOnly Property NomeFileAliquote() As String
            Get
                Return CType(Me("NomeFileAliquote"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Spedizioni.txt")>  _
        Public ReadOnly Property NomeFileDiTesto() As String
            Get
                Return CType(Me("NomeFileDiTesto"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NomeStampante() As String
            Get
                Return CType(Me("NomeStampante"),String)
            End Get
            Set
                Me("NomeStampante") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property NumeroConfezioniProposto() As Integer
            Get
                Return CType(Me("NumeroConfezioniProposto"),Integer)
            End Get
            Set
                Me("NumeroConfezioniProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NumProtocollo() As String
            Get
                Return CType(Me("NumProtocollo"),String)
            End Get
            Set
                Me("NumProtocollo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NumProtocolloG() As String
            Get
                Return CType(Me("NumProtocolloG"),String)
            End Get
            Set
                Me("NumProtocolloG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PosizioneFiscaleProposta() As String
            Get
                Return CType(Me("PosizioneFiscaleProposta"),String)
            End Get
            Set
                Me("PosizioneFiscaleProposta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ProgressivoSede() As Short
            Get
                Return CType(Me("ProgressivoSede"),Short)
            End Get
            Set
                Me("ProgressivoSede") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("S")>  _
        Public ReadOnly Property ProponeValoriMovimenti() As String
            Get
                Return CType(Me("ProponeValoriMovimenti"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ResponsabileTrasporto() As String
            Get
                Return CType(Me("ResponsabileTrasporto"),String)
            End Get
            Set
                Me("ResponsabileTrasporto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SezioneDoganale() As String
            Get
                Return CType(Me("SezioneDoganale"),String)
            End Get
            Set
                Me("SezioneDoganale") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SpeditoreCAP() As String
            Get
                Return CType(Me("SpeditoreCAP"),String)
            End Get
            Set
                Me("SpeditoreCAP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SpeditoreCitta() As String
            Get
                Return CType(Me("SpeditoreCitta"),String)
            End Get
            Set
                Me("SpeditoreCitta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SpeditoreIndirizzo() As String
            Get
                Return CType(Me("SpeditoreIndirizzo"),String)
            End Get
            Set
                Me("SpeditoreIndirizzo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SpeditoreNumeroCivico() As String
            Get
                Return CType(Me("SpeditoreNumeroCivico"),String)
            End Get
            Set
                Me("SpeditoreNumeroCivico") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StampanteCollate() As Boolean
            Get
                Return CType(Me("StampanteCollate"),Boolean)
            End Get
            Set
                Me("StampanteCollate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StampanteCopies() As Short
            Get
                Return CType(Me("StampanteCopies"),Short)
            End Get
            Set
                Me("StampanteCopies") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StampanteLandscape() As Boolean
            Get
                Return CType(Me("StampanteLandscape"),Boolean)
            End Get
            Set
                Me("StampanteLandscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StampantePaperHeight() As Integer
            Get
                Return CType(Me("StampantePaperHeight"),Integer)
            End Get
            Set
                Me("StampantePaperHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StampantePaperName() As String
            Get
                Return CType(Me("StampantePaperName"),String)
            End Get
            Set
                Me("StampantePaperName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StampantePaperRawKind() As Integer
            Get
                Return CType(Me("StampantePaperRawKind"),Integer)
            End Get
            Set
                Me("StampantePaperRawKind") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StampantePaperWidth() As Integer
            Get
                Return CType(Me("StampantePaperWidth"),Integer)
            End Get
            Set
                Me("StampantePaperWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StampantePrintToFile() As Boolean
            Get
                Return CType(Me("StampantePrintToFile"),Boolean)
            End Get
            Set
                Me("StampantePrintToFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StampanteSourceName() As String
            Get
                Return CType(Me("StampanteSourceName"),String)
            End Get
            Set
                Me("StampanteSourceName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StampanteSourceRawKind() As Integer
            Get
                Return CType(Me("StampanteSourceRawKind"),Integer)
            End Get
            Set
                Me("StampanteSourceRawKind") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StatoEsteroProposto() As String
            Get
                Return CType(Me("StatoEsteroProposto"),String)
            End Get
            Set
                Me("StatoEsteroProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StoccaggioProposto() As String
            Get
                Return CType(Me("StoccaggioProposto"),String)
            End Get
            Set
                Me("StoccaggioProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TARICProposto() As String
            Get
                Return CType(Me("TARICProposto"),String)
            End Get
            Set
                Me("TARICProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TipoDocumentoProposto() As String
            Get
                Return CType(Me("TipoDocumentoProposto"),String)
            End Get
            Set
                Me("TipoDocumentoProposto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TipoGestione() As Short
            Get
                Return CType(Me("TipoGestione"),Short)
            End Get
            Set
                Me("TipoGestione") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property TipoImballaggio() As String
            Get
                Return CType(Me("TipoImballaggio"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TipoMovimentazioneProposta() As String
            Get
                Return CType(Me("TipoMovimentazioneProposta"),String)
            End Get
            Set
                Me("TipoMovimentazioneProposta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TipoRegistro() As String
            Get
                Return CType(Me("TipoRegistro"),String)
            End Get
            Set
                Me("TipoRegistro") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public ReadOnly Property Tracciato2012() As Boolean
            Get
                Return CType(Me("Tracciato2012"),Boolean)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrasportatoreCAP() As String
            Get
                Return CType(Me("TrasportatoreCAP"),String)
            End Get
            Set
                Me("TrasportatoreCAP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrasportatoreCitta() As String
            Get
                Return CType(Me("TrasportatoreCitta"),String)
            End Get
            Set
                Me("TrasportatoreCitta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrasportatoreDenominazione() As String
            Get
                Return CType(Me("TrasportatoreDenominazione"),String)
            End Get
            Set
                Me("TrasportatoreDenominazione") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrasportatoreIndirizzo() As String
            Get
                Return CType(Me("TrasportatoreIndirizzo"),String)
            End Get
            Set
                Me("TrasportatoreIndirizzo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrasportatoreNumeroCivico() As String
            Get
                Return CType(Me("TrasportatoreNumeroCivico"),String)
            End Get
            Set
                Me("TrasportatoreNumeroCivico") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TrasportatorePartitaIVA() As String
            Get
                Return CType(Me("TrasportatorePartitaIVA"),String)
            End Get
            Set
                Me("TrasportatorePartitaIVA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UMDurataTrasporto() As String
            Get
                Return CType(Me("UMDurataTrasporto"),String)
            End Get
            Set
                Me("UMDurataTrasporto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property VolumeConfezioniProposto() As Decimal
            Get
                Return CType(Me("VolumeConfezioniProposto"),Decimal)
            End Get
            Set
                Me("VolumeConfezioniProposto") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Accise.My.MySettings
            Get
                Return Global.Accise.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
