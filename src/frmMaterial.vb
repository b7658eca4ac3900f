Imports System.ComponentModel

Public Class frmMaterial
    ''' <summary>
    ''' The manager holds only the material adapter, so only tblMaterial is written.
    ''' </summary>
    Private Sub Ulozit()
        '''' Validate the changes in Textboxes and comboboxes to the dataset'
        Me.Validate()

        '' Commit changes  to the dataTable in the dataset
        Me.TblMaterialBindingSource.EndEdit()

        '' Call Update and pas the dataset as a parameter
        '' TableAdapterManager
        Me.TableAdapterManager.UpdateAll(Me.DsData)

    End Sub
    Private Sub TblMaterialBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TblMaterialBindingNavigatorSaveItem.Click
        Ulozit()
    End Sub

    Private Sub frmMaterial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Units are loaded first so the unit combo column already has its list when material rows
        ' bind.
        PripravMrizku(Me.dgvMaterial)
        Me.TblMerneJednotkyTableAdapter.Fill(Me.DsData.tblMerneJednotky)
        Me.TblMaterialTableAdapter.Fill(Me.DsData.tblMaterial)

    End Sub

    Private Sub btnZavrit_Click(sender As Object, e As EventArgs) Handles btnZavrit.Click

        ' GetChanges returns Nothing when no edits are pending, so the question appears only after
        ' changes; answering No closes without saving. The row still in edit is committed first.
        Me.TblMaterialBindingSource.EndEdit()
        If IsNothing(Me.DsData.GetChanges()) = False Then

            Dim exit_value As MsgBoxResult = MsgBox("Chcete před zavřením uložit změny v datech?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "DATA BYLA ZMĚNĚNA")

            If exit_value = MsgBoxResult.Yes Then
                Ulozit()
            End If
        End If

        dgvMaterial.DataSource = Nothing
        System.GC.Collect()
        Close()


    End Sub

    Private Sub TblMaterialBindingSource_AddingNew(sender As Object, e As AddingNewEventArgs) Handles TblMaterialBindingSource.AddingNew
        Dim i As Integer = NajdiMaximalniHodnotuVTabulce(Me.DsData.tblMaterial, "ID_Materialu")
        ' AddingNew fires before the row exists, so the new row takes this default; if the highest
        ' number is 41, it gets 42.
        Me.DsData.tblMaterial.ID_MaterialuColumn.DefaultValue = i + 1
    End Sub

    Private Sub dgvMaterial_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgvMaterial.CellValidating
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' vyresetovat u editovaneho radku error text
        dgv.Rows(e.RowIndex).ErrorText = ""

        Select Case dgv.Columns(e.ColumnIndex).DataPropertyName
            Case "Nazev_Mat", "ID_Merna_Jed" 'combobox pate sem
                ' Cancel keeps focus in the cell until the value passes.
                e.Cancel = Not JeCokoliv(e, dgv)
            Case "ID_Materialu", "Mnoz_Poj", "Mnoz_Do_Pal"
                e.Cancel = Not JeCeleCislo(e, dgv)
            Case "Datum" '' "Príjem"
                e.Cancel = Not JeDateTime(e, dgv)
        End Select

    End Sub
End Class
