' Stand-in for SQL Server (not the real server): one client connection speaking the part of the TDS
' protocol that Mono's SqlClient uses with Sklad: pre-login (no encryption), login, SQL batches and
' sp_executesql calls, answered with column metadata, rows, done tokens and error tokens.

Class Relace
    ''' <summary>
    ''' Answers are always cut at this size, and no packet-size ENVCHANGE is sent. A packet size the
    ''' client asks for at login is therefore not followed, unlike SQL Server.
    ''' </summary>
    Private Const VelikostPaketu As Integer = 4096
    Private Const DoneMore As UShort = 1, DoneError As UShort = 2, DoneCount As UShort = &H10, DoneAttn As UShort = &H20
    ''' <summary>Kolace Czech_CI_AS (LCID 0x405, bez rozlišení velikosti písmen, šířky a kany).</summary>
    Private Shared ReadOnly Kolace As Byte() = {&H5, &H4, &HD0, 0, 0}
    Private Shared ReadOnly Pocatek As New Date(1900, 1, 1)

    Private Enum Druh
        Cele4
        Cele8
        Realne
        Datum
        Text
        TextMax
    End Enum

    Private ReadOnly _klient As TcpClient
    Private ReadOnly _proud As NetworkStream
    Private ReadOnly _databaze As Databaze
    Private _cisloPaketu As Integer

    Sub New(klient As TcpClient, databaze As Databaze)
        _klient = klient
        _proud = klient.GetStream()
        _databaze = databaze
    End Sub

    Sub Obsluz()
        Try
            Dim typ As Byte
            Dim zprava As Byte() = Nothing
            While CtiZpravu(typ, zprava)
                ' Message types not listed here, such as transaction manager requests, get no
                ' reply in this stub. SQL Server answers each of them, so the client is left
                ' waiting.
                Select Case typ
                    Case &H12 : Posli(Prelogin())
                    Case &H10 : Posli(Login())
                    Case &H1
                        Dim hlavicky As Integer = BitConverter.ToInt32(zprava, 0)
                        Posli(Odpovez(Encoding.Unicode.GetString(zprava, hlavicky, zprava.Length - hlavicky), New Dictionary(Of String, Object), False))
                    Case &H3 : Posli(Rpc(zprava))
                    Case &H6
                        Dim w As BinaryWriter = Novy()
                        Done(w, &HFD, DoneAttn, 0, 0)
                        Posli(Obsah(w))
                End Select
            End While
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            _klient.Close()
        End Try
    End Sub

#Region "Pakety"
    Private Function CtiZpravu(ByRef typ As Byte, ByRef zprava As Byte()) As Boolean
        Dim data As New MemoryStream
        Dim hlavicka(7) As Byte
        Do
            If Not Cti(hlavicka) Then Return False
            typ = hlavicka(0)
            Dim telo(hlavicka(2) * 256 + hlavicka(3) - 9) As Byte
            If Not Cti(telo) Then Return False
            data.Write(telo, 0, telo.Length)
        Loop Until (hlavicka(1) And 1) = 1
        zprava = data.ToArray()
        Return True
    End Function

    Private Function Cti(buffer As Byte()) As Boolean
        Dim precteno As Integer = 0
        While precteno < buffer.Length
            Dim n As Integer = _proud.Read(buffer, precteno, buffer.Length - precteno)
            If n = 0 Then Return False
            precteno += n
        End While
        Return True
    End Function

    ''' <summary>Pošle odpověď (typ 4) v paketech nejvýš po VelikostPaketu bajtech.</summary>
    Private Sub Posli(odpoved As Byte())
        Dim pozice As Integer = 0
        Do
            Dim delka As Integer = Math.Min(VelikostPaketu - 8, odpoved.Length - pozice)
            Dim paket(delka + 7) As Byte
            paket(0) = 4
            paket(1) = If(pozice + delka >= odpoved.Length, 1, 0)
            paket(2) = CByte((delka + 8) >> 8)
            paket(3) = CByte((delka + 8) And &HFF)
            _cisloPaketu = (_cisloPaketu + 1) Mod 256
            paket(6) = CByte(_cisloPaketu)
            Array.Copy(odpoved, pozice, paket, 8, delka)
            _proud.Write(paket, 0, paket.Length)
            pozice += delka
        Loop Until pozice >= odpoved.Length
    End Sub
#End Region

