''' <summary>
''' Shows a folder dialog, preset to an existing default folder, and returns the chosen path, or an
''' empty string when the dialog isn't closed with OK.
''' </summary>
Public Module Maintenance

    Public Function PickFolderBrowserDialog(Optional DefaultFolder As String = "") As String

        Dim Path$ = ""

        Dim DirectoryDialog_ = New FolderBrowserDialog()


        If DefaultFolder <> "" Then

            ' A default folder that doesn't exist is ignored, so the dialog opens without a preset
            ' selection.
            If Directory.Exists(DefaultFolder) Then

                ' Set as Default

                DirectoryDialog_.SelectedPath = DefaultFolder

            End If

        End If

        If DirectoryDialog_.ShowDialog() = DialogResult.OK Then

            Path = DirectoryDialog_.SelectedPath

        End If

        Return Path

    End Function

End Module
