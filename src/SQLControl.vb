''' <summary>
''' Runs SQL on the M-DB, the SQLite file at AppSettings.EsirDbFileName. A missing M-DB is made from
''' the schema MidlDatabase.sql beside the program.
''' </summary>
Public Class SQLControl

    ''' <summary>
    ''' The rows of the last query, read by index as DBDT(0)("ESDC").
    ''' </summary>
    Public DBDT As DataView
    Public RecordCount As Integer

    Public Shared Function Connect() As SqliteConnection

        Dim IsNew As Boolean = Not IO.File.Exists(AppSettings.EsirDbFileName)
        Dim Con As New SqliteConnection("Data Source=" & AppSettings.EsirDbFileName)

        Con.Open()

        If IsNew Then

            Dim Schema As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SQLControl).Assembly.Location), "MidlDatabase.sql")

            Using Cmd As New SqliteCommand(IO.File.ReadAllText(Schema), Con)
                Cmd.ExecuteNonQuery()
            End Using

        End If

        Return Con

    End Function

    ''' <summary>
    ''' Leaves the rows the query returns in DBDT and their count in RecordCount.
    ''' </summary>
    Public Sub ExecQuery(Query As String)

        Dim Table As New DataTable

        Using Con As SqliteConnection = Connect(), Adapter As New SqliteDataAdapter(Query, Con)
            RecordCount = Adapter.Fill(Table)
        End Using

        DBDT = Table.DefaultView

    End Sub

End Class
