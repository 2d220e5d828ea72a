''' <summary>
''' The main window, which the program's start opens. It holds the L-PFR connection and opens the
''' Settings dialog, the article catalogue, the manual receipt and the PIN dialog.
''' </summary>
Public Class Main

    Public Kom As New Komunikacija

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Kom.LoadAddress()
        SetColors()
        SetLetters()
    End Sub

    Private Sub SetColors()
        BackColor = AppSettings.WorkPanelColor
        PanelNaslov.BackColor = AppSettings.MainBackgrColor
        PanelNaslov.ForeColor = AppSettings.MainForeColor
        For Each Btn As Button In {BtnSettings, BtnSifarnik, BtnRacun, BtnPin}
            Btn.BackColor = AppSettings.ButtonBackColor
            Btn.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Next
    End Sub

    Private Sub SetLetters()
        BtnSettings.Text = TextConversion.Translate("Podešavanje")
        BtnSifarnik.Text = TextConversion.Translate("Šifarnik artikala")
        BtnRacun.Text = TextConversion.Translate("Ručni račun")
        BtnPin.Text = TextConversion.Translate("PIN")
    End Sub

    ''' <summary>
    ''' Sends the PIN to the L-PFR as its PIN request and returns the reply's text as it came, or an
    ''' empty text when no reply comes.
    ''' </summary>
    Public Function SendPin(Pin As String, Kom As Komunikacija) As String
        Try
            Using Client As New Net.WebClient
                Client.Headers(Net.HttpRequestHeader.ContentType) = "application/json"
                Return Client.UploadString(Kom.Address.TrimEnd("/"c) & "/api/v3/pin", """" & Pin & """")
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub BtnSettings_Click(sender As Object, e As EventArgs) Handles BtnSettings.Click
        Using Settings As New SettingsForm
            Select Case Settings.ShowDialog(Me)
                Case DialogResult.OK
                    Kom.LoadAddress()
                Case DialogResult.Abort
                    TransMessageBox.Show("Podešavanja nisu zapamćena.", "Podešavanje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        End Using
        SetColors()
        SetLetters()
    End Sub

    Private Sub BtnSifarnik_Click(sender As Object, e As EventArgs) Handles BtnSifarnik.Click
        Dim Sifarnik As New SifarShow
        Sifarnik.Show(Me)
    End Sub

    Private Sub BtnRacun_Click(sender As Object, e As EventArgs) Handles BtnRacun.Click
        Dim Racun As New ManualniRacun
        Racun.Show(Me)
    End Sub

    ''' <summary>
    ''' PinSend ends with Abort when the card is blocked or the L-PFR can't go on; the program closes,
    ''' as its messages tell the user.
    ''' </summary>
    Private Sub BtnPin_Click(sender As Object, e As EventArgs) Handles BtnPin.Click
        Using Pin As New PinSend
            Pin.Par = Me
            Pin.Kom = Kom
            If Pin.ShowDialog(Me) = DialogResult.Abort Then Close()
        End Using
    End Sub

End Class
