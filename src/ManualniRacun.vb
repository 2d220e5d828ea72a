''' <summary>
''' The manual receipt window: it lists the articles picked for the receipt in the catalogue, which
''' it opens in pick mode. No receipt is issued here.
''' </summary>
Public Class ManualniRacun

    Private Sub ManualniRacun_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        SetColors()

        Text = TextConversion.Translate("Ručni račun")
        TitleLabel.Text = TextConversion.Translate("Ručni račun")
        For Each Column As DataGridViewColumn In DataStavke.Columns
            Column.HeaderText = TextConversion.Translate(Column.HeaderText)
        Next
        BtnSifarnik.Text = TextConversion.Translate(BtnSifarnik.Text)
        BtnExit.Text = TextConversion.Translate(BtnExit.Text)

    End Sub

    Private Sub SetColors()
        BackColor = AppSettings.WorkPanelColor
        PanelNaslov.BackColor = AppSettings.MainBackgrColor
        PanelBtns.BackColor = AppSettings.MainBackgrColor
        For Each Btn As Button In {BtnSifarnik, BtnExit}
            Btn.BackColor = AppSettings.ButtonBackColor
            Btn.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Next
    End Sub

    ''' <summary>
    ''' Called by the catalogue's Preuzmi with the chosen article.
    ''' </summary>
    Public Sub AddArtFromList(Gtin As String, Naziv As String, Jmere As String, Jcena As Double, Labels As String)
        DataStavke.Rows.Add(Gtin, Naziv, Jmere, Jcena, Labels)
    End Sub

    Private Sub BtnSifarnik_Click(sender As Object, e As EventArgs) Handles BtnSifarnik.Click
        Dim Sifarnik As New SifarShow
        Sifarnik.FromMan = True
        Sifarnik.Par = Me
        Sifarnik.Show(Me)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

End Class
