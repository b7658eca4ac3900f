''' <summary>
''' Form for browsing and editing materials, bound through TblMaterialBindingSource to tblMaterial,
''' with a second grid showing pallets from tblPalety. Radio buttons and grid header clicks share
''' one sort, and the search popup looks up values in the column that sort uses. Each change of
''' position recomputes the pallet total for the current material. Insert and Change switch the form
''' into edit mode through RezimEditace, and Save or Cancel switch it back. Deleting is refused
''' while the database still holds pallets for the material.
''' </summary>
Public Class frmPrehMat
    Private Sub TblMaterialBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.TblMaterialBindingSource.EndEdit()
        ' Validate pushes pending control values into the bound row, and EndEdit commits that row,
        ' so UpdateAll sees the change.
        Me.TableAdapterManager.UpdateAll(Me.DsData)
    End Sub

    Private Sub frmPrehMat_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Units and pallets are loaded before materials. Filling materials moves the position,
        ' which triggers the pallet total, and the unit combo needs its list to show the bound
        ' value. The pallet grid is bound after filling, when its list holds pallets: Mono's
        ' DataGridView does not map its columns again when the list behind it changes.
        Me.dgvPalety.DataSource = Nothing
        Me.TblMerneJednotkyTableAdapter.Fill(Me.DsData.tblMerneJednotky)
        Me.TblPaletyTableAdapter.Fill(DsData.tblPalety)
        Me.TblMaterialTableAdapter.Fill(DsData.tblMaterial)
        Me.dgvPalety.DataSource = Me.TblPaletyBindingSource
        ' When this value changes, CheckedChanged fires and RefreshRazeni applies the initial sort
        ' by ID_Materialu.
        Me.rbRaditCisloMat.Checked = True
        Me.tstbHledani.ImageIndex = 0
    End Sub

