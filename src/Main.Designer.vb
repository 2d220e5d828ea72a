<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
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
        Me.BtnSettings = New System.Windows.Forms.Button()
        Me.BtnSifarnik = New System.Windows.Forms.Button()
        Me.BtnRacun = New System.Windows.Forms.Button()
        Me.BtnPin = New System.Windows.Forms.Button()
        Me.PanelNaslov.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelNaslov
        '
        Me.PanelNaslov.Controls.Add(Me.TitleLabel)
        Me.PanelNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNaslov.Location = New System.Drawing.Point(0, 0)
        Me.PanelNaslov.Name = "PanelNaslov"
        Me.PanelNaslov.Size = New System.Drawing.Size(384, 60)
        Me.PanelNaslov.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(115, 15)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(152, 29)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "KasaMiddle"
        '
        'BtnSettings
        '
        Me.BtnSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSettings.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnSettings.FlatAppearance.BorderSize = 2
        Me.BtnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSettings.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSettings.ForeColor = System.Drawing.Color.White
        Me.BtnSettings.Location = New System.Drawing.Point(62, 80)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(260, 40)
        Me.BtnSettings.TabIndex = 1
        Me.BtnSettings.Text = "Podešavanje"
        Me.BtnSettings.UseVisualStyleBackColor = False
        '
        'BtnSifarnik
        '
        Me.BtnSifarnik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSifarnik.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnSifarnik.FlatAppearance.BorderSize = 2
        Me.BtnSifarnik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSifarnik.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSifarnik.ForeColor = System.Drawing.Color.White
        Me.BtnSifarnik.Location = New System.Drawing.Point(62, 130)
        Me.BtnSifarnik.Name = "BtnSifarnik"
        Me.BtnSifarnik.Size = New System.Drawing.Size(260, 40)
        Me.BtnSifarnik.TabIndex = 2
        Me.BtnSifarnik.Text = "Šifarnik artikala"
        Me.BtnSifarnik.UseVisualStyleBackColor = False
        '
        'BtnRacun
        '
        Me.BtnRacun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRacun.FlatAppearance.BorderColor = System.Drawing.Color.DarkOliveGreen
        Me.BtnRacun.FlatAppearance.BorderSize = 2
        Me.BtnRacun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRacun.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRacun.ForeColor = System.Drawing.Color.White
        Me.BtnRacun.Location = New System.Drawing.Point(62, 180)
        Me.BtnRacun.Name = "BtnRacun"
        Me.BtnRacun.Size = New System.Drawing.Size(260, 40)
        Me.BtnRacun.TabIndex = 3
        Me.BtnRacun.Text = "Ručni račun"
        Me.BtnRacun.UseVisualStyleBackColor = False
        '
        'BtnPin
        '
        Me.BtnPin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPin.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.BtnPin.FlatAppearance.BorderSize = 2
        Me.BtnPin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPin.ForeColor = System.Drawing.Color.White
        Me.BtnPin.Location = New System.Drawing.Point(62, 230)
        Me.BtnPin.Name = "BtnPin"
        Me.BtnPin.Size = New System.Drawing.Size(260, 40)
        Me.BtnPin.TabIndex = 4
        Me.BtnPin.Text = "PIN"
        Me.BtnPin.UseVisualStyleBackColor = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 300)
        Me.Controls.Add(Me.BtnPin)
        Me.Controls.Add(Me.BtnRacun)
        Me.Controls.Add(Me.BtnSifarnik)
        Me.Controls.Add(Me.BtnSettings)
        Me.Controls.Add(Me.PanelNaslov)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KasaMiddle"
        Me.PanelNaslov.ResumeLayout(False)
        Me.PanelNaslov.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelNaslov As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents BtnSettings As Button
    Friend WithEvents BtnSifarnik As Button
    Friend WithEvents BtnRacun As Button
    Friend WithEvents BtnPin As Button
End Class
