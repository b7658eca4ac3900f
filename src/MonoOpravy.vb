''' <summary>
''' Úpravy, se kterými Windows Forms pod Mono dělá totéž co ve Windows: formuláře a jejich vázaná
''' pole (PripravFormular) a buňky mřížek (PripravMrizku).
''' </summary>
Module MonoOpravy

    ''' <summary>
    ''' Pod Mono by formulář v MDI sdílel BindingContext okna Form1 (pole formulářů otevřených po
    ''' prvním by zůstala prázdná) a vázané pole by při kontrole zrušilo zamítnutí (e.Cancel) kontrolou
    ''' formuláře a zapsalo hodnotu do řádku mimo úpravu, takže by Vrátit nemělo co vrátit. Pole proto
    ''' zapíše hodnotu až po úspěšné kontrole, v úpravě řádku, jako ve Windows. Mimo Mono a u formuláře,
    ''' který už byl zobrazen, nedělá nic.
    ''' </summary>
    Public Sub PripravFormular(formular As Form)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse formular.Created Then Exit Sub
        formular.BindingContext = New BindingContext()
        PripravVazby(formular, New HashSet(Of BindingSource))
    End Sub

    Private Sub PripravVazby(ovladac As Control, seznamy As HashSet(Of BindingSource))
        For Each vazba As Binding In ovladac.DataBindings
            vazba.DataSourceUpdateMode = DataSourceUpdateMode.Never
            If TypeOf vazba.DataSource Is BindingSource Then PripravSeznam(vazba.DataSource, seznamy)
            VyprazdniBezRadku(vazba)
        Next
        If ovladac.DataBindings.Count > 0 Then AddHandler ovladac.Validated, AddressOf ZapisVazby
        If TypeOf ovladac Is BindingNavigator Then AddHandler DirectCast(ovladac, BindingNavigator).ItemClicked, AddressOf ValidujAktivniMrizku
        Dim mrizka = TryCast(ovladac, DataGridView)
        If mrizka IsNot Nothing AndAlso TypeOf mrizka.DataSource Is BindingSource Then
            PripravSeznam(mrizka.DataSource, seznamy)
            SrovnejRadky(mrizka, mrizka.DataSource)
        End If
        For Each dite As Control In ovladac.Controls
            PripravVazby(dite, seznamy)
        Next
    End Sub

    ''' <summary>
    ''' Za ContainerControl.Validate, které Mono neprovádí: formulář jím při uložení z navigátoru (jehož
    ''' položka fokus nepřebírá) zapíše buňku, která se ještě upravuje. Před akcí položky proto ukončí
    ''' úpravu buňky aktivní mřížky i s její kontrolou (CellValidating), jako ve Windows.
    ''' </summary>
    Private Sub ValidujAktivniMrizku(sender As Object, e As ToolStripItemClickedEventArgs)
        Dim ovladac As Control = DirectCast(sender, Control).FindForm().ActiveControl
        While ovladac IsNot Nothing AndAlso Not TypeOf ovladac Is DataGridView
            ovladac = ovladac.Parent
        End While
        If ovladac IsNot Nothing Then DirectCast(ovladac, DataGridView).EndEdit()
    End Sub

    Private Sub PripravSeznam(seznam As BindingSource, seznamy As HashSet(Of BindingSource))
        If Not seznamy.Add(seznam) Then Exit Sub
        PrejdiNaNovyRadek(seznam)
        OhlasPosunPoSmazani(seznam)
    End Sub

    ''' <summary>
    ''' Mono přidá do mřížky řádek za každé ItemAdded, i za to, které DataView ohlásí znovu při potvrzení
    ''' nového řádku (EndEdit), a po AddNew do prázdného seznamu nechá mřížku bez aktuální buňky. Řádek
    ''' navíc proto odebere a mřížku bez aktuální buňky načte znovu, jako ve Windows.
    ''' </summary>
    Private Sub SrovnejRadky(mrizka As DataGridView, seznam As BindingSource)
        AddHandler seznam.ListChanged, Sub(sender, e)
                                            If e.ListChangedType <> ComponentModel.ListChangedType.ItemAdded OrElse mrizka.DataSource IsNot seznam Then Exit Sub
                                            If mrizka.RowCount > seznam.Count Then mrizka.Rows.RemoveAt(mrizka.RowCount - 1)
                                            If mrizka.CurrentCell Is Nothing Then seznam.ResetBindings(False)
                                        End Sub
    End Sub

    ''' <summary>Vyprázdní textové pole, když jeho seznam nemá žádný řádek; Mono v něm nechá poslední hodnotu.</summary>
    Private Sub VyprazdniBezRadku(vazba As Binding)
        Dim seznam = TryCast(vazba.DataSource, BindingSource)
        If seznam Is Nothing OrElse vazba.PropertyName <> "Text" Then Exit Sub
        AddHandler seznam.ListChanged, Sub()
                                           If seznam.Count = 0 Then vazba.Control.Text = ""
                                       End Sub
    End Sub

    ''' <summary>Po AddNew přejde na nový řádek, jako ve Windows; Mono nechá pozici na původním.</summary>
    Private Sub PrejdiNaNovyRadek(seznam As BindingSource)
        Dim pridava As Boolean = False
        AddHandler seznam.AddingNew, Sub() pridava = True
        AddHandler seznam.ListChanged, Sub(sender, e)
                                            If pridava AndAlso e.ListChangedType = ComponentModel.ListChangedType.ItemAdded Then
                                                pridava = False
                                                seznam.Position = e.NewIndex
                                            End If
                                        End Sub
    End Sub

    ''' <summary>
    ''' Když smazání řádku (RemoveCurrent, CancelEdit nového řádku) posune pozici, ohlásí PositionChanged
    ''' jako ve Windows; Mono pozici posune bez něj.
    ''' </summary>
    Private Sub OhlasPosunPoSmazani(seznam As BindingSource)
        Dim pozice As Integer = seznam.Position
        AddHandler seznam.PositionChanged, Sub() pozice = seznam.Position
        AddHandler seznam.ListChanged, Sub(sender, e)
                                            If e.ListChangedType = ComponentModel.ListChangedType.ItemDeleted AndAlso seznam.Position <> pozice Then
                                                GetType(BindingSource).GetMethod("OnPositionChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(seznam, {EventArgs.Empty})
                                            End If
                                        End Sub
    End Sub

    Private Sub ZapisVazby(sender As Object, e As EventArgs)
        For Each vazba As Binding In DirectCast(sender, Control).DataBindings
            If vazba.BindingManagerBase.Count = 0 Then Continue For ' bez řádku není kam zapsat; Mono by na Current spadlo
            Dim radek = TryCast(vazba.BindingManagerBase.Current, ComponentModel.IEditableObject)
            If radek IsNot Nothing Then radek.BeginEdit()
            vazba.WriteValue()
        Next
    End Sub

    ''' <summary>
    ''' Dá sloupcům mřížky buňky, jaké má ve Windows: comboboxová ukazuje popis (DisplayMember) a ukládá
    ''' klíč (ValueMember), textová pustí text, který nejde převést na typ sloupce, ke kontrole
    ''' v CellValidating (Mono ho jinak hlásí jen jako DataError). Řádek, kterému kreslení (RowPostPaint)
    ''' změní barvu nebo kontrola chybu (ErrorText), znovu překreslí, jako to dělají Windows. Řádek pro
    ''' nový záznam skryje, protože s ním Mono zachází chybně (program končí nebo míchá buňky); řádky se
    ''' přidávají tlačítkem + navigátoru. Volá se dřív, než mřížka dostane řádky; mimo Mono nedělá nic.
    ''' </summary>
    Public Sub PripravMrizku(mrizka As DataGridView)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        mrizka.AllowUserToAddRows = False
        AddHandler mrizka.PreviewKeyDown, Sub(sender, e) If e.KeyCode = Keys.Tab Then UpravBunkuNovehoRadku(mrizka)
        AddHandler mrizka.MouseDown, Sub(sender, e)
                                         Dim cil = mrizka.HitTest(e.X, e.Y)
                                         If New Point(cil.ColumnIndex, cil.RowIndex) <> mrizka.CurrentCellAddress Then UpravBunkuNovehoRadku(mrizka)
                                     End Sub
        AddHandler mrizka.RowErrorTextChanged, Sub(sender, e) mrizka.InvalidateRow(e.Row.Index)
        Dim barva As Color
        AddHandler mrizka.RowPrePaint, Sub(sender, e) barva = mrizka.Rows(e.RowIndex).DefaultCellStyle.BackColor
        AddHandler mrizka.RowPostPaint, Sub(sender, e)
                                            If mrizka.Rows(e.RowIndex).DefaultCellStyle.BackColor <> barva Then mrizka.InvalidateRow(e.RowIndex)
                                        End Sub
        For Each sloupec As DataGridViewColumn In mrizka.Columns
            Dim combo = TryCast(sloupec.CellTemplate, DataGridViewComboBoxCell)
            If combo IsNot Nothing Then
                sloupec.CellTemplate = New ComboBunka With {.DataSource = combo.DataSource, .DisplayMember = combo.DisplayMember, .ValueMember = combo.ValueMember,
                                                           .DisplayStyle = combo.DisplayStyle, .DisplayStyleForCurrentCellOnly = combo.DisplayStyleForCurrentCellOnly}
            ElseIf TypeOf sloupec.CellTemplate Is DataGridViewTextBoxCell Then
                sloupec.CellTemplate = New TextBunka
            End If
        Next
    End Sub

    ''' <summary>
    ''' Ve Windows projde buňka kontrolou (CellValidating) při každém odchodu, Mono ji kontroluje jen
    ''' z úpravy. Buňku nového, dosud neuloženého řádku proto před odchodem (Tab, klik) otevře k úpravě,
    ''' aby ji kontrola, když neprojde, podržela; pak úpravu zase zavře, jako by nezačala. Buňky
    ''' uložených řádků kontrolou už prošly.
    ''' </summary>
    Private Sub UpravBunkuNovehoRadku(mrizka As DataGridView)
        Dim radek = TryCast(mrizka.CurrentRow?.DataBoundItem, DataRowView)
        If radek Is Nothing OrElse (radek.Row.RowState And (DataRowState.Detached Or DataRowState.Added)) = 0 OrElse mrizka.IsCurrentCellInEditMode Then Exit Sub
        Dim bunka As DataGridViewCell = mrizka.CurrentCell
        mrizka.BeginEdit(False)
        mrizka.BeginInvoke(Sub() If mrizka.CurrentCell Is bunka AndAlso mrizka.IsCurrentCellInEditMode Then mrizka.CancelEdit())
    End Sub

    Private Class ComboBunka
        Inherits DataGridViewComboBoxCell

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As ComponentModel.TypeConverter, formattedValueTypeConverter As ComponentModel.TypeConverter, context As DataGridViewDataErrorContexts) As Object
            Dim i As Integer = Najdi(ValueMember, value)
            If i > -1 Then Return CType(DataSource, BindingSource)(i)(DisplayMember)
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        ''' <summary>Seznam v úpravě ukáže hodnotu buňky (prázdnou bez výběru); Mono v něm nechá první položku zdroje.</summary>
        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim seznam = DirectCast(DataGridView.EditingControl, ComboBox)
            seznam.SelectedIndex = seznam.FindStringExact(initialFormattedValue)
        End Sub

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As ComponentModel.TypeConverter, valueTypeConverter As ComponentModel.TypeConverter) As Object
            Dim i As Integer = Najdi(DisplayMember, formattedValue)
            If i > -1 Then Return CType(DataSource, BindingSource)(i)(ValueMember)
            Return formattedValue
        End Function

        Private Function Najdi(clen As String, hodnota As Object) As Integer
            If hodnota Is Nothing OrElse IsDBNull(hodnota) OrElse TypeOf hodnota Is String AndAlso hodnota = "" Then Return -1
            Return CType(DataSource, BindingSource).Find(clen, hodnota)
        End Function
    End Class

    Private Class TextBunka
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As ComponentModel.TypeConverter, valueTypeConverter As ComponentModel.TypeConverter) As Object
            Try
                Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            Catch ex As Exception
                Return formattedValue
            End Try
        End Function
    End Class
End Module
