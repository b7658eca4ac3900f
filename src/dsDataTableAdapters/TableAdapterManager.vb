Namespace dsDataTableAdapters

    ''' <summary>
    ''' Zapisuje změny celé datové sady přes adaptéry, které drží.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        ''' <summary>Pořadí zápisu: nejdřív vložené, pak změněné a nakonec smazané řádky.</summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property tblMaterialTableAdapter As tblMaterialTableAdapter
        Public Property tblPaletyTableAdapter As tblPaletyTableAdapter
        Public Property tblMerneJednotkyTableAdapter As tblMerneJednotkyTableAdapter
        Public Property tblStavyPaletTableAdapter As tblStavyPaletTableAdapter
        Public Property tblTypyPaletTableAdapter As tblTypyPaletTableAdapter

        ''' <summary>
        ''' Zapíše všechny čekající změny tabulek, jejichž adaptér drží; vrací počet zapsaných řádků.
        ''' Vkládá a mění od rodičů k dětem (číselníky, materiál, palety), maže od dětí k rodičům.
        ''' </summary>
        Public Overridable Function UpdateAll(dataSet As dsData) As Integer
            If dataSet Is Nothing Then
                Throw New ArgumentNullException("dataSet")
            End If
            Dim tabulky As DataTable() = {dataSet.tblMerneJednotky, dataSet.tblStavyPalet, dataSet.tblTypyPalet, dataSet.tblMaterial, dataSet.tblPalety}
            Dim adaptery As Object() = {tblMerneJednotkyTableAdapter, tblStavyPaletTableAdapter, tblTypyPaletTableAdapter, tblMaterialTableAdapter, tblPaletyTableAdapter}
            Dim pocet As Integer = 0
            For Each stav In {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
                For i As Integer = 0 To tabulky.Length - 1
                    Dim j As Integer = If(stav = DataViewRowState.Deleted, tabulky.Length - 1 - i, i)
                    Dim radky As DataRow() = tabulky(j).Select(Nothing, Nothing, stav)
                    If adaptery(j) IsNot Nothing AndAlso radky.Length > 0 Then
                        pocet += adaptery(j).Update(radky)
                    End If
                Next
            Next
            Return pocet
        End Function
    End Class

End Namespace
