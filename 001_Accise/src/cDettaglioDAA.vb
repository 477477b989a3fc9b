''' <summary>
''' Plain data holder: public fields, no checks. The mandatory and conditional rules in the
''' notes are not enforced here. Each field's notes sit below its declaration. Unset numbers
''' read as 0 and unset strings as Nothing, so an unset Quantita looks the same as a real zero.
''' </summary>
Public Class cDettaglioDAA
    ''' <summary>
    ''' Held as Integer, while cDettagliRicevimento.ProgressivoDAAUnivoco is Short, so values
    ''' above 32767 fit here but not there.
    ''' </summary>
    Public ProgressivoDAA As Integer
    ' Used in: Tel
    ' restart numbering in every file
    Public CodiceCPA As String
    ' Used in: DAA
    ' mandatory, see attached table of CPA codes
    Public CodiceNC As String
    ' Used in: Tel, DAA
    ' mandatory for all DOC, not used for DDI, see attached table of NC codes
    Public Quantita As Decimal
    ' Used in: Tel, DAA
    ' in L,kg,°P,°GradoAlcolico;
    ' for DAA if CaloEccedenza = +99999, it’s the total quantity of returned products
    ' for Tel = reale quantità che affluisce una sola volta alla sede cui è inserito il TEL di afflusso;
    Public PesoLordo As Decimal
    ' Used in: Tel, DAA
    ' quantity in kg. Mandatory if Quantity is in liters.
    ' for Tel = reale quantità che affluisce una sola volta alla sede cui è inserito il TEL di afflusso;
    Public PesoNetto As Decimal
    ' Used in: DAA
    ' quantity in kg. Mandatory for EX1.
    Public Densita As Decimal
    ' Used in: DAA
    ' defined as :
    ' mass of the mixing product (hl)/volume of the mixing product (kg)*100. Mandatory if Quantity is in liters. Not used if DDP = N
    Public GradoAlcolico As Decimal
    ' Used in: Tel, DAA
    ' Mandatory if Quantity > 0
    Public GradoPlato As Decimal
    ' Used in: DAA
    Public ContrassegnoFiscale As String
    ' Used in: DAA
    Public LinguaContrassegnoFiscale As String
    ' Used in: DAA
    Public UsoContrassegnoFiscale As String
    ' Used in: DAA
    Public DenominazioneOrigine As String
    ' Used in: DAA
    ' as eventual reference in item 11 of DAA; in any case it’s a free text
    Public LinguaDenominazioneOrigine As String
    ' Used in: DAA
    Public DimensioniProduttore As Decimal
    ' Used in: DAA
    Public CodiceTARIC As String
    ' Used in: DAA
    ' mandatory for EA, otherwise no data on this item
    Public CodiceCADD As String
    ' Used in: DAA
    ' see FSE Restricted for the attached list of flavoured beverages CADD codes
    Public CodiceAAMS As String
    ' Used in: DAA
    ' see FSE Restricted for the attached list of AAMS codes
    Public DescrizioneCommerciale As String
    ' Used in: DAA
    ' free text
    Public LinguaDescrizioneCommerciale As String
    ' Used in: DAA
    ' see FSE Restricted for the attached list of the accepted EU language codes
    Public MarchioProdotti As String
    ' Used in: DAA
    ' free text
    Public LinguaMarchioProdotti As String
    ' Used in: DAA
    ' see FSE Restricted for the attached list of the accepted EU language codes
    Public CategoriaVino As String
    ' Used in: DAA
    ' must be indicated for CodiceCPA = 1205 and 1206, not used in all other cases
    Public ZonaColtivazione As String
    ' Used in: DAA
    ' mandatory for DAA = VX3, VX6, VX7, otherwise no data on this item
    Public PaeseTerzoOrigine As String
    ' Used in: DAA
    ' not used for DDP = W first ISO 3166 two digit code
    Public AltreInformazioni As String
    ' Used in: DAA
    ' can’t be filled with N.A.
    Public LinguaAltreInformazioni As String
    ' Used in: DAA
    ' see FSE Restricted for the attached list of the accepted EU language codes
    Public Imballaggi As New List(Of cImballaggi)
    ''' <summary>
    ''' Both lists start empty on every new record and are not shared between records, so items
    ''' can be added without creating the list first.
    ''' </summary>
    Public TrattamentiVino As New List(Of cTrattamentiVino)

End Class
