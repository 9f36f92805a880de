<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_4))
        Me.hp_4_bild_normal_wand = New System.Windows.Forms.PictureBox()
        Me.hp_4_1_3 = New System.Windows.Forms.Label()
        Me.hp_4_text_boden = New System.Windows.Forms.Label()
        Me.hp_4_text_h1 = New System.Windows.Forms.Label()
        Me.hp_4_text_h2 = New System.Windows.Forms.Label()
        Me.hp_4_text_wandabstand = New System.Windows.Forms.Label()
        Me.hp_4_text_dach = New System.Windows.Forms.Label()
        Me.hp_4_wert_boden = New System.Windows.Forms.TextBox()
        Me.hp_4_einheit_boden = New System.Windows.Forms.Label()
        Me.hp_4_einheit_h1 = New System.Windows.Forms.Label()
        Me.hp_4_wert_h1 = New System.Windows.Forms.TextBox()
        Me.hp_4_einheit_h2 = New System.Windows.Forms.Label()
        Me.hp_4_wert_h2 = New System.Windows.Forms.TextBox()
        Me.hp_4_l_dach = New System.Windows.Forms.ComboBox()
        Me.hp_4_text_haus = New System.Windows.Forms.Label()
        Me.hp_4_l_haus = New System.Windows.Forms.ComboBox()
        Me.hp_4_l_system = New System.Windows.Forms.ComboBox()
        Me.hp_4_text_system = New System.Windows.Forms.Label()
        Me.hp_4_l_du = New System.Windows.Forms.ComboBox()
        Me.hp_4_text_du = New System.Windows.Forms.Label()
        Me.hp_4_l_re = New System.Windows.Forms.ComboBox()
        Me.hp_4_text_re = New System.Windows.Forms.Label()
        Me.hp_4_b_rechnen = New System.Windows.Forms.Button()
        Me.hp_4_b_weg = New System.Windows.Forms.Button()
        Me.hp_4_bild_normal_boden = New System.Windows.Forms.PictureBox()
        Me.hp_4_bild_dach_boden = New System.Windows.Forms.PictureBox()
        Me.hp_4_bild_dach_wand = New System.Windows.Forms.PictureBox()
        Me.hp_4_bild_versatz_boden = New System.Windows.Forms.PictureBox()
        Me.hp_4_bild_versatz_wand = New System.Windows.Forms.PictureBox()
        Me.hp_4_l_versatz = New System.Windows.Forms.ComboBox()
        Me.hp_4_text_versatz = New System.Windows.Forms.Label()
        Me.hp_4_test = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_4_1_a = New System.Windows.Forms.Label()
        Me.my_line_1 = New System.Windows.Forms.Label()
        Me.hp_4_l_wandabstand = New System.Windows.Forms.ComboBox()
        CType(Me.hp_4_bild_normal_wand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_4_bild_normal_boden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_4_bild_dach_boden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_4_bild_dach_wand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_4_bild_versatz_boden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_4_bild_versatz_wand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'hp_4_bild_normal_wand
        '
        Me.hp_4_bild_normal_wand.Image = CType(resources.GetObject("hp_4_bild_normal_wand.Image"), System.Drawing.Image)
        Me.hp_4_bild_normal_wand.Location = New System.Drawing.Point(12, 70)
        Me.hp_4_bild_normal_wand.Name = "hp_4_bild_normal_wand"
        Me.hp_4_bild_normal_wand.Size = New System.Drawing.Size(73, 121)
        Me.hp_4_bild_normal_wand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_4_bild_normal_wand.TabIndex = 28
        Me.hp_4_bild_normal_wand.TabStop = False
        '
        'hp_4_1_3
        '
        Me.hp_4_1_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_1_3.Location = New System.Drawing.Point(429, 72)
        Me.hp_4_1_3.Name = "hp_4_1_3"
        Me.hp_4_1_3.Size = New System.Drawing.Size(402, 25)
        Me.hp_4_1_3.TabIndex = 34
        Me.hp_4_1_3.Text = "Bitte geben Sie alle Maße ein "
        Me.hp_4_1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_4_text_boden
        '
        Me.hp_4_text_boden.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_boden.Location = New System.Drawing.Point(329, 108)
        Me.hp_4_text_boden.Name = "hp_4_text_boden"
        Me.hp_4_text_boden.Size = New System.Drawing.Size(321, 47)
        Me.hp_4_text_boden.TabIndex = 35
        Me.hp_4_text_boden.Text = "Höhe vom Boden bis zum Eintritt Schornstein :  ( Maß B ) in Metern   "
        Me.hp_4_text_boden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_text_h1
        '
        Me.hp_4_text_h1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_h1.Location = New System.Drawing.Point(326, 155)
        Me.hp_4_text_h1.Name = "hp_4_text_h1"
        Me.hp_4_text_h1.Size = New System.Drawing.Size(324, 47)
        Me.hp_4_text_h1.TabIndex = 36
        Me.hp_4_text_h1.Text = "wirksame Höhe des Schornsteins :  ( Maß H1 ) in Metern   "
        Me.hp_4_text_h1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_text_h2
        '
        Me.hp_4_text_h2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_h2.Location = New System.Drawing.Point(326, 202)
        Me.hp_4_text_h2.Name = "hp_4_text_h2"
        Me.hp_4_text_h2.Size = New System.Drawing.Size(324, 47)
        Me.hp_4_text_h2.TabIndex = 37
        Me.hp_4_text_h2.Text = "Höhe ab letzter Halterung :  ( Maß H2 ) in Metern   "
        Me.hp_4_text_h2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_text_wandabstand
        '
        Me.hp_4_text_wandabstand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_wandabstand.Location = New System.Drawing.Point(323, 249)
        Me.hp_4_text_wandabstand.Name = "hp_4_text_wandabstand"
        Me.hp_4_text_wandabstand.Size = New System.Drawing.Size(327, 47)
        Me.hp_4_text_wandabstand.TabIndex = 38
        Me.hp_4_text_wandabstand.Text = "Wandabstand (lichte Weite) der Anlage :  ( Maß A ) in Millimeter   "
        Me.hp_4_text_wandabstand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_text_dach
        '
        Me.hp_4_text_dach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_dach.Location = New System.Drawing.Point(447, 341)
        Me.hp_4_text_dach.Name = "hp_4_text_dach"
        Me.hp_4_text_dach.Size = New System.Drawing.Size(253, 47)
        Me.hp_4_text_dach.TabIndex = 40
        Me.hp_4_text_dach.Text = "Gradzahl der Dachneigung : "
        Me.hp_4_text_dach.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_wert_boden
        '
        Me.hp_4_wert_boden.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_wert_boden.Location = New System.Drawing.Point(669, 120)
        Me.hp_4_wert_boden.Name = "hp_4_wert_boden"
        Me.hp_4_wert_boden.Size = New System.Drawing.Size(114, 22)
        Me.hp_4_wert_boden.TabIndex = 1
        '
        'hp_4_einheit_boden
        '
        Me.hp_4_einheit_boden.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_einheit_boden.Location = New System.Drawing.Point(789, 114)
        Me.hp_4_einheit_boden.Name = "hp_4_einheit_boden"
        Me.hp_4_einheit_boden.Size = New System.Drawing.Size(113, 30)
        Me.hp_4_einheit_boden.TabIndex = 42
        Me.hp_4_einheit_boden.Text = "max. 3 Meter "
        Me.hp_4_einheit_boden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_4_einheit_h1
        '
        Me.hp_4_einheit_h1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_einheit_h1.Location = New System.Drawing.Point(789, 163)
        Me.hp_4_einheit_h1.Name = "hp_4_einheit_h1"
        Me.hp_4_einheit_h1.Size = New System.Drawing.Size(131, 30)
        Me.hp_4_einheit_h1.TabIndex = 44
        Me.hp_4_einheit_h1.Text = "max. 15 Meter"
        Me.hp_4_einheit_h1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_4_wert_h1
        '
        Me.hp_4_wert_h1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_wert_h1.Location = New System.Drawing.Point(669, 169)
        Me.hp_4_wert_h1.Name = "hp_4_wert_h1"
        Me.hp_4_wert_h1.Size = New System.Drawing.Size(114, 22)
        Me.hp_4_wert_h1.TabIndex = 2
        '
        'hp_4_einheit_h2
        '
        Me.hp_4_einheit_h2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_einheit_h2.Location = New System.Drawing.Point(789, 210)
        Me.hp_4_einheit_h2.Name = "hp_4_einheit_h2"
        Me.hp_4_einheit_h2.Size = New System.Drawing.Size(131, 30)
        Me.hp_4_einheit_h2.TabIndex = 46
        Me.hp_4_einheit_h2.Text = "max. 3 Meter"
        Me.hp_4_einheit_h2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_4_wert_h2
        '
        Me.hp_4_wert_h2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_wert_h2.Location = New System.Drawing.Point(669, 216)
        Me.hp_4_wert_h2.Name = "hp_4_wert_h2"
        Me.hp_4_wert_h2.Size = New System.Drawing.Size(114, 22)
        Me.hp_4_wert_h2.TabIndex = 3
        '
        'hp_4_l_dach
        '
        Me.hp_4_l_dach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_dach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_dach.FormattingEnabled = True
        Me.hp_4_l_dach.Items.AddRange(New Object() {"-----------------", "Flachdach", "  5° - 15 Grad", "16° - 25 Grad", "26° - 35 Grad", "36° - 45 Grad"})
        Me.hp_4_l_dach.Location = New System.Drawing.Point(706, 353)
        Me.hp_4_l_dach.Name = "hp_4_l_dach"
        Me.hp_4_l_dach.Size = New System.Drawing.Size(114, 24)
        Me.hp_4_l_dach.TabIndex = 6
        '
        'hp_4_text_haus
        '
        Me.hp_4_text_haus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_haus.Location = New System.Drawing.Point(267, 532)
        Me.hp_4_text_haus.Name = "hp_4_text_haus"
        Me.hp_4_text_haus.Size = New System.Drawing.Size(251, 40)
        Me.hp_4_text_haus.TabIndex = 53
        Me.hp_4_text_haus.Text = "Bauart des Anlage :"
        Me.hp_4_text_haus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hp_4_text_haus.Visible = False
        '
        'hp_4_l_haus
        '
        Me.hp_4_l_haus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_haus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_haus.FormattingEnabled = True
        Me.hp_4_l_haus.Items.AddRange(New Object() {"------------------------------------------------", "Massivhaus", "Massivhaus mit Wärmedämmputz", "Holzständerwerk mit Wärmedämmputz", "Holzhaus"})
        Me.hp_4_l_haus.Location = New System.Drawing.Point(532, 542)
        Me.hp_4_l_haus.Name = "hp_4_l_haus"
        Me.hp_4_l_haus.Size = New System.Drawing.Size(378, 24)
        Me.hp_4_l_haus.TabIndex = 8
        Me.hp_4_l_haus.Visible = False
        '
        'hp_4_l_system
        '
        Me.hp_4_l_system.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_system.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_system.FormattingEnabled = True
        Me.hp_4_l_system.Items.AddRange(New Object() {"---------------", "MSD-basic-System", "MSD-comfort-System (Ausführung Unterdruck)", "MSD-comfort-System (Ausführung Überdruck)", "MSD-mineral-System "})
        Me.hp_4_l_system.Location = New System.Drawing.Point(669, 409)
        Me.hp_4_l_system.Name = "hp_4_l_system"
        Me.hp_4_l_system.Size = New System.Drawing.Size(241, 24)
        Me.hp_4_l_system.TabIndex = 9
        '
        'hp_4_text_system
        '
        Me.hp_4_text_system.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_system.Location = New System.Drawing.Point(322, 399)
        Me.hp_4_text_system.Name = "hp_4_text_system"
        Me.hp_4_text_system.Size = New System.Drawing.Size(345, 40)
        Me.hp_4_text_system.TabIndex = 55
        Me.hp_4_text_system.Text = "Bitte wählen Sie das Abgassystem aus  :"
        Me.hp_4_text_system.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_l_du
        '
        Me.hp_4_l_du.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_du.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_du.FormattingEnabled = True
        Me.hp_4_l_du.Items.AddRange(New Object() {"-----------"})
        Me.hp_4_l_du.Location = New System.Drawing.Point(826, 451)
        Me.hp_4_l_du.Name = "hp_4_l_du"
        Me.hp_4_l_du.Size = New System.Drawing.Size(88, 24)
        Me.hp_4_l_du.TabIndex = 10
        '
        'hp_4_text_du
        '
        Me.hp_4_text_du.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_du.Location = New System.Drawing.Point(287, 441)
        Me.hp_4_text_du.Name = "hp_4_text_du"
        Me.hp_4_text_du.Size = New System.Drawing.Size(533, 40)
        Me.hp_4_text_du.TabIndex = 57
        Me.hp_4_text_du.Text = "Bitte wählen Sie den Durchmesser des Abgassystems  aus  :"
        Me.hp_4_text_du.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_l_re
        '
        Me.hp_4_l_re.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_re.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_re.FormattingEnabled = True
        Me.hp_4_l_re.Items.AddRange(New Object() {"Nein, keine 2. Reinigung", "JA, es wird eine benötigt"})
        Me.hp_4_l_re.Location = New System.Drawing.Point(732, 491)
        Me.hp_4_l_re.Name = "hp_4_l_re"
        Me.hp_4_l_re.Size = New System.Drawing.Size(178, 24)
        Me.hp_4_l_re.TabIndex = 11
        '
        'hp_4_text_re
        '
        Me.hp_4_text_re.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_re.Location = New System.Drawing.Point(287, 481)
        Me.hp_4_text_re.Name = "hp_4_text_re"
        Me.hp_4_text_re.Size = New System.Drawing.Size(439, 40)
        Me.hp_4_text_re.TabIndex = 59
        Me.hp_4_text_re.Text = "Benötigen Sie eine 2. Reinigung ?  :"
        Me.hp_4_text_re.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_b_rechnen
        '
        Me.hp_4_b_rechnen.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_b_rechnen.Location = New System.Drawing.Point(702, 587)
        Me.hp_4_b_rechnen.Name = "hp_4_b_rechnen"
        Me.hp_4_b_rechnen.Size = New System.Drawing.Size(200, 34)
        Me.hp_4_b_rechnen.TabIndex = 12
        Me.hp_4_b_rechnen.Text = "Berechnen"
        Me.hp_4_b_rechnen.UseVisualStyleBackColor = True
        '
        'hp_4_b_weg
        '
        Me.hp_4_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_b_weg.Location = New System.Drawing.Point(450, 587)
        Me.hp_4_b_weg.Name = "hp_4_b_weg"
        Me.hp_4_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_4_b_weg.TabIndex = 62
        Me.hp_4_b_weg.Text = "Zurück"
        Me.hp_4_b_weg.UseVisualStyleBackColor = True
        '
        'hp_4_bild_normal_boden
        '
        Me.hp_4_bild_normal_boden.Image = CType(resources.GetObject("hp_4_bild_normal_boden.Image"), System.Drawing.Image)
        Me.hp_4_bild_normal_boden.Location = New System.Drawing.Point(12, 204)
        Me.hp_4_bild_normal_boden.Name = "hp_4_bild_normal_boden"
        Me.hp_4_bild_normal_boden.Size = New System.Drawing.Size(73, 121)
        Me.hp_4_bild_normal_boden.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_4_bild_normal_boden.TabIndex = 63
        Me.hp_4_bild_normal_boden.TabStop = False
        '
        'hp_4_bild_dach_boden
        '
        Me.hp_4_bild_dach_boden.Image = CType(resources.GetObject("hp_4_bild_dach_boden.Image"), System.Drawing.Image)
        Me.hp_4_bild_dach_boden.Location = New System.Drawing.Point(104, 204)
        Me.hp_4_bild_dach_boden.Name = "hp_4_bild_dach_boden"
        Me.hp_4_bild_dach_boden.Size = New System.Drawing.Size(73, 121)
        Me.hp_4_bild_dach_boden.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_4_bild_dach_boden.TabIndex = 65
        Me.hp_4_bild_dach_boden.TabStop = False
        '
        'hp_4_bild_dach_wand
        '
        Me.hp_4_bild_dach_wand.Image = CType(resources.GetObject("hp_4_bild_dach_wand.Image"), System.Drawing.Image)
        Me.hp_4_bild_dach_wand.Location = New System.Drawing.Point(104, 70)
        Me.hp_4_bild_dach_wand.Name = "hp_4_bild_dach_wand"
        Me.hp_4_bild_dach_wand.Size = New System.Drawing.Size(73, 121)
        Me.hp_4_bild_dach_wand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_4_bild_dach_wand.TabIndex = 64
        Me.hp_4_bild_dach_wand.TabStop = False
        '
        'hp_4_bild_versatz_boden
        '
        Me.hp_4_bild_versatz_boden.Image = CType(resources.GetObject("hp_4_bild_versatz_boden.Image"), System.Drawing.Image)
        Me.hp_4_bild_versatz_boden.Location = New System.Drawing.Point(192, 202)
        Me.hp_4_bild_versatz_boden.Name = "hp_4_bild_versatz_boden"
        Me.hp_4_bild_versatz_boden.Size = New System.Drawing.Size(73, 121)
        Me.hp_4_bild_versatz_boden.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_4_bild_versatz_boden.TabIndex = 67
        Me.hp_4_bild_versatz_boden.TabStop = False
        '
        'hp_4_bild_versatz_wand
        '
        Me.hp_4_bild_versatz_wand.Image = CType(resources.GetObject("hp_4_bild_versatz_wand.Image"), System.Drawing.Image)
        Me.hp_4_bild_versatz_wand.Location = New System.Drawing.Point(192, 72)
        Me.hp_4_bild_versatz_wand.Name = "hp_4_bild_versatz_wand"
        Me.hp_4_bild_versatz_wand.Size = New System.Drawing.Size(73, 121)
        Me.hp_4_bild_versatz_wand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_4_bild_versatz_wand.TabIndex = 66
        Me.hp_4_bild_versatz_wand.TabStop = False
        '
        'hp_4_l_versatz
        '
        Me.hp_4_l_versatz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_versatz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_versatz.FormattingEnabled = True
        Me.hp_4_l_versatz.Items.AddRange(New Object() {"-----------------------------", "zwischen 5 - 20 cm", "zwischen 20 - 32 cm", "zwischen 32 - 42 cm", "zwischen 42 - 50 cm"})
        Me.hp_4_l_versatz.Location = New System.Drawing.Point(669, 301)
        Me.hp_4_l_versatz.Name = "hp_4_l_versatz"
        Me.hp_4_l_versatz.Size = New System.Drawing.Size(162, 24)
        Me.hp_4_l_versatz.TabIndex = 7
        '
        'hp_4_text_versatz
        '
        Me.hp_4_text_versatz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_text_versatz.Location = New System.Drawing.Point(397, 289)
        Me.hp_4_text_versatz.Name = "hp_4_text_versatz"
        Me.hp_4_text_versatz.Size = New System.Drawing.Size(253, 47)
        Me.hp_4_text_versatz.TabIndex = 68
        Me.hp_4_text_versatz.Text = "Dachüberstand : "
        Me.hp_4_text_versatz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_test
        '
        Me.hp_4_test.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hp_4_test.Location = New System.Drawing.Point(853, 658)
        Me.hp_4_test.Name = "hp_4_test"
        Me.hp_4_test.Size = New System.Drawing.Size(79, 23)
        Me.hp_4_test.TabIndex = 70
        Me.hp_4_test.Text = "test"
        Me.hp_4_test.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip1.TabIndex = 71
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
        'hp_4_1_a
        '
        Me.hp_4_1_a.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_4_1_a.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_4_1_a.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_1_a.Location = New System.Drawing.Point(0, 24)
        Me.hp_4_1_a.Name = "hp_4_1_a"
        Me.hp_4_1_a.Size = New System.Drawing.Size(932, 34)
        Me.hp_4_1_a.TabIndex = 72
        Me.hp_4_1_a.Text = "Bitte wählen Sie die Bauart des doppelwandigen Außenschornstein aus :"
        Me.hp_4_1_a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'my_line_1
        '
        Me.my_line_1.BackColor = System.Drawing.Color.Black
        Me.my_line_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_line_1.Location = New System.Drawing.Point(284, 392)
        Me.my_line_1.Name = "my_line_1"
        Me.my_line_1.Size = New System.Drawing.Size(648, 2)
        Me.my_line_1.TabIndex = 73
        Me.my_line_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_4_l_wandabstand
        '
        Me.hp_4_l_wandabstand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_4_l_wandabstand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_4_l_wandabstand.FormattingEnabled = True
        Me.hp_4_l_wandabstand.Items.AddRange(New Object() {"-----------------------------", "zwischen 50 - 150 mm", "zwischen 150 - 250 mm", "zwischen 250 - 360 mm"})
        Me.hp_4_l_wandabstand.Location = New System.Drawing.Point(669, 261)
        Me.hp_4_l_wandabstand.Name = "hp_4_l_wandabstand"
        Me.hp_4_l_wandabstand.Size = New System.Drawing.Size(214, 24)
        Me.hp_4_l_wandabstand.TabIndex = 74
        '
        'hp_4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.hp_4_l_wandabstand)
        Me.Controls.Add(Me.hp_4_bild_versatz_boden)
        Me.Controls.Add(Me.hp_4_bild_versatz_wand)
        Me.Controls.Add(Me.hp_4_bild_dach_boden)
        Me.Controls.Add(Me.hp_4_bild_dach_wand)
        Me.Controls.Add(Me.hp_4_bild_normal_boden)
        Me.Controls.Add(Me.hp_4_bild_normal_wand)
        Me.Controls.Add(Me.hp_4_1_a)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.hp_4_test)
        Me.Controls.Add(Me.hp_4_l_versatz)
        Me.Controls.Add(Me.hp_4_text_versatz)
        Me.Controls.Add(Me.hp_4_b_weg)
        Me.Controls.Add(Me.hp_4_b_rechnen)
        Me.Controls.Add(Me.hp_4_l_re)
        Me.Controls.Add(Me.hp_4_text_re)
        Me.Controls.Add(Me.hp_4_l_du)
        Me.Controls.Add(Me.hp_4_text_du)
        Me.Controls.Add(Me.hp_4_l_system)
        Me.Controls.Add(Me.hp_4_text_system)
        Me.Controls.Add(Me.hp_4_l_haus)
        Me.Controls.Add(Me.hp_4_text_haus)
        Me.Controls.Add(Me.hp_4_l_dach)
        Me.Controls.Add(Me.hp_4_einheit_h2)
        Me.Controls.Add(Me.hp_4_wert_h2)
        Me.Controls.Add(Me.hp_4_einheit_h1)
        Me.Controls.Add(Me.hp_4_wert_h1)
        Me.Controls.Add(Me.hp_4_einheit_boden)
        Me.Controls.Add(Me.hp_4_wert_boden)
        Me.Controls.Add(Me.hp_4_text_dach)
        Me.Controls.Add(Me.hp_4_text_wandabstand)
        Me.Controls.Add(Me.hp_4_text_h2)
        Me.Controls.Add(Me.hp_4_text_h1)
        Me.Controls.Add(Me.hp_4_text_boden)
        Me.Controls.Add(Me.hp_4_1_3)
        Me.Controls.Add(Me.my_line_1)
        Me.KeyPreview = True
        Me.Name = "hp_4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        CType(Me.hp_4_bild_normal_wand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_4_bild_normal_boden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_4_bild_dach_boden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_4_bild_dach_wand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_4_bild_versatz_boden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_4_bild_versatz_wand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_4_bild_normal_wand As System.Windows.Forms.PictureBox
    Friend WithEvents hp_4_1_3 As System.Windows.Forms.Label
    Friend WithEvents hp_4_text_boden As System.Windows.Forms.Label
    Friend WithEvents hp_4_text_h1 As System.Windows.Forms.Label
    Friend WithEvents hp_4_text_h2 As System.Windows.Forms.Label
    Friend WithEvents hp_4_text_wandabstand As System.Windows.Forms.Label
    Friend WithEvents hp_4_text_dach As System.Windows.Forms.Label
    Friend WithEvents hp_4_wert_boden As System.Windows.Forms.TextBox
    Friend WithEvents hp_4_einheit_boden As System.Windows.Forms.Label
    Friend WithEvents hp_4_einheit_h1 As System.Windows.Forms.Label
    Friend WithEvents hp_4_wert_h1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_4_einheit_h2 As System.Windows.Forms.Label
    Friend WithEvents hp_4_wert_h2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_4_l_dach As System.Windows.Forms.ComboBox
    Friend WithEvents hp_4_text_haus As System.Windows.Forms.Label
    Friend WithEvents hp_4_l_haus As System.Windows.Forms.ComboBox
    Friend WithEvents hp_4_l_system As System.Windows.Forms.ComboBox
    Friend WithEvents hp_4_text_system As System.Windows.Forms.Label
    Friend WithEvents hp_4_l_du As System.Windows.Forms.ComboBox
    Friend WithEvents hp_4_text_du As System.Windows.Forms.Label
    Friend WithEvents hp_4_l_re As System.Windows.Forms.ComboBox
    Friend WithEvents hp_4_text_re As System.Windows.Forms.Label
    Friend WithEvents hp_4_b_rechnen As System.Windows.Forms.Button
    Friend WithEvents hp_4_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_4_bild_normal_boden As System.Windows.Forms.PictureBox
    Friend WithEvents hp_4_bild_dach_boden As System.Windows.Forms.PictureBox
    Friend WithEvents hp_4_bild_dach_wand As System.Windows.Forms.PictureBox
    Friend WithEvents hp_4_bild_versatz_boden As System.Windows.Forms.PictureBox
    Friend WithEvents hp_4_bild_versatz_wand As System.Windows.Forms.PictureBox
    Friend WithEvents hp_4_l_versatz As System.Windows.Forms.ComboBox
    Friend WithEvents hp_4_text_versatz As System.Windows.Forms.Label
    Friend WithEvents hp_4_test As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_4_1_a As System.Windows.Forms.Label
    Friend WithEvents my_line_1 As System.Windows.Forms.Label
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_4_l_wandabstand As System.Windows.Forms.ComboBox
End Class
