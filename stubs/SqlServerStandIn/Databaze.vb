' Stand-in for SQL Server (not the real server): its database side. Every statement runs on a real
' SQLite database file; only what SQLite does not take as the program sends it is changed: the dbo
' schema prefix, the N prefix of string literals, batches of several statements and datetime values.

''' <summary>Výsledek jednoho příkazu: sloupce a řádky dotazu, nebo počet dotčených řádků.</summary>
Class Vysledek
    ''' <summary>Kód příkazu pro token DONE: SELECT &amp;HC1, INSERT &amp;HC3, DELETE &amp;HC4, UPDATE &amp;HC5, jiný 0.</summary>
    Public Prikaz As UShort
    Public Nazvy As String()
    Public Typy As String()
    Public Radky As New List(Of Object())
    Public Pocet As Long
End Class

Class Databaze
    Public Const FormatData As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private ReadOnly _spojeni As SqliteConnection

    Sub New(soubor As String, schema As String)
        Dim novy As Boolean = Not File.Exists(soubor)
        _spojeni = New SqliteConnection("Data Source=" & soubor)
        _spojeni.Open()
        If novy Then
            Dim chyba As String = Nothing
            Proved(File.ReadAllText(schema), New Dictionary(Of String, Object), chyba)
            If chyba IsNot Nothing Then Throw New InvalidDataException(chyba)
        End If
    End Sub

    ''' <summary>
    ''' Provede příkazy dávky jeden po druhém; u chyby skončí, vrátí dosavadní výsledky a chybu v chyba.
    ''' </summary>
    Function Proved(davka As String, parametry As Dictionary(Of String, Object), ByRef chyba As String) As List(Of Vysledek)
        Dim vysledky As New List(Of Vysledek)
        SyncLock _spojeni
            Try
                For Each prikaz In Rozdel(davka)
                    vysledky.Add(ProvedPrikaz(prikaz, parametry))
                Next
            Catch ex As SqliteException
                chyba = ex.Message
            End Try
        End SyncLock
        Return vysledky
    End Function

    Private Function ProvedPrikaz(prikaz As String, parametry As Dictionary(Of String, Object)) As Vysledek
        Dim vysledek As New Vysledek
        Select Case Regex.Match(prikaz, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
            Case "SELECT" : vysledek.Prikaz = &HC1
            Case "INSERT" : vysledek.Prikaz = &HC3
            Case "DELETE" : vysledek.Prikaz = &HC4
            Case "UPDATE" : vysledek.Prikaz = &HC5
        End Select
        Using cmd As New SqliteCommand(prikaz, _spojeni)
            For Each parametr In parametry
                If Regex.IsMatch(prikaz, Regex.Escape(parametr.Key) & "(?!\w)") Then
                    Dim hodnota As Object = parametr.Value
                    If TypeOf hodnota Is Date Then hodnota = CDate(hodnota).ToString(FormatData, Globalization.CultureInfo.InvariantCulture)
                    cmd.Parameters.AddWithValue(parametr.Key, hodnota)
                End If
            Next
            Using ctenar = cmd.ExecuteReader()
                Dim n As Integer = ctenar.FieldCount
                vysledek.Nazvy = New String(n - 1) {}
                vysledek.Typy = New String(n - 1) {}
                For i As Integer = 0 To n - 1
                    vysledek.Nazvy(i) = ctenar.GetName(i)
                    vysledek.Typy(i) = If(ctenar.GetDataTypeName(i), "").ToUpperInvariant()
                Next
                While n > 0 AndAlso ctenar.Read()
                    Dim radek(n - 1) As Object
                    ctenar.GetValues(radek)
                    vysledek.Radky.Add(radek)
                End While
                vysledek.Pocet = If(n > 0, vysledek.Radky.Count, ctenar.RecordsAffected)
            End Using
        End Using
        Return vysledek
    End Function

    ''' <summary>
    ''' Rozdělí dávku na příkazy u středníků mimo řetězce, identifikátory a komentáře; vypustí předponu
    ''' schématu dbo a předponu N řetězců.
    ''' </summary>
    Shared Function Rozdel(davka As String) As List(Of String)
        Dim prikazy As New List(Of String)
        Dim prikaz As New StringBuilder
        Dim i As Integer = 0
        While i < davka.Length
            Dim c As Char = davka(i)
            Dim zacatekSlova As Boolean = i = 0 OrElse Not (Char.IsLetterOrDigit(davka(i - 1)) OrElse davka(i - 1) = "_"c)
            Dim predpona As Match = Regex.Match(davka.Substring(i), "^(\[dbo\]|dbo)\.", RegexOptions.IgnoreCase)
            If zacatekSlova AndAlso predpona.Success Then
                i += predpona.Length
            ElseIf zacatekSlova AndAlso (c = "N"c OrElse c = "n"c) AndAlso i + 1 < davka.Length AndAlso davka(i + 1) = "'"c Then
                i += 1
            ElseIf c = "'"c OrElse c = """"c OrElse c = "["c Then
                Dim konec As Integer = davka.IndexOf(If(c = "["c, "]"c, c), i + 1)
                If konec < 0 Then konec = davka.Length - 1
                prikaz.Append(davka, i, konec - i + 1)
                i = konec + 1
            ElseIf c = "-"c AndAlso i + 1 < davka.Length AndAlso davka(i + 1) = "-"c Then
                Dim konec As Integer = davka.IndexOf(ControlChars.Lf, i)
                i = If(konec < 0, davka.Length, konec)
            ElseIf c = ";"c Then
                prikazy.Add(prikaz.ToString())
                prikaz.Clear()
                i += 1
            Else
                prikaz.Append(c)
                i += 1
            End If
        End While
        prikazy.Add(prikaz.ToString())
        prikazy.RemoveAll(Function(p) p.Trim().Length = 0)
        Return prikazy
    End Function
End Class
