' Looks up an excise product code in XML tables under the application's XML folder (DAA subfolder)
' and uses the result to decide which measurement boxes on the form can be edited. stProdotto
' holds the looked-up attributes. AbilitaCampiProdotto fills them from T012.XML, reads the unit
' description from T013.XML, then applies the three flags to the grade and density boxes.
Imports Accise.Libreria

Partial Public Class fDAA
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni Struct/Class"
    Private Structure stProdotto
        Public CPA As String
        Public NC As String
        Public TARIC As String
        Public CADD As String
        Public Categoria As String
        Public UnitaMisura As String
        Public DesUnitaMisura As String
        Public GradoAlcolico As Boolean
        Public GradoPlato As Boolean
        Public Densita As Boolean

        ''' <summary>
        ''' Strings become empty, so the `&gt; ""` tests in AbilitaCampiProdotto fail. Flags become
        ''' True, so a cleared product leaves all three measurement boxes enabled once applied.
        ''' </summary>
        Public Sub PulisciCampi()
            CPA = ""
            NC = ""
            TARIC = ""
            CADD = ""
            Categoria = ""
            UnitaMisura = ""
            DesUnitaMisura = ""
            GradoAlcolico = True
            GradoPlato = True
            Densita = True
        End Sub
    End Structure

    Private Class cProdottoTesto
        Public IdProdotto, CPA, NC, TARIC As String
        Public GradoAlcolico As Decimal
        Public LitriIdrati As Decimal
        Public NumeroConfezioni As Integer
        Public PesoLordo As Decimal
        Public SiglaCEE, CADD As String
    End Class
#End Region

    'Variabili Windows

    'Variabili Form

#Region "Funzioni di abilitazione/disabilitazione campi"
    Private Sub AbilitaCampiProdotto(ByVal CPA As String)
        Dim Percorso As String = ""
        Dim NomeFile As String = "T012.XML"

        ' Prodotto is not reset here, so if CPA matches no element its earlier values stay in
        ' place.
        If IO.File.Exists(IO.Path.Combine(mApp.CartellaXML, "DAA", NomeFile)) = True Then
            Try
                Percorso = IO.Path.Combine(mApp.CartellaXML, "DAA", NomeFile)
                Dim xRoot As XElement = XElement.Load(Percorso)
                ' Descendants walks every nested element and the loop never exits early, so when
                ' several elements share a Codice, the last one's values win. Any exception, such
                ' as a missing attribute, ends the scan and keeps whatever was already copied.
                For Each xElem As XElement In xRoot.Descendants
                    If xElem.Attribute("Codice").Value = CPA Then
                        Prodotto.Categoria = xElem.Attribute("Categoria").Value
                        Prodotto.UnitaMisura = xElem.Attribute("UM").Value
                        ' Only an exact "S" gives True; "s", "N" or an empty value give False.
                        Prodotto.GradoAlcolico = xElem.Attribute("GradoAlcolico").Value = "S"
                        Prodotto.GradoPlato = xElem.Attribute("GradoPlato").Value = "S"
                        Prodotto.Densita = xElem.Attribute("Densita").Value = "S"
                    End If
                Next xElem
            Catch ex As System.Exception
                Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
        If Prodotto.UnitaMisura > "" Then
            Try
                NomeFile = "T013.XML"
                ' T013.XML has no existence check, so a missing file goes to the Catch below.
                Percorso = IO.Path.Combine(mApp.CartellaXML, "DAA", NomeFile)
                Dim xRoot As XElement = XElement.Load(Percorso)
                For Each xElem As XElement In xRoot.Descendants
                    If xElem.Attribute("Codice").Value = Prodotto.UnitaMisura Then
                        Prodotto.DesUnitaMisura = xElem.Attribute("Descrizione").Value
                    End If
                Next xElem
            Catch ex As System.Exception
                Funzioni.Errore(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If

        ' NC is not assigned in this method, so the boxes change only if a code was set
        ' beforehand; otherwise they keep their current state.
        If Prodotto.NC > "" Then
            tbGradoAlcolico.Enabled = Prodotto.GradoAlcolico
            tbGradoPlato.Enabled = Prodotto.GradoPlato
            tbDensita.Enabled = Prodotto.Densita
        End If
    End Sub

#End Region

End Class
