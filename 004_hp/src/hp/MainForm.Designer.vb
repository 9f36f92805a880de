Namespace hp
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProgrammToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AngebotLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AngebotSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GrundeinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KundendatenbankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProgrammBeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberDasProgrammToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoZumProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberDasProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.hp_a_durchmesser = New System.Windows.Forms.Label()
        Me.DiameterComboBox = New System.Windows.Forms.ComboBox()
        Me.ItemGrid = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hp_line_3 = New System.Windows.Forms.Label()
        Me.hp_b_test = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hp_l_system = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.hp_e_r_mail = New System.Windows.Forms.TextBox()
        Me.hp_a_r_mail = New System.Windows.Forms.Label()
        Me.hp_e_r_handy = New System.Windows.Forms.TextBox()
        Me.hp_a_r_handy = New System.Windows.Forms.Label()
        Me.RecipientFax = New System.Windows.Forms.TextBox()
        Me.RecipientFaxLabel = New System.Windows.Forms.Label()
        Me.hp_e_r_tele = New System.Windows.Forms.TextBox()
        Me.hp_a_r_tele = New System.Windows.Forms.Label()
        Me.RecipientCityBox = New System.Windows.Forms.TextBox()
        Me.RecipientCityLabel = New System.Windows.Forms.Label()
        Me.RecipientZipLabel = New System.Windows.Forms.Label()
        Me.RecipientPostCode = New System.Windows.Forms.TextBox()
        Me.hp_e_r_strasse = New System.Windows.Forms.TextBox()
        Me.hp_a_r_strasse = New System.Windows.Forms.Label()
        Me.hp_e_r_name2 = New System.Windows.Forms.TextBox()
        Me.hp_e_r_name1 = New System.Windows.Forms.TextBox()
        Me.hp_a_r_name = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.hp_oben_2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.hp_a_wert_listenpreis = New System.Windows.Forms.Label()
        Me.hp_a_wert_rabatt = New System.Windows.Forms.Label()
        Me.hp_a_wert_endpreis_ohne = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ges_preis_mwst = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ges_preis_all = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.hp_e_rabatt = New System.Windows.Forms.TextBox()
        Me.hp_b_drucken = New System.Windows.Forms.Button()
        Me.hp_b_drucken_vorschau = New System.Windows.Forms.Button()
        Me.hp_e_bauvorhaben = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPageOne = New System.Windows.Forms.TabPage()
        Me.tabi_v = New System.Windows.Forms.TabPage()
        Me.VariantGrid = New System.Windows.Forms.DataGridView()
        Me.hp_l_system_v = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SecondaryDiameterList = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPageTwo = New System.Windows.Forms.TabPage()
        Me.hp_e_anmerkungen_5 = New System.Windows.Forms.TextBox()
        Me.hp_e_anmerkungen_4 = New System.Windows.Forms.TextBox()
        Me.hp_e_anmerkungen_3 = New System.Windows.Forms.TextBox()
        Me.hp_e_anmerkungen_2 = New System.Windows.Forms.TextBox()
        Me.hp_e_anmerkungen_1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.hp_e_rabatt_v = New System.Windows.Forms.TextBox()
        Me.hp_a_wert_rabatt_v = New System.Windows.Forms.Label()
        Me.hp_a_wert_listenpreis_v = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.hp_a_wert_endpreis_ohne_v = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ges_preis_ohne = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ang_save_anzeige = New System.Windows.Forms.Label()
        Me.hp_6_b_kunden_db = New System.Windows.Forms.Button()
        Me.bildbox = New System.Windows.Forms.PictureBox()
        Me.Artikel_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Beschreibung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._unitPriceColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._totalPriceColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPageOne.SuspendLayout()
        Me.tabi_v.SuspendLayout()
        CType(Me.VariantGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageTwo.SuspendLayout()
        CType(Me.bildbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgrammToolStripMenuItem1, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(929, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ProgrammToolStripMenuItem1
        '
        Me.ProgrammToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.ToolStripSeparator3, Me.AngebotLadenToolStripMenuItem, Me.AngebotSpeichernToolStripMenuItem, Me.ToolStripSeparator1, Me.GrundeinstellungenToolStripMenuItem, Me.KundendatenbankToolStripMenuItem, Me.ToolStripSeparator2, Me.ProgrammBeendenToolStripMenuItem})
        Me.ProgrammToolStripMenuItem1.Name = "ProgrammToolStripMenuItem1"
        Me.ProgrammToolStripMenuItem1.Size = New System.Drawing.Size(67, 20)
        Me.ProgrammToolStripMenuItem1.Text = "Programm"
        '
        'NeuesAngebotToolStripMenuItem
        '
        Me.NeuesAngebotToolStripMenuItem.Name = "NeuesAngebotToolStripMenuItem"
        Me.NeuesAngebotToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.NeuesAngebotToolStripMenuItem.Text = "Neues Angebot"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(164, 6)
        '
        'AngebotLadenToolStripMenuItem
        '
        Me.AngebotLadenToolStripMenuItem.Name = "AngebotLadenToolStripMenuItem"
        Me.AngebotLadenToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AngebotLadenToolStripMenuItem.Text = "Angebot laden"
        '
        'AngebotSpeichernToolStripMenuItem
        '
        Me.AngebotSpeichernToolStripMenuItem.Name = "AngebotSpeichernToolStripMenuItem"
        Me.AngebotSpeichernToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AngebotSpeichernToolStripMenuItem.Text = "Angebot Speichern"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        'GrundeinstellungenToolStripMenuItem
        '
        Me.GrundeinstellungenToolStripMenuItem.Name = "GrundeinstellungenToolStripMenuItem"
        Me.GrundeinstellungenToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GrundeinstellungenToolStripMenuItem.Text = "Grundeinstellungen"
        '
        'KundendatenbankToolStripMenuItem
        '
        Me.KundendatenbankToolStripMenuItem.Name = "KundendatenbankToolStripMenuItem"
        Me.KundendatenbankToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.KundendatenbankToolStripMenuItem.Text = "Kundendatenbank"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        '
        'ProgrammBeendenToolStripMenuItem
        '
        Me.ProgrammBeendenToolStripMenuItem.Name = "ProgrammBeendenToolStripMenuItem"
        Me.ProgrammBeendenToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ProgrammBeendenToolStripMenuItem.Text = "Programm beenden"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜberDasProgrammToolStripMenuItem1})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'ÜberDasProgrammToolStripMenuItem1
        '
        Me.ÜberDasProgrammToolStripMenuItem1.Name = "ÜberDasProgrammToolStripMenuItem1"
        Me.ÜberDasProgrammToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.ÜberDasProgrammToolStripMenuItem1.Text = "über das Programm"
        '
        'ProgrammToolStripMenuItem
        '
        Me.ProgrammToolStripMenuItem.Name = "ProgrammToolStripMenuItem"
        Me.ProgrammToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.ProgrammToolStripMenuItem.Text = "Programm"
        '
        'InfoZumProgrammToolStripMenuItem
        '
        Me.InfoZumProgrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜberDasProgrammToolStripMenuItem})
        Me.InfoZumProgrammToolStripMenuItem.Name = "InfoZumProgrammToolStripMenuItem"
        Me.InfoZumProgrammToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.InfoZumProgrammToolStripMenuItem.Text = "Info"
        '
        'ÜberDasProgrammToolStripMenuItem
        '
        Me.ÜberDasProgrammToolStripMenuItem.Name = "ÜberDasProgrammToolStripMenuItem"
        Me.ÜberDasProgrammToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ÜberDasProgrammToolStripMenuItem.Text = "über das Programm"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'hp_a_durchmesser
        '
        Me.hp_a_durchmesser.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_a_durchmesser.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_durchmesser.ForeColor = System.Drawing.Color.Black
        Me.hp_a_durchmesser.Location = New System.Drawing.Point(428, 4)
        Me.hp_a_durchmesser.Name = "hp_a_durchmesser"
        Me.hp_a_durchmesser.Size = New System.Drawing.Size(118, 24)
        Me.hp_a_durchmesser.TabIndex = 0
        Me.hp_a_durchmesser.Text = "Durchmesser : "
        Me.hp_a_durchmesser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DiameterComboBox
        '
        Me.DiameterComboBox.BackColor = System.Drawing.SystemColors.Window
        Me.DiameterComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiameterComboBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiameterComboBox.FormattingEnabled = True
        Me.DiameterComboBox.Items.AddRange(New Object() {"---------------", "130 mm", "150 mm", "180 mm", "200 mm"})
        Me.DiameterComboBox.Location = New System.Drawing.Point(561, 3)
        Me.DiameterComboBox.Name = "hp_l_du"
        Me.DiameterComboBox.Size = New System.Drawing.Size(111, 24)
        Me.DiameterComboBox.TabIndex = 133
        '
        'ItemGrid
        '
        Me.ItemGrid.AllowUserToAddRows = False
        Me.ItemGrid.AllowUserToDeleteRows = False
        Me.ItemGrid.AllowUserToResizeColumns = False
        Me.ItemGrid.AllowUserToResizeRows = False
        Me.ItemGrid.BackgroundColor = System.Drawing.Color.White
        Me.ItemGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ItemGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ItemGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ItemGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Artikel_nr, Me.Beschreibung, Me.QuantityColumn, Me._unitPriceColumn2, Me._totalPriceColumn2})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ItemGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.ItemGrid.Location = New System.Drawing.Point(0, 30)
        Me.ItemGrid.MultiSelect = False
        Me.ItemGrid.Name = "gg"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.ItemGrid.RowHeadersVisible = False
        Me.ItemGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ItemGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ItemGrid.Size = New System.Drawing.Size(911, 285)
        Me.ItemGrid.TabIndex = 136
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(701, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(3, 270)
        Me.Label2.TabIndex = 137
        '
        'hp_line_3
        '
        Me.hp_line_3.BackColor = System.Drawing.Color.Black
        Me.hp_line_3.Location = New System.Drawing.Point(0, 291)
        Me.hp_line_3.Name = "hp_line_3"
        Me.hp_line_3.Size = New System.Drawing.Size(950, 5)
        Me.hp_line_3.TabIndex = 143
        '
        'hp_b_test
        '
        Me.hp_b_test.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_b_test.Location = New System.Drawing.Point(396, 651)
        Me.hp_b_test.Name = "hp_b_test"
        Me.hp_b_test.Size = New System.Drawing.Size(53, 24)
        Me.hp_b_test.TabIndex = 148
        Me.hp_b_test.Text = "test"
        Me.hp_b_test.UseVisualStyleBackColor = True
        Me.hp_b_test.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 21)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "System : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_system
        '
        Me.hp_l_system.BackColor = System.Drawing.SystemColors.Window
        Me.hp_l_system.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_system.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_system.FormattingEnabled = True
        Me.hp_l_system.Location = New System.Drawing.Point(81, 6)
        Me.hp_l_system.Name = "hp_l_system"
        Me.hp_l_system.Size = New System.Drawing.Size(311, 24)
        Me.hp_l_system.TabIndex = 152
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(377, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 270)
        Me.Label4.TabIndex = 155
        '
        'hp_e_r_mail
        '
        Me.hp_e_r_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_r_mail.Location = New System.Drawing.Point(76, 263)
        Me.hp_e_r_mail.MaxLength = 30
        Me.hp_e_r_mail.Name = "hp_e_r_mail"
        Me.hp_e_r_mail.Size = New System.Drawing.Size(293, 22)
        Me.hp_e_r_mail.TabIndex = 9
        '
        'hp_a_r_mail
        '
        Me.hp_a_r_mail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_r_mail.Location = New System.Drawing.Point(5, 263)
        Me.hp_a_r_mail.Name = "hp_a_r_mail"
        Me.hp_a_r_mail.Size = New System.Drawing.Size(65, 18)
        Me.hp_a_r_mail.TabIndex = 172
        Me.hp_a_r_mail.Text = "E-Mail : "
        Me.hp_a_r_mail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_r_handy
        '
        Me.hp_e_r_handy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_r_handy.Location = New System.Drawing.Point(76, 236)
        Me.hp_e_r_handy.MaxLength = 30
        Me.hp_e_r_handy.Name = "hp_e_r_handy"
        Me.hp_e_r_handy.Size = New System.Drawing.Size(293, 22)
        Me.hp_e_r_handy.TabIndex = 8
        '
        'hp_a_r_handy
        '
        Me.hp_a_r_handy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_r_handy.Location = New System.Drawing.Point(5, 236)
        Me.hp_a_r_handy.Name = "hp_a_r_handy"
        Me.hp_a_r_handy.Size = New System.Drawing.Size(65, 18)
        Me.hp_a_r_handy.TabIndex = 171
        Me.hp_a_r_handy.Text = "Mobil : "
        Me.hp_a_r_handy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RecipientFax
        '
        Me.RecipientFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecipientFax.Location = New System.Drawing.Point(76, 209)
        Me.RecipientFax.MaxLength = 30
        Me.RecipientFax.Name = "hp_e_r_fax"
        Me.RecipientFax.Size = New System.Drawing.Size(293, 22)
        Me.RecipientFax.TabIndex = 7
        '
        'RecipientFaxLabel
        '
        Me.RecipientFaxLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecipientFaxLabel.Location = New System.Drawing.Point(5, 209)
        Me.RecipientFaxLabel.Name = "hp_a_r_fax"
        Me.RecipientFaxLabel.Size = New System.Drawing.Size(65, 18)
        Me.RecipientFaxLabel.TabIndex = 170
        Me.RecipientFaxLabel.Text = "Fax : "
        Me.RecipientFaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_r_tele
        '
        Me.hp_e_r_tele.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_r_tele.Location = New System.Drawing.Point(76, 182)
        Me.hp_e_r_tele.MaxLength = 30
        Me.hp_e_r_tele.Name = "hp_e_r_tele"
        Me.hp_e_r_tele.Size = New System.Drawing.Size(293, 22)
        Me.hp_e_r_tele.TabIndex = 6
        '
        'hp_a_r_tele
        '
        Me.hp_a_r_tele.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_r_tele.Location = New System.Drawing.Point(3, 182)
        Me.hp_a_r_tele.Name = "hp_a_r_tele"
        Me.hp_a_r_tele.Size = New System.Drawing.Size(65, 18)
        Me.hp_a_r_tele.TabIndex = 169
        Me.hp_a_r_tele.Text = "Telefon : "
        Me.hp_a_r_tele.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RecipientCityBox
        '
        Me.RecipientCityBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecipientCityBox.Location = New System.Drawing.Point(76, 155)
        Me.RecipientCityBox.MaxLength = 30
        Me.RecipientCityBox.Name = "hp_e_r_ort"
        Me.RecipientCityBox.Size = New System.Drawing.Size(293, 22)
        Me.RecipientCityBox.TabIndex = 5
        '
        'RecipientCityLabel
        '
        Me.RecipientCityLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecipientCityLabel.Location = New System.Drawing.Point(5, 154)
        Me.RecipientCityLabel.Name = "hp_a_r_ort"
        Me.RecipientCityLabel.Size = New System.Drawing.Size(65, 18)
        Me.RecipientCityLabel.TabIndex = 168
        Me.RecipientCityLabel.Text = "Ort : "
        Me.RecipientCityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RecipientZipLabel
        '
        Me.RecipientZipLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecipientZipLabel.Location = New System.Drawing.Point(5, 127)
        Me.RecipientZipLabel.Name = "hp_a_r_plz"
        Me.RecipientZipLabel.Size = New System.Drawing.Size(65, 18)
        Me.RecipientZipLabel.TabIndex = 167
        Me.RecipientZipLabel.Text = "PLZ : "
        Me.RecipientZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RecipientPostCode
        '
        Me.RecipientPostCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecipientPostCode.Location = New System.Drawing.Point(76, 128)
        Me.RecipientPostCode.MaxLength = 10
        Me.RecipientPostCode.Name = "hp_e_r_plz"
        Me.RecipientPostCode.Size = New System.Drawing.Size(76, 22)
        Me.RecipientPostCode.TabIndex = 4
        '
        'hp_e_r_strasse
        '
        Me.hp_e_r_strasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_r_strasse.Location = New System.Drawing.Point(76, 100)
        Me.hp_e_r_strasse.MaxLength = 30
        Me.hp_e_r_strasse.Name = "hp_e_r_strasse"
        Me.hp_e_r_strasse.Size = New System.Drawing.Size(293, 22)
        Me.hp_e_r_strasse.TabIndex = 3
        '
        'hp_a_r_strasse
        '
        Me.hp_a_r_strasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_r_strasse.Location = New System.Drawing.Point(5, 100)
        Me.hp_a_r_strasse.Name = "hp_a_r_strasse"
        Me.hp_a_r_strasse.Size = New System.Drawing.Size(65, 18)
        Me.hp_a_r_strasse.TabIndex = 166
        Me.hp_a_r_strasse.Text = "Straße : "
        Me.hp_a_r_strasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_r_name2
        '
        Me.hp_e_r_name2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_r_name2.Location = New System.Drawing.Point(76, 73)
        Me.hp_e_r_name2.MaxLength = 30
        Me.hp_e_r_name2.Name = "hp_e_r_name2"
        Me.hp_e_r_name2.Size = New System.Drawing.Size(293, 22)
        Me.hp_e_r_name2.TabIndex = 2
        '
        'hp_e_r_name1
        '
        Me.hp_e_r_name1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_r_name1.Location = New System.Drawing.Point(76, 48)
        Me.hp_e_r_name1.MaxLength = 30
        Me.hp_e_r_name1.Name = "hp_e_r_name1"
        Me.hp_e_r_name1.Size = New System.Drawing.Size(293, 22)
        Me.hp_e_r_name1.TabIndex = 1
        '
        'hp_a_r_name
        '
        Me.hp_a_r_name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_r_name.Location = New System.Drawing.Point(5, 48)
        Me.hp_a_r_name.Name = "hp_a_r_name"
        Me.hp_a_r_name.Size = New System.Drawing.Size(65, 18)
        Me.hp_a_r_name.TabIndex = 165
        Me.hp_a_r_name.Text = "Name : "
        Me.hp_a_r_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(387, 18)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Anschrift des Kunden "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_oben_2
        '
        Me.hp_oben_2.BackColor = System.Drawing.Color.Silver
        Me.hp_oben_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_oben_2.Location = New System.Drawing.Point(384, 24)
        Me.hp_oben_2.Name = "hp_oben_2"
        Me.hp_oben_2.Size = New System.Drawing.Size(316, 18)
        Me.hp_oben_2.TabIndex = 174
        Me.hp_oben_2.Text = "Kalkulation"
        Me.hp_oben_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(704, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(229, 18)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Darstellung des aktuellen Bauteil"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(380, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 18)
        Me.Label7.TabIndex = 176
        Me.Label7.Text = "Listenpreis :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(413, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 179
        Me.Label10.Text = "Rabatt  :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(384, 126)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 18)
        Me.Label11.TabIndex = 180
        Me.Label11.Text = "Rabatt in Euro :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(410, 156)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 18)
        Me.Label12.TabIndex = 181
        Me.Label12.Text = "Endpreis :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_wert_listenpreis
        '
        Me.hp_a_wert_listenpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_wert_listenpreis.Location = New System.Drawing.Point(488, 79)
        Me.hp_a_wert_listenpreis.Name = "hp_a_wert_listenpreis"
        Me.hp_a_wert_listenpreis.Size = New System.Drawing.Size(92, 18)
        Me.hp_a_wert_listenpreis.TabIndex = 182
        Me.hp_a_wert_listenpreis.Text = "123.456,10 €"
        Me.hp_a_wert_listenpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_wert_rabatt
        '
        Me.hp_a_wert_rabatt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_wert_rabatt.Location = New System.Drawing.Point(488, 126)
        Me.hp_a_wert_rabatt.Name = "hp_a_wert_rabatt"
        Me.hp_a_wert_rabatt.Size = New System.Drawing.Size(95, 18)
        Me.hp_a_wert_rabatt.TabIndex = 186
        Me.hp_a_wert_rabatt.Text = "Endpreis  : "
        Me.hp_a_wert_rabatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_wert_endpreis_ohne
        '
        Me.hp_a_wert_endpreis_ohne.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_wert_endpreis_ohne.Location = New System.Drawing.Point(488, 156)
        Me.hp_a_wert_endpreis_ohne.Name = "hp_a_wert_endpreis_ohne"
        Me.hp_a_wert_endpreis_ohne.Size = New System.Drawing.Size(95, 18)
        Me.hp_a_wert_endpreis_ohne.TabIndex = 187
        Me.hp_a_wert_endpreis_ohne.Text = "Endpreis  : "
        Me.hp_a_wert_endpreis_ohne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(491, 148)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(206, 2)
        Me.Label20.TabIndex = 189
        '
        'ges_preis_mwst
        '
        Me.ges_preis_mwst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ges_preis_mwst.Location = New System.Drawing.Point(588, 240)
        Me.ges_preis_mwst.Name = "ges_preis_mwst"
        Me.ges_preis_mwst.Size = New System.Drawing.Size(95, 18)
        Me.ges_preis_mwst.TabIndex = 191
        Me.ges_preis_mwst.Text = "Endpreis  : "
        Me.ges_preis_mwst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(460, 240)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 18)
        Me.Label22.TabIndex = 190
        Me.Label22.Text = "+ 19 % MwSt :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ges_preis_all
        '
        Me.ges_preis_all.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ges_preis_all.Location = New System.Drawing.Point(589, 266)
        Me.ges_preis_all.Name = "ges_preis_all"
        Me.ges_preis_all.Size = New System.Drawing.Size(95, 18)
        Me.ges_preis_all.TabIndex = 193
        Me.ges_preis_all.Text = "Endpreis  : "
        Me.ges_preis_all.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(387, 266)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(193, 19)
        Me.Label24.TabIndex = 192
        Me.Label24.Text = "Gesamtpreis inkl MwSt : "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(579, 261)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 2)
        Me.Label25.TabIndex = 194
        '
        'hp_e_rabatt
        '
        Me.hp_e_rabatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_rabatt.Location = New System.Drawing.Point(501, 100)
        Me.hp_e_rabatt.MaxLength = 10
        Me.hp_e_rabatt.Name = "hp_e_rabatt"
        Me.hp_e_rabatt.Size = New System.Drawing.Size(64, 22)
        Me.hp_e_rabatt.TabIndex = 10
        Me.hp_e_rabatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hp_b_drucken
        '
        Me.hp_b_drucken.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_b_drucken.Location = New System.Drawing.Point(704, 650)
        Me.hp_b_drucken.Name = "hp_b_drucken"
        Me.hp_b_drucken.Size = New System.Drawing.Size(220, 25)
        Me.hp_b_drucken.TabIndex = 196
        Me.hp_b_drucken.Text = "Drucken des Angebot"
        Me.hp_b_drucken.UseVisualStyleBackColor = True
        '
        'hp_b_drucken_vorschau
        '
        Me.hp_b_drucken_vorschau.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_b_drucken_vorschau.Location = New System.Drawing.Point(472, 650)
        Me.hp_b_drucken_vorschau.Name = "hp_b_drucken_vorschau"
        Me.hp_b_drucken_vorschau.Size = New System.Drawing.Size(220, 25)
        Me.hp_b_drucken_vorschau.TabIndex = 197
        Me.hp_b_drucken_vorschau.Text = "Vorschau des Ausdruck"
        Me.hp_b_drucken_vorschau.UseVisualStyleBackColor = True
        '
        'hp_e_bauvorhaben
        '
        Me.hp_e_bauvorhaben.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_bauvorhaben.Location = New System.Drawing.Point(122, 17)
        Me.hp_e_bauvorhaben.MaxLength = 50
        Me.hp_e_bauvorhaben.Name = "hp_e_bauvorhaben"
        Me.hp_e_bauvorhaben.Size = New System.Drawing.Size(780, 22)
        Me.hp_e_bauvorhaben.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 18)
        Me.Label3.TabIndex = 199
        Me.Label3.Text = "Bauvorhaben : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(562, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 18)
        Me.Label8.TabIndex = 200
        Me.Label8.Text = "%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPageOne)
        Me.TabControl.Controls.Add(Me.tabi_v)
        Me.TabControl.Controls.Add(Me.TabPageTwo)
        Me.TabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.Location = New System.Drawing.Point(3, 302)
        Me.TabControl.Name = "tabi"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(926, 343)
        Me.TabControl.TabIndex = 201
        '
        'TabPageOne
        '
        Me.TabPageOne.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPageOne.Controls.Add(Me.ItemGrid)
        Me.TabPageOne.Controls.Add(Me.hp_l_system)
        Me.TabPageOne.Controls.Add(Me.Label1)
        Me.TabPageOne.Controls.Add(Me.DiameterComboBox)
        Me.TabPageOne.Controls.Add(Me.hp_a_durchmesser)
        Me.TabPageOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageOne.Location = New System.Drawing.Point(4, 27)
        Me.TabPageOne.Name = "Tabi_1"
        Me.TabPageOne.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOne.Size = New System.Drawing.Size(918, 312)
        Me.TabPageOne.TabIndex = 0
        Me.TabPageOne.Text = "Eingabe der Bauteile (Schornstein)"
        '
        'tabi_v
        '
        Me.tabi_v.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_v.Controls.Add(Me.VariantGrid)
        Me.tabi_v.Controls.Add(Me.hp_l_system_v)
        Me.tabi_v.Controls.Add(Me.Label13)
        Me.tabi_v.Controls.Add(Me.SecondaryDiameterList)
        Me.tabi_v.Controls.Add(Me.Label14)
        Me.tabi_v.Location = New System.Drawing.Point(4, 27)
        Me.tabi_v.Name = "tabi_v"
        Me.tabi_v.Size = New System.Drawing.Size(918, 312)
        Me.tabi_v.TabIndex = 2
        Me.tabi_v.Text = "Eingabe der Bauteile (Verbindungsleitung)"
        '
        'VariantGrid
        '
        Me.VariantGrid.AllowUserToAddRows = False
        Me.VariantGrid.AllowUserToDeleteRows = False
        Me.VariantGrid.AllowUserToResizeColumns = False
        Me.VariantGrid.AllowUserToResizeRows = False
        Me.VariantGrid.BackgroundColor = System.Drawing.Color.White
        Me.VariantGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VariantGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.VariantGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.VariantGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.VariantGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.VariantGrid.DefaultCellStyle = DataGridViewCellStyle11
        Me.VariantGrid.Location = New System.Drawing.Point(4, 27)
        Me.VariantGrid.MultiSelect = False
        Me.VariantGrid.Name = "gg_v"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.VariantGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.VariantGrid.RowHeadersVisible = False
        Me.VariantGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.VariantGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.VariantGrid.Size = New System.Drawing.Size(911, 285)
        Me.VariantGrid.TabIndex = 155
        '
        'hp_l_system_v
        '
        Me.hp_l_system_v.BackColor = System.Drawing.SystemColors.Window
        Me.hp_l_system_v.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_system_v.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_system_v.FormattingEnabled = True
        Me.hp_l_system_v.Location = New System.Drawing.Point(85, 3)
        Me.hp_l_system_v.Name = "hp_l_system_v"
        Me.hp_l_system_v.Size = New System.Drawing.Size(311, 24)
        Me.hp_l_system_v.TabIndex = 157
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 21)
        Me.Label13.TabIndex = 156
        Me.Label13.Text = "System : "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SecondaryDiameterList
        '
        Me.SecondaryDiameterList.BackColor = System.Drawing.SystemColors.Window
        Me.SecondaryDiameterList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondaryDiameterList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryDiameterList.FormattingEnabled = True
        Me.SecondaryDiameterList.Items.AddRange(New Object() {"---------------", "130 mm", "150 mm", "180 mm", "200 mm"})
        Me.SecondaryDiameterList.Location = New System.Drawing.Point(565, 0)
        Me.SecondaryDiameterList.Name = "hp_l_du_v"
        Me.SecondaryDiameterList.Size = New System.Drawing.Size(111, 24)
        Me.SecondaryDiameterList.TabIndex = 154
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(432, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(118, 24)
        Me.Label14.TabIndex = 153
        Me.Label14.Text = "Durchmesser : "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageTwo
        '
        Me.TabPageTwo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPageTwo.Controls.Add(Me.hp_e_anmerkungen_5)
        Me.TabPageTwo.Controls.Add(Me.hp_e_anmerkungen_4)
        Me.TabPageTwo.Controls.Add(Me.hp_e_anmerkungen_3)
        Me.TabPageTwo.Controls.Add(Me.hp_e_anmerkungen_2)
        Me.TabPageTwo.Controls.Add(Me.hp_e_anmerkungen_1)
        Me.TabPageTwo.Controls.Add(Me.Label9)
        Me.TabPageTwo.Controls.Add(Me.hp_e_bauvorhaben)
        Me.TabPageTwo.Controls.Add(Me.Label3)
        Me.TabPageTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageTwo.Location = New System.Drawing.Point(4, 27)
        Me.TabPageTwo.Name = "Tabi_2"
        Me.TabPageTwo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTwo.Size = New System.Drawing.Size(918, 312)
        Me.TabPageTwo.TabIndex = 1
        Me.TabPageTwo.Text = "Bauvorhaben und Anmerkungen"
        '
        'hp_e_anmerkungen_5
        '
        Me.hp_e_anmerkungen_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_anmerkungen_5.Location = New System.Drawing.Point(122, 181)
        Me.hp_e_anmerkungen_5.MaxLength = 75
        Me.hp_e_anmerkungen_5.Name = "hp_e_anmerkungen_5"
        Me.hp_e_anmerkungen_5.Size = New System.Drawing.Size(780, 22)
        Me.hp_e_anmerkungen_5.TabIndex = 16
        '
        'hp_e_anmerkungen_4
        '
        Me.hp_e_anmerkungen_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_anmerkungen_4.Location = New System.Drawing.Point(122, 153)
        Me.hp_e_anmerkungen_4.MaxLength = 75
        Me.hp_e_anmerkungen_4.Name = "hp_e_anmerkungen_4"
        Me.hp_e_anmerkungen_4.Size = New System.Drawing.Size(780, 22)
        Me.hp_e_anmerkungen_4.TabIndex = 15
        '
        'hp_e_anmerkungen_3
        '
        Me.hp_e_anmerkungen_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_anmerkungen_3.Location = New System.Drawing.Point(122, 125)
        Me.hp_e_anmerkungen_3.MaxLength = 75
        Me.hp_e_anmerkungen_3.Name = "hp_e_anmerkungen_3"
        Me.hp_e_anmerkungen_3.Size = New System.Drawing.Size(780, 22)
        Me.hp_e_anmerkungen_3.TabIndex = 14
        '
        'hp_e_anmerkungen_2
        '
        Me.hp_e_anmerkungen_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_anmerkungen_2.Location = New System.Drawing.Point(122, 97)
        Me.hp_e_anmerkungen_2.MaxLength = 75
        Me.hp_e_anmerkungen_2.Name = "hp_e_anmerkungen_2"
        Me.hp_e_anmerkungen_2.Size = New System.Drawing.Size(780, 22)
        Me.hp_e_anmerkungen_2.TabIndex = 13
        '
        'hp_e_anmerkungen_1
        '
        Me.hp_e_anmerkungen_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_anmerkungen_1.Location = New System.Drawing.Point(122, 69)
        Me.hp_e_anmerkungen_1.MaxLength = 75
        Me.hp_e_anmerkungen_1.Name = "hp_e_anmerkungen_1"
        Me.hp_e_anmerkungen_1.Size = New System.Drawing.Size(780, 22)
        Me.hp_e_anmerkungen_1.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 18)
        Me.Label9.TabIndex = 201
        Me.Label9.Text = "Anmerkungen : "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(680, 102)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 18)
        Me.Label15.TabIndex = 205
        Me.Label15.Text = "%"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_rabatt_v
        '
        Me.hp_e_rabatt_v.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_rabatt_v.Location = New System.Drawing.Point(619, 100)
        Me.hp_e_rabatt_v.MaxLength = 10
        Me.hp_e_rabatt_v.Name = "hp_e_rabatt_v"
        Me.hp_e_rabatt_v.Size = New System.Drawing.Size(64, 22)
        Me.hp_e_rabatt_v.TabIndex = 202
        Me.hp_e_rabatt_v.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hp_a_wert_rabatt_v
        '
        Me.hp_a_wert_rabatt_v.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_wert_rabatt_v.Location = New System.Drawing.Point(606, 126)
        Me.hp_a_wert_rabatt_v.Name = "hp_a_wert_rabatt_v"
        Me.hp_a_wert_rabatt_v.Size = New System.Drawing.Size(92, 18)
        Me.hp_a_wert_rabatt_v.TabIndex = 204
        Me.hp_a_wert_rabatt_v.Text = "Endpreis  : "
        Me.hp_a_wert_rabatt_v.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_wert_listenpreis_v
        '
        Me.hp_a_wert_listenpreis_v.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_wert_listenpreis_v.Location = New System.Drawing.Point(606, 79)
        Me.hp_a_wert_listenpreis_v.Name = "hp_a_wert_listenpreis_v"
        Me.hp_a_wert_listenpreis_v.Size = New System.Drawing.Size(92, 18)
        Me.hp_a_wert_listenpreis_v.TabIndex = 203
        Me.hp_a_wert_listenpreis_v.Text = "123.456,10 €"
        Me.hp_a_wert_listenpreis_v.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(496, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 18)
        Me.Label18.TabIndex = 206
        Me.Label18.Text = "Schornstein"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(593, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 18)
        Me.Label19.TabIndex = 207
        Me.Label19.Text = "Verbindungsltg."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_wert_endpreis_ohne_v
        '
        Me.hp_a_wert_endpreis_ohne_v.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_wert_endpreis_ohne_v.Location = New System.Drawing.Point(603, 156)
        Me.hp_a_wert_endpreis_ohne_v.Name = "hp_a_wert_endpreis_ohne_v"
        Me.hp_a_wert_endpreis_ohne_v.Size = New System.Drawing.Size(95, 18)
        Me.hp_a_wert_endpreis_ohne_v.TabIndex = 208
        Me.hp_a_wert_endpreis_ohne_v.Text = "Endpreis  : "
        Me.hp_a_wert_endpreis_ohne_v.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(589, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1, 130)
        Me.Label16.TabIndex = 209
        '
        'ges_preis_ohne
        '
        Me.ges_preis_ohne.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ges_preis_ohne.Location = New System.Drawing.Point(589, 218)
        Me.ges_preis_ohne.Name = "ges_preis_ohne"
        Me.ges_preis_ohne.Size = New System.Drawing.Size(95, 18)
        Me.ges_preis_ohne.TabIndex = 211
        Me.ges_preis_ohne.Text = "Endpreis  : "
        Me.ges_preis_ohne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(386, 218)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(198, 18)
        Me.Label21.TabIndex = 210
        Me.Label21.Text = "Gesamtpreis ohne MwSt : "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ang_save_anzeige
        '
        Me.ang_save_anzeige.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ang_save_anzeige.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ang_save_anzeige.Location = New System.Drawing.Point(210, 190)
        Me.ang_save_anzeige.Name = "ang_save_anzeige"
        Me.ang_save_anzeige.Size = New System.Drawing.Size(469, 111)
        Me.ang_save_anzeige.TabIndex = 212
        Me.ang_save_anzeige.Text = "Das Angebot wird gespeichert" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte warten ! " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ang_save_anzeige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ang_save_anzeige.Visible = False
        '
        'hp_6_b_kunden_db
        '
        Me.hp_6_b_kunden_db.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_kunden_db.Location = New System.Drawing.Point(0, 650)
        Me.hp_6_b_kunden_db.Name = "hp_6_b_kunden_db"
        Me.hp_6_b_kunden_db.Size = New System.Drawing.Size(224, 25)
        Me.hp_6_b_kunden_db.TabIndex = 213
        Me.hp_6_b_kunden_db.Text = "Kunde aus Kundendatenbank laden"
        Me.hp_6_b_kunden_db.UseVisualStyleBackColor = True
        '
        'bildbox
        '
        Me.bildbox.BackColor = System.Drawing.Color.White
        Me.bildbox.Location = New System.Drawing.Point(710, 55)
        Me.bildbox.Name = "bildbox"
        Me.bildbox.Size = New System.Drawing.Size(214, 218)
        Me.bildbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.bildbox.TabIndex = 138
        Me.bildbox.TabStop = False
        '
        'Artikel_nr
        '
        Me.Artikel_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.DefaultCellStyle = DataGridViewCellStyle3
        Me.Artikel_nr.Frozen = True
        Me.Artikel_nr.HeaderText = "Artikel Nr."
        Me.Artikel_nr.Name = "Artikel_nr"
        Me.Artikel_nr.ReadOnly = True
        Me.Artikel_nr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Artikel_nr.Width = 160
        '
        'Beschreibung
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Beschreibung.DefaultCellStyle = DataGridViewCellStyle4
        Me.Beschreibung.Frozen = True
        Me.Beschreibung.HeaderText = "Beschreibung"
        Me.Beschreibung.Name = "Beschreibung"
        Me.Beschreibung.ReadOnly = True
        Me.Beschreibung.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Beschreibung.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Beschreibung.Width = 550
        '
        'QuantityColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.QuantityColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.QuantityColumn.Frozen = True
        Me.QuantityColumn.HeaderText = "Anz."
        Me.QuantityColumn.MaxInputLength = 3
        Me.QuantityColumn.Name = "Anzahl"
        Me.QuantityColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.QuantityColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.QuantityColumn.Width = 50
        '
        '_unitPriceColumn2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me._unitPriceColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me._unitPriceColumn2.Frozen = True
        Me._unitPriceColumn2.HeaderText = "E-Preis"
        Me._unitPriceColumn2.Name = "ep"
        Me._unitPriceColumn2.ReadOnly = True
        Me._unitPriceColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me._unitPriceColumn2.Width = 70
        '
        '_totalPriceColumn2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me._totalPriceColumn2.DefaultCellStyle = DataGridViewCellStyle7
        Me._totalPriceColumn2.Frozen = True
        Me._totalPriceColumn2.HeaderText = "G-Preis"
        Me._totalPriceColumn2.Name = "gp"
        Me._totalPriceColumn2.ReadOnly = True
        Me._totalPriceColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me._totalPriceColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me._totalPriceColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Artikel Nr."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 160
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Beschreibung"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 550
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Anz."
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 3
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "E-Preis"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "G-Preis"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(929, 682)
        Me.Controls.Add(Me.hp_6_b_kunden_db)
        Me.Controls.Add(Me.ang_save_anzeige)
        Me.Controls.Add(Me.ges_preis_ohne)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.hp_a_wert_endpreis_ohne_v)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.hp_e_rabatt_v)
        Me.Controls.Add(Me.hp_a_wert_rabatt_v)
        Me.Controls.Add(Me.hp_a_wert_listenpreis_v)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.hp_b_drucken_vorschau)
        Me.Controls.Add(Me.hp_b_drucken)
        Me.Controls.Add(Me.hp_e_rabatt)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.ges_preis_all)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ges_preis_mwst)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.hp_a_wert_endpreis_ohne)
        Me.Controls.Add(Me.hp_a_wert_rabatt)
        Me.Controls.Add(Me.hp_a_wert_listenpreis)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.hp_e_r_mail)
        Me.Controls.Add(Me.hp_a_r_mail)
        Me.Controls.Add(Me.hp_e_r_handy)
        Me.Controls.Add(Me.hp_a_r_handy)
        Me.Controls.Add(Me.RecipientFax)
        Me.Controls.Add(Me.RecipientFaxLabel)
        Me.Controls.Add(Me.hp_e_r_tele)
        Me.Controls.Add(Me.hp_a_r_tele)
        Me.Controls.Add(Me.RecipientCityBox)
        Me.Controls.Add(Me.RecipientCityLabel)
        Me.Controls.Add(Me.RecipientZipLabel)
        Me.Controls.Add(Me.RecipientPostCode)
        Me.Controls.Add(Me.hp_e_r_strasse)
        Me.Controls.Add(Me.hp_a_r_strasse)
        Me.Controls.Add(Me.hp_e_r_name2)
        Me.Controls.Add(Me.hp_e_r_name1)
        Me.Controls.Add(Me.hp_a_r_name)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.bildbox)
        Me.Controls.Add(Me.hp_b_test)
        Me.Controls.Add(Me.hp_line_3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.hp_oben_2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label19)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "hp"
        Me.Text = "Sytavo - Angebotssoftware"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPageOne.ResumeLayout(False)
        Me.tabi_v.ResumeLayout(False)
        CType(Me.VariantGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageTwo.ResumeLayout(False)
        Me.TabPageTwo.PerformLayout()
        CType(Me.bildbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
