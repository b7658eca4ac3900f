''' <summary>Aplikační formuláře → Palety (frmPrehPal) a Volné palety (frmVolnePalety).</summary>
Public Class PrehPalTest

    Public Sub New()
        Priprav()
        Material(1, "Šroub", 2, 10, 50)
        Material(2, "Matice", 1, 5, 100)
        ' Pallets 1 and 2 hold Šroub: 4 + 3 = 7, below its safety stock of 10. Pallet 3 holds 20
        ' Matice in transport, and pallet 4 is free (no material, quantity 0) in state 2. The
        ' state codes are 1 Zaskladněná, 2 Vyskladněná and 3 V dopravě.
        Paleta(1, "A-01", 1, 1, 4)
        Paleta(2, "A-02", 2, 1, 3)
        Paleta(3, "B-01", 3, 2, 20)
        Paleta(4, "C-01", 2, Nothing, 0)
    End Sub

    Private Shared Function Obrazovka() As Global.Sklad.frmPrehPal
        Return Otevri(Of Global.Sklad.frmPrehPal)(Function(m) m.btnPrehPal)
    End Function

    ''' <summary>Přejde v přehledu na paletu s daným číslem.</summary>
    Private Shared Sub NaPaletu(f As Global.Sklad.frmPrehPal, cislo As Integer)
        ' Find returns the binding-source index of the row with that ID. Setting Position moves
        ' the grid and the detail panel together.
        f.TblPaletyBindingSource.Position = f.TblPaletyBindingSource.Find("ID_Palety", cislo)
    End Sub

    Private Shared Function Palety() As List(Of String)
        ' Each row comes back with its columns joined by "|" and ordered by ID, so tests index it
        ' by position: Palety()(1) is pallet 2.
        Return Radky("SELECT ID_Palety, ID_Typ_Palety, ID_Stav_Pa, Adr_Ulo, ID_Materialu, Mnoz_Pa FROM tblPalety ORDER BY ID_Palety")
    End Function

    <Fact>
    Public Sub Prehled_BarviRadkyPodleStavuHnedPoOtevreniAPrvniPosledniPresouvaji()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          Vykresli()
                                          ' Samples one screen color per grid row, in pallet order
                                          ' 1 to 4.
                                          Dim barvy As String = String.Join(",", f.dgvPalety.Rows.Cast(Of DataGridViewRow)().Select(Function(r) BarvaNaObrazovce(f.dgvPalety, r.Index)))
                                          f.btnPosledni.PerformClick()
                                          Dim posledni As String = f.tbIDPalety.Text
                                          f.btnPrvni.PerformClick()
                                          Return barvy & ";" & posledni & f.tbIDPalety.Text
                                      End Function)
        ' Pallets 2 and 4 share state 2 and so share a color, while row 0 is the current row and
        ' is drawn darker. Last and then first give 4 and then 1.
        Assert.Equal("208 208 175,135 206 250,144 238 144,135 206 250;41", vysledek)
    End Sub

    ''' <summary>Barva, kterou je řádek mřížky opravdu vykreslen na obrazovce (vybraný řádek o 5/6 tmavší).</summary>
    Private Shared Function BarvaNaObrazovce(mrizka As DataGridView, radek As Integer) As String
        ' Rectangle of column 3 in the given row, in the grid's client coordinates.
        Dim bunka As Rectangle = mrizka.GetCellDisplayRectangle(3, radek, False)
        ' A single pixel 3 pixels inside the cell's top-right corner is read; index 0 is its only
        ' color.
        Dim barva As Color = NaObrazovce(mrizka, New Rectangle(bunka.Right - 3, bunka.Top + 3, 1, 1))(0)
        Return barva.R & " " & barva.G & " " & barva.B
    End Function

    <Fact>
    Public Sub ObsazenaPaleta_UkazeMaterialCelkoveMnozstviStavATlacitkaPodleStavu()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          ' Collects the material name, the total quantity and its
                                          ' error, the state label, both stock buttons' enabled
                                          ' state and caption, and whether reserve and
                                          ' change-content are enabled.
                                          Dim popis = Function() String.Join("|", f.tbNazevMat.Text, f.tbMnozCelk.Text, f.ErrorProvider.GetError(f.tbMnozCelk), f.lblStav.Text,
                                                                             f.btnZaskladnit.Enabled & " " & f.btnZaskladnit.Text, f.btnVyskladnit.Enabled & " " & f.btnVyskladnit.Text,
                                                                             f.btnRezervace.Enabled, f.btnZmenaObsahu.Enabled)
                                          Dim text As String = popis()
                                          NaPaletu(f, 2)
                                          text &= ";" & popis()
                                          NaPaletu(f, 3)
                                          Return text & ";" & popis()
                                      End Function)
        ' Pallet 1 (state 1) can only go out to transport, pallet 2 (state 2) can only come in
        ' from transport, and pallet 3 (state 3) allows both. Šroub's total of 7 is below 10 and
        ' raises the warning; Matice's 20 is not below 5.
        Assert.Equal("Šroub|7|Pozor, jste pod pojistnou zásobou|Stav: Zaskladněná|False Zaskladnit|True Vyskladnit do dopravy|False|True;" &
                     "Šroub|7|Pozor, jste pod pojistnou zásobou|Stav: Vyskladněná|True Zaskladnit do dopravy|False Vyskladnit|False|True;" &
                     "Matice|20||Stav: V dopravě|True Zaskladnit|True Vyskladnit|False|True", vysledek)
    End Sub

    <Fact>
    Public Sub VolnaPaleta_PrazdnyPanelMaterialuVlastniStavRezervaceAnoZmenaObsahuNe()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          ' Free pallet 4 has no material, so the material fields
                                          ' are empty, reservation is allowed and content change
                                          ' is not.
                                          NaPaletu(f, 4)
                                          Return f.tbNazevMat.Text & "|" & f.tbMnozCelk.Text & "|" & f.btnRezervace.Enabled & "|" & f.btnZmenaObsahu.Enabled & "|" &
                                                 f.lblStav.Text & "|" & f.btnZaskladnit.Enabled & "|" & f.btnVyskladnit.Enabled
                                      End Function)
        Assert.Equal("||True|False|Stav: Vyskladněná|True|False", vysledek)
    End Sub

    <Fact>
    Public Sub ZaskladnitAVyskladnit_MeniStavPresDopravuAUkladaHo()
        Dim stavy As New List(Of String)
        NaUI(Sub()
                 Dim f = Obrazovka()
                 NaPaletu(f, 3)
                 ' Pallet 3 starts in state 3. The clicks in, out, out, in walk it 3→1→3→2→3, so
                 ' in this sequence each move between stored and shipped passes through transport.
                 For Each tlacitko In {f.btnZaskladnit, f.btnVyskladnit, f.btnVyskladnit, f.btnZaskladnit}
                     tlacitko.PerformClick()
                     ' The database is read after each click, so every state change must be saved
                     ' at once.
                     stavy.Add(f.lblStav.Text & "=" & Radky("SELECT ID_Stav_Pa FROM tblPalety WHERE ID_Palety = 3")(0))
                 Next
             End Sub)
        Assert.Equal({"Stav: Zaskladněná=1", "Stav: V dopravě=3", "Stav: Vyskladněná=2", "Stav: V dopravě=3"}, stavy)
    End Sub

    <Fact>
    Public Sub Vlozit_NovaPaletaSVychozimiUdajiAUlozitJiZapise()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnVlozit.PerformClick()
                                          ' A new pallet gets ID 5, address Mimo, type 1 and
                                          ' quantity 0. Only the address and type fields are
                                          ' editable.
                                          Dim text As String = String.Join("|", f.tbIDPalety.Text, f.tbAdrUlo.Text, f.cmbTypPalety.SelectedValue, f.tbMnozPa.Text, Upravitelna(f))
                                          Napis(f.tbAdrUlo, "D-01")
                                          f.cmbTypPalety.Focus()
                                          f.cmbTypPalety.SelectedValue = 2
                                          Klikni(f.btnUlozit)
                                          ' After saving, the saving panel is disabled and both
                                          ' the grid and the source hold five pallets.
                                          Return text & ";" & f.pnlUkladani.Enabled & ":" & f.dgvPalety.RowCount & "/" & f.TblPaletyBindingSource.Count
                                      End Function)
        Assert.Equal("5|Mimo|1|0|tbAdrUlo,cmbTypPalety;False:5/5", vysledek)
        ' The new pallet is stored with type 2, state 1 and no material.
        Assert.Equal("5|2|1|D-01||0", Palety()(4))
    End Sub

    <Fact>
    Public Sub Vratit_ZahodiNovouPaletuAUkonciEditaci()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnVlozit.PerformClick()
                                          Klikni(f.btnVratit)
                                          Return f.TblPaletyBindingSource.Count & "|" & f.pnlUkladani.Enabled & "|" & f.pnlAkce.Enabled
                                      End Function)
        ' Reverting drops the new pallet, disables the saving panel and re-enables the action
        ' panel, with nothing written.
        Assert.Equal("4|False|True", vysledek)
        Assert.Equal(4, Palety().Count)
    End Sub

    <Fact>
    Public Sub Premistit_JenVyskladnenouPaletuANovouAdresuUlozi()
        Dim pole As String = Nothing
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub()
                                                    Dim f = Obrazovka()
                                                    ' Change on pallet 1 (state 1) is refused with the
                                                    ' message asserted below, whereas pallet 2 (state 2)
                                                    ' is accepted.
                                                    f.btnZmenit.PerformClick()
                                                    NaPaletu(f, 2)
                                                    f.btnZmenit.PerformClick()
                                                    ' Only the address is editable when relocating.
                                                    pole = Upravitelna(f)
                                                    Napis(f.tbAdrUlo, "E-05")
                                                    Klikni(f.btnUlozit)
                                                End Sub)
        Assert.Equal({"Paleta 1 není vyskladněna"}, zpravy)
        Assert.Equal("tbAdrUlo", pole)
        ' Only Adr_Ulo changes in pallet 2.
        Assert.Equal("2|1|2|E-05|1|3", Palety()(1))
    End Sub

    <Fact>
    Public Sub Ulozit_PaletuMezitimZmenenouVDatabazi_OznamiChybuAZmenuNezapise()
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub()
                                                    Dim f = Obrazovka()
                                                    NaPaletu(f, 2)
                                                    ' The row is changed in the database after the form
                                                    ' has loaded it, so the save's update matches no
                                                    ' original row and a DBConcurrencyException is
                                                    ' reported.
                                                    Sql("UPDATE tblPalety SET Mnoz_Pa = 9 WHERE ID_Palety = 2")
                                                    f.btnZmenit.PerformClick()
                                                    Napis(f.tbAdrUlo, "E-05")
                                                    Klikni(f.btnUlozit)
                                                End Sub)
        Assert.Single(zpravy)
        Assert.StartsWith("Paletu se nepodařilo uložit do databáze." & vbNewLine & "System.Data.DBConcurrencyException", zpravy(0))
        ' The database keeps the outside quantity of 9 and the old address A-02.
        Assert.Equal("2|1|2|A-02|1|9", Palety()(1))
    End Sub

    <Fact>
    Public Sub Rezervace_VolnePaleteZapiseVybranyMaterialAUkazeHo()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          NaPaletu(f, 4)
                                          f.btnRezervace.PerformClick()
                                          ' Reserving a free pallet lets only the material be
                                          ' chosen.
                                          Dim text As String = Upravitelna(f)
                                          f.cmbMaterial.Focus()
                                          f.cmbMaterial.SelectedValue = 2
                                          Klikni(f.btnUlozit)
                                          ' After material 2 is chosen, the panel shows Matice
                                          ' with a total of 20: pallet 3's 20 plus this pallet's
                                          ' 0.
                                          Return text & "|" & f.tbNazevMat.Text & "|" & f.tbMnozCelk.Text
                                      End Function)
        Assert.Equal("cmbMaterial|Matice|20", vysledek)
        Assert.Equal("4|1|2|C-01|2|0", Palety()(3))
    End Sub

    <Fact>
    Public Sub ZmenaObsahu_PridatNavrhneZbytekUloziHoAVicOdmitne()
        Dim navrh As String = Nothing
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub()
                                                    Dim f = Obrazovka()
                                                    ' Pallet 1 is in state 1, so this first attempt is
                                                    ' refused.
                                                    f.btnZmenaObsahu.PerformClick()
                                                    NaPaletu(f, 2)
                                                    f.btnZmenaObsahu.PerformClick()
                                                    ' The proposal is the free room. Šroub fits 50 per
                                                    ' pallet and pallet 2 holds 3, so 47 is offered, and
                                                    ' confirming it fills the pallet to 50.
                                                    navrh = f.mtbMnozstvi.Text
                                                    Klikni(f.btnOKMnozstvi)
                                                    f.btnZmenaObsahu.PerformClick()
                                                    ' Adding 1 to a full pallet is refused with the
                                                    ' second message. Cancelling then re-enables the
                                                    ' change button and disables OK.
                                                    Napis(f.mtbMnozstvi, "1")
                                                    Klikni(f.btnOKMnozstvi)
                                                    Klikni(f.btnStornoMnozstvi)
                                                    navrh &= "|" & f.btnZmenaObsahu.Enabled & "|" & f.btnOKMnozstvi.Enabled
                                                    f.btnZmenaObsahu.PerformClick()
                                                    ' Confirming an empty amount shows no message and
                                                    ' leaves the change button enabled.
                                                    Napis(f.mtbMnozstvi, "")
                                                    Klikni(f.btnOKMnozstvi)
                                                    navrh &= "|" & f.btnZmenaObsahu.Enabled
                                                End Sub)
        Assert.Equal({"Paleta 1 není vyskladněna", "Tolik se do palety nevejde."}, zpravy)
        Assert.Equal("47|True|False|True", navrh)
        ' Pallet 2 ends with quantity 50.
        Assert.Equal("2|1|2|A-02|1|50", Palety()(1))
    End Sub

    <Fact>
    Public Sub ZmenaObsahu_UbratOdmitneZaporneAPriNuleUvolniPaletu()
        Dim navrh As String = Nothing
        Dim zpravy = SOdpovedi(DialogResult.Yes, Sub()
                                                     Dim f = Obrazovka()
                                                     NaPaletu(f, 2)
                                                     f.btnZmenaObsahu.PerformClick()
                                                     ' Choosing removal proposes the current quantity, 3.
                                                     f.rbUbrat.Focus()
                                                     f.rbUbrat.Checked = True
                                                     navrh = f.mtbMnozstvi.Text
                                                     ' Removing 5 from 3 would go negative and is
                                                     ' refused. Removing 3 reaches zero, and answering
                                                     ' Yes to marking the pallet free clears its
                                                     ' material, which enables reservation.
                                                     Napis(f.mtbMnozstvi, "5")
                                                     Klikni(f.btnOKMnozstvi)
                                                     Napis(f.mtbMnozstvi, "3")
                                                     Klikni(f.btnOKMnozstvi)
                                                     navrh &= "|" & f.btnRezervace.Enabled
                                                 End Sub)
        Assert.Equal({"Nové množství by bylo záporné.", "Z palety byl vybrán všechen materiál." & vbNewLine & "Označit jako volnou?"}, zpravy)
        Assert.Equal("3|True", navrh)
        Assert.Equal("2|1|2|A-02||0", Palety()(1))
    End Sub

    <Fact>
    Public Sub Odstranit_OdmitnePlnouPaletuPrazdnouPoPotvrzeniSmaze()
        Dim zpravy = SOdpovedi(DialogResult.Yes, Sub()
                                                     Dim f = Obrazovka()
                                                     ' The first pallet holds 4 units and cannot be
                                                     ' removed; free pallet 4 is removed once the
                                                     ' confirmation is answered Yes.
                                                     f.btnOdstranit.PerformClick()
                                                     NaPaletu(f, 4)
                                                     f.btnOdstranit.PerformClick()
                                                 End Sub)
        Assert.Equal({"Nelze odstanit paletu s nenulovým obsahem", "Opravdu zrušit paletu 4?"}, zpravy)
        ' Only the first field of each row, the ID, is compared.
        Assert.Equal({"1", "2", "3"}, Palety().Select(Function(r) r.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub PrazdnyPrehled_TlacitkaPaletyNicNeudelaji()
        Sql("DELETE FROM tblPalety")
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub()
                                                    Dim f = Obrazovka()
                                                    ' With no pallets, these buttons must neither show a
                                                    ' message nor change data.
                                                    For Each tlacitko In {f.btnZaskladnit, f.btnVyskladnit, f.btnZmenit, f.btnOdstranit}
                                                        Klikni(tlacitko)
                                                    Next
                                                End Sub)
        Assert.Empty(zpravy)
        Assert.Empty(Palety())
    End Sub

    <Fact>
    Public Sub Hledej_NabidneAdresyAEnterPresuneNaPaletu()
        Dim vysledek As String = NaUI(Function()
                                          Dim f = Obrazovka()
                                          f.btnHledej.PerformClick()
                                          ' The suggestions are the pallet addresses, and entering
                                          ' B-01 moves to pallet 3.
                                          Dim navrhy As String = String.Join(",", f.tstbHledani.AutoCompleteCustomSource.Cast(Of String)())
                                          HledejEnter(f.tstbHledani, "B-01")
                                          Return navrhy & ";" & f.tbIDPalety.Text
                                      End Function)
        Assert.Equal("A-01,A-02,B-01,C-01;3", vysledek)
    End Sub

    <Fact>
    Public Sub VolnePalety_UkazeJenVolnePaletyPodleAdresyAZavriSe()
        ' Pallet 5 is a second free pallet, in state 1, so the dialog must list free pallets
        ' whatever their state.
        Paleta(5, "A-09", 1, Nothing, 0)
        Dim obsah As String = Nothing
        NaUI(Sub()
                 Dim f = Obrazovka()
                 ' A Windows Forms timer ticks on the UI thread. Its handler polls every 50 ms
                 ' until a visible frmVolnePalety exists, then reads that dialog's rows and closes
                 ' it.
                 Dim casovac As New System.Windows.Forms.Timer With {.Interval = 50}
                 AddHandler casovac.Tick, Sub()
                                              Dim dialog = Application.OpenForms.OfType(Of Global.Sklad.frmVolnePalety)().FirstOrDefault(Function(d) d.Visible)
                                              If dialog Is Nothing Then Exit Sub
                                              ' Stopped before the rows are read, so the dialog is
                                              ' read and closed only once.
                                              casovac.Stop()
                                              obsah = String.Join(";", dialog.TblPaletyDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Take(4).Select(Function(c) c.FormattedValue))))
                                              dialog.btnZavrit.PerformClick()
                                          End Sub
                 casovac.Start()
                 f.btnVolnePalety.PerformClick()
                 casovac.Dispose()
             End Sub)
        ' Only free pallets appear, ordered by address (A-09 before C-01) rather than by ID.
        Assert.Equal("5|EUR paleta|Zaskladněná|A-09;4|EUR paleta|Vyskladněná|C-01", obsah)
    End Sub

    <Fact>
    Public Sub Zavrit_ZavreObrazovkuAUkazeMenu()
        NaUI(Sub() Obrazovka().btnZavrit.PerformClick())
        Assert.True(NaUI(AddressOf JenMenu))
    End Sub

    ''' <summary>Pole panelu palety, která lze upravovat.</summary>
    Private Shared Function Upravitelna(f As Global.Sklad.frmPrehPal) As String
        ' Lists the names of the enabled controls in pnlPalety, joined by commas in reverse
        ' collection order. The tests compare against this exact order.
        Return String.Join(",", f.pnlPalety.Controls.Cast(Of Control)().Where(Function(c) c.Enabled).Select(Function(c) c.Name).Reverse())
    End Function
End Class
