''' <summary>
''' Shows the article catalogue from MidlDatabaseDataSet.Sifar in a grid through SifarBindingSource.
''' The user can narrow it by code, bar code or name, and each keystroke re-queries the table
''' adapter and replaces the table's rows. New and changed articles are entered in a modeless
''' SifarAdd window, which calls back PromeniArt to write the row and save it, while delete removes
''' the current row and saves at once. FromMan, read when the form is shown, picks between two
''' modes: choosing an article for the ManualniRacun in Par, or importing and exporting the
''' catalogue as separator-delimited text. Export writes the columns after the ID in the same order
''' that import reads them back.
''' </summary>
Public Class SifarShow

    ''' <summary>
    ''' Handed to each SifarAdd window opened for a new or changed article; this form only passes it
    ''' on.
    ''' </summary>
    Public Tarifs As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Receives the picked article in BtnDodaj_Click, so it has to be set whenever FromMan is True.
    ''' </summary>
    Public Par As ManualniRacun
    ''' <summary>
    ''' Must be set before the form is shown, because SifarShow_Shown reads it once to choose which
    ''' buttons appear.
    ''' </summary>
    Public FromMan As Boolean = False
    ''' <summary>
    ''' The current culture's decimal separator. PutToDatabase rewrites both '.' and ',' in imported
    ''' prices to it before CDbl, so a price written as 12.50 or as 12,50 reads as 12.5 under either
    ''' culture.
    ''' </summary>
    Dim sep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    Private Sub SifarShow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads all articles, unfiltered, into the table the grid is bound to.
        Me.SifarTableAdapter.Fill(Me.MidlDatabaseDataSet.Sifar)

    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub TxtPoSifra_TextChanged(sender As Object, e As EventArgs) Handles TxtPoSifra.TextChanged
        Try
            ' An empty box shows all rows again. CInt throws on non-numeric text (a paste) and the
            ' exception is swallowed.
            If Me.TxtPoSifra.Text = "" Then
                Me.SifarTableAdapter.Fill(Me.MidlDatabaseDataSet.Sifar)
            Else
                ' The same table is refilled, so this search replaces the result of any other
                ' search box rather than narrowing it.
                Me.SifarTableAdapter.PoSifra(Me.MidlDatabaseDataSet.Sifar, CInt(Me.TxtPoSifra.Text))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtPoBarcode_TextChanged(sender As Object, e As EventArgs) Handles TxtPoBarcode.TextChanged
        Try
            ' Runs on each change of the text, so every typed character is a database query; a
            ' failure leaves the grid as it was.
            Me.SifarTableAdapter.PoBarcode(Me.MidlDatabaseDataSet.Sifar, Me.TxtPoBarcode.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtPoNaziv_TextChanged(sender As Object, e As EventArgs) Handles TxtPoNaziv.TextChanged
        Try
            ' Like the bar-code search, this refills the table on each change and ignores errors.
            Me.SifarTableAdapter.PoNaziv(Me.MidlDatabaseDataSet.Sifar, Me.TxtPoNaziv.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called back by SifarAdd with the edited fields. Columns are set by position: 1 bar code, 2
    ''' name, 3 unit, 4 price, 5 tax labels, 6 description. Column 0 is the ID and is not set here.
    ''' Both branches write to the database at once through Update.
    ''' </summary>
    Public Sub PromeniArt(id As Integer, Gtin As String, Naziv As String, Jmere As String, Jcena As Double, Labels As String, Opis As String, IsNew As Boolean)
        If IsNew Then
            ' AddNew appends a row in edit state; its values reach the table only after the
            ' EndEdit below.
            Dim drv As DataRowView = CType(SifarBindingSource.AddNew(), DataRowView)
            drv(1) = Gtin
            drv(2) = Naziv
            drv(3) = Jmere
            drv(4) = Jcena
            drv(5) = Labels
            drv(6) = Opis

            ' The new row itself is committed and the list drawn again: under Mono the binding
            ' source's EndEdit commits only its current row, not always the new one, and the grid
            ' shows a committed new row twice.
            drv.EndEdit()
            SifarTableAdapter.Update(MidlDatabaseDataSet.Sifar)
            SifarBindingSource.ResetBindings(False)
        Else
            ' Here id is the article's ID column. SifarAdd is shown modelessly, so a search typed
            ' meanwhile may have refilled the table without the article; then all rows are read again.
            If SifarBindingSource.Find("ID", id) < 0 Then SifarTableAdapter.Fill(MidlDatabaseDataSet.Sifar)
            ' This Find runs after any refill, so the index points into the list as it is now.
            Dim drv As DataRowView = CType(SifarBindingSource(SifarBindingSource.Find("ID", id)), DataRowView)
            drv(1) = Gtin
            drv(2) = Naziv
            drv(3) = Jmere
            drv(4) = Jcena
            drv(5) = Labels
            drv(6) = Opis
            ' Commits the pending edit on the current row before Update writes the changed row
            ' back.
            SifarBindingSource.EndEdit()
            SifarTableAdapter.Update(MidlDatabaseDataSet.Sifar)
        End If

    End Sub

    Private Sub TxtPoSifra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPoSifra.KeyPress
        ' Only digits and backspace get through, which keeps the CInt in the search
        ' handler mostly from failing.
        Dim re As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[0-9]")
        'accept backspace
        If e.KeyChar = ControlChars.Back Then
            Exit Sub
        End If
        ' Matches finds one hit for a digit and none for anything else; setting Handled drops the
        ' character before it reaches the box.
        If re.Matches(e.KeyChar.ToString).Count <> 1 Then
            e.Handled = True
        End If
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        ' With an empty list there is no current row to remove, so nothing is asked.
        If SifarBindingSource.Count > 0 Then
            If TransMessageBox.Show("Da li ste sigurni da želite izbrisati izabrani artikal?", "Napomena", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' RemoveCurrent marks the selected row deleted, and the Update that follows sends
                ' the delete to the database; answering No leaves both untouched.
                SifarBindingSource.RemoveCurrent()
                SifarTableAdapter.Update(MidlDatabaseDataSet.Sifar)
            End If
        End If
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ' The window is shown modelessly, so this form stays usable and the article is saved only
        ' when SifarAdd calls PromeniArt.
        Dim ad As New SifarAdd
        ad.Par = Me
        ad.IsNew = True
        ad.Tarifs = Tarifs
        ad.Show()
    End Sub

    Private Sub BtnPromeni_Click(sender As Object, e As EventArgs) Handles BtnPromeni.Click
        PromenaArtikla()
    End Sub


    Private Sub PromenaArtikla()
        If SifarBindingSource.Count > 0 Then
            Dim prom As New SifarAdd
            prom.Par = Me
            prom.IsNew = False
            ' The article's ID is what PromeniArt later looks the row up by, since a search while
            ' the edit window is open can move the row in the list.
            prom.ID = SifarBindingSource.Current(0)
            ' Null columns are skipped, leaving the SifarAdd property at whatever default it has.
            If Not IsDBNull(SifarBindingSource.Current(1)) Then prom.Barcode = SifarBindingSource.Current(1)
            If Not IsDBNull(SifarBindingSource.Current(2)) Then prom.Naziv = SifarBindingSource.Current(2)
            If Not IsDBNull(SifarBindingSource.Current(3)) Then prom.Jmere = SifarBindingSource.Current(3)
            If Not IsDBNull(SifarBindingSource.Current(4)) Then prom.Jcena = SifarBindingSource.Current(4)
            If Not IsDBNull(SifarBindingSource.Current(5)) Then prom.Labels = SifarBindingSource.Current(5)
            If Not IsDBNull(SifarBindingSource.Current(6)) Then prom.Opis = SifarBindingSource.Current(6)
            prom.Tarifs = Tarifs
            prom.Show()
        End If
    End Sub

    Private Sub DataArtikle_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataArtikle.CellDoubleClick
        PromenaArtikla()
    End Sub

    Private Sub SifarShow_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        SetColors()

        ' With language index 0 the New button's font is cut to 92.5%, so a 10 pt font becomes
        ' 9.25 pt.
        If AppSettings.LanguageIndex = 0 Then
            BtnNew.Font = New Font(BtnNew.Font.FontFamily, CSng(BtnNew.Font.Size * 0.925))
        End If
        ' Each caption, header and tooltip below is passed through TextConversion.Translate.
        Me.Text = TextConversion.Translate("Šifarnik artikala", Nothing)
        TitleLabel.Text = TextConversion.Translate("Šifarnik artikala", Nothing)
        SifSearchLabel.Text = TextConversion.Translate("Pretraga po šifri", Nothing)
        BarCodeSearchLabel.Text = TextConversion.Translate("Pretraga po bar-kodu", Nothing)
        NameSearchLabel.Text = TextConversion.Translate("Pretraga po nazivu", Nothing)
        DataArtikle.Columns(0).HeaderText = TextConversion.Translate("Šifra", Nothing)
        DataArtikle.Columns(1).HeaderText = TextConversion.Translate("Bar-kod", Nothing)
        DataArtikle.Columns(2).HeaderText = TextConversion.Translate("Naziv", Nothing)
        DataArtikle.Columns(3).HeaderText = TextConversion.Translate("Jedin. mere", Nothing)
        DataArtikle.Columns(4).HeaderText = TextConversion.Translate("Jedin. cena", Nothing)
        DataArtikle.Columns(5).HeaderText = TextConversion.Translate("Poreske oznake", Nothing)
        ' Buttons translate their own designer text rather than a literal.
        BtnDodaj.Text = TextConversion.Translate(BtnDodaj.Text, Nothing)
        BtnNew.Text = TextConversion.Translate(BtnNew.Text, Nothing)
        BtnPromeni.Text = TextConversion.Translate(BtnPromeni.Text, Nothing)
        BtnDelete.Text = TextConversion.Translate(BtnDelete.Text, Nothing)
        BtnExit.Text = TextConversion.Translate(BtnExit.Text, Nothing)
        LabelSep.Text = TextConversion.Translate(LabelSep.Text, Nothing)
        BtnImport.Text = TextConversion.Translate(BtnImport.Text, Nothing)
        BtnExport.Text = TextConversion.Translate(BtnExport.Text, Nothing)

        ToolTip.SetToolTip(Me.TxtPoSifra, TextConversion.Translate("Traži po šifri artikla", Nothing))
        ToolTip.SetToolTip(Me.TxtPoBarcode, TextConversion.Translate("Traži po barkodu artikla", Nothing))
        ToolTip.SetToolTip(Me.TxtPoNaziv, TextConversion.Translate("Traži po nazivu artikla", Nothing))
        ToolTip.SetToolTip(Me.BtnDodaj, TextConversion.Translate("Dodaj izabrani artikal na račun", Nothing))
        ToolTip.SetToolTip(Me.BtnNew, TextConversion.Translate("Upiši novi artikal", Nothing))
        ToolTip.SetToolTip(Me.BtnPromeni, TextConversion.Translate("Promeni podatke izabranog artikla", Nothing))
        ToolTip.SetToolTip(Me.BtnDelete, TextConversion.Translate("Briši izabrani artikal", Nothing))
        ToolTip.SetToolTip(Me.BtnExit, TextConversion.Translate("Zatvaraj", Nothing))
        ' The word Import and the opening parenthesis are kept as they are; only the rest is
        ' translated.
        ToolTip.SetToolTip(Me.BtnImport, "Import (" & TextConversion.Translate("uvoz) artikala iz posebne tekst datoteke", Nothing))
        ToolTip.SetToolTip(Me.BtnExport, "Export (" & TextConversion.Translate("izvoz) artikala u tekstualnu datoteku", Nothing))
        ToolTip.SetToolTip(Me.TxtSeparator, TextConversion.Translate("Za Uvoz i Izvoz datoteke artikala koristi se ovaj karakter kao separator podataka.", Nothing))
        ' When opened from a manual receipt, only picking is offered; otherwise import, export and
        ' the separator box appear instead of the pick button.
        If FromMan Then
            BtnDodaj.TabStop = True
            BtnDodaj.Visible = True
            BtnDodaj.Enabled = True
            BtnImport.TabStop = False
            BtnImport.Visible = False
            BtnImport.Enabled = False
            BtnExport.TabStop = False
            BtnExport.Visible = False
            BtnExport.Enabled = False
            ' Hidden and read-only, so the separator cannot be changed in this mode.
            TxtSeparator.ReadOnly = True
            TxtSeparator.Visible = False
            LabelSep.Visible = False
        Else
            BtnDodaj.TabStop = False
            BtnDodaj.Visible = False
            BtnDodaj.Enabled = False
            BtnImport.TabStop = True
            BtnImport.Visible = True
            BtnImport.Enabled = True
            BtnExport.TabStop = True
            BtnExport.Visible = True
            BtnExport.Enabled = True
            TxtSeparator.ReadOnly = False
            TxtSeparator.Visible = True
            LabelSep.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Colours are read from AppSettings each time the form is shown.
    ''' </summary>
    Private Sub SetColors()
        Me.BackColor = AppSettings.WorkPanelColor
        Me.PanelNaslov.BackColor = AppSettings.MainBackgrColor
        Me.PanelBtns.BackColor = AppSettings.MainBackgrColor

        Me.BtnDodaj.BackColor = AppSettings.ButtonBackColor
        Me.BtnDodaj.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor

        Me.BtnNew.BackColor = AppSettings.ButtonBackColor
        Me.BtnNew.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Me.BtnPromeni.BackColor = AppSettings.ButtonBackColor
        Me.BtnPromeni.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Me.BtnDelete.BackColor = AppSettings.ButtonBackColor
        Me.BtnDelete.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor

        Me.BtnExit.BackColor = AppSettings.ButtonBackColor
        Me.BtnExit.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor

        Me.BtnImport.BackColor = AppSettings.ButtonBackColor
        Me.BtnImport.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
        Me.BtnExport.BackColor = AppSettings.ButtonBackColor
        Me.BtnExport.FlatAppearance.MouseOverBackColor = AppSettings.ButtonMouseOverBackColor
    End Sub

    Private Sub BtnDodaj_Click(sender As Object, e As EventArgs) Handles BtnDodaj.Click
        ' Hands the current row's bar code, name, unit, price and tax labels to Par. Null columns
        ' become an empty string or 0.0, the description is not passed, and the form closes after
        ' the hand-over.
        If SifarBindingSource.Count > 0 Then
            Dim gtin As String = ""
            Dim naziv As String = ""
            Dim jm As String = ""
            Dim jc As Double = 0.0
            Dim labe As String = ""

            If Not IsDBNull(SifarBindingSource.Current(1)) Then gtin = SifarBindingSource.Current(1)
            If Not IsDBNull(SifarBindingSource.Current(2)) Then naziv = SifarBindingSource.Current(2)
            If Not IsDBNull(SifarBindingSource.Current(3)) Then jm = SifarBindingSource.Current(3)
            If Not IsDBNull(SifarBindingSource.Current(4)) Then jc = SifarBindingSource.Current(4)
            If Not IsDBNull(SifarBindingSource.Current(5)) Then labe = SifarBindingSource.Current(5)
            Par.AddArtFromList(gtin, naziv, jm, jc, labe)
            Me.Close()
        End If
    End Sub


    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ' An empty separator stops the export, and the pink box is the only signal.
        If TxtSeparator.Text = "" Then
            TxtSeparator.BackColor = Color.Pink
            Exit Sub
        End If

        ' Refilling drops any active search, so the whole catalogue is exported and not just the
        ' rows the grid was showing.
        SifarTableAdapter.Fill(MidlDatabaseDataSet.Sifar)

        If SifarBindingSource.Count > 0 Then
            ' The loop walks the binding source's current position from the first row, so the grid
            ' selection ends on the last row.
            SifarBindingSource.MoveFirst()
            Dim dataX As New List(Of String)
            For i As Integer = 0 To SifarBindingSource.Count - 1
                Dim s As String = ""
                ' Fields are written in column order 1 to 6 with the ID left out, the same order
                ' PutToDatabase reads them back. The price goes through ToString, so it is written
                ' in the current culture's format.
                s = s & SifarBindingSource.Current(1).ToString() & Me.TxtSeparator.Text
                s = s & SifarBindingSource.Current(2).ToString() & Me.TxtSeparator.Text
                s = s & SifarBindingSource.Current(3).ToString() & Me.TxtSeparator.Text
                s = s & SifarBindingSource.Current(4).ToString() & Me.TxtSeparator.Text
                s = s & SifarBindingSource.Current(5).ToString() & Me.TxtSeparator.Text
                s = s & SifarBindingSource.Current(6).ToString()
                dataX.Add(s)
                SifarBindingSource.MoveNext()
            Next

            ' Rows are gathered before the folder is asked for, so cancelling here discards them
            ' without writing anything.
            Dim FolderPath As String = Maintenance.PickFolderBrowserDialog("")
            If FolderPath = "" Then

                TransMessageBox.Show("Niste izabrali lokaciju mape za izvoz datoteke, zato eksport proces nije ostvaren.", "Neodabrana mapa", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Try

                ' The name carries a timestamp to the second in yyyyMMdd_HHmmss form, and its
                ' Sifarnik prefix matches the import dialog's filter.
                Dim FName As String = "Sifarnik_" & Date.Now.ToString("yyyyMMdd_HHmmss") & ".txt"
                ' False opens the file for overwriting rather than appending.
                Dim FileX As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FolderPath & "\" & FName, False)

                For Each row As String In dataX
                    FileX.WriteLine(row)
                Next
                FileX.Close()
                TransMessageBox.Show("Datoteka " & FName & Environment.NewLine & " je eksportovana u izabranu mapu.", "Eksport datoteke " & FName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                TransMessageBox.Show("Došlo je do greške tokom izvoza datoteke." & Environment.NewLine & Environment.NewLine & ex.Message, "Greška tokom eksporta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub


    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        ' Only files named Sifarnik*.txt are offered, which matches the names that export
        ' produces.
        OpenFileDialog.FileName = "Sifarnik*.txt"
        OpenFileDialog.Filter = "Sifarnik|Sifarnik*.txt"

        If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim PathName As String = IO.Path.GetDirectoryName(OpenFileDialog.FileName) & "/" & IO.Path.GetFileName(OpenFileDialog.FileName)
            If IO.File.Exists(PathName) Then

                Dim FReader As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(PathName)
                Dim data As New List(Of String)

                ' Peek returns -1 at end of file, so all lines, blank ones included, are collected
                ' before any is parsed.
                While FReader.Peek <> -1
                    Dim line As String = FReader.ReadLine()
                    data.Add(line)
                End While
                FReader.Close()
                ' An empty file adds nothing.
                If data.Count > 0 Then
                    PutToDatabase(data)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each line is split on the separator's first character. A line needs at least six fields: any
    ''' beyond the sixth are ignored, and shorter lines are skipped without a message.
    ''' </summary>
    Private Sub PutToDatabase(Items As List(Of String))
        For Each item As String In Items
            Dim splitter() As String = item.Split(CChar(Me.TxtSeparator.Text))
            If splitter.Length > 5 Then
                Dim gtin As String = splitter(0)
                Dim naziv As String = splitter(1)
                Dim jmere As String = splitter(2)
                Dim jcena As Double = 0.0
                Try
                    ' Example with '.' as the culture's separator: "1234,5" becomes "1234.5" and
                    ' CDbl gives 1234.5.
                    If splitter(3).Contains(".") Then splitter(3) = splitter(3).Replace(".", sep)
                    If splitter(3).Contains(",") Then splitter(3) = splitter(3).Replace(",", sep)
                    ' If the price does not parse, the user is told and the line is skipped.
                    jcena = CDbl(splitter(3))
                    ' Prices keep two decimals with halves rounded away from zero, so 12.3456 is
                    ' stored as 12.35.
                    jcena = Math.Round(jcena, 2, MidpointRounding.AwayFromZero)
                Catch ex As Exception
                    TransMessageBox.Show("Cena artikla " & naziv & " nije broj, artikal nije uvezen.", "Greška tokom uvoza", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Continue For
                End Try
                Dim labels As String = splitter(4)
                Dim opis As String = splitter(5)

                ' Each imported row is committed and written to the database on its own, before
                ' the next line is handled.
                Dim drv As DataRowView = CType(SifarBindingSource.AddNew(), DataRowView)
                drv(1) = gtin
                drv(2) = naziv
                drv(3) = jmere
                drv(4) = jcena
                drv(5) = labels
                drv(6) = opis

                drv.EndEdit()
                SifarTableAdapter.Update(MidlDatabaseDataSet.Sifar)
            End If
        Next
        ' The grid is redrawn once after all lines, for the same reason given in PromeniArt.
        SifarBindingSource.ResetBindings(False)
    End Sub

    Private Sub TxtSeparator_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSeparator.KeyPress
        ' Only these characters may be typed as the separator. Backspace is let through so the box
        ' can be cleared, and any other key is dropped.
        Dim re As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("[;@#$%&*/:]")

        'accept backspace
        If e.KeyChar = ControlChars.Back Then
            Exit Sub
        End If
        If re.Matches(e.KeyChar.ToString).Count <> 1 Then
            e.Handled = True
        End If
    End Sub

End Class
