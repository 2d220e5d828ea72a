''' <summary>
''' SifarShow as Main opens it, with SifarAdd, on a temporary M-DB.
''' </summary>
Public Class CatalogueTests
    Inherits ProgramTest

    ''' <summary>
    ''' Each article is listed as gtin, naziv, jmere, jcena, labels and opis, the same order
    ''' Articles returns, so a whole row compares with one Assert.AreEqual. AddArticles puts a
    ''' DBNull ID in front so the M-DB assigns it. Hleb's 65.5 is also what "65,5" typed into
    ''' SifarAdd must become.
    ''' </summary>
    ReadOnly Hleb As Object() = {"8600001", "Hleb", "kom", 65.5, "Đ", "beli"}
    ReadOnly Mleko As Object() = {"8600002", "Mleko", "l", 119.99, "Đ", ""}
    ReadOnly Sir As Object() = {"3800003", "Sir", "kg", 12.5, "E", "mladi"}

    Private Function OpenCatalogue() As SifarShow
        Ui.Click(OpenMain(), "BtnSifarnik")
        Return Ui.Opened(Of SifarShow)()
    End Function

    ''' <summary>
    ''' Ordering by ID gives the insert order, and ID is left out so the rows compare with the
    ''' arrays above.
    ''' </summary>
    Private Function Articles() As Object()()
        Return Rows("SELECT gtin, naziv, jmere, jcena, labels, opis FROM Sifar ORDER BY ID").Cast(Of DataRowView)().Select(Function(R) R.Row.ItemArray).ToArray()
    End Function

    ''' <summary>
    ''' Column 0 holds the M-DB ID and column 2 the naziv, as the tests below compare them.
    ''' </summary>
    Private Function Listed(Catalogue As SifarShow, Column As Integer) As Object()
        Return Ui.Find(Of DataGridView)(Catalogue, "DataArtikle").Rows.Cast(Of DataGridViewRow)().Select(Function(R) R.Cells(Column).Value).ToArray()
    End Function

    <Test>
    Public Sub NewArticleIsStoredAndListedAndAWrongPriceStoresNothing()
        ' "65,5a" becomes "65.5a" after the comma swap and still fails to parse. SifarAdd
        ' therefore stays open, TxtJcena turns pink and no row is stored. "65,5" then parses as
        ' 65.5 and gives Hleb.
        Dim Catalogue As SifarShow = OpenCatalogue()
        Ui.Click(Catalogue, "BtnNew")
        Dim Add As SifarAdd = Ui.Opened(Of SifarAdd)()
        ' These values follow the order of the control names they are written into.
        Dim Values As String() = {"8600001", "Hleb", "kom", "65,5a", "Đ", "beli"}
        For i As Integer = 0 To 5
            Add.Controls.Find({"TxtBarcode", "TxtNaziv", "TxtJmere", "TxtJcena", "CmbLabels", "TxtOpis"}(i), True)(0).Text = Values(i)
        Next
        Ui.Click(Add, "BtnSave")
        Assert.AreEqual({True, True, 0}, {Add.Visible, Ui.Find(Of TextBox)(Add, "TxtJcena").BackColor = Color.Pink, Articles().Length})

        Ui.Find(Of TextBox)(Add, "TxtJcena").Text = "65,5"
        Ui.Click(Add, "BtnSave")
        Ui.Pump()
        Assert.IsFalse(Add.Visible)
        Assert.AreEqual({Hleb}, Articles())
        ' Only one row exists, so the single ID the M-DB gave it must be the one the list shows.
        Assert.AreEqual({Rows("SELECT ID FROM Sifar")(0)("ID")}, Listed(Catalogue, 0))
    End Sub

    ''' <summary>
    ''' The change has to reach Hleb's row through its ID, not through whatever row the search left
    ''' at that place, so Mleko must come out unchanged. "99.9" exercises the point as the decimal
    ''' separator.
    ''' </summary>
    <Test>
    Public Sub PromenaShowsTheArticleAndStoresItsChangeEvenAfterASearch()
        AddArticles(Hleb, Mleko)
        Dim Catalogue As SifarShow = OpenCatalogue()
        SelectRow(Catalogue, 0)
        Ui.Click(Catalogue, "BtnPromeni")
        Dim Change As SifarAdd = Ui.Opened(Of SifarAdd)()
        Assert.AreEqual("Hleb", Ui.Find(Of TextBox)(Change, "TxtNaziv").Text)
        ' The search puts Mleko alone where the edited article stood in the list.
        Ui.Find(Of TextBox)(Catalogue, "TxtPoNaziv").Text = "Mleko"
        Ui.Find(Of TextBox)(Change, "TxtNaziv").Text = "Hleb crni"
        Ui.Find(Of TextBox)(Change, "TxtJcena").Text = "99.9"
        Ui.Click(Change, "BtnSave")
        Assert.AreEqual({New Object() {"8600001", "Hleb crni", "kom", 99.9, "Đ", "beli"}, Mleko}, Articles())
    End Sub

    ''' <summary>
    ''' Each box replaces the previous search rather than combining with it. "2" lists only ID 2,
    ''' which is Mleko on a new M-DB filled in this order. "8600" matches the gtin of Hleb and Mleko
    ''' but not 3800003. "ir" matches only Sir.
    ''' </summary>
    <Test>
    Public Sub SearchBoxesNarrowTheListBySifraBarcodeAndNaziv()
        AddArticles(Hleb, Mleko, Sir)
        Dim Catalogue As SifarShow = OpenCatalogue()
        Ui.Find(Of TextBox)(Catalogue, "TxtPoSifra").Text = "2"
        Assert.AreEqual({"Mleko"}, Listed(Catalogue, 2))
        Ui.Find(Of TextBox)(Catalogue, "TxtPoBarcode").Text = "8600"
        Assert.AreEqual({"Hleb", "Mleko"}, Listed(Catalogue, 2))
        Ui.Find(Of TextBox)(Catalogue, "TxtPoNaziv").Text = "ir"
        Assert.AreEqual({"Sir"}, Listed(Catalogue, 2))
    End Sub

    ''' <summary>
    ''' With the first row, Hleb, selected, No must leave both rows, and Yes must remove Hleb from
    ''' the M-DB and from the list.
    ''' </summary>
    <Test>
    Public Sub BrisanjeRemovesTheRowOnlyAfterYes()
        AddArticles(Hleb, Mleko)
        Dim Catalogue As SifarShow = OpenCatalogue()
        SelectRow(Catalogue, 0)
        Ui.Answer("No")
        Ui.Drive(Sub() Ui.Click(Catalogue, "BtnDelete"))
        Assert.AreEqual(2, Articles().Length)
        Ui.Answer("Yes")
        Ui.Drive(Sub() Ui.Click(Catalogue, "BtnDelete"))
        Assert.AreEqual({Mleko}, Articles())
        Assert.AreEqual({"Mleko"}, Listed(Catalogue, 2))
    End Sub

    <Test>
    Public Sub ExportThenImportIntoAnEmptyDatabaseGivesTheSameArticles()
        AddArticles(Hleb, Mleko, Sir)
        ' Under the home folder, where the folder dialog's tree reaches.
        Dim Folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "KasaTest" & Guid.NewGuid().ToString("N"))).FullName
        Dim Catalogue As SifarShow = OpenCatalogue()
        Dim Separator As TextBox = Ui.Find(Of TextBox)(Catalogue, "TxtSeparator")
        ' An empty separator turns TxtSeparator pink, and nothing is exported.
        Separator.Text = ""
        Ui.Click(Catalogue, "BtnExport")
        Assert.AreEqual(Color.Pink, Separator.BackColor)

        Separator.Text = "#"
        Ui.Choose(Folder)
        Ui.Answer("OK")
        Ui.Drive(Sub() Ui.Click(Catalogue, "BtnExport"))
        Dim Exported As String = IO.Directory.GetFiles(Folder, "Sifarnik_*.txt").Single()
        ' The file name carries eight digits, an underscore and six digits.
        StringAssert.IsMatch("Sifarnik_\d{8}_\d{6}\.txt$", Exported)
        ' Jaja's "12,5" and Kafa's "12.5" must both read as 12.5, an empty last field gives an
        ' empty opis, and the three-field line is left out of the import.
        IO.File.AppendAllLines(Exported, {"8600004#Jaja#kom#12,5#Đ#", "8600005#Kafa#kom#12.5#Đ#", "8600006#Kratak#red"})

        Catalogue.Close()
        ' Under the new name, SQLControl.Connect finds no file and builds an empty M-DB from the
        ' schema, so the import starts from nothing.
        AppSettings.EsirDbFileName &= ".new"
        Catalogue = OpenCatalogue()
        Ui.Find(Of TextBox)(Catalogue, "TxtSeparator").Text = "#"
        Ui.Choose(Exported)
        Ui.Drive(Sub() Ui.Click(Catalogue, "BtnImport"))
        Assert.AreEqual({Hleb, Mleko, Sir, New Object() {"8600004", "Jaja", "kom", 12.5, "Đ", ""}, New Object() {"8600005", "Kafa", "kom", 12.5, "Đ", ""}}, Articles())
        Assert.AreEqual(5, Listed(Catalogue, 0).Length)
        IO.Directory.Delete(Folder, True)
    End Sub

End Class