#Region "TOOLBAR"
    Private Sub btnZavrit_Click(sender As System.Object, e As System.EventArgs) Handles btnZavrit.Click
        Close()
    End Sub
    Private Sub btnPrvni_Click(sender As System.Object, e As System.EventArgs) Handles btnPrvni.Click
        Me.TblMaterialBindingSource.MoveFirst()
    End Sub

    Private Sub btnPosledni_Click(sender As System.Object, e As System.EventArgs) Handles btnPosledni.Click
        Me.TblMaterialBindingSource.MoveLast()
    End Sub
    Private Sub RefreshRazeni()
        ' If neither radio button is checked, Sort keeps its previous value.
        If Me.rbRaditCisloMat.Checked Then
            Me.TblMaterialBindingSource.Sort = "ID_Materialu ASC"
        ElseIf Me.rbRaditNazevMat.Checked Then
            Me.TblMaterialBindingSource.Sort = "Nazev_Mat ASC"

        End If
    End Sub
    Private Sub rbRaditCisloMat_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbRaditCisloMat.CheckedChanged
        RefreshRazeni()
    End Sub

    Private Sub rbRaditNazevMat_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbRaditNazevMat.CheckedChanged
        RefreshRazeni()
    End Sub
    Private Sub dgvMaterial_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMaterial.Sorted
        ' Keeps the radio buttons in step with a header-click sort. After a click on column 1, the
        ' first line unchecks rbRaditCisloMat and RefreshRazeni changes nothing. The second line
        ' then checks rbRaditNazevMat and sets "Nazev_Mat ASC".
        Me.rbRaditCisloMat.Checked = dgvMaterial.SortedColumn.Index = 0
        Me.rbRaditNazevMat.Checked = dgvMaterial.SortedColumn.Index = 1
    End Sub

    Private Sub btnHledej_Click(sender As System.Object, e As System.EventArgs) Handles btnHledej.Click
        Me.cmsHledej.Show(Cursor.Position)
        Dim PoleHodnot As AutoCompleteStringCollection
        ' The search column follows the current sort, just as it does in tstbHledani_KeyDown.
        Dim sloupec As String = IIf(Me.rbRaditCisloMat.Checked, "ID_Materialu", "Nazev_Mat")

        PoleHodnot = New AutoCompleteStringCollection
        For Each radek As DataRow In Me.DsData.tblMaterial.Rows
            ' Reading a field of a Deleted row throws, so those rows are skipped.
            If radek.RowState <> DataRowState.Deleted Then
                ' The list is rebuilt each time the popup opens, so new or renamed materials are
                ' offered.
                PoleHodnot.Add(radek(sloupec))
            End If
        Next radek
        tstbHledani.AutoCompleteCustomSource = PoleHodnot
        tstbHledani.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tstbHledani.AutoCompleteSource = AutoCompleteSource.CustomSource
        tstbHledani.Focus()
    End Sub

    Private Sub tstbHledani_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tstbHledani.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim index As Integer
            Dim sloupec As String = IIf(Me.rbRaditCisloMat.Checked, "ID_Materialu", "Nazev_Mat")
            Try
                ' Find returns the index of the first row whose column equals the text, or -1. Any
                ' exception is ignored and the position stays where it was.
                index = Me.TblMaterialBindingSource.Find(sloupec, tstbHledani.Text)
                If index > -1 Then
                    Me.TblMaterialBindingSource.Position = index

                End If
            Catch ex As Exception

            End Try
            ' The text is cleared and the popup closed whether or not a match was found.
            tstbHledani.Text = ""
            Me.cmsHledej.Hide()
        End If
    End Sub
    Private Sub btnOdstranit_Click(sender As System.Object, e As System.EventArgs) Handles btnOdstranit.Click
        If Me.TblMaterialBindingSource.Position < 0 Then Exit Sub ' bez materiálu není co mazat
        ' This checks the database through SpustSQL, not the loaded dataset. Any returned row
        ' blocks deletion.
        If (SpustSQL("SELECT * FROM tblPalety WHERE ID_Materialu=" & Me.TblMaterialBindingSource.Current("ID_Materialu"))).Count > 0 Then
            MsgBox("Nelze smazat, existují související záznamy", MsgBoxStyle.Exclamation, "POZOR")
        Else
            Me.TblMaterialBindingSource.RemoveCurrent()
            ' RemoveCurrent only marks the row Deleted, and UlozDoDb writes that to the database.
            ' If the write fails, a message is shown and the row stays removed in the dataset.
            UlozDoDb("Nepodařilo se záznam smazat")
        End If
    End Sub

    Private Sub TblMaterialBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TblMaterialBindingSource.PositionChanged
        ' PositionChanged comes also when there is no current material: after the only material is
        ' deleted and, under Mono, while the form is built and the materials load.
        If Me.TblMaterialBindingSource.Position < 0 Then Exit Sub
        ' The total is taken from the tblPalety rows loaded into the dataset.
        Dim dalsiCriteria As String = "ID_Materialu = " & Me.TblMaterialBindingSource.Current("ID_Materialu")
        ' Compute yields DBNull when no row matches, so a count check comes first and puts 0 in
        ' that case. Example: pallets with Mnoz_Pa 10 and 25 show "35".
        If Me.DsData.tblPalety.Select(dalsiCriteria).Count > 0 Then
            Me.tbCelkoveMnozstvi.Text = Me.DsData.tblPalety.Compute("SUM (Mnoz_Pa)", "ID_Materialu = " & Me.TblMaterialBindingSource.Current("ID_Materialu"))
        Else
            Me.tbCelkoveMnozstvi.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' While editing, navigation, sorting, the grids and Close are disabled, so the row being
    ''' edited stays current until it is saved or cancelled.
    ''' </summary>
    Private Sub RezimEditace(editace As Boolean)
        Me.pnlItems.Enabled = editace
        Me.tbKomentar.Enabled = editace
        Me.pnlUkladani.Enabled = editace
        Me.pnlOvladani.Enabled = Not editace
        Me.pnlNavig.Enabled = Not editace
        Me.gbRazeni.Enabled = Not editace
        Me.btnZavrit.Enabled = Not editace
        Me.dgvMaterial.Enabled = Not editace
        Me.dgvPalety.Enabled = Not editace
    End Sub
    ''' <summary>
    ''' Writes only tblMaterial. Any failure is reported with err_hlaska plus the exception text.
    ''' </summary>
    Private Sub UlozDoDb(err_hlaska As String)
        Try
            Me.TblMaterialBindingSource.EndEdit()
            Me.TblMaterialTableAdapter.Update(Me.DsData.tblMaterial)
        Catch ex As Exception
            MsgBox(err_hlaska & vbNewLine & ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnZmenit_Click(sender As System.Object, e As System.EventArgs) Handles btnZmenit.Click
        RezimEditace(True)
        Me.cmbMerna.Focus()
    End Sub
    Private Sub btnUlozit_Click(sender As System.Object, e As System.EventArgs) Handles btnUlozit.Click
        ' ValidateChildren runs the Validating handlers below. If any of them cancels, the form
        ' stays in edit mode and nothing is saved.
        If Not ValidateChildren() Then Exit Sub

        Try
            Me.TblMaterialBindingSource.EndEdit()
            Me.TblMaterialTableAdapter.Update(Me.DsData.tblMaterial)
        Catch ex As Exception
            MsgBox("Chyba při ukládání:" & ex.ToString, MsgBoxStyle.Critical, "Chyba")
        End Try
        ' Edit mode ends even when Update fails, and the changes stay in the dataset.
        RezimEditace(False)
    End Sub


    Private Sub btnVratit_Click(sender As System.Object, e As System.EventArgs) Handles btnVratit.Click
        ' Reverts the uncommitted edit of the current row, and discards a row just created by
        ' AddNew.
        Me.TblMaterialBindingSource.CancelEdit()
        RezimEditace(False)
    End Sub
#End Region

    Private Sub tbNazevMat_Validated(sender As Object, e As System.EventArgs) Handles tbNazevMat.Validated
        ' Redraws the grid so the edited name shows there.
        Me.dgvMaterial.Refresh()
    End Sub

    Private Sub tbNazevMat_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbNazevMat.Validating
        JeCokolivControl(sender, e, ErrorProvider1)
    End Sub


    Private Sub tbMaxDoPal_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbMaxDoPal.Validating
        JeCeleKladneCisloControl(sender, e, ErrorProvider1)
    End Sub

    Private Sub tbMnozPoj_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbMnozPoj.Validating
        JeCeleKladneCisloControl(sender, e, ErrorProvider1)

    End Sub

    Private Sub btnVlozit_Click(sender As System.Object, e As System.EventArgs) Handles btnVlozit.Click
        ' Setting the default before AddNew gives the new row its ID. Example: a returned maximum
        ' of 41 gives 42.
        Me.DsData.tblMaterial.ID_MaterialuColumn.DefaultValue = NajdiMaximalniHodnotuVTabulce(Me.DsData.tblMaterial, "ID_Materialu") + 1
        Me.TblMaterialBindingSource.AddNew()
        RezimEditace(True)
    End Sub

    ''' <summary>
    ''' Uses the same check as the material name.
    ''' </summary>
    Private Sub cmbMerna_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmbMerna.Validating
        JeCokolivControl(sender, e, ErrorProvider1)
    End Sub
End Class
