Imports System.Windows.Forms
Imports Accise

''' <summary>
''' The reference tables shipped in XML beside the library fill the screens' combos and the
''' product zoom.
''' </summary>
Public Class TabelleTest

    <Fact>
    Public Sub Combo_DelModuloEZoomProdotti_LeggonoLeTabelle()
        ' The argument 3 selects the deposit module; the assertions below hold only if opening it
        ' has already loaded the XML tables, with no button pressed.
        Using Modulo = ApriModulo(Of fDepositiAlcoli)(3)
            Dim Uffici = Campo(Of List(Of TAXX_CodiceDescrizione))(Modulo, "Uffici")
            ' The offices list, like the register types below, starts with an empty-code entry so
            ' the combo can show no choice; the table rows follow it.
            Assert.Equal("", Uffici(0).Codice)
            Assert.Contains(Uffici, Function(u) u.Codice = "001100")
            Dim TipiRegistro = CType(Modulo.Controls.Find("cbTipoRegistro", True)(0), ComboBox).Items.Cast(Of TAXX_CodiceDescrizione)
            Assert.Equal("", TipiRegistro(0).Codice)
            Assert.Contains(TipiRegistro, Function(t) t.Codice = "XG")
            Using Zoom As New Libreria.fZoomProdotti(Campo(Of Libreria.cApplicazione)(Modulo, "mApp"), "TA20_ProdottiAlcoli.xml")
                Zoom.Show()
                ' DoEvents processes pending window messages so the zoom's list and grid are
                ' filled before they are read.
                Application.DoEvents()
                Dim Prodotti = Campo(Of List(Of Libreria.TA20_ProdottiAlcoli))(Zoom, "Prodotti")
                Assert.Equal(7, Prodotti.Count)
                Assert.Contains(Prodotti, Function(p) p.ProdottoCPA = "W200")
                ' The grid row count matches the list count of 7, so every product is shown and no
                ' extra row is added.
                Assert.Equal(7, Zoom.Controls.Find("dgvZoom", True).Cast(Of DataGridView).Single.Rows.Count)
            End Using
        End Using
    End Sub

End Class
