' Collects a numeric PIN, sends it through Par.SendPin over Kom, and turns the reply into the
' dialog's result. Key filtering keeps the text box to digits. On Shown, the form applies colours
' and translates its captions. BtnOk_Click strips the reply to digits with GetNumeric and branches
' on the code: "0100" gives OK, "2100" allows another try until the fifth failure, and every other
' code aborts.
Imports System.Text

Public Class PinSend
    ''' <summary>
    ''' Par and Kom must be assigned before OK is clicked, because BtnOk_Click calls Par.SendPin
    ''' with Kom.
    ''' </summary>
    Public Par As Main
    Public Kom As Komunikacija
    ''' <summary>
    ''' Counts "2100" replies for this form instance only, and never resets while the form is open.
    ''' </summary>
    Dim PinCounter As Integer = 0

    Private Sub TxtPin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPin.KeyPress
        ' Enter only moves focus to BtnOk and does not click it; the carriage return then fails
        ' the digit test, so it is also suppressed.
        If e.KeyChar = ControlChars.Cr Then BtnOk.Focus()
        Dim DigitPattern As New System.Text.RegularExpressions.Regex("[0-9]")
        ' A one-character string matches "[0-9]" at most once, so a count other than 1 means a
        ' non-digit; only Backspace is let through besides digits.
        If (Not DigitPattern.Matches(e.KeyChar.ToString()).Count = 1) Then

            If Not (e.KeyChar = ControlChars.Back) Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub PinSend_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetColors()
        Text = TextConversion.Translate(Text)
        TitleLabel.Text = TextConversion.Translate(TitleLabel.Text)
        WarningLabel.Text = TextConversion.Translate(WarningLabel.Text)
        BtnOk.Text = TextConversion.Translate(BtnOk.Text)
        BtnCancel.Text = TextConversion.Translate(BtnCancel.Text)
        TxtPin.Focus()
    End Sub
    Private Sub SetColors()
        Me.BackColor = AppSettings.WorkPanelColor

        Me.PanelNaslov.BackColor = AppSettings.MainBackgrColor
        Me.PanelBtns.BackColor = AppSettings.MainBackgrColor

        Me.BtnOk.BackColor = AppSettings.ButtonBackColor
        Me.BtnOk.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Me.BtnCancel.BackColor = AppSettings.ButtonBackColor
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor

    End Sub
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click

        ' The dialog stays open until a reply decides its result, so a wrong PIN allows another try.
        ' BtnOk carries no DialogResult: under Mono a button's DialogResult closes the dialog even
        ' after this reset.
        DialogResult = DialogResult.None

        ' Texts shorter than four characters are rejected before anything is sent.
        If TxtPin.Text.Length < 4 Then
            TransMessageBox.Show("PIN kod se sastoji od četiri cifara.", "Nevalidan unos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' A reply such as "0100" followed by a line break reduces to "0100", so the
            ' comparisons below see only the digits.
            Dim Answer = GetNumeric(Par.SendPin(TxtPin.Text, Kom))

            ' Appended to the messages of outcomes that end with Abort.
            Dim s As String = Environment.NewLine + "Aplikacija će se zatvoriti."
            If Answer = "0100" Then
                DialogResult = DialogResult.OK
                Me.Close()
            ElseIf Answer = "2100" Then
                PinCounter += 1
                ' After four wrong tries the counter is 4 and the message reads 4 of 5; the fifth
                ' makes it 5, which passes > 4 and aborts.
                If PinCounter > 4 Then
                    TransMessageBox.Show("Pogrešili ste 5 puta PIN kod " + vbCrLf + "Vaša kartica je blokirana. " + s, "Opomena", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DialogResult = DialogResult.Abort
                    Me.Close()
                    Exit Sub
                End If

                TransMessageBox.Show("Pogrešan PIN " + vbCrLf + " ukucan: " & PinCounter & " puta od 5", "Opomena", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TxtPin.Text = ""
                TxtPin.Focus()

            ElseIf Answer = "2110" Then 'Kartica je blokirana
                TransMessageBox.Show("Vaša kartica je blokirana " + vbCrLf + s, "Opomena", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DialogResult = DialogResult.Abort
                Me.Close()
            ElseIf Answer = "2210" Then
                TransMessageBox.Show("Vaša kartica je napunjena, molim vas ispraznite je " + vbCrLf + s, "Opomena", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                DialogResult = DialogResult.Abort
                Me.Close()
            ElseIf Answer = "2220" Then ' Komunikacija
                TransMessageBox.Show("L-PFR ne može da komunicira sa bezbednostnim elementom " + vbCrLf + s, "Opomena", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                DialogResult = DialogResult.Abort
                Me.Close()
            Else
                ' Any unrecognised code is shown as is and ends the dialog with Abort.
                TransMessageBox.Show("Odgovor sa servera broj " + Answer, "Odgovor servera", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                DialogResult = DialogResult.Abort
                Me.Close()
            End If
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()

    End Sub
    ''' <summary>
    ''' Keeps each character IsNumeric accepts, in order; an empty value yields an empty string.
    ''' </summary>
    Function GetNumeric(ByVal value As String) As String
        Dim sb As New StringBuilder()
        For i As Integer = 0 To value.Length - 1
            If IsNumeric(value(i)) Then
                sb.Append(value(i))
            End If
        Next
        Return sb.ToString()
    End Function
End Class
