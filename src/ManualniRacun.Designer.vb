<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ManualniRacun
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
        Me.BtnSifarnik = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DataStavke = New System.Windows.Forms.DataGridView()
        Me.ColBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNaziv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColJmere = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColJcena = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLabels = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelNaslov.SuspendLayout()
        Me.PanelBtns.SuspendLayout()
        CType(Me.DataStavke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelNaslov
        '
        Me.PanelNaslov.BackColor = System.Drawing.Color.Black
        Me.PanelNaslov.Controls.Add(Me.TitleLabel)
        Me.PanelNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNaslov.ForeColor = System.Drawing.Color.White
        Me.PanelNaslov.Name = "PanelNaslov"
        Me.PanelNaslov.Size = New System.Drawing.Size(624, 55)
        Me.PanelNaslov.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(230, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Ručni račun"
        '
        'PanelBtns
        '
        Me.PanelBtns.BackColor = System.Drawing.Color.Black
        Me.PanelBtns.Controls.Add(Me.BtnExit)
        Me.PanelBtns.Controls.Add(Me.BtnSifarnik)
        Me.PanelBtns.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtns.ForeColor = System.Drawing.Color.White
        Me.PanelBtns.Name = "PanelBtns"
        Me.PanelBtns.Size = New System.Drawing.Size(624, 60)
        Me.PanelBtns.TabIndex = 1
        '
        'BtnSifarnik
        '
        Me.BtnSifarnik.AutoSize = True
        Me.BtnSifarnik.BackColor = System.Drawing.Color.Black
        Me.BtnSifarnik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSifarnik.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnSifarnik.FlatAppearance.BorderSize = 2
        Me.BtnSifarnik.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.BtnSifarnik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSifarnik.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSifarnik.ForeColor = System.Drawing.Color.White
        Me.BtnSifarnik.Location = New System.Drawing.Point(5, 12)
        Me.BtnSifarnik.Name = "BtnSifarnik"
        Me.BtnSifarnik.Size = New System.Drawing.Size(160, 34)
        Me.BtnSifarnik.TabIndex = 0
        Me.BtnSifarnik.Text = "Šifarnik artikala"
        Me.BtnSifarnik.UseVisualStyleBackColor = False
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
        Me.BtnExit.Location = New System.Drawing.Point(505, 12)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(110, 34)
        Me.BtnExit.TabIndex = 1
        Me.BtnExit.Text = "Zatvori"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'DataStavke
        '
        Me.DataStavke.AllowUserToAddRows = False
        Me.DataStavke.AllowUserToDeleteRows = False
        Me.DataStavke.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataStavke.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataStavke.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColBarcode, Me.ColNaziv, Me.ColJmere, Me.ColJcena, Me.ColLabels})
        Me.DataStavke.Location = New System.Drawing.Point(18, 70)
        Me.DataStavke.Name = "DataStavke"
        Me.DataStavke.ReadOnly = True
        Me.DataStavke.RowHeadersVisible = False
        Me.DataStavke.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataStavke.Size = New System.Drawing.Size(588, 330)
        Me.DataStavke.TabIndex = 2
        '
        'ColBarcode
        '
        Me.ColBarcode.FillWeight = 20.0!
        Me.ColBarcode.HeaderText = "Bar-kod"
        Me.ColBarcode.Name = "ColBarcode"
        Me.ColBarcode.ReadOnly = True
        '
        'ColNaziv
        '
        Me.ColNaziv.FillWeight = 40.0!
        Me.ColNaziv.HeaderText = "Naziv"
        Me.ColNaziv.Name = "ColNaziv"
        Me.ColNaziv.ReadOnly = True
        '
        'ColJmere
        '
        Me.ColJmere.FillWeight = 10.0!
        Me.ColJmere.HeaderText = "Jedin. mere"
        Me.ColJmere.Name = "ColJmere"
        Me.ColJmere.ReadOnly = True
        '
        'ColJcena
        '
        Me.ColJcena.FillWeight = 15.0!
        Me.ColJcena.HeaderText = "Jedin. cena"
        Me.ColJcena.Name = "ColJcena"
        Me.ColJcena.ReadOnly = True
        '
        'ColLabels
        '
        Me.ColLabels.FillWeight = 15.0!
        Me.ColLabels.HeaderText = "Poreske oznake"
        Me.ColLabels.Name = "ColLabels"
        Me.ColLabels.ReadOnly = True
        '
        'ManualniRacun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(624, 475)
        Me.Controls.Add(Me.DataStavke)
        Me.Controls.Add(Me.PanelBtns)
        Me.Controls.Add(Me.PanelNaslov)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ManualniRacun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ručni račun"
        Me.PanelNaslov.ResumeLayout(False)
        Me.PanelNaslov.PerformLayout()
        Me.PanelBtns.ResumeLayout(False)
        Me.PanelBtns.PerformLayout()
        CType(Me.DataStavke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelNaslov As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents PanelBtns As Panel
    Friend WithEvents BtnSifarnik As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents DataStavke As DataGridView
    Friend WithEvents ColBarcode As DataGridViewTextBoxColumn
    Friend WithEvents ColNaziv As DataGridViewTextBoxColumn
    Friend WithEvents ColJmere As DataGridViewTextBoxColumn
    Friend WithEvents ColJcena As DataGridViewTextBoxColumn
    Friend WithEvents ColLabels As DataGridViewTextBoxColumn
End Class
