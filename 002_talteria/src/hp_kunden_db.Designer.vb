<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_kunden_db
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_kunden_db))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.hp_d_wert_strasse = New System.Windows.Forms.TextBox()
        Me.hp_d_text__strasse = New System.Windows.Forms.Label()
        Me.hp_d_wert_name_2 = New System.Windows.Forms.TextBox()
        Me.hp_d_text_name_2 = New System.Windows.Forms.Label()
        Me.hp_d_wert_name_1 = New System.Windows.Forms.TextBox()
        Me.hp_d_text_name_1 = New System.Windows.Forms.Label()
        Me.hp_d_text_auto_nr = New System.Windows.Forms.Label()
        Me.hp_d_wert_auto_nr = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.hp_tool_neu = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_anfang = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_back = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_vor = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_ende = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_tabelle = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_suche = New System.Windows.Forms.ToolStripButton()
        Me.hp_tool_kill = New System.Windows.Forms.ToolStripButton()
        Me.hp_d_b_save = New System.Windows.Forms.Button()
        Me.hp_d_b_weg = New System.Windows.Forms.Button()
        Me.hp_d_wert_mail = New System.Windows.Forms.TextBox()
        Me.hp_d_text_mail = New System.Windows.Forms.Label()
        Me.hp_d_wert_handy = New System.Windows.Forms.TextBox()
        Me.hp_d_text_handy = New System.Windows.Forms.Label()
        Me.hp_d_wert_fax = New System.Windows.Forms.TextBox()
        Me.hp_d_text_fax = New System.Windows.Forms.Label()
        Me.hp_d_wert_telefon = New System.Windows.Forms.TextBox()
        Me.hp_d_text_telefon = New System.Windows.Forms.Label()
        Me.hp_d_wert_ort = New System.Windows.Forms.TextBox()
        Me.hp_d_text_ort = New System.Windows.Forms.Label()
        Me.hp_d_wert_plz = New System.Windows.Forms.TextBox()
        Me.hp_d_text_plz = New System.Windows.Forms.Label()
        Me.hp_d_gitter_beschreibung = New System.Windows.Forms.Label()
        Me.gg = New System.Windows.Forms.DataGridView()
        Me.Name_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.name_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strasse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.plz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.handy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.auto_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.gg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hp_d_wert_strasse
        '
        Me.hp_d_wert_strasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_strasse.Location = New System.Drawing.Point(154, 150)
        Me.hp_d_wert_strasse.Name = "hp_d_wert_strasse"
        Me.hp_d_wert_strasse.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_strasse.TabIndex = 3
        '
        'hp_d_text__strasse
        '
        Me.hp_d_text__strasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text__strasse.Location = New System.Drawing.Point(29, 150)
        Me.hp_d_text__strasse.Name = "hp_d_text__strasse"
        Me.hp_d_text__strasse.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text__strasse.TabIndex = 47
        Me.hp_d_text__strasse.Text = "Strasse : "
        Me.hp_d_text__strasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_name_2
        '
        Me.hp_d_wert_name_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_name_2.Location = New System.Drawing.Point(154, 110)
        Me.hp_d_wert_name_2.Name = "hp_d_wert_name_2"
        Me.hp_d_wert_name_2.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_name_2.TabIndex = 2
        '
        'hp_d_text_name_2
        '
        Me.hp_d_text_name_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_name_2.Location = New System.Drawing.Point(26, 110)
        Me.hp_d_text_name_2.Name = "hp_d_text_name_2"
        Me.hp_d_text_name_2.Size = New System.Drawing.Size(122, 21)
        Me.hp_d_text_name_2.TabIndex = 44
        Me.hp_d_text_name_2.Text = "Name 2 : "
        Me.hp_d_text_name_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_name_1
        '
        Me.hp_d_wert_name_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_name_1.Location = New System.Drawing.Point(154, 70)
        Me.hp_d_wert_name_1.Name = "hp_d_wert_name_1"
        Me.hp_d_wert_name_1.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_name_1.TabIndex = 1
        '
        'hp_d_text_name_1
        '
        Me.hp_d_text_name_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_name_1.Location = New System.Drawing.Point(23, 70)
        Me.hp_d_text_name_1.Name = "hp_d_text_name_1"
        Me.hp_d_text_name_1.Size = New System.Drawing.Size(125, 21)
        Me.hp_d_text_name_1.TabIndex = 41
        Me.hp_d_text_name_1.Text = "Name : "
        Me.hp_d_text_name_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_text_auto_nr
        '
        Me.hp_d_text_auto_nr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_auto_nr.Location = New System.Drawing.Point(12, 423)
        Me.hp_d_text_auto_nr.Name = "hp_d_text_auto_nr"
        Me.hp_d_text_auto_nr.Size = New System.Drawing.Size(70, 21)
        Me.hp_d_text_auto_nr.TabIndex = 60
        Me.hp_d_text_auto_nr.Text = "auto_nr"
        Me.hp_d_text_auto_nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hp_d_text_auto_nr.Visible = False
        '
        'hp_d_wert_auto_nr
        '
        Me.hp_d_wert_auto_nr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_auto_nr.Location = New System.Drawing.Point(12, 447)
        Me.hp_d_wert_auto_nr.Name = "hp_d_wert_auto_nr"
        Me.hp_d_wert_auto_nr.Size = New System.Drawing.Size(83, 22)
        Me.hp_d_wert_auto_nr.TabIndex = 59
        Me.hp_d_wert_auto_nr.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hp_tool_neu, Me.hp_tool_anfang, Me.hp_tool_back, Me.hp_tool_vor, Me.hp_tool_ende, Me.hp_tool_tabelle, Me.hp_tool_suche, Me.hp_tool_kill})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(614, 25)
        Me.ToolStrip1.TabIndex = 62
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'hp_tool_neu
        '
        Me.hp_tool_neu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_neu.Image = CType(resources.GetObject("hp_tool_neu.Image"), System.Drawing.Image)
        Me.hp_tool_neu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_neu.Name = "hp_tool_neu"
        Me.hp_tool_neu.Size = New System.Drawing.Size(39, 22)
        Me.hp_tool_neu.Text = "Neu"
        Me.hp_tool_neu.ToolTipText = "Neuen Kunden anlegen"
        '
        'hp_tool_anfang
        '
        Me.hp_tool_anfang.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_anfang.Image = CType(resources.GetObject("hp_tool_anfang.Image"), System.Drawing.Image)
        Me.hp_tool_anfang.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_anfang.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_anfang.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.hp_tool_anfang.Name = "hp_tool_anfang"
        Me.hp_tool_anfang.Size = New System.Drawing.Size(39, 22)
        Me.hp_tool_anfang.Text = "vor"
        Me.hp_tool_anfang.ToolTipText = "Zum Anfang der Datenbank"
        '
        'hp_tool_back
        '
        Me.hp_tool_back.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_back.Image = CType(resources.GetObject("hp_tool_back.Image"), System.Drawing.Image)
        Me.hp_tool_back.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_back.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_back.Name = "hp_tool_back"
        Me.hp_tool_back.Size = New System.Drawing.Size(39, 22)
        Me.hp_tool_back.Text = "ToolStripButton3"
        Me.hp_tool_back.ToolTipText = "ein Datensatz zurück"
        '
        'hp_tool_vor
        '
        Me.hp_tool_vor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_vor.Image = CType(resources.GetObject("hp_tool_vor.Image"), System.Drawing.Image)
        Me.hp_tool_vor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_vor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_vor.Name = "hp_tool_vor"
        Me.hp_tool_vor.Size = New System.Drawing.Size(39, 22)
        Me.hp_tool_vor.Text = "ToolStripButton4"
        Me.hp_tool_vor.ToolTipText = "ein Datensatz vorwärts"
        '
        'hp_tool_ende
        '
        Me.hp_tool_ende.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_ende.Image = CType(resources.GetObject("hp_tool_ende.Image"), System.Drawing.Image)
        Me.hp_tool_ende.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_ende.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_ende.Name = "hp_tool_ende"
        Me.hp_tool_ende.Size = New System.Drawing.Size(39, 22)
        Me.hp_tool_ende.Text = "ToolStripButton5"
        Me.hp_tool_ende.ToolTipText = "zum Ende der Datenbank"
        '
        'hp_tool_tabelle
        '
        Me.hp_tool_tabelle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_tabelle.Image = CType(resources.GetObject("hp_tool_tabelle.Image"), System.Drawing.Image)
        Me.hp_tool_tabelle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_tabelle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_tabelle.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.hp_tool_tabelle.Name = "hp_tool_tabelle"
        Me.hp_tool_tabelle.Size = New System.Drawing.Size(39, 22)
        Me.hp_tool_tabelle.Text = "ToolStripButton6"
        Me.hp_tool_tabelle.ToolTipText = "Tabellenmodus"
        '
        'hp_tool_suche
        '
        Me.hp_tool_suche.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_suche.Image = CType(resources.GetObject("hp_tool_suche.Image"), System.Drawing.Image)
        Me.hp_tool_suche.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_suche.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_suche.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.hp_tool_suche.Name = "hp_tool_suche"
        Me.hp_tool_suche.Size = New System.Drawing.Size(53, 22)
        Me.hp_tool_suche.Text = "ToolStripButton7"
        Me.hp_tool_suche.ToolTipText = "Suche nach einen Kunden"
        '
        'hp_tool_kill
        '
        Me.hp_tool_kill.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.hp_tool_kill.Image = CType(resources.GetObject("hp_tool_kill.Image"), System.Drawing.Image)
        Me.hp_tool_kill.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hp_tool_kill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hp_tool_kill.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.hp_tool_kill.Name = "hp_tool_kill"
        Me.hp_tool_kill.Size = New System.Drawing.Size(73, 22)
        Me.hp_tool_kill.Text = "ToolStripButton1"
        Me.hp_tool_kill.ToolTipText = "Löscht den angezeigten Kunden"
        '
        'hp_d_b_save
        '
        Me.hp_d_b_save.Location = New System.Drawing.Point(370, 447)
        Me.hp_d_b_save.Name = "hp_d_b_save"
        Me.hp_d_b_save.Size = New System.Drawing.Size(157, 36)
        Me.hp_d_b_save.TabIndex = 63
        Me.hp_d_b_save.Text = "Speichern und Weiter"
        Me.hp_d_b_save.UseVisualStyleBackColor = True
        '
        'hp_d_b_weg
        '
        Me.hp_d_b_weg.Location = New System.Drawing.Point(186, 447)
        Me.hp_d_b_weg.Name = "hp_d_b_weg"
        Me.hp_d_b_weg.Size = New System.Drawing.Size(157, 36)
        Me.hp_d_b_weg.TabIndex = 64
        Me.hp_d_b_weg.Text = "Abbrechen"
        Me.hp_d_b_weg.UseVisualStyleBackColor = True
        '
        'hp_d_wert_mail
        '
        Me.hp_d_wert_mail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_mail.Location = New System.Drawing.Point(154, 390)
        Me.hp_d_wert_mail.Name = "hp_d_wert_mail"
        Me.hp_d_wert_mail.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_mail.TabIndex = 9
        '
        'hp_d_text_mail
        '
        Me.hp_d_text_mail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_mail.Location = New System.Drawing.Point(29, 390)
        Me.hp_d_text_mail.Name = "hp_d_text_mail"
        Me.hp_d_text_mail.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text_mail.TabIndex = 76
        Me.hp_d_text_mail.Text = "E-Mail : "
        Me.hp_d_text_mail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_handy
        '
        Me.hp_d_wert_handy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_handy.Location = New System.Drawing.Point(154, 350)
        Me.hp_d_wert_handy.Name = "hp_d_wert_handy"
        Me.hp_d_wert_handy.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_handy.TabIndex = 8
        '
        'hp_d_text_handy
        '
        Me.hp_d_text_handy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_handy.Location = New System.Drawing.Point(29, 350)
        Me.hp_d_text_handy.Name = "hp_d_text_handy"
        Me.hp_d_text_handy.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text_handy.TabIndex = 75
        Me.hp_d_text_handy.Text = "Mobil : "
        Me.hp_d_text_handy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_fax
        '
        Me.hp_d_wert_fax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_fax.Location = New System.Drawing.Point(154, 310)
        Me.hp_d_wert_fax.Name = "hp_d_wert_fax"
        Me.hp_d_wert_fax.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_fax.TabIndex = 7
        '
        'hp_d_text_fax
        '
        Me.hp_d_text_fax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_fax.Location = New System.Drawing.Point(29, 310)
        Me.hp_d_text_fax.Name = "hp_d_text_fax"
        Me.hp_d_text_fax.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text_fax.TabIndex = 74
        Me.hp_d_text_fax.Text = "Fax : "
        Me.hp_d_text_fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_telefon
        '
        Me.hp_d_wert_telefon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_telefon.Location = New System.Drawing.Point(154, 270)
        Me.hp_d_wert_telefon.Name = "hp_d_wert_telefon"
        Me.hp_d_wert_telefon.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_telefon.TabIndex = 6
        '
        'hp_d_text_telefon
        '
        Me.hp_d_text_telefon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_telefon.Location = New System.Drawing.Point(29, 270)
        Me.hp_d_text_telefon.Name = "hp_d_text_telefon"
        Me.hp_d_text_telefon.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text_telefon.TabIndex = 73
        Me.hp_d_text_telefon.Text = "Telefon : "
        Me.hp_d_text_telefon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_ort
        '
        Me.hp_d_wert_ort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_wert_ort.Location = New System.Drawing.Point(154, 230)
        Me.hp_d_wert_ort.Name = "hp_d_wert_ort"
        Me.hp_d_wert_ort.Size = New System.Drawing.Size(373, 22)
        Me.hp_d_wert_ort.TabIndex = 5
        '
        'hp_d_text_ort
        '
        Me.hp_d_text_ort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_ort.Location = New System.Drawing.Point(29, 230)
        Me.hp_d_text_ort.Name = "hp_d_text_ort"
        Me.hp_d_text_ort.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text_ort.TabIndex = 71
        Me.hp_d_text_ort.Text = "Ort : "
        Me.hp_d_text_ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_wert_plz
        '
        Me.hp_d_wert_plz.Location = New System.Drawing.Point(154, 190)
        Me.hp_d_wert_plz.Name = "hp_d_wert_plz"
        Me.hp_d_wert_plz.Size = New System.Drawing.Size(83, 20)
        Me.hp_d_wert_plz.TabIndex = 4
        '
        'hp_d_text_plz
        '
        Me.hp_d_text_plz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_text_plz.Location = New System.Drawing.Point(29, 190)
        Me.hp_d_text_plz.Name = "hp_d_text_plz"
        Me.hp_d_text_plz.Size = New System.Drawing.Size(119, 21)
        Me.hp_d_text_plz.TabIndex = 69
        Me.hp_d_text_plz.Text = "PLZ : "
        Me.hp_d_text_plz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_d_gitter_beschreibung
        '
        Me.hp_d_gitter_beschreibung.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_d_gitter_beschreibung.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hp_d_gitter_beschreibung.Location = New System.Drawing.Point(0, 501)
        Me.hp_d_gitter_beschreibung.Name = "hp_d_gitter_beschreibung"
        Me.hp_d_gitter_beschreibung.Size = New System.Drawing.Size(614, 13)
        Me.hp_d_gitter_beschreibung.TabIndex = 77
        Me.hp_d_gitter_beschreibung.Text = "Sortieren durch klicken auf die Spaltenüberschrift  /  Übernahme mit Doppelklick"
        Me.hp_d_gitter_beschreibung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hp_d_gitter_beschreibung.Visible = False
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Name_1, Me.name_2, Me.strasse, Me.plz, Me.ort, Me.telefon, Me.fax, Me.handy, Me.Email, Me.auto_nr})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg.DefaultCellStyle = DataGridViewCellStyle2
        Me.gg.Location = New System.Drawing.Point(418, 83)
        Me.gg.MultiSelect = False
        Me.gg.Name = "gg"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gg.RowHeadersVisible = False
        Me.gg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg.Size = New System.Drawing.Size(232, 114)
        Me.gg.TabIndex = 78
        '
        'Name_1
        '
        Me.Name_1.Frozen = True
        Me.Name_1.HeaderText = "Name 1"
        Me.Name_1.Name = "Name_1"
        Me.Name_1.ReadOnly = True
        '
        'name_2
        '
        Me.name_2.Frozen = True
        Me.name_2.HeaderText = "Name 2"
        Me.name_2.Name = "name_2"
        Me.name_2.ReadOnly = True
        '
        'strasse
        '
        Me.strasse.Frozen = True
        Me.strasse.HeaderText = "Strasse"
        Me.strasse.Name = "strasse"
        Me.strasse.ReadOnly = True
        '
        'plz
        '
        Me.plz.Frozen = True
        Me.plz.HeaderText = "PLZ"
        Me.plz.Name = "plz"
        Me.plz.ReadOnly = True
        '
        'ort
        '
        Me.ort.Frozen = True
        Me.ort.HeaderText = "Ort"
        Me.ort.Name = "ort"
        Me.ort.ReadOnly = True
        '
        'telefon
        '
        Me.telefon.Frozen = True
        Me.telefon.HeaderText = "Telefon"
        Me.telefon.Name = "telefon"
        Me.telefon.ReadOnly = True
        '
        'fax
        '
        Me.fax.Frozen = True
        Me.fax.HeaderText = "Fax"
        Me.fax.Name = "fax"
        Me.fax.ReadOnly = True
        '
        'handy
        '
        Me.handy.Frozen = True
        Me.handy.HeaderText = "Mobil"
        Me.handy.Name = "handy"
        Me.handy.ReadOnly = True
        '
        'Email
        '
        Me.Email.Frozen = True
        Me.Email.HeaderText = "E-Mail"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        '
        'auto_nr
        '
        Me.auto_nr.Frozen = True
        Me.auto_nr.HeaderText = "auto_nr"
        Me.auto_nr.Name = "auto_nr"
        Me.auto_nr.ReadOnly = True
        '
        'hp_kunden_db
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(614, 514)
        Me.ControlBox = False
        Me.Controls.Add(Me.gg)
        Me.Controls.Add(Me.hp_d_gitter_beschreibung)
        Me.Controls.Add(Me.hp_d_wert_mail)
        Me.Controls.Add(Me.hp_d_text_mail)
        Me.Controls.Add(Me.hp_d_wert_handy)
        Me.Controls.Add(Me.hp_d_text_handy)
        Me.Controls.Add(Me.hp_d_wert_fax)
        Me.Controls.Add(Me.hp_d_text_fax)
        Me.Controls.Add(Me.hp_d_wert_telefon)
        Me.Controls.Add(Me.hp_d_text_telefon)
        Me.Controls.Add(Me.hp_d_wert_ort)
        Me.Controls.Add(Me.hp_d_text_ort)
        Me.Controls.Add(Me.hp_d_wert_plz)
        Me.Controls.Add(Me.hp_d_text_plz)
        Me.Controls.Add(Me.hp_d_b_weg)
        Me.Controls.Add(Me.hp_d_b_save)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.hp_d_wert_auto_nr)
        Me.Controls.Add(Me.hp_d_text_auto_nr)
        Me.Controls.Add(Me.hp_d_wert_strasse)
        Me.Controls.Add(Me.hp_d_text__strasse)
        Me.Controls.Add(Me.hp_d_wert_name_2)
        Me.Controls.Add(Me.hp_d_text_name_2)
        Me.Controls.Add(Me.hp_d_wert_name_1)
        Me.Controls.Add(Me.hp_d_text_name_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_kunden_db"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s.  -> Datenbank"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.gg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_d_wert_strasse As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text__strasse As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_name_2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_name_2 As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_name_1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_name_1 As System.Windows.Forms.Label
    Friend WithEvents hp_d_text_auto_nr As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_auto_nr As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents hp_tool_neu As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_anfang As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_back As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_vor As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_ende As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_tabelle As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_suche As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_tool_kill As System.Windows.Forms.ToolStripButton
    Friend WithEvents hp_d_b_save As System.Windows.Forms.Button
    Friend WithEvents hp_d_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_d_wert_mail As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_mail As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_handy As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_handy As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_fax As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_fax As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_telefon As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_telefon As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_ort As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_ort As System.Windows.Forms.Label
    Friend WithEvents hp_d_wert_plz As System.Windows.Forms.TextBox
    Friend WithEvents hp_d_text_plz As System.Windows.Forms.Label
    Friend WithEvents hp_d_gitter_beschreibung As System.Windows.Forms.Label
    Friend WithEvents gg As System.Windows.Forms.DataGridView
    Friend WithEvents Name_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents name_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strasse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents plz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents telefon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents handy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents auto_nr As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
