''' <summary>
''' The M-DB's articles for SifarShow: table Sifar with the columns of the M-DB's Sifar table, in
''' that order, since SifarShow writes them by position and its grid binds them by name.
''' </summary>
Public Class MidlDatabaseDataSet
    Inherits DataSet

    Public Sub New()
        With Tables.Add("Sifar").Columns
            .Add("ID", GetType(Long))
            .Add("gtin", GetType(String))
            .Add("naziv", GetType(String))
            .Add("jmere", GetType(String))
            .Add("jcena", GetType(Double))
            .Add("labels", GetType(String))
            .Add("opis", GetType(String))
        End With
    End Sub

    Public ReadOnly Property Sifar As DataTable
        Get
            Return Tables("Sifar")
        End Get
    End Property

End Class

Namespace MidlDatabaseDataSetTableAdapters

    ''' <summary>
    ''' Reads the M-DB's Sifar table into MidlDatabaseDataSet.Sifar and stores that table's changes.
    ''' </summary>
    Public Class SifarTableAdapter

        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(Table As DataTable) As Integer
            Return Query(Table, "SELECT * FROM Sifar")
        End Function

        Public Function PoSifra(Table As DataTable, ID As Integer) As Integer
            Return Query(Table, "SELECT * FROM Sifar WHERE ID = @Value", ID)
        End Function

        Public Function PoBarcode(Table As DataTable, Gtin As String) As Integer
            Return Query(Table, "SELECT * FROM Sifar WHERE gtin LIKE '%' || @Value || '%'", Gtin)
        End Function

        Public Function PoNaziv(Table As DataTable, Naziv As String) As Integer
            Return Query(Table, "SELECT * FROM Sifar WHERE naziv LIKE '%' || @Value || '%'", Naziv)
        End Function

        Private Function Query(Table As DataTable, Sql As String, Optional Value As Object = Nothing) As Integer
            If ClearBeforeFill Then Table.Clear()
            Using Con As SqliteConnection = SQLControl.Connect(), Adapter As New SqliteDataAdapter(Sql, Con)
                Adapter.SelectCommand.Parameters.AddWithValue("@Value", Value)
                Return Adapter.Fill(Table)
            End Using
        End Function

        ''' <summary>
        ''' Stores the table's added, changed and deleted rows. An added row gets its new ID.
        ''' </summary>
        Public Function Update(Table As DataTable) As Integer
            Using Con As SqliteConnection = SQLControl.Connect(), Adapter As New SqliteDataAdapter("SELECT * FROM Sifar", Con), Builder As New SqliteCommandBuilder(Adapter)
                AddHandler Adapter.RowUpdated, Sub(sender, e)
                                                   If e.StatementType = StatementType.Insert Then e.Row("ID") = New SqliteCommand("SELECT last_insert_rowid()", Con).ExecuteScalar()
                                               End Sub
                Return Adapter.Update(Table)
            End Using
        End Function

    End Class

End Namespace
