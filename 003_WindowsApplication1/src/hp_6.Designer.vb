<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_6
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_6))
        Me.hp_6_text_name = New System.Windows.Forms.Label
        Me.hp_6_wert_name1 = New System.Windows.Forms.TextBox
        Me.hp_6_wert_name2 = New System.Windows.Forms.TextBox
        Me.hp_6_wert_plz = New System.Windows.Forms.TextBox
        Me.hp_6_wert_strasse = New System.Windows.Forms.TextBox
        Me.hp_6_text_strasse = New System.Windows.Forms.Label
        Me.hp_6_text_plz = New System.Windows.Forms.Label
        Me.hp_6_wert_ort = New System.Windows.Forms.TextBox
        Me.hp_6_text_ort = New System.Windows.Forms.Label
        Me.hp_6_wert_baui = New System.Windows.Forms.TextBox
        Me.hp_6_text_baui = New System.Windows.Forms.Label
        Me.hp_6_wert_tele = New System.Windows.Forms.TextBox
        Me.hp_6_text_tele = New System.Windows.Forms.Label
        Me.hp_6_wert_fax = New System.Windows.Forms.TextBox
        Me.hp_6_text_fax = New System.Windows.Forms.Label
        Me.hp_6_wert_handy = New System.Windows.Forms.TextBox
        Me.hp_6_text_handy = New System.Windows.Forms.Label
        Me.hp_6_wert_mail = New System.Windows.Forms.TextBox
        Me.hp_6_text_mail = New System.Windows.Forms.Label
        Me.hp_6_b_weg = New System.Windows.Forms.Button
        Me.hp_6_b_drucken = New System.Windows.Forms.Button
        Me.hp_6_bild_pfeil = New System.Windows.Forms.PictureBox
        Me.hp_6_text_endpreis = New System.Windows.Forms.Label
        Me.hp_6_text_gesamtpreis = New System.Windows.Forms.Label
        Me.hp_6_text_rabatt_dw = New System.Windows.Forms.Label
        Me.hp_6_text_rabatt_ew = New System.Windows.Forms.Label
        Me.hp_6_text_rabatt_wand = New System.Windows.Forms.Label
        Me.hp_6_text_montage = New System.Windows.Forms.Label
        Me.hp_6_text_nettoendpreis = New System.Windows.Forms.Label
        Me.hp_6_text_mwst = New System.Windows.Forms.Label
        Me.hp_6_text_bruttoendpreis = New System.Windows.Forms.Label
        Me.hp_6_summe_gesamtpreis = New System.Windows.Forms.Label
        Me.hp_6_summe_rabatt_dw = New System.Windows.Forms.Label
        Me.hp_6_summe_rabatt_ew = New System.Windows.Forms.Label
        Me.hp_6_summe_rabatt_wand = New System.Windows.Forms.Label
        Me.hp_6_summe_endpreis = New System.Windows.Forms.Label
        Me.hp_6_summe_nettoendpreis = New System.Windows.Forms.Label
        Me.hp_6_summe_mwst = New System.Windows.Forms.Label
        Me.hp_6_summe_bruttoendpreis = New System.Windows.Forms.Label
        Me.hp_6_rabatt_dw = New System.Windows.Forms.TextBox
        Me.hp_6_rabatt_ew = New System.Windows.Forms.TextBox
        Me.hp_6_rabatt_wand = New System.Windows.Forms.TextBox
        Me.hp_6_text_rabatt_abzug_wand = New System.Windows.Forms.Label
        Me.hp_6_text_rabatt_abzug_ew = New System.Windows.Forms.Label
        Me.hp_6_text_rabatt_abzug_dw = New System.Windows.Forms.Label
        Me.hp_6_text_rabatt_abzug_schacht = New System.Windows.Forms.Label
        Me.hp_6_rabatt_schacht = New System.Windows.Forms.TextBox
        Me.hp_6_text_rabatt_schacht = New System.Windows.Forms.Label
        Me.hp_6_summe_rabatt_schacht = New System.Windows.Forms.Label
        Me.hp_6_wert_montage = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AngebotSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.hp_6_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem
        Me.hp_6_menu_kunden_db = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.hp_6_menu_ende = New System.Windows.Forms.ToolStripMenuItem
        Me.hp_6_oben_1 = New System.Windows.Forms.Label
        Me.hp_6_oben_2 = New System.Windows.Forms.Label
        Me.my_line_2 = New System.Windows.Forms.Label
        Me.my_line_1 = New System.Windows.Forms.Label
        Me.my_line_3 = New System.Windows.Forms.Label
        Me.hp_6_b_kunden_db = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.hp_6_e_anmerkungen_1 = New System.Windows.Forms.TextBox
        Me.hp_6_a_anmerkungen = New System.Windows.Forms.Label
        Me.hp_6_e_anmerkungen_2 = New System.Windows.Forms.TextBox
        CType(Me.hp_6_bild_pfeil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'hp_6_text_name
        '
        Me.hp_6_text_name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_name.Location = New System.Drawing.Point(43, 180)
        Me.hp_6_text_name.Name = "hp_6_text_name"
        Me.hp_6_text_name.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_name.TabIndex = 36
        Me.hp_6_text_name.Text = "Name : "
        Me.hp_6_text_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_name1
        '
        Me.hp_6_wert_name1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_name1.Location = New System.Drawing.Point(125, 180)
        Me.hp_6_wert_name1.MaxLength = 50
        Me.hp_6_wert_name1.Name = "hp_6_wert_name1"
        Me.hp_6_wert_name1.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_name1.TabIndex = 4
        '
        'hp_6_wert_name2
        '
        Me.hp_6_wert_name2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_name2.Location = New System.Drawing.Point(125, 205)
        Me.hp_6_wert_name2.MaxLength = 50
        Me.hp_6_wert_name2.Name = "hp_6_wert_name2"
        Me.hp_6_wert_name2.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_name2.TabIndex = 5
        '
        'hp_6_wert_plz
        '
        Me.hp_6_wert_plz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_plz.Location = New System.Drawing.Point(125, 255)
        Me.hp_6_wert_plz.MaxLength = 10
        Me.hp_6_wert_plz.Name = "hp_6_wert_plz"
        Me.hp_6_wert_plz.Size = New System.Drawing.Size(76, 22)
        Me.hp_6_wert_plz.TabIndex = 7
        '
        'hp_6_wert_strasse
        '
        Me.hp_6_wert_strasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_strasse.Location = New System.Drawing.Point(125, 230)
        Me.hp_6_wert_strasse.MaxLength = 50
        Me.hp_6_wert_strasse.Name = "hp_6_wert_strasse"
        Me.hp_6_wert_strasse.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_strasse.TabIndex = 6
        '
        'hp_6_text_strasse
        '
        Me.hp_6_text_strasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_strasse.Location = New System.Drawing.Point(40, 230)
        Me.hp_6_text_strasse.Name = "hp_6_text_strasse"
        Me.hp_6_text_strasse.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_strasse.TabIndex = 39
        Me.hp_6_text_strasse.Text = "Straße : "
        Me.hp_6_text_strasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_plz
        '
        Me.hp_6_text_plz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_plz.Location = New System.Drawing.Point(40, 255)
        Me.hp_6_text_plz.Name = "hp_6_text_plz"
        Me.hp_6_text_plz.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_plz.TabIndex = 42
        Me.hp_6_text_plz.Text = "PLZ : "
        Me.hp_6_text_plz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_ort
        '
        Me.hp_6_wert_ort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_ort.Location = New System.Drawing.Point(125, 280)
        Me.hp_6_wert_ort.MaxLength = 50
        Me.hp_6_wert_ort.Name = "hp_6_wert_ort"
        Me.hp_6_wert_ort.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_ort.TabIndex = 8
        '
        'hp_6_text_ort
        '
        Me.hp_6_text_ort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_ort.Location = New System.Drawing.Point(43, 280)
        Me.hp_6_text_ort.Name = "hp_6_text_ort"
        Me.hp_6_text_ort.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_ort.TabIndex = 43
        Me.hp_6_text_ort.Text = "Ort : "
        Me.hp_6_text_ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_baui
        '
        Me.hp_6_wert_baui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_baui.Location = New System.Drawing.Point(126, 85)
        Me.hp_6_wert_baui.MaxLength = 80
        Me.hp_6_wert_baui.Name = "hp_6_wert_baui"
        Me.hp_6_wert_baui.Size = New System.Drawing.Size(761, 22)
        Me.hp_6_wert_baui.TabIndex = 1
        '
        'hp_6_text_baui
        '
        Me.hp_6_text_baui.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_baui.Location = New System.Drawing.Point(12, 85)
        Me.hp_6_text_baui.Name = "hp_6_text_baui"
        Me.hp_6_text_baui.Size = New System.Drawing.Size(107, 18)
        Me.hp_6_text_baui.TabIndex = 45
        Me.hp_6_text_baui.Text = "Bauvorhaben  : "
        Me.hp_6_text_baui.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_tele
        '
        Me.hp_6_wert_tele.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_tele.Location = New System.Drawing.Point(593, 180)
        Me.hp_6_wert_tele.MaxLength = 50
        Me.hp_6_wert_tele.Name = "hp_6_wert_tele"
        Me.hp_6_wert_tele.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_tele.TabIndex = 9
        '
        'hp_6_text_tele
        '
        Me.hp_6_text_tele.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_tele.Location = New System.Drawing.Point(508, 180)
        Me.hp_6_text_tele.Name = "hp_6_text_tele"
        Me.hp_6_text_tele.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_tele.TabIndex = 47
        Me.hp_6_text_tele.Text = "Telefon : "
        Me.hp_6_text_tele.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_fax
        '
        Me.hp_6_wert_fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_fax.Location = New System.Drawing.Point(593, 205)
        Me.hp_6_wert_fax.MaxLength = 50
        Me.hp_6_wert_fax.Name = "hp_6_wert_fax"
        Me.hp_6_wert_fax.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_fax.TabIndex = 10
        '
        'hp_6_text_fax
        '
        Me.hp_6_text_fax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_fax.Location = New System.Drawing.Point(508, 205)
        Me.hp_6_text_fax.Name = "hp_6_text_fax"
        Me.hp_6_text_fax.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_fax.TabIndex = 49
        Me.hp_6_text_fax.Text = "Fax : "
        Me.hp_6_text_fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_handy
        '
        Me.hp_6_wert_handy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_handy.Location = New System.Drawing.Point(593, 230)
        Me.hp_6_wert_handy.MaxLength = 50
        Me.hp_6_wert_handy.Name = "hp_6_wert_handy"
        Me.hp_6_wert_handy.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_handy.TabIndex = 11
        '
        'hp_6_text_handy
        '
        Me.hp_6_text_handy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_handy.Location = New System.Drawing.Point(508, 230)
        Me.hp_6_text_handy.Name = "hp_6_text_handy"
        Me.hp_6_text_handy.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_handy.TabIndex = 51
        Me.hp_6_text_handy.Text = "Mobil : "
        Me.hp_6_text_handy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_mail
        '
        Me.hp_6_wert_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_mail.Location = New System.Drawing.Point(593, 255)
        Me.hp_6_wert_mail.MaxLength = 50
        Me.hp_6_wert_mail.Name = "hp_6_wert_mail"
        Me.hp_6_wert_mail.Size = New System.Drawing.Size(293, 22)
        Me.hp_6_wert_mail.TabIndex = 12
        '
        'hp_6_text_mail
        '
        Me.hp_6_text_mail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_mail.Location = New System.Drawing.Point(508, 255)
        Me.hp_6_text_mail.Name = "hp_6_text_mail"
        Me.hp_6_text_mail.Size = New System.Drawing.Size(79, 18)
        Me.hp_6_text_mail.TabIndex = 53
        Me.hp_6_text_mail.Text = "E-Mail : "
        Me.hp_6_text_mail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_b_weg
        '
        Me.hp_6_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_weg.Location = New System.Drawing.Point(448, 640)
        Me.hp_6_b_weg.Name = "hp_6_b_weg"
        Me.hp_6_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_6_b_weg.TabIndex = 65
        Me.hp_6_b_weg.Text = "Zurück"
        Me.hp_6_b_weg.UseVisualStyleBackColor = True
        '
        'hp_6_b_drucken
        '
        Me.hp_6_b_drucken.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_drucken.Location = New System.Drawing.Point(690, 640)
        Me.hp_6_b_drucken.Name = "hp_6_b_drucken"
        Me.hp_6_b_drucken.Size = New System.Drawing.Size(200, 34)
        Me.hp_6_b_drucken.TabIndex = 16
        Me.hp_6_b_drucken.Text = "Drucken"
        Me.hp_6_b_drucken.UseVisualStyleBackColor = True
        '
        'hp_6_bild_pfeil
        '
        Me.hp_6_bild_pfeil.Image = CType(resources.GetObject("hp_6_bild_pfeil.Image"), System.Drawing.Image)
        Me.hp_6_bild_pfeil.Location = New System.Drawing.Point(15, 318)
        Me.hp_6_bild_pfeil.Name = "hp_6_bild_pfeil"
        Me.hp_6_bild_pfeil.Size = New System.Drawing.Size(24, 26)
        Me.hp_6_bild_pfeil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_6_bild_pfeil.TabIndex = 66
        Me.hp_6_bild_pfeil.TabStop = False
        '
        'hp_6_text_endpreis
        '
        Me.hp_6_text_endpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_endpreis.Location = New System.Drawing.Point(326, 466)
        Me.hp_6_text_endpreis.Name = "hp_6_text_endpreis"
        Me.hp_6_text_endpreis.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_endpreis.TabIndex = 80
        Me.hp_6_text_endpreis.Text = "Nettopreis der Bauteile :"
        Me.hp_6_text_endpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_gesamtpreis
        '
        Me.hp_6_text_gesamtpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_gesamtpreis.Location = New System.Drawing.Point(330, 315)
        Me.hp_6_text_gesamtpreis.Name = "hp_6_text_gesamtpreis"
        Me.hp_6_text_gesamtpreis.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_gesamtpreis.TabIndex = 67
        Me.hp_6_text_gesamtpreis.Text = "Listenpreis der Bauteile :"
        Me.hp_6_text_gesamtpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_rabatt_dw
        '
        Me.hp_6_text_rabatt_dw.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_6_text_rabatt_dw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_dw.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hp_6_text_rabatt_dw.Location = New System.Drawing.Point(330, 345)
        Me.hp_6_text_rabatt_dw.Name = "hp_6_text_rabatt_dw"
        Me.hp_6_text_rabatt_dw.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_rabatt_dw.TabIndex = 68
        Me.hp_6_text_rabatt_dw.Text = "% auf doppelwandige Bauteile :"
        Me.hp_6_text_rabatt_dw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_rabatt_ew
        '
        Me.hp_6_text_rabatt_ew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_ew.Location = New System.Drawing.Point(330, 375)
        Me.hp_6_text_rabatt_ew.Name = "hp_6_text_rabatt_ew"
        Me.hp_6_text_rabatt_ew.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_rabatt_ew.TabIndex = 69
        Me.hp_6_text_rabatt_ew.Text = "% auf einwandige Bauteile :"
        Me.hp_6_text_rabatt_ew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_rabatt_wand
        '
        Me.hp_6_text_rabatt_wand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_wand.Location = New System.Drawing.Point(326, 406)
        Me.hp_6_text_rabatt_wand.Name = "hp_6_text_rabatt_wand"
        Me.hp_6_text_rabatt_wand.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_rabatt_wand.TabIndex = 70
        Me.hp_6_text_rabatt_wand.Text = "% auf Wanddurchführungen :"
        Me.hp_6_text_rabatt_wand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_montage
        '
        Me.hp_6_text_montage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_montage.Location = New System.Drawing.Point(326, 495)
        Me.hp_6_text_montage.Name = "hp_6_text_montage"
        Me.hp_6_text_montage.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_montage.TabIndex = 72
        Me.hp_6_text_montage.Text = "Montagekosten  :"
        Me.hp_6_text_montage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_nettoendpreis
        '
        Me.hp_6_text_nettoendpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_nettoendpreis.Location = New System.Drawing.Point(326, 527)
        Me.hp_6_text_nettoendpreis.Name = "hp_6_text_nettoendpreis"
        Me.hp_6_text_nettoendpreis.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_nettoendpreis.TabIndex = 73
        Me.hp_6_text_nettoendpreis.Text = "Endpreis inkl. Montagekosten  :"
        Me.hp_6_text_nettoendpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_mwst
        '
        Me.hp_6_text_mwst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_mwst.Location = New System.Drawing.Point(326, 556)
        Me.hp_6_text_mwst.Name = "hp_6_text_mwst"
        Me.hp_6_text_mwst.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_mwst.TabIndex = 74
        Me.hp_6_text_mwst.Text = "zuzüglich 19 % Mwst  :"
        Me.hp_6_text_mwst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_bruttoendpreis
        '
        Me.hp_6_text_bruttoendpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_bruttoendpreis.Location = New System.Drawing.Point(326, 587)
        Me.hp_6_text_bruttoendpreis.Name = "hp_6_text_bruttoendpreis"
        Me.hp_6_text_bruttoendpreis.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_bruttoendpreis.TabIndex = 75
        Me.hp_6_text_bruttoendpreis.Text = "Brutto - Endpreis  :"
        Me.hp_6_text_bruttoendpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_gesamtpreis
        '
        Me.hp_6_summe_gesamtpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_gesamtpreis.Location = New System.Drawing.Point(546, 316)
        Me.hp_6_summe_gesamtpreis.Name = "hp_6_summe_gesamtpreis"
        Me.hp_6_summe_gesamtpreis.Size = New System.Drawing.Size(80, 18)
        Me.hp_6_summe_gesamtpreis.TabIndex = 76
        Me.hp_6_summe_gesamtpreis.Text = "100.000,00"
        Me.hp_6_summe_gesamtpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_rabatt_dw
        '
        Me.hp_6_summe_rabatt_dw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_rabatt_dw.Location = New System.Drawing.Point(549, 346)
        Me.hp_6_summe_rabatt_dw.Name = "hp_6_summe_rabatt_dw"
        Me.hp_6_summe_rabatt_dw.Size = New System.Drawing.Size(77, 18)
        Me.hp_6_summe_rabatt_dw.TabIndex = 77
        Me.hp_6_summe_rabatt_dw.Text = "100.000,00"
        Me.hp_6_summe_rabatt_dw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_rabatt_ew
        '
        Me.hp_6_summe_rabatt_ew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_rabatt_ew.Location = New System.Drawing.Point(552, 376)
        Me.hp_6_summe_rabatt_ew.Name = "hp_6_summe_rabatt_ew"
        Me.hp_6_summe_rabatt_ew.Size = New System.Drawing.Size(74, 18)
        Me.hp_6_summe_rabatt_ew.TabIndex = 78
        Me.hp_6_summe_rabatt_ew.Text = "100.000,00"
        Me.hp_6_summe_rabatt_ew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_rabatt_wand
        '
        Me.hp_6_summe_rabatt_wand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_rabatt_wand.Location = New System.Drawing.Point(542, 406)
        Me.hp_6_summe_rabatt_wand.Name = "hp_6_summe_rabatt_wand"
        Me.hp_6_summe_rabatt_wand.Size = New System.Drawing.Size(84, 18)
        Me.hp_6_summe_rabatt_wand.TabIndex = 79
        Me.hp_6_summe_rabatt_wand.Text = "100.000,00"
        Me.hp_6_summe_rabatt_wand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_endpreis
        '
        Me.hp_6_summe_endpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_endpreis.Location = New System.Drawing.Point(549, 467)
        Me.hp_6_summe_endpreis.Name = "hp_6_summe_endpreis"
        Me.hp_6_summe_endpreis.Size = New System.Drawing.Size(77, 18)
        Me.hp_6_summe_endpreis.TabIndex = 80
        Me.hp_6_summe_endpreis.Text = "100.000,00"
        Me.hp_6_summe_endpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_nettoendpreis
        '
        Me.hp_6_summe_nettoendpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_nettoendpreis.Location = New System.Drawing.Point(548, 527)
        Me.hp_6_summe_nettoendpreis.Name = "hp_6_summe_nettoendpreis"
        Me.hp_6_summe_nettoendpreis.Size = New System.Drawing.Size(78, 18)
        Me.hp_6_summe_nettoendpreis.TabIndex = 82
        Me.hp_6_summe_nettoendpreis.Text = "100.000,00"
        Me.hp_6_summe_nettoendpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_mwst
        '
        Me.hp_6_summe_mwst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_mwst.Location = New System.Drawing.Point(549, 557)
        Me.hp_6_summe_mwst.Name = "hp_6_summe_mwst"
        Me.hp_6_summe_mwst.Size = New System.Drawing.Size(77, 18)
        Me.hp_6_summe_mwst.TabIndex = 83
        Me.hp_6_summe_mwst.Text = "100.000,00"
        Me.hp_6_summe_mwst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_bruttoendpreis
        '
        Me.hp_6_summe_bruttoendpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_bruttoendpreis.Location = New System.Drawing.Point(545, 587)
        Me.hp_6_summe_bruttoendpreis.Name = "hp_6_summe_bruttoendpreis"
        Me.hp_6_summe_bruttoendpreis.Size = New System.Drawing.Size(81, 18)
        Me.hp_6_summe_bruttoendpreis.TabIndex = 84
        Me.hp_6_summe_bruttoendpreis.Text = "100.000,00"
        Me.hp_6_summe_bruttoendpreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_rabatt_dw
        '
        Me.hp_6_rabatt_dw.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_rabatt_dw.Location = New System.Drawing.Point(290, 346)
        Me.hp_6_rabatt_dw.MaxLength = 10
        Me.hp_6_rabatt_dw.Name = "hp_6_rabatt_dw"
        Me.hp_6_rabatt_dw.Size = New System.Drawing.Size(39, 21)
        Me.hp_6_rabatt_dw.TabIndex = 11
        Me.hp_6_rabatt_dw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hp_6_rabatt_ew
        '
        Me.hp_6_rabatt_ew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_rabatt_ew.Location = New System.Drawing.Point(290, 376)
        Me.hp_6_rabatt_ew.MaxLength = 10
        Me.hp_6_rabatt_ew.Name = "hp_6_rabatt_ew"
        Me.hp_6_rabatt_ew.Size = New System.Drawing.Size(39, 21)
        Me.hp_6_rabatt_ew.TabIndex = 12
        Me.hp_6_rabatt_ew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hp_6_rabatt_wand
        '
        Me.hp_6_rabatt_wand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_rabatt_wand.Location = New System.Drawing.Point(290, 406)
        Me.hp_6_rabatt_wand.MaxLength = 10
        Me.hp_6_rabatt_wand.Name = "hp_6_rabatt_wand"
        Me.hp_6_rabatt_wand.Size = New System.Drawing.Size(39, 21)
        Me.hp_6_rabatt_wand.TabIndex = 13
        Me.hp_6_rabatt_wand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hp_6_text_rabatt_abzug_wand
        '
        Me.hp_6_text_rabatt_abzug_wand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_abzug_wand.Location = New System.Drawing.Point(200, 406)
        Me.hp_6_text_rabatt_abzug_wand.Name = "hp_6_text_rabatt_abzug_wand"
        Me.hp_6_text_rabatt_abzug_wand.Size = New System.Drawing.Size(90, 18)
        Me.hp_6_text_rabatt_abzug_wand.TabIndex = 90
        Me.hp_6_text_rabatt_abzug_wand.Tag = ""
        Me.hp_6_text_rabatt_abzug_wand.Text = "abzüglich "
        Me.hp_6_text_rabatt_abzug_wand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_rabatt_abzug_ew
        '
        Me.hp_6_text_rabatt_abzug_ew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_abzug_ew.Location = New System.Drawing.Point(200, 376)
        Me.hp_6_text_rabatt_abzug_ew.Name = "hp_6_text_rabatt_abzug_ew"
        Me.hp_6_text_rabatt_abzug_ew.Size = New System.Drawing.Size(90, 18)
        Me.hp_6_text_rabatt_abzug_ew.TabIndex = 89
        Me.hp_6_text_rabatt_abzug_ew.Tag = ""
        Me.hp_6_text_rabatt_abzug_ew.Text = "abzüglich "
        Me.hp_6_text_rabatt_abzug_ew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_rabatt_abzug_dw
        '
        Me.hp_6_text_rabatt_abzug_dw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_abzug_dw.Location = New System.Drawing.Point(200, 346)
        Me.hp_6_text_rabatt_abzug_dw.Name = "hp_6_text_rabatt_abzug_dw"
        Me.hp_6_text_rabatt_abzug_dw.Size = New System.Drawing.Size(90, 21)
        Me.hp_6_text_rabatt_abzug_dw.TabIndex = 88
        Me.hp_6_text_rabatt_abzug_dw.Tag = ""
        Me.hp_6_text_rabatt_abzug_dw.Text = "abzüglich "
        Me.hp_6_text_rabatt_abzug_dw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_text_rabatt_abzug_schacht
        '
        Me.hp_6_text_rabatt_abzug_schacht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_abzug_schacht.Location = New System.Drawing.Point(200, 436)
        Me.hp_6_text_rabatt_abzug_schacht.Name = "hp_6_text_rabatt_abzug_schacht"
        Me.hp_6_text_rabatt_abzug_schacht.Size = New System.Drawing.Size(90, 18)
        Me.hp_6_text_rabatt_abzug_schacht.TabIndex = 94
        Me.hp_6_text_rabatt_abzug_schacht.Tag = ""
        Me.hp_6_text_rabatt_abzug_schacht.Text = "abzüglich "
        Me.hp_6_text_rabatt_abzug_schacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_rabatt_schacht
        '
        Me.hp_6_rabatt_schacht.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_rabatt_schacht.Location = New System.Drawing.Point(290, 436)
        Me.hp_6_rabatt_schacht.MaxLength = 10
        Me.hp_6_rabatt_schacht.Name = "hp_6_rabatt_schacht"
        Me.hp_6_rabatt_schacht.Size = New System.Drawing.Size(39, 21)
        Me.hp_6_rabatt_schacht.TabIndex = 14
        Me.hp_6_rabatt_schacht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hp_6_text_rabatt_schacht
        '
        Me.hp_6_text_rabatt_schacht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_text_rabatt_schacht.Location = New System.Drawing.Point(326, 436)
        Me.hp_6_text_rabatt_schacht.Name = "hp_6_text_rabatt_schacht"
        Me.hp_6_text_rabatt_schacht.Size = New System.Drawing.Size(210, 21)
        Me.hp_6_text_rabatt_schacht.TabIndex = 91
        Me.hp_6_text_rabatt_schacht.Text = "% auf das Schachtsystem  :"
        Me.hp_6_text_rabatt_schacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_summe_rabatt_schacht
        '
        Me.hp_6_summe_rabatt_schacht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_summe_rabatt_schacht.Location = New System.Drawing.Point(542, 435)
        Me.hp_6_summe_rabatt_schacht.Name = "hp_6_summe_rabatt_schacht"
        Me.hp_6_summe_rabatt_schacht.Size = New System.Drawing.Size(84, 18)
        Me.hp_6_summe_rabatt_schacht.TabIndex = 92
        Me.hp_6_summe_rabatt_schacht.Text = "100.000,00"
        Me.hp_6_summe_rabatt_schacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_wert_montage
        '
        Me.hp_6_wert_montage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_wert_montage.Location = New System.Drawing.Point(555, 495)
        Me.hp_6_wert_montage.MaxLength = 10
        Me.hp_6_wert_montage.Name = "hp_6_wert_montage"
        Me.hp_6_wert_montage.Size = New System.Drawing.Size(71, 21)
        Me.hp_6_wert_montage.TabIndex = 15
        Me.hp_6_wert_montage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip1.TabIndex = 96
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.AngebotSpeichernToolStripMenuItem, Me.ToolStripSeparator2, Me.hp_6_menu_grundeinstellungen, Me.hp_6_menu_kunden_db, Me.ToolStripSeparator1, Me.hp_6_menu_ende})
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
        'AngebotSpeichernToolStripMenuItem
        '
        Me.AngebotSpeichernToolStripMenuItem.Name = "AngebotSpeichernToolStripMenuItem"
        Me.AngebotSpeichernToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AngebotSpeichernToolStripMenuItem.Text = "Angebot Speichern"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'hp_6_menu_grundeinstellungen
        '
        Me.hp_6_menu_grundeinstellungen.Name = "hp_6_menu_grundeinstellungen"
        Me.hp_6_menu_grundeinstellungen.Size = New System.Drawing.Size(180, 22)
        Me.hp_6_menu_grundeinstellungen.Text = "Grundeinstellungen"
        '
        'hp_6_menu_kunden_db
        '
        Me.hp_6_menu_kunden_db.Name = "hp_6_menu_kunden_db"
        Me.hp_6_menu_kunden_db.Size = New System.Drawing.Size(180, 22)
        Me.hp_6_menu_kunden_db.Text = "Kundendatenbank"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'hp_6_menu_ende
        '
        Me.hp_6_menu_ende.Name = "hp_6_menu_ende"
        Me.hp_6_menu_ende.Size = New System.Drawing.Size(180, 22)
        Me.hp_6_menu_ende.Text = "Programm beenden"
        '
        'hp_6_oben_1
        '
        Me.hp_6_oben_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_6_oben_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_6_oben_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_oben_1.Location = New System.Drawing.Point(0, 24)
        Me.hp_6_oben_1.Name = "hp_6_oben_1"
        Me.hp_6_oben_1.Size = New System.Drawing.Size(932, 34)
        Me.hp_6_oben_1.TabIndex = 97
        Me.hp_6_oben_1.Text = "Bitte wählen Sie die Bauart des doppelwandigen Außenschornsteins aus :"
        Me.hp_6_oben_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_6_oben_2
        '
        Me.hp_6_oben_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_6_oben_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_6_oben_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_oben_2.Location = New System.Drawing.Point(0, 58)
        Me.hp_6_oben_2.Name = "hp_6_oben_2"
        Me.hp_6_oben_2.Size = New System.Drawing.Size(932, 19)
        Me.hp_6_oben_2.TabIndex = 98
        Me.hp_6_oben_2.Text = "Kundendaten und Preisübersicht"
        Me.hp_6_oben_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'my_line_2
        '
        Me.my_line_2.BackColor = System.Drawing.Color.Black
        Me.my_line_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_line_2.Location = New System.Drawing.Point(0, 313)
        Me.my_line_2.Name = "my_line_2"
        Me.my_line_2.Size = New System.Drawing.Size(931, 2)
        Me.my_line_2.TabIndex = 99
        Me.my_line_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'my_line_1
        '
        Me.my_line_1.BackColor = System.Drawing.Color.Black
        Me.my_line_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_line_1.Location = New System.Drawing.Point(0, 170)
        Me.my_line_1.Name = "my_line_1"
        Me.my_line_1.Size = New System.Drawing.Size(931, 2)
        Me.my_line_1.TabIndex = 100
        Me.my_line_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'my_line_3
        '
        Me.my_line_3.BackColor = System.Drawing.Color.Black
        Me.my_line_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_line_3.Location = New System.Drawing.Point(1, 612)
        Me.my_line_3.Name = "my_line_3"
        Me.my_line_3.Size = New System.Drawing.Size(931, 2)
        Me.my_line_3.TabIndex = 101
        Me.my_line_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_b_kunden_db
        '
        Me.hp_6_b_kunden_db.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_kunden_db.Location = New System.Drawing.Point(593, 280)
        Me.hp_6_b_kunden_db.Name = "hp_6_b_kunden_db"
        Me.hp_6_b_kunden_db.Size = New System.Drawing.Size(180, 29)
        Me.hp_6_b_kunden_db.TabIndex = 102
        Me.hp_6_b_kunden_db.Text = "aus Kundendatenbank"
        Me.hp_6_b_kunden_db.UseVisualStyleBackColor = True
        '
        'hp_6_e_anmerkungen_1
        '
        Me.hp_6_e_anmerkungen_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_e_anmerkungen_1.Location = New System.Drawing.Point(126, 117)
        Me.hp_6_e_anmerkungen_1.MaxLength = 80
        Me.hp_6_e_anmerkungen_1.Name = "hp_6_e_anmerkungen_1"
        Me.hp_6_e_anmerkungen_1.Size = New System.Drawing.Size(761, 22)
        Me.hp_6_e_anmerkungen_1.TabIndex = 2
        '
        'hp_6_a_anmerkungen
        '
        Me.hp_6_a_anmerkungen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_a_anmerkungen.Location = New System.Drawing.Point(3, 117)
        Me.hp_6_a_anmerkungen.Name = "hp_6_a_anmerkungen"
        Me.hp_6_a_anmerkungen.Size = New System.Drawing.Size(116, 18)
        Me.hp_6_a_anmerkungen.TabIndex = 104
        Me.hp_6_a_anmerkungen.Text = "Anmerkungen  :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.hp_6_a_anmerkungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_6_e_anmerkungen_2
        '
        Me.hp_6_e_anmerkungen_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_e_anmerkungen_2.Location = New System.Drawing.Point(126, 145)
        Me.hp_6_e_anmerkungen_2.MaxLength = 80
        Me.hp_6_e_anmerkungen_2.Name = "hp_6_e_anmerkungen_2"
        Me.hp_6_e_anmerkungen_2.Size = New System.Drawing.Size(761, 22)
        Me.hp_6_e_anmerkungen_2.TabIndex = 3
        '
        'hp_6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.hp_6_e_anmerkungen_2)
        Me.Controls.Add(Me.hp_6_e_anmerkungen_1)
        Me.Controls.Add(Me.hp_6_a_anmerkungen)
        Me.Controls.Add(Me.hp_6_b_kunden_db)
        Me.Controls.Add(Me.my_line_3)
        Me.Controls.Add(Me.my_line_1)
        Me.Controls.Add(Me.my_line_2)
        Me.Controls.Add(Me.hp_6_oben_2)
        Me.Controls.Add(Me.hp_6_oben_1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.hp_6_wert_montage)
        Me.Controls.Add(Me.hp_6_text_rabatt_abzug_schacht)
        Me.Controls.Add(Me.hp_6_rabatt_schacht)
        Me.Controls.Add(Me.hp_6_text_rabatt_schacht)
        Me.Controls.Add(Me.hp_6_summe_rabatt_schacht)
        Me.Controls.Add(Me.hp_6_text_rabatt_abzug_wand)
        Me.Controls.Add(Me.hp_6_text_rabatt_abzug_ew)
        Me.Controls.Add(Me.hp_6_text_rabatt_abzug_dw)
        Me.Controls.Add(Me.hp_6_rabatt_wand)
        Me.Controls.Add(Me.hp_6_rabatt_ew)
        Me.Controls.Add(Me.hp_6_rabatt_dw)
        Me.Controls.Add(Me.hp_6_summe_bruttoendpreis)
        Me.Controls.Add(Me.hp_6_text_gesamtpreis)
        Me.Controls.Add(Me.hp_6_summe_mwst)
        Me.Controls.Add(Me.hp_6_text_rabatt_dw)
        Me.Controls.Add(Me.hp_6_summe_nettoendpreis)
        Me.Controls.Add(Me.hp_6_text_rabatt_ew)
        Me.Controls.Add(Me.hp_6_text_rabatt_wand)
        Me.Controls.Add(Me.hp_6_summe_endpreis)
        Me.Controls.Add(Me.hp_6_summe_rabatt_wand)
        Me.Controls.Add(Me.hp_6_text_montage)
        Me.Controls.Add(Me.hp_6_summe_rabatt_ew)
        Me.Controls.Add(Me.hp_6_text_nettoendpreis)
        Me.Controls.Add(Me.hp_6_summe_rabatt_dw)
        Me.Controls.Add(Me.hp_6_text_mwst)
        Me.Controls.Add(Me.hp_6_summe_gesamtpreis)
        Me.Controls.Add(Me.hp_6_text_bruttoendpreis)
        Me.Controls.Add(Me.hp_6_text_endpreis)
        Me.Controls.Add(Me.hp_6_bild_pfeil)
        Me.Controls.Add(Me.hp_6_b_weg)
        Me.Controls.Add(Me.hp_6_b_drucken)
        Me.Controls.Add(Me.hp_6_wert_mail)
        Me.Controls.Add(Me.hp_6_text_mail)
        Me.Controls.Add(Me.hp_6_wert_handy)
        Me.Controls.Add(Me.hp_6_text_handy)
        Me.Controls.Add(Me.hp_6_wert_fax)
        Me.Controls.Add(Me.hp_6_text_fax)
        Me.Controls.Add(Me.hp_6_wert_tele)
        Me.Controls.Add(Me.hp_6_text_tele)
        Me.Controls.Add(Me.hp_6_wert_baui)
        Me.Controls.Add(Me.hp_6_text_baui)
        Me.Controls.Add(Me.hp_6_wert_ort)
        Me.Controls.Add(Me.hp_6_text_ort)
        Me.Controls.Add(Me.hp_6_text_plz)
        Me.Controls.Add(Me.hp_6_wert_plz)
        Me.Controls.Add(Me.hp_6_wert_strasse)
        Me.Controls.Add(Me.hp_6_text_strasse)
        Me.Controls.Add(Me.hp_6_wert_name2)
        Me.Controls.Add(Me.hp_6_wert_name1)
        Me.Controls.Add(Me.hp_6_text_name)
        Me.KeyPreview = True
        Me.Name = "hp_6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        CType(Me.hp_6_bild_pfeil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_6_text_name As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_name1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_wert_name2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_wert_plz As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_wert_strasse As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_strasse As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_plz As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_ort As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_ort As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_baui As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_baui As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_tele As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_tele As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_fax As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_fax As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_handy As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_handy As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_mail As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_mail As System.Windows.Forms.Label
    Friend WithEvents hp_6_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_6_b_drucken As System.Windows.Forms.Button
    Friend WithEvents hp_6_bild_pfeil As System.Windows.Forms.PictureBox
    Friend WithEvents hp_6_text_endpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_gesamtpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_rabatt_dw As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_rabatt_ew As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_rabatt_wand As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_montage As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_nettoendpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_mwst As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_bruttoendpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_gesamtpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_rabatt_dw As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_rabatt_ew As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_rabatt_wand As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_endpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_nettoendpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_mwst As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_bruttoendpreis As System.Windows.Forms.Label
    Friend WithEvents hp_6_rabatt_dw As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_rabatt_ew As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_rabatt_wand As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_rabatt_abzug_wand As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_rabatt_abzug_ew As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_rabatt_abzug_dw As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_rabatt_abzug_schacht As System.Windows.Forms.Label
    Friend WithEvents hp_6_rabatt_schacht As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_rabatt_schacht As System.Windows.Forms.Label
    Friend WithEvents hp_6_summe_rabatt_schacht As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_montage As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_6_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_6_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_6_oben_1 As System.Windows.Forms.Label
    Friend WithEvents hp_6_oben_2 As System.Windows.Forms.Label
    Friend WithEvents my_line_2 As System.Windows.Forms.Label
    Friend WithEvents my_line_1 As System.Windows.Forms.Label
    Friend WithEvents my_line_3 As System.Windows.Forms.Label
    Friend WithEvents hp_6_b_kunden_db As System.Windows.Forms.Button
    Friend WithEvents hp_6_menu_kunden_db As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AngebotSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents hp_6_e_anmerkungen_1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_a_anmerkungen As System.Windows.Forms.Label
    Friend WithEvents hp_6_e_anmerkungen_2 As System.Windows.Forms.TextBox
End Class
