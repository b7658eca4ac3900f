''' <summary>
''' Shows only pallets with no material assigned, sorted by storage address, after filling the
''' pallet state, pallet type and pallet tables of the form's dataset.
''' </summary>
Public Class frmVolnePalety

    Private Sub btnZavrit_Click(sender As Object, e As EventArgs) Handles btnZavrit.Click
        Me.Close()
    End Sub

    Private Sub frmVolnePalety_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PripravMrizku(Me.TblPaletyDataGridView)
        Me.TblStavyPaletTableAdapter.Fill(Me.DsData.tblStavyPalet)
        Me.TblTypyPaletTableAdapter.Fill(Me.DsData.tblTypyPalet)
        Me.TblPaletyTableAdapter.Fill(Me.DsData.tblPalety)

        ' A NULL material ID marks a free pallet; the filter applies to the already loaded rows.
        Me.TblPaletyBindingSource.Filter = "ID_Materialu is NULL"
        Me.TblPaletyBindingSource.Sort = "Adr_Ulo"

    End Sub
End Class
