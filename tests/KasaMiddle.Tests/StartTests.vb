''' <summary>
''' Starts the program through its entry point and checks Main's colours against the stored scheme.
''' It also checks that Translate turns Latin text into Cyrillic under language 0 and leaves it
''' unchanged under language 1.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Test>
    Public Sub StartOpensMainInTheConfiguredColours()
        Dim Painted As Color() = Nothing
        ' This is queued before the entry point runs because its message loop blocks until Main
        ' closes. Closing Main here lets Drive return.
        Ui.OnForm(Of Main)(Sub(M)
                               Painted = {M.BackColor, Ui.Find(Of Panel)(M, "PanelNaslov").BackColor, Ui.Find(Of Button)(M, "BtnPin").BackColor}
                               M.Close()
                           End Sub)
        Ui.Drive(Sub() GetType(Main).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        ' Colours are compared by ToArgb because Color equality also weighs names, so equal values
        ' could otherwise differ.
        Assert.AreEqual(ColorTranslator.FromHtml(Stored("WorkPanelColor")).ToArgb(), Painted(0).ToArgb())
        Assert.AreEqual(ColorTranslator.FromHtml(Stored("MainBackgrColor")).ToArgb(), Painted(1).ToArgb())
        Assert.AreEqual(ColorTranslator.FromHtml(Stored("ButtonBackColor")).ToArgb(), Painted(2).ToArgb())
    End Sub

    <Test>
    Public Sub TranslateWritesLatinInCyrillicUnderLanguageZero()
        Dim Latin As String = "Ljubav i NJIVA, Džep: čačak ćup đak šuma žaba (L-PFR 12)"
        AppSettings.LanguageIndex = 0
        Assert.AreEqual("Љубав и ЊИВА, Џеп: чачак ћуп ђак шума жаба (Л-ПФР 12)", TextConversion.Translate(Latin))
        AppSettings.LanguageIndex = 1
        Assert.AreEqual(Latin, TextConversion.Translate(Latin, Nothing))
    End Sub

End Class
