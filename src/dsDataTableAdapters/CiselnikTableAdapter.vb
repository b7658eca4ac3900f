Namespace dsDataTableAdapters

    ''' <summary>
    ''' Společný základ adaptérů číselníků (klíč a Popis): čte a zapisuje svou tabulku přes spojení csData.
    ''' </summary>
    Public MustInherit Class CiselnikTableAdapter
        Inherits System.ComponentModel.Component

        Private ReadOnly _tabulka As String
        Private ReadOnly _klic As String
        ''' <summary>
        ''' Created by the Adapter property on the first Fill or Update, then reused together with
        ''' its single connection.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Public Property ClearBeforeFill As Boolean = True

        Protected Sub New(tabulka As String, klic As String)
            _tabulka = tabulka
            _klic = klic
        End Sub

        Private ReadOnly Property Adapter As SqlClient.SqlDataAdapter
            Get
                If _adapter Is Nothing Then
                    Dim spojeni As New SqlClient.SqlConnection(My.MySettings.Default.csData)
                    ' The table and key names go into the SQL text through String.Format, not as
                    ' parameters. For tblStavyPalet the select becomes SELECT ID_Stav_Pa, Popis
                    ' FROM dbo.tblStavyPalet.
                    _adapter = New SqlClient.SqlDataAdapter(String.Format("SELECT {1}, Popis FROM dbo.{0}", _tabulka, _klic), spojeni)
                    _adapter.InsertCommand = Prikaz("INSERT INTO dbo.{0} ({1}, Popis) VALUES (@{1}, @Popis)", spojeni)
                    ' The key itself may change. The row is found by @Original_ plus the key name,
                    ' which reads the row's Original version, so a row whose key went from 3 to 4
                    ' is updated WHERE key = 3.
                    _adapter.UpdateCommand = Prikaz("UPDATE dbo.{0} SET {1} = @{1}, Popis = @Popis WHERE {1} = @Original_{1}", spojeni)
                    _adapter.DeleteCommand = Prikaz("DELETE FROM dbo.{0} WHERE {1} = @Original_{1}", spojeni)
                End If
                Return _adapter
            End Get
        End Property

        Private Function Prikaz(sql As String, spojeni As SqlClient.SqlConnection) As SqlClient.SqlCommand
            Dim cmd As New SqlClient.SqlCommand(String.Format(sql, _tabulka, _klic), spojeni)
            ' All three parameters are added to every command, whether its statement uses them or
            ' not. The adapter fills each one per row from the mapped source column.
            cmd.Parameters.Add("@" & _klic, SqlDbType.Int, 0, _klic)
            cmd.Parameters.Add("@Popis", SqlDbType.NVarChar, 0, "Popis")
            cmd.Parameters.Add("@Original_" & _klic, SqlDbType.Int, 0, _klic).SourceVersion = DataRowVersion.Original
            Return cmd
        End Function

        Public Overridable Function Fill(dataTable As DataTable) As Integer
            ' With ClearBeforeFill off, existing rows stay. Because the table has a primary key,
            ' Fill refreshes any row whose key it reads again.
            If ClearBeforeFill Then
                dataTable.Clear()
            End If
            Return Adapter.Fill(dataTable)
        End Function

        Public Overridable Function Update(dataRows() As DataRow) As Integer
            ' Each row goes through the insert, update or delete command that matches its
            ' RowState. TableAdapterManager.UpdateAll calls this per table with the rows of one
            ' state at a time.
            Return Adapter.Update(dataRows)
        End Function
    End Class

    Public Class tblMerneJednotkyTableAdapter
        Inherits CiselnikTableAdapter

        Public Sub New()
            MyBase.New("tblMerneJednotky", "ID_Merna_Jed")
        End Sub
    End Class

    Public Class tblStavyPaletTableAdapter
        Inherits CiselnikTableAdapter

        Public Sub New()
            MyBase.New("tblStavyPalet", "ID_Stav_Pa")
        End Sub
    End Class

    Public Class tblTypyPaletTableAdapter
        Inherits CiselnikTableAdapter

        Public Sub New()
            MyBase.New("tblTypyPalet", "ID_Typ_Palety")
        End Sub
    End Class

End Namespace
