<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_ew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_ew))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_ew_oben = New System.Windows.Forms.Label()
        Me.hp_ew_b_weg = New System.Windows.Forms.Button()
        Me.hp_ew_b_rechnen = New System.Windows.Forms.Button()
        Me.hp_ew_bild_aufbau = New System.Windows.Forms.PictureBox()
        Me.hp_ew_bild_schacht = New System.Windows.Forms.PictureBox()
        Me.my_line_1 = New System.Windows.Forms.Label()
        Me.hp_ew_text_innenmass = New System.Windows.Forms.Label()
        Me.hp_ew_text_mass_a = New System.Windows.Forms.Label()
        Me.hp_ew_text_mass_b = New System.Windows.Forms.Label()
        Me.hp_ew_wert_mass_a = New System.Windows.Forms.TextBox()
        Me.hp_ew_wert_mass_b = New System.Windows.Forms.TextBox()
        Me.hp_ew_text_mm = New System.Windows.Forms.Label()
        Me.my_line_2 = New System.Windows.Forms.Label()
        Me.hp_ew_text_iso = New System.Windows.Forms.Label()
        Me.hp_ew_text_gesamthoch = New System.Windows.Forms.Label()
        Me.hp_ew_wert_gesamthoch = New System.Windows.Forms.TextBox()
        Me.hp_ew_text_meter = New System.Windows.Forms.Label()
        Me.hp_ew_l_du = New System.Windows.Forms.ComboBox()
        Me.hp_ew_text_du_rohr = New System.Windows.Forms.Label()
        Me.my_line_3 = New System.Windows.Forms.Label()
        Me.my_line_5 = New System.Windows.Forms.Label()
        Me.hp_ew_text_schacht_ok = New System.Windows.Forms.Label()
        Me.test_button = New System.Windows.Forms.Button()
        Me.hp_ew_l_system = New System.Windows.Forms.ComboBox()
        Me.hp_ew_l_2_reinigung = New System.Windows.Forms.ComboBox()
        Me.hp_ew_text_2_reinigung = New System.Windows.Forms.Label()
        Me.hp_ew_text_2_tstuck = New System.Windows.Forms.Label()
        Me.hp_ew_l_2_tstuck = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.hp_ew_bild_aufbau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_ew_bild_schacht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip1.TabIndex = 72
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.ToolStripSeparator2, Me.hp_menu_grundeinstellungen, Me.ToolStripSeparator1, Me.hp_menu_ende})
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
        'hp_menu_ende
        '
        Me.hp_menu_ende.Name = "hp_menu_ende"
        Me.hp_menu_ende.Size = New System.Drawing.Size(180, 22)
        Me.hp_menu_ende.Text = "Programm beenden"
        '
        'hp_ew_oben
        '
        Me.hp_ew_oben.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.hp_ew_oben.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_ew_oben.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_oben.Location = New System.Drawing.Point(0, 24)
        Me.hp_ew_oben.Name = "hp_ew_oben"
        Me.hp_ew_oben.Size = New System.Drawing.Size(932, 34)
        Me.hp_ew_oben.TabIndex = 73
        Me.hp_ew_oben.Text = "Einwandige Abgasanlage (Schacht vorhanden)"
        Me.hp_ew_oben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_ew_b_weg
        '
        Me.hp_ew_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_b_weg.Location = New System.Drawing.Point(447, 628)
        Me.hp_ew_b_weg.Name = "hp_ew_b_weg"
        Me.hp_ew_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_ew_b_weg.TabIndex = 11
        Me.hp_ew_b_weg.Text = "Zurück"
        Me.hp_ew_b_weg.UseVisualStyleBackColor = True
        '
        'hp_ew_b_rechnen
        '
        Me.hp_ew_b_rechnen.Enabled = False
        Me.hp_ew_b_rechnen.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_b_rechnen.Location = New System.Drawing.Point(699, 628)
        Me.hp_ew_b_rechnen.Name = "hp_ew_b_rechnen"
        Me.hp_ew_b_rechnen.Size = New System.Drawing.Size(200, 34)
        Me.hp_ew_b_rechnen.TabIndex = 74
        Me.hp_ew_b_rechnen.Text = "Berechnen"
        Me.hp_ew_b_rechnen.UseVisualStyleBackColor = True
        '
        'hp_ew_bild_aufbau
        '
        Me.hp_ew_bild_aufbau.Image = CType(resources.GetObject("hp_ew_bild_aufbau.Image"), System.Drawing.Image)
        Me.hp_ew_bild_aufbau.Location = New System.Drawing.Point(22, 283)
        Me.hp_ew_bild_aufbau.Name = "hp_ew_bild_aufbau"
        Me.hp_ew_bild_aufbau.Size = New System.Drawing.Size(215, 316)
        Me.hp_ew_bild_aufbau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_ew_bild_aufbau.TabIndex = 76
        Me.hp_ew_bild_aufbau.TabStop = False
        '
        'hp_ew_bild_schacht
        '
        Me.hp_ew_bild_schacht.Image = CType(resources.GetObject("hp_ew_bild_schacht.Image"), System.Drawing.Image)
        Me.hp_ew_bild_schacht.Location = New System.Drawing.Point(22, 68)
        Me.hp_ew_bild_schacht.Name = "hp_ew_bild_schacht"
        Me.hp_ew_bild_schacht.Size = New System.Drawing.Size(215, 203)
        Me.hp_ew_bild_schacht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_ew_bild_schacht.TabIndex = 77
        Me.hp_ew_bild_schacht.TabStop = False
        '
        'my_line_1
        '
        Me.my_line_1.BackColor = System.Drawing.Color.Black
        Me.my_line_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.my_line_1.Location = New System.Drawing.Point(233, 163)
        Me.my_line_1.Name = "my_line_1"
        Me.my_line_1.Size = New System.Drawing.Size(699, 4)
        Me.my_line_1.TabIndex = 82
        '
        'hp_ew_text_innenmass
        '
        Me.hp_ew_text_innenmass.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_innenmass.Location = New System.Drawing.Point(265, 68)
        Me.hp_ew_text_innenmass.Name = "hp_ew_text_innenmass"
        Me.hp_ew_text_innenmass.Size = New System.Drawing.Size(242, 21)
        Me.hp_ew_text_innenmass.TabIndex = 83
        Me.hp_ew_text_innenmass.Text = "Innenmaß des Schacht : "
        '
        'hp_ew_text_mass_a
        '
        Me.hp_ew_text_mass_a.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_mass_a.Location = New System.Drawing.Point(265, 111)
        Me.hp_ew_text_mass_a.Name = "hp_ew_text_mass_a"
        Me.hp_ew_text_mass_a.Size = New System.Drawing.Size(72, 21)
        Me.hp_ew_text_mass_a.TabIndex = 84
        Me.hp_ew_text_mass_a.Text = "Maß A : "
        Me.hp_ew_text_mass_a.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_ew_text_mass_b
        '
        Me.hp_ew_text_mass_b.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_mass_b.Location = New System.Drawing.Point(443, 109)
        Me.hp_ew_text_mass_b.Name = "hp_ew_text_mass_b"
        Me.hp_ew_text_mass_b.Size = New System.Drawing.Size(124, 21)
        Me.hp_ew_text_mass_b.TabIndex = 85
        Me.hp_ew_text_mass_b.Text = "mm  X  Maß B : "
        '
        'hp_ew_wert_mass_a
        '
        Me.hp_ew_wert_mass_a.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_wert_mass_a.Location = New System.Drawing.Point(338, 106)
        Me.hp_ew_wert_mass_a.Name = "hp_ew_wert_mass_a"
        Me.hp_ew_wert_mass_a.Size = New System.Drawing.Size(81, 26)
        Me.hp_ew_wert_mass_a.TabIndex = 1
        '
        'hp_ew_wert_mass_b
        '
        Me.hp_ew_wert_mass_b.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_wert_mass_b.Location = New System.Drawing.Point(573, 104)
        Me.hp_ew_wert_mass_b.Name = "hp_ew_wert_mass_b"
        Me.hp_ew_wert_mass_b.Size = New System.Drawing.Size(81, 26)
        Me.hp_ew_wert_mass_b.TabIndex = 2
        '
        'hp_ew_text_mm
        '
        Me.hp_ew_text_mm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_mm.Location = New System.Drawing.Point(669, 109)
        Me.hp_ew_text_mm.Name = "hp_ew_text_mm"
        Me.hp_ew_text_mm.Size = New System.Drawing.Size(56, 21)
        Me.hp_ew_text_mm.TabIndex = 88
        Me.hp_ew_text_mm.Text = "mm"
        '
        'my_line_2
        '
        Me.my_line_2.BackColor = System.Drawing.Color.Black
        Me.my_line_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.my_line_2.Location = New System.Drawing.Point(233, 250)
        Me.my_line_2.Name = "my_line_2"
        Me.my_line_2.Size = New System.Drawing.Size(699, 2)
        Me.my_line_2.TabIndex = 89
        '
        'hp_ew_text_iso
        '
        Me.hp_ew_text_iso.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_iso.Location = New System.Drawing.Point(265, 193)
        Me.hp_ew_text_iso.Name = "hp_ew_text_iso"
        Me.hp_ew_text_iso.Size = New System.Drawing.Size(322, 21)
        Me.hp_ew_text_iso.TabIndex = 90
        Me.hp_ew_text_iso.Text = "Bitte wählen Sie das Abgassystem aus  :"
        Me.hp_ew_text_iso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_ew_text_gesamthoch
        '
        Me.hp_ew_text_gesamthoch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_gesamthoch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hp_ew_text_gesamthoch.Location = New System.Drawing.Point(289, 282)
        Me.hp_ew_text_gesamthoch.Name = "hp_ew_text_gesamthoch"
        Me.hp_ew_text_gesamthoch.Size = New System.Drawing.Size(325, 21)
        Me.hp_ew_text_gesamthoch.TabIndex = 92
        Me.hp_ew_text_gesamthoch.Text = "Gesamthöhe der Abgasanlage ( Maß H ) : "
        Me.hp_ew_text_gesamthoch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_ew_wert_gesamthoch
        '
        Me.hp_ew_wert_gesamthoch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_wert_gesamthoch.Location = New System.Drawing.Point(635, 280)
        Me.hp_ew_wert_gesamthoch.Name = "hp_ew_wert_gesamthoch"
        Me.hp_ew_wert_gesamthoch.Size = New System.Drawing.Size(81, 26)
        Me.hp_ew_wert_gesamthoch.TabIndex = 4
        '
        'hp_ew_text_meter
        '
        Me.hp_ew_text_meter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_meter.Location = New System.Drawing.Point(722, 283)
        Me.hp_ew_text_meter.Name = "hp_ew_text_meter"
        Me.hp_ew_text_meter.Size = New System.Drawing.Size(144, 21)
        Me.hp_ew_text_meter.TabIndex = 94
        Me.hp_ew_text_meter.Text = "max. 25 Meter"
        '
        'hp_ew_l_du
        '
        Me.hp_ew_l_du.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_ew_l_du.Enabled = False
        Me.hp_ew_l_du.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_l_du.FormattingEnabled = True
        Me.hp_ew_l_du.Location = New System.Drawing.Point(635, 324)
        Me.hp_ew_l_du.Name = "hp_ew_l_du"
        Me.hp_ew_l_du.Size = New System.Drawing.Size(141, 24)
        Me.hp_ew_l_du.TabIndex = 5
        '
        'hp_ew_text_du_rohr
        '
        Me.hp_ew_text_du_rohr.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_du_rohr.Location = New System.Drawing.Point(370, 324)
        Me.hp_ew_text_du_rohr.Name = "hp_ew_text_du_rohr"
        Me.hp_ew_text_du_rohr.Size = New System.Drawing.Size(244, 21)
        Me.hp_ew_text_du_rohr.TabIndex = 95
        Me.hp_ew_text_du_rohr.Text = "Durchmesser des Abgasrohr : "
        Me.hp_ew_text_du_rohr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'my_line_3
        '
        Me.my_line_3.BackColor = System.Drawing.Color.Black
        Me.my_line_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.my_line_3.Location = New System.Drawing.Point(233, 363)
        Me.my_line_3.Name = "my_line_3"
        Me.my_line_3.Size = New System.Drawing.Size(699, 2)
        Me.my_line_3.TabIndex = 97
        '
        'my_line_5
        '
        Me.my_line_5.BackColor = System.Drawing.Color.Black
        Me.my_line_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.my_line_5.Location = New System.Drawing.Point(233, 593)
        Me.my_line_5.Name = "my_line_5"
        Me.my_line_5.Size = New System.Drawing.Size(699, 4)
        Me.my_line_5.TabIndex = 103
        '
        'hp_ew_text_schacht_ok
        '
        Me.hp_ew_text_schacht_ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_ew_text_schacht_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_schacht_ok.ForeColor = System.Drawing.Color.Red
        Me.hp_ew_text_schacht_ok.Location = New System.Drawing.Point(729, 83)
        Me.hp_ew_text_schacht_ok.Name = "hp_ew_text_schacht_ok"
        Me.hp_ew_text_schacht_ok.Size = New System.Drawing.Size(191, 61)
        Me.hp_ew_text_schacht_ok.TabIndex = 106
        Me.hp_ew_text_schacht_ok.Text = "Label1"
        Me.hp_ew_text_schacht_ok.Visible = False
        '
        'test_button
        '
        Me.test_button.Location = New System.Drawing.Point(850, 565)
        Me.test_button.Name = "test_button"
        Me.test_button.Size = New System.Drawing.Size(70, 25)
        Me.test_button.TabIndex = 107
        Me.test_button.Text = "test"
        Me.test_button.UseVisualStyleBackColor = True
        '
        'hp_ew_l_system
        '
        Me.hp_ew_l_system.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_ew_l_system.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_l_system.FormattingEnabled = True
        Me.hp_ew_l_system.Items.AddRange(New Object() {"---------------", "Unterdruck - System", "Überdruck - System "})
        Me.hp_ew_l_system.Location = New System.Drawing.Point(635, 193)
        Me.hp_ew_l_system.Name = "hp_ew_l_system"
        Me.hp_ew_l_system.Size = New System.Drawing.Size(264, 24)
        Me.hp_ew_l_system.TabIndex = 108
        '
        'hp_ew_l_2_reinigung
        '
        Me.hp_ew_l_2_reinigung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_ew_l_2_reinigung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_l_2_reinigung.FormattingEnabled = True
        Me.hp_ew_l_2_reinigung.Items.AddRange(New Object() {"Nein, keine 2. Reinigung", "JA, es wird eine benötigt"})
        Me.hp_ew_l_2_reinigung.Location = New System.Drawing.Point(635, 379)
        Me.hp_ew_l_2_reinigung.Name = "hp_ew_l_2_reinigung"
        Me.hp_ew_l_2_reinigung.Size = New System.Drawing.Size(264, 24)
        Me.hp_ew_l_2_reinigung.TabIndex = 109
        '
        'hp_ew_text_2_reinigung
        '
        Me.hp_ew_text_2_reinigung.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_2_reinigung.Location = New System.Drawing.Point(322, 382)
        Me.hp_ew_text_2_reinigung.Name = "hp_ew_text_2_reinigung"
        Me.hp_ew_text_2_reinigung.Size = New System.Drawing.Size(306, 21)
        Me.hp_ew_text_2_reinigung.TabIndex = 110
        Me.hp_ew_text_2_reinigung.Text = "Wird eine 2. Reinigung  benötigt :    "
        Me.hp_ew_text_2_reinigung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_ew_text_2_tstuck
        '
        Me.hp_ew_text_2_tstuck.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_text_2_tstuck.Location = New System.Drawing.Point(370, 434)
        Me.hp_ew_text_2_tstuck.Name = "hp_ew_text_2_tstuck"
        Me.hp_ew_text_2_tstuck.Size = New System.Drawing.Size(244, 21)
        Me.hp_ew_text_2_tstuck.TabIndex = 111
        Me.hp_ew_text_2_tstuck.Text = "Wird ein 2. T-Stück benötigt :    "
        Me.hp_ew_text_2_tstuck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_ew_l_2_tstuck
        '
        Me.hp_ew_l_2_tstuck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_ew_l_2_tstuck.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ew_l_2_tstuck.FormattingEnabled = True
        Me.hp_ew_l_2_tstuck.Items.AddRange(New Object() {"Nein, kein zweites T-Stück", "JA, es wird eins benötigt"})
        Me.hp_ew_l_2_tstuck.Location = New System.Drawing.Point(635, 431)
        Me.hp_ew_l_2_tstuck.Name = "hp_ew_l_2_tstuck"
        Me.hp_ew_l_2_tstuck.Size = New System.Drawing.Size(264, 24)
        Me.hp_ew_l_2_tstuck.TabIndex = 112
        '
        'hp_ew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.hp_ew_l_2_tstuck)
        Me.Controls.Add(Me.hp_ew_text_2_tstuck)
        Me.Controls.Add(Me.hp_ew_text_2_reinigung)
        Me.Controls.Add(Me.hp_ew_l_2_reinigung)
        Me.Controls.Add(Me.hp_ew_l_system)
        Me.Controls.Add(Me.test_button)
        Me.Controls.Add(Me.hp_ew_text_schacht_ok)
        Me.Controls.Add(Me.hp_ew_l_du)
        Me.Controls.Add(Me.hp_ew_text_du_rohr)
        Me.Controls.Add(Me.hp_ew_text_meter)
        Me.Controls.Add(Me.hp_ew_wert_gesamthoch)
        Me.Controls.Add(Me.hp_ew_text_gesamthoch)
        Me.Controls.Add(Me.hp_ew_text_iso)
        Me.Controls.Add(Me.hp_ew_text_mm)
        Me.Controls.Add(Me.hp_ew_wert_mass_b)
        Me.Controls.Add(Me.hp_ew_wert_mass_a)
        Me.Controls.Add(Me.hp_ew_text_mass_b)
        Me.Controls.Add(Me.hp_ew_text_mass_a)
        Me.Controls.Add(Me.hp_ew_text_innenmass)
        Me.Controls.Add(Me.hp_ew_bild_schacht)
        Me.Controls.Add(Me.hp_ew_bild_aufbau)
        Me.Controls.Add(Me.hp_ew_b_weg)
        Me.Controls.Add(Me.hp_ew_b_rechnen)
        Me.Controls.Add(Me.hp_ew_oben)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.my_line_1)
        Me.Controls.Add(Me.my_line_5)
        Me.Controls.Add(Me.my_line_3)
        Me.Controls.Add(Me.my_line_2)
        Me.KeyPreview = True
        Me.Name = "hp_ew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.hp_ew_bild_aufbau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_ew_bild_schacht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_ew_oben As System.Windows.Forms.Label
    Friend WithEvents hp_ew_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_ew_b_rechnen As System.Windows.Forms.Button
    Friend WithEvents hp_ew_bild_aufbau As System.Windows.Forms.PictureBox
    Friend WithEvents hp_ew_bild_schacht As System.Windows.Forms.PictureBox
    Friend WithEvents my_line_1 As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_innenmass As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_mass_a As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_mass_b As System.Windows.Forms.Label
    Friend WithEvents hp_ew_wert_mass_a As System.Windows.Forms.TextBox
    Friend WithEvents hp_ew_wert_mass_b As System.Windows.Forms.TextBox
    Friend WithEvents hp_ew_text_mm As System.Windows.Forms.Label
    Friend WithEvents my_line_2 As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_iso As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_gesamthoch As System.Windows.Forms.Label
    Friend WithEvents hp_ew_wert_gesamthoch As System.Windows.Forms.TextBox
    Friend WithEvents hp_ew_text_meter As System.Windows.Forms.Label
    Friend WithEvents hp_ew_l_du As System.Windows.Forms.ComboBox
    Friend WithEvents hp_ew_text_du_rohr As System.Windows.Forms.Label
    Friend WithEvents my_line_3 As System.Windows.Forms.Label
    Friend WithEvents my_line_5 As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_schacht_ok As System.Windows.Forms.Label
    Friend WithEvents test_button As System.Windows.Forms.Button
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_ew_l_system As System.Windows.Forms.ComboBox
    Friend WithEvents hp_ew_l_2_reinigung As System.Windows.Forms.ComboBox
    Friend WithEvents hp_ew_text_2_reinigung As System.Windows.Forms.Label
    Friend WithEvents hp_ew_text_2_tstuck As System.Windows.Forms.Label
    Friend WithEvents hp_ew_l_2_tstuck As System.Windows.Forms.ComboBox
End Class
