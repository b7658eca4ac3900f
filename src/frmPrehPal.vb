Public Class frmPrehPal

    Private TblMaterialBindingSourceCopy As BindingSource

    ''' <summary>
    ''' These values must match the ID_Stav_Pa keys in tblStavyPalet.
    ''' </summary>
    Public Enum StavyPalet
        Zadny = 0
        Zaskladnena = 1
        Vyskladnena = 2
        VDoprave = 3
    End Enum

    Private Sub TblPaletyBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs)
        Me.Validate()
        Me.TblPaletyBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.DsData)

    End Sub

    Private Sub frmPrehPal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PripravMrizku(Me.dgvPalety)
        Me.TblMaterialTableAdapter.Fill(Me.DsData.tblMaterial)
        Me.TblStavyPaletTableAdapter.Fill(Me.DsData.tblStavyPalet)
        Me.TblTypyPaletTableAdapter.Fill(Me.DsData.tblTypyPalet)
        Me.TblPaletyTableAdapter.Fill(Me.DsData.tblPalety)

        'abych mohl dvakrát otevřít stejný BindingSource, zkopíroval jsem jej
        TblMaterialBindingSourceCopy = New BindingSource(TblMaterialBindingSource.DataSource, TblMaterialBindingSource.DataMember)
        ' The combo gets its own BindingSource and so its own position. Picking a material in the
        ' combo therefore does not move the record that the material panel shows.
        cmbMaterial.DataSource = TblMaterialBindingSourceCopy
    End Sub

    Private Sub btnPrvni_Click(sender As Object, e As EventArgs) Handles btnPrvni.Click
        TblPaletyBindingSource.MoveFirst()
    End Sub

    Private Sub btnPosledni_Click(sender As Object, e As EventArgs) Handles btnPosledni.Click
        TblPaletyBindingSource.MoveLast()
    End Sub

    Private Sub TblPaletyBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles TblPaletyBindingSource.PositionChanged
        ' Position is -1 when the grid is empty (and, under Mono, while the pallets load). A free
        ' pallet has no material to total or change, but it can be reserved.
        If TblPaletyBindingSource.Position < 0 OrElse IsDBNull(TblPaletyBindingSource.Current("ID_Materialu")) Then
            'paleta je volná
            TblMaterialBindingSource.Filter = "ID_Materialu IS NULL "
            tbMnozCelk.Text = ""
            ErrorProvider.SetError(tbMnozCelk, "")
            btnRezervace.Enabled = True
            btnZmenaObsahu.Enabled = False
        Else
            'paleta je obsazená
            Dim idMat As Integer = CInt(TblPaletyBindingSource.Current("ID_Materialu"))
            TblMaterialBindingSource.Filter = "ID_Materialu = " & idMat

            ' podivejme se v SQL, co je / bude na skladu tohoto druhu materialu
            Dim sSQLcelk As String = "SELECT SUM(Mnoz_pa) AS CelkoveMnozstvi FROM tblPalety WHERE ID_Materialu = " & idMat
            Dim ZobrazeniSoucTab As DataView = SpustSQL(sSQLcelk)
            ' SUM returns NULL when no pallet holds this material, so the total falls back to 0.
            ' Pallets in every state are counted, including those in transit.
            Dim nMnozCelk As Integer = IIf(IsDBNull(ZobrazeniSoucTab(0)("CelkoveMnozstvi")), 0, ZobrazeniSoucTab(0)("CelkoveMnozstvi"))
            tbMnozCelk.Text = nMnozCelk
            ' tbMnozPoj must already show the filtered material, so this check has to stay after
            ' the filter is set above. A total equal to the safety stock also counts as below it.
            If nMnozCelk <= CInt(tbMnozPoj.Text) Then
                ErrorProvider.SetError(tbMnozCelk, "Pozor, jste pod pojistnou zásobou")
            Else
                ErrorProvider.SetError(tbMnozCelk, "")
            End If

            btnRezervace.Enabled = False
            btnZmenaObsahu.Enabled = True
        End If
        If TblPaletyBindingSource.Position >= 0 Then refreshZaskVyskl()
    End Sub

    ''' <summary>
    ''' Current must not be Nothing, and its state must exist in tblStavyPalet, otherwise Find
    ''' returns -1 and Item fails. A state outside 1 to 3 leaves the buttons as they were.
    ''' </summary>
    Public Sub refreshZaskVyskl(Optional ulozitdoDB As Boolean = False)
        Dim nStav As Integer = CInt(TblPaletyBindingSource.Current("ID_Stav_Pa"))

        'najdu polozku v bindovacím zdroji pro stavy.
        Dim vysl As Integer
        vysl = TblStavyPaletBindingSource.Find("ID_Stav_Pa", nStav)
        lblStav.Text = "Stav: " & TblStavyPaletBindingSource.Item(vysl)("Popis")

        ' Each button's text names the state it leads to. In stock and out of stock never switch
        ' directly to each other; both pass through transit.
        Select Case nStav
            Case StavyPalet.Zaskladnena
                btnZaskladnit.Enabled = False
                btnVyskladnit.Enabled = True
                btnZaskladnit.Text = "Zaskladnit"
                btnVyskladnit.Text = "Vyskladnit do dopravy"

            Case StavyPalet.Vyskladnena
                btnZaskladnit.Enabled = True
                btnVyskladnit.Enabled = False
                btnZaskladnit.Text = "Zaskladnit do dopravy"
                btnVyskladnit.Text = "Vyskladnit"
            Case StavyPalet.VDoprave
                btnZaskladnit.Enabled = True
                btnVyskladnit.Enabled = True
                btnZaskladnit.Text = "Zaskladnit"
                btnVyskladnit.Text = "Vyskladnit"
        End Select

        If ulozitdoDB Then
            Try
                TblPaletyBindingSource.EndEdit()
                ' Update saves every pending change in tblPalety, not just this pallet's state.
                TblPaletyTableAdapter.Update(DsData.tblPalety)
            Catch ex As Exception
                VypisChybu(ex, "Nepodařilo se změněný stav uložit do databáze.")
            End Try
        End If
    End Sub

    Private Sub btnZaskladnit_Click(sender As Object, e As EventArgs) Handles btnZaskladnit.Click
        If TblPaletyBindingSource.Position < 0 Then Exit Sub ' bez palety (prázdný přehled) není co měnit
        ' Transit becomes in stock; any other state becomes transit.
        If TblPaletyBindingSource.Current("ID_Stav_Pa") = StavyPalet.VDoprave Then
            TblPaletyBindingSource.Current("ID_Stav_Pa") = StavyPalet.Zaskladnena
        Else
            TblPaletyBindingSource.Current("ID_Stav_Pa") = StavyPalet.VDoprave
        End If

        refreshZaskVyskl(True)
    End Sub

    Private Sub btnVyskladnit_Click(sender As Object, e As EventArgs) Handles btnVyskladnit.Click
        If TblPaletyBindingSource.Position < 0 Then Exit Sub ' bez palety (prázdný přehled) není co měnit
        If TblPaletyBindingSource.Current("ID_Stav_Pa") = StavyPalet.VDoprave Then
            TblPaletyBindingSource.Current("ID_Stav_Pa") = StavyPalet.Vyskladnena
        Else
            TblPaletyBindingSource.Current("ID_Stav_Pa") = StavyPalet.VDoprave
        End If

        refreshZaskVyskl(True)
    End Sub

    Private Sub btnZavrit_Click(sender As Object, e As EventArgs) Handles btnZavrit.Click
        Me.Close()
    End Sub

    Private Sub dgvPalety_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dgvPalety.RowPostPaint
        'obarvit podle stavu palety
        Dim dgr As DataGridView = sender
        Dim drw As DataGridViewRow
        drw = dgr.Rows(e.RowIndex)

        Try
            ' Select Case compares the Object with the enum's integer values. A DBNull state
            ' raises an error, which is caught, and that row keeps its current colour.
            Dim stav As Object = dgr.Rows(e.RowIndex).Cells("colStav").Value
            Select Case stav
                Case StavyPalet.Zaskladnena

                    drw.DefaultCellStyle.BackColor = System.Drawing.Color.LightGoldenrodYellow
                Case StavyPalet.Vyskladnena
                    drw.DefaultCellStyle.BackColor = System.Drawing.Color.LightSkyBlue
                Case StavyPalet.VDoprave
                    drw.DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
            End Select
        Catch ex As Exception

            'no pokud na některém řádku je cell("colStav").value = DbNull, tak se pro tento řádek vrátí chyba.

        End Try


    End Sub

    Private Sub dgvPalety_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles dgvPalety.RowPrePaint
        'Tímto se daří zachovat při selekci originální barvu, jinak by byl řádek celý fialový.
        Dim dgr As DataGridView = sender
        If dgr.Rows(e.RowIndex).Selected = True Then
            Dim drw As DataGridViewRow = dgr.Rows(e.RowIndex)
            Dim cOrigColor As System.Drawing.Color = drw.DefaultCellStyle.BackColor
            ' The selection colour is the row colour darkened to 5/6. For example, LightGreen
            ' 144,238,144 becomes 120,198,120.
            drw.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(cOrigColor.R * 5 / 6, cOrigColor.G * 5 / 6, cOrigColor.B * 5 / 6)
        End If
    End Sub

    ''' <summary>
    ''' Only an empty pallet can be removed.
    ''' </summary>
    Private Sub btnOdstranit_Click(sender As Object, e As EventArgs) Handles btnOdstranit.Click
        If TblPaletyBindingSource.Position < 0 Then Exit Sub ' bez palety (prázdný přehled) není co měnit
        'validace množství 0:
        If CDbl(tbMnozPa.Text) <> 0 Then
            'velmi malá bezpečnostní brzda proti nezkušenému člověku 
            MsgBox("Nelze odstanit paletu s nenulovým obsahem", vbOKOnly + vbInformation)
        Else
            'zeptat se,jestli je to myšleno vážně.
            Dim vysl As MsgBoxResult = MsgBox("Opravdu zrušit paletu " & TblPaletyBindingSource.Current("ID_Palety") & "?", vbYesNo + vbQuestion, "Smazat")
            If vysl = MsgBoxResult.Yes Then
                Try
                    TblPaletyBindingSource.RemoveCurrent()
                    TblPaletyBindingSource.EndEdit()
                    TblPaletyTableAdapter.Update(DsData.tblPalety)
                Catch ex As Exception
                    VypisChybu(ex, "Paleta nebyla odstraněna z databáze.")
                End Try
            End If
        End If
    End Sub

    Public Sub VypisChybu(ex As Exception, textchyby As String)
        MsgBox(textchyby & vbNewLine & ex.ToString(), vbOKOnly + vbCritical, "CHYBA")
    End Sub

    ''' <summary>
    ''' Mode 1 (insert) allows the address and type, mode 2 (move) only the address, and mode 3
    ''' (reservation) only the material. Any other mode, or editace False, leaves every pallet field
    ''' disabled. ID and quantity are never editable here.
    ''' </summary>
    Public Sub RezimEditace(editace As Boolean, rezim As Integer)
        ' Globální rozhodnutí jestli se edituje:
        pnlAkce.Enabled = Not editace
        pnlZasklVyskl.Enabled = Not editace
        pnlNavig.Enabled = Not editace
        pnlDalsiAkce.Enabled = Not editace
        pnlZmenaObsahu.Enabled = Not editace
        pnlUkladani.Enabled = editace
        tbKoment.Enabled = editace
        btnZavrit.Enabled = Not editace
        dgvPalety.Enabled = Not editace
        ' Obecné nastavení editovatelnosti v jednotlivých controls:
        For Each ctrl In pnlPalety.Controls
            CType(ctrl, Control).Enabled = False
        Next

        If editace = True Then
            Select Case rezim ' Detailní nastavení editovatelnosti v jednotlivých controls:
                Case 1 ' Vložit
                    tbAdrUlo.Enabled = True
                    cmbTypPalety.Enabled = True

                Case 2 ' Změnit
                    tbAdrUlo.Enabled = True

                Case 3 ' Rezervace Materiálu
                    cmbMaterial.Enabled = True

            End Select
        End If
    End Sub


    Private Sub btnVlozit_Click(sender As Object, e As EventArgs) Handles btnVlozit.Click
        'Přepnu do editačního režimu UI (zneaktivním jiné prvky a aktivuji editační prvky)
        RezimEditace(True, 1)

        'Připravím vše pro bezproblémové uložení palety do databáze
        Dim nPalID As Integer = NajdiMaximalniHodnotuVTabulce(DsData.tblPalety, "ID_Palety")
        ' The defaults must be set before AddNew so the new row picks them up. They stay on the
        ' columns for any later new row.
        With DsData.tblPalety
            .ID_PaletyColumn.DefaultValue = nPalID + 1
            .Adr_UloColumn.DefaultValue = "Mimo"
            .ID_Typ_PaletyColumn.DefaultValue = 1
            .ID_Stav_PaColumn.DefaultValue = StavyPalet.Zaskladnena
            .Mnoz_PaColumn.DefaultValue = 0
            .KomentColumn.DefaultValue = ""
        End With

        'Předvolím druh palety, doplním ID_Palety, přepnu controls do editovatelného módu:
        TblPaletyBindingSource.AddNew()
        tbAdrUlo.Focus()
    End Sub

    ''' <summary>
    ''' CancelEdit also discards a row that was just added and not yet saved.
    ''' </summary>
    Private Sub btnVratit_Click(sender As Object, e As EventArgs) Handles btnVratit.Click
        'Vrátit editovaný řádek na původní hodnoty:
        TblPaletyBindingSource.CancelEdit()
        'Přepnu zpět do normálního pracovního režimu UI:
        RezimEditace(False, 0)
    End Sub

    Private Sub btnUlozit_Click(sender As Object, e As EventArgs) Handles btnUlozit.Click
        'Uložím povolené editace na aktuálním řádku:
        Try
            TblPaletyBindingSource.EndEdit()
            TblPaletyTableAdapter.Update(DsData.tblPalety)
        Catch ex As Exception
            VypisChybu(ex, "Paletu se nepodařilo uložit do databáze.")
        End Try

        'Přepnu zpět do normálního pracovního režimu UI:
        RezimEditace(False, 0)

        ' This refreshes the material panel and total, which change after a reservation.
        TblPaletyBindingSource_PositionChanged(sender, e)
    End Sub

    Private Sub btnZmenit_Click(sender As Object, e As EventArgs) Handles btnZmenit.Click
        If TblPaletyBindingSource.Position < 0 Then Exit Sub ' bez palety (prázdný přehled) není co měnit
        ' A pallet can be moved only while it is out of stock.
        If TblPaletyBindingSource.Current("ID_Stav_Pa") <> StavyPalet.Vyskladnena Then
            MsgBox("Paleta " & TblPaletyBindingSource.Current("ID_Palety") & " není vyskladněna", vbOKOnly + vbInformation, "INFORMACE")
        Else
            RezimEditace(True, 2)
            tbAdrUlo.Focus()
        End If
    End Sub

    Public Sub RezimEditaceZmenaObsahu(editace As Boolean)
        ' Globální rozhodnutí jestli se edituje:
        pnlAkce.Enabled = Not editace
        pnlNavig.Enabled = Not editace
        btnZavrit.Enabled = Not editace
        pnlZasklVyskl.Enabled = Not editace
        dgvPalety.Enabled = Not editace
        For Each ctrl As Control In pnlZmenaObsahu.Controls
            ' The button is found by its name string, so renaming btnZmenaObsahu breaks this
            ' check.
            If ctrl.Name = "btnZmenaObsahu" Then
                ctrl.Enabled = Not editace
            Else
                ctrl.Enabled = editace
            End If
        Next
        ' Obecné nastavení editovatelnosti v jednotlivých controls:
        If editace = False Then
            mtbMnozstvi.Text = ""
        End If
    End Sub

    Public Sub RefreshNavrhovanemnozstvi()
        If rbPridat.Checked = True Then
            'zde to musím navrch zkoumat pro tuto paletu s jejím materiálem
            mtbMnozstvi.Text = TblMaterialBindingSource.Current("Mnoz_Do_Pal") - TblPaletyBindingSource.Current("Mnoz_Pa")
        Else
            ' Defaultně předpokládejme, že chceme vyskladnit celý obsah palety
            mtbMnozstvi.Text = TblPaletyBindingSource.Current("Mnoz_Pa")
        End If
    End Sub

    Private Sub btnZmenaObsahu_Click(sender As Object, e As EventArgs) Handles btnZmenaObsahu.Click
        If TblPaletyBindingSource.Current("ID_Stav_Pa") <> StavyPalet.Vyskladnena Then
            MsgBox("Paleta " & TblPaletyBindingSource.Current("ID_Palety") & " není vyskladněna", vbOKOnly + vbInformation, "INFORMACE")
        Else
            RezimEditaceZmenaObsahu(True)
            'pokud paletu vyskladňuji, navrhnu vše co na ní je.
            RefreshNavrhovanemnozstvi()
        End If
    End Sub

    Private Sub rbPridat_CheckedChanged(sender As Object, e As EventArgs) Handles rbPridat.CheckedChanged
        ' Clicking one radio button also fires CheckedChanged on the other one. Only the focused
        ' one refreshes, so the proposal is computed once.
        If rbPridat.Focused Then
            'v tomto případě změnu reprezentuje chování uživatele
            RefreshNavrhovanemnozstvi()
        End If
    End Sub

    Private Sub rbUbrat_CheckedChanged(sender As Object, e As EventArgs) Handles rbUbrat.CheckedChanged
        If rbUbrat.Focused Then
            'v tomto případě změnu reprezentuje chování uživatele
            RefreshNavrhovanemnozstvi()
        End If
    End Sub

    Private Sub btnStornoMnozstvi_Click(sender As Object, e As EventArgs) Handles btnStornoMnozstvi.Click
        RezimEditaceZmenaObsahu(False)
    End Sub

    Private Sub btnOKMnozstvi_Click(sender As Object, e As EventArgs) Handles btnOKMnozstvi.Click

        'zjistím aktuální množství na aktuální paletě
        Dim nMnoz As Integer = CInt(TblPaletyBindingSource.Current("Mnoz_Pa"))

        'zjistím, kolik se jich na paletu vejde
        Dim nMaxMnozNaPa As Integer = CInt(TblMaterialBindingSource.Current("Mnoz_Do_Pal"))

        Dim nMnozNove As Integer
        ' Val reads an empty field as 0, so OK then leaves the quantity as it is.
        If rbPridat.Checked = True Then
            nMnozNove = CInt(Val(mtbMnozstvi.Text)) + nMnoz
            'Vyzkousim, jestli by se to tam všechno vešlo
            If nMnozNove > nMaxMnozNaPa Then
                MsgBox("Tolik se do palety nevejde.", vbOKOnly + vbInformation, "INFORMACE")
                RefreshNavrhovanemnozstvi()
                Exit Sub
            End If
        Else
            nMnozNove = nMnoz - CInt(Val(mtbMnozstvi.Text))
            If nMnozNove < 0 Then
                MsgBox("Nové množství by bylo záporné.", vbOKOnly + vbInformation, "INFORMACE")
                RefreshNavrhovanemnozstvi()
                Exit Sub
            End If

        End If
        ' The new quantity is written before the free-pallet question. Answering No keeps the
        ' material on the pallet with quantity 0.
        TblPaletyBindingSource.Current("Mnoz_Pa") = nMnozNove

        If nMnozNove = 0 Then
            Select Case MsgBox("Z palety byl vybrán všechen materiál." & vbNewLine & "Označit jako volnou?", vbInformation + vbYesNo, "INFORMACE")
                Case MsgBoxResult.Yes
                    ' Clearing the material makes the pallet free, so it can be reserved again.
                    TblPaletyBindingSource.Current("ID_Materialu") = DBNull.Value
            End Select

        End If
        Try
            'NYNI bud paleta bude mít jiny počet materialu, nebo bude volná . Uložím:
            TblPaletyBindingSource.EndEdit()
            TblPaletyTableAdapter.Update(DsData.tblPalety)
        Catch ex As Exception
            VypisChybu(ex, "Množství se nepodařilo v databázi změnit.")
        Finally
            ' Content-edit mode ends whether or not the save succeeded.
            RezimEditaceZmenaObsahu(False)
        End Try
        ' The handler does not use its arguments. This call recomputes the total and the
        ' safety-stock warning for the new quantity.
        TblPaletyBindingSource_PositionChanged(Nothing, Nothing)
    End Sub

    Private Sub btnVolnePalety_Click(sender As Object, e As EventArgs) Handles btnVolnePalety.Click
        frmVolnePalety.ShowDialog()
    End Sub

    Private Sub btnRezervace_Click(sender As Object, e As EventArgs) Handles btnRezervace.Click
        RezimEditace(True, 3)
    End Sub

    Private Sub btnHledej_Click(sender As Object, e As EventArgs) Handles btnHledej.Click
        ' The menu is shown first. The suggestion list is then rebuilt from the current rows on
        ' every click, skipping deleted rows and empty addresses.
        cmsHledej.Show(Cursor.Position) ' nabídka, kde zadám hledanou adresu uložení
        Dim acsc As AutoCompleteStringCollection = New AutoCompleteStringCollection()
        For Each paleta As DataRow In DsData.tblPalety.Rows
            If paleta.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(paleta("Adr_Ulo")) Then
                acsc.Add(paleta("Adr_Ulo"))
            End If
        Next
        tstbHledani.AutoCompleteCustomSource = acsc
        tstbHledani.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tstbHledani.AutoCompleteSource = AutoCompleteSource.CustomSource
        tstbHledani.Focus()
    End Sub


    Private Sub tstbHledani_KeyDown(sender As Object, e As KeyEventArgs) Handles tstbHledani.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Try
                Dim pos As Integer
                ' Find matches the whole address exactly and returns the first matching row. With
                ' no match it returns -1 and the position stays where it was.
                pos = TblPaletyBindingSource.Find("Adr_Ulo", tstbHledani.Text)
                If pos > -1 Then TblPaletyBindingSource.Position = pos
            Catch
            End Try
            tstbHledani.Text = ""
            cmsHledej.Hide()
        End If
    End Sub
End Class
