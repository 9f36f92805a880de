Partial Class hp
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_menu_lv_erstellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AngebotLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AngebotSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Kundendatenbank = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_1_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.uberKissToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BenutzerkennzeichenÄndernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_Tab = New System.Windows.Forms.TabControl()
        Me.tabi_1_grund = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.hp_l_systemauswahl = New System.Windows.Forms.ComboBox()
        Me.bild_geraet = New System.Windows.Forms.PictureBox()
        Me.bild_haus = New System.Windows.Forms.PictureBox()
        Me.bild_lupe_geraet = New System.Windows.Forms.PictureBox()
        Me.bild_lupe_haus = New System.Windows.Forms.PictureBox()
        Me.hp_e_haus_qm = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hp_l_standort_gerat = New System.Windows.Forms.ComboBox()
        Me.hp_a_wohneinheiten_einheit = New System.Windows.Forms.Label()
        Me.hp_e_wohneinheiten = New System.Windows.Forms.TextBox()
        Me.hp_l_bauart_haus = New System.Windows.Forms.ComboBox()
        Me.hp_a_standort = New System.Windows.Forms.Label()
        Me.hp_a_wohneinheiten = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tab_1_b_weiter = New System.Windows.Forms.Button()
        Me.tabi_2_zimmer = New System.Windows.Forms.TabPage()
        Me.hp_b_info_wohneinheiten = New System.Windows.Forms.Button()
        Me.hp_b_berechnen_75 = New System.Windows.Forms.Button()
        Me.hp_b_berechnen_metall = New System.Windows.Forms.Button()
        Me.hp_a_zimmer_hinweis = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.hp_p_og2_da = New System.Windows.Forms.RadioButton()
        Me.hp_p_og2_noda = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.hp_p_og1_da = New System.Windows.Forms.RadioButton()
        Me.hp_p_og1_noda = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.hp_p_erd_da = New System.Windows.Forms.RadioButton()
        Me.hp_p_erd_noda = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.hp_p_keller_da = New System.Windows.Forms.RadioButton()
        Me.hp_p_keller_noda = New System.Windows.Forms.RadioButton()
        Me.hp_l_zimmer_og2_8 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_8 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_7 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_7 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_6 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_6 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_5 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_5 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_4 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_4 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_3 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_3 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_2 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_2 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og2_1 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og2_1 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_8 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_8 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_7 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_6 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_6 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_5 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_5 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_4 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_4 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_3 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_3 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_2 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_2 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_og1_1 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_og1_1 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_8 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_8 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_7 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_7 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_6 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_6 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_5 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_5 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_4 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_4 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_3 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_3 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_2 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_2 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_erd_1 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_erd_1 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_8 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_8 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_7 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_7 = New System.Windows.Forms.Label()
        Me.hp_a_zimmer_ort_og2 = New System.Windows.Forms.Label()
        Me.hp_a_zimmer_ort_og1 = New System.Windows.Forms.Label()
        Me.hp_a_zimmer_ort_erd = New System.Windows.Forms.Label()
        Me.hp_a_zimmer_ort_k = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_6 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_6 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_5 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_5 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_4 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_4 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_3 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_3 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_2 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_2 = New System.Windows.Forms.Label()
        Me.hp_l_zimmer_k_1 = New System.Windows.Forms.ComboBox()
        Me.hp_a_zimmer_k_1 = New System.Windows.Forms.Label()
        Me.hp_b_berechnen = New System.Windows.Forms.Button()
        Me.tabi_3_bauteile = New System.Windows.Forms.TabPage()
        Me.hp_a_pos_nr_ausgabe = New System.Windows.Forms.Label()
        Me.hp_a_pos_nr = New System.Windows.Forms.Label()
        Me.bildbox = New System.Windows.Forms.PictureBox()
        Me.hp_b_extra_teile = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tabi_teile = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gg = New System.Windows.Forms.DataGridView()
        Me.Artikel_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Beschreibung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bild_geheim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.hp_b_neues_bauteil = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.hp_b_so_teile_ins_angebot = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.hp_e_so_anzahl = New System.Windows.Forms.TextBox()
        Me.hp_e_so_preis = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.hp_e_so_text_5 = New System.Windows.Forms.TextBox()
        Me.hp_e_so_text_4 = New System.Windows.Forms.TextBox()
        Me.hp_e_so_text_3 = New System.Windows.Forms.TextBox()
        Me.hp_e_so_text_2 = New System.Windows.Forms.TextBox()
        Me.hp_e_so_text_1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gg_so = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hp_a_hinweis_wohneinheit = New System.Windows.Forms.Label()
        Me.hp_b_weiter_bauteile = New System.Windows.Forms.Button()
        Me.hp_a_zuschlag_wert = New System.Windows.Forms.Label()
        Me.hp_a_zuschlag = New System.Windows.Forms.Label()
        Me.hp_a_gesamtpreis_wert = New System.Windows.Forms.Label()
        Me.hp_a_mwst_wert = New System.Windows.Forms.Label()
        Me.hp_a_endpreis_wert = New System.Windows.Forms.Label()
        Me.hp_a_rabatt_wert = New System.Windows.Forms.Label()
        Me.hp_l_strich_1 = New System.Windows.Forms.Label()
        Me.hp_l_strich_2 = New System.Windows.Forms.Label()
        Me.hp_a_listenpreis_wert = New System.Windows.Forms.Label()
        Me.hp_a_gesamtpreis = New System.Windows.Forms.Label()
        Me.hp_a_mwst = New System.Windows.Forms.Label()
        Me.hp_a_endpreis = New System.Windows.Forms.Label()
        Me.hp_e_rabatt = New System.Windows.Forms.TextBox()
        Me.hp_a_rabatt = New System.Windows.Forms.Label()
        Me.hp_a_rabatt_abzug = New System.Windows.Forms.Label()
        Me.hp_a_listenpreis = New System.Windows.Forms.Label()
        Me.hp_a_beschreibung_4 = New System.Windows.Forms.TextBox()
        Me.hp_a_beschreibung_3 = New System.Windows.Forms.TextBox()
        Me.hp_a_beschreibung_2 = New System.Windows.Forms.TextBox()
        Me.hp_a_beschreibung_1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.hp_b_alle_bauteile = New System.Windows.Forms.Button()
        Me.pic_lupe_teile = New System.Windows.Forms.PictureBox()
        Me.tabi_4_drucken = New System.Windows.Forms.TabPage()
        Me.hp_6_b_kunden_db_save = New System.Windows.Forms.Button()
        Me.hp_6_wert_auftrags_nr = New System.Windows.Forms.TextBox()
        Me.hp_a_auftragsnr = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.hp_6_e_anmerkungen_2 = New System.Windows.Forms.TextBox()
        Me.hp_6_e_anmerkungen_1 = New System.Windows.Forms.TextBox()
        Me.hp_6_a_anmerkungen = New System.Windows.Forms.Label()
        Me.hp_6_wert_baui = New System.Windows.Forms.TextBox()
        Me.hp_6_text_baui = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.hp_6_b_drucken = New System.Windows.Forms.Button()
        Me.hp_6_b_kunden_db_load = New System.Windows.Forms.Button()
        Me.hp_6_wert_mail = New System.Windows.Forms.TextBox()
        Me.hp_6_text_mail = New System.Windows.Forms.Label()
        Me.hp_6_wert_handy = New System.Windows.Forms.TextBox()
        Me.hp_6_text_handy = New System.Windows.Forms.Label()
        Me.hp_6_wert_fax = New System.Windows.Forms.TextBox()
        Me.hp_6_text_fax = New System.Windows.Forms.Label()
        Me.hp_6_wert_tele = New System.Windows.Forms.TextBox()
        Me.hp_6_text_tele = New System.Windows.Forms.Label()
        Me.hp_6_wert_ort = New System.Windows.Forms.TextBox()
        Me.hp_6_text_ort = New System.Windows.Forms.Label()
        Me.hp_6_text_plz = New System.Windows.Forms.Label()
        Me.hp_6_wert_plz = New System.Windows.Forms.TextBox()
        Me.hp_6_wert_strasse = New System.Windows.Forms.TextBox()
        Me.hp_6_text_strasse = New System.Windows.Forms.Label()
        Me.hp_6_wert_name2 = New System.Windows.Forms.TextBox()
        Me.hp_6_wert_name1 = New System.Windows.Forms.TextBox()
        Me.hp_6_text_name = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.hp_Tab.SuspendLayout()
        Me.tabi_1_grund.SuspendLayout()
        CType(Me.bild_geraet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_haus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_lupe_geraet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bild_lupe_haus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabi_2_zimmer.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabi_3_bauteile.SuspendLayout()
        CType(Me.bildbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabi_teile.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.gg_so, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_lupe_teile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabi_4_drucken.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.hp_menu_lv_erstellen, Me.ToolStripSeparator3, Me.AngebotLadenToolStripMenuItem, Me.AngebotSpeichernToolStripMenuItem, Me.ToolStripSeparator2, Me.hp_menu_grundeinstellungen, Me.menu_Kundendatenbank, Me.ToolStripSeparator1, Me.hp_1_menu_ende})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripMenuItem1.Text = "Programm"
        '
        'NeuesAngebotToolStripMenuItem
        '
        Me.NeuesAngebotToolStripMenuItem.Name = "NeuesAngebotToolStripMenuItem"
        Me.NeuesAngebotToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.NeuesAngebotToolStripMenuItem.Text = "Neues Angebot"
        '
        'hp_menu_lv_erstellen
        '
        Me.hp_menu_lv_erstellen.Name = "hp_menu_lv_erstellen"
        Me.hp_menu_lv_erstellen.Size = New System.Drawing.Size(216, 22)
        Me.hp_menu_lv_erstellen.Text = "Leistungsverzeichnis erstellen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(213, 6)
        '
        'AngebotLadenToolStripMenuItem
        '
        Me.AngebotLadenToolStripMenuItem.Name = "AngebotLadenToolStripMenuItem"
        Me.AngebotLadenToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AngebotLadenToolStripMenuItem.Text = "Angebot laden"
        '
        'AngebotSpeichernToolStripMenuItem
        '
        Me.AngebotSpeichernToolStripMenuItem.Name = "AngebotSpeichernToolStripMenuItem"
        Me.AngebotSpeichernToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AngebotSpeichernToolStripMenuItem.Text = "Angebot speichern"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(213, 6)
        '
        'hp_menu_grundeinstellungen
        '
        Me.hp_menu_grundeinstellungen.Name = "hp_menu_grundeinstellungen"
        Me.hp_menu_grundeinstellungen.Size = New System.Drawing.Size(216, 22)
        Me.hp_menu_grundeinstellungen.Text = "Grundeinstellungen"
        '
        'menu_Kundendatenbank
        '
        Me.menu_Kundendatenbank.Name = "menu_Kundendatenbank"
        Me.menu_Kundendatenbank.Size = New System.Drawing.Size(216, 22)
        Me.menu_Kundendatenbank.Text = "Kundendatenbank"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(213, 6)
        '
        'hp_1_menu_ende
        '
        Me.hp_1_menu_ende.Name = "hp_1_menu_ende"
        Me.hp_1_menu_ende.Size = New System.Drawing.Size(216, 22)
        Me.hp_1_menu_ende.Text = "Programm beenden"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uberKissToolStripMenuItem, Me.BenutzerkennzeichenÄndernToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'uberKissToolStripMenuItem
        '
        Me.uberKissToolStripMenuItem.Name = "uberKissToolStripMenuItem"
        Me.uberKissToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.uberKissToolStripMenuItem.Text = "Über das Programm"
        '
        'BenutzerkennzeichenÄndernToolStripMenuItem
        '
        Me.BenutzerkennzeichenÄndernToolStripMenuItem.Name = "BenutzerkennzeichenÄndernToolStripMenuItem"
        Me.BenutzerkennzeichenÄndernToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BenutzerkennzeichenÄndernToolStripMenuItem.Text = "Benutzerkennzeichen ändern"
        '
        'hp_Tab
        '
        Me.hp_Tab.Controls.Add(Me.tabi_1_grund)
        Me.hp_Tab.Controls.Add(Me.tabi_2_zimmer)
        Me.hp_Tab.Controls.Add(Me.tabi_3_bauteile)
        Me.hp_Tab.Controls.Add(Me.tabi_4_drucken)
        Me.hp_Tab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_Tab.Location = New System.Drawing.Point(0, 27)
        Me.hp_Tab.Name = "hp_Tab"
        Me.hp_Tab.SelectedIndex = 0
        Me.hp_Tab.Size = New System.Drawing.Size(1008, 683)
        Me.hp_Tab.TabIndex = 12
        '
        'tabi_1_grund
        '
        Me.tabi_1_grund.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_1_grund.Controls.Add(Me.Label10)
        Me.tabi_1_grund.Controls.Add(Me.hp_l_systemauswahl)
        Me.tabi_1_grund.Controls.Add(Me.bild_geraet)
        Me.tabi_1_grund.Controls.Add(Me.bild_haus)
        Me.tabi_1_grund.Controls.Add(Me.bild_lupe_geraet)
        Me.tabi_1_grund.Controls.Add(Me.bild_lupe_haus)
        Me.tabi_1_grund.Controls.Add(Me.hp_e_haus_qm)
        Me.tabi_1_grund.Controls.Add(Me.Label4)
        Me.tabi_1_grund.Controls.Add(Me.Label2)
        Me.tabi_1_grund.Controls.Add(Me.hp_l_standort_gerat)
        Me.tabi_1_grund.Controls.Add(Me.hp_a_wohneinheiten_einheit)
        Me.tabi_1_grund.Controls.Add(Me.hp_e_wohneinheiten)
        Me.tabi_1_grund.Controls.Add(Me.hp_l_bauart_haus)
        Me.tabi_1_grund.Controls.Add(Me.hp_a_standort)
        Me.tabi_1_grund.Controls.Add(Me.hp_a_wohneinheiten)
        Me.tabi_1_grund.Controls.Add(Me.Label3)
        Me.tabi_1_grund.Controls.Add(Me.Label1)
        Me.tabi_1_grund.Controls.Add(Me.tab_1_b_weiter)
        Me.tabi_1_grund.Location = New System.Drawing.Point(4, 28)
        Me.tabi_1_grund.Name = "tabi_1_grund"
        Me.tabi_1_grund.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_1_grund.Size = New System.Drawing.Size(1000, 651)
        Me.tabi_1_grund.TabIndex = 0
        Me.tabi_1_grund.Text = "Angaben zum Haus"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(416, 376)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(266, 26)
        Me.Label10.TabIndex = 236
        Me.Label10.Text = "Geplantes Lüftungssystem : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_systemauswahl
        '
        Me.hp_l_systemauswahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_systemauswahl.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_systemauswahl.FormattingEnabled = True
        Me.hp_l_systemauswahl.Items.AddRange(New Object() {"Oval - Kunststoff", "Rund - Kunststoffsystem DN 75", "Quadrosystem 100 (Metall)"})
        Me.hp_l_systemauswahl.Location = New System.Drawing.Point(692, 376)
        Me.hp_l_systemauswahl.Name = "hp_l_systemauswahl"
        Me.hp_l_systemauswahl.Size = New System.Drawing.Size(284, 26)
        Me.hp_l_systemauswahl.TabIndex = 235
        '
        'bild_geraet
        '
        Me.bild_geraet.Image = My.Resources.Resources.gerät
        Me.bild_geraet.Location = New System.Drawing.Point(46, 315)
        Me.bild_geraet.Name = "bild_geraet"
        Me.bild_geraet.Size = New System.Drawing.Size(250, 318)
        Me.bild_geraet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.bild_geraet.TabIndex = 18
        Me.bild_geraet.TabStop = False
        '
        'bild_haus
        '
        Me.bild_haus.Image = CType(resources.GetObject("bild_haus.Image"), System.Drawing.Image)
        Me.bild_haus.Location = New System.Drawing.Point(46, 33)
        Me.bild_haus.Name = "bild_haus"
        Me.bild_haus.Size = New System.Drawing.Size(282, 245)
        Me.bild_haus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bild_haus.TabIndex = 15
        Me.bild_haus.TabStop = False
        '
        'bild_lupe_geraet
        '
        Me.bild_lupe_geraet.Image = My.Resources.Resources.lupe_grau
        Me.bild_lupe_geraet.Location = New System.Drawing.Point(0, 315)
        Me.bild_lupe_geraet.Name = "bild_lupe_geraet"
        Me.bild_lupe_geraet.Size = New System.Drawing.Size(44, 32)
        Me.bild_lupe_geraet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.bild_lupe_geraet.TabIndex = 234
        Me.bild_lupe_geraet.TabStop = False
        '
        'bild_lupe_haus
        '
        Me.bild_lupe_haus.Image = My.Resources.Resources.lupe_grau
        Me.bild_lupe_haus.Location = New System.Drawing.Point(0, 33)
        Me.bild_lupe_haus.Name = "bild_lupe_haus"
        Me.bild_lupe_haus.Size = New System.Drawing.Size(44, 32)
        Me.bild_lupe_haus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.bild_lupe_haus.TabIndex = 233
        Me.bild_lupe_haus.TabStop = False
        '
        'hp_e_haus_qm
        '
        Me.hp_e_haus_qm.Location = New System.Drawing.Point(744, 167)
        Me.hp_e_haus_qm.MaxLength = 3
        Me.hp_e_haus_qm.Name = "hp_e_haus_qm"
        Me.hp_e_haus_qm.Size = New System.Drawing.Size(63, 26)
        Me.hp_e_haus_qm.TabIndex = 232
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(822, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 26)
        Me.Label4.TabIndex = 231
        Me.Label4.Text = "Quadratmeter"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(360, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(366, 19)
        Me.Label2.TabIndex = 230
        Me.Label2.Text = "Bitte geben Sie die Größe der Wohnung an : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_standort_gerat
        '
        Me.hp_l_standort_gerat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_standort_gerat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_standort_gerat.FormattingEnabled = True
        Me.hp_l_standort_gerat.Items.AddRange(New Object() {"------------------------------------------------------------", "Kellergeschoss", "Erdgeschoss", "Dachgeschoss", "Rohr als Muffe"})
        Me.hp_l_standort_gerat.Location = New System.Drawing.Point(692, 318)
        Me.hp_l_standort_gerat.Name = "hp_l_standort_gerat"
        Me.hp_l_standort_gerat.Size = New System.Drawing.Size(284, 26)
        Me.hp_l_standort_gerat.TabIndex = 19
        '
        'hp_a_wohneinheiten_einheit
        '
        Me.hp_a_wohneinheiten_einheit.Location = New System.Drawing.Point(822, 109)
        Me.hp_a_wohneinheiten_einheit.Name = "hp_a_wohneinheiten_einheit"
        Me.hp_a_wohneinheiten_einheit.Size = New System.Drawing.Size(154, 26)
        Me.hp_a_wohneinheiten_einheit.TabIndex = 17
        Me.hp_a_wohneinheiten_einheit.Text = "Wohneinheiten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.hp_a_wohneinheiten_einheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_e_wohneinheiten
        '
        Me.hp_e_wohneinheiten.Location = New System.Drawing.Point(744, 105)
        Me.hp_e_wohneinheiten.MaxLength = 3
        Me.hp_e_wohneinheiten.Name = "hp_e_wohneinheiten"
        Me.hp_e_wohneinheiten.Size = New System.Drawing.Size(63, 26)
        Me.hp_e_wohneinheiten.TabIndex = 16
        '
        'hp_l_bauart_haus
        '
        Me.hp_l_bauart_haus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_bauart_haus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_bauart_haus.FormattingEnabled = True
        Me.hp_l_bauart_haus.Items.AddRange(New Object() {"------------------------------------------------------------", "Einfamilienhaus", "Mehrfamilienhaus"})
        Me.hp_l_bauart_haus.Location = New System.Drawing.Point(620, 33)
        Me.hp_l_bauart_haus.Name = "hp_l_bauart_haus"
        Me.hp_l_bauart_haus.Size = New System.Drawing.Size(331, 26)
        Me.hp_l_bauart_haus.TabIndex = 11
        '
        'hp_a_standort
        '
        Me.hp_a_standort.Location = New System.Drawing.Point(416, 318)
        Me.hp_a_standort.Name = "hp_a_standort"
        Me.hp_a_standort.Size = New System.Drawing.Size(266, 26)
        Me.hp_a_standort.TabIndex = 10
        Me.hp_a_standort.Text = "Geplanter Standort des Gerätes  : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.hp_a_standort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_wohneinheiten
        '
        Me.hp_a_wohneinheiten.Location = New System.Drawing.Point(406, 98)
        Me.hp_a_wohneinheiten.Name = "hp_a_wohneinheiten"
        Me.hp_a_wohneinheiten.Size = New System.Drawing.Size(320, 53)
        Me.hp_a_wohneinheiten.TabIndex = 7
        Me.hp_a_wohneinheiten.Text = "Bitte geben Sie die Anzahl der Wohneinheiten im Mehrfamilienhaus an : "
        Me.hp_a_wohneinheiten.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 294)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(997, 4)
        Me.Label3.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(359, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Bauart des Gebäudes : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab_1_b_weiter
        '
        Me.tab_1_b_weiter.Location = New System.Drawing.Point(808, 602)
        Me.tab_1_b_weiter.Name = "tab_1_b_weiter"
        Me.tab_1_b_weiter.Size = New System.Drawing.Size(168, 31)
        Me.tab_1_b_weiter.TabIndex = 0
        Me.tab_1_b_weiter.Text = "Weiter"
        Me.tab_1_b_weiter.UseVisualStyleBackColor = True
        '
        'tabi_2_zimmer
        '
        Me.tabi_2_zimmer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_2_zimmer.Controls.Add(Me.hp_b_info_wohneinheiten)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_b_berechnen_75)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_b_berechnen_metall)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_hinweis)
        Me.tabi_2_zimmer.Controls.Add(Me.Panel4)
        Me.tabi_2_zimmer.Controls.Add(Me.Panel3)
        Me.tabi_2_zimmer.Controls.Add(Me.Panel2)
        Me.tabi_2_zimmer.Controls.Add(Me.Panel1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_7)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_7)
        Me.tabi_2_zimmer.Controls.Add(Me.Label37)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og2_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og2_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_7)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_7)
        Me.tabi_2_zimmer.Controls.Add(Me.Label20)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_og1_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_og1_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_7)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_7)
        Me.tabi_2_zimmer.Controls.Add(Me.Label7)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_erd_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_erd_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_8)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_7)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_7)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_ort_og2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_ort_og1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_ort_erd)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_ort_k)
        Me.tabi_2_zimmer.Controls.Add(Me.Label25)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_6)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_5)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_4)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_3)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_2)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_l_zimmer_k_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_a_zimmer_k_1)
        Me.tabi_2_zimmer.Controls.Add(Me.hp_b_berechnen)
        Me.tabi_2_zimmer.Location = New System.Drawing.Point(4, 28)
        Me.tabi_2_zimmer.Name = "tabi_2_zimmer"
        Me.tabi_2_zimmer.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_2_zimmer.Size = New System.Drawing.Size(1000, 651)
        Me.tabi_2_zimmer.TabIndex = 1
        Me.tabi_2_zimmer.Text = "Lage der Zimmer"
        '
        'hp_b_info_wohneinheiten
        '
        Me.hp_b_info_wohneinheiten.Location = New System.Drawing.Point(579, 617)
        Me.hp_b_info_wohneinheiten.Name = "hp_b_info_wohneinheiten"
        Me.hp_b_info_wohneinheiten.Size = New System.Drawing.Size(220, 31)
        Me.hp_b_info_wohneinheiten.TabIndex = 239
        Me.hp_b_info_wohneinheiten.Text = "Weitere Informationen"
        Me.hp_b_info_wohneinheiten.UseVisualStyleBackColor = True
        Me.hp_b_info_wohneinheiten.Visible = False
        '
        'hp_b_berechnen_75
        '
        Me.hp_b_berechnen_75.Location = New System.Drawing.Point(321, 615)
        Me.hp_b_berechnen_75.Name = "hp_b_berechnen_75"
        Me.hp_b_berechnen_75.Size = New System.Drawing.Size(168, 31)
        Me.hp_b_berechnen_75.TabIndex = 238
        Me.hp_b_berechnen_75.Text = "Berechnen 75"
        Me.hp_b_berechnen_75.UseVisualStyleBackColor = True
        '
        'hp_b_berechnen_metall
        '
        Me.hp_b_berechnen_metall.Location = New System.Drawing.Point(147, 613)
        Me.hp_b_berechnen_metall.Name = "hp_b_berechnen_metall"
        Me.hp_b_berechnen_metall.Size = New System.Drawing.Size(168, 31)
        Me.hp_b_berechnen_metall.TabIndex = 237
        Me.hp_b_berechnen_metall.Text = "Berechnen Metall"
        Me.hp_b_berechnen_metall.UseVisualStyleBackColor = True
        '
        'hp_a_zimmer_hinweis
        '
        Me.hp_a_zimmer_hinweis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_zimmer_hinweis.ForeColor = System.Drawing.Color.Red
        Me.hp_a_zimmer_hinweis.Location = New System.Drawing.Point(9, 618)
        Me.hp_a_zimmer_hinweis.Name = "hp_a_zimmer_hinweis"
        Me.hp_a_zimmer_hinweis.Size = New System.Drawing.Size(597, 21)
        Me.hp_a_zimmer_hinweis.TabIndex = 236
        Me.hp_a_zimmer_hinweis.Text = "Hinweis : Alle Angaben beziehen sich auf EINE Wohneinheit"
        Me.hp_a_zimmer_hinweis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.hp_a_zimmer_hinweis.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.hp_p_og2_da)
        Me.Panel4.Controls.Add(Me.hp_p_og2_noda)
        Me.Panel4.Location = New System.Drawing.Point(13, 511)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(217, 67)
        Me.Panel4.TabIndex = 235
        '
        'hp_p_og2_da
        '
        Me.hp_p_og2_da.Checked = True
        Me.hp_p_og2_da.Location = New System.Drawing.Point(3, 3)
        Me.hp_p_og2_da.Name = "hp_p_og2_da"
        Me.hp_p_og2_da.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_og2_da.TabIndex = 226
        Me.hp_p_og2_da.TabStop = True
        Me.hp_p_og2_da.Text = "Vorhanden"
        Me.hp_p_og2_da.UseVisualStyleBackColor = True
        '
        'hp_p_og2_noda
        '
        Me.hp_p_og2_noda.Location = New System.Drawing.Point(3, 31)
        Me.hp_p_og2_noda.Name = "hp_p_og2_noda"
        Me.hp_p_og2_noda.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_og2_noda.TabIndex = 227
        Me.hp_p_og2_noda.Text = "Nicht vorhanden"
        Me.hp_p_og2_noda.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.hp_p_og1_da)
        Me.Panel3.Controls.Add(Me.hp_p_og1_noda)
        Me.Panel3.Location = New System.Drawing.Point(13, 359)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(217, 67)
        Me.Panel3.TabIndex = 235
        '
        'hp_p_og1_da
        '
        Me.hp_p_og1_da.Checked = True
        Me.hp_p_og1_da.Location = New System.Drawing.Point(3, 3)
        Me.hp_p_og1_da.Name = "hp_p_og1_da"
        Me.hp_p_og1_da.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_og1_da.TabIndex = 226
        Me.hp_p_og1_da.TabStop = True
        Me.hp_p_og1_da.Text = "Vorhanden"
        Me.hp_p_og1_da.UseVisualStyleBackColor = True
        '
        'hp_p_og1_noda
        '
        Me.hp_p_og1_noda.Location = New System.Drawing.Point(3, 31)
        Me.hp_p_og1_noda.Name = "hp_p_og1_noda"
        Me.hp_p_og1_noda.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_og1_noda.TabIndex = 227
        Me.hp_p_og1_noda.Text = "Nicht vorhanden"
        Me.hp_p_og1_noda.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.hp_p_erd_da)
        Me.Panel2.Controls.Add(Me.hp_p_erd_noda)
        Me.Panel2.Location = New System.Drawing.Point(13, 222)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(217, 67)
        Me.Panel2.TabIndex = 235
        '
        'hp_p_erd_da
        '
        Me.hp_p_erd_da.Checked = True
        Me.hp_p_erd_da.Location = New System.Drawing.Point(3, 3)
        Me.hp_p_erd_da.Name = "hp_p_erd_da"
        Me.hp_p_erd_da.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_erd_da.TabIndex = 226
        Me.hp_p_erd_da.TabStop = True
        Me.hp_p_erd_da.Text = "Vorhanden"
        Me.hp_p_erd_da.UseVisualStyleBackColor = True
        '
        'hp_p_erd_noda
        '
        Me.hp_p_erd_noda.Location = New System.Drawing.Point(3, 31)
        Me.hp_p_erd_noda.Name = "hp_p_erd_noda"
        Me.hp_p_erd_noda.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_erd_noda.TabIndex = 227
        Me.hp_p_erd_noda.Text = "Nicht vorhanden"
        Me.hp_p_erd_noda.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.hp_p_keller_da)
        Me.Panel1.Controls.Add(Me.hp_p_keller_noda)
        Me.Panel1.Location = New System.Drawing.Point(13, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(217, 67)
        Me.Panel1.TabIndex = 234
        '
        'hp_p_keller_da
        '
        Me.hp_p_keller_da.Checked = True
        Me.hp_p_keller_da.Location = New System.Drawing.Point(3, 3)
        Me.hp_p_keller_da.Name = "hp_p_keller_da"
        Me.hp_p_keller_da.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_keller_da.TabIndex = 226
        Me.hp_p_keller_da.TabStop = True
        Me.hp_p_keller_da.Text = "Vorhanden"
        Me.hp_p_keller_da.UseVisualStyleBackColor = True
        '
        'hp_p_keller_noda
        '
        Me.hp_p_keller_noda.Location = New System.Drawing.Point(3, 31)
        Me.hp_p_keller_noda.Name = "hp_p_keller_noda"
        Me.hp_p_keller_noda.Size = New System.Drawing.Size(168, 33)
        Me.hp_p_keller_noda.TabIndex = 227
        Me.hp_p_keller_noda.Text = "Nicht vorhanden"
        Me.hp_p_keller_noda.UseVisualStyleBackColor = True
        '
        'hp_l_zimmer_og2_8
        '
        Me.hp_l_zimmer_og2_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_8.FormattingEnabled = True
        Me.hp_l_zimmer_og2_8.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og2_8.Location = New System.Drawing.Point(733, 576)
        Me.hp_l_zimmer_og2_8.Name = "hp_l_zimmer_og2_8"
        Me.hp_l_zimmer_og2_8.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_8.TabIndex = 225
        '
        'hp_a_zimmer_og2_8
        '
        Me.hp_a_zimmer_og2_8.Location = New System.Drawing.Point(627, 576)
        Me.hp_a_zimmer_og2_8.Name = "hp_a_zimmer_og2_8"
        Me.hp_a_zimmer_og2_8.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_8.TabIndex = 224
        Me.hp_a_zimmer_og2_8.Text = "Abluft 4 : "
        Me.hp_a_zimmer_og2_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og2_7
        '
        Me.hp_l_zimmer_og2_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_7.FormattingEnabled = True
        Me.hp_l_zimmer_og2_7.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og2_7.Location = New System.Drawing.Point(356, 576)
        Me.hp_l_zimmer_og2_7.Name = "hp_l_zimmer_og2_7"
        Me.hp_l_zimmer_og2_7.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_7.TabIndex = 223
        '
        'hp_a_zimmer_og2_7
        '
        Me.hp_a_zimmer_og2_7.Location = New System.Drawing.Point(250, 576)
        Me.hp_a_zimmer_og2_7.Name = "hp_a_zimmer_og2_7"
        Me.hp_a_zimmer_og2_7.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_7.TabIndex = 222
        Me.hp_a_zimmer_og2_7.Text = "Abluft 3 : "
        Me.hp_a_zimmer_og2_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(2, 610)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(997, 2)
        Me.Label37.TabIndex = 221
        '
        'hp_l_zimmer_og2_6
        '
        Me.hp_l_zimmer_og2_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_6.FormattingEnabled = True
        Me.hp_l_zimmer_og2_6.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og2_6.Location = New System.Drawing.Point(733, 541)
        Me.hp_l_zimmer_og2_6.Name = "hp_l_zimmer_og2_6"
        Me.hp_l_zimmer_og2_6.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_6.TabIndex = 220
        '
        'hp_a_zimmer_og2_6
        '
        Me.hp_a_zimmer_og2_6.Location = New System.Drawing.Point(627, 541)
        Me.hp_a_zimmer_og2_6.Name = "hp_a_zimmer_og2_6"
        Me.hp_a_zimmer_og2_6.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_6.TabIndex = 219
        Me.hp_a_zimmer_og2_6.Text = "Abluft 2 : "
        Me.hp_a_zimmer_og2_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og2_5
        '
        Me.hp_l_zimmer_og2_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_5.FormattingEnabled = True
        Me.hp_l_zimmer_og2_5.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og2_5.Location = New System.Drawing.Point(356, 541)
        Me.hp_l_zimmer_og2_5.Name = "hp_l_zimmer_og2_5"
        Me.hp_l_zimmer_og2_5.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_5.TabIndex = 218
        '
        'hp_a_zimmer_og2_5
        '
        Me.hp_a_zimmer_og2_5.Location = New System.Drawing.Point(250, 541)
        Me.hp_a_zimmer_og2_5.Name = "hp_a_zimmer_og2_5"
        Me.hp_a_zimmer_og2_5.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_5.TabIndex = 217
        Me.hp_a_zimmer_og2_5.Text = "Abluft 1 : "
        Me.hp_a_zimmer_og2_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og2_4
        '
        Me.hp_l_zimmer_og2_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_4.FormattingEnabled = True
        Me.hp_l_zimmer_og2_4.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og2_4.Location = New System.Drawing.Point(733, 496)
        Me.hp_l_zimmer_og2_4.Name = "hp_l_zimmer_og2_4"
        Me.hp_l_zimmer_og2_4.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_4.TabIndex = 216
        '
        'hp_a_zimmer_og2_4
        '
        Me.hp_a_zimmer_og2_4.Location = New System.Drawing.Point(627, 496)
        Me.hp_a_zimmer_og2_4.Name = "hp_a_zimmer_og2_4"
        Me.hp_a_zimmer_og2_4.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_4.TabIndex = 215
        Me.hp_a_zimmer_og2_4.Text = "Zuluft 4 : "
        Me.hp_a_zimmer_og2_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og2_3
        '
        Me.hp_l_zimmer_og2_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_3.FormattingEnabled = True
        Me.hp_l_zimmer_og2_3.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og2_3.Location = New System.Drawing.Point(356, 496)
        Me.hp_l_zimmer_og2_3.Name = "hp_l_zimmer_og2_3"
        Me.hp_l_zimmer_og2_3.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_3.TabIndex = 214
        '
        'hp_a_zimmer_og2_3
        '
        Me.hp_a_zimmer_og2_3.Location = New System.Drawing.Point(250, 496)
        Me.hp_a_zimmer_og2_3.Name = "hp_a_zimmer_og2_3"
        Me.hp_a_zimmer_og2_3.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_3.TabIndex = 213
        Me.hp_a_zimmer_og2_3.Text = "Zuluft 3 : "
        Me.hp_a_zimmer_og2_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og2_2
        '
        Me.hp_l_zimmer_og2_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_2.FormattingEnabled = True
        Me.hp_l_zimmer_og2_2.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og2_2.Location = New System.Drawing.Point(733, 461)
        Me.hp_l_zimmer_og2_2.Name = "hp_l_zimmer_og2_2"
        Me.hp_l_zimmer_og2_2.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_2.TabIndex = 212
        '
        'hp_a_zimmer_og2_2
        '
        Me.hp_a_zimmer_og2_2.Location = New System.Drawing.Point(627, 461)
        Me.hp_a_zimmer_og2_2.Name = "hp_a_zimmer_og2_2"
        Me.hp_a_zimmer_og2_2.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_2.TabIndex = 211
        Me.hp_a_zimmer_og2_2.Text = "Zuluft 2 : "
        Me.hp_a_zimmer_og2_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og2_1
        '
        Me.hp_l_zimmer_og2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og2_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og2_1.FormattingEnabled = True
        Me.hp_l_zimmer_og2_1.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og2_1.Location = New System.Drawing.Point(356, 461)
        Me.hp_l_zimmer_og2_1.Name = "hp_l_zimmer_og2_1"
        Me.hp_l_zimmer_og2_1.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og2_1.TabIndex = 210
        '
        'hp_a_zimmer_og2_1
        '
        Me.hp_a_zimmer_og2_1.Location = New System.Drawing.Point(250, 466)
        Me.hp_a_zimmer_og2_1.Name = "hp_a_zimmer_og2_1"
        Me.hp_a_zimmer_og2_1.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og2_1.TabIndex = 209
        Me.hp_a_zimmer_og2_1.Text = "Zuluft 1 : "
        Me.hp_a_zimmer_og2_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_8
        '
        Me.hp_l_zimmer_og1_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_8.FormattingEnabled = True
        Me.hp_l_zimmer_og1_8.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og1_8.Location = New System.Drawing.Point(733, 425)
        Me.hp_l_zimmer_og1_8.Name = "hp_l_zimmer_og1_8"
        Me.hp_l_zimmer_og1_8.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_8.TabIndex = 208
        '
        'hp_a_zimmer_og1_8
        '
        Me.hp_a_zimmer_og1_8.Location = New System.Drawing.Point(627, 425)
        Me.hp_a_zimmer_og1_8.Name = "hp_a_zimmer_og1_8"
        Me.hp_a_zimmer_og1_8.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_8.TabIndex = 207
        Me.hp_a_zimmer_og1_8.Text = "Abluft 4 : "
        Me.hp_a_zimmer_og1_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_7
        '
        Me.hp_l_zimmer_og1_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_7.FormattingEnabled = True
        Me.hp_l_zimmer_og1_7.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og1_7.Location = New System.Drawing.Point(356, 425)
        Me.hp_l_zimmer_og1_7.Name = "hp_l_zimmer_og1_7"
        Me.hp_l_zimmer_og1_7.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_7.TabIndex = 206
        '
        'hp_a_zimmer_og1_7
        '
        Me.hp_a_zimmer_og1_7.Location = New System.Drawing.Point(250, 425)
        Me.hp_a_zimmer_og1_7.Name = "hp_a_zimmer_og1_7"
        Me.hp_a_zimmer_og1_7.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_7.TabIndex = 205
        Me.hp_a_zimmer_og1_7.Text = "Abluft 3 : "
        Me.hp_a_zimmer_og1_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(2, 453)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(997, 2)
        Me.Label20.TabIndex = 204
        '
        'hp_l_zimmer_og1_6
        '
        Me.hp_l_zimmer_og1_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_6.FormattingEnabled = True
        Me.hp_l_zimmer_og1_6.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og1_6.Location = New System.Drawing.Point(733, 390)
        Me.hp_l_zimmer_og1_6.Name = "hp_l_zimmer_og1_6"
        Me.hp_l_zimmer_og1_6.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_6.TabIndex = 203
        '
        'hp_a_zimmer_og1_6
        '
        Me.hp_a_zimmer_og1_6.Location = New System.Drawing.Point(627, 390)
        Me.hp_a_zimmer_og1_6.Name = "hp_a_zimmer_og1_6"
        Me.hp_a_zimmer_og1_6.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_6.TabIndex = 202
        Me.hp_a_zimmer_og1_6.Text = "Abluft 2 : "
        Me.hp_a_zimmer_og1_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_5
        '
        Me.hp_l_zimmer_og1_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_5.FormattingEnabled = True
        Me.hp_l_zimmer_og1_5.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_og1_5.Location = New System.Drawing.Point(356, 390)
        Me.hp_l_zimmer_og1_5.Name = "hp_l_zimmer_og1_5"
        Me.hp_l_zimmer_og1_5.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_5.TabIndex = 201
        '
        'hp_a_zimmer_og1_5
        '
        Me.hp_a_zimmer_og1_5.Location = New System.Drawing.Point(250, 390)
        Me.hp_a_zimmer_og1_5.Name = "hp_a_zimmer_og1_5"
        Me.hp_a_zimmer_og1_5.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_5.TabIndex = 200
        Me.hp_a_zimmer_og1_5.Text = "Abluft 1 : "
        Me.hp_a_zimmer_og1_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_4
        '
        Me.hp_l_zimmer_og1_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_4.FormattingEnabled = True
        Me.hp_l_zimmer_og1_4.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og1_4.Location = New System.Drawing.Point(733, 347)
        Me.hp_l_zimmer_og1_4.Name = "hp_l_zimmer_og1_4"
        Me.hp_l_zimmer_og1_4.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_4.TabIndex = 199
        '
        'hp_a_zimmer_og1_4
        '
        Me.hp_a_zimmer_og1_4.Location = New System.Drawing.Point(627, 347)
        Me.hp_a_zimmer_og1_4.Name = "hp_a_zimmer_og1_4"
        Me.hp_a_zimmer_og1_4.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_4.TabIndex = 198
        Me.hp_a_zimmer_og1_4.Text = "Zuluft 4 : "
        Me.hp_a_zimmer_og1_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_3
        '
        Me.hp_l_zimmer_og1_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_3.FormattingEnabled = True
        Me.hp_l_zimmer_og1_3.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og1_3.Location = New System.Drawing.Point(356, 347)
        Me.hp_l_zimmer_og1_3.Name = "hp_l_zimmer_og1_3"
        Me.hp_l_zimmer_og1_3.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_3.TabIndex = 197
        '
        'hp_a_zimmer_og1_3
        '
        Me.hp_a_zimmer_og1_3.Location = New System.Drawing.Point(250, 347)
        Me.hp_a_zimmer_og1_3.Name = "hp_a_zimmer_og1_3"
        Me.hp_a_zimmer_og1_3.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_3.TabIndex = 196
        Me.hp_a_zimmer_og1_3.Text = "Zuluft 3 : "
        Me.hp_a_zimmer_og1_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_2
        '
        Me.hp_l_zimmer_og1_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_2.FormattingEnabled = True
        Me.hp_l_zimmer_og1_2.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og1_2.Location = New System.Drawing.Point(733, 312)
        Me.hp_l_zimmer_og1_2.Name = "hp_l_zimmer_og1_2"
        Me.hp_l_zimmer_og1_2.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_2.TabIndex = 195
        '
        'hp_a_zimmer_og1_2
        '
        Me.hp_a_zimmer_og1_2.Location = New System.Drawing.Point(627, 312)
        Me.hp_a_zimmer_og1_2.Name = "hp_a_zimmer_og1_2"
        Me.hp_a_zimmer_og1_2.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_2.TabIndex = 194
        Me.hp_a_zimmer_og1_2.Text = "Zuluft 2 : "
        Me.hp_a_zimmer_og1_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_og1_1
        '
        Me.hp_l_zimmer_og1_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_og1_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_og1_1.FormattingEnabled = True
        Me.hp_l_zimmer_og1_1.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_og1_1.Location = New System.Drawing.Point(356, 312)
        Me.hp_l_zimmer_og1_1.Name = "hp_l_zimmer_og1_1"
        Me.hp_l_zimmer_og1_1.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_og1_1.TabIndex = 193
        '
        'hp_a_zimmer_og1_1
        '
        Me.hp_a_zimmer_og1_1.Location = New System.Drawing.Point(250, 317)
        Me.hp_a_zimmer_og1_1.Name = "hp_a_zimmer_og1_1"
        Me.hp_a_zimmer_og1_1.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_og1_1.TabIndex = 192
        Me.hp_a_zimmer_og1_1.Text = "Zuluft 1 : "
        Me.hp_a_zimmer_og1_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_8
        '
        Me.hp_l_zimmer_erd_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_8.FormattingEnabled = True
        Me.hp_l_zimmer_erd_8.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_erd_8.Location = New System.Drawing.Point(733, 273)
        Me.hp_l_zimmer_erd_8.Name = "hp_l_zimmer_erd_8"
        Me.hp_l_zimmer_erd_8.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_8.TabIndex = 191
        '
        'hp_a_zimmer_erd_8
        '
        Me.hp_a_zimmer_erd_8.Location = New System.Drawing.Point(627, 273)
        Me.hp_a_zimmer_erd_8.Name = "hp_a_zimmer_erd_8"
        Me.hp_a_zimmer_erd_8.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_8.TabIndex = 190
        Me.hp_a_zimmer_erd_8.Text = "Abluft 4 : "
        Me.hp_a_zimmer_erd_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_7
        '
        Me.hp_l_zimmer_erd_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_7.FormattingEnabled = True
        Me.hp_l_zimmer_erd_7.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_erd_7.Location = New System.Drawing.Point(356, 273)
        Me.hp_l_zimmer_erd_7.Name = "hp_l_zimmer_erd_7"
        Me.hp_l_zimmer_erd_7.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_7.TabIndex = 189
        '
        'hp_a_zimmer_erd_7
        '
        Me.hp_a_zimmer_erd_7.Location = New System.Drawing.Point(250, 273)
        Me.hp_a_zimmer_erd_7.Name = "hp_a_zimmer_erd_7"
        Me.hp_a_zimmer_erd_7.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_7.TabIndex = 188
        Me.hp_a_zimmer_erd_7.Text = "Abluft 3 : "
        Me.hp_a_zimmer_erd_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(2, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(997, 2)
        Me.Label7.TabIndex = 187
        '
        'hp_l_zimmer_erd_6
        '
        Me.hp_l_zimmer_erd_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_6.FormattingEnabled = True
        Me.hp_l_zimmer_erd_6.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_erd_6.Location = New System.Drawing.Point(733, 238)
        Me.hp_l_zimmer_erd_6.Name = "hp_l_zimmer_erd_6"
        Me.hp_l_zimmer_erd_6.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_6.TabIndex = 186
        '
        'hp_a_zimmer_erd_6
        '
        Me.hp_a_zimmer_erd_6.Location = New System.Drawing.Point(627, 238)
        Me.hp_a_zimmer_erd_6.Name = "hp_a_zimmer_erd_6"
        Me.hp_a_zimmer_erd_6.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_6.TabIndex = 185
        Me.hp_a_zimmer_erd_6.Text = "Abluft 2 : "
        Me.hp_a_zimmer_erd_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_5
        '
        Me.hp_l_zimmer_erd_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_5.FormattingEnabled = True
        Me.hp_l_zimmer_erd_5.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_erd_5.Location = New System.Drawing.Point(356, 238)
        Me.hp_l_zimmer_erd_5.Name = "hp_l_zimmer_erd_5"
        Me.hp_l_zimmer_erd_5.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_5.TabIndex = 184
        '
        'hp_a_zimmer_erd_5
        '
        Me.hp_a_zimmer_erd_5.Location = New System.Drawing.Point(250, 238)
        Me.hp_a_zimmer_erd_5.Name = "hp_a_zimmer_erd_5"
        Me.hp_a_zimmer_erd_5.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_5.TabIndex = 183
        Me.hp_a_zimmer_erd_5.Text = "Abluft 1 : "
        Me.hp_a_zimmer_erd_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_4
        '
        Me.hp_l_zimmer_erd_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_4.FormattingEnabled = True
        Me.hp_l_zimmer_erd_4.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_erd_4.Location = New System.Drawing.Point(733, 196)
        Me.hp_l_zimmer_erd_4.Name = "hp_l_zimmer_erd_4"
        Me.hp_l_zimmer_erd_4.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_4.TabIndex = 182
        '
        'hp_a_zimmer_erd_4
        '
        Me.hp_a_zimmer_erd_4.Location = New System.Drawing.Point(627, 196)
        Me.hp_a_zimmer_erd_4.Name = "hp_a_zimmer_erd_4"
        Me.hp_a_zimmer_erd_4.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_4.TabIndex = 181
        Me.hp_a_zimmer_erd_4.Text = "Zuluft 4 : "
        Me.hp_a_zimmer_erd_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_3
        '
        Me.hp_l_zimmer_erd_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_3.FormattingEnabled = True
        Me.hp_l_zimmer_erd_3.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_erd_3.Location = New System.Drawing.Point(356, 196)
        Me.hp_l_zimmer_erd_3.Name = "hp_l_zimmer_erd_3"
        Me.hp_l_zimmer_erd_3.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_3.TabIndex = 180
        '
        'hp_a_zimmer_erd_3
        '
        Me.hp_a_zimmer_erd_3.Location = New System.Drawing.Point(250, 196)
        Me.hp_a_zimmer_erd_3.Name = "hp_a_zimmer_erd_3"
        Me.hp_a_zimmer_erd_3.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_3.TabIndex = 179
        Me.hp_a_zimmer_erd_3.Text = "Zuluft 3 : "
        Me.hp_a_zimmer_erd_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_2
        '
        Me.hp_l_zimmer_erd_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_2.FormattingEnabled = True
        Me.hp_l_zimmer_erd_2.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_erd_2.Location = New System.Drawing.Point(733, 161)
        Me.hp_l_zimmer_erd_2.Name = "hp_l_zimmer_erd_2"
        Me.hp_l_zimmer_erd_2.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_2.TabIndex = 178
        '
        'hp_a_zimmer_erd_2
        '
        Me.hp_a_zimmer_erd_2.Location = New System.Drawing.Point(627, 161)
        Me.hp_a_zimmer_erd_2.Name = "hp_a_zimmer_erd_2"
        Me.hp_a_zimmer_erd_2.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_2.TabIndex = 177
        Me.hp_a_zimmer_erd_2.Text = "Zuluft 2 : "
        Me.hp_a_zimmer_erd_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_erd_1
        '
        Me.hp_l_zimmer_erd_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_erd_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_erd_1.FormattingEnabled = True
        Me.hp_l_zimmer_erd_1.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_erd_1.Location = New System.Drawing.Point(356, 161)
        Me.hp_l_zimmer_erd_1.Name = "hp_l_zimmer_erd_1"
        Me.hp_l_zimmer_erd_1.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_erd_1.TabIndex = 176
        '
        'hp_a_zimmer_erd_1
        '
        Me.hp_a_zimmer_erd_1.Location = New System.Drawing.Point(250, 166)
        Me.hp_a_zimmer_erd_1.Name = "hp_a_zimmer_erd_1"
        Me.hp_a_zimmer_erd_1.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_erd_1.TabIndex = 175
        Me.hp_a_zimmer_erd_1.Text = "Zuluft 1 : "
        Me.hp_a_zimmer_erd_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_8
        '
        Me.hp_l_zimmer_k_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_8.FormattingEnabled = True
        Me.hp_l_zimmer_k_8.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_k_8.Location = New System.Drawing.Point(733, 122)
        Me.hp_l_zimmer_k_8.Name = "hp_l_zimmer_k_8"
        Me.hp_l_zimmer_k_8.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_8.TabIndex = 174
        '
        'hp_a_zimmer_k_8
        '
        Me.hp_a_zimmer_k_8.Location = New System.Drawing.Point(627, 122)
        Me.hp_a_zimmer_k_8.Name = "hp_a_zimmer_k_8"
        Me.hp_a_zimmer_k_8.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_8.TabIndex = 173
        Me.hp_a_zimmer_k_8.Text = "Abluft 4 : "
        Me.hp_a_zimmer_k_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_7
        '
        Me.hp_l_zimmer_k_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_7.FormattingEnabled = True
        Me.hp_l_zimmer_k_7.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_k_7.Location = New System.Drawing.Point(356, 122)
        Me.hp_l_zimmer_k_7.Name = "hp_l_zimmer_k_7"
        Me.hp_l_zimmer_k_7.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_7.TabIndex = 172
        '
        'hp_a_zimmer_k_7
        '
        Me.hp_a_zimmer_k_7.Location = New System.Drawing.Point(250, 122)
        Me.hp_a_zimmer_k_7.Name = "hp_a_zimmer_k_7"
        Me.hp_a_zimmer_k_7.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_7.TabIndex = 171
        Me.hp_a_zimmer_k_7.Text = "Abluft 3 : "
        Me.hp_a_zimmer_k_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_zimmer_ort_og2
        '
        Me.hp_a_zimmer_ort_og2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_zimmer_ort_og2.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_zimmer_ort_og2.Location = New System.Drawing.Point(8, 457)
        Me.hp_a_zimmer_ort_og2.Name = "hp_a_zimmer_ort_og2"
        Me.hp_a_zimmer_ort_og2.Size = New System.Drawing.Size(225, 38)
        Me.hp_a_zimmer_ort_og2.TabIndex = 170
        Me.hp_a_zimmer_ort_og2.Text = "Dachgeschoss"
        Me.hp_a_zimmer_ort_og2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_a_zimmer_ort_og1
        '
        Me.hp_a_zimmer_ort_og1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_zimmer_ort_og1.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_zimmer_ort_og1.Location = New System.Drawing.Point(8, 309)
        Me.hp_a_zimmer_ort_og1.Name = "hp_a_zimmer_ort_og1"
        Me.hp_a_zimmer_ort_og1.Size = New System.Drawing.Size(225, 38)
        Me.hp_a_zimmer_ort_og1.TabIndex = 169
        Me.hp_a_zimmer_ort_og1.Text = "Obergeschoss"
        Me.hp_a_zimmer_ort_og1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_a_zimmer_ort_erd
        '
        Me.hp_a_zimmer_ort_erd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_zimmer_ort_erd.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_zimmer_ort_erd.Location = New System.Drawing.Point(8, 166)
        Me.hp_a_zimmer_ort_erd.Name = "hp_a_zimmer_ort_erd"
        Me.hp_a_zimmer_ort_erd.Size = New System.Drawing.Size(225, 38)
        Me.hp_a_zimmer_ort_erd.TabIndex = 168
        Me.hp_a_zimmer_ort_erd.Text = "Erdgeschoss"
        Me.hp_a_zimmer_ort_erd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_a_zimmer_ort_k
        '
        Me.hp_a_zimmer_ort_k.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_zimmer_ort_k.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_zimmer_ort_k.Location = New System.Drawing.Point(8, 20)
        Me.hp_a_zimmer_ort_k.Name = "hp_a_zimmer_ort_k"
        Me.hp_a_zimmer_ort_k.Size = New System.Drawing.Size(225, 38)
        Me.hp_a_zimmer_ort_k.TabIndex = 167
        Me.hp_a_zimmer_ort_k.Text = "Keller "
        Me.hp_a_zimmer_ort_k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(2, 153)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(997, 2)
        Me.Label25.TabIndex = 109
        '
        'hp_l_zimmer_k_6
        '
        Me.hp_l_zimmer_k_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_6.FormattingEnabled = True
        Me.hp_l_zimmer_k_6.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_k_6.Location = New System.Drawing.Point(733, 87)
        Me.hp_l_zimmer_k_6.Name = "hp_l_zimmer_k_6"
        Me.hp_l_zimmer_k_6.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_6.TabIndex = 80
        '
        'hp_a_zimmer_k_6
        '
        Me.hp_a_zimmer_k_6.Location = New System.Drawing.Point(627, 87)
        Me.hp_a_zimmer_k_6.Name = "hp_a_zimmer_k_6"
        Me.hp_a_zimmer_k_6.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_6.TabIndex = 79
        Me.hp_a_zimmer_k_6.Text = "Abluft 2 : "
        Me.hp_a_zimmer_k_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_5
        '
        Me.hp_l_zimmer_k_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_5.FormattingEnabled = True
        Me.hp_l_zimmer_k_5.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Hausarbeitsraum", "Kellerraum", "WC", "Küche", "Kochnische", "Bad mit / ohne WC", "Duschraum", "Flur", "Diele"})
        Me.hp_l_zimmer_k_5.Location = New System.Drawing.Point(356, 87)
        Me.hp_l_zimmer_k_5.Name = "hp_l_zimmer_k_5"
        Me.hp_l_zimmer_k_5.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_5.TabIndex = 76
        '
        'hp_a_zimmer_k_5
        '
        Me.hp_a_zimmer_k_5.Location = New System.Drawing.Point(250, 87)
        Me.hp_a_zimmer_k_5.Name = "hp_a_zimmer_k_5"
        Me.hp_a_zimmer_k_5.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_5.TabIndex = 75
        Me.hp_a_zimmer_k_5.Text = "Abluft 1 : "
        Me.hp_a_zimmer_k_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_4
        '
        Me.hp_l_zimmer_k_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_4.FormattingEnabled = True
        Me.hp_l_zimmer_k_4.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_k_4.Location = New System.Drawing.Point(733, 45)
        Me.hp_l_zimmer_k_4.Name = "hp_l_zimmer_k_4"
        Me.hp_l_zimmer_k_4.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_4.TabIndex = 72
        '
        'hp_a_zimmer_k_4
        '
        Me.hp_a_zimmer_k_4.Location = New System.Drawing.Point(627, 45)
        Me.hp_a_zimmer_k_4.Name = "hp_a_zimmer_k_4"
        Me.hp_a_zimmer_k_4.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_4.TabIndex = 71
        Me.hp_a_zimmer_k_4.Text = "Zuluft 4 : "
        Me.hp_a_zimmer_k_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_3
        '
        Me.hp_l_zimmer_k_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_3.FormattingEnabled = True
        Me.hp_l_zimmer_k_3.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_k_3.Location = New System.Drawing.Point(356, 45)
        Me.hp_l_zimmer_k_3.Name = "hp_l_zimmer_k_3"
        Me.hp_l_zimmer_k_3.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_3.TabIndex = 68
        '
        'hp_a_zimmer_k_3
        '
        Me.hp_a_zimmer_k_3.Location = New System.Drawing.Point(250, 45)
        Me.hp_a_zimmer_k_3.Name = "hp_a_zimmer_k_3"
        Me.hp_a_zimmer_k_3.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_3.TabIndex = 67
        Me.hp_a_zimmer_k_3.Text = "Zuluft 3 : "
        Me.hp_a_zimmer_k_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_2
        '
        Me.hp_l_zimmer_k_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_2.FormattingEnabled = True
        Me.hp_l_zimmer_k_2.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_k_2.Location = New System.Drawing.Point(733, 10)
        Me.hp_l_zimmer_k_2.Name = "hp_l_zimmer_k_2"
        Me.hp_l_zimmer_k_2.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_2.TabIndex = 64
        '
        'hp_a_zimmer_k_2
        '
        Me.hp_a_zimmer_k_2.Location = New System.Drawing.Point(627, 10)
        Me.hp_a_zimmer_k_2.Name = "hp_a_zimmer_k_2"
        Me.hp_a_zimmer_k_2.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_2.TabIndex = 63
        Me.hp_a_zimmer_k_2.Text = "Zuluft 2 : "
        Me.hp_a_zimmer_k_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_zimmer_k_1
        '
        Me.hp_l_zimmer_k_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_l_zimmer_k_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_l_zimmer_k_1.FormattingEnabled = True
        Me.hp_l_zimmer_k_1.Items.AddRange(New Object() {" --- Zimmer ist nicht vorhanden ---", "Wohnzimmer", "Kinderzimmer", "Schlafzimmer", "Esszimmer", "Arbeitszimmer", "Gästezimmer"})
        Me.hp_l_zimmer_k_1.Location = New System.Drawing.Point(356, 10)
        Me.hp_l_zimmer_k_1.Name = "hp_l_zimmer_k_1"
        Me.hp_l_zimmer_k_1.Size = New System.Drawing.Size(250, 26)
        Me.hp_l_zimmer_k_1.TabIndex = 57
        '
        'hp_a_zimmer_k_1
        '
        Me.hp_a_zimmer_k_1.Location = New System.Drawing.Point(250, 15)
        Me.hp_a_zimmer_k_1.Name = "hp_a_zimmer_k_1"
        Me.hp_a_zimmer_k_1.Size = New System.Drawing.Size(100, 19)
        Me.hp_a_zimmer_k_1.TabIndex = 56
        Me.hp_a_zimmer_k_1.Text = "Zuluft 1 : "
        Me.hp_a_zimmer_k_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_b_berechnen
        '
        Me.hp_b_berechnen.Location = New System.Drawing.Point(822, 618)
        Me.hp_b_berechnen.Name = "hp_b_berechnen"
        Me.hp_b_berechnen.Size = New System.Drawing.Size(168, 31)
        Me.hp_b_berechnen.TabIndex = 1
        Me.hp_b_berechnen.Text = "Berechnen"
        Me.hp_b_berechnen.UseVisualStyleBackColor = True
        '
        'tabi_3_bauteile
        '
        Me.tabi_3_bauteile.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_pos_nr_ausgabe)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_pos_nr)
        Me.tabi_3_bauteile.Controls.Add(Me.bildbox)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_b_extra_teile)
        Me.tabi_3_bauteile.Controls.Add(Me.Label18)
        Me.tabi_3_bauteile.Controls.Add(Me.tabi_teile)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_hinweis_wohneinheit)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_b_weiter_bauteile)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_zuschlag_wert)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_zuschlag)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_gesamtpreis_wert)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_mwst_wert)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_endpreis_wert)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_rabatt_wert)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_l_strich_1)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_l_strich_2)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_listenpreis_wert)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_gesamtpreis)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_mwst)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_endpreis)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_e_rabatt)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_rabatt)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_rabatt_abzug)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_listenpreis)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_beschreibung_4)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_beschreibung_3)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_beschreibung_2)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_a_beschreibung_1)
        Me.tabi_3_bauteile.Controls.Add(Me.Label5)
        Me.tabi_3_bauteile.Controls.Add(Me.hp_b_alle_bauteile)
        Me.tabi_3_bauteile.Controls.Add(Me.pic_lupe_teile)
        Me.tabi_3_bauteile.Location = New System.Drawing.Point(4, 28)
        Me.tabi_3_bauteile.Name = "tabi_3_bauteile"
        Me.tabi_3_bauteile.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_3_bauteile.Size = New System.Drawing.Size(1000, 651)
        Me.tabi_3_bauteile.TabIndex = 2
        Me.tabi_3_bauteile.Text = "Aufstellung der Bauteile"
        '
        'hp_a_pos_nr_ausgabe
        '
        Me.hp_a_pos_nr_ausgabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_pos_nr_ausgabe.Location = New System.Drawing.Point(537, 14)
        Me.hp_a_pos_nr_ausgabe.Name = "hp_a_pos_nr_ausgabe"
        Me.hp_a_pos_nr_ausgabe.Size = New System.Drawing.Size(118, 21)
        Me.hp_a_pos_nr_ausgabe.TabIndex = 241
        Me.hp_a_pos_nr_ausgabe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_pos_nr
        '
        Me.hp_a_pos_nr.Location = New System.Drawing.Point(413, 14)
        Me.hp_a_pos_nr.Name = "hp_a_pos_nr"
        Me.hp_a_pos_nr.Size = New System.Drawing.Size(118, 21)
        Me.hp_a_pos_nr.TabIndex = 240
        Me.hp_a_pos_nr.Text = "Positions Nr : "
        Me.hp_a_pos_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hp_a_pos_nr.Visible = False
        '
        'bildbox
        '
        Me.bildbox.BackColor = System.Drawing.Color.White
        Me.bildbox.Image = My.Resources.Resources.b_150
        Me.bildbox.Location = New System.Drawing.Point(757, 39)
        Me.bildbox.Name = "bildbox"
        Me.bildbox.Size = New System.Drawing.Size(240, 180)
        Me.bildbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bildbox.TabIndex = 139
        Me.bildbox.TabStop = False
        '
        'hp_b_extra_teile
        '
        Me.hp_b_extra_teile.Location = New System.Drawing.Point(443, 615)
        Me.hp_b_extra_teile.Name = "hp_b_extra_teile"
        Me.hp_b_extra_teile.Size = New System.Drawing.Size(355, 31)
        Me.hp_b_extra_teile.TabIndex = 239
        Me.hp_b_extra_teile.Text = "Zusatzbauteile hinzufügen"
        Me.hp_b_extra_teile.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(2, 229)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(990, 3)
        Me.Label18.TabIndex = 167
        '
        'tabi_teile
        '
        Me.tabi_teile.Controls.Add(Me.TabPage1)
        Me.tabi_teile.Controls.Add(Me.TabPage2)
        Me.tabi_teile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_teile.Location = New System.Drawing.Point(8, 235)
        Me.tabi_teile.Name = "tabi_teile"
        Me.tabi_teile.SelectedIndex = 0
        Me.tabi_teile.Size = New System.Drawing.Size(985, 374)
        Me.tabi_teile.TabIndex = 166
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gg)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(977, 341)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Standardbauteile"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gg
        '
        Me.gg.AllowUserToAddRows = False
        Me.gg.AllowUserToDeleteRows = False
        Me.gg.AllowUserToResizeColumns = False
        Me.gg.AllowUserToResizeRows = False
        Me.gg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gg.BackgroundColor = System.Drawing.Color.White
        Me.gg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Artikel_nr, Me.Beschreibung, Me.Anzahl, Me.ep, Me.gp, Me.bild_geheim})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg.DefaultCellStyle = DataGridViewCellStyle7
        Me.gg.Location = New System.Drawing.Point(5, 2)
        Me.gg.MultiSelect = False
        Me.gg.Name = "gg"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.gg.RowHeadersVisible = False
        Me.gg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg.Size = New System.Drawing.Size(966, 332)
        Me.gg.TabIndex = 36
        '
        'Artikel_nr
        '
        Me.Artikel_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.DefaultCellStyle = DataGridViewCellStyle2
        Me.Artikel_nr.Frozen = True
        Me.Artikel_nr.HeaderText = "Artikel Nr."
        Me.Artikel_nr.Name = "Artikel_nr"
        Me.Artikel_nr.ReadOnly = True
        Me.Artikel_nr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Artikel_nr.Width = 170
        '
        'Beschreibung
        '
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Beschreibung.DefaultCellStyle = DataGridViewCellStyle3
        Me.Beschreibung.Frozen = True
        Me.Beschreibung.HeaderText = "Beschreibung"
        Me.Beschreibung.Name = "Beschreibung"
        Me.Beschreibung.ReadOnly = True
        Me.Beschreibung.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Beschreibung.Width = 495
        '
        'Anzahl
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Anzahl.DefaultCellStyle = DataGridViewCellStyle4
        Me.Anzahl.Frozen = True
        Me.Anzahl.HeaderText = "Anzahl"
        Me.Anzahl.MaxInputLength = 3
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Anzahl.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Anzahl.Width = 80
        '
        'ep
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ep.DefaultCellStyle = DataGridViewCellStyle5
        Me.ep.Frozen = True
        Me.ep.HeaderText = "E-Preis"
        Me.ep.Name = "ep"
        Me.ep.ReadOnly = True
        Me.ep.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gp
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gp.DefaultCellStyle = DataGridViewCellStyle6
        Me.gp.Frozen = True
        Me.gp.HeaderText = "G-Preis"
        Me.gp.Name = "gp"
        Me.gp.ReadOnly = True
        Me.gp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'bild_geheim
        '
        Me.bild_geheim.HeaderText = "bild_geheim"
        Me.bild_geheim.Name = "bild_geheim"
        Me.bild_geheim.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.hp_b_neues_bauteil)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.hp_b_so_teile_ins_angebot)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.hp_e_so_anzahl)
        Me.TabPage2.Controls.Add(Me.hp_e_so_preis)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.hp_e_so_text_5)
        Me.TabPage2.Controls.Add(Me.hp_e_so_text_4)
        Me.TabPage2.Controls.Add(Me.hp_e_so_text_3)
        Me.TabPage2.Controls.Add(Me.hp_e_so_text_2)
        Me.TabPage2.Controls.Add(Me.hp_e_so_text_1)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.gg_so)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(977, 341)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Sonderteile"
        '
        'hp_b_neues_bauteil
        '
        Me.hp_b_neues_bauteil.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_b_neues_bauteil.Location = New System.Drawing.Point(808, 304)
        Me.hp_b_neues_bauteil.Name = "hp_b_neues_bauteil"
        Me.hp_b_neues_bauteil.Size = New System.Drawing.Size(163, 28)
        Me.hp_b_neues_bauteil.TabIndex = 178
        Me.hp_b_neues_bauteil.Text = "Neues Bauteil"
        Me.hp_b_neues_bauteil.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(775, 204)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 22)
        Me.Label12.TabIndex = 169
        Me.Label12.Text = "Euro"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_b_so_teile_ins_angebot
        '
        Me.hp_b_so_teile_ins_angebot.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_b_so_teile_ins_angebot.Location = New System.Drawing.Point(538, 304)
        Me.hp_b_so_teile_ins_angebot.Name = "hp_b_so_teile_ins_angebot"
        Me.hp_b_so_teile_ins_angebot.Size = New System.Drawing.Size(248, 28)
        Me.hp_b_so_teile_ins_angebot.TabIndex = 168
        Me.hp_b_so_teile_ins_angebot.Text = "Übernehmen des Bauteile"
        Me.hp_b_so_teile_ins_angebot.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(887, 22)
        Me.Label14.TabIndex = 167
        Me.Label14.Text = "Hinweis : Deaktivieren eines Bauteils durch setzen der Anzahl auf 0 / Editieren eines Bauteils durch Doppelklick auf das Bauteil in der Tabelle"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(579, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 22)
        Me.Label15.TabIndex = 166
        Me.Label15.Text = "Anzahl :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_so_anzahl
        '
        Me.hp_e_so_anzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_anzahl.Location = New System.Drawing.Point(676, 236)
        Me.hp_e_so_anzahl.Name = "hp_e_so_anzahl"
        Me.hp_e_so_anzahl.Size = New System.Drawing.Size(46, 22)
        Me.hp_e_so_anzahl.TabIndex = 165
        '
        'hp_e_so_preis
        '
        Me.hp_e_so_preis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_preis.Location = New System.Drawing.Point(676, 204)
        Me.hp_e_so_preis.Name = "hp_e_so_preis"
        Me.hp_e_so_preis.Size = New System.Drawing.Size(93, 22)
        Me.hp_e_so_preis.TabIndex = 162
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(534, 201)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 22)
        Me.Label16.TabIndex = 161
        Me.Label16.Text = "Preis :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_so_text_5
        '
        Me.hp_e_so_text_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_text_5.Location = New System.Drawing.Point(145, 307)
        Me.hp_e_so_text_5.Name = "hp_e_so_text_5"
        Me.hp_e_so_text_5.Size = New System.Drawing.Size(359, 22)
        Me.hp_e_so_text_5.TabIndex = 160
        '
        'hp_e_so_text_4
        '
        Me.hp_e_so_text_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_text_4.Location = New System.Drawing.Point(145, 279)
        Me.hp_e_so_text_4.Name = "hp_e_so_text_4"
        Me.hp_e_so_text_4.Size = New System.Drawing.Size(359, 22)
        Me.hp_e_so_text_4.TabIndex = 159
        '
        'hp_e_so_text_3
        '
        Me.hp_e_so_text_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_text_3.Location = New System.Drawing.Point(145, 251)
        Me.hp_e_so_text_3.Name = "hp_e_so_text_3"
        Me.hp_e_so_text_3.Size = New System.Drawing.Size(359, 22)
        Me.hp_e_so_text_3.TabIndex = 158
        '
        'hp_e_so_text_2
        '
        Me.hp_e_so_text_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_text_2.Location = New System.Drawing.Point(145, 223)
        Me.hp_e_so_text_2.Name = "hp_e_so_text_2"
        Me.hp_e_so_text_2.Size = New System.Drawing.Size(359, 22)
        Me.hp_e_so_text_2.TabIndex = 157
        '
        'hp_e_so_text_1
        '
        Me.hp_e_so_text_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_so_text_1.Location = New System.Drawing.Point(145, 195)
        Me.hp_e_so_text_1.Name = "hp_e_so_text_1"
        Me.hp_e_so_text_1.Size = New System.Drawing.Size(359, 22)
        Me.hp_e_so_text_1.TabIndex = 156
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 22)
        Me.Label17.TabIndex = 155
        Me.Label17.Text = "Beschreibung :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gg_so
        '
        Me.gg_so.AllowUserToAddRows = False
        Me.gg_so.AllowUserToDeleteRows = False
        Me.gg_so.AllowUserToResizeColumns = False
        Me.gg_so.AllowUserToResizeRows = False
        Me.gg_so.BackgroundColor = System.Drawing.Color.White
        Me.gg_so.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gg_so.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg_so.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.gg_so.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg_so.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg_so.DefaultCellStyle = DataGridViewCellStyle15
        Me.gg_so.Location = New System.Drawing.Point(7, 7)
        Me.gg_so.MultiSelect = False
        Me.gg_so.Name = "gg_so"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg_so.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.gg_so.RowHeadersVisible = False
        Me.gg_so.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg_so.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg_so.Size = New System.Drawing.Size(965, 164)
        Me.gg_so.TabIndex = 154
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Artikel Nr."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Beschreibung"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 580
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = Nothing
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "Anz."
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 3
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "E-Preis"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "G-Preis"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'hp_a_hinweis_wohneinheit
        '
        Me.hp_a_hinweis_wohneinheit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_hinweis_wohneinheit.ForeColor = System.Drawing.Color.Red
        Me.hp_a_hinweis_wohneinheit.Location = New System.Drawing.Point(3, 3)
        Me.hp_a_hinweis_wohneinheit.Name = "hp_a_hinweis_wohneinheit"
        Me.hp_a_hinweis_wohneinheit.Size = New System.Drawing.Size(391, 21)
        Me.hp_a_hinweis_wohneinheit.TabIndex = 164
        Me.hp_a_hinweis_wohneinheit.Text = "Berechnung für EINE Wohneinheit"
        Me.hp_a_hinweis_wohneinheit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hp_a_hinweis_wohneinheit.Visible = False
        '
        'hp_b_weiter_bauteile
        '
        Me.hp_b_weiter_bauteile.Location = New System.Drawing.Point(824, 614)
        Me.hp_b_weiter_bauteile.Name = "hp_b_weiter_bauteile"
        Me.hp_b_weiter_bauteile.Size = New System.Drawing.Size(168, 31)
        Me.hp_b_weiter_bauteile.TabIndex = 163
        Me.hp_b_weiter_bauteile.Text = "Weiter"
        Me.hp_b_weiter_bauteile.UseVisualStyleBackColor = True
        '
        'hp_a_zuschlag_wert
        '
        Me.hp_a_zuschlag_wert.Location = New System.Drawing.Point(242, 60)
        Me.hp_a_zuschlag_wert.Name = "hp_a_zuschlag_wert"
        Me.hp_a_zuschlag_wert.Size = New System.Drawing.Size(113, 21)
        Me.hp_a_zuschlag_wert.TabIndex = 162
        Me.hp_a_zuschlag_wert.Text = "0,00 €"
        Me.hp_a_zuschlag_wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_zuschlag
        '
        Me.hp_a_zuschlag.Location = New System.Drawing.Point(20, 60)
        Me.hp_a_zuschlag.Name = "hp_a_zuschlag"
        Me.hp_a_zuschlag.Size = New System.Drawing.Size(216, 21)
        Me.hp_a_zuschlag.TabIndex = 161
        Me.hp_a_zuschlag.Text = "Zuschlag : "
        Me.hp_a_zuschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_gesamtpreis_wert
        '
        Me.hp_a_gesamtpreis_wert.Location = New System.Drawing.Point(242, 197)
        Me.hp_a_gesamtpreis_wert.Name = "hp_a_gesamtpreis_wert"
        Me.hp_a_gesamtpreis_wert.Size = New System.Drawing.Size(113, 21)
        Me.hp_a_gesamtpreis_wert.TabIndex = 160
        Me.hp_a_gesamtpreis_wert.Text = "0,00 €"
        Me.hp_a_gesamtpreis_wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_mwst_wert
        '
        Me.hp_a_mwst_wert.Location = New System.Drawing.Point(242, 155)
        Me.hp_a_mwst_wert.Name = "hp_a_mwst_wert"
        Me.hp_a_mwst_wert.Size = New System.Drawing.Size(113, 21)
        Me.hp_a_mwst_wert.TabIndex = 159
        Me.hp_a_mwst_wert.Text = "0,00 €"
        Me.hp_a_mwst_wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_endpreis_wert
        '
        Me.hp_a_endpreis_wert.Location = New System.Drawing.Point(242, 131)
        Me.hp_a_endpreis_wert.Name = "hp_a_endpreis_wert"
        Me.hp_a_endpreis_wert.Size = New System.Drawing.Size(113, 21)
        Me.hp_a_endpreis_wert.TabIndex = 158
        Me.hp_a_endpreis_wert.Text = "0,00 €"
        Me.hp_a_endpreis_wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_rabatt_wert
        '
        Me.hp_a_rabatt_wert.Location = New System.Drawing.Point(242, 87)
        Me.hp_a_rabatt_wert.Name = "hp_a_rabatt_wert"
        Me.hp_a_rabatt_wert.Size = New System.Drawing.Size(113, 21)
        Me.hp_a_rabatt_wert.TabIndex = 157
        Me.hp_a_rabatt_wert.Text = "0,00 €"
        Me.hp_a_rabatt_wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_l_strich_1
        '
        Me.hp_l_strich_1.BackColor = System.Drawing.Color.Black
        Me.hp_l_strich_1.Location = New System.Drawing.Point(20, 118)
        Me.hp_l_strich_1.Name = "hp_l_strich_1"
        Me.hp_l_strich_1.Size = New System.Drawing.Size(348, 2)
        Me.hp_l_strich_1.TabIndex = 156
        '
        'hp_l_strich_2
        '
        Me.hp_l_strich_2.BackColor = System.Drawing.Color.Black
        Me.hp_l_strich_2.Location = New System.Drawing.Point(20, 186)
        Me.hp_l_strich_2.Name = "hp_l_strich_2"
        Me.hp_l_strich_2.Size = New System.Drawing.Size(348, 4)
        Me.hp_l_strich_2.TabIndex = 155
        '
        'hp_a_listenpreis_wert
        '
        Me.hp_a_listenpreis_wert.Location = New System.Drawing.Point(242, 34)
        Me.hp_a_listenpreis_wert.Name = "hp_a_listenpreis_wert"
        Me.hp_a_listenpreis_wert.Size = New System.Drawing.Size(113, 21)
        Me.hp_a_listenpreis_wert.TabIndex = 154
        Me.hp_a_listenpreis_wert.Text = "0,00 €"
        Me.hp_a_listenpreis_wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_gesamtpreis
        '
        Me.hp_a_gesamtpreis.Location = New System.Drawing.Point(20, 197)
        Me.hp_a_gesamtpreis.Name = "hp_a_gesamtpreis"
        Me.hp_a_gesamtpreis.Size = New System.Drawing.Size(216, 21)
        Me.hp_a_gesamtpreis.TabIndex = 153
        Me.hp_a_gesamtpreis.Text = "Gesamtpreis : "
        Me.hp_a_gesamtpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_mwst
        '
        Me.hp_a_mwst.Location = New System.Drawing.Point(20, 155)
        Me.hp_a_mwst.Name = "hp_a_mwst"
        Me.hp_a_mwst.Size = New System.Drawing.Size(216, 21)
        Me.hp_a_mwst.TabIndex = 152
        Me.hp_a_mwst.Text = "19%  Mehrwertsteuer : "
        Me.hp_a_mwst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_endpreis
        '
        Me.hp_a_endpreis.Location = New System.Drawing.Point(104, 131)
        Me.hp_a_endpreis.Name = "hp_a_endpreis"
        Me.hp_a_endpreis.Size = New System.Drawing.Size(132, 21)
        Me.hp_a_endpreis.TabIndex = 150
        Me.hp_a_endpreis.Text = "Endpreis : "
        Me.hp_a_endpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_e_rabatt
        '
        Me.hp_e_rabatt.Location = New System.Drawing.Point(85, 82)
        Me.hp_e_rabatt.MaxLength = 5
        Me.hp_e_rabatt.Name = "hp_e_rabatt"
        Me.hp_e_rabatt.Size = New System.Drawing.Size(53, 26)
        Me.hp_e_rabatt.TabIndex = 149
        '
        'hp_a_rabatt
        '
        Me.hp_a_rabatt.Location = New System.Drawing.Point(128, 85)
        Me.hp_a_rabatt.Name = "hp_a_rabatt"
        Me.hp_a_rabatt.Size = New System.Drawing.Size(108, 21)
        Me.hp_a_rabatt.TabIndex = 148
        Me.hp_a_rabatt.Text = "% Rabatt : "
        Me.hp_a_rabatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_rabatt_abzug
        '
        Me.hp_a_rabatt_abzug.Location = New System.Drawing.Point(20, 87)
        Me.hp_a_rabatt_abzug.Name = "hp_a_rabatt_abzug"
        Me.hp_a_rabatt_abzug.Size = New System.Drawing.Size(72, 21)
        Me.hp_a_rabatt_abzug.TabIndex = 147
        Me.hp_a_rabatt_abzug.Text = "abzügl."
        '
        'hp_a_listenpreis
        '
        Me.hp_a_listenpreis.Location = New System.Drawing.Point(20, 34)
        Me.hp_a_listenpreis.Name = "hp_a_listenpreis"
        Me.hp_a_listenpreis.Size = New System.Drawing.Size(216, 21)
        Me.hp_a_listenpreis.TabIndex = 146
        Me.hp_a_listenpreis.Text = "Listenpreis : "
        Me.hp_a_listenpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_a_beschreibung_4
        '
        Me.hp_a_beschreibung_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_beschreibung_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hp_a_beschreibung_4.Location = New System.Drawing.Point(417, 122)
        Me.hp_a_beschreibung_4.Name = "hp_a_beschreibung_4"
        Me.hp_a_beschreibung_4.Size = New System.Drawing.Size(331, 19)
        Me.hp_a_beschreibung_4.TabIndex = 145
        '
        'hp_a_beschreibung_3
        '
        Me.hp_a_beschreibung_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_beschreibung_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hp_a_beschreibung_3.Location = New System.Drawing.Point(417, 97)
        Me.hp_a_beschreibung_3.Name = "hp_a_beschreibung_3"
        Me.hp_a_beschreibung_3.Size = New System.Drawing.Size(331, 19)
        Me.hp_a_beschreibung_3.TabIndex = 144
        '
        'hp_a_beschreibung_2
        '
        Me.hp_a_beschreibung_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_beschreibung_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hp_a_beschreibung_2.Location = New System.Drawing.Point(417, 71)
        Me.hp_a_beschreibung_2.Name = "hp_a_beschreibung_2"
        Me.hp_a_beschreibung_2.Size = New System.Drawing.Size(331, 19)
        Me.hp_a_beschreibung_2.TabIndex = 143
        '
        'hp_a_beschreibung_1
        '
        Me.hp_a_beschreibung_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_a_beschreibung_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hp_a_beschreibung_1.Location = New System.Drawing.Point(417, 45)
        Me.hp_a_beschreibung_1.Name = "hp_a_beschreibung_1"
        Me.hp_a_beschreibung_1.Size = New System.Drawing.Size(331, 19)
        Me.hp_a_beschreibung_1.TabIndex = 142
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(400, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(5, 230)
        Me.Label5.TabIndex = 140
        '
        'hp_b_alle_bauteile
        '
        Me.hp_b_alle_bauteile.Location = New System.Drawing.Point(12, 616)
        Me.hp_b_alle_bauteile.Name = "hp_b_alle_bauteile"
        Me.hp_b_alle_bauteile.Size = New System.Drawing.Size(281, 27)
        Me.hp_b_alle_bauteile.TabIndex = 37
        Me.hp_b_alle_bauteile.Text = "Alle Bauteile"
        Me.hp_b_alle_bauteile.UseVisualStyleBackColor = True
        '
        'pic_lupe_teile
        '
        Me.pic_lupe_teile.Image = My.Resources.Resources.lupe_grau
        Me.pic_lupe_teile.Location = New System.Drawing.Point(953, 3)
        Me.pic_lupe_teile.Name = "pic_lupe_teile"
        Me.pic_lupe_teile.Size = New System.Drawing.Size(44, 32)
        Me.pic_lupe_teile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_lupe_teile.TabIndex = 165
        Me.pic_lupe_teile.TabStop = False
        '
        'tabi_4_drucken
        '
        Me.tabi_4_drucken.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_b_kunden_db_save)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_auftrags_nr)
        Me.tabi_4_drucken.Controls.Add(Me.hp_a_auftragsnr)
        Me.tabi_4_drucken.Controls.Add(Me.Label9)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_e_anmerkungen_2)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_e_anmerkungen_1)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_a_anmerkungen)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_baui)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_baui)
        Me.tabi_4_drucken.Controls.Add(Me.Label8)
        Me.tabi_4_drucken.Controls.Add(Me.Label6)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_b_drucken)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_b_kunden_db_load)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_mail)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_mail)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_handy)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_handy)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_fax)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_fax)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_tele)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_tele)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_ort)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_ort)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_plz)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_plz)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_strasse)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_strasse)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_name2)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_wert_name1)
        Me.tabi_4_drucken.Controls.Add(Me.hp_6_text_name)
        Me.tabi_4_drucken.Location = New System.Drawing.Point(4, 28)
        Me.tabi_4_drucken.Name = "tabi_4_drucken"
        Me.tabi_4_drucken.Size = New System.Drawing.Size(1000, 651)
        Me.tabi_4_drucken.TabIndex = 3
        Me.tabi_4_drucken.Text = "Anschrift und Drucken"
        '
        'hp_6_b_kunden_db_save
        '
        Me.hp_6_b_kunden_db_save.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_kunden_db_save.Location = New System.Drawing.Point(6, 614)
        Me.hp_6_b_kunden_db_save.Name = "hp_6_b_kunden_db_save"
        Me.hp_6_b_kunden_db_save.Size = New System.Drawing.Size(360, 34)
        Me.hp_6_b_kunden_db_save.TabIndex = 232
        Me.hp_6_b_kunden_db_save.Text = "Kundedaten in Kundendatenbank Speichern"
        Me.hp_6_b_kunden_db_save.UseVisualStyleBackColor = True
        '
        'hp_6_wert_auftrags_nr
        '
        Me.hp_6_wert_auftrags_nr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_auftrags_nr.Location = New System.Drawing.Point(144, 51)
        Me.hp_6_wert_auftrags_nr.MaxLength = 80
        Me.hp_6_wert_auftrags_nr.Name = "hp_6_wert_auftrags_nr"
        Me.hp_6_wert_auftrags_nr.Size = New System.Drawing.Size(762, 22)
        Me.hp_6_wert_auftrags_nr.TabIndex = 230
        '
        'hp_a_auftragsnr
        '
        Me.hp_a_auftragsnr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_a_auftragsnr.Location = New System.Drawing.Point(10, 51)
        Me.hp_a_auftragsnr.Name = "hp_a_auftragsnr"
        Me.hp_a_auftragsnr.Size = New System.Drawing.Size(131, 18)
        Me.hp_a_auftragsnr.TabIndex = 231
        Me.hp_a_auftragsnr.Text = "Angebots - Nr.  :"
        Me.hp_a_auftragsnr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(-4, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(997, 2)
        Me.Label9.TabIndex = 229
        '
        'hp_6_e_anmerkungen_2
        '
        Me.hp_6_e_anmerkungen_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_e_anmerkungen_2.Location = New System.Drawing.Point(147, 369)
        Me.hp_6_e_anmerkungen_2.MaxLength = 80
        Me.hp_6_e_anmerkungen_2.Name = "hp_6_e_anmerkungen_2"
        Me.hp_6_e_anmerkungen_2.Size = New System.Drawing.Size(762, 22)
        Me.hp_6_e_anmerkungen_2.TabIndex = 226
        '
        'hp_6_e_anmerkungen_1
        '
        Me.hp_6_e_anmerkungen_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_e_anmerkungen_1.Location = New System.Drawing.Point(147, 341)
        Me.hp_6_e_anmerkungen_1.MaxLength = 80
        Me.hp_6_e_anmerkungen_1.Name = "hp_6_e_anmerkungen_1"
        Me.hp_6_e_anmerkungen_1.Size = New System.Drawing.Size(762, 22)
        Me.hp_6_e_anmerkungen_1.TabIndex = 225
        '
        'hp_6_a_anmerkungen
        '
        Me.hp_6_a_anmerkungen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_a_anmerkungen.Location = New System.Drawing.Point(10, 341)
        Me.hp_6_a_anmerkungen.Name = "hp_6_a_anmerkungen"
        Me.hp_6_a_anmerkungen.Size = New System.Drawing.Size(131, 18)
        Me.hp_6_a_anmerkungen.TabIndex = 228
        Me.hp_6_a_anmerkungen.Text = "Anmerkungen  :"
        Me.hp_6_a_anmerkungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_baui
        '
        Me.hp_6_wert_baui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_baui.Location = New System.Drawing.Point(144, 23)
        Me.hp_6_wert_baui.MaxLength = 80
        Me.hp_6_wert_baui.Name = "hp_6_wert_baui"
        Me.hp_6_wert_baui.Size = New System.Drawing.Size(762, 22)
        Me.hp_6_wert_baui.TabIndex = 224
        '
        'hp_6_text_baui
        '
        Me.hp_6_text_baui.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_baui.Location = New System.Drawing.Point(10, 23)
        Me.hp_6_text_baui.Name = "hp_6_text_baui"
        Me.hp_6_text_baui.Size = New System.Drawing.Size(131, 18)
        Me.hp_6_text_baui.TabIndex = 227
        Me.hp_6_text_baui.Text = "Bauvorhaben  :"
        Me.hp_6_text_baui.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(2, 317)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(997, 2)
        Me.Label8.TabIndex = 223
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(2, 571)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(997, 2)
        Me.Label6.TabIndex = 222
        '
        'hp_6_b_drucken
        '
        Me.hp_6_b_drucken.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_drucken.Location = New System.Drawing.Point(740, 604)
        Me.hp_6_b_drucken.Name = "hp_6_b_drucken"
        Me.hp_6_b_drucken.Size = New System.Drawing.Size(200, 34)
        Me.hp_6_b_drucken.TabIndex = 121
        Me.hp_6_b_drucken.Text = "Drucken"
        Me.hp_6_b_drucken.UseVisualStyleBackColor = True
        '
        'hp_6_b_kunden_db_load
        '
        Me.hp_6_b_kunden_db_load.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_kunden_db_load.Location = New System.Drawing.Point(6, 576)
        Me.hp_6_b_kunden_db_load.Name = "hp_6_b_kunden_db_load"
        Me.hp_6_b_kunden_db_load.Size = New System.Drawing.Size(360, 34)
        Me.hp_6_b_kunden_db_load.TabIndex = 120
        Me.hp_6_b_kunden_db_load.Text = "Kundedaten aus Kundendatenbank laden"
        Me.hp_6_b_kunden_db_load.UseVisualStyleBackColor = True
        '
        'hp_6_wert_mail
        '
        Me.hp_6_wert_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_mail.Location = New System.Drawing.Point(613, 221)
        Me.hp_6_wert_mail.MaxLength = 50
        Me.hp_6_wert_mail.Name = "hp_6_wert_mail"
        Me.hp_6_wert_mail.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_mail.TabIndex = 111
        '
        'hp_6_text_mail
        '
        Me.hp_6_text_mail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_mail.Location = New System.Drawing.Point(528, 221)
        Me.hp_6_text_mail.Name = "hp_6_text_mail"
        Me.hp_6_text_mail.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_mail.TabIndex = 119
        Me.hp_6_text_mail.Text = "E-Mail : "
        Me.hp_6_text_mail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_handy
        '
        Me.hp_6_wert_handy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_handy.Location = New System.Drawing.Point(613, 186)
        Me.hp_6_wert_handy.MaxLength = 50
        Me.hp_6_wert_handy.Name = "hp_6_wert_handy"
        Me.hp_6_wert_handy.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_handy.TabIndex = 110
        '
        'hp_6_text_handy
        '
        Me.hp_6_text_handy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_handy.Location = New System.Drawing.Point(528, 186)
        Me.hp_6_text_handy.Name = "hp_6_text_handy"
        Me.hp_6_text_handy.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_handy.TabIndex = 118
        Me.hp_6_text_handy.Text = "Mobil : "
        Me.hp_6_text_handy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_fax
        '
        Me.hp_6_wert_fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_fax.Location = New System.Drawing.Point(613, 151)
        Me.hp_6_wert_fax.MaxLength = 50
        Me.hp_6_wert_fax.Name = "hp_6_wert_fax"
        Me.hp_6_wert_fax.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_fax.TabIndex = 109
        '
        'hp_6_text_fax
        '
        Me.hp_6_text_fax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_fax.Location = New System.Drawing.Point(528, 151)
        Me.hp_6_text_fax.Name = "hp_6_text_fax"
        Me.hp_6_text_fax.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_fax.TabIndex = 117
        Me.hp_6_text_fax.Text = "Fax : "
        Me.hp_6_text_fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_tele
        '
        Me.hp_6_wert_tele.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_tele.Location = New System.Drawing.Point(613, 116)
        Me.hp_6_wert_tele.MaxLength = 50
        Me.hp_6_wert_tele.Name = "hp_6_wert_tele"
        Me.hp_6_wert_tele.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_tele.TabIndex = 108
        '
        'hp_6_text_tele
        '
        Me.hp_6_text_tele.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_tele.Location = New System.Drawing.Point(528, 116)
        Me.hp_6_text_tele.Name = "hp_6_text_tele"
        Me.hp_6_text_tele.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_tele.TabIndex = 116
        Me.hp_6_text_tele.Text = "Telefon : "
        Me.hp_6_text_tele.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_ort
        '
        Me.hp_6_wert_ort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_ort.Location = New System.Drawing.Point(144, 256)
        Me.hp_6_wert_ort.MaxLength = 50
        Me.hp_6_wert_ort.Name = "hp_6_wert_ort"
        Me.hp_6_wert_ort.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_ort.TabIndex = 107
        '
        'hp_6_text_ort
        '
        Me.hp_6_text_ort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_ort.Location = New System.Drawing.Point(62, 256)
        Me.hp_6_text_ort.Name = "hp_6_text_ort"
        Me.hp_6_text_ort.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_ort.TabIndex = 115
        Me.hp_6_text_ort.Text = "Ort :"
        Me.hp_6_text_ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_plz
        '
        Me.hp_6_text_plz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_plz.Location = New System.Drawing.Point(62, 221)
        Me.hp_6_text_plz.Name = "hp_6_text_plz"
        Me.hp_6_text_plz.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_plz.TabIndex = 114
        Me.hp_6_text_plz.Text = "PLZ :"
        Me.hp_6_text_plz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_plz
        '
        Me.hp_6_wert_plz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_plz.Location = New System.Drawing.Point(144, 221)
        Me.hp_6_wert_plz.MaxLength = 10
        Me.hp_6_wert_plz.Name = "hp_6_wert_plz"
        Me.hp_6_wert_plz.Size = New System.Drawing.Size(76, 22)
        Me.hp_6_wert_plz.TabIndex = 106
        '
        'hp_6_wert_strasse
        '
        Me.hp_6_wert_strasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_strasse.Location = New System.Drawing.Point(144, 186)
        Me.hp_6_wert_strasse.MaxLength = 50
        Me.hp_6_wert_strasse.Name = "hp_6_wert_strasse"
        Me.hp_6_wert_strasse.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_strasse.TabIndex = 105
        '
        'hp_6_text_strasse
        '
        Me.hp_6_text_strasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_strasse.Location = New System.Drawing.Point(62, 186)
        Me.hp_6_text_strasse.Name = "hp_6_text_strasse"
        Me.hp_6_text_strasse.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_strasse.TabIndex = 113
        Me.hp_6_text_strasse.Text = "Straße :"
        Me.hp_6_text_strasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_name2
        '
        Me.hp_6_wert_name2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_name2.Location = New System.Drawing.Point(144, 151)
        Me.hp_6_wert_name2.MaxLength = 50
        Me.hp_6_wert_name2.Name = "hp_6_wert_name2"
        Me.hp_6_wert_name2.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_name2.TabIndex = 104
        '
        'hp_6_wert_name1
        '
        Me.hp_6_wert_name1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_name1.Location = New System.Drawing.Point(144, 116)
        Me.hp_6_wert_name1.MaxLength = 50
        Me.hp_6_wert_name1.Name = "hp_6_wert_name1"
        Me.hp_6_wert_name1.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_name1.TabIndex = 103
        '
        'hp_6_text_name
        '
        Me.hp_6_text_name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_name.Location = New System.Drawing.Point(62, 116)
        Me.hp_6_text_name.Name = "hp_6_text_name"
        Me.hp_6_text_name.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_name.TabIndex = 112
        Me.hp_6_text_name.Text = "Name :"
        Me.hp_6_text_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 722)
        Me.Controls.Add(Me.hp_Tab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Location = New System.Drawing.Point(10, 10)
        Me.Name = "hp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Angebotssoftware Sytavo Luft-System"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.hp_Tab.ResumeLayout(False)
        Me.tabi_1_grund.ResumeLayout(False)
        Me.tabi_1_grund.PerformLayout()
        CType(Me.bild_geraet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_haus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_lupe_geraet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bild_lupe_haus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabi_2_zimmer.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tabi_3_bauteile.ResumeLayout(False)
        Me.tabi_3_bauteile.PerformLayout()
        CType(Me.bildbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabi_teile.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.gg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.gg_so, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_lupe_teile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabi_4_drucken.ResumeLayout(False)
        Me.tabi_4_drucken.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
