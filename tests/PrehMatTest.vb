''' <summary>Aplikační formuláře → Materiál (frmPrehMat), přehled materiálu s detailem.</summary>
Public Class PrehMatTest

    Public Sub New()
        Priprav()
        Material(2, "Šroub", 2, 10, 50)
        Material(1, "Matice", 1, 5, 100)
        ' Materials are inserted in the order 2, 1, 3, so ordering by number has to come from the
        ' form, not from insertion. The fourth and fifth arguments end up in Mnoz_Poj and
        ' Mnoz_Do_Pal: Matice is read back as 5 and 100 in a later test.
        Material(3, "Hřebík", 1, 5, 100)
    End Sub

    Private Shared Function Obrazovka() As Global.Sklad.frmPrehMat
        Return Otevri(Of Global.Sklad.frmPrehMat)(Function(m) m.btnPrehMat)
    End Function

    Private Shared Function Nazvy(f As Global.Sklad.frmPrehMat) As String
        ' Column 1 holds the material name. Rows are read in display order, so the result shows
        ' the current sort.
        Return String.Join(",", f.dgvMaterial.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).FormattedValue))
    End Function

    <Fact>
    Public Sub Razeni_PodleCislaPodleNazvuAPodleZahlaviMrizky()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          ' Number ordering is the default: IDs 1, 2, 3 give
                                          ' Matice, Šroub, Hřebík.
                                          Dim text As String = f.rbRaditCisloMat.Checked & ":" & Nazvy(f)
                                          f.rbRaditNazevMat.Checked = True
                                          ' Name ordering gives Hřebík, Matice, Šroub.
                                          text &= ";" & Nazvy(f)
                                          ' Sorting the grid by its first column must switch the
                                          ' radio button back to number ordering, as the last part
                                          ' of the expected text checks.
                                          f.dgvMaterial.Sort(f.dgvMaterial.Columns(0), ComponentModel.ListSortDirection.Ascending)
                                          Return text & ";" & f.rbRaditCisloMat.Checked & ":" & Nazvy(f)
                                      End Function)
        Assert.Equal("True:Matice,Šroub,Hřebík;Hřebík,Matice,Šroub;True:Matice,Šroub,Hřebík", vysledek)
    End Sub

    <Fact>
    Public Sub PrvniAPosledni_PresunouNaKrajniMaterialAPanelJdeSNim()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          ' Last and first follow the displayed ID order, so the
                                          ' detail panel shows 3 Hřebík and then 1 Matice.
                                          f.btnPosledni.PerformClick()
                                          Dim text As String = f.tbIDMat.Text & f.tbNazevMat.Text
                                          f.btnPrvni.PerformClick()
                                          Return text & ";" & f.tbIDMat.Text & f.tbNazevMat.Text
                                      End Function)
        Assert.Equal("3Hřebík;1Matice", vysledek)
    End Sub

    <Fact>
    Public Sub Palety_UkazePaletyMaterialuAJejichCelkoveMnozstvi()
        Paleta(5, "A-01", 1, 2, 20)
        Paleta(6, "A-02", 2, 2, 15)
        Paleta(7, "A-03", 1, 3, 8)
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          ' The first material, Matice, has no pallets, so the
                                          ' pallet grid is empty and the total is 0.
                                          f.btnPrvni.PerformClick()
                                          Dim text As String = f.dgvPalety.Rows.Count & ":" & f.tbCelkoveMnozstvi.Text
                                          ' Position 1 is Šroub (ID 2). Its pallets A-01 and A-02
                                          ' hold 20 + 15 = 35; pallet A-03 belongs to material 3
                                          ' and is not counted.
                                          f.TblMaterialBindingSource.Position = 1
                                          Return text & ";" & String.Join(",", f.dgvPalety.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(3).FormattedValue)) & ":" & f.tbCelkoveMnozstvi.Text
                                      End Function)
        Assert.Equal("0:0;A-01,A-02:35", vysledek)
    End Sub

    <Fact>
    Public Sub Hledej_EnterPresuneNaNalezenyMaterialANeznamyTextPoziciNecha()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnHledej.PerformClick()
                                          ' The suggestions come out as 2,1,3, which is the
                                          ' insertion order, not the displayed order.
                                          Dim navrhy As String = String.Join(",", f.tstbHledani.AutoCompleteCustomSource.Cast(Of String)())
                                          ' Searching by number 3 finds Hřebík.
                                          HledejEnter(f.tstbHledani, "3")
                                          Dim nalezeno As String = f.tbNazevMat.Text
                                          ' After switching to name ordering, the search goes by
                                          ' name. The unknown text Kladivo must leave the position
                                          ' on Šroub.
                                          f.rbRaditNazevMat.Checked = True
                                          f.btnHledej.PerformClick()
                                          HledejEnter(f.tstbHledani, "Šroub")
                                          nalezeno &= "," & f.tbNazevMat.Text
                                          f.btnHledej.PerformClick()
                                          HledejEnter(f.tstbHledani, "Kladivo")
                                          Return navrhy & ";" & nalezeno & "," & f.tbNazevMat.Text
                                      End Function)
        Assert.Equal("2,1,3;Hřebík,Šroub,Šroub", vysledek)
    End Sub

    <Fact>
    Public Sub Vlozit_NovyMaterialSDalsimCislemVRezimuEditaceAUlozitHoZapise()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnVlozit.PerformClick()
                                          ' Insert turns edit mode on and proposes number 4, one
                                          ' above the highest existing ID.
                                          Dim rezim As String = RezimEditace(f) & ":" & f.tbIDMat.Text
                                          Napis(f.tbNazevMat, "Podložka")
                                          f.cmbMerna.Focus()
                                          f.cmbMerna.SelectedValue = 3
                                          Napis(f.tbMnozPoj, "4")
                                          Napis(f.tbMaxDoPal, "40")
                                          Klikni(f.btnUlozit)
                                          ' After saving, edit mode is off and both the grid and
                                          ' the binding source hold four materials.
                                          Return rezim & ";" & RezimEditace(f) & ":" & f.dgvMaterial.RowCount & "/" & f.TblMaterialBindingSource.Count
                                      End Function)
        Assert.Equal("True:4;False:4/4", vysledek)
        ' The stored row matches the entered values: unit 3, safety stock 4 and 40 per pallet.
        Assert.Equal({"4|Podložka|3|4|40"}, Radky("SELECT ID_Materialu, Nazev_Mat, ID_Merna_Jed, Mnoz_Poj, Mnoz_Do_Pal FROM tblMaterial WHERE ID_Materialu = 4"))
    End Sub

    <Fact>
    Public Sub Zmenit_UlozitZapiseZmenuAVratitJiZahodi()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnZmenit.PerformClick()
                                          Napis(f.tbNazevMat, "Matka")
                                          Klikni(f.btnUlozit)
                                          f.btnZmenit.PerformClick()
                                          Napis(f.tbNazevMat, "Mutr")
                                          ' The second edit, Mutr, is reverted, so both the text
                                          ' box and the database keep Matka from the first, saved
                                          ' edit.
                                          Klikni(f.btnVratit)
                                          Return f.tbNazevMat.Text & ":" & RezimEditace(f)
                                      End Function)
        Assert.Equal("Matka:False", vysledek)
        Assert.Equal({"Matka"}, Radky("SELECT Nazev_Mat FROM tblMaterial WHERE ID_Materialu = 1"))
    End Sub

    <Fact>
    Public Sub Vratit_ZahodiNovyMaterialAPanelUkazeCelkoveMnozstviPoslednihoMaterialu()
        ' Pallet 7 holds 8 units of material 3, Hřebík.
        Paleta(7, "A-03", 1, 3, 8)
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnVlozit.PerformClick()
                                          Napis(f.tbNazevMat, "Podložka")
                                          ' Reverting a new material must drop it, bringing the
                                          ' count back to 3. The panel must then show the last
                                          ' material, Hřebík, with its pallet total of 8.
                                          Klikni(f.btnVratit)
                                          Return f.TblMaterialBindingSource.Count & ":" & RezimEditace(f) & ":" & f.tbNazevMat.Text & ":" & f.tbCelkoveMnozstvi.Text
                                      End Function)
        Assert.Equal("3:False:Hřebík:8", vysledek)
    End Sub

    <Theory>
    <InlineData("tbNazevMat", "", "Povinný údaj")>
    <InlineData("tbMnozPoj", "pět", "Zadejte celé číslo")>
    <InlineData("tbMaxDoPal", "-1", "Zadejte celé kladné číslo nebo nulu")>
    Public Sub Ulozit_ChybnyUdajUkazeChybuAZustaneVRezimuEditace(pole As String, text As String, chyba As String)
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnZmenit.PerformClick()
                                          ' The theory names the text box to fill, and it is
                                          ' looked up in pnlItems by that name.
                                          Dim ovladac As Control = f.pnlItems.Controls(pole)
                                          Napis(ovladac, text)
                                          ' Each invalid value must show its own message on that
                                          ' box and keep edit mode on. The last assert checks that
                                          ' material 1 is still Matice with 5 and 100 in the
                                          ' database.
                                          Klikni(f.btnUlozit)
                                          Return f.ErrorProvider1.GetError(ovladac) & ":" & RezimEditace(f)
                                      End Function)
        Assert.Equal(chyba & ":True", vysledek)
        Assert.Equal({"Matice|5|100"}, Radky("SELECT Nazev_Mat, Mnoz_Poj, Mnoz_Do_Pal FROM tblMaterial WHERE ID_Materialu = 1"))
    End Sub

    <Fact>
    Public Sub Odstranit_MaterialNaPaleteOdmitne()
        ' The pallet holds material 1 with quantity 0, so the refusal comes from the reference
        ' alone, not from stock on it.
        Paleta(5, "A-01", 2, 1, 0)
        ' Delete acts on the first displayed material, Matice (ID 1).
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub() Obrazovka().btnOdstranit.PerformClick())
        Assert.Equal({"Nelze smazat, existují související záznamy"}, zpravy)
        Assert.Equal(3, Radky("SELECT * FROM tblMaterial").Count)
    End Sub

    <Fact>
    Public Sub Odstranit_PosledniMaterialBezPaletSmazeZDatabazeAPanelUkazePredchozi()
        Paleta(5, "A-01", 1, 2, 20)
        Dim panel As String = Nothing
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub()
                                                    Dim f = Obrazovka()
                                                    ' Hřebík (ID 3), the last material, has no pallets,
                                                    ' so it is deleted without any message.
                                                    f.btnPosledni.PerformClick()
                                                    f.btnOdstranit.PerformClick()
                                                    panel = f.tbNazevMat.Text & ":" & f.tbCelkoveMnozstvi.Text
                                                End Sub)
        Assert.Empty(zpravy)
        ' The panel then shows the previous material, Šroub, with 20 from pallet 5.
        Assert.Equal("Šroub:20", panel)
        Assert.Equal({"1", "2"}, Radky("SELECT ID_Materialu FROM tblMaterial ORDER BY ID_Materialu"))
    End Sub

    <Fact>
    Public Sub Odstranit_JedinyMaterialNechaPrazdnyPrehledKdeOdstranitAZmenitNicNeudelaji()
        ' Leaves only material 1, which has no pallets and can therefore be deleted.
        Sql("DELETE FROM tblMaterial WHERE ID_Materialu <> 1")
        Dim zbyva As String = NaUI(Function()
                                       Dim f = Obrazovka()
                                       f.btnOdstranit.PerformClick()
                                       Dim text As String = f.dgvMaterial.RowCount
                                       ' The form is closed and reopened on the empty table.
                                       ' Delete, change and revert must then do nothing and leave
                                       ' edit mode off.
                                       f.btnZavrit.PerformClick()
                                       f = Obrazovka()
                                       Klikni(f.btnOdstranit)
                                       Klikni(f.btnZmenit)
                                       Klikni(f.btnVratit)
                                       Return text & ";" & f.dgvMaterial.RowCount & ";" & RezimEditace(f)
                                   End Function)
        Assert.Equal("0;0;False", zbyva)
        Assert.Empty(Radky("SELECT * FROM tblMaterial"))
    End Sub

    <Fact>
    Public Sub Zavrit_ZavreObrazovkuAUkazeMenu()
        NaUI(Sub() Obrazovka().btnZavrit.PerformClick())
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub

    ''' <summary>
    ''' Edit mode and browse mode are told apart by which panels and controls are enabled. The
    ''' assert fails the test if both groups or neither group is enabled, and the result is True for
    ''' edit mode.
    ''' </summary>
    Private Shared Function RezimEditace(f As Global.Sklad.frmPrehMat) As Boolean
        Dim editace As Boolean = f.pnlItems.Enabled AndAlso f.tbKomentar.Enabled AndAlso f.pnlUkladani.Enabled
        Dim prohlizeni As Boolean = f.pnlOvladani.Enabled AndAlso f.pnlNavig.Enabled AndAlso f.gbRazeni.Enabled AndAlso f.btnZavrit.Enabled AndAlso f.dgvMaterial.Enabled AndAlso f.dgvPalety.Enabled
        Assert.NotEqual(editace, prohlizeni)
        Return editace
    End Function
End Class
