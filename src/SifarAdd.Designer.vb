<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SifarAdd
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
        Me.PanelNaslov = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.PanelBtns = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.LabelBarcode = New System.Windows.Forms.Label()
        Me.TxtBarcode = New System.Windows.Forms.TextBox()
        Me.LabelNaziv = New System.Windows.Forms.Label()
        Me.TxtNaziv = New System.Windows.Forms.TextBox()
        Me.LabelJmere = New System.Windows.Forms.Label()
        Me.TxtJmere = New System.Windows.Forms.TextBox()
        Me.LabelJcena = New System.Windows.Forms.Label()
        Me.TxtJcena = New System.Windows.Forms.TextBox()
        Me.LabelLabels = New System.Windows.Forms.Label()
        Me.CmbLabels = New System.Windows.Forms.ComboBox()
        Me.LabelOpis = New System.Windows.Forms.Label()
        Me.TxtOpis = New System.Windows.Forms.TextBox()
        Me.PanelNaslov.SuspendLayout()
        Me.PanelBtns.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelNaslov
        '
        Me.PanelNaslov.BackColor = System.Drawing.Color.Black
        Me.PanelNaslov.Controls.Add(Me.TitleLabel)
        Me.PanelNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNaslov.ForeColor = System.Drawing.Color.White
        Me.PanelNaslov.Name = "PanelNaslov"
        Me.PanelNaslov.Size = New System.Drawing.Size(434, 55)
        Me.PanelNaslov.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(160, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Artikal"
        '
        'PanelBtns
        '
        Me.PanelBtns.BackColor = System.Drawing.Color.Black
        Me.PanelBtns.Controls.Add(Me.BtnExit)
        Me.PanelBtns.Controls.Add(Me.BtnSave)
        Me.PanelBtns.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtns.ForeColor = System.Drawing.Color.White
        Me.PanelBtns.Name = "PanelBtns"
        Me.PanelBtns.Size = New System.Drawing.Size(434, 60)
        Me.PanelBtns.TabIndex = 1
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
        Me.BtnSave.Location = New System.Drawing.Point(40, 12)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(110, 34)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Zapamti"
        Me.BtnSave.UseVisualStyleBackColor = False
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
        Me.BtnExit.Location = New System.Drawing.Point(284, 12)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(110, 34)
        Me.BtnExit.TabIndex = 1
        Me.BtnExit.Text = "Odustani"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'LabelBarcode
        '
        Me.LabelBarcode.AutoSize = True
        Me.LabelBarcode.Location = New System.Drawing.Point(20, 78)
        Me.LabelBarcode.Name = "LabelBarcode"
        Me.LabelBarcode.Text = "Bar-kod"
        '
        'TxtBarcode
        '
        Me.TxtBarcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBarcode.Location = New System.Drawing.Point(150, 75)
        Me.TxtBarcode.Name = "TxtBarcode"
        Me.TxtBarcode.Size = New System.Drawing.Size(260, 22)
        Me.TxtBarcode.TabIndex = 2
        '
        'LabelNaziv
        '
        Me.LabelNaziv.AutoSize = True
        Me.LabelNaziv.Location = New System.Drawing.Point(20, 113)
        Me.LabelNaziv.Name = "LabelNaziv"
        Me.LabelNaziv.Text = "Naziv"
        '
        'TxtNaziv
        '
        Me.TxtNaziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNaziv.Location = New System.Drawing.Point(150, 110)
        Me.TxtNaziv.Name = "TxtNaziv"
        Me.TxtNaziv.Size = New System.Drawing.Size(260, 22)
        Me.TxtNaziv.TabIndex = 3
        '
        'LabelJmere
        '
        Me.LabelJmere.AutoSize = True
        Me.LabelJmere.Location = New System.Drawing.Point(20, 148)
        Me.LabelJmere.Name = "LabelJmere"
        Me.LabelJmere.Text = "Jedinica mere"
        '
        'TxtJmere
        '
        Me.TxtJmere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtJmere.Location = New System.Drawing.Point(150, 145)
        Me.TxtJmere.Name = "TxtJmere"
        Me.TxtJmere.Size = New System.Drawing.Size(260, 22)
        Me.TxtJmere.TabIndex = 4
        '
        'LabelJcena
        '
        Me.LabelJcena.AutoSize = True
        Me.LabelJcena.Location = New System.Drawing.Point(20, 183)
        Me.LabelJcena.Name = "LabelJcena"
        Me.LabelJcena.Text = "Jedinična cena"
        '
        'TxtJcena
        '
        Me.TxtJcena.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtJcena.Location = New System.Drawing.Point(150, 180)
        Me.TxtJcena.Name = "TxtJcena"
        Me.TxtJcena.Size = New System.Drawing.Size(260, 22)
        Me.TxtJcena.TabIndex = 5
        '
        'LabelLabels
        '
        Me.LabelLabels.AutoSize = True
        Me.LabelLabels.Location = New System.Drawing.Point(20, 218)
        Me.LabelLabels.Name = "LabelLabels"
        Me.LabelLabels.Text = "Poreske oznake"
        '
        'CmbLabels
        '
        Me.CmbLabels.Location = New System.Drawing.Point(150, 215)
        Me.CmbLabels.Name = "CmbLabels"
        Me.CmbLabels.Size = New System.Drawing.Size(260, 22)
        Me.CmbLabels.TabIndex = 6
        '
        'LabelOpis
        '
        Me.LabelOpis.AutoSize = True
        Me.LabelOpis.Location = New System.Drawing.Point(20, 253)
        Me.LabelOpis.Name = "LabelOpis"
        Me.LabelOpis.Text = "Opis"
        '
        'TxtOpis
        '
        Me.TxtOpis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOpis.Location = New System.Drawing.Point(150, 250)
        Me.TxtOpis.Name = "TxtOpis"
        Me.TxtOpis.Size = New System.Drawing.Size(260, 22)
        Me.TxtOpis.TabIndex = 7
        '
        'SifarAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(434, 360)
        Me.Controls.Add(Me.TxtOpis)
        Me.Controls.Add(Me.CmbLabels)
        Me.Controls.Add(Me.TxtJcena)
        Me.Controls.Add(Me.TxtJmere)
        Me.Controls.Add(Me.TxtNaziv)
        Me.Controls.Add(Me.TxtBarcode)
        Me.Controls.Add(Me.LabelOpis)
        Me.Controls.Add(Me.LabelLabels)
        Me.Controls.Add(Me.LabelJcena)
        Me.Controls.Add(Me.LabelJmere)
        Me.Controls.Add(Me.LabelNaziv)
        Me.Controls.Add(Me.LabelBarcode)
        Me.Controls.Add(Me.PanelBtns)
        Me.Controls.Add(Me.PanelNaslov)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "SifarAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artikal"
        Me.PanelNaslov.ResumeLayout(False)
        Me.PanelNaslov.PerformLayout()
        Me.PanelBtns.ResumeLayout(False)
        Me.PanelBtns.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelNaslov As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents PanelBtns As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents LabelBarcode As Label
    Friend WithEvents TxtBarcode As TextBox
    Friend WithEvents LabelNaziv As Label
    Friend WithEvents TxtNaziv As TextBox
    Friend WithEvents LabelJmere As Label
    Friend WithEvents TxtJmere As TextBox
    Friend WithEvents LabelJcena As Label
    Friend WithEvents TxtJcena As TextBox
    Friend WithEvents LabelLabels As Label
    Friend WithEvents CmbLabels As ComboBox
    Friend WithEvents LabelOpis As Label
    Friend WithEvents TxtOpis As TextBox
End Class
