''' <summary>
''' Each test works on a new temporary M-DB; the config file and the settings in memory are put back
''' afterwards.
''' </summary>
Public MustInherit Class ProgramTest

    Protected ConfigPath As String = GetType(Main).Assembly.Location & ".config"
    Dim ConfigText As String
    Dim Colors As Color()
    Dim Language As Integer

    <SetUp>
    Public Sub NewDatabase()
        AppSettings.EsirDbFileName = IO.Path.Combine(IO.Path.GetTempPath(), "MidlTest" & Guid.NewGuid().ToString("N") & ".db")
        ConfigText = IO.File.ReadAllText(ConfigPath)
        Colors = {AppSettings.MainBackgrColor, AppSettings.WorkPanelColor, AppSettings.MainForeColor, AppSettings.ButtonBackColor, AppSettings.ButtonMouseOverBackColor}
        Language = AppSettings.LanguageIndex
        Ui.Messages.Clear()
    End Sub

    <TearDown>
    Public Sub CloseAll()
        For Each F As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            F.Close()
        Next
        Ui.Pump()
        IO.File.WriteAllText(ConfigPath, ConfigText)
        AppSettings.MainBackgrColor = Colors(0)
        AppSettings.WorkPanelColor = Colors(1)
        AppSettings.MainForeColor = Colors(2)
        AppSettings.ButtonBackColor = Colors(3)
        AppSettings.ButtonMouseOverBackColor = Colors(4)
        AppSettings.LanguageIndex = Language
    End Sub

    ''' <summary>The config file as the next start reads it.</summary>
    Protected Function Stored(Key As String) As String
        Return ConfigurationManager.OpenExeConfiguration(GetType(Main).Assembly.Location).AppSettings.Settings(Key).Value
    End Function

    ''' <summary>The rows of the M-DB's table, read as the program reads them.</summary>
    Protected Function Rows(Sql As String) As DataView
        Dim Db As New SQLControl
        Db.ExecQuery(Sql)
        Return Db.DBDT
    End Function

    ''' <summary>Stores articles (gtin, naziv, jmere, jcena, labels, opis) in the M-DB as the catalogue does.</summary>
    Protected Sub AddArticles(ParamArray Articles As Object()())
        Dim Data As New MidlDatabaseDataSet
        For Each Article As Object() In Articles
            Data.Sifar.Rows.Add(New Object() {DBNull.Value}.Concat(Article).ToArray())
        Next
        Call New MidlDatabaseDataSetTableAdapters.SifarTableAdapter().Update(Data.Sifar)
    End Sub

    ''' <summary>Selects a row of the catalogue's list, as a click on it does.</summary>
    Protected Sub SelectRow(Catalogue As SifarShow, Index As Integer)
        Dim Grid As DataGridView = Ui.Find(Of DataGridView)(Catalogue, "DataArtikle")
        Grid.CurrentCell = Grid.Rows(Index).Cells(1)
    End Sub

    ''' <summary>Main, opened as the program's start opens it.</summary>
    Protected Function OpenMain() As Main
        Dim Window As New Main
        Window.Show()
        Ui.Pump()
        Return Window
    End Function

End Class
