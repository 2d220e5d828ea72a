''' <summary>
''' Opens the manual receipt from Main and, twice, opens the catalogue from its BtnSifarnik. In that
''' mode the catalogue shows BtnDodaj and hides BtnImport and TxtSeparator. Each BtnDodaj disposes
''' of the catalogue and adds the selected article to DataStavke. The receipt lines keep gtin,
''' naziv, jmere, jcena and labels, without opis.
''' </summary>
Public Class ManualReceiptTests
    Inherits ProgramTest

    <Test>
    Public Sub PreuzmiPutsEachPickedArticleOnTheReceipt()
        AddArticles({"8600001", "Hleb", "kom", 65.5, "Đ", "beli"}, {"8600002", "Mleko", "l", 119.99, "E", ""})
        Ui.Click(OpenMain(), "BtnRacun")
        Dim Receipt As ManualniRacun = Ui.Opened(Of ManualniRacun)()
        For i As Integer = 0 To 1
            Ui.Click(Receipt, "BtnSifarnik")
            Dim Catalogue As SifarShow = Ui.Opened(Of SifarShow)()
            Assert.AreEqual({True, False, False}, {Ui.Find(Of Button)(Catalogue, "BtnDodaj").Visible, Ui.Find(Of Button)(Catalogue, "BtnImport").Visible, Ui.Find(Of TextBox)(Catalogue, "TxtSeparator").Visible})
            SelectRow(Catalogue, i)
            Ui.Click(Catalogue, "BtnDodaj")
            Ui.Pump()
            Assert.IsTrue(Catalogue.IsDisposed)
        Next
        Dim Lines = Ui.Find(Of DataGridView)(Receipt, "DataStavke").Rows.Cast(Of DataGridViewRow)().Select(Function(R) R.Cells.Cast(Of DataGridViewCell)().Select(Function(C) C.Value).ToArray()).ToArray()
        Assert.AreEqual({New Object() {"8600001", "Hleb", "kom", 65.5, "Đ"}, New Object() {"8600002", "Mleko", "l", 119.99, "E"}}, Lines)
    End Sub

End Class
