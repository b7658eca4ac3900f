''' <summary>
''' Typová datová sada skladu: materiály, palety a jejich číselníky (měrné jednotky, stavy a typy
''' palet), s vazbou palet na materiál.
''' </summary>
Partial Public Class dsData
    Inherits DataSet

    ''' <summary>
    ''' Here the material and pallet tables are typed classes. The three code lists below are plain
    ''' DataTables built by Ciselnik, so their columns are reached by name: the key name passed
    ''' there, and Popis.
    ''' </summary>
    Public ReadOnly Property tblMaterial As tblMaterialDataTable
    Public ReadOnly Property tblPalety As tblPaletyDataTable
    Public ReadOnly Property tblMerneJednotky As DataTable
    Public ReadOnly Property tblStavyPalet As DataTable
    Public ReadOnly Property tblTypyPalet As DataTable

    Public Sub New()
        Me.DataSetName = "dsData"
        tblMaterial = New tblMaterialDataTable()
        tblPalety = New tblPaletyDataTable()
        tblMerneJednotky = Ciselnik("tblMerneJednotky", "ID_Merna_Jed")
        tblStavyPalet = Ciselnik("tblStavyPalet", "ID_Stav_Pa")
        tblTypyPalet = Ciselnik("tblTypyPalet", "ID_Typ_Palety")
        ' The tables must belong to this DataSet before the relation below is added, because a
        ' DataRelation may only join tables of one DataSet. Swapping these steps throws.
        Me.Tables.AddRange({tblMaterial, tblPalety, tblMerneJednotky, tblStavyPalet, tblTypyPalet})
        ' Jen vazba, bez cizího klíče: frmPrehMat plní palety dříve než materiály.
        Me.Relations.Add(New DataRelation("FK_tblPalety_tblMaterial", tblMaterial.ID_MaterialuColumn, tblPalety.Columns("ID_Materialu"), False))
    End Sub

    ''' <summary>Číselník: celočíselný klíč a Popis.</summary>
    Private Shared Function Ciselnik(nazev As String, klic As String) As DataTable
        Dim tabulka As New DataTable(nazev)
        ' Columns.Add returns the new column, so it becomes the one-column primary key at once.
        ' That makes the key unique and non-null: adding a second row with key 3 to the same table
        ' throws a ConstraintException.
        tabulka.PrimaryKey = {tabulka.Columns.Add(klic, GetType(Integer))}
        tabulka.Columns.Add("Popis", GetType(String))
        Return tabulka
    End Function

    Public Class tblMaterialDataTable
        Inherits DataTable

        Public ReadOnly Property ID_MaterialuColumn As DataColumn

        Public Sub New()
            MyBase.New("tblMaterial")
            ' The column is kept in a property because the relation in the dsData constructor
            ' takes it as the parent column.
            ID_MaterialuColumn = Columns.Add("ID_Materialu", GetType(Integer))
            Columns.Add("Nazev_Mat", GetType(String))
            Columns.Add("ID_Merna_Jed", GetType(Integer))
            Columns.Add("Mnoz_Poj", GetType(Integer))
            Columns.Add("Mnoz_Do_Pal", GetType(Integer))
            Columns.Add("Koment", GetType(String))
            Columns.Add("Datum", GetType(Date))
            PrimaryKey = {ID_MaterialuColumn}
        End Sub
    End Class

    Public Class tblPaletyDataTable
        Inherits DataTable

        Public ReadOnly Property ID_PaletyColumn As DataColumn
        Public ReadOnly Property ID_Typ_PaletyColumn As DataColumn
        Public ReadOnly Property ID_Stav_PaColumn As DataColumn
        Public ReadOnly Property Adr_UloColumn As DataColumn
        Public ReadOnly Property Mnoz_PaColumn As DataColumn
        Public ReadOnly Property KomentColumn As DataColumn

        Public Sub New()
            MyBase.New("tblPalety")
            ID_PaletyColumn = Columns.Add("ID_Palety", GetType(Integer))
            ID_Typ_PaletyColumn = Columns.Add("ID_Typ_Palety", GetType(Integer))
            ID_Stav_PaColumn = Columns.Add("ID_Stav_Pa", GetType(Integer))
            Adr_UloColumn = Columns.Add("Adr_Ulo", GetType(String))
            ' Unlike its neighbours, this column has no property. The relation in the dsData
            ' constructor finds it by the name ID_Materialu, so the two spellings must stay
            ' identical.
            Columns.Add("ID_Materialu", GetType(Integer))
            Mnoz_PaColumn = Columns.Add("Mnoz_Pa", GetType(Integer))
            KomentColumn = Columns.Add("Koment", GetType(String))
            PrimaryKey = {ID_PaletyColumn}
        End Sub
    End Class
End Class
