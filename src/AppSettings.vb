''' <summary>
''' The program's settings, read from the appSettings of its config file (KasaMiddle.exe.config).
''' SettingsForm changes the colours and LanguageIndex live; SetColorsInAppConfig and SetNewLanguage
''' write them back, so the next start reads them.
''' </summary>
Public Module AppSettings

    ' Opened by the program's path, so the program and its tests read the same file.
    Dim Config As Configuration = ConfigurationManager.OpenExeConfiguration(GetType(AppSettings).Assembly.Location)

    Public MainBackgrColor As Color = ColorTranslator.FromHtml(Value("MainBackgrColor"))
    Public WorkPanelColor As Color = ColorTranslator.FromHtml(Value("WorkPanelColor"))
    Public MainForeColor As Color = ColorTranslator.FromHtml(Value("MainForeColor"))
    Public ButtonBackColor As Color = ColorTranslator.FromHtml(Value("ButtonBackColor"))
    Public ButtonMouseOverBackColor As Color = ColorTranslator.FromHtml(Value("ButtonMouseOverBackColor"))

    ''' <summary>
    ''' 0 Cyrillic, 1 Latin, in the order of SettingsForm.LangArray.
    ''' </summary>
    Public LanguageIndex As Integer = CInt(Value("LanguageIndex"))

    Public TestEsdc As Boolean = CBool(Value("TestEsdc"))
    Public TestVsdc As Boolean = CBool(Value("TestVsdc"))
    Public EsdcDemoLink As String = Value("EsdcDemoLink")
    Public VsdcDemoLink As String = Value("VsdcDemoLink")
    Public CertDemo As String = Value("CertDemo")
    Public PacDemo As String = Value("PacDemo")
    Public ConfigFileName As String = IO.Path.GetFileName(Config.FilePath)

    ''' <summary>
    ''' The M-DB. A relative name lies beside the config file.
    ''' </summary>
    Public EsirDbFileName As String = IO.Path.Combine(IO.Path.GetDirectoryName(Config.FilePath), Value("EsirDbFileName"))

    Private Function Value(Key As String) As String
        Return Config.AppSettings.Settings(Key).Value
    End Function

    Public Sub SetColorsInAppConfig()
        Config.AppSettings.Settings("MainBackgrColor").Value = ColorTranslator.ToHtml(MainBackgrColor)
        Config.AppSettings.Settings("WorkPanelColor").Value = ColorTranslator.ToHtml(WorkPanelColor)
        Config.AppSettings.Settings("MainForeColor").Value = ColorTranslator.ToHtml(MainForeColor)
        Config.AppSettings.Settings("ButtonBackColor").Value = ColorTranslator.ToHtml(ButtonBackColor)
        Config.AppSettings.Settings("ButtonMouseOverBackColor").Value = ColorTranslator.ToHtml(ButtonMouseOverBackColor)
        Config.Save()
    End Sub

    Public Sub SetNewLanguage()
        Config.AppSettings.Settings("LanguageIndex").Value = LanguageIndex
        Config.Save()
    End Sub

End Module
