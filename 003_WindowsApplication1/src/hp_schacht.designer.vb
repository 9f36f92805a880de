<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_schacht
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_schacht))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.hp_1_menu_ende = New System.Windows.Forms.ToolStripMenuItem
        Me.hp_s_oben = New System.Windows.Forms.Label
        Me.my_line_3 = New System.Windows.Forms.Label
        Me.hp_s_b_weg = New System.Windows.Forms.Button
        Me.hp_s_b_berechnen = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.hp_s_l_dach = New System.Windows.Forms.ComboBox
        Me.hp_s_text_meter_1 = New System.Windows.Forms.Label
        Me.hp_s_wert_h1 = New System.Windows.Forms.TextBox
        Me.hp_4_text_dach = New System.Windows.Forms.Label
        Me.hp_s_text_mass_h1 = New System.Windows.Forms.Label
        Me.hp_s_text_mass_eingeben = New System.Windows.Forms.Label
        Me.hp_s_l_du = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.hp_s_text_millimeter = New System.Windows.Forms.Label
        Me.hp_s_test = New System.Windows.Forms.Button
        Me.hp_s_l_re = New System.Windows.Forms.ComboBox
        Me.hp_s_text_re = New System.Windows.Forms.Label
        Me.hp_s_l_t90 = New System.Windows.Forms.ComboBox
        Me.hp_s_text_t90 = New System.Windows.Forms.Label
        Me.hp_s_text_schachtplatz = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.ToolStripSeparator2, Me.hp_menu_grundeinstellungen, Me.ToolStripSeparator1, Me.hp_1_menu_ende})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(76, 20)
        Me.ToolStripMenuItem1.Text = "Programm"
        '
        'NeuesAngebotToolStripMenuItem
        '
        Me.NeuesAngebotToolStripMenuItem.Name = "NeuesAngebotToolStripMenuItem"
        Me.NeuesAngebotToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NeuesAngebotToolStripMenuItem.Text = "Neues Angebot"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'hp_menu_grundeinstellungen
        '
        Me.hp_menu_grundeinstellungen.Name = "hp_menu_grundeinstellungen"
        Me.hp_menu_grundeinstellungen.Size = New System.Drawing.Size(180, 22)
        Me.hp_menu_grundeinstellungen.Text = "Grundeinstellungen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'hp_1_menu_ende
        '
        Me.hp_1_menu_ende.Name = "hp_1_menu_ende"
        Me.hp_1_menu_ende.Size = New System.Drawing.Size(180, 22)
        Me.hp_1_menu_ende.Text = "Programm beenden"
        '
        'hp_s_oben
        '
        Me.hp_s_oben.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.hp_s_oben.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_s_oben.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_oben.Location = New System.Drawing.Point(0, 24)
        Me.hp_s_oben.Name = "hp_s_oben"
        Me.hp_s_oben.Size = New System.Drawing.Size(932, 34)
        Me.hp_s_oben.TabIndex = 13
        Me.hp_s_oben.Text = "Leichtbauschornstein"
        Me.hp_s_oben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'my_line_3
        '
        Me.my_line_3.BackColor = System.Drawing.Color.Black
        Me.my_line_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_line_3.Location = New System.Drawing.Point(1, 595)
        Me.my_line_3.Name = "my_line_3"
        Me.my_line_3.Size = New System.Drawing.Size(931, 2)
        Me.my_line_3.TabIndex = 104
        Me.my_line_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_s_b_weg
        '
        Me.hp_s_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_b_weg.Location = New System.Drawing.Point(448, 623)
        Me.hp_s_b_weg.Name = "hp_s_b_weg"
        Me.hp_s_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_s_b_weg.TabIndex = 103
        Me.hp_s_b_weg.Text = "Zurück"
        Me.hp_s_b_weg.UseVisualStyleBackColor = True
        '
        'hp_s_b_berechnen
        '
        Me.hp_s_b_berechnen.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_b_berechnen.Location = New System.Drawing.Point(690, 623)
        Me.hp_s_b_berechnen.Name = "hp_s_b_berechnen"
        Me.hp_s_b_berechnen.Size = New System.Drawing.Size(200, 34)
        Me.hp_s_b_berechnen.TabIndex = 102
        Me.hp_s_b_berechnen.Text = "Berechnen"
        Me.hp_s_b_berechnen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(302, 419)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 105
        Me.PictureBox1.TabStop = False
        '
        'hp_s_l_dach
        '
        Me.hp_s_l_dach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_s_l_dach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_l_dach.FormattingEnabled = True
        Me.hp_s_l_dach.Items.AddRange(New Object() {"-----------------", "  5° - 15 Grad", "16° - 25 Grad", "26° - 35 Grad", "36° - 45 Grad"})
        Me.hp_s_l_dach.Location = New System.Drawing.Point(621, 308)
        Me.hp_s_l_dach.Name = "hp_s_l_dach"
        Me.hp_s_l_dach.Size = New System.Drawing.Size(162, 24)
        Me.hp_s_l_dach.TabIndex = 111
        '
        'hp_s_text_meter_1
        '
        Me.hp_s_text_meter_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_meter_1.Location = New System.Drawing.Point(789, 150)
        Me.hp_s_text_meter_1.Name = "hp_s_text_meter_1"
        Me.hp_s_text_meter_1.Size = New System.Drawing.Size(116, 30)
        Me.hp_s_text_meter_1.TabIndex = 120
        Me.hp_s_text_meter_1.Text = "max. 15 Meter"
        Me.hp_s_text_meter_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_s_wert_h1
        '
        Me.hp_s_wert_h1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_wert_h1.Location = New System.Drawing.Point(621, 154)
        Me.hp_s_wert_h1.Name = "hp_s_wert_h1"
        Me.hp_s_wert_h1.Size = New System.Drawing.Size(143, 22)
        Me.hp_s_wert_h1.TabIndex = 106
        '
        'hp_4_text_dach
        '
        Me.hp_4_text_dach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_dach.Location = New System.Drawing.Point(355, 297)
        Me.hp_4_text_dach.Name = "hp_4_text_dach"
        Me.hp_4_text_dach.Size = New System.Drawing.Size(253, 47)
        Me.hp_4_text_dach.TabIndex = 119
        Me.hp_4_text_dach.Text = "Gradzahl der Dachneigung : "
        Me.hp_4_text_dach.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_s_text_mass_h1
        '
        Me.hp_s_text_mass_h1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_mass_h1.Location = New System.Drawing.Point(339, 144)
        Me.hp_s_text_mass_h1.Name = "hp_s_text_mass_h1"
        Me.hp_s_text_mass_h1.Size = New System.Drawing.Size(269, 47)
        Me.hp_s_text_mass_h1.TabIndex = 114
        Me.hp_s_text_mass_h1.Text = "Höhe vom Boden bis zur Mündung  :  ( Maß H1 ) in Metern   "
        Me.hp_s_text_mass_h1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_s_text_mass_eingeben
        '
        Me.hp_s_text_mass_eingeben.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_mass_eingeben.Location = New System.Drawing.Point(387, 94)
        Me.hp_s_text_mass_eingeben.Name = "hp_s_text_mass_eingeben"
        Me.hp_s_text_mass_eingeben.Size = New System.Drawing.Size(402, 25)
        Me.hp_s_text_mass_eingeben.TabIndex = 113
        Me.hp_s_text_mass_eingeben.Text = "Bitte geben Sie alle Maße ein "
        Me.hp_s_text_mass_eingeben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_s_l_du
        '
        Me.hp_s_l_du.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_s_l_du.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_l_du.FormattingEnabled = True
        Me.hp_s_l_du.Items.AddRange(New Object() {"---------------", "130 mm", "150 mm", "180 mm", "200 mm"})
        Me.hp_s_l_du.Location = New System.Drawing.Point(621, 220)
        Me.hp_s_l_du.Name = "hp_s_l_du"
        Me.hp_s_l_du.Size = New System.Drawing.Size(162, 24)
        Me.hp_s_l_du.TabIndex = 124
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(373, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 47)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "Durchmesser des Innenrohr : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_s_text_millimeter
        '
        Me.hp_s_text_millimeter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_millimeter.Location = New System.Drawing.Point(789, 216)
        Me.hp_s_text_millimeter.Name = "hp_s_text_millimeter"
        Me.hp_s_text_millimeter.Size = New System.Drawing.Size(96, 30)
        Me.hp_s_text_millimeter.TabIndex = 126
        Me.hp_s_text_millimeter.Text = "Millimeter"
        Me.hp_s_text_millimeter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_s_test
        '
        Me.hp_s_test.Location = New System.Drawing.Point(823, 562)
        Me.hp_s_test.Name = "hp_s_test"
        Me.hp_s_test.Size = New System.Drawing.Size(92, 24)
        Me.hp_s_test.TabIndex = 127
        Me.hp_s_test.Text = "test"
        Me.hp_s_test.UseVisualStyleBackColor = True
        '
        'hp_s_l_re
        '
        Me.hp_s_l_re.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_s_l_re.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_l_re.FormattingEnabled = True
        Me.hp_s_l_re.Items.AddRange(New Object() {"NEIN, keine 2 Reinigung vorsehen", "JA,  2. Reinigung wird benötigt"})
        Me.hp_s_l_re.Location = New System.Drawing.Point(621, 370)
        Me.hp_s_l_re.Name = "hp_s_l_re"
        Me.hp_s_l_re.Size = New System.Drawing.Size(263, 24)
        Me.hp_s_l_re.TabIndex = 128
        '
        'hp_s_text_re
        '
        Me.hp_s_text_re.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_re.Location = New System.Drawing.Point(355, 358)
        Me.hp_s_text_re.Name = "hp_s_text_re"
        Me.hp_s_text_re.Size = New System.Drawing.Size(253, 47)
        Me.hp_s_text_re.TabIndex = 129
        Me.hp_s_text_re.Text = "Wird eine 2. Reinigung benötigt ? : "
        Me.hp_s_text_re.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_s_l_t90
        '
        Me.hp_s_l_t90.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_s_l_t90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_l_t90.FormattingEnabled = True
        Me.hp_s_l_t90.Items.AddRange(New Object() {"NEIN, keine 2 T-Stück vorsehen", "JA,  T-Stück wird benötigt"})
        Me.hp_s_l_t90.Location = New System.Drawing.Point(621, 430)
        Me.hp_s_l_t90.Name = "hp_s_l_t90"
        Me.hp_s_l_t90.Size = New System.Drawing.Size(263, 24)
        Me.hp_s_l_t90.TabIndex = 130
        '
        'hp_s_text_t90
        '
        Me.hp_s_text_t90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_t90.Location = New System.Drawing.Point(355, 417)
        Me.hp_s_text_t90.Name = "hp_s_text_t90"
        Me.hp_s_text_t90.Size = New System.Drawing.Size(253, 47)
        Me.hp_s_text_t90.TabIndex = 131
        Me.hp_s_text_t90.Text = "Wird ein 2. T-Sück benötigt ? : "
        Me.hp_s_text_t90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_s_text_schachtplatz
        '
        Me.hp_s_text_schachtplatz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_s_text_schachtplatz.Location = New System.Drawing.Point(414, 253)
        Me.hp_s_text_schachtplatz.Name = "hp_s_text_schachtplatz"
        Me.hp_s_text_schachtplatz.Size = New System.Drawing.Size(416, 25)
        Me.hp_s_text_schachtplatz.TabIndex = 132
        Me.hp_s_text_schachtplatz.Text = "min. Platzbedarf des Schachtes : "
        Me.hp_s_text_schachtplatz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.hp_s_text_schachtplatz.Visible = False
        '
        'hp_schacht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 686)
        Me.Controls.Add(Me.hp_s_text_schachtplatz)
        Me.Controls.Add(Me.hp_s_l_t90)
        Me.Controls.Add(Me.hp_s_text_t90)
        Me.Controls.Add(Me.hp_s_l_re)
        Me.Controls.Add(Me.hp_s_text_re)
        Me.Controls.Add(Me.hp_s_test)
        Me.Controls.Add(Me.hp_s_text_millimeter)
        Me.Controls.Add(Me.hp_s_l_du)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.hp_s_l_dach)
        Me.Controls.Add(Me.hp_s_text_meter_1)
        Me.Controls.Add(Me.hp_s_wert_h1)
        Me.Controls.Add(Me.hp_4_text_dach)
        Me.Controls.Add(Me.hp_s_text_mass_h1)
        Me.Controls.Add(Me.hp_s_text_mass_eingeben)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.my_line_3)
        Me.Controls.Add(Me.hp_s_b_weg)
        Me.Controls.Add(Me.hp_s_b_berechnen)
        Me.Controls.Add(Me.hp_s_oben)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "hp_schacht"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_1_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_s_oben As System.Windows.Forms.Label
    Friend WithEvents my_line_3 As System.Windows.Forms.Label
    Friend WithEvents hp_s_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_s_b_berechnen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents hp_s_l_dach As System.Windows.Forms.ComboBox
    Friend WithEvents hp_s_text_meter_1 As System.Windows.Forms.Label
    Friend WithEvents hp_s_wert_h1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_4_text_dach As System.Windows.Forms.Label
    Friend WithEvents hp_s_text_mass_h1 As System.Windows.Forms.Label
    Friend WithEvents hp_s_text_mass_eingeben As System.Windows.Forms.Label
    Friend WithEvents hp_s_l_du As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hp_s_text_millimeter As System.Windows.Forms.Label
    Friend WithEvents hp_s_test As System.Windows.Forms.Button
    Friend WithEvents hp_s_l_re As System.Windows.Forms.ComboBox
    Friend WithEvents hp_s_text_re As System.Windows.Forms.Label
    Friend WithEvents hp_s_l_t90 As System.Windows.Forms.ComboBox
    Friend WithEvents hp_s_text_t90 As System.Windows.Forms.Label
    Friend WithEvents hp_s_text_schachtplatz As System.Windows.Forms.Label
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
