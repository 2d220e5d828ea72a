<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SifarShow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SifarShow))
        Me.PanelNaslov = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.PanelBtns = New System.Windows.Forms.Panel()
        Me.LabelSep = New System.Windows.Forms.Label()
        Me.TxtSeparator = New System.Windows.Forms.TextBox()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.BtnImport = New System.Windows.Forms.Button()
        Me.BtnDodaj = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnPromeni = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.SifSearchLabel = New System.Windows.Forms.Label()
        Me.BarCodeSearchLabel = New System.Windows.Forms.Label()
        Me.NameSearchLabel = New System.Windows.Forms.Label()
        Me.TxtPoSifra = New System.Windows.Forms.TextBox()
        Me.TxtPoBarcode = New System.Windows.Forms.TextBox()
        Me.TxtPoNaziv = New System.Windows.Forms.TextBox()
        Me.DataArtikle = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GtinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NazivDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JmereDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JcenaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SifarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MidlDatabaseDataSet = New KasaMiddle.MidlDatabaseDataSet()
        Me.SifarTableAdapter = New KasaMiddle.MidlDatabaseDataSetTableAdapters.SifarTableAdapter()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelNaslov.SuspendLayout()
        Me.PanelBtns.SuspendLayout()
        CType(Me.DataArtikle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SifarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MidlDatabaseDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelNaslov
        '
        Me.PanelNaslov.BackColor = System.Drawing.Color.Black
        Me.PanelNaslov.Controls.Add(Me.TitleLabel)
        Me.PanelNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNaslov.ForeColor = System.Drawing.Color.White
        Me.PanelNaslov.Location = New System.Drawing.Point(0, 0)
        Me.PanelNaslov.Name = "PanelNaslov"
        Me.PanelNaslov.Size = New System.Drawing.Size(624, 55)
        Me.PanelNaslov.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(213, 9)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(191, 29)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Šifarnik artikala"
        '
        'PanelBtns
        '
        Me.PanelBtns.BackColor = System.Drawing.Color.Black
        Me.PanelBtns.Controls.Add(Me.LabelSep)
        Me.PanelBtns.Controls.Add(Me.TxtSeparator)
        Me.PanelBtns.Controls.Add(Me.BtnExport)
        Me.PanelBtns.Controls.Add(Me.BtnImport)
        Me.PanelBtns.Controls.Add(Me.BtnDodaj)
        Me.PanelBtns.Controls.Add(Me.BtnExit)
        Me.PanelBtns.Controls.Add(Me.BtnDelete)
        Me.PanelBtns.Controls.Add(Me.BtnPromeni)
        Me.PanelBtns.Controls.Add(Me.BtnNew)
        Me.PanelBtns.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtns.ForeColor = System.Drawing.Color.White
        Me.PanelBtns.Location = New System.Drawing.Point(0, 465)
        Me.PanelBtns.Name = "PanelBtns"
        Me.PanelBtns.Size = New System.Drawing.Size(624, 106)
        Me.PanelBtns.TabIndex = 1
        '
        'LabelSep
        '
        Me.LabelSep.AutoSize = True
        Me.LabelSep.Location = New System.Drawing.Point(300, 68)
        Me.LabelSep.Name = "LabelSep"
        Me.LabelSep.Size = New System.Drawing.Size(64, 16)
        Me.LabelSep.TabIndex = 5
        Me.LabelSep.Text = "Separator"
        Me.LabelSep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSeparator
        '
        Me.TxtSeparator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSeparator.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeparator.Location = New System.Drawing.Point(270, 60)
        Me.TxtSeparator.MaxLength = 1
        Me.TxtSeparator.Name = "TxtSeparator"
        Me.TxtSeparator.Size = New System.Drawing.Size(31, 32)
        Me.TxtSeparator.TabIndex = 4
        Me.TxtSeparator.TabStop = False
        Me.TxtSeparator.Text = ";"
        Me.TxtSeparator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.TxtSeparator, "Za Uvoz i Izvoz datoteke artikala" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "koristi se ovaj karakter " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "kao separator podataka")
        '
        'BtnExport
        '
        Me.BtnExport.AutoSize = True
        Me.BtnExport.BackColor = System.Drawing.Color.Black
        Me.BtnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExport.FlatAppearance.BorderColor = System.Drawing.Color.LightGoldenrodYellow
        Me.BtnExport.FlatAppearance.BorderSize = 2
        Me.BtnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.White
        Me.BtnExport.Location = New System.Drawing.Point(395, 60)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(80, 34)
        Me.BtnExport.TabIndex = 6
        Me.BtnExport.Text = "Izvoz >"
        Me.ToolTip.SetToolTip(Me.BtnExport, "Export (izvoz) artikala u tekstualnu datoteku")
        Me.BtnExport.UseVisualStyleBackColor = False
        '
        'BtnImport
        '
        Me.BtnImport.AutoSize = True
        Me.BtnImport.BackColor = System.Drawing.Color.Black
        Me.BtnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnImport.FlatAppearance.BorderColor = System.Drawing.Color.LightGoldenrodYellow
        Me.BtnImport.FlatAppearance.BorderSize = 2
        Me.BtnImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.ForeColor = System.Drawing.Color.White
        Me.BtnImport.Location = New System.Drawing.Point(145, 60)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(80, 34)
        Me.BtnImport.TabIndex = 3
        Me.BtnImport.Text = "Uvoz <"
        Me.ToolTip.SetToolTip(Me.BtnImport, "Import (uvoz) artikala " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "iz posebne tekst datoteke")
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'BtnDodaj
        '
        Me.BtnDodaj.AutoSize = True
        Me.BtnDodaj.BackColor = System.Drawing.Color.Black
        Me.BtnDodaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDodaj.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnDodaj.FlatAppearance.BorderSize = 2
        Me.BtnDodaj.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnDodaj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDodaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDodaj.ForeColor = System.Drawing.Color.PaleGreen
        Me.BtnDodaj.Location = New System.Drawing.Point(5, 10)
        Me.BtnDodaj.Name = "BtnDodaj"
        Me.BtnDodaj.Size = New System.Drawing.Size(110, 34)
        Me.BtnDodaj.TabIndex = 7
        Me.BtnDodaj.Text = "Preuzmi"
        Me.ToolTip.SetToolTip(Me.BtnDodaj, "Dodaj izabrani artikal na račun")
        Me.BtnDodaj.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.AutoSize = True
        Me.BtnExit.BackColor = System.Drawing.Color.Black
        Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.BtnExit.FlatAppearance.BorderSize = 2
        Me.BtnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(505, 10)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(110, 34)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "Odustani"
        Me.ToolTip.SetToolTip(Me.BtnExit, "Zatvaraj")
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        Me.BtnDelete.AutoSize = True
        Me.BtnDelete.BackColor = System.Drawing.Color.Black
        Me.BtnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelete.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.BtnDelete.FlatAppearance.BorderSize = 2
        Me.BtnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.ForeColor = System.Drawing.Color.White
        Me.BtnDelete.Location = New System.Drawing.Point(380, 10)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(110, 34)
        Me.BtnDelete.TabIndex = 2
        Me.BtnDelete.Text = "Brisanje"
        Me.ToolTip.SetToolTip(Me.BtnDelete, "Briši izabrani artikal")
        Me.BtnDelete.UseVisualStyleBackColor = False
        '
        'BtnPromeni
        '
        Me.BtnPromeni.AutoSize = True
        Me.BtnPromeni.BackColor = System.Drawing.Color.Black
        Me.BtnPromeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPromeni.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnPromeni.FlatAppearance.BorderSize = 2
        Me.BtnPromeni.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnPromeni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPromeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPromeni.ForeColor = System.Drawing.Color.White
        Me.BtnPromeni.Location = New System.Drawing.Point(255, 10)
        Me.BtnPromeni.Name = "BtnPromeni"
        Me.BtnPromeni.Size = New System.Drawing.Size(110, 34)
        Me.BtnPromeni.TabIndex = 1
        Me.BtnPromeni.Text = "Promena"
        Me.ToolTip.SetToolTip(Me.BtnPromeni, "Promeni podatke " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "izabranog artikla")
        Me.BtnPromeni.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.AutoSize = True
        Me.BtnNew.BackColor = System.Drawing.Color.Black
        Me.BtnNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNew.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnNew.FlatAppearance.BorderSize = 2
        Me.BtnNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.ForeColor = System.Drawing.Color.White
        Me.BtnNew.Location = New System.Drawing.Point(128, 10)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(115, 34)
        Me.BtnNew.TabIndex = 0
        Me.BtnNew.Text = "Novi artikal"
        Me.ToolTip.SetToolTip(Me.BtnNew, "Upiši novi artikal")
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'SifSearchLabel
        '
        Me.SifSearchLabel.AutoSize = True
        Me.SifSearchLabel.Location = New System.Drawing.Point(13, 62)
        Me.SifSearchLabel.Name = "SifSearchLabel"
        Me.SifSearchLabel.Size = New System.Drawing.Size(99, 16)
        Me.SifSearchLabel.TabIndex = 2
        Me.SifSearchLabel.Text = "Pretraga po šifri"
        '
        'BarCodeSearchLabel
        '
        Me.BarCodeSearchLabel.AutoSize = True
        Me.BarCodeSearchLabel.Location = New System.Drawing.Point(153, 62)
        Me.BarCodeSearchLabel.Name = "BarCodeSearchLabel"
        Me.BarCodeSearchLabel.Size = New System.Drawing.Size(129, 16)
        Me.BarCodeSearchLabel.TabIndex = 2
        Me.BarCodeSearchLabel.Text = "Pretraga po bar-kodu"
        '
        'NameSearchLabel
        '
        Me.NameSearchLabel.AutoSize = True
        Me.NameSearchLabel.Location = New System.Drawing.Point(325, 62)
        Me.NameSearchLabel.Name = "NameSearchLabel"
        Me.NameSearchLabel.Size = New System.Drawing.Size(115, 16)
        Me.NameSearchLabel.TabIndex = 2
        Me.NameSearchLabel.Text = "Pretraga po nazivu"
        '
        'TxtPoSifra
        '
        Me.TxtPoSifra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPoSifra.Location = New System.Drawing.Point(16, 82)
        Me.TxtPoSifra.Name = "TxtPoSifra"
        Me.TxtPoSifra.Size = New System.Drawing.Size(93, 22)
        Me.TxtPoSifra.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.TxtPoSifra, "Traži po šifri artikla")
        '
        'TxtPoBarcode
        '
        Me.TxtPoBarcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPoBarcode.Location = New System.Drawing.Point(156, 82)
        Me.TxtPoBarcode.Name = "TxtPoBarcode"
        Me.TxtPoBarcode.Size = New System.Drawing.Size(119, 22)
        Me.TxtPoBarcode.TabIndex = 10
        Me.ToolTip.SetToolTip(Me.TxtPoBarcode, "Traži po barkodu artikla")
        '
        'TxtPoNaziv
        '
        Me.TxtPoNaziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPoNaziv.Location = New System.Drawing.Point(328, 82)
        Me.TxtPoNaziv.Name = "TxtPoNaziv"
        Me.TxtPoNaziv.Size = New System.Drawing.Size(274, 22)
        Me.TxtPoNaziv.TabIndex = 11
        Me.ToolTip.SetToolTip(Me.TxtPoNaziv, "Traži po nazivu artikla")
        '
        'DataArtikle
        '
        Me.DataArtikle.AllowUserToAddRows = False
        Me.DataArtikle.AllowUserToDeleteRows = False
        Me.DataArtikle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataArtikle.AutoGenerateColumns = False
        Me.DataArtikle.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataArtikle.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataArtikle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataArtikle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.GtinDataGridViewTextBoxColumn, Me.NazivDataGridViewTextBoxColumn, Me.JmereDataGridViewTextBoxColumn, Me.JcenaDataGridViewTextBoxColumn, Me.LabelsDataGridViewTextBoxColumn, Me.OpisDataGridViewTextBoxColumn})
        Me.DataArtikle.DataSource = Me.SifarBindingSource
        Me.DataArtikle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataArtikle.Location = New System.Drawing.Point(18, 110)
        Me.DataArtikle.Name = "DataArtikle"
        Me.DataArtikle.ReadOnly = True
        Me.DataArtikle.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        Me.DataArtikle.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataArtikle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataArtikle.Size = New System.Drawing.Size(588, 335)
        Me.DataArtikle.TabIndex = 4
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.FillWeight = 15.0!
        Me.IDDataGridViewTextBoxColumn.HeaderText = "Šifra"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GtinDataGridViewTextBoxColumn
        '
        Me.GtinDataGridViewTextBoxColumn.DataPropertyName = "gtin"
        Me.GtinDataGridViewTextBoxColumn.FillWeight = 15.0!
        Me.GtinDataGridViewTextBoxColumn.HeaderText = "Bar-kod"
        Me.GtinDataGridViewTextBoxColumn.Name = "GtinDataGridViewTextBoxColumn"
        Me.GtinDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NazivDataGridViewTextBoxColumn
        '
        Me.NazivDataGridViewTextBoxColumn.DataPropertyName = "naziv"
        Me.NazivDataGridViewTextBoxColumn.FillWeight = 35.0!
        Me.NazivDataGridViewTextBoxColumn.HeaderText = "Naziv"
        Me.NazivDataGridViewTextBoxColumn.Name = "NazivDataGridViewTextBoxColumn"
        Me.NazivDataGridViewTextBoxColumn.ReadOnly = True
        '
        'JmereDataGridViewTextBoxColumn
        '
        Me.JmereDataGridViewTextBoxColumn.DataPropertyName = "jmere"
        Me.JmereDataGridViewTextBoxColumn.FillWeight = 10.0!
        Me.JmereDataGridViewTextBoxColumn.HeaderText = "Jedin. mere"
        Me.JmereDataGridViewTextBoxColumn.Name = "JmereDataGridViewTextBoxColumn"
        Me.JmereDataGridViewTextBoxColumn.ReadOnly = True
        '
        'JcenaDataGridViewTextBoxColumn
        '
        Me.JcenaDataGridViewTextBoxColumn.DataPropertyName = "jcena"
        Me.JcenaDataGridViewTextBoxColumn.FillWeight = 15.0!
        Me.JcenaDataGridViewTextBoxColumn.HeaderText = "Jedin. cena"
        Me.JcenaDataGridViewTextBoxColumn.Name = "JcenaDataGridViewTextBoxColumn"
        Me.JcenaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LabelsDataGridViewTextBoxColumn
        '
        Me.LabelsDataGridViewTextBoxColumn.DataPropertyName = "labels"
        Me.LabelsDataGridViewTextBoxColumn.FillWeight = 10.0!
        Me.LabelsDataGridViewTextBoxColumn.HeaderText = "Poreske oznake"
        Me.LabelsDataGridViewTextBoxColumn.Name = "LabelsDataGridViewTextBoxColumn"
        Me.LabelsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OpisDataGridViewTextBoxColumn
        '
        Me.OpisDataGridViewTextBoxColumn.DataPropertyName = "opis"
        Me.OpisDataGridViewTextBoxColumn.HeaderText = "Opis"
        Me.OpisDataGridViewTextBoxColumn.Name = "OpisDataGridViewTextBoxColumn"
        Me.OpisDataGridViewTextBoxColumn.ReadOnly = True
        Me.OpisDataGridViewTextBoxColumn.Visible = False
        '
        'SifarBindingSource
        '
        Me.SifarBindingSource.DataMember = "Sifar"
        Me.SifarBindingSource.DataSource = Me.MidlDatabaseDataSet
        '
        'MidlDatabaseDataSet
        '
        Me.MidlDatabaseDataSet.DataSetName = "MidlDatabaseDataSet"
        Me.MidlDatabaseDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SifarTableAdapter
        '
        Me.SifarTableAdapter.ClearBeforeFill = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'SifarShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(624, 571)
        Me.Controls.Add(Me.DataArtikle)
        Me.Controls.Add(Me.TxtPoNaziv)
        Me.Controls.Add(Me.TxtPoBarcode)
        Me.Controls.Add(Me.TxtPoSifra)
        Me.Controls.Add(Me.NameSearchLabel)
        Me.Controls.Add(Me.BarCodeSearchLabel)
        Me.Controls.Add(Me.SifSearchLabel)
        Me.Controls.Add(Me.PanelBtns)
        Me.Controls.Add(Me.PanelNaslov)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "SifarShow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Šifarnik artikala"
        Me.PanelNaslov.ResumeLayout(False)
        Me.PanelNaslov.PerformLayout()
        Me.PanelBtns.ResumeLayout(False)
        Me.PanelBtns.PerformLayout()
        CType(Me.DataArtikle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SifarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MidlDatabaseDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelNaslov As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents PanelBtns As Panel
    Friend WithEvents SifSearchLabel As Label
    Friend WithEvents BarCodeSearchLabel As Label
    Friend WithEvents NameSearchLabel As Label
    Friend WithEvents TxtPoSifra As TextBox
    Friend WithEvents TxtPoBarcode As TextBox
    Friend WithEvents TxtPoNaziv As TextBox
    Friend WithEvents DataArtikle As DataGridView
    Friend WithEvents MidlDatabaseDataSet As MidlDatabaseDataSet
    Friend WithEvents SifarBindingSource As BindingSource
    Friend WithEvents SifarTableAdapter As MidlDatabaseDataSetTableAdapters.SifarTableAdapter
    Friend WithEvents BtnDodaj As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents BtnDelete As Button
    Friend WithEvents BtnPromeni As Button
    Friend WithEvents BtnNew As Button
    Friend WithEvents LabelSep As Label
    Friend WithEvents TxtSeparator As TextBox
    Friend WithEvents BtnExport As Button
    Friend WithEvents BtnImport As Button
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents IDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents GtinDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NazivDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents JmereDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents JcenaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents LabelsDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents OpisDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
