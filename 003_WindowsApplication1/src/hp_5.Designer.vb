<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_5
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gg = New System.Windows.Forms.DataGridView()
        Me.hp_5_b_weiter = New System.Windows.Forms.Button()
        Me.hp_5_b_weg = New System.Windows.Forms.Button()
        Me.hp_5_b_auswahl = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_5_oben_2 = New System.Windows.Forms.Label()
        Me.hp_5_oben_1 = New System.Windows.Forms.Label()
        Me.hp_5_hoch = New System.Windows.Forms.Label()
        Me.hp_5_hoch_bruttopreis = New System.Windows.Forms.Label()
        Me.hp_5_b_lang = New System.Windows.Forms.Button()
        Me.hp_5_Tab = New System.Windows.Forms.TabControl()
        Me.tabi_1 = New System.Windows.Forms.TabPage()
        Me.hp_5_hoch_bruttopreis_v = New System.Windows.Forms.Label()
        Me.hp_5_a_beschreibung_s = New System.Windows.Forms.Label()
        Me.bildbox = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabi_2 = New System.Windows.Forms.TabPage()
        Me.hp_5_linie_1 = New System.Windows.Forms.Label()
        Me.hp_5_hoch_bruttopreis_v_vv = New System.Windows.Forms.Label()
        Me.hp_5_a_beschreibung_vv = New System.Windows.Forms.Label()
        Me.hp_5_hoch_bruttopreis_vv = New System.Windows.Forms.Label()
        Me.hp_5_hoch_vv = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hp_5_l_du = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hp_5_l_system = New System.Windows.Forms.ComboBox()
        Me.gg_v = New System.Windows.Forms.DataGridView()
        Me.bildbox_vv = New System.Windows.Forms.PictureBox()
        Me.Artikel_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Beschreibung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gg_puffer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gg_puffer_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.gg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hp_5_Tab.SuspendLayout()
        Me.tabi_1.SuspendLayout()
        CType(Me.bildbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabi_2.SuspendLayout()
        CType(Me.gg_v, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bildbox_vv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gg
        '
        Me.gg.AllowUserToAddRows = False
        Me.gg.AllowUserToDeleteRows = False
        Me.gg.AllowUserToResizeColumns = False
        Me.gg.AllowUserToResizeRows = False
        Me.gg.BackgroundColor = System.Drawing.Color.White
        Me.gg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Artikel_nr, Me.Beschreibung, Me.Anzahl, Me.ep, Me.gp, Me.gg_puffer})
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg.DefaultCellStyle = DataGridViewCellStyle27
        Me.gg.Location = New System.Drawing.Point(3, 177)
        Me.gg.MultiSelect = False
        Me.gg.Name = "gg"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.gg.RowHeadersVisible = False
        Me.gg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg.Size = New System.Drawing.Size(900, 333)
        Me.gg.TabIndex = 35
        '
        'hp_5_b_weiter
        '
        Me.hp_5_b_weiter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_b_weiter.Location = New System.Drawing.Point(720, 640)
        Me.hp_5_b_weiter.Name = "hp_5_b_weiter"
        Me.hp_5_b_weiter.Size = New System.Drawing.Size(200, 34)
        Me.hp_5_b_weiter.TabIndex = 62
        Me.hp_5_b_weiter.Text = "Weiter"
        Me.hp_5_b_weiter.UseVisualStyleBackColor = True
        '
        'hp_5_b_weg
        '
        Me.hp_5_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_b_weg.Location = New System.Drawing.Point(500, 640)
        Me.hp_5_b_weg.Name = "hp_5_b_weg"
        Me.hp_5_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_5_b_weg.TabIndex = 63
        Me.hp_5_b_weg.Text = "Zurück"
        Me.hp_5_b_weg.UseVisualStyleBackColor = True
        '
        'hp_5_b_auswahl
        '
        Me.hp_5_b_auswahl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_b_auswahl.Location = New System.Drawing.Point(251, 640)
        Me.hp_5_b_auswahl.Name = "hp_5_b_auswahl"
        Me.hp_5_b_auswahl.Size = New System.Drawing.Size(200, 34)
        Me.hp_5_b_auswahl.TabIndex = 64
        Me.hp_5_b_auswahl.Text = "Nur ausgewählte Teile"
        Me.hp_5_b_auswahl.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip1.TabIndex = 67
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
        Me.NeuesAngebotToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.NeuesAngebotToolStripMenuItem.Text = "Neues Angebot"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        '
        'hp_menu_grundeinstellungen
        '
        Me.hp_menu_grundeinstellungen.Name = "hp_menu_grundeinstellungen"
        Me.hp_menu_grundeinstellungen.Size = New System.Drawing.Size(167, 22)
        Me.hp_menu_grundeinstellungen.Text = "Grundeinstellungen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        'hp_menu_ende
        '
        Me.hp_menu_ende.Name = "hp_menu_ende"
        Me.hp_menu_ende.Size = New System.Drawing.Size(167, 22)
        Me.hp_menu_ende.Text = "Programm beenden"
        '
        'hp_5_oben_2
        '
        Me.hp_5_oben_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_5_oben_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_oben_2.Location = New System.Drawing.Point(0, 58)
        Me.hp_5_oben_2.Name = "hp_5_oben_2"
        Me.hp_5_oben_2.Size = New System.Drawing.Size(932, 24)
        Me.hp_5_oben_2.TabIndex = 69
        Me.hp_5_oben_2.Text = " Ausführung : Ohne Dachdurchführung "
        Me.hp_5_oben_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_5_oben_1
        '
        Me.hp_5_oben_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_5_oben_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_oben_1.Location = New System.Drawing.Point(-1, 24)
        Me.hp_5_oben_1.Name = "hp_5_oben_1"
        Me.hp_5_oben_1.Size = New System.Drawing.Size(933, 34)
        Me.hp_5_oben_1.TabIndex = 68
        Me.hp_5_oben_1.Text = "Bitte wählen Sie die Bauart des doppelwandigen Außenschornstein aus :"
        Me.hp_5_oben_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_5_hoch
        '
        Me.hp_5_hoch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_5_hoch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_hoch.Location = New System.Drawing.Point(3, 3)
        Me.hp_5_hoch.Name = "hp_5_hoch"
        Me.hp_5_hoch.Size = New System.Drawing.Size(390, 34)
        Me.hp_5_hoch.TabIndex = 70
        Me.hp_5_hoch.Text = "Label1"
        Me.hp_5_hoch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_5_hoch_bruttopreis
        '
        Me.hp_5_hoch_bruttopreis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_5_hoch_bruttopreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_hoch_bruttopreis.Location = New System.Drawing.Point(3, 38)
        Me.hp_5_hoch_bruttopreis.Name = "hp_5_hoch_bruttopreis"
        Me.hp_5_hoch_bruttopreis.Size = New System.Drawing.Size(390, 34)
        Me.hp_5_hoch_bruttopreis.TabIndex = 71
        Me.hp_5_hoch_bruttopreis.Text = "Label1"
        Me.hp_5_hoch_bruttopreis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_5_b_lang
        '
        Me.hp_5_b_lang.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_b_lang.Location = New System.Drawing.Point(3, 640)
        Me.hp_5_b_lang.Name = "hp_5_b_lang"
        Me.hp_5_b_lang.Size = New System.Drawing.Size(200, 34)
        Me.hp_5_b_lang.TabIndex = 72
        Me.hp_5_b_lang.Text = "Aufbau Längenelemente"
        Me.hp_5_b_lang.UseVisualStyleBackColor = True
        '
        'hp_5_Tab
        '
        Me.hp_5_Tab.Controls.Add(Me.tabi_1)
        Me.hp_5_Tab.Controls.Add(Me.tabi_2)
        Me.hp_5_Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_Tab.Location = New System.Drawing.Point(3, 85)
        Me.hp_5_Tab.Name = "hp_5_Tab"
        Me.hp_5_Tab.SelectedIndex = 0
        Me.hp_5_Tab.Size = New System.Drawing.Size(917, 549)
        Me.hp_5_Tab.TabIndex = 73
        '
        'tabi_1
        '
        Me.tabi_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_1.Controls.Add(Me.hp_5_hoch_bruttopreis_v)
        Me.tabi_1.Controls.Add(Me.hp_5_a_beschreibung_s)
        Me.tabi_1.Controls.Add(Me.hp_5_hoch_bruttopreis)
        Me.tabi_1.Controls.Add(Me.hp_5_hoch)
        Me.tabi_1.Controls.Add(Me.bildbox)
        Me.tabi_1.Controls.Add(Me.gg)
        Me.tabi_1.Controls.Add(Me.Label6)
        Me.tabi_1.Location = New System.Drawing.Point(4, 29)
        Me.tabi_1.Name = "tabi_1"
        Me.tabi_1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_1.Size = New System.Drawing.Size(909, 516)
        Me.tabi_1.TabIndex = 0
        Me.tabi_1.Text = "Schornstein"
        '
        'hp_5_hoch_bruttopreis_v
        '
        Me.hp_5_hoch_bruttopreis_v.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_5_hoch_bruttopreis_v.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_hoch_bruttopreis_v.Location = New System.Drawing.Point(3, 72)
        Me.hp_5_hoch_bruttopreis_v.Name = "hp_5_hoch_bruttopreis_v"
        Me.hp_5_hoch_bruttopreis_v.Size = New System.Drawing.Size(390, 102)
        Me.hp_5_hoch_bruttopreis_v.TabIndex = 179
        Me.hp_5_hoch_bruttopreis_v.Text = "Label1"
        '
        'hp_5_a_beschreibung_s
        '
        Me.hp_5_a_beschreibung_s.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_5_a_beschreibung_s.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_a_beschreibung_s.Location = New System.Drawing.Point(399, 25)
        Me.hp_5_a_beschreibung_s.Name = "hp_5_a_beschreibung_s"
        Me.hp_5_a_beschreibung_s.Size = New System.Drawing.Size(327, 146)
        Me.hp_5_a_beschreibung_s.TabIndex = 178
        Me.hp_5_a_beschreibung_s.Text = "beschreibung_1"
        '
        'bildbox
        '
        Me.bildbox.BackColor = System.Drawing.Color.White
        Me.bildbox.Location = New System.Drawing.Point(732, 32)
        Me.bildbox.Name = "bildbox"
        Me.bildbox.Size = New System.Drawing.Size(171, 139)
        Me.bildbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.bildbox.TabIndex = 176
        Me.bildbox.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(387, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(519, 22)
        Me.Label6.TabIndex = 177
        Me.Label6.Text = "Beschreibung und Darstellung des aktuellen Bauteil"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabi_2
        '
        Me.tabi_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_2.Controls.Add(Me.hp_5_linie_1)
        Me.tabi_2.Controls.Add(Me.hp_5_hoch_bruttopreis_v_vv)
        Me.tabi_2.Controls.Add(Me.hp_5_a_beschreibung_vv)
        Me.tabi_2.Controls.Add(Me.hp_5_hoch_bruttopreis_vv)
        Me.tabi_2.Controls.Add(Me.hp_5_hoch_vv)
        Me.tabi_2.Controls.Add(Me.Label8)
        Me.tabi_2.Controls.Add(Me.Label2)
        Me.tabi_2.Controls.Add(Me.hp_5_l_du)
        Me.tabi_2.Controls.Add(Me.Label1)
        Me.tabi_2.Controls.Add(Me.hp_5_l_system)
        Me.tabi_2.Controls.Add(Me.gg_v)
        Me.tabi_2.Controls.Add(Me.bildbox_vv)
        Me.tabi_2.Location = New System.Drawing.Point(4, 29)
        Me.tabi_2.Name = "tabi_2"
        Me.tabi_2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_2.Size = New System.Drawing.Size(909, 516)
        Me.tabi_2.TabIndex = 1
        Me.tabi_2.Text = "Verbindungsleitung"
        '
        'hp_5_linie_1
        '
        Me.hp_5_linie_1.BackColor = System.Drawing.Color.Black
        Me.hp_5_linie_1.Location = New System.Drawing.Point(2, 174)
        Me.hp_5_linie_1.Name = "hp_5_linie_1"
        Me.hp_5_linie_1.Size = New System.Drawing.Size(901, 3)
        Me.hp_5_linie_1.TabIndex = 186
        Me.hp_5_linie_1.Text = "Label9"
        '
        'hp_5_hoch_bruttopreis_v_vv
        '
        Me.hp_5_hoch_bruttopreis_v_vv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_5_hoch_bruttopreis_v_vv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_hoch_bruttopreis_v_vv.Location = New System.Drawing.Point(3, 72)
        Me.hp_5_hoch_bruttopreis_v_vv.Name = "hp_5_hoch_bruttopreis_v_vv"
        Me.hp_5_hoch_bruttopreis_v_vv.Size = New System.Drawing.Size(390, 102)
        Me.hp_5_hoch_bruttopreis_v_vv.TabIndex = 185
        Me.hp_5_hoch_bruttopreis_v_vv.Text = "Label1"
        '
        'hp_5_a_beschreibung_vv
        '
        Me.hp_5_a_beschreibung_vv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_5_a_beschreibung_vv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_a_beschreibung_vv.Location = New System.Drawing.Point(399, 25)
        Me.hp_5_a_beschreibung_vv.Name = "hp_5_a_beschreibung_vv"
        Me.hp_5_a_beschreibung_vv.Size = New System.Drawing.Size(327, 146)
        Me.hp_5_a_beschreibung_vv.TabIndex = 184
        Me.hp_5_a_beschreibung_vv.Text = "beschreibung_1"
        '
        'hp_5_hoch_bruttopreis_vv
        '
        Me.hp_5_hoch_bruttopreis_vv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_5_hoch_bruttopreis_vv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_hoch_bruttopreis_vv.Location = New System.Drawing.Point(3, 38)
        Me.hp_5_hoch_bruttopreis_vv.Name = "hp_5_hoch_bruttopreis_vv"
        Me.hp_5_hoch_bruttopreis_vv.Size = New System.Drawing.Size(390, 34)
        Me.hp_5_hoch_bruttopreis_vv.TabIndex = 181
        Me.hp_5_hoch_bruttopreis_vv.Text = "Label1"
        Me.hp_5_hoch_bruttopreis_vv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_5_hoch_vv
        '
        Me.hp_5_hoch_vv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_5_hoch_vv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_hoch_vv.Location = New System.Drawing.Point(3, 4)
        Me.hp_5_hoch_vv.Name = "hp_5_hoch_vv"
        Me.hp_5_hoch_vv.Size = New System.Drawing.Size(390, 34)
        Me.hp_5_hoch_vv.TabIndex = 180
        Me.hp_5_hoch_vv.Text = "Label1"
        Me.hp_5_hoch_vv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(356, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(550, 22)
        Me.Label8.TabIndex = 183
        Me.Label8.Text = "Beschreibung und Darstellung des aktuellen Bauteil"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(657, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 24)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Durchmesser : "
        '
        'hp_5_l_du
        '
        Me.hp_5_l_du.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_5_l_du.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_l_du.FormattingEnabled = True
        Me.hp_5_l_du.Items.AddRange(New Object() {"--------", "  80 mm", "100 mm", "115 mm", "130 mm", "150 mm", "180 mm", "200 mm", "250 mm", "300 mm"})
        Me.hp_5_l_du.Location = New System.Drawing.Point(778, 183)
        Me.hp_5_l_du.Name = "hp_5_l_du"
        Me.hp_5_l_du.Size = New System.Drawing.Size(125, 24)
        Me.hp_5_l_du.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 24)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "System für die Verbindungsleitung : "
        '
        'hp_5_l_system
        '
        Me.hp_5_l_system.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_5_l_system.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_5_l_system.FormattingEnabled = True
        Me.hp_5_l_system.Items.AddRange(New Object() {"------------------------------------------------", "Einwandige Unterdruck -  System EW-FU 0.6 mm", "Einwandige Überdruck -  System EW-al-bi  0,6 mm"})
        Me.hp_5_l_system.Location = New System.Drawing.Point(272, 184)
        Me.hp_5_l_system.Name = "hp_5_l_system"
        Me.hp_5_l_system.Size = New System.Drawing.Size(351, 24)
        Me.hp_5_l_system.TabIndex = 38
        '
        'gg_v
        '
        Me.gg_v.AllowUserToAddRows = False
        Me.gg_v.AllowUserToDeleteRows = False
        Me.gg_v.AllowUserToResizeColumns = False
        Me.gg_v.AllowUserToResizeRows = False
        Me.gg_v.BackgroundColor = System.Drawing.Color.White
        Me.gg_v.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gg_v.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg_v.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.gg_v.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg_v.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.gg_puffer_1})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg_v.DefaultCellStyle = DataGridViewCellStyle24
        Me.gg_v.Location = New System.Drawing.Point(3, 217)
        Me.gg_v.MultiSelect = False
        Me.gg_v.Name = "gg_v"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg_v.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.gg_v.RowHeadersVisible = False
        Me.gg_v.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg_v.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg_v.Size = New System.Drawing.Size(900, 293)
        Me.gg_v.TabIndex = 36
        '
        'bildbox_vv
        '
        Me.bildbox_vv.BackColor = System.Drawing.Color.White
        Me.bildbox_vv.Location = New System.Drawing.Point(732, 32)
        Me.bildbox_vv.Name = "bildbox_vv"
        Me.bildbox_vv.Size = New System.Drawing.Size(171, 139)
        Me.bildbox_vv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.bildbox_vv.TabIndex = 182
        Me.bildbox_vv.TabStop = False
        '
        'Artikel_nr
        '
        Me.Artikel_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.DefaultCellStyle = DataGridViewCellStyle3
        Me.Artikel_nr.Frozen = True
        Me.Artikel_nr.HeaderText = "Artikel-Nr."
        Me.Artikel_nr.Name = "Artikel_nr"
        Me.Artikel_nr.ReadOnly = True
        Me.Artikel_nr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Artikel_nr.Width = 120
        '
        'Beschreibung
        '
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Beschreibung.DefaultCellStyle = DataGridViewCellStyle2
        Me.Beschreibung.Frozen = True
        Me.Beschreibung.HeaderText = "Beschreibung"
        Me.Beschreibung.Name = "Beschreibung"
        Me.Beschreibung.ReadOnly = True
        Me.Beschreibung.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Beschreibung.Width = 515
        '
        'Anzahl
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Anzahl.DefaultCellStyle = DataGridViewCellStyle7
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.ep.DefaultCellStyle = DataGridViewCellStyle8
        Me.ep.Frozen = True
        Me.ep.HeaderText = "E-Preis"
        Me.ep.Name = "ep"
        Me.ep.ReadOnly = True
        Me.ep.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gp
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.gp.DefaultCellStyle = DataGridViewCellStyle4
        Me.gp.Frozen = True
        Me.gp.HeaderText = "G-Preis"
        Me.gp.Name = "gp"
        Me.gp.ReadOnly = True
        Me.gp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gg_puffer
        '
        Me.gg_puffer.Frozen = True
        Me.gg_puffer.HeaderText = "gg_puffer"
        Me.gg_puffer.Name = "gg_puffer"
        Me.gg_puffer.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Artikel-Nr."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Beschreibung"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 465
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Format = "N0"
        DataGridViewCellStyle17.NullValue = Nothing
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Anzahl"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 3
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "E-Preis"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "G-Preis"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gg_puffer_1
        '
        Me.gg_puffer_1.Frozen = True
        Me.gg_puffer_1.HeaderText = "gg_puffer_1"
        Me.gg_puffer_1.Name = "gg_puffer_1"
        Me.gg_puffer_1.Visible = False
        '
        'hp_5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.hp_5_Tab)
        Me.Controls.Add(Me.hp_5_b_lang)
        Me.Controls.Add(Me.hp_5_oben_2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.hp_5_b_auswahl)
        Me.Controls.Add(Me.hp_5_b_weg)
        Me.Controls.Add(Me.hp_5_b_weiter)
        Me.Controls.Add(Me.hp_5_oben_1)
        Me.Name = "hp_5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        CType(Me.gg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hp_5_Tab.ResumeLayout(False)
        Me.tabi_1.ResumeLayout(False)
        CType(Me.bildbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabi_2.ResumeLayout(False)
        CType(Me.gg_v, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bildbox_vv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gg As System.Windows.Forms.DataGridView
    Friend WithEvents hp_5_b_weiter As System.Windows.Forms.Button
    Friend WithEvents hp_5_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_5_b_auswahl As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_5_oben_2 As System.Windows.Forms.Label
    Friend WithEvents hp_5_oben_1 As System.Windows.Forms.Label
    Friend WithEvents hp_5_hoch As System.Windows.Forms.Label
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_5_hoch_bruttopreis As System.Windows.Forms.Label
    Friend WithEvents hp_5_b_lang As System.Windows.Forms.Button
    Friend WithEvents hp_5_Tab As System.Windows.Forms.TabControl
    Friend WithEvents tabi_1 As System.Windows.Forms.TabPage
    Friend WithEvents tabi_2 As System.Windows.Forms.TabPage
    Friend WithEvents gg_v As System.Windows.Forms.DataGridView
    Friend WithEvents hp_5_l_system As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hp_5_l_du As System.Windows.Forms.ComboBox
    Friend WithEvents bildbox As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hp_5_a_beschreibung_s As System.Windows.Forms.Label
    Friend WithEvents hp_5_hoch_bruttopreis_v As System.Windows.Forms.Label
    Friend WithEvents hp_5_linie_1 As System.Windows.Forms.Label
    Friend WithEvents hp_5_hoch_bruttopreis_v_vv As System.Windows.Forms.Label
    Friend WithEvents hp_5_a_beschreibung_vv As System.Windows.Forms.Label
    Friend WithEvents hp_5_hoch_bruttopreis_vv As System.Windows.Forms.Label
    Friend WithEvents hp_5_hoch_vv As System.Windows.Forms.Label
    Friend WithEvents bildbox_vv As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Artikel_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Beschreibung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gg_puffer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gg_puffer_1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