#Region "Přihlášení"
    ''' <summary>Odpověď na pre-login: verze, šifrování nepodporováno (tedy bez TLS), instance a MARS.</summary>
    Private Function Prelogin() As Byte()
        ' The client's own pre-login options are never read; every client gets this same reply.
        Dim volby As Byte() = {0, 1, 2, 4}
        Dim hodnoty As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim ms As New MemoryStream
        Dim posun As Integer = volby.Length * 5 + 1
        For i As Integer = 0 To volby.Length - 1
            ms.Write(New Byte() {volby(i), CByte(posun >> 8), CByte(posun And &HFF), 0, CByte(hodnoty(i).Length)}, 0, 5)
            posun += hodnoty(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each hodnota In hodnoty
            ms.Write(hodnota, 0, hodnota.Length)
        Next
        Return ms.ToArray()
    End Function

    ''' <summary>Přijme každé přihlášení: databáze, kolace, LOGINACK pro TDS 7.4 a DONE.</summary>
    Private Function Login() As Byte()
        ' The login message is not read at all, so user, password and requested database are
        ' ignored. The reply always names the database Sklad, whereas SQL Server checks the login
        ' and switches to the database asked for.
        Dim w As BinaryWriter = Novy()
        Dim t As BinaryWriter = Novy()
        t.Write(CByte(1))
        BVarchar(t, "Sklad")
        BVarchar(t, "master")
        Token(w, &HE3, Obsah(t))
        t = Novy()
        t.Write(CByte(7))
        t.Write(CByte(Kolace.Length))
        t.Write(Kolace)
        t.Write(CByte(0))
        Token(w, &HE3, Obsah(t))
        t = Novy()
        t.Write(CByte(1))
        t.Write(New Byte() {&H74, 0, 0, 4})
        BVarchar(t, "SQL Server stand-in")
        t.Write(New Byte() {15, 0, 7, &HD0})
        Token(w, &HAD, Obsah(t))
        Done(w, &HFD, 0, 0, 0)
        Return Obsah(w)
    End Function
#End Region

