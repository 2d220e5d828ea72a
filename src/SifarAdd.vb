''' <summary>
''' One article of the catalogue, new or changed. SifarShow sets the members before it shows the
''' window; Zapamti hands the fields to Par.PromeniArt.
''' </summary>
Public Class SifarAdd

    Public Par As SifarShow
    Public IsNew As Boolean

    ''' <summary>
    ''' The article's ID in the M-DB, which PromeniArt changes.
    ''' </summary>
    Public ID As Integer

    Public Tarifs As List(Of String) = New List(Of String)
    Public Barcode As String = ""
    Public Naziv As String = ""
    Public Jmere As String = ""
    Public Jcena As Double = 0.0
    Public Labels As String = ""
    Public Opis As String = ""

    Private Sub SifarAdd_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        SetColors()

        Text = TextConversion.Translate(If(IsNew, "Novi artikal", "Promena artikla"))
        TitleLabel.Text = Text
        For Each Lbl As Label In {LabelBarcode, LabelNaziv, LabelJmere, LabelJcena, LabelLabels, LabelOpis}
            Lbl.Text = TextConversion.Translate(Lbl.Text)
        Next
        BtnSave.Text = TextConversion.Translate(BtnSave.Text)
        BtnExit.Text = TextConversion.Translate(BtnExit.Text)

        CmbLabels.Items.AddRange(Tarifs.ToArray())
        TxtBarcode.Text = Barcode
        TxtNaziv.Text = Naziv
        TxtJmere.Text = Jmere
        TxtJcena.Text = Jcena.ToString()
        CmbLabels.Text = Labels
        TxtOpis.Text = Opis

    End Sub

    Private Sub SetColors()
        BackColor = AppSettings.WorkPanelColor
        PanelNaslov.BackColor = AppSettings.MainBackgrColor
        PanelBtns.BackColor = AppSettings.MainBackgrColor
        For Each Btn As Button In {BtnSave, BtnExit}
            Btn.BackColor = AppSettings.ButtonBackColor
            Btn.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Next
    End Sub

    ''' <summary>
    ''' The price is read with "," or "." as its decimal separator, as the catalogue's import reads
    ''' it. One that isn't a number turns pink and nothing is stored.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Dim Cena As Double

        If Not Double.TryParse(TxtJcena.Text.Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Cena) Then
            TxtJcena.BackColor = Color.Pink
            Exit Sub
        End If

        Par.PromeniArt(ID, TxtBarcode.Text, TxtNaziv.Text, TxtJmere.Text, Cena, CmbLabels.Text, TxtOpis.Text, IsNew)
        Close()

    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

End Class
