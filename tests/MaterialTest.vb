''' <summary>Základní formuláře → Materiál (frmMaterial).</summary>
Public Class MaterialTest

    ''' <summary>
    ''' Runs before every test, so each one starts with only the menu open and empty material and
    ''' pallet tables.
    ''' </summary>
    Public Sub New()
        Priprav()
    End Sub

    ''' <summary>
    ''' Clicks the menu button and returns the single frmMaterial; it touches controls, so it is
    ''' only called inside NaUI.
    ''' </summary>
    Private Shared Function Obrazovka() As Global.Sklad.frmMaterial
        Return Otevri(Of Global.Sklad.frmMaterial)(Function(m) m.btnMaterial)
    End Function

    <Fact>
    Public Sub Seznam_UkazeMaterialySPopisemJednotky()
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Hřebík", 1, 5, 100)
        Dim radky As String = NaUI(Function()
                                       Dim mrizka As DataGridView = Obrazovka().dgvMaterial
                                       ' The new-row placeholder is skipped, and FormattedValue
                                       ' shows what the user sees, so the unit column shows a text
                                       ' rather than its stored number.
                                       Return String.Join(";", mrizka.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).FormattedValue & "|" & r.Cells(1).FormattedValue & "|" & r.Cells(2).FormattedValue))
                                   End Function)
        ' Unit 2 is shown as "kg" and unit 1 as "ks"; the same mapping is used when typing units
        ' below.
        Assert.Equal("1|Šroub|kg;2|Hřebík|ks", radky)
    End Sub

    <Fact>
    Public Sub Pridat_NaPrazdneTabulceIVedleRadkuJdeNaNovyRadekSDalsimCislemATabZPosledniBunkyHoPrevezme()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          Dim stav = Function() f.dgvMaterial.RowCount & "/" & f.TblMaterialBindingSource.Count & " řádek " & f.dgvMaterial.CurrentCellAddress.Y & " číslo " & f.dgvMaterial.CurrentRow.Cells(0).Value
                                          ' On an empty table, Add must create row 0 with number
                                          ' 1, and the grid and binding source must both count 1
                                          ' row.
                                          f.BindingNavigatorAddNewItem.PerformClick()
                                          Dim text As String = stav()
                                          ' The non-short-circuit And makes every Zadej run even
                                          ' when an earlier cell is refused; "kg" ends up stored
                                          ' as unit 2.
                                          Dim ok = Zadej(f.dgvMaterial, 0, "Nazev_Mat", "Matice") And Zadej(f.dgvMaterial, 0, "ID_Merna_Jed", "kg") And
                                                   Zadej(f.dgvMaterial, 0, "Mnoz_Poj", "3") And Zadej(f.dgvMaterial, 0, "Mnoz_Do_Pal", "30") And Zadej(f.dgvMaterial, 0, "Datum", "2026-03-01")
                                          PisDoBunky(f.dgvMaterial, 0, "Koment", "nový")
                                          ' Koment is the last cell and is not left; Tab from the
                                          ' editing control must commit the row before the next
                                          ' Add.
                                          Stiskni(f.dgvMaterial.EditingControl, Keys.Tab)
                                          f.BindingNavigatorAddNewItem.PerformClick()
                                          Dim r As DataRowView = f.TblMaterialBindingSource(0)
                                          Return text & ";" & ok & "|" & String.Join("|", r.Row.ItemArray.Select(Function(h) If(TypeOf h Is Date, CDate(h).ToString("yyyy-MM-dd"), h.ToString()))) & ";" & stav()
                                      End Function)
        ' The second Add gives 2 rows, row index 1 and number 2, one past the saved row.
        Assert.Equal("1/1 řádek 0 číslo 1;True|1|Matice|2|3|30|nový|2026-03-01;2/2 řádek 1 číslo 2", vysledek)
    End Sub

    <Fact>
    Public Sub Pridat_PoSmazaniJedinehoRadkuDostaneNovyRadekDalsiCislo()
        Material(4, "Šroub", 2, 10, 50)
        Dim cislo As Object = NaUI(Function()
                                       Dim f = Obrazovka()
                                       f.BindingNavigatorDeleteItem.PerformClick()
                                       f.BindingNavigatorAddNewItem.PerformClick()
                                       Return f.dgvMaterial.CurrentRow.Cells(0).Value
                                   End Function)
        ' After deleting the only row, whose ID is 4, the next number is 5, not 1 as the empty
        ' grid alone would give.
        Assert.Equal(5, cislo)
    End Sub

    <Fact>
    Public Sub Ulozit_ZapiseZmenenySmazanyPosledniAVlozenyRadek()
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Hřebík", 1, 5, 100)
        NaUI(Sub()
                 Dim f = Obrazovka()
                 Zadej(f.dgvMaterial, 0, "Nazev_Mat", "Vrut")
                 ' Moving to row 1 commits the rename in row 0; row 1 (ID 2) is then deleted and
                 ' the new row is expected to get ID 3, not 2.
                 f.dgvMaterial.CurrentCell = f.dgvMaterial.Rows(1).Cells(0)
                 f.BindingNavigatorDeleteItem.PerformClick()
                 f.BindingNavigatorAddNewItem.PerformClick()
                 Dim novy As Integer = f.dgvMaterial.CurrentCellAddress.Y
                 Zadej(f.dgvMaterial, novy, "Nazev_Mat", "Matice")
                 Zadej(f.dgvMaterial, novy, "ID_Merna_Jed", "ks")
                 f.TblMaterialBindingNavigatorSaveItem.PerformClick()
                 f.btnZavrit.PerformClick()
             End Sub)
        ' The database holds the renamed row and the new one with "ks" stored as 1; the deleted ID
        ' 2 is gone.
        Assert.Equal({"1|Vrut|2", "3|Matice|1"}, Radky("SELECT ID_Materialu, Nazev_Mat, ID_Merna_Jed FROM tblMaterial ORDER BY ID_Materialu"))
        ' Reopening reloads the data set from the database, so this checks that the saved state
        ' survives a new screen.
        Dim poZnovuOtevreni As String = NaUI(Function() String.Join(";", Obrazovka().DsData.tblMaterial.Rows.Cast(Of DataRow)().Select(Function(r) r("Nazev_Mat"))))
        Assert.Equal("Vrut;Matice", poZnovuOtevreni)
    End Sub

    ''' <summary>Uložit kliknutím myší, když se buňka ještě upravuje: zapíše ji, jen když projde kontrolou, jinak ukáže chybu řádku.</summary>
    <Theory>
    <InlineData("Nazev_Mat", "Hřebík", "Hřebík|10", "|False|False")>
    <InlineData("Mnoz_Poj", "deset", "Šroub|10", "Zadejte celé číslo|True|True")>
    Public Sub Ulozit_BunkaVUprave(sloupec As String, text As String, ulozeno As String, stavBunky As String)
        Material(1, "Šroub", 2, 10, 50)
        Dim stav As String = NaUI(Function()
                                      Dim f = Obrazovka()
                                      PisDoBunky(f.dgvMaterial, 0, sloupec, text)
                                      ' Pending messages are pumped first so the grid is drawn
                                      ' before the simulated mouse click on the toolbar.
                                      Vykresli()
                                      KlikniMysi(f.TblMaterialBindingNavigatorSaveItem)
                                      ' IkonaChyby reads real screen pixels in the row header, so
                                      ' the form must be visible; a rejected value leaves the
                                      ' error text, edit mode and a red icon.
                                      Return f.dgvMaterial.Rows(0).ErrorText & "|" & f.dgvMaterial.IsCurrentCellInEditMode & "|" & IkonaChyby(f.dgvMaterial, 0)
                                  End Function)
        Assert.Equal(stavBunky, stav)
        ' A valid name is written (Hřebík|10); the invalid number leaves the stored row unchanged
        ' (Šroub|10).
        Assert.Equal({ulozeno}, Radky("SELECT Nazev_Mat, Mnoz_Poj FROM tblMaterial"))
    End Sub

    <Theory>
    <InlineData("Nazev_Mat", "", "Povinný údaj")>
    <InlineData("Mnoz_Poj", "deset", "Zadejte celé číslo")>
    <InlineData("Datum", "zítra", "Zadejte datum")>
    Public Sub KontrolaBunky_ChybnyUdajOznaciRadekANechaBunkuVeditaci(sloupec As String, text As String, chyba As String)
        Material(1, "Šroub", 2, 10, 50)
        ' For example, an empty name gives "False|Povinný údaj|True|Nazev_Mat": the cell is
        ' refused, the row gets the error, editing continues and focus stays in that column.
        Assert.Equal("False|" & chyba & "|True|" & sloupec, NaUI(Function() KontrolaBunky(Obrazovka().dgvMaterial, sloupec, text)))
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, "Vrut")>
    <InlineData(DialogResult.No, "Šroub")>
    Public Sub Zavrit_SeZmenami_ZeptaSeUloziNeboZahodiAZavre(odpoved As DialogResult, ulozenyNazev As String)
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Hřebík", 1, 5, 100)
        ' The edit in row 0 is committed by moving to row 1, so Close finds a change and asks
        ' once; Yes saves "Vrut" and No keeps "Šroub".
        Dim otazky = SOdpovedi(odpoved, Sub()
                                            Dim f = Obrazovka()
                                            Zadej(f.dgvMaterial, 0, "Nazev_Mat", "Vrut")
                                            f.dgvMaterial.CurrentCell = f.dgvMaterial.Rows(1).Cells(0)
                                            f.btnZavrit.PerformClick()
                                        End Sub)
        Assert.Equal({"Chcete před zavřením uložit změny v datech?"}, otazky)
        Assert.Equal({ulozenyNazev, "Hřebík"}, Radky("SELECT Nazev_Mat FROM tblMaterial ORDER BY ID_Materialu"))
        ' In both cases the screen closes, leaving only the main menu.
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub

    ''' <summary>Zavřít, když uživatel řádek upravil nebo přidal a neopustil ho: i tak se zeptá a Ano ho uloží.</summary>
    <Theory>
    <InlineData(False, "Vrut|2")>
    <InlineData(True, "Šroub|2;Vrut|1")>
    Public Sub Zavrit_ZmenaVAktualnimRadku_ZeptaSeAUlozi(pridat As Boolean, ulozeno As String)
        Material(1, "Šroub", 2, 10, 50)
        Dim otazky = SOdpovedi(DialogResult.Yes, Sub()
                                                     Dim f = Obrazovka()
                                                     If pridat Then f.BindingNavigatorAddNewItem.PerformClick()
                                                     Dim radek As Integer = f.dgvMaterial.CurrentCellAddress.Y
                                                     Zadej(f.dgvMaterial, radek, "Nazev_Mat", "Vrut")
                                                     If pridat Then Zadej(f.dgvMaterial, radek, "ID_Merna_Jed", "ks")
                                                     ' Klikni gives the button focus first, so the edited
                                                     ' cell is validated before the close logic checks
                                                     ' for changes.
                                                     Klikni(f.btnZavrit)
                                                 End Sub)
        Assert.Equal({"Chcete před zavřením uložit změny v datech?"}, otazky)
        ' With pridat the new row gets the next ID 2 and unit "ks" stored as 1, after the
        ' untouched first row.
        Assert.Equal(ulozeno, String.Join(";", Radky("SELECT Nazev_Mat, ID_Merna_Jed FROM tblMaterial ORDER BY ID_Materialu")))
    End Sub

    <Fact>
    Public Sub Zavrit_BezZmen_NeptaSe()
        Material(1, "Šroub", 2, 10, 50)
        ' Nothing was changed, so no message box appears and the screen still closes.
        Dim otazky = SOdpovedi(DialogResult.Yes, Sub() Obrazovka().btnZavrit.PerformClick())
        Assert.Empty(otazky)
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub
End Class
