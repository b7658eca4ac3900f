Public Class frmPalety

    Private Sub frmPalety_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookup tables are filled before the pallets so that the combo box columns can find a
        ' display text for each pallet value as its row appears.
        PripravMrizku(Me.dgvPalety)
        Me.TblMaterialTableAdapter.Fill(Me.DsData.tblMaterial)
        Me.TblStavyPaletTableAdapter.Fill(Me.DsData.tblStavyPalet)
        Me.TblTypyPaletTableAdapter.Fill(Me.DsData.tblTypyPalet)
        Me.TblPaletyTableAdapter.Fill(Me.DsData.tblPalety)

    End Sub

    Private Sub Ulozit()
        ' Validate commits the cell being edited and EndEdit commits the row, so both reach the
        ' DataSet before UpdateAll.
        Me.Validate()

        'Tady jsou řádky převzaty z nabídky pomocí prohlížeče (milé překvapení):
        Me.TblPaletyBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(DsData)
    End Sub

    Private Sub TblPaletyBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TblPaletyBindingNavigatorSaveItem.Click
        Ulozit()
    End Sub

    Private Sub btnZavrit_Click(sender As Object, e As EventArgs) Handles btnZavrit.Click
        'Ukládání dat řeším tady
        ' The row still in edit is committed first, so that GetChanges sees its changes.
        Me.TblPaletyBindingSource.EndEdit()
        If Not IsNothing(Me.DsData.GetChanges) Then
            ' GetChanges is Nothing when no row has changed, so the question is asked only when
            ' there is something unsaved.
            If MsgBox("Chcete před zavřením uložit změny v datech?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "DATA BYLA ZMĚNĚNA") = MsgBoxResult.Yes Then
                Ulozit()
            End If
        End If
        'Vyprázdní DATAGRID
        dgvPalety.DataSource = Nothing

        'Uvolní paměť
        System.GC.Collect()

        'Zavře formulář
        Me.Close()
    End Sub

    Private Sub TblPaletyBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles TblPaletyBindingSource.PositionChanged
        'Výpočet čísla palety po kliku na řádek tabulky palety
        Dim id_max As Integer = NajdiMaximalniHodnotuVTabulce(Me.DsData.tblPalety, "ID_Palety")
        ' Recomputed on every move so the next new row takes the highest number plus one, e.g.
        ' numbers 3 and 7 give 8.
        Me.DsData.tblPalety.ID_PaletyColumn.DefaultValue = id_max + 1
    End Sub

    Private Sub dgvPalety_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgvPalety.CellValidating
        'Kontrolu vstupu provádím tady
        Dim grid As DataGridView = DirectCast(sender, DataGridView)

        ' The row error is cleared first so that an old message does not stay after a valid entry.
        grid.Rows(e.RowIndex).ErrorText = ""

        Select Case grid.Columns(e.ColumnIndex).DataPropertyName

            Case "ID_Typ_Palety"

                '"Everything" != "Nothing"
                e.Cancel = Not JeCokoliv(e, grid)

            Case "ID_Stav_Pa"
                e.Cancel = Not JeCokoliv(e, grid)

            Case "ID_Palety", "Mnoz_Pa"
                e.Cancel = Not JeCeleCislo(e, grid)
        End Select
    End Sub
End Class
