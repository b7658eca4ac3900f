Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Spustí program jednou pro celý běh testů tak, jak ho spouští uživatel (My.Application), ve vlastním
''' vlákně UI, a dává testům přístup k jeho oknům, k oknům zpráv a k databázi náhradního SQL Serveru.
''' </summary>
Public Module Aplikace
    Private _hlavni As Form

    ''' <summary>Hlavní okno programu (Form1); při prvním použití program spustí.</summary>
    Public ReadOnly Property Hlavni As Form
        Get
            If _hlavni Is Nothing Then Spust()
            Return _hlavni
        End Get
    End Property

    Private Sub Spust()
        Dim vlakno As New Thread(Sub()
                                     Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                     Global.Sklad.My.MyApplication.Main(New String() {})
                                 End Sub)
        vlakno.SetApartmentState(ApartmentState.STA)
        vlakno.IsBackground = True
        vlakno.Start()
        Dim konec As Date = Date.Now.AddSeconds(60)
        While _hlavni Is Nothing AndAlso Date.Now < konec
            Thread.Sleep(100)
            Try
                _hlavni = Application.OpenForms.Cast(Of Form)().ToArray().FirstOrDefault(Function(f) TypeOf f Is Global.Sklad.Form1)
            Catch ex As InvalidOperationException
                ' Vlákno UI právě otevírá okno; zkusí se znovu.
            End Try
        End While
        If _hlavni Is Nothing Then Throw New TimeoutException("Program nezobrazil Form1.")
        While Not NaUI(Function() Menu() IsNot Nothing AndAlso Menu().Visible)
            If Date.Now > konec Then Throw New TimeoutException("Form1 neotevřel hlavní menu.")
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>Provede funkci ve vlákně UI programu a vrátí její výsledek.</summary>
    Public Function NaUI(Of T)(funkce As Func(Of T)) As T
        Dim vysledek As IAsyncResult = Hlavni.BeginInvoke(funkce)
        If Not vysledek.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("Vlákno UI neodpovídá.")
        Return CType(Hlavni.EndInvoke(vysledek), T)
    End Function

    Public Sub NaUI(akce As Action)
        NaUI(Function()
                 akce()
                 Return True
             End Function)
    End Sub

    ''' <summary>Hlavní menu, MDI okno v Form1 (jen ve vlákně UI).</summary>
    Public Function Menu() As Global.Sklad.frmHlavniMenu
        Return _hlavni.MdiChildren.OfType(Of Global.Sklad.frmHlavniMenu)().FirstOrDefault()
    End Function

    ''' <summary>Zda je v Form1 otevřené jen hlavní menu a je vidět (jen ve vlákně UI).</summary>
    Public Function JenMenu() As Boolean
        Return _hlavni.MdiChildren.Length = 1 AndAlso Menu().Visible
    End Function

    ''' <summary>Klikne na tlačítko hlavního menu a vrátí obrazovku, kterou tím otevřel (jen ve vlákně UI).</summary>
    Public Function Otevri(Of T As Form)(tlacitko As Func(Of Global.Sklad.frmHlavniMenu, Button)) As T
        tlacitko(Menu()).PerformClick()
        Application.DoEvents()
        Return _hlavni.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Zavře všechny obrazovky kromě menu a vyprázdní tabulky materiálu a palet; číselníky zůstanou,
    ''' jak je založilo schéma.
    ''' </summary>
    Public Sub Priprav()
        NaUI(Sub()
                 For Each okno In _hlavni.MdiChildren.Where(Function(f) Not TypeOf f Is Global.Sklad.frmHlavniMenu).ToArray()
                     okno.Dispose()
                 Next
             End Sub)
        Sql("DELETE FROM tblPalety")
        Sql("DELETE FROM tblMaterial")
    End Sub

    ''' <summary>
    ''' Provede akci ve vlákně UI a na každé okno zprávy, které při ní vyskočí, odpoví jako uživatel
    ''' tlačítkem odpoved; vrátí texty těch zpráv.
    ''' </summary>
    Public Function SOdpovedi(odpoved As DialogResult, akce As Action) As List(Of String)
        Return NaUI(Function()
                        Dim texty As New List(Of String)
                        Dim casovac As New System.Windows.Forms.Timer With {.Interval = 50}
                        AddHandler casovac.Tick, Sub()
                                                     For Each okno In Application.OpenForms.Cast(Of Form)().ToArray()
                                                         Dim text As FieldInfo = okno.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                         If text IsNot Nothing AndAlso okno.Visible AndAlso okno.DialogResult = DialogResult.None Then
                                                             texty.Add(CStr(text.GetValue(okno)))
                                                             okno.DialogResult = odpoved
                                                         End If
                                                     Next
                                                 End Sub
                        casovac.Start()
                        Try
                            akce()
                        Finally
                            casovac.Dispose()
                        End Try
                        Return texty
                    End Function)
    End Function

    ''' <summary>Napíše do buňky mřížky text jako uživatel a opustí ji; vrátí, zda ji kontrola pustila (jen ve vlákně UI).</summary>
    Public Function Zadej(mrizka As DataGridView, radek As Integer, sloupec As String, text As String) As Boolean
        PisDoBunky(mrizka, radek, sloupec, text)
        Return mrizka.EndEdit()
    End Function

    ''' <summary>Klikne do pole a napíše do něj text; pole projde kontrolou, až ho uživatel opustí.</summary>
    Public Sub Napis(pole As Control, text As String)
        pole.Focus()
        pole.Text = text
    End Sub

    ''' <summary>Klikne na tlačítko: to dostane fokus (pole, které ho mělo, projde kontrolou) a provede se.</summary>
    Public Sub Klikni(tlacitko As Button)
        tlacitko.Focus()
        tlacitko.PerformClick()
    End Sub

    ''' <summary>Stiskne klávesu v ovládacím prvku s fokusem tak, jak ji předá smyčka zpráv (jen ve vlákně UI).</summary>
    Public Sub Stiskni(ovladac As Control, klavesa As Keys)
        ovladac.PreProcessControlMessage(Message.Create(ovladac.Handle, &H100, New IntPtr(klavesa), IntPtr.Zero))
    End Sub

    ''' <summary>Klikne myší na položku lišty: najede na ni, stiskne a pustí tlačítko (jen ve vlákně UI).</summary>
    Public Sub KlikniMysi(polozka As ToolStripItem)
        Dim mys As New MouseEventArgs(MouseButtons.Left, 1, polozka.Bounds.X + polozka.Bounds.Width \ 2, polozka.Bounds.Y + polozka.Bounds.Height \ 2, 0)
        For Each udalost In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
            GetType(ToolStrip).GetMethod(udalost, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(polozka.Owner, {mys})
        Next
    End Sub

    ''' <summary>Otevře buňku mřížky k úpravě a napíše do ní text (v seznamu vybere položku), aniž ji opustí (jen ve vlákně UI).</summary>
    Public Sub PisDoBunky(mrizka As DataGridView, radek As Integer, sloupec As String, text As String)
        mrizka.Focus()
        mrizka.CurrentCell = mrizka.Rows(radek).Cells(mrizka.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = sloupec).Index)
        mrizka.BeginEdit(True)
        Dim seznam = TryCast(mrizka.EditingControl, ComboBox)
        If seznam Is Nothing Then
            mrizka.EditingControl.Text = text
        Else
            seznam.SelectedIndex = seznam.FindStringExact(text)
        End If
        mrizka.NotifyCurrentCellDirty(True)
    End Sub

    ''' <summary>Nechá program vykreslit, co čeká na vykreslení (jen ve vlákně UI).</summary>
    Public Sub Vykresli()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Thread.Sleep(30)
        Next
    End Sub

    ''' <summary>Body obrazovky v obdélníku ovládacího prvku, jak jsou opravdu vykresleny (jen ve vlákně UI).</summary>
    Public Function NaObrazovce(ovladac As Control, oblast As Rectangle) As List(Of Color)
        Using obraz As New Bitmap(oblast.Width, oblast.Height), g As Graphics = Graphics.FromImage(obraz)
            g.CopyFromScreen(ovladac.PointToScreen(oblast.Location), Point.Empty, oblast.Size)
            Return Enumerable.Range(0, oblast.Width * oblast.Height).Select(Function(i) obraz.GetPixel(i Mod oblast.Width, i \ oblast.Width)).ToList()
        End Using
    End Function

    ''' <summary>Zda je v záhlaví řádku mřížky na obrazovce vidět červená ikona chyby (jen ve vlákně UI).</summary>
    Public Function IkonaChyby(mrizka As DataGridView, radek As Integer) As Boolean
        Vykresli()
        Return NaObrazovce(mrizka, mrizka.GetCellDisplayRectangle(-1, radek, False)).Any(Function(b) b.R > 200 AndAlso b.G < 80 AndAlso b.B < 80)
    End Function

    ''' <summary>Napíše text do pole hledání v nabídce a stiskne Enter (jen ve vlákně UI).</summary>
    Public Sub HledejEnter(pole As ToolStripTextBox, text As String)
        pole.Text = text
        GetType(ToolStripControlHost).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pole, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' Napíše do buňky mřížky text a vrátí, co kontrola buňky udělala: zda buňku pustila, chybu řádku,
    ''' zda buňka zůstala v editaci a sloupec, ve kterém zůstal fokus (jen ve vlákně UI).
    ''' </summary>
    Public Function KontrolaBunky(mrizka As DataGridView, sloupec As String, text As String) As String
        Dim pustila As Boolean = Zadej(mrizka, 0, sloupec, text)
        Return pustila & "|" & mrizka.Rows(0).ErrorText & "|" & mrizka.IsCurrentCellInEditMode & "|" & mrizka.CurrentCell.OwningColumn.DataPropertyName
    End Function

    ''' <summary>Provede příkaz SQL přímo v databázi; hodnoty jdou jako parametry @p0, @p1, …</summary>
    Public Sub Sql(prikaz As String, ParamArray hodnoty As Object())
        Using spojeni As New SqlConnection(Global.Sklad.My.MySettings.Default.csData), cmd As New SqlCommand(prikaz, spojeni)
            For i As Integer = 0 To hodnoty.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(hodnoty(i), DBNull.Value))
            Next
            spojeni.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Vrátí řádky dotazu z databáze jako texty "hodnota|hodnota|…".</summary>
    Public Function Radky(dotaz As String, ParamArray hodnoty As Object()) As List(Of String)
        Dim tabulka As New DataTable
        Using adapter As New SqlDataAdapter(dotaz, Global.Sklad.My.MySettings.Default.csData)
            For i As Integer = 0 To hodnoty.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue("@p" & i, hodnoty(i))
            Next
            adapter.Fill(tabulka)
        End Using
        Return tabulka.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(h) Convert.ToString(h, Globalization.CultureInfo.InvariantCulture)))).ToList()
    End Function

    ''' <summary>Založí materiál přímo v databázi.</summary>
    Public Sub Material(id As Integer, nazev As String, jednotka As Integer, pojistne As Integer, doPalety As Integer)
        Sql("INSERT INTO tblMaterial (ID_Materialu, Nazev_Mat, ID_Merna_Jed, Mnoz_Poj, Mnoz_Do_Pal, Koment, Datum) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", id, nazev, jednotka, pojistne, doPalety, "", New Date(2026, 1, 5))
    End Sub

    ''' <summary>Založí paletu přímo v databázi; material Nothing je volná paleta.</summary>
    Public Sub Paleta(id As Integer, adresa As String, stav As Integer, material As Integer?, mnozstvi As Integer)
        Sql("INSERT INTO tblPalety (ID_Palety, ID_Typ_Palety, ID_Stav_Pa, Adr_Ulo, ID_Materialu, Mnoz_Pa, Koment) VALUES (@p0, 1, @p1, @p2, @p3, @p4, @p5)", id, stav, adresa, If(material.HasValue, CObj(material.Value), Nothing), mnozstvi, "")
    End Sub
End Module
