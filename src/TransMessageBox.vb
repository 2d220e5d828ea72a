''' <summary>
''' A message box whose text and caption go through TextConversion.Translate.
''' </summary>
Public Module TransMessageBox

    Public Function Show(Text As String, Caption As String, Buttons As MessageBoxButtons, Icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(TextConversion.Translate(Text), TextConversion.Translate(Caption), Buttons, Icon)
    End Function

End Module
