' A modal settings dialog that loads one row of MidlSettings into text boxes and check boxes,
' fills demo values where the configuration flags require it, and writes the row back on Save.
' Language and colour choices are applied to AppSettings at once as a live preview, and snapshot
' fields record the values to restore. FormClosing puts the snapshot back unless Save set isSaved.
' Save reports its outcome through DialogResult: Cancel when nothing changed, OK when the database
' file's hash changed after the write, and Abort when the hash did not change or an exception was
' thrown.
Imports System.IO

Public Class SettingsForm

    ''' <summary>
    ''' Load runs the query, and Shown reads the result from DBDT and RecordCount, so the shared
    ''' instance carries the row between the two events.
    ''' </summary>
    Dim Db As New SQLControl

    ''' <summary>
    ''' Set by a Save click whose field checks pass, so FormClosing then skips the language and
    ''' colour rollback.
    ''' </summary>
    Dim isSaved As Boolean = False

    ''' <summary>
    ''' Lets the V-PFR information dialog in CheckVsdc_CheckedChanged appear at most once for each
    ''' form instance.
    ''' </summary>
    Dim IsVpftCertInstallWarningTriggered As Boolean = False

    ''' <summary>
    ''' These fields hold the field values as read from the database. They are captured before any
    ''' demo substitution, so Save treats a substituted demo value as a change and writes it.
    ''' </summary>
    Public DefaultTxtLocal As String
    Public DefaultTxtVirtual As String
    Public DefaultTxtCert As String
    Public DefaultTxtPac As String
    Public DefaultTxtIn As String
    Public DefaultTxtOut As String
    Public DefaultVirtChkBox As Boolean
    Public DefaultXmlChkBox As Boolean

    ''' <summary>
    ''' Snapshot of the colours and language taken when the form is constructed, and again when
    ''' Save stores them. ResetDefaultColorScheme and FormClosing restore these values.
    ''' </summary>
    Friend DefaultMainBackgrColor As Color = AppSettings.MainBackgrColor
    Friend DefaultWorkPanelColor As Color = AppSettings.WorkPanelColor
    Friend DefaultMainForeColor As Color = AppSettings.MainForeColor
    Friend DefaultButtonBackColor As Color = AppSettings.ButtonBackColor
    Friend DefaultButtonMouseOverBackColor As Color = AppSettings.ButtonMouseOverBackColor
    Friend DefaultLangIndex As Integer = AppSettings.LanguageIndex
    ''' <summary>
    ''' The position of each entry is the language index, because LangComboBox.SelectedIndex is
    ''' copied directly into AppSettings.LanguageIndex.
    ''' </summary>
    Friend LangArray As String() = {"Ћирилица", "Latinica"}
    ''' <summary>
    ''' This text is appended, translated, to the trial message box and to both variants of the
    ''' V-PFR message.
    ''' </summary>
    Public TrialLimitationMsg As String = Environment.NewLine & "Imajte u vidu da u probnoj verziji prilikom testiranja sa sopstvenim podacima program će izdavati samo račune tipa 'Obuka'."
    ''' <summary>
    ''' Row index equals the colour combo index. Columns 1 to 5 are MainBackgrColor, WorkPanelColor,
    ''' MainForeColor, ButtonBackColor and ButtonMouseOverBackColor, in that order. Row 0 has no
    ''' colours and stands for restoring the snapshot.
    ''' </summary>
    Friend ColorProfileArray As String(,) = {
        {"Bez promene", Nothing, Nothing, Nothing, Nothing, Nothing},
        {"Antracit", "#000000", "#FFFFFF", "#FFFFFF", "#000000", "#696969"},
        {"Azure", "#007FFF", "#B5C7EB", "#B5C7EB", "#005FCC", "#0E0E55"},
        {"Barbie", "#FF69B4", "#FFFFFF", "#FFFFFF", "#FF69B4", "#FFB6C1"},
        {"Evergreen", "#0F4D0F", "#CCFFCC", "#CCFFCC", "#008000", "#002B00"},
        {"Čelik", "#4682B4", "#FFFFFF", "#FFFFFF", "#366899", "#87CEFA"},
        {"Čokolada", "#66281b", "#FFFFFF", "#FFFFFF", "#66281b", "#873e23"},
        {"Kafa", "#6F4E37", "#FAFAFA", "#FFFFFF", "#5A3E2D", "#BA9D8A"},
        {"Klasika", "#663C1F", "#F7E6CA", "#E0CD95", "#895129", "#E08543"},
        {"Mornarica", "#000080", "#B5C7EB", "#B5C7EB", "#305CDE", "#6395EE"},
        {"Oblak", "#708090", "#FFFFFF", "#FFFFFF", "#708090", "#A9A9A9"},
        {"Oluja", "#8B008B", "#B163FF", "#B163FF", "#7D007D", "#7F00FF"},
        {"Vatrena", "#B22222", "#FFDBBB", "#FDFBD4", "#942222", "#E86100"},
        {"Zlato", "#d4af37", "#FFFFFF", "#EEEEEE", "#C68346", "#9E5F24"}
    }
    ''' <summary>
    ''' Stays False while Shown fills the controls, so CheckedChanged events raised by that filling
    ''' do not show the V-PFR dialog.
    ''' </summary>
    Public IsLoaded As Boolean = False
    Private Sub SettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the query runs here. Its result is read later in SettingsForm_Shown.
        Db.ExecQuery("Select * FROM MidlSettings")
    End Sub
    Private Sub SettingsForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        For Each item As String In LangArray
            LangComboBox.Items.Add(item)
        Next
        ' Assigning the index raises LangComboBox_SelectedIndexChanged, which writes the same
        ' index back and already calls SetLetters once before the explicit call below.
        LangComboBox.SelectedIndex = AppSettings.LanguageIndex

        SetColors()
        SetLetters()

        ' Only the first row is used. When there is no row, the controls keep their designer
        ' contents, and the demo and folder fallbacks below fill in from there.
        If Db.RecordCount > 0 Then

            If Not IsDBNull(Db.DBDT(0)("ESDC")) Then TxtLocal.Text = Db.DBDT(0)("ESDC")

            If Not IsDBNull(Db.DBDT(0)("VSDC")) Then TxtVirtual.Text = Db.DBDT(0)("VSDC")

            If Not IsDBNull(Db.DBDT(0)("CERT")) Then TxtCert.Text = Db.DBDT(0)("CERT")

            If Not IsDBNull(Db.DBDT(0)("PAC")) Then TxtPac.Text = Db.DBDT(0)("PAC")

            If Not IsDBNull(Db.DBDT(0)("INFOLDER")) Then TxtIn.Text = Db.DBDT(0)("INFOLDER")

            If Not IsDBNull(Db.DBDT(0)("OUTFOLDER")) Then TxtOut.Text = Db.DBDT(0)("OUTFOLDER")

            Dim VsdcSet_ As Byte = 0

            ' A NULL flag counts as 0, so the box stays unchecked. Any stored value above 0 checks
            ' it, which matches the '1' and '0' that Save writes.
            If Not IsDBNull(Db.DBDT(0)("ISVSDC")) Then VsdcSet_ = Db.DBDT(0)("ISVSDC")

            If VsdcSet_ > 0 Then

                ' Checking the box here raises CheckVsdc_CheckedChanged while IsLoaded is still
                ' False, so only the colours and read-only state change.
                CheckVsdc.Checked = True

            Else

                CheckVsdc.Checked = False

            End If

            Dim XmlSet_ As Byte = 0

            If Not IsDBNull(Db.DBDT(0)("XML")) Then XmlSet_ = Db.DBDT(0)("XML")

            If XmlSet_ > 0 Then

                CheckXml.Checked = True

            Else

                CheckXml.Checked = False

            End If

        End If

        ' This snapshot must come before the demo and fallback substitutions below. Otherwise
        ' Save's "nothing changed" test would miss values that only the form filled in.
        DefaultTxtLocal = TxtLocal.Text

        DefaultTxtVirtual = TxtVirtual.Text

        DefaultTxtCert = TxtCert.Text

        DefaultTxtPac = TxtPac.Text

        DefaultVirtChkBox = CheckVsdc.Checked

        DefaultXmlChkBox = CheckXml.Checked

        DefaultTxtIn = TxtIn.Text

        DefaultTxtOut = TxtOut.Text

        ' With TestEsdc on, an empty L-PFR field gets the demo link, shown in green to mark it as
        ' substituted, and stays editable. With TestEsdc off, any stored value is replaced on
        ' screen by the demo link and locked, so a later Save writes the demo link.
        If AppSettings.TestEsdc Then

            If TxtLocal.Text = "" Then

                TxtLocal.Text = AppSettings.EsdcDemoLink

                TxtLocal.ForeColor = Color.Green

            End If

            TxtLocal.ReadOnly = False

            TxtLocal.BackColor = Color.White

        Else

            ' Ako je TestEsdc podrazumevano FALSE, onda je ovo probna verzija programa i link se ne može menjati

            TxtLocal.Text = AppSettings.EsdcDemoLink

            TxtLocal.ReadOnly = True

            TxtLocal.BackColor = Color.Gainsboro

        End If

        ' With TestVsdc off, the three V-PFR fields are cleared and locked. SetOwnVirtual then
        ' always refills them with the demo values, because all three are empty at that point.
        If AppSettings.TestVsdc Then

            TxtVirtual.ReadOnly = False

            TxtCert.ReadOnly = False

            TxtPac.ReadOnly = False

        Else

            ' Ako je TestVsdc podrazumevano FALSE, onda komunikacija sa V-PFR nije moguća bez pisanja odgovarajućih ključeva jer uređaj fizički ne postoji
            ' Ovako može da bude samo kod skinute proba verzije programa, inače bi se svi podrazumevani ključevi MOZdA i u instaliranoj verziji mogli prebrisati

            TxtVirtual.Text = ""

            TxtCert.Text = ""

            TxtPac.Text = ""


            TxtVirtual.ReadOnly = True

            TxtCert.ReadOnly = True

            TxtPac.ReadOnly = True

            ' Ovo je i dalje samo probna verzija programa i šta god se desi neće se izdati račun na neovlašćenu računarsku opremu

        End If

        ' This fills the three V-PFR fields with demo values only when all three are empty. One
        ' non-empty field leaves the others blank.
        SetOwnVirtual() ' ovo se aktivira da bi u probnoj verziji sa vlastitom M-DB, u slučaju loša vrednosti V-PFR ključeva, uvek bio ispunjen uslov za unos podataka, kao naišlo bi se na standardni bezbedonosni sertififkat za testiranje

        ' The fallback is relative to the current working directory, for example <current
        ' directory>\Invoices\TrialInput. It is shown in green like the other substituted values.
        If TxtIn.Text = "" Then

            TxtIn.Text = My.Computer.FileSystem.CurrentDirectory & "\Invoices\TrialInput"

            TxtIn.ForeColor = Color.Green

        End If

        If TxtOut.Text = "" Then

            TxtOut.Text = My.Computer.FileSystem.CurrentDirectory & "\Invoices\TrialOutput"

            TxtOut.ForeColor = Color.Green

        End If

        ' This trial notice appears every time the form is shown, before IsLoaded is set.
        MessageBox.Show(TextConversion.Translate("Ovo je PROBNA verzija programa namenjena samo za testiranje. Podrazumevana komunikacija je podešana na") & " SandBox " & TextConversion.Translate("proizvođača. ") & Environment.NewLine &
                        Environment.NewLine & TextConversion.Translate("U ovoj verziji programa komunikacija je fiksna, ali postoji mogućnost promene modifikacijom ključeva") & " TestEsdc " & TextConversion.Translate("i") & " TestVsdc " & TextConversion.Translate("na vrednosti") & " True " & TextConversion.Translate("(omogućiti) ili") & " False " & TextConversion.Translate("(zabraniti) u konfiguracionoj datoteci ") & AppSettings.ConfigFileName & TextConversion.Translate(TrialLimitationMsg) &
                        Environment.NewLine & Environment.NewLine & TextConversion.Translate("Ako ne posedujete konačnu verziju programa, možete ga preuzeti sa naše internet stranice") & " (www.vendor-site.example), " & TextConversion.Translate("a za registracioni ključ kontaktirajte nas."),
                        TextConversion.Translate("Informacija o probnoj verziji"),
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

        IsLoaded = True

    End Sub

    ''' <summary>
    ''' All three fields must be empty for the demo set to be applied. Demo values are never mixed
    ''' with user-entered ones.
    ''' </summary>
    Private Sub SetOwnVirtual()

        If TxtVirtual.Text = "" And
           TxtCert.Text = "" And
           TxtPac.Text = "" Then

            TxtVirtual.Text = AppSettings.VsdcDemoLink

            TxtCert.Text = AppSettings.CertDemo

            TxtPac.Text = AppSettings.PacDemo

        End If

    End Sub
    ''' <summary>
    ''' Applies the current AppSettings colours to the form panels and buttons. MainForeColor is not
    ''' used here. The colour combo handler calls this after every preview change.
    ''' </summary>
    Private Sub SetColors()

        BackColor = AppSettings.WorkPanelColor
        PanelNaslov.BackColor = AppSettings.MainBackgrColor
        PanelBtns.BackColor = AppSettings.MainBackgrColor
        PanelLeft.BackColor = AppSettings.MainBackgrColor
        PanelRight.BackColor = AppSettings.MainBackgrColor
        PanelMidle.BackColor = AppSettings.MainBackgrColor
        BtnSave.BackColor = AppSettings.ButtonBackColor
        BtnSave.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        BtnExit.BackColor = AppSettings.ButtonBackColor
        BtnExit.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor

    End Sub

    ''' <summary>
    ''' Rebuilds all captions, the colour profile names and the tooltips in the current language. It
    ''' runs again on every language change.
    ''' </summary>
    Private Sub SetLetters()

        Text = TextConversion.Translate("Podešavanje")
        CommLabel.Text = TextConversion.Translate("Podešavanje komunikacija")
        FolderLabel.Text = TextConversion.Translate("Podešavanje mapa (foldera)")
        LangLabel.Text = TextConversion.Translate("Slova")
        SetColorLabel.Text = TextConversion.Translate("Šeme boja")
        lpfrLabel.Text = TextConversion.Translate("L-PFR")
        vpfrLabel.Text = TextConversion.Translate("V-PFR")
        sertLabel.Text = TextConversion.Translate("Sert.")
        pakLabel.Text = TextConversion.Translate("PAK")
        CheckVsdc.Text = TextConversion.Translate("Koristim V-PFR")
        inputPathLabel.Text = TextConversion.Translate("Ulazni put")
        outputPathLabel.Text = TextConversion.Translate("Izlazni put")
        xmlFormatLabel.Text = "XML " & TextConversion.Translate("format")
        xmlDesLabel.Text = TextConversion.Translate("Podrazumevana izlazna datoteka može biti u") & " JSON, " & TextConversion.Translate("ili") & " XML; " & TextConversion.Translate("formatu, dok njena ekstenzija je uvek") & " TXT"
        pickInputButton.Text = TextConversion.Translate("Izaberi...")
        pickOutputButton.Text = TextConversion.Translate("Izaberi...")

        ' Držimo eventualni trenutni izbor korisnika

        Dim SelectedColorProfileIndex As Integer = 0

        ' Clearing the items drops the selection, so the index is saved here and restored after
        ' the list is refilled.
        If ColorSchemeProfileComboBox.SelectedIndex > -1 Then SelectedColorProfileIndex = ColorSchemeProfileComboBox.SelectedIndex

        ColorSchemeProfileComboBox.Items.Clear()

        Dim ItemName_ As String

        ' Prevodimo imena profila i vraćamo ComboBox

        For i As Integer = 0 To ColorProfileArray.GetLength(0) - 1

            ' Rows 0, 1 and 5 onwards go through Translate, while rows 2 to 4 are added as
            ' written. For example, row 0 "Bez promene" is translated, but row 3 "Barbie" is not.
            If i > 4 Or i < 2 Then

                ItemName_ = TextConversion.Translate(ColorProfileArray(i, 0))

            Else

                ItemName_ = ColorProfileArray(i, 0)

            End If

            ColorSchemeProfileComboBox.Items.Add(ItemName_)

        Next

        ' Restoring the index raises the colour handler again. The same profile is reapplied, or
        ' the snapshot is restored when the index is 0.
        If ColorSchemeProfileComboBox.Items.Count > 0 Then ColorSchemeProfileComboBox.SelectedIndex = SelectedColorProfileIndex

        BtnSave.Text = TextConversion.Translate("Zapamti")
        BtnExit.Text = TextConversion.Translate("Odustani")

        ToolTip.SetToolTip(TxtLocal, TextConversion.Translate("Put do lokalnog fiskalnog procesora"))
        ToolTip.SetToolTip(TxtVirtual, TextConversion.Translate("Put do Virtuelnog fiskalnog procesora"))
        ToolTip.SetToolTip(TxtCert, TextConversion.Translate("Naziv vašeg sertifikata za virtuelni fiskalni procesor"))
        ToolTip.SetToolTip(TxtPac, TextConversion.Translate("Pak za virtuelni fiskalni procesor"))
        ToolTip.SetToolTip(CheckVsdc, TextConversion.Translate("Izaberite,  ako imate pravo koristiti virtualni fiskalni procesor"))
        ToolTip.SetToolTip(TxtIn, TextConversion.Translate("Put do foldera u koji smeštate zahteve za fiskalizaciju"))
        ToolTip.SetToolTip(TxtOut, TextConversion.Translate("Put do foldera u koji se vraćaju rezultati fiskalizacije"))
        ToolTip.SetToolTip(CheckXml, TextConversion.Translate("Odgovor na XML format"))
        ToolTip.SetToolTip(BtnSave, TextConversion.Translate("Zapamti podatke"))
        ToolTip.SetToolTip(BtnExit, TextConversion.Translate("Zatvori bez pamćenja promena"))
        ToolTip.SetToolTip(LangComboBox, TextConversion.Translate("Izbor slova"))
        ToolTip.SetToolTip(ColorSchemeProfileComboBox, TextConversion.Translate("Izaberite boju aplikacije iz unapred definisanih šema boja."))

    End Sub

    ''' <summary>
    ''' Copies the snapshot fields back into AppSettings without redrawing. Callers that need the
    ''' form repainted call SetColors afterwards.
    ''' </summary>
    Private Sub ResetDefaultColorScheme()

        AppSettings.MainBackgrColor = DefaultMainBackgrColor
        AppSettings.WorkPanelColor = DefaultWorkPanelColor
        AppSettings.MainForeColor = DefaultMainForeColor
        AppSettings.ButtonBackColor = DefaultButtonBackColor
        AppSettings.ButtonMouseOverBackColor = DefaultButtonMouseOverBackColor

    End Sub

    ''' <summary>
    ''' Checking the box makes the three V-PFR fields editable only when TestVsdc is on. Otherwise
    ''' only their background changes and the read-only state set in Shown stays. Unchecking always
    ''' locks them and refills demo values if all three are empty.
    ''' </summary>
    Private Sub CheckVsdc_CheckedChanged(sender As Object, e As EventArgs) Handles CheckVsdc.CheckedChanged

        If CheckVsdc.Checked = True Then

            If AppSettings.TestVsdc = True Then

                TxtVirtual.ReadOnly = False
                TxtCert.ReadOnly = False
                TxtPac.ReadOnly = False

                TxtVirtual.BackColor = Color.White
                TxtCert.BackColor = Color.White
                TxtPac.BackColor = Color.White

            Else

                ' U šabloni, znači NE

                TxtVirtual.BackColor = Color.Gainsboro
                TxtCert.BackColor = Color.Gainsboro
                TxtPac.BackColor = Color.Gainsboro

            End If

            ' He, he, ovo je i dalje samo probna verzija programa i šta god vi uradite neće biti reči o korišćenju neovlašćene računarske opreme

            If IsVpftCertInstallWarningTriggered = False And IsLoaded = True Then

                Dim AddMsg As String

                If AppSettings.TestVsdc = True Then

                    AddMsg = TextConversion.Translate("Ukoliko želite da koristite sopstvena podešavanja, popunite polje V-PFR obrasca u skladu sa podacima koji ste dobili od Poreske Uprave. ") & TextConversion.Translate(TrialLimitationMsg)

                Else

                    AddMsg = TextConversion.Translate("Ukoliko želite da koristite sopstvena podešavanja, prvo promenite vrednost ključa") & " TestVsdc " & TextConversion.Translate("na") & " True " & TextConversion.Translate("u datoteci ") & AppSettings.ConfigFileName & TextConversion.Translate(TrialLimitationMsg)

                End If

                MessageBox.Show(TextConversion.Translate("Za korišćenje V-PFR morate posedovati i instalirati digitalni sertifikat (bezbednosni element) koji izdaje Poreska Uprava. ") &
                                Environment.NewLine & Environment.NewLine & TextConversion.Translate("Ako želite da koristite naša podrazumevana podešavanja u svrhu testiranja, kontaktirajte nas da bismo instalirali naš test sertifikat, inače V-PFR neće raditi.") &
                                Environment.NewLine & Environment.NewLine & AddMsg, TextConversion.Translate("Informacija o korišćenju V-PFR"),
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

                IsVpftCertInstallWarningTriggered = True

                ' This blocks the UI thread for half a second after the dialog is dismissed.
                System.Threading.Thread.Sleep(500)

            End If

        Else

            TxtVirtual.ReadOnly = True
            TxtCert.ReadOnly = True
            TxtPac.ReadOnly = True

            TxtVirtual.BackColor = Color.Gainsboro
            TxtCert.BackColor = Color.Gainsboro
            TxtPac.BackColor = Color.Gainsboro

            SetOwnVirtual()

        End If

    End Sub

    ''' <summary>
    ''' Colours change in AppSettings immediately as a preview. FormClosing reverts them to the
    ''' snapshot unless a Save went through.
    ''' </summary>
    Private Sub ColorSchemeProfileComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ColorSchemeProfileComboBox.SelectedIndexChanged

        ' Index 0, and -1 while SetLetters clears the list, both restore the snapshot. For
        ' example, index 1 sets MainBackgrColor to #000000 and WorkPanelColor to #FFFFFF, parsed
        ' by ColorTranslator.FromHtml.
        Dim ProfileIndex_ As Integer = ColorSchemeProfileComboBox.SelectedIndex

        If ProfileIndex_ > 0 Then

            ' "Bez promene" implicira 0 i default boje

            AppSettings.MainBackgrColor = ColorTranslator.FromHtml(ColorProfileArray(ProfileIndex_, 1))
            AppSettings.WorkPanelColor = ColorTranslator.FromHtml(ColorProfileArray(ProfileIndex_, 2))
            AppSettings.MainForeColor = ColorTranslator.FromHtml(ColorProfileArray(ProfileIndex_, 3))
            AppSettings.ButtonBackColor = ColorTranslator.FromHtml(ColorProfileArray(ProfileIndex_, 4))
            AppSettings.ButtonMouseOverBackColor = ColorTranslator.FromHtml(ColorProfileArray(ProfileIndex_, 5))

        Else

            ResetDefaultColorScheme()

        End If

        SetColors()

    End Sub

    Private Sub LangComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LangComboBox.SelectedIndexChanged

        ' The language change takes effect in memory at once. FormClosing puts DefaultLangIndex
        ' back unless a Save went through.
        AppSettings.LanguageIndex = LangComboBox.SelectedIndex

        SetLetters()

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        ' Colour and language are stored before the field checks, so they persist even when the
        ' checks below stop the save; they become the values that closing without Save restores.
        If ColorSchemeProfileComboBox.SelectedIndex > 0 Then

            ' Persisting goes through AppSettings only for a real profile. With "Bez promene", the
            ' previous snapshot is written back into AppSettings instead.
            AppSettings.SetColorsInAppConfig()

        Else

            ResetDefaultColorScheme()

        End If

        ' SetNewLanguage is called only when the index differs from the last snapshot, so saving
        ' twice with the same language calls it only once.
        If DefaultLangIndex <> AppSettings.LanguageIndex Then

            AppSettings.SetNewLanguage()

        End If

        ' Refreshing the snapshot here means that a later Cancel or close restores these
        ' just-saved colours and language, not the ones from when the form opened.
        DefaultMainBackgrColor = AppSettings.MainBackgrColor
        DefaultWorkPanelColor = AppSettings.WorkPanelColor
        DefaultMainForeColor = AppSettings.MainForeColor
        DefaultButtonBackColor = AppSettings.ButtonBackColor
        DefaultButtonMouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        DefaultLangIndex = AppSettings.LanguageIndex

        ' Check if TextBox empty

        Dim HasInvalidField = False

        ' Only the set of fields in use is required. Without V-PFR, only L-PFR must be filled.
        ' With V-PFR, all three V-PFR fields must be filled and L-PFR is not checked. Pink marks a
        ' failing field and white clears an earlier mark.
        If CheckVsdc.Checked = False Then

            TxtVirtual.BackColor = Color.Gainsboro
            TxtCert.BackColor = Color.Gainsboro
            TxtPac.BackColor = Color.Gainsboro

            If TxtLocal.Text = "" Then

                TxtLocal.BackColor = Color.Pink
                HasInvalidField = True

            Else

                TxtLocal.BackColor = Color.White

            End If

        Else

            If TxtVirtual.Text = "" Then

                TxtVirtual.BackColor = Color.Pink
                HasInvalidField = True

            Else

                TxtVirtual.BackColor = Color.White

            End If


            If TxtCert.Text = "" Then

                TxtCert.BackColor = Color.Pink
                HasInvalidField = True

            Else

                TxtCert.BackColor = Color.White

            End If

            If TxtPac.Text = "" Then

                TxtPac.BackColor = Color.Pink
                HasInvalidField = True

            Else

                TxtPac.BackColor = Color.White

            End If

        End If

        ' The input and output folders must both be non-empty and must not be the same text.
        ' Identical paths mark both boxes pink.
        If TxtIn.Text = "" Or TxtIn.Text = TxtOut.Text Then

            TxtIn.BackColor = Color.Pink
            HasInvalidField = True

        Else

            TxtIn.BackColor = Color.White

        End If

        If TxtOut.Text = "" Or TxtOut.Text = TxtIn.Text Then

            TxtOut.BackColor = Color.Pink
            HasInvalidField = True

        Else

            TxtOut.BackColor = Color.White

        End If

        ' The form stays open for correction, with isSaved still False. A close at this point
        ' still rolls back the in-memory language, but colours only go back to the snapshot that
        ' was just refreshed.
        If HasInvalidField = True Then Exit Sub

        ' Set before any Close call below, so FormClosing keeps the DialogResult chosen here and
        ' skips the rollback.
        isSaved = True

        ' All eight values must equal the load-time snapshot to skip the write. Changing only the
        ' XML box, for example, is enough to write the row.
        If DefaultTxtLocal = TxtLocal.Text _
        And DefaultTxtVirtual = TxtVirtual.Text _
        And DefaultTxtCert = TxtCert.Text _
        And DefaultTxtPac = TxtPac.Text _
        And DefaultTxtIn = TxtIn.Text _
        And DefaultTxtOut = TxtOut.Text _
        And DefaultVirtChkBox = CheckVsdc.Checked _
        And DefaultXmlChkBox = CheckXml.Checked Then

            DialogResult = DialogResult.Cancel

            Close()

            Exit Sub

        End If

        Try

            ' The hash taken before the write is compared with the hash taken after it, to tell
            ' whether the database file on disk actually changed.
            Dim DatabaseFileHash As Byte() = SecurityOperations.GetFileHash(AppSettings.EsirDbFileName)

            ' The table is queried again instead of reusing the load result, so the
            ' update-or-insert choice reflects the current table.
            Db.ExecQuery("SELECT * FROM MidlSettings")

            If Db.RecordCount > 0 Then

                ' Only the first row's Id is updated, so with several rows only that one changes.
                Dim currentId As Integer = Db.DBDT(0)("Id")

                Dim query As String = ""

                query &= "UPDATE MidlSettings SET "

                ' Doubling single quotes keeps a quote inside the text from ending the SQL
                ' literal. For example, C:\a'b is written as C:\a''b.
                query &= "VSDC = '" & TxtVirtual.Text.Replace("'", "''") & "', "

                query &= "ESDC = '" & TxtLocal.Text.Replace("'", "''") & "', "

                query &= "CERT = '" & TxtCert.Text.Replace("'", "''") & "', "

                query &= "PAC = '" & TxtPac.Text.Replace("'", "''") & "', "

                query &= "INFOLDER = '" & TxtIn.Text.Replace("'", "''") & "', "

                query &= "OUTFOLDER = '" & TxtOut.Text.Replace("'", "''") & "', "

                If CheckVsdc.Checked = True Then

                    query &= "ISVSDC = '1', "

                Else

                    query &= "ISVSDC = '0', "

                End If

                If CheckXml.Checked = True Then

                    query &= "XML = '1' "

                Else

                    query &= "XML = '0' "

                End If

                query &= "WHERE Id = " & currentId & ";"

                Db.ExecQuery(query)

            Else

                Dim query As String = ""

                ' The column order here must match the order of the values appended below: VSDC,
                ' ESDC, CERT, PAC, INFOLDER, OUTFOLDER, ISVSDC, XML.
                query &= "INSERT INTO MidlSettings ( VSDC, ESDC, CERT, PAC, INFOLDER, OUTFOLDER, ISVSDC, XML ) VALUES ('"

                query &= TxtVirtual.Text.Replace("'", "''") & "', '"

                query &= TxtLocal.Text.Replace("'", "''") & "', '"

                query &= TxtCert.Text.Replace("'", "''") & "', '"

                query &= TxtPac.Text.Replace("'", "''") & "', '"

                query &= TxtIn.Text.Replace("'", "''") & "', '"

                query &= TxtOut.Text.Replace("'", "''") & "', "

                If CheckVsdc.Checked = True Then

                    query &= "'1', "

                Else

                    query &= "'0', "

                End If

                If CheckXml.Checked = True Then

                    query &= "'1' "

                Else

                    query &= "'0' "

                End If


                query &= " );"

                Db.ExecQuery(query)

            End If

            ' An identical hash after the write yields Abort, and a changed hash yields OK, so the
            ' caller can act only when the file really changed.
            If DatabaseFileHash.SequenceEqual(SecurityOperations.GetFileHash(AppSettings.EsirDbFileName)) Then

                ' M-DB nije promenjen (zaštita od zloupotrebe istog računa)

                DialogResult = DialogResult.Abort

            Else

                ' M-DB je promenjen (možda i sa originalnim vrednostima što nije problem)

                DialogResult = DialogResult.OK

            End If

        Catch ex As Exception

            ' Any failure in hashing or in the queries also yields Abort. isSaved is already True,
            ' so FormClosing keeps this result.
            DialogResult = DialogResult.Abort

        End Try

        ' Every path that passes validation ends here, except the no-change path, which has
        ' already closed the form.
        Close()

    End Sub
    ''' <summary>
    ''' A thin wrapper that returns whatever Maintenance.PickFolderBrowserDialog returns for the
    ''' given starting folder.
    ''' </summary>
    Public Function PickFolder(Optional DefaultFolder As String = "") As String

        Return Maintenance.PickFolderBrowserDialog(DefaultFolder)

    End Function

    Private Sub pickInputButton_Click(sender As Object, e As EventArgs) Handles pickInputButton.Click
        ' Pick IN folder

        Dim PFolder As String = Maintenance.PickFolderBrowserDialog(TxtIn.Text)

        ' An empty result leaves the current path unchanged.
        If PFolder <> "" Then

            TxtIn.Text = PFolder

        End If
    End Sub

    Private Sub pickOutputButton_Click(sender As Object, e As EventArgs) Handles pickOutputButton.Click
        ' Pick OUT folder

        Dim PFolder As String = Maintenance.PickFolderBrowserDialog(TxtOut.Text)

        ' An empty result leaves the current path unchanged.
        If PFolder <> "" Then

            TxtOut.Text = PFolder

        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including the Close calls in Save. Unless a Save went through it
    ''' restores the language and colour snapshot and forces Cancel.
    ''' </summary>
    Private Sub SettingsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Only the in-memory language index and colours are restored here. A close after a
        ' successful Save keeps the DialogResult that Save chose.
        If isSaved = False Then

            'Rollback option on form closing and font update on initial value

            AppSettings.LanguageIndex = DefaultLangIndex

            ResetDefaultColorScheme()

            DialogResult = DialogResult.Cancel

        End If

    End Sub

    ''' <summary>
    ''' Closing here goes through FormClosing, which rolls back the previews and sets Cancel because
    ''' isSaved is still False.
    ''' </summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

End Class
