''' <summary>Základní formuláře → Palety (frmPalety).</summary>
Public Class PaletyTest

    Public Sub New()
        Priprav()
        ' Every test starts from one material with ID 1 named Šroub. The pallet rows below refer
        ' to it through ID_Materialu 1.
        Material(1, "Šroub", 2, 10, 50)
    End Sub

    Private Shared Function Obrazovka() As Global.Sklad.frmPalety
        Return Otevri(Of Global.Sklad.frmPalety)(Function(m) m.btnPalety)
    End Function

    <Fact>
    Public Sub Seznam_UkazePaletySNazvemMaterialuStavemATypem()
        ' Paleta's arguments line up with the saved columns checked in the third test: pallet ID,
        ' address, state code, material ID (Nothing for none) and quantity. The pallet type is not
        ' passed and shows as EUR paleta.
        Paleta(3, "A-01", 1, 1, 20)
        Paleta(7, "B-02", 3, Nothing, 0)
        Dim radky As String = NaUI(Function()
                                       Dim mrizka As DataGridView = Obrazovka().dgvPalety
                                       ' Skips the grid's new-row placeholder and takes the first
                                       ' six formatted cells of each row, so lookup columns are
                                       ' compared by their display text rather than by their
                                       ' codes.
                                       Return String.Join(";", mrizka.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Take(6).Select(Function(c) c.FormattedValue))))
                                   End Function)
        ' Pallet 7 has no material, which leaves its fifth field empty. State code 1 shows as
        ' Zaskladněná and code 3 as V dopravě.
        Assert.Equal("3|EUR paleta|Zaskladněná|A-01|Šroub|20;7|EUR paleta|V dopravě|B-02||0", radky)
    End Sub

    <Fact>
    Public Sub Pridat_NovaPaletaSDalsimCislemJeAktualniAPrazdnyStavPriTabuOdmitne()
        Paleta(3, "A-01", 1, 1, 20)
        Paleta(7, "B-02", 3, Nothing, 0)
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          Dim mrizka As DataGridView = f.dgvPalety
                                          f.BindingNavigatorAddNewItem.PerformClick()
                                          ' With pallets 3 and 7 present, the added row is the
                                          ' third one (index 2) and gets number 8, one above the
                                          ' highest existing number.
                                          Dim text As String = mrizka.RowCount & " řádek " & mrizka.CurrentCellAddress.Y & " číslo " & mrizka.CurrentRow.Cells(0).Value
                                          mrizka.CurrentCell = mrizka.CurrentRow.Cells(2)
                                          ' Leaving the empty state cell with Tab must be refused.
                                          ' The row gets the required-value error, and the current
                                          ' cell stays in the ID_Stav_Pa column without being in
                                          ' edit mode.
                                          Stiskni(mrizka, Keys.Tab)
                                          Application.DoEvents()
                                          text &= ";" & mrizka.Rows(2).ErrorText & "|" & mrizka.CurrentCell.OwningColumn.DataPropertyName & "|" & mrizka.IsCurrentCellInEditMode
                                          Dim ok As Boolean = Zadej(mrizka, 2, "ID_Stav_Pa", "Vyskladněná")
                                          ' Once Vyskladněná is chosen, the row error is cleared
                                          ' and the bound row holds state code 2.
                                          Return text & ";" & ok & "|" & mrizka.Rows(2).ErrorText & "|" & CType(f.TblPaletyBindingSource(2), DataRowView)("ID_Stav_Pa")
                                      End Function)
        Assert.Equal("3 řádek 2 číslo 8;Povinný údaj|ID_Stav_Pa|False;True||2", vysledek)
    End Sub

    <Fact>
    Public Sub Ulozit_ZapiseVlozeneZmeneneISmazanePalety()
        Paleta(3, "A-01", 1, 1, 20)
        Paleta(7, "B-02", 3, Nothing, 0)
        NaUI(Sub()
                 Dim f = Obrazovka()
                 Zadej(f.dgvPalety, 1, "Adr_Ulo", "C-03")
                 Zadej(f.dgvPalety, 1, "ID_Stav_Pa", "Vyskladněná")
                 f.dgvPalety.CurrentCell = f.dgvPalety.Rows(0).Cells(0)
                 ' Deletes pallet 3 (row 0) after pallet 7 was edited, so the single save below
                 ' must write an update, a delete and an insert together.
                 f.BindingNavigatorDeleteItem.PerformClick()
                 f.BindingNavigatorAddNewItem.PerformClick()
                 Dim nova As Integer = f.dgvPalety.CurrentCellAddress.Y
                 Zadej(f.dgvPalety, nova, "ID_Typ_Palety", "Gitterbox")
                 Zadej(f.dgvPalety, nova, "ID_Stav_Pa", "Zaskladněná")
                 Zadej(f.dgvPalety, nova, "Adr_Ulo", "D-04")
                 Zadej(f.dgvPalety, nova, "ID_Materialu", "Šroub")
                 Zadej(f.dgvPalety, nova, "Mnoz_Pa", "15")
                 f.TblPaletyBindingNavigatorSaveItem.PerformClick()
             End Sub)
        ' Expected rows: pallet 7 with address C-03 and state 2, and pallet 3 gone. The new pallet
        ' 8 has Gitterbox stored as type 3, state 1, material 1 and quantity 15.
        Assert.Equal({"7|1|2|C-03||0", "8|3|1|D-04|1|15"}, Radky("SELECT ID_Palety, ID_Typ_Palety, ID_Stav_Pa, Adr_Ulo, ID_Materialu, Mnoz_Pa FROM tblPalety ORDER BY ID_Palety"))
    End Sub

    ''' <summary>Uložit kliknutím myší, když se seznam nebo množství ještě upravuje: zapíše je.</summary>
    <Theory>
    <InlineData("ID_Stav_Pa", "Vyskladněná", "2|20")>
    <InlineData("Mnoz_Pa", "25", "1|25")>
    Public Sub Ulozit_ZapiseBunkuVUprave(sloupec As String, text As String, ulozeno As String)
        Paleta(3, "A-01", 1, 1, 20)
        NaUI(Sub()
                 Dim f = Obrazovka()
                 ' The cell is left in edit mode and the save button is clicked with the mouse, so
                 ' the save itself must commit the value still being edited. Vyskladněná gives
                 ' state 2 with quantity 20 kept, and 25 gives state 1 with quantity 25.
                 PisDoBunky(f.dgvPalety, 0, sloupec, text)
                 KlikniMysi(f.TblPaletyBindingNavigatorSaveItem)
             End Sub)
        Assert.Equal({ulozeno}, Radky("SELECT ID_Stav_Pa, Mnoz_Pa FROM tblPalety"))
    End Sub

    <Theory>
    <InlineData("ID_Typ_Palety", "", "Povinný údaj")>
    <InlineData("ID_Stav_Pa", "", "Povinný údaj")>
    <InlineData("Mnoz_Pa", "", "Povinný údaj")>
    <InlineData("Mnoz_Pa", "12 ks", "Zadejte celé číslo")>
    Public Sub KontrolaBunky_ChybnyUdajOznaciRadekANechaBunkuVeditaci(sloupec As String, text As String, chyba As String)
        Paleta(3, "A-01", 1, 1, 20)
        ' The expected text joins False, the error message, True and the column name, in the order
        ' KontrolaBunky returns them for a value typed into that column.
        Assert.Equal("False|" & chyba & "|True|" & sloupec, NaUI(Function() KontrolaBunky(Obrazovka().dgvPalety, sloupec, text)))
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, "C-03", True)>
    <InlineData(DialogResult.No, "A-01", True)>
    <InlineData(DialogResult.Yes, "C-03", False)>
    Public Sub Zavrit_SeZmenami_ZeptaSeUlozi(odpoved As DialogResult, ulozenaAdresa As String, opustitRadek As Boolean)
        Paleta(3, "A-01", 1, 1, 20)
        Paleta(7, "B-02", 3, Nothing, 0)
        Dim otazky = SOdpovedi(odpoved, Sub()
                                            Dim f = Obrazovka()
                                            Zadej(f.dgvPalety, 0, "Adr_Ulo", "C-03")
                                            ' Without leaving the row, the address change is still
                                            ' uncommitted in the grid. The third case checks that
                                            ' answering Yes saves it anyway.
                                            If opustitRadek Then f.dgvPalety.CurrentCell = f.dgvPalety.Rows(1).Cells(0)
                                            ' Closing must ask exactly one question. Yes writes
                                            ' C-03 to pallet 3; No discards the change and A-01
                                            ' stays.
                                            Klikni(f.btnZavrit)
                                        End Sub)
        Assert.Equal({"Chcete před zavřením uložit změny v datech?"}, otazky)
        Assert.Equal({ulozenaAdresa}, Radky("SELECT Adr_Ulo FROM tblPalety WHERE ID_Palety = 3"))
        ' JenMenu must hold once the form has closed, whatever the answer was.
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub
End Class