#Region "Dotazy"
    ''' <summary>Volání sp_executesql: příkaz, deklarace parametrů a hodnoty parametrů.</summary>
    Private Function Rpc(zprava As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(zprava))
        r.ReadBytes(r.ReadInt32() - 4)
        Dim delkaJmena As UShort = r.ReadUInt16()
        Dim procedura As String = If(delkaJmena = &HFFFF, "#" & r.ReadUInt16(), Encoding.Unicode.GetString(r.ReadBytes(delkaJmena * 2)))
        r.ReadUInt16()
        Dim hodnoty As New List(Of KeyValuePair(Of String, Object))
        Try
            While r.BaseStream.Position < r.BaseStream.Length
                Dim jmeno As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                r.ReadByte()
                hodnoty.Add(New KeyValuePair(Of String, Object)(jmeno, CtiHodnotu(r)))
            End While
        Catch ex As NotSupportedException
            Return Odpovez(Nothing, Nothing, True, ex.Message)
        End Try
        If procedura <> "#10" AndAlso Not procedura.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Return Odpovez(Nothing, Nothing, True, "Could not find stored procedure '" & procedura & "'.")
        End If
        Dim parametry As New Dictionary(Of String, Object)
        ' Argument 0 is the statement. Argument 1, the parameter declarations, is skipped, so
        ' declared types are neither parsed nor checked against the values, as SQL Server would
        ' do.
        For i As Integer = 2 To hodnoty.Count - 1
            parametry(hodnoty(i).Key) = hodnoty(i).Value
        Next
        Return Odpovez(hodnoty(0).Value, parametry, True)
    End Function

    ''' <summary>Přečte TYPE_INFO a hodnotu parametru: int, nvarchar (i MAX), ntext a datetime.</summary>
    Private Shared Function CtiHodnotu(r As BinaryReader) As Object
        Dim typ As Byte = r.ReadByte()
        Select Case typ
            Case &H26
                r.ReadByte()
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CInt(r.ReadByte())
                    Case 2 : Return CInt(r.ReadInt16())
                    Case 4 : Return r.ReadInt32()
                    Case Else : Return r.ReadInt64()
                End Select
            Case &H6F
                r.ReadByte()
                If r.ReadByte() = 0 Then Return DBNull.Value
                Dim dny As Integer = r.ReadInt32()
                Return Pocatek.AddDays(dny).AddTicks(CLng(Math.Round(r.ReadInt32() * 100000.0 / 3.0)))
            Case &HE7
                Dim maximum As UShort = r.ReadUInt16()
                r.ReadBytes(5)
                If maximum = &HFFFF Then
                    If r.ReadUInt64() = UInt64.MaxValue Then Return DBNull.Value
                    Dim data As New MemoryStream
                    Dim kus As Integer = r.ReadInt32()
                    While kus > 0
                        data.Write(r.ReadBytes(kus), 0, kus)
                        kus = r.ReadInt32()
                    End While
                    Return Encoding.Unicode.GetString(data.ToArray())
                End If
                Dim delka As UShort = r.ReadUInt16()
                If delka = &HFFFF Then Return DBNull.Value
                Return Encoding.Unicode.GetString(r.ReadBytes(delka))
            Case &H63
                r.ReadInt32()
                r.ReadBytes(5)
                Dim delka As Integer = r.ReadInt32()
                If delka < 0 Then Return DBNull.Value
                Return Encoding.Unicode.GetString(r.ReadBytes(delka))
        End Select
        Throw New NotSupportedException("The SQL Server stand-in does not take parameters of TDS type 0x" & typ.ToString("X2") & ".")
    End Function

    ''' <summary>
    ''' Provede dávku a vrátí její výsledky: ke každému příkazu sadu řádků (je-li) a DONE s počtem
    ''' řádků; v RPC DONEINPROC, návratový stav a DONEPROC. Chyba SQLite přijde jako token ERROR.
    ''' </summary>
    Private Function Odpovez(sql As String, parametry As Dictionary(Of String, Object), rpc As Boolean, Optional chyba As String = Nothing) As Byte()
        Dim w As BinaryWriter = Novy()
        Dim vysledky As New List(Of Vysledek)
        If chyba Is Nothing Then vysledky = _databaze.Proved(sql, parametry, chyba)
        For i As Integer = 0 To vysledky.Count - 1
            Dim v As Vysledek = vysledky(i)
            If v.Nazvy.Length > 0 Then Sada(w, v)
            Dim stav As UShort = If(v.Prikaz = 0, 0US, DoneCount)
            If rpc OrElse chyba IsNot Nothing OrElse i < vysledky.Count - 1 Then stav = stav Or DoneMore
            Done(w, If(rpc, &HFF, &HFD), stav, v.Prikaz, v.Pocet)
        Next
        If chyba IsNot Nothing Then
            Dim t As BinaryWriter = Novy()
            t.Write(50000)
            t.Write(CByte(1))
            t.Write(CByte(16))
            t.Write(CUShort(chyba.Length))
            t.Write(Encoding.Unicode.GetBytes(chyba))
            BVarchar(t, "Sklad")
            BVarchar(t, "")
            t.Write(1)
            Token(w, &HAA, Obsah(t))
        End If
        If rpc Then
            w.Write(CByte(&H79))
            w.Write(0)
            Done(w, &HFE, If(chyba Is Nothing, 0US, DoneError), 0, 0)
        ElseIf chyba IsNot Nothing OrElse vysledky.Count = 0 Then
            Done(w, &HFD, If(chyba Is Nothing, 0US, DoneError), 0, 0)
        End If
        Return Obsah(w)
    End Function

    ''' <summary>COLMETADATA a řádky (ROW) jedné sady výsledků.</summary>
    Private Shared Sub Sada(w As BinaryWriter, v As Vysledek)
        Dim druhy(v.Nazvy.Length - 1) As Druh
        w.Write(CByte(&H81))
        w.Write(CUShort(v.Nazvy.Length))
        For i As Integer = 0 To v.Nazvy.Length - 1
            druhy(i) = UrciDruh(v, i)
            w.Write(0)
            ' Every column is flagged nullable with user type 0, whatever its declaration. SQL
            ' Server flags NOT NULL columns as not nullable.
            w.Write(1US)
            Select Case druhy(i)
                Case Druh.Cele4, Druh.Cele8
                    w.Write(New Byte() {&H26, If(druhy(i) = Druh.Cele4, 4, 8)})
                Case Druh.Realne
                    w.Write(New Byte() {&H6D, 8})
                Case Druh.Datum
                    w.Write(New Byte() {&H6F, 8})
                Case Else
                    w.Write(CByte(&HE7))
                    w.Write(If(druhy(i) = Druh.Text, 8000US, UShort.MaxValue))
                    w.Write(Kolace)
            End Select
            BVarchar(w, v.Nazvy(i))
        Next
        For Each radek In v.Radky
            w.Write(CByte(&HD1))
            For i As Integer = 0 To radek.Length - 1
                ZapisHodnotu(w, druhy(i), radek(i))
            Next
        Next
    End Sub

    ''' <summary>Typ sloupce podle deklarovaného typu v SQLite, u výrazů podle hodnot.</summary>
    Private Shared Function UrciDruh(v As Vysledek, i As Integer) As Druh
        Dim hodnoty As List(Of Object) = v.Radky.Select(Function(radek) radek(i)).Where(Function(h) Not IsDBNull(h)).ToList()
        ' Unlike SQL Server, which sends an expression's own type, this guesses from SQLite's
        ' declared type or from the values. A computed column holding only NULLs is therefore sent
        ' as int.
        If v.Typy(i).Contains("DATE") Then Return Druh.Datum
        If v.Typy(i).Contains("CHAR") OrElse v.Typy(i).Contains("TEXT") OrElse hodnoty.Any(Function(h) TypeOf h Is String) Then
            Return If(hodnoty.Any(Function(h) h.ToString().Length > 4000), Druh.TextMax, Druh.Text)
        End If
        If hodnoty.Any(Function(h) TypeOf h Is Double OrElse TypeOf h Is Single OrElse TypeOf h Is Decimal) Then Return Druh.Realne
        If hodnoty.Any(Function(h) Convert.ToInt64(h) > Integer.MaxValue OrElse Convert.ToInt64(h) < Integer.MinValue) Then Return Druh.Cele8
        Return Druh.Cele4
    End Function

    Private Shared Sub ZapisHodnotu(w As BinaryWriter, druh As Druh, hodnota As Object)
        If IsDBNull(hodnota) Then
            Select Case druh
                Case Druh.Text : w.Write(UShort.MaxValue)
                Case Druh.TextMax : w.Write(UInt64.MaxValue)
                Case Else : w.Write(CByte(0))
            End Select
            Return
        End If
        Select Case druh
            Case Druh.Cele4
                w.Write(CByte(4))
                w.Write(Convert.ToInt32(hodnota))
            Case Druh.Cele8
                w.Write(CByte(8))
                w.Write(Convert.ToInt64(hodnota))
            Case Druh.Realne
                w.Write(CByte(8))
                w.Write(Convert.ToDouble(hodnota))
            Case Druh.Datum
                Dim d As Date = If(TypeOf hodnota Is Date, hodnota, Date.Parse(hodnota, Globalization.CultureInfo.InvariantCulture))
                Dim dny As Integer = (d.Date - Pocatek).Days
                Dim tiky As Integer = CInt(Math.Round(d.TimeOfDay.Ticks * 3.0 / 100000.0))
                If tiky >= 300 * 86400 Then
                    dny += 1
                    tiky -= 300 * 86400
                End If
                w.Write(CByte(8))
                w.Write(dny)
                w.Write(tiky)
            Case Else
                Dim bajty As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(hodnota, Globalization.CultureInfo.InvariantCulture))
                If druh = Druh.Text Then
                    w.Write(CUShort(bajty.Length))
                Else
                    w.Write(CULng(bajty.Length))
                    If bajty.Length > 0 Then w.Write(bajty.Length)
                End If
                w.Write(bajty)
                If druh = Druh.TextMax Then w.Write(0)
        End Select
    End Sub
#End Region

#Region "Tokeny"
    Private Shared Function Novy() As BinaryWriter
        Return New BinaryWriter(New MemoryStream)
    End Function

    Private Shared Function Obsah(w As BinaryWriter) As Byte()
        w.Flush()
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    Private Shared Sub BVarchar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared Sub Token(w As BinaryWriter, typ As Byte, obsah As Byte())
        w.Write(typ)
        w.Write(CUShort(obsah.Length))
        w.Write(obsah)
    End Sub

    Private Shared Sub Done(w As BinaryWriter, typ As Byte, stav As UShort, prikaz As UShort, pocet As Long)
        w.Write(typ)
        w.Write(stav)
        w.Write(prikaz)
        w.Write(pocet)
    End Sub
#End Region
End Class
