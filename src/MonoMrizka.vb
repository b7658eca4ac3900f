''' <summary>
''' Buňky mřížek, se kterými DataGridView pod Mono dělá totéž co ve Windows: comboboxová buňka ukazuje
''' popis (DisplayMember) a ukládá klíč (ValueMember) a textová buňka pustí text, který nejde převést na
''' typ sloupce, ke kontrole v CellValidating (Mono ho jinak hlásí jen jako DataError).
''' </summary>
Module MonoMrizka

    ''' <summary>Dá sloupcům mřížky tyto buňky; volá se dřív, než mřížka dostane řádky.</summary>
    Public Sub PripravMrizku(mrizka As DataGridView)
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

    Private Class ComboBunka
        Inherits DataGridViewComboBoxCell

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As ComponentModel.TypeConverter, formattedValueTypeConverter As ComponentModel.TypeConverter, context As DataGridViewDataErrorContexts) As Object
            Dim i As Integer = Najdi(ValueMember, value)
            If i > -1 Then Return CType(DataSource, BindingSource)(i)(DisplayMember)
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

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
