Namespace My

    ''' <summary>
    ''' The program's start: MyType WindowsForms runs this application, whose main window is Main.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.KasaMiddle.Main
        End Sub

    End Class

End Namespace
