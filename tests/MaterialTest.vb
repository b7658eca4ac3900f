''' <summary>Základní formuláře → Materiál (frmMaterial).</summary>
Public Class MaterialTest

    Public Sub New()
        Priprav()
    End Sub

    Private Shared Function Obrazovka() As Global.Sklad.frmMaterial
        Return Otevri(Of Global.Sklad.frmMaterial)(Function(m) m.btnMaterial)
    End Function

    <Fact>
    Public Sub Seznam_UkazeMaterialySPopisemJednotky()
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Hřebík", 1, 5, 100)
        Dim radky As String = NaUI(Function()
                                       Dim mrizka As DataGridView = Obrazovka().dgvMaterial
                                       Return String.Join(";", mrizka.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).FormattedValue & "|" & r.Cells(1).FormattedValue & "|" & r.Cells(2).FormattedValue))
                                   End Function)
        Assert.Equal("1|Šroub|kg;2|Hřebík|ks", radky)
    End Sub

    <Fact>
    Public Sub Pridat_NovyRadekDostaneNejvyssiCisloPlusJednaAPrevezmeUdaje()
        Material(4, "Šroub", 2, 10, 50)
        Material(7, "Hřebík", 1, 5, 100)
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.BindingNavigatorAddNewItem.PerformClick()
                                          Dim radek As Integer = f.dgvMaterial.Rows.Count - 2
                                          Dim ok = Zadej(f.dgvMaterial, radek, "Nazev_Mat", "Matice") And Zadej(f.dgvMaterial, radek, "ID_Merna_Jed", "kg") And
                                                   Zadej(f.dgvMaterial, radek, "Mnoz_Poj", "3") And Zadej(f.dgvMaterial, radek, "Mnoz_Do_Pal", "30") And
                                                   Zadej(f.dgvMaterial, radek, "Datum", "2026-03-01") And Zadej(f.dgvMaterial, radek, "Koment", "nový")
                                          Dim r As DataRowView = f.TblMaterialBindingSource(radek)
                                          Return ok & "|" & String.Join("|", r.Row.ItemArray.Select(Function(h) If(TypeOf h Is Date, CDate(h).ToString("yyyy-MM-dd"), h.ToString())))
                                      End Function)
        Assert.Equal("True|8|Matice|2|3|30|nový|2026-03-01", vysledek)
    End Sub

    <Fact>
    Public Sub Ulozit_ZapiseVlozeneZmeneneISmazaneRadkyDoDatabaze()
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Hřebík", 1, 5, 100)
        NaUI(Sub()
                 Dim f = Obrazovka()
                 Zadej(f.dgvMaterial, 1, "Nazev_Mat", "Vrut")
                 f.dgvMaterial.CurrentCell = f.dgvMaterial.Rows(0).Cells(0)
                 f.BindingNavigatorDeleteItem.PerformClick()
                 f.BindingNavigatorAddNewItem.PerformClick()
                 Dim novy As Integer = f.dgvMaterial.Rows.Count - 2
                 Zadej(f.dgvMaterial, novy, "Nazev_Mat", "Matice")
                 Zadej(f.dgvMaterial, novy, "ID_Merna_Jed", "ks")
                 f.TblMaterialBindingNavigatorSaveItem.PerformClick()
                 f.btnZavrit.PerformClick()
             End Sub)
        Assert.Equal({"2|Vrut|1", "3|Matice|1"}, Radky("SELECT ID_Materialu, Nazev_Mat, ID_Merna_Jed FROM tblMaterial ORDER BY ID_Materialu"))
        Dim poZnovuOtevreni As String = NaUI(Function() String.Join(";", Obrazovka().DsData.tblMaterial.Rows.Cast(Of DataRow)().Select(Function(r) r("Nazev_Mat"))))
        Assert.Equal("Vrut;Matice", poZnovuOtevreni)
    End Sub

    <Theory>
    <InlineData("Nazev_Mat", "", "Povinný údaj")>
    <InlineData("Mnoz_Poj", "deset", "Zadejte celé číslo")>
    <InlineData("Datum", "zítra", "Zadejte datum")>
    Public Sub KontrolaBunky_ChybnyUdajOznaciRadekANechaBunkuVeditaci(sloupec As String, text As String, chyba As String)
        Material(1, "Šroub", 2, 10, 50)
        Assert.Equal("False|" & chyba & "|True|" & sloupec, NaUI(Function() KontrolaBunky(Obrazovka().dgvMaterial, sloupec, text)))
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, "Vrut")>
    <InlineData(DialogResult.No, "Šroub")>
    Public Sub Zavrit_SeZmenami_ZeptaSeUloziNeboZahodiAZavre(odpoved As DialogResult, ulozenyNazev As String)
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Hřebík", 1, 5, 100)
        Dim otazky = SOdpovedi(odpoved, Sub()
                                            Dim f = Obrazovka()
                                            Zadej(f.dgvMaterial, 0, "Nazev_Mat", "Vrut")
                                            f.dgvMaterial.CurrentCell = f.dgvMaterial.Rows(1).Cells(0)
                                            f.btnZavrit.PerformClick()
                                        End Sub)
        Assert.Equal({"Chcete před zavřením uložit změny v datech?"}, otazky)
        Assert.Equal({ulozenyNazev, "Hřebík"}, Radky("SELECT Nazev_Mat FROM tblMaterial ORDER BY ID_Materialu"))
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub

    <Fact>
    Public Sub Zavrit_BezZmen_NeptaSe()
        Material(1, "Šroub", 2, 10, 50)
        Dim otazky = SOdpovedi(DialogResult.Yes, Sub() Obrazovka().btnZavrit.PerformClick())
        Assert.Empty(otazky)
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub
End Class
