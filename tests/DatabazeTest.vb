''' <summary>Globals.SpustSQL: dotaz SELECT na databázi, jak ho používají přehledy palet a materiálu.</summary>
Public Class DatabazeTest

    ''' <summary>
    ''' xUnit creates a new instance for every test, so this runs before each one: screens other
    ''' than the menu are closed and both pallet and material tables start empty.
    ''' </summary>
    Public Sub New()
        Priprav()
    End Sub

    <Fact>
    Public Sub SpustSQL_VratiRadkyDotazuJakoDataView()
        Material(1, "Šroub", 2, 10, 50)
        Paleta(3, "A-01", 1, 1, 20)
        Paleta(4, "A-02", 2, 1, 15)
        Dim soucet As String = NaUI(Function()
                                        Dim pohled As DataView = Global.Sklad.SpustSQL("SELECT SUM(Mnoz_pa) AS CelkoveMnozstvi FROM tblPalety WHERE ID_Materialu = 1")
                                        Return pohled.Count & "|" & pohled(0)("CelkoveMnozstvi")
                                    End Function)
        ' Pallets 3 and 4 both hold material 1, so the query returns one row and its sum is 20 +
        ' 15 = 35.
        Assert.Equal("1|35", soucet)
    End Sub

    <Fact>
    Public Sub SpustSQL_ChybnyDotaz_UkazeChybuAVratiNothing()
        Dim vysledek As DataView = Nothing
        ' SpustSQL is expected to show exactly one message box, answered OK, and to leave the
        ' result as Nothing.
        Dim zpravy = SOdpovedi(DialogResult.OK, Sub() vysledek = Global.Sklad.SpustSQL("SELECT * FROM tblNeexistuje"))
        Assert.Null(vysledek)
        Assert.Single(zpravy)
        Assert.StartsWith("Nastala chyba spouštění dotazu: SELECT * FROM tblNeexistuje", zpravy(0))
        Assert.Contains("tblNeexistuje", zpravy(0).Substring(40))
    End Sub
End Class
