''' <summary>
''' Checks the settings dialog opened from Main. Saving writes one MidlSettings row, and saving
''' nothing new writes nothing. Invalid folders keep the dialog open, and language and colour scheme
''' apply at once but are kept only by Save. Each test queues its Ui steps in the order their
''' windows will appear, then clicks the button that opens the modal dialog and waits until every
''' step has run.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTest

    ReadOnly InFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "KasaIn")
    ReadOnly OutFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "KasaOut")

    ''' <summary>Opens Settings from Main, past its trial notice, and runs Act in it.</summary>
    Private Sub InSettings(M As Main, Act As Action(Of SettingsForm))
        ' The trial notice appears before the form, so its answer is queued first. The timer only
        ' looks at the head of the queue, so a reversed order would wait until the deadline.
        Ui.Answer("OK")
        Ui.OnForm(Of SettingsForm)(Act)
        Ui.Drive(Sub() Ui.Click(M, "BtnSettings"))
    End Sub

    <Test>
    Public Sub SaveStoresTheRowAndSavingNothingNewWritesNothing()
        Dim M As Main = OpenMain()
        Dim Shown As New List(Of Object)
        Dim Result As DialogResult

        InSettings(M, Sub(F)
                          Ui.Find(Of TextBox)(F, "TxtIn").Text = InFolder
                          Ui.Find(Of TextBox)(F, "TxtOut").Text = OutFolder
                          Ui.Find(Of CheckBox)(F, "CheckXml").Checked = True
                          ' This is queued before the check box is ticked because ticking it opens
                          ' a message box, whose text is asserted below. The timer answers that
                          ' box while this action is blocked in it.
                          Ui.Answer("OK")
                          Ui.Find(Of CheckBox)(F, "CheckVsdc").Checked = True
                          Ui.Click(F, "BtnSave")
                          Result = F.DialogResult
                      End Sub)
        Assert.AreEqual(DialogResult.OK, Result)
        StringAssert.StartsWith("Za korišćenje V-PFR", Ui.Messages.Last())
        ' The flags come back from the table as Long 1, which is why 1L is compared rather than
        ' True.
        Dim Row As DataRowView = Rows("SELECT * FROM MidlSettings")(0)
        Assert.AreEqual({AppSettings.EsdcDemoLink, AppSettings.VsdcDemoLink, InFolder, OutFolder, 1L, 1L}, {Row("ESDC"), Row("VSDC"), Row("INFOLDER"), Row("OUTFOLDER"), Row("ISVSDC"), Row("XML")})
        Assert.AreEqual(AppSettings.EsdcDemoLink, M.Kom.Address)

        ' Hash the database file before the second visit, so a save with nothing changed can be
        ' shown to leave its bytes untouched.
        Dim Hash As Byte() = SecurityOperations.GetFileHash(AppSettings.EsirDbFileName)
        InSettings(M, Sub(F)
                          Shown.AddRange({Ui.Find(Of TextBox)(F, "TxtIn").Text, Ui.Find(Of TextBox)(F, "TxtOut").Text, Ui.Find(Of CheckBox)(F, "CheckVsdc").Checked, Ui.Find(Of CheckBox)(F, "CheckXml").Checked})
                          Ui.Click(F, "BtnSave")
                          Result = F.DialogResult
                      End Sub)
        Assert.AreEqual({InFolder, OutFolder, True, True}, Shown)
        ' Saving with nothing new ends the dialog with Cancel, not OK.
        Assert.AreEqual(DialogResult.Cancel, Result)
        Assert.AreEqual(Hash, SecurityOperations.GetFileHash(AppSettings.EsirDbFileName))
        Assert.AreEqual(1, Rows("SELECT * FROM MidlSettings").Count)
    End Sub

    <Test>
    Public Sub EmptyOrSameFoldersKeepTheDialogOpenAndStoreNothing()
        Dim M As Main = OpenMain()
        Dim Pink As New List(Of Boolean)
        InSettings(M, Sub(F)
                          Dim TxtIn = Ui.Find(Of TextBox)(F, "TxtIn")
                          Dim TxtOut = Ui.Find(Of TextBox)(F, "TxtOut")
                          TxtIn.Text = ""
                          Ui.Click(F, "BtnSave")
                          ' The expected list reads in threes: visible, input pink, output pink.
                          ' Clearing only the input folder keeps the dialog shown and marks only
                          ' that box.
                          Pink.AddRange({F.Visible, TxtIn.BackColor = Color.Pink, TxtOut.BackColor = Color.Pink})
                          TxtIn.Text = OutFolder
                          TxtOut.Text = OutFolder
                          ' The same folder for input and output marks both boxes.
                          Ui.Click(F, "BtnSave")
                          Pink.AddRange({F.Visible, TxtIn.BackColor = Color.Pink, TxtOut.BackColor = Color.Pink})
                          ' Exit closes the dialog without storing, so the table stays empty.
                          Ui.Click(F, "BtnExit")
                      End Sub)
        Assert.AreEqual({True, True, False, True, True, True}, Pink)
        Assert.AreEqual(0, Rows("SELECT * FROM MidlSettings").Count)
    End Sub

    <Test>
    Public Sub LanguageAndSchemeAreStoredBySaveAndRevertedWithoutIt()
        Dim M As Main = OpenMain()
        Dim Live As New List(Of String)
        InSettings(M, Sub(F)
                          Ui.Find(Of ComboBox)(F, "LangComboBox").SelectedIndex = 0
                          Ui.Find(Of ComboBox)(F, "ColorSchemeProfileComboBox").SelectedIndex = 2
                          ' Both choices apply to the open dialog before Save: index 0 gives the
                          ' Cyrillic caption, and scheme 2 paints the title panel #007FFF.
                          Live.AddRange({F.Text, ColorTranslator.ToHtml(Ui.Find(Of Panel)(F, "PanelNaslov").BackColor)})
                          Ui.Click(F, "BtnSave")
                      End Sub)
        Assert.AreEqual({"Подешавање", "#007FFF"}, Live)
        Assert.AreEqual({"0", "#007FFF", "#B5C7EB"}, {Stored("LanguageIndex"), Stored("MainBackgrColor"), Stored("WorkPanelColor")})
        Assert.AreEqual({"Подешавање", ColorTranslator.FromHtml("#007FFF").ToArgb()}, {Ui.Find(Of Button)(M, "BtnSettings").Text, Ui.Find(Of Panel)(M, "PanelNaslov").BackColor.ToArgb()})

        InSettings(M, Sub(F)
                          Ui.Find(Of ComboBox)(F, "LangComboBox").SelectedIndex = 1
                          Ui.Find(Of ComboBox)(F, "ColorSchemeProfileComboBox").SelectedIndex = 3
                          Live.Add(F.Text)
                          ' Exit discards this visit's choices. The caption had already turned
                          ' Latin, yet AppSettings and the stored values stay at index 0 and
                          ' #007FFF.
                          Ui.Click(F, "BtnExit")
                      End Sub)
        Assert.AreEqual("Podešavanje", Live.Last())
        Assert.AreEqual({0, ColorTranslator.FromHtml("#007FFF").ToArgb()}, {AppSettings.LanguageIndex, AppSettings.MainBackgrColor.ToArgb()})
        Assert.AreEqual({"0", "#007FFF"}, {Stored("LanguageIndex"), Stored("MainBackgrColor")})
    End Sub

End Class
