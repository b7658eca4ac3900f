Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

Module Globals
    Public MyFrmHlavni As Form
    Public APP_NAME = "Sklad materiálu"

    '''<summary>Funkce pro zobrazení childform v rámci MDI aplikace</summary>
    Public Sub ZobrazChildForm(frm As System.Windows.Forms.Form)
        ' MyFrmHlavni must be set and be an MDI container before the first call.
        PripravFormular(frm)
        frm.MdiParent = MyFrmHlavni     'Incializaci MyFrmHlavni je potřeba dát do Form1 v OnFormShown()
        frm.Dock = DockStyle.Fill
        frm.Show()
    End Sub

    '''<summary>Spuštění SQL dotazu typu SELECT. Vrací DataView</summary>
    Public Function SpustSQL(strSQL As String) As DataView
        Dim pripojeni_db As String = My.MySettings.Default.csData
        Try
            Dim ds As New DataSet()
            Using da As New SqlDataAdapter(strSQL, pripojeni_db)
                da.Fill(ds)
            End Using
            If Not ds Is Nothing Then
                ' Only the first result set is returned; further SELECT results are dropped.
                Return ds.Tables(0).DefaultView
            End If
        Catch ex As SqlException
            ' Only SqlException is caught; any other error reaches the caller.
            MsgBox("Nastala chyba spouštění dotazu: " & strSQL & vbNewLine & vbNewLine & ex.ToString)
        End Try
        Return Nothing
    End Function

    '''<summary>Spuštění SQL dotazu typu INSERT, UPDATE nebo DELETE</summary>
    Public Sub SpustActionSQL(strSQL As String)
        Dim pripojeni_db As String = My.Settings.csData
        Try
            Using db_novy As New SqlConnection(pripojeni_db)
                Dim cmd As New SqlCommand(strSQL, db_novy)
                db_novy.Open()
                cmd.ExecuteNonQuery()
                db_novy.Close()
            End Using
        Catch ex As SqlException
            ' Errors are only shown, not rethrown, so callers cannot detect a failed command.
            MsgBox("Nastala chyba spouštění dotazu: " & strSQL & vbNewLine & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Vrací maximální hodnotu ve sloupci z databáze SQL
    ''' </summary>
    ''' <param name="tabulka">Název tabulky</param>
    ''' <param name="klicovy_sloupec">Název sloupce s hodnotou, který se vyhodnocuje</param>
    ''' <returns>Integer</returns>
    ''' <remarks>Pokud je ve sloupci NULL, vrací 0</remarks>
    Public Function NajdiMaximalniHodnotuVTabulceSQL(tabulka As String, klicovy_sloupec As String) As Integer
        Dim pom As DataView
        ' Table and column names are pasted in unquoted, so they must be plain SQL identifiers.
        Dim dotaz As String = "SELECT MAX(" & klicovy_sloupec & ") as Maximum FROM " & tabulka
        pom = SpustSQL(dotaz)
        ' SpustSQL gives Nothing after a reported error, so a failed query, an empty table and an
        ' all-NULL column all return 0.
        If pom Is Nothing OrElse pom.Count = 0 OrElse IsDBNull(pom(0).Item(0)) Then 'Pokud je Null nebo dochází k chybě, nastav na 0
            Return 0
        Else
            Return CInt(pom(0).Item(0))
        End If
    End Function

    ''' <summary>
    ''' Vrací maximální hodnotu ve sloupci z datové tabulky
    ''' </summary>
    ''' <returns>Integer</returns>
    Public Function NajdiMaximalniHodnotuVTabulce(tabulka As DataTable, klicovy_sloupec As String) As Integer
        ' An empty table returns 0 without evaluating the expression.
        If tabulka.Rows.Count = 0 Then
            Return 0
        Else
            Dim max As Object
            max = tabulka.Compute("MAX (" & klicovy_sloupec & ")", "")
            ' Compute skips deleted rows, but until they are saved their numbers are still taken.
            For Each smazany As DataRow In tabulka.Select("", "", DataViewRowState.Deleted)
                If IsDBNull(max) OrElse smazany(klicovy_sloupec, DataRowVersion.Original) > max Then max = smazany(klicovy_sloupec, DataRowVersion.Original)
            Next
            ' A column of NULLs still gives DBNull, read as 0.
            Return If(IsDBNull(max), 0, CInt(max))
        End If
    End Function

End Module
