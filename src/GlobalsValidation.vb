Module GlobalsValidation
    ''' <summary>
    ''' Zkontroluje, zda buňka obsahuje celé číslo
    ''' </summary>
    ''' <param name="e">Dědí od CellValidating</param>
    ''' <returns>True/False</returns>
    Public Function JeCeleCislo(ByRef e As DataGridViewCellValidatingEventArgs, ByRef dgv As DataGridView) As Boolean
        ' Any failing check only sets the row's ErrorText and never clears it; clearing it once
        ' the cell passes is left to the caller.
        If e.FormattedValue.ToString.Length = 0 Then
            dgv.Rows(e.RowIndex).ErrorText = "Povinný údaj"
            Return False
        End If
        Dim strInt = e.FormattedValue.ToString
        Dim i As Integer = Nothing
        ' Only the format is checked and the parsed value is discarded. Text outside the Integer
        ' range, such as "3000000000", fails with the same message as non-numeric text.
        If Not Integer.TryParse(strInt, i) Then
            dgv.Rows(e.RowIndex).ErrorText = "Zadejte celé číslo"
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' An empty cell passes here, but any other text must parse as an Integer.
    ''' </summary>
    Public Function JeCeleCisloAllowNull(ByRef e As DataGridViewCellValidatingEventArgs, ByRef dgv As DataGridView) As Boolean
        If e.FormattedValue.ToString = "" Then Return True
        Dim strInt = e.FormattedValue.ToString
        Dim i As Integer = Nothing
        If Not Integer.TryParse(strInt, i) Then
            dgv.Rows(e.RowIndex).ErrorText = "Uveďte celé číslo nebo nechte buňku prázdnou"
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Zkontroluje, zda buňka něco obsahuje
    ''' </summary>
    ''' <param name="e">Dědí od CellValidating</param>
    Public Function JeCokoliv(ByRef e As DataGridViewCellValidatingEventArgs, ByRef dgv As DataGridView) As Boolean
        If e.FormattedValue.ToString = "" Then
            dgv.Rows(e.RowIndex).ErrorText = "Povinný údaj"
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Zjistí, zda buňka obsahuje časový údaj
    ''' </summary>
    ''' <param name="e">Dědí od CellValidating</param>
    Public Function JeCas(ByRef e As DataGridViewCellValidatingEventArgs, ByRef dgv As DataGridView) As Boolean
        ' The parsed value is discarded, so only the format counts. For example, "8:30" passes.
        If e.FormattedValue.ToString.Length = 0 OrElse Not TimeSpan.TryParse(e.FormattedValue.ToString, Nothing) Then
            dgv.Rows(e.RowIndex).ErrorText = "Zadejte časový údaj"
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Zjistí, zda buňka obsahuje Datum
    ''' </summary>
    ''' <param name="e">Dědí od CellValidating</param>
    Public Function JeDateTime(ByRef e As DataGridViewCellValidatingEventArgs, ByRef dgv As DataGridView) As Boolean
        ' Parsing follows the current culture's date format. The parsed value is discarded.
        If e.FormattedValue.ToString.Length = 0 OrElse Not DateTime.TryParse(e.FormattedValue.ToString, Nothing) Then
            dgv.Rows(e.RowIndex).ErrorText = "Zadejte datum"
            Return False
        End If
        Return True
    End Function
    Public Function JeCasAllowNull(ByRef e As DataGridViewCellValidatingEventArgs, ByRef dgv As DataGridView) As Boolean
        If e.FormattedValue.ToString = "" Then Return True
        If Not TimeSpan.TryParse(e.FormattedValue.ToString, Nothing) Then
            dgv.Rows(e.RowIndex).ErrorText = "Zadejte časový údaj"
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Procedura slouží pro Validaci kontrolu buněk v ValidateChildren formu. 
    ''' Pokud je Text Control (v metodě ValidateChildren) prázdný, 
    ''' buňka má při kliknutí na Uložit vyvolanou chybu 
    ''' </summary>
    ''' <param name="e">Dědí v metodě ValidateChildren</param>
    ''' <param name="ep">Vytvořen na formu jako errorprovider</param>
    Public Sub JeCokolivControl(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal ep As ErrorProvider)
        ' The error is cleared first, so a field flagged on an earlier save loses its icon once it
        ' passes. sender must be a Control, or DirectCast throws.
        ep.SetError(DirectCast(sender, Control), "")
        ' sender.Text is resolved at run time because sender is typed Object. Whitespace-only text
        ' counts as filled here.
        If sender.Text = "" Then
            ep.SetError(DirectCast(sender, Control), "Povinný údaj")
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Zajišťuje vyvolání chyby, pokud buňka neobsahuje celé číslo, dědí v metodě ValidateChildren
    ''' </summary>
    Public Sub JeCeleCisloControl(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal ep As ErrorProvider)
        ep.SetError(DirectCast(sender, Control), "")
        ' Whitespace-only text is not empty here, so it gets "Zadejte celé číslo" rather than
        ' "Povinný údaj".
        If sender.Text.Length = 0 Then
            ep.SetError(DirectCast(sender, Control), "Povinný údaj")
            e.Cancel = True
        Else
            Dim strInt As String = sender.Text
            Dim i As Integer = Nothing
            If Not Integer.TryParse(strInt, i) Then
                ep.SetError(DirectCast(sender, Control), "Zadejte celé číslo")
                e.Cancel = True
            End If
        End If
    End Sub
    Public Sub JeCeleKladneCisloControl(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal ep As ErrorProvider)
        ep.SetError(DirectCast(sender, Control), "")
        If sender.Text.Length = 0 Then
            ep.SetError(DirectCast(sender, Control), "Povinný údaj")
            e.Cancel = True
        Else
            Dim i As Integer
            If Not Integer.TryParse(sender.Text, i) Then
                ep.SetError(DirectCast(sender, Control), "Zadejte celé číslo")
                e.Cancel = True
            ElseIf i < 0 Then
                ep.SetError(DirectCast(sender, Control), "Zadejte celé kladné číslo nebo nulu")
                e.Cancel = True
            End If
        End If
    End Sub
End Module
