<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Me.lpfrLabel = New System.Windows.Forms.Label()
        Me.PanelNaslov = New System.Windows.Forms.Panel()
        Me.CBSettings = New System.Windows.Forms.ComboBox()
        Me.CommLabel = New System.Windows.Forms.Label()
        Me.PanelBtns = New System.Windows.Forms.Panel()
        Me.LangComboBox = New System.Windows.Forms.ComboBox()
        Me.ColorSchemeProfileComboBox = New System.Windows.Forms.ComboBox()
        Me.LangLabel = New System.Windows.Forms.Label()
        Me.SetColorLabel = New System.Windows.Forms.Label()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.TxtLocal = New System.Windows.Forms.TextBox()
        Me.vpfrLabel = New System.Windows.Forms.Label()
        Me.TxtVirtual = New System.Windows.Forms.TextBox()
        Me.sertLabel = New System.Windows.Forms.Label()
        Me.TxtCert = New System.Windows.Forms.TextBox()
        Me.pakLabel = New System.Windows.Forms.Label()
        Me.TxtPac = New System.Windows.Forms.TextBox()
        Me.CheckVsdc = New System.Windows.Forms.CheckBox()
        Me.PanelMidle = New System.Windows.Forms.Panel()
        Me.FolderLabel = New System.Windows.Forms.Label()
        Me.inputPathLabel = New System.Windows.Forms.Label()
        Me.TxtIn = New System.Windows.Forms.TextBox()
        Me.outputPathLabel = New System.Windows.Forms.Label()
        Me.TxtOut = New System.Windows.Forms.TextBox()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.PanelRight = New System.Windows.Forms.Panel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckXml = New System.Windows.Forms.CheckBox()
        Me.xmlFormatLabel = New System.Windows.Forms.Label()
        Me.xmlDesLabel = New System.Windows.Forms.Label()
        Me.pickInputButton = New System.Windows.Forms.Button()
        Me.pickOutputButton = New System.Windows.Forms.Button()
        Me.PanelNaslov.SuspendLayout()
        Me.PanelBtns.SuspendLayout()
        Me.PanelMidle.SuspendLayout()
        Me.SuspendLayout()
        '
        'lpfrLabel
        '
        Me.lpfrLabel.AutoSize = True
        Me.lpfrLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpfrLabel.Location = New System.Drawing.Point(63, 67)
        Me.lpfrLabel.Name = "lpfrLabel"
        Me.lpfrLabel.Size = New System.Drawing.Size(67, 19)
        Me.lpfrLabel.TabIndex = 0
        Me.lpfrLabel.Text = "L-PFR :"
        '
        'PanelNaslov
        '
        Me.PanelNaslov.BackColor = System.Drawing.Color.Black
        Me.PanelNaslov.Controls.Add(Me.CBSettings)
        Me.PanelNaslov.Controls.Add(Me.CommLabel)
        Me.PanelNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNaslov.Location = New System.Drawing.Point(0, 0)
        Me.PanelNaslov.Name = "PanelNaslov"
        Me.PanelNaslov.Size = New System.Drawing.Size(776, 52)
        Me.PanelNaslov.TabIndex = 1
        '
        'CBSettings
        '
        Me.CBSettings.BackColor = System.Drawing.Color.White
        Me.CBSettings.DisplayMember = "Id"
        Me.CBSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBSettings.ForeColor = System.Drawing.Color.Black
        Me.CBSettings.FormattingEnabled = True
        Me.CBSettings.Location = New System.Drawing.Point(605, 13)
        Me.CBSettings.Name = "CBSettings"
        Me.CBSettings.Size = New System.Drawing.Size(121, 26)
        Me.CBSettings.TabIndex = 1
        Me.CBSettings.TabStop = False
        Me.CBSettings.ValueMember = "Id"
        Me.CBSettings.Visible = False
        '
        'CommLabel
        '
        Me.CommLabel.AutoSize = True
        Me.CommLabel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommLabel.ForeColor = System.Drawing.Color.White
        Me.CommLabel.Location = New System.Drawing.Point(37, 9)
        Me.CommLabel.Name = "CommLabel"
        Me.CommLabel.Size = New System.Drawing.Size(366, 32)
        Me.CommLabel.TabIndex = 0
        Me.CommLabel.Text = "Podešavanje komunikacija"
        '
        'PanelBtns
        '
        Me.PanelBtns.BackColor = System.Drawing.Color.Black
        Me.PanelBtns.Controls.Add(Me.LangComboBox)
        Me.PanelBtns.Controls.Add(Me.ColorSchemeProfileComboBox)
        Me.PanelBtns.Controls.Add(Me.LangLabel)
        Me.PanelBtns.Controls.Add(Me.SetColorLabel)
        Me.PanelBtns.Controls.Add(Me.BtnExit)
        Me.PanelBtns.Controls.Add(Me.BtnSave)
        Me.PanelBtns.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtns.Location = New System.Drawing.Point(0, 366)
        Me.PanelBtns.Name = "PanelBtns"
        Me.PanelBtns.Size = New System.Drawing.Size(776, 115)
        Me.PanelBtns.TabIndex = 2
        '
        'LangComboBox
        '
        Me.LangComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LangComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LangComboBox.FormattingEnabled = True
        Me.LangComboBox.Location = New System.Drawing.Point(43, 55)
        Me.LangComboBox.Name = "LangComboBox"
        Me.LangComboBox.Size = New System.Drawing.Size(150, 26)
        Me.LangComboBox.TabIndex = 5
        '
        'ColorSchemeProfileComboBox
        '
        Me.ColorSchemeProfileComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorSchemeProfileComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColorSchemeProfileComboBox.FormattingEnabled = True
        Me.ColorSchemeProfileComboBox.Location = New System.Drawing.Point(247, 55)
        Me.ColorSchemeProfileComboBox.Name = "ColorSchemeProfileComboBox"
        Me.ColorSchemeProfileComboBox.Size = New System.Drawing.Size(150, 26)
        Me.ColorSchemeProfileComboBox.TabIndex = 5
        '
        'LangLabel
        '
        Me.LangLabel.AutoSize = True
        Me.LangLabel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LangLabel.ForeColor = System.Drawing.Color.White
        Me.LangLabel.Location = New System.Drawing.Point(38, 13)
        Me.LangLabel.Name = "LangLabel"
        Me.LangLabel.Size = New System.Drawing.Size(88, 32)
        Me.LangLabel.TabIndex = 0
        Me.LangLabel.Text = "Slova"
        '
        'SetColorLabel
        '
        Me.SetColorLabel.AutoSize = True
        Me.SetColorLabel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetColorLabel.ForeColor = System.Drawing.Color.White
        Me.SetColorLabel.Location = New System.Drawing.Point(241, 13)
        Me.SetColorLabel.Name = "SetColorLabel"
        Me.SetColorLabel.Size = New System.Drawing.Size(154, 32)
        Me.SetColorLabel.TabIndex = 0
        Me.SetColorLabel.Text = "Šeme boja"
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
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(620, 60)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(110, 33)
        Me.BtnExit.TabIndex = 4
        Me.BtnExit.Text = "Odustani"
        Me.ToolTip.SetToolTip(Me.BtnExit, "Zatvori bez pamćenja promena")
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.AutoSize = True
        Me.BtnSave.BackColor = System.Drawing.Color.Black
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnSave.FlatAppearance.BorderSize = 2
        Me.BtnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(480, 60)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(110, 33)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "Zapamti"
        Me.ToolTip.SetToolTip(Me.BtnSave, "Zapamti podatke")
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'TxtLocal
        '
        Me.TxtLocal.BackColor = System.Drawing.Color.White
        Me.TxtLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLocal.ForeColor = System.Drawing.Color.Black
        Me.TxtLocal.Location = New System.Drawing.Point(136, 64)
        Me.TxtLocal.MaxLength = 100
        Me.TxtLocal.Name = "TxtLocal"
        Me.TxtLocal.Size = New System.Drawing.Size(575, 26)
        Me.TxtLocal.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.TxtLocal, "Put do lokalnog fiskalnog procesora")
        '
        'vpfrLabel
        '
        Me.vpfrLabel.AutoSize = True
        Me.vpfrLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vpfrLabel.Location = New System.Drawing.Point(63, 99)
        Me.vpfrLabel.Name = "vpfrLabel"
        Me.vpfrLabel.Size = New System.Drawing.Size(67, 19)
        Me.vpfrLabel.TabIndex = 0
        Me.vpfrLabel.Text = "V-PFR :"
        '
        'TxtVirtual
        '
        Me.TxtVirtual.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtVirtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVirtual.ForeColor = System.Drawing.Color.Black
        Me.TxtVirtual.Location = New System.Drawing.Point(136, 96)
        Me.TxtVirtual.MaxLength = 100
        Me.TxtVirtual.Name = "TxtVirtual"
        Me.TxtVirtual.ReadOnly = True
        Me.TxtVirtual.Size = New System.Drawing.Size(575, 26)
        Me.TxtVirtual.TabIndex = 0
        Me.TxtVirtual.TabStop = False
        Me.ToolTip.SetToolTip(Me.TxtVirtual, "Put do Virtuelnog fiskalnog procesora")
        '
        'sertLabel
        '
        Me.sertLabel.AutoSize = True
        Me.sertLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sertLabel.Location = New System.Drawing.Point(63, 131)
        Me.sertLabel.Name = "sertLabel"
        Me.sertLabel.Size = New System.Drawing.Size(54, 19)
        Me.sertLabel.TabIndex = 0
        Me.sertLabel.Text = "Sert. :"
        '
        'TxtCert
        '
        Me.TxtCert.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtCert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCert.ForeColor = System.Drawing.Color.Black
        Me.TxtCert.Location = New System.Drawing.Point(136, 128)
        Me.TxtCert.MaxLength = 50
        Me.TxtCert.Name = "TxtCert"
        Me.TxtCert.ReadOnly = True
        Me.TxtCert.Size = New System.Drawing.Size(287, 26)
        Me.TxtCert.TabIndex = 0
        Me.TxtCert.TabStop = False
        Me.ToolTip.SetToolTip(Me.TxtCert, "Naziv vašeg sertifikata za virtuelni fiskalni procesor")
        '
        'pakLabel
        '
        Me.pakLabel.AutoSize = True
        Me.pakLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pakLabel.Location = New System.Drawing.Point(63, 163)
        Me.pakLabel.Name = "pakLabel"
        Me.pakLabel.Size = New System.Drawing.Size(52, 19)
        Me.pakLabel.TabIndex = 0
        Me.pakLabel.Text = "PAK :"
        '
        'TxtPac
        '
        Me.TxtPac.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtPac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPac.ForeColor = System.Drawing.Color.Black
        Me.TxtPac.Location = New System.Drawing.Point(136, 160)
        Me.TxtPac.MaxLength = 50
        Me.TxtPac.Name = "TxtPac"
        Me.TxtPac.ReadOnly = True
        Me.TxtPac.Size = New System.Drawing.Size(287, 26)
        Me.TxtPac.TabIndex = 0
        Me.TxtPac.TabStop = False
        Me.ToolTip.SetToolTip(Me.TxtPac, "Pak za virtuelni fiskalni procesor")
        '
        'CheckVsdc
        '
        Me.CheckVsdc.AutoSize = True
        Me.CheckVsdc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckVsdc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckVsdc.Location = New System.Drawing.Point(574, 148)
        Me.CheckVsdc.Name = "CheckVsdc"
        Me.CheckVsdc.Size = New System.Drawing.Size(136, 22)
        Me.CheckVsdc.TabIndex = 3
        Me.CheckVsdc.TabStop = False
        Me.CheckVsdc.Text = "Koristim V-PFR"
        Me.ToolTip.SetToolTip(Me.CheckVsdc, "Izaberite,  ako imate pravo koristiti virtualni fiskalni procesor")
        Me.CheckVsdc.UseVisualStyleBackColor = True
        '
        'PanelMidle
        '
        Me.PanelMidle.BackColor = System.Drawing.Color.Black
        Me.PanelMidle.Controls.Add(Me.FolderLabel)
        Me.PanelMidle.Location = New System.Drawing.Point(44, 192)
        Me.PanelMidle.Name = "PanelMidle"
        Me.PanelMidle.Size = New System.Drawing.Size(688, 58)
        Me.PanelMidle.TabIndex = 4
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSize = True
        Me.FolderLabel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FolderLabel.ForeColor = System.Drawing.Color.White
        Me.FolderLabel.Location = New System.Drawing.Point(-7, 12)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(381, 32)
        Me.FolderLabel.TabIndex = 0
        Me.FolderLabel.Text = "Podešavanje mapa (foldera)"
        '
        'inputPathLabel
        '
        Me.inputPathLabel.AutoSize = True
        Me.inputPathLabel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.inputPathLabel.Location = New System.Drawing.Point(59, 267)
        Me.inputPathLabel.Name = "inputPathLabel"
        Me.inputPathLabel.Size = New System.Drawing.Size(83, 18)
        Me.inputPathLabel.TabIndex = 0
        Me.inputPathLabel.Text = "Ulazni put:"
        '
        'TxtIn
        '
        Me.TxtIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIn.Location = New System.Drawing.Point(161, 264)
        Me.TxtIn.MaxLength = 100
        Me.TxtIn.Name = "TxtIn"
        Me.TxtIn.Size = New System.Drawing.Size(430, 26)
        Me.TxtIn.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.TxtIn, "Put do foldera u koji smeštate zahteve za fiskalizaciju")
        '
        'outputPathLabel
        '
        Me.outputPathLabel.AutoSize = True
        Me.outputPathLabel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.outputPathLabel.Location = New System.Drawing.Point(58, 299)
        Me.outputPathLabel.Name = "outputPathLabel"
        Me.outputPathLabel.Size = New System.Drawing.Size(84, 18)
        Me.outputPathLabel.TabIndex = 0
        Me.outputPathLabel.Text = "Izlazni put:"
        '
        'TxtOut
        '
        Me.TxtOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOut.Location = New System.Drawing.Point(161, 296)
        Me.TxtOut.MaxLength = 100
        Me.TxtOut.Name = "TxtOut"
        Me.TxtOut.Size = New System.Drawing.Size(430, 26)
        Me.TxtOut.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.TxtOut, "Put do foldera u koji se vraćaju rezultati fiskalizacije")
        '
        'PanelLeft
        '
        Me.PanelLeft.BackColor = System.Drawing.Color.Black
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLeft.Location = New System.Drawing.Point(0, 52)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(45, 314)
        Me.PanelLeft.TabIndex = 5
        '
        'PanelRight
        '
        Me.PanelRight.BackColor = System.Drawing.Color.Black
        Me.PanelRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelRight.Location = New System.Drawing.Point(731, 52)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(45, 314)
        Me.PanelRight.TabIndex = 5
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'CheckXml
        '
        Me.CheckXml.AutoSize = True
        Me.CheckXml.Location = New System.Drawing.Point(161, 334)
        Me.CheckXml.Name = "CheckXml"
        Me.CheckXml.Size = New System.Drawing.Size(15, 14)
        Me.CheckXml.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.CheckXml, "Odgovor na XML format")
        Me.CheckXml.UseVisualStyleBackColor = True
        '
        'xmlFormatLabel
        '
        Me.xmlFormatLabel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.xmlFormatLabel.Location = New System.Drawing.Point(49, 328)
        Me.xmlFormatLabel.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.xmlFormatLabel.Name = "xmlFormatLabel"
        Me.xmlFormatLabel.Size = New System.Drawing.Size(109, 19)
        Me.xmlFormatLabel.TabIndex = 0
        Me.xmlFormatLabel.Text = "XML format:"
        '
        'xmlDesLabel
        '
        Me.xmlDesLabel.AutoSize = True
        Me.xmlDesLabel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.xmlDesLabel.Location = New System.Drawing.Point(176, 333)
        Me.xmlDesLabel.Name = "xmlDesLabel"
        Me.xmlDesLabel.Size = New System.Drawing.Size(485, 14)
        Me.xmlDesLabel.TabIndex = 0
        Me.xmlDesLabel.Text = "Podrazumevana izlazna datoteka može biti u JSON ili XML formatu, dok njena ekstenz" &
    "ija je uvek TXT"
        '
        'pickInputButton
        '
        Me.pickInputButton.AutoSize = True
        Me.pickInputButton.BackColor = System.Drawing.Color.Gainsboro
        Me.pickInputButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pickInputButton.Location = New System.Drawing.Point(610, 264)
        Me.pickInputButton.Name = "pickInputButton"
        Me.pickInputButton.Size = New System.Drawing.Size(105, 28)
        Me.pickInputButton.TabIndex = 7
        Me.pickInputButton.Text = "Izaberi..."
        Me.pickInputButton.UseVisualStyleBackColor = False
        '
        'pickOutputButton
        '
        Me.pickOutputButton.AutoSize = True
        Me.pickOutputButton.BackColor = System.Drawing.Color.Gainsboro
        Me.pickOutputButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pickOutputButton.Location = New System.Drawing.Point(610, 296)
        Me.pickOutputButton.Name = "pickOutputButton"
        Me.pickOutputButton.Size = New System.Drawing.Size(105, 28)
        Me.pickOutputButton.TabIndex = 7
        Me.pickOutputButton.Text = "Izaberi..."
        Me.pickOutputButton.UseVisualStyleBackColor = False
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(776, 481)
        Me.Controls.Add(Me.pickOutputButton)
        Me.Controls.Add(Me.pickInputButton)
        Me.Controls.Add(Me.CheckXml)
        Me.Controls.Add(Me.PanelLeft)
        Me.Controls.Add(Me.PanelRight)
        Me.Controls.Add(Me.PanelMidle)
        Me.Controls.Add(Me.CheckVsdc)
        Me.Controls.Add(Me.TxtPac)
        Me.Controls.Add(Me.TxtCert)
        Me.Controls.Add(Me.TxtVirtual)
        Me.Controls.Add(Me.pakLabel)
        Me.Controls.Add(Me.TxtOut)
        Me.Controls.Add(Me.TxtIn)
        Me.Controls.Add(Me.TxtLocal)
        Me.Controls.Add(Me.sertLabel)
        Me.Controls.Add(Me.PanelBtns)
        Me.Controls.Add(Me.xmlDesLabel)
        Me.Controls.Add(Me.xmlFormatLabel)
        Me.Controls.Add(Me.outputPathLabel)
        Me.Controls.Add(Me.vpfrLabel)
        Me.Controls.Add(Me.inputPathLabel)
        Me.Controls.Add(Me.PanelNaslov)
        Me.Controls.Add(Me.lpfrLabel)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Podešavanje"
        Me.PanelNaslov.ResumeLayout(False)
        Me.PanelNaslov.PerformLayout()
        Me.PanelBtns.ResumeLayout(False)
        Me.PanelBtns.PerformLayout()
        Me.PanelMidle.ResumeLayout(False)
        Me.PanelMidle.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lpfrLabel As Label
    Friend WithEvents PanelNaslov As Panel
    Friend WithEvents CommLabel As Label
    Friend WithEvents PanelBtns As Panel
    Friend WithEvents TxtLocal As TextBox
    Friend WithEvents vpfrLabel As Label
    Friend WithEvents TxtVirtual As TextBox
    Friend WithEvents sertLabel As Label
    Friend WithEvents TxtCert As TextBox
    Friend WithEvents pakLabel As Label
    Friend WithEvents TxtPac As TextBox
    Friend WithEvents CheckVsdc As CheckBox
    Friend WithEvents BtnSave As Button
    Friend WithEvents PanelMidle As Panel
    Friend WithEvents FolderLabel As Label
    Friend WithEvents inputPathLabel As Label
    Friend WithEvents TxtIn As TextBox
    Friend WithEvents outputPathLabel As Label
    Friend WithEvents TxtOut As TextBox
    Friend WithEvents BtnExit As Button
    Friend WithEvents PanelLeft As Panel
    Friend WithEvents PanelRight As Panel
    Friend WithEvents CBSettings As ComboBox
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents CheckXml As CheckBox
    Friend WithEvents xmlFormatLabel As Label
    Friend WithEvents xmlDesLabel As Label
    Friend WithEvents ColorSchemeProfileComboBox As ComboBox
    Friend WithEvents SetColorLabel As Label
    Friend WithEvents pickInputButton As Button
    Friend WithEvents pickOutputButton As Button
    Friend WithEvents LangComboBox As ComboBox
    Friend WithEvents LangLabel As Label
End Class
