<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_grund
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
        Me.gr_tab = New System.Windows.Forms.TabControl()
        Me.tabi_1 = New System.Windows.Forms.TabPage()
        Me.tabi_1_my_line_2 = New System.Windows.Forms.Label()
        Me.tabi_1_my_line_1 = New System.Windows.Forms.Label()
        Me.tabi_1_text_gilt_bis = New System.Windows.Forms.Label()
        Me.tabi_1_wert_gilt_bis = New System.Windows.Forms.TextBox()
        Me.tabi_1_k_mini_Adresse_drucken = New System.Windows.Forms.CheckBox()
        Me.tabi_1_hinweis_2 = New System.Windows.Forms.Label()
        Me.tabi_1_text_miniadresse = New System.Windows.Forms.Label()
        Me.tabi_1_wert_miniadresse = New System.Windows.Forms.TextBox()
        Me.tabi_1_k_absender_mitdrucken = New System.Windows.Forms.CheckBox()
        Me.tabi_1_hinweis_1 = New System.Windows.Forms.Label()
        Me.tabi_1_absender_7 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender_6 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender_5 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender_4 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender_3 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender_2 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender_1 = New System.Windows.Forms.TextBox()
        Me.tabi_1_absender = New System.Windows.Forms.Label()
        Me.tabi_2 = New System.Windows.Forms.TabPage()
        Me.tabi_2_b_pfad = New System.Windows.Forms.Button()
        Me.tabi_2_e_pfad = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabi_2_wert_mwst = New System.Windows.Forms.TextBox()
        Me.tabi_2_text_mwst = New System.Windows.Forms.Label()
        Me.tabi_2_my_line_2 = New System.Windows.Forms.Label()
        Me.tabi_2_my_line_1 = New System.Windows.Forms.Label()
        Me.tabi_2_text_profi = New System.Windows.Forms.Label()
        Me.tabi_2_k_profimode = New System.Windows.Forms.CheckBox()
        Me.tabi_3 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabi_3_button_farbe = New System.Windows.Forms.CheckBox()
        Me.tabi_3_rabatt_farbe = New System.Windows.Forms.CheckBox()
        Me.tabi_3_my_line_1 = New System.Windows.Forms.Label()
        Me.tabi_3_hinweis_1 = New System.Windows.Forms.Label()
        Me.tabi_3_wert_rabatt_schacht = New System.Windows.Forms.TextBox()
        Me.tabi_3_text_rabatt_schacht = New System.Windows.Forms.Label()
        Me.tabi_3_wert_rabatt_wand = New System.Windows.Forms.TextBox()
        Me.tabi_3_text_rabatt_wand = New System.Windows.Forms.Label()
        Me.tabi_3_wert_rabatt_ew = New System.Windows.Forms.TextBox()
        Me.tabi_3_text_rabatt_ew = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tabi_3_wert_rabatt_dw = New System.Windows.Forms.TextBox()
        Me.tabi_3_text_rabatt_dw = New System.Windows.Forms.Label()
        Me.tabi_4 = New System.Windows.Forms.TabPage()
        Me.tabi_4_my_line_1 = New System.Windows.Forms.Label()
        Me.tabi_4_p_2 = New System.Windows.Forms.RadioButton()
        Me.tabi_4_p_1 = New System.Windows.Forms.RadioButton()
        Me.tabi_4_text_ausweisen = New System.Windows.Forms.Label()
        Me.tabi_4_hinweis_1 = New System.Windows.Forms.Label()
        Me.Tabi_4_k_montage_anbieten = New System.Windows.Forms.CheckBox()
        Me.tabi_5 = New System.Windows.Forms.TabPage()
        Me.tabi_5_no_grafik = New System.Windows.Forms.Button()
        Me.tabi_5_text_cm_4 = New System.Windows.Forms.Label()
        Me.tabi_5_text_cm_3 = New System.Windows.Forms.Label()
        Me.tabi_5_text_cm_2 = New System.Windows.Forms.Label()
        Me.tabi_5_text_cm_1 = New System.Windows.Forms.Label()
        Me.tabi_5_text_dateipfad = New System.Windows.Forms.TextBox()
        Me.tabi_5_grafik_laden = New System.Windows.Forms.Button()
        Me.tabi_5_bild_logo = New System.Windows.Forms.PictureBox()
        Me.tabi_5_wert_logo_breit = New System.Windows.Forms.TextBox()
        Me.tabi_5_wert_logo_hoch = New System.Windows.Forms.TextBox()
        Me.tabi_5_wert_vonoben = New System.Windows.Forms.TextBox()
        Me.tabi_5_wert_vonlinks = New System.Windows.Forms.TextBox()
        Me.tabi_5_text_logo_breit = New System.Windows.Forms.Label()
        Me.tabi_5_text_logo_hoch = New System.Windows.Forms.Label()
        Me.tabi_5_text_vonlinks = New System.Windows.Forms.Label()
        Me.tabi_5_text_vonoben = New System.Windows.Forms.Label()
        Me.hp_gr_weg = New System.Windows.Forms.Button()
        Me.hp_6_b_save = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.gr_tab.SuspendLayout()
        Me.tabi_1.SuspendLayout()
        Me.tabi_2.SuspendLayout()
        Me.tabi_3.SuspendLayout()
        Me.tabi_4.SuspendLayout()
        Me.tabi_5.SuspendLayout()
        CType(Me.tabi_5_bild_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gr_tab
        '
        Me.gr_tab.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gr_tab.Controls.Add(Me.tabi_1)
        Me.gr_tab.Controls.Add(Me.tabi_2)
        Me.gr_tab.Controls.Add(Me.tabi_3)
        Me.gr_tab.Controls.Add(Me.tabi_4)
        Me.gr_tab.Controls.Add(Me.tabi_5)
        Me.gr_tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr_tab.Location = New System.Drawing.Point(10, 14)
        Me.gr_tab.Name = "gr_tab"
        Me.gr_tab.SelectedIndex = 0
        Me.gr_tab.Size = New System.Drawing.Size(660, 545)
        Me.gr_tab.TabIndex = 0
        '
        'tabi_1
        '
        Me.tabi_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabi_1.Controls.Add(Me.tabi_1_my_line_2)
        Me.tabi_1.Controls.Add(Me.tabi_1_my_line_1)
        Me.tabi_1.Controls.Add(Me.tabi_1_text_gilt_bis)
        Me.tabi_1.Controls.Add(Me.tabi_1_wert_gilt_bis)
        Me.tabi_1.Controls.Add(Me.tabi_1_k_mini_Adresse_drucken)
        Me.tabi_1.Controls.Add(Me.tabi_1_hinweis_2)
        Me.tabi_1.Controls.Add(Me.tabi_1_text_miniadresse)
        Me.tabi_1.Controls.Add(Me.tabi_1_wert_miniadresse)
        Me.tabi_1.Controls.Add(Me.tabi_1_k_absender_mitdrucken)
        Me.tabi_1.Controls.Add(Me.tabi_1_hinweis_1)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_7)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_6)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_5)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_4)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_3)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_2)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender_1)
        Me.tabi_1.Controls.Add(Me.tabi_1_absender)
        Me.tabi_1.Location = New System.Drawing.Point(4, 25)
        Me.tabi_1.Name = "tabi_1"
        Me.tabi_1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_1.Size = New System.Drawing.Size(652, 516)
        Me.tabi_1.TabIndex = 0
        Me.tabi_1.Text = " Ausdruck  "
        '
        'tabi_1_my_line_2
        '
        Me.tabi_1_my_line_2.BackColor = System.Drawing.Color.Black
        Me.tabi_1_my_line_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_my_line_2.Location = New System.Drawing.Point(-4, 376)
        Me.tabi_1_my_line_2.Name = "tabi_1_my_line_2"
        Me.tabi_1_my_line_2.Size = New System.Drawing.Size(658, 2)
        Me.tabi_1_my_line_2.TabIndex = 28
        Me.tabi_1_my_line_2.Text = "Absendetext über den Adressfeld :"
        Me.tabi_1_my_line_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_1_my_line_1
        '
        Me.tabi_1_my_line_1.BackColor = System.Drawing.Color.Black
        Me.tabi_1_my_line_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_my_line_1.Location = New System.Drawing.Point(0, 268)
        Me.tabi_1_my_line_1.Name = "tabi_1_my_line_1"
        Me.tabi_1_my_line_1.Size = New System.Drawing.Size(658, 2)
        Me.tabi_1_my_line_1.TabIndex = 27
        Me.tabi_1_my_line_1.Text = "Absendetext über den Adressfeld :"
        Me.tabi_1_my_line_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_1_text_gilt_bis
        '
        Me.tabi_1_text_gilt_bis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_text_gilt_bis.Location = New System.Drawing.Point(9, 391)
        Me.tabi_1_text_gilt_bis.Name = "tabi_1_text_gilt_bis"
        Me.tabi_1_text_gilt_bis.Size = New System.Drawing.Size(262, 20)
        Me.tabi_1_text_gilt_bis.TabIndex = 26
        Me.tabi_1_text_gilt_bis.Text = "Die Gültigkeit dieses Angebotes beträgt  "
        Me.tabi_1_text_gilt_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_1_wert_gilt_bis
        '
        Me.tabi_1_wert_gilt_bis.Location = New System.Drawing.Point(277, 391)
        Me.tabi_1_wert_gilt_bis.Name = "tabi_1_wert_gilt_bis"
        Me.tabi_1_wert_gilt_bis.Size = New System.Drawing.Size(334, 22)
        Me.tabi_1_wert_gilt_bis.TabIndex = 9
        '
        'tabi_1_k_mini_Adresse_drucken
        '
        Me.tabi_1_k_mini_Adresse_drucken.AutoSize = True
        Me.tabi_1_k_mini_Adresse_drucken.Location = New System.Drawing.Point(12, 348)
        Me.tabi_1_k_mini_Adresse_drucken.Name = "tabi_1_k_mini_Adresse_drucken"
        Me.tabi_1_k_mini_Adresse_drucken.Size = New System.Drawing.Size(420, 20)
        Me.tabi_1_k_mini_Adresse_drucken.TabIndex = 24
        Me.tabi_1_k_mini_Adresse_drucken.Text = "Der Absendertext über dem Adressfeld wird ausgedruckt "
        Me.tabi_1_k_mini_Adresse_drucken.UseVisualStyleBackColor = True
        '
        'tabi_1_hinweis_2
        '
        Me.tabi_1_hinweis_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_hinweis_2.Location = New System.Drawing.Point(9, 424)
        Me.tabi_1_hinweis_2.Name = "tabi_1_hinweis_2"
        Me.tabi_1_hinweis_2.Size = New System.Drawing.Size(638, 70)
        Me.tabi_1_hinweis_2.TabIndex = 23
        Me.tabi_1_hinweis_2.Text = "hinweis2"
        '
        'tabi_1_text_miniadresse
        '
        Me.tabi_1_text_miniadresse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_text_miniadresse.Location = New System.Drawing.Point(6, 292)
        Me.tabi_1_text_miniadresse.Name = "tabi_1_text_miniadresse"
        Me.tabi_1_text_miniadresse.Size = New System.Drawing.Size(230, 20)
        Me.tabi_1_text_miniadresse.TabIndex = 22
        Me.tabi_1_text_miniadresse.Text = "Absendetext über dem Adressfeld :"
        Me.tabi_1_text_miniadresse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_1_wert_miniadresse
        '
        Me.tabi_1_wert_miniadresse.Location = New System.Drawing.Point(6, 315)
        Me.tabi_1_wert_miniadresse.Name = "tabi_1_wert_miniadresse"
        Me.tabi_1_wert_miniadresse.Size = New System.Drawing.Size(605, 22)
        Me.tabi_1_wert_miniadresse.TabIndex = 8
        '
        'tabi_1_k_absender_mitdrucken
        '
        Me.tabi_1_k_absender_mitdrucken.AutoSize = True
        Me.tabi_1_k_absender_mitdrucken.Location = New System.Drawing.Point(17, 217)
        Me.tabi_1_k_absender_mitdrucken.Name = "tabi_1_k_absender_mitdrucken"
        Me.tabi_1_k_absender_mitdrucken.Size = New System.Drawing.Size(244, 20)
        Me.tabi_1_k_absender_mitdrucken.TabIndex = 18
        Me.tabi_1_k_absender_mitdrucken.Text = "Der Absender wird ausgedruckt"
        Me.tabi_1_k_absender_mitdrucken.UseVisualStyleBackColor = True
        '
        'tabi_1_hinweis_1
        '
        Me.tabi_1_hinweis_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_hinweis_1.Location = New System.Drawing.Point(17, 249)
        Me.tabi_1_hinweis_1.Name = "tabi_1_hinweis_1"
        Me.tabi_1_hinweis_1.Size = New System.Drawing.Size(847, 19)
        Me.tabi_1_hinweis_1.TabIndex = 17
        Me.tabi_1_hinweis_1.Text = "hinweis1"
        '
        'tabi_1_absender_7
        '
        Me.tabi_1_absender_7.Location = New System.Drawing.Point(151, 175)
        Me.tabi_1_absender_7.Name = "tabi_1_absender_7"
        Me.tabi_1_absender_7.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_7.TabIndex = 7
        '
        'tabi_1_absender_6
        '
        Me.tabi_1_absender_6.Location = New System.Drawing.Point(151, 147)
        Me.tabi_1_absender_6.Name = "tabi_1_absender_6"
        Me.tabi_1_absender_6.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_6.TabIndex = 6
        '
        'tabi_1_absender_5
        '
        Me.tabi_1_absender_5.Location = New System.Drawing.Point(151, 119)
        Me.tabi_1_absender_5.Name = "tabi_1_absender_5"
        Me.tabi_1_absender_5.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_5.TabIndex = 5
        '
        'tabi_1_absender_4
        '
        Me.tabi_1_absender_4.Location = New System.Drawing.Point(151, 91)
        Me.tabi_1_absender_4.Name = "tabi_1_absender_4"
        Me.tabi_1_absender_4.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_4.TabIndex = 4
        '
        'tabi_1_absender_3
        '
        Me.tabi_1_absender_3.Location = New System.Drawing.Point(151, 63)
        Me.tabi_1_absender_3.Name = "tabi_1_absender_3"
        Me.tabi_1_absender_3.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_3.TabIndex = 3
        '
        'tabi_1_absender_2
        '
        Me.tabi_1_absender_2.Location = New System.Drawing.Point(151, 35)
        Me.tabi_1_absender_2.Name = "tabi_1_absender_2"
        Me.tabi_1_absender_2.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_2.TabIndex = 2
        '
        'tabi_1_absender_1
        '
        Me.tabi_1_absender_1.Location = New System.Drawing.Point(151, 7)
        Me.tabi_1_absender_1.Name = "tabi_1_absender_1"
        Me.tabi_1_absender_1.Size = New System.Drawing.Size(426, 22)
        Me.tabi_1_absender_1.TabIndex = 1
        '
        'tabi_1_absender
        '
        Me.tabi_1_absender.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_1_absender.Location = New System.Drawing.Point(14, 7)
        Me.tabi_1_absender.Name = "tabi_1_absender"
        Me.tabi_1_absender.Size = New System.Drawing.Size(131, 20)
        Me.tabi_1_absender.TabIndex = 9
        Me.tabi_1_absender.Text = "Absenderadresse :"
        Me.tabi_1_absender.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabi_2
        '
        Me.tabi_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabi_2.Controls.Add(Me.tabi_2_b_pfad)
        Me.tabi_2.Controls.Add(Me.tabi_2_e_pfad)
        Me.tabi_2.Controls.Add(Me.Label7)
        Me.tabi_2.Controls.Add(Me.Label1)
        Me.tabi_2.Controls.Add(Me.tabi_2_wert_mwst)
        Me.tabi_2.Controls.Add(Me.tabi_2_text_mwst)
        Me.tabi_2.Controls.Add(Me.tabi_2_my_line_2)
        Me.tabi_2.Controls.Add(Me.tabi_2_my_line_1)
        Me.tabi_2.Controls.Add(Me.tabi_2_text_profi)
        Me.tabi_2.Controls.Add(Me.tabi_2_k_profimode)
        Me.tabi_2.Location = New System.Drawing.Point(4, 25)
        Me.tabi_2.Name = "tabi_2"
        Me.tabi_2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_2.Size = New System.Drawing.Size(652, 516)
        Me.tabi_2.TabIndex = 1
        Me.tabi_2.Text = "Sonstiges"
        '
        'tabi_2_b_pfad
        '
        Me.tabi_2_b_pfad.Location = New System.Drawing.Point(447, 24)
        Me.tabi_2_b_pfad.Name = "tabi_2_b_pfad"
        Me.tabi_2_b_pfad.Size = New System.Drawing.Size(194, 21)
        Me.tabi_2_b_pfad.TabIndex = 30
        Me.tabi_2_b_pfad.Text = "Ändern"
        Me.tabi_2_b_pfad.UseVisualStyleBackColor = True
        '
        'tabi_2_e_pfad
        '
        Me.tabi_2_e_pfad.Location = New System.Drawing.Point(9, 49)
        Me.tabi_2_e_pfad.Name = "tabi_2_e_pfad"
        Me.tabi_2_e_pfad.Size = New System.Drawing.Size(633, 22)
        Me.tabi_2_e_pfad.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(403, 20)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Datei - Pfad in dem die Angebote gespeichert werden. "
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(537, 299)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 21)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "% "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_2_wert_mwst
        '
        Me.tabi_2_wert_mwst.Location = New System.Drawing.Point(473, 298)
        Me.tabi_2_wert_mwst.Name = "tabi_2_wert_mwst"
        Me.tabi_2_wert_mwst.Size = New System.Drawing.Size(58, 22)
        Me.tabi_2_wert_mwst.TabIndex = 26
        Me.tabi_2_wert_mwst.Text = "19"
        Me.tabi_2_wert_mwst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabi_2_text_mwst
        '
        Me.tabi_2_text_mwst.Location = New System.Drawing.Point(1, 299)
        Me.tabi_2_text_mwst.Name = "tabi_2_text_mwst"
        Me.tabi_2_text_mwst.Size = New System.Drawing.Size(475, 21)
        Me.tabi_2_text_mwst.TabIndex = 25
        Me.tabi_2_text_mwst.Text = "Bitte geben Sie den in Ihrem Land gültigen Mehrwertsteuersatz ein : "
        Me.tabi_2_text_mwst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabi_2_my_line_2
        '
        Me.tabi_2_my_line_2.BackColor = System.Drawing.Color.Black
        Me.tabi_2_my_line_2.Location = New System.Drawing.Point(0, 277)
        Me.tabi_2_my_line_2.Name = "tabi_2_my_line_2"
        Me.tabi_2_my_line_2.Size = New System.Drawing.Size(649, 2)
        Me.tabi_2_my_line_2.TabIndex = 24
        '
        'tabi_2_my_line_1
        '
        Me.tabi_2_my_line_1.BackColor = System.Drawing.Color.Black
        Me.tabi_2_my_line_1.Location = New System.Drawing.Point(1, 116)
        Me.tabi_2_my_line_1.Name = "tabi_2_my_line_1"
        Me.tabi_2_my_line_1.Size = New System.Drawing.Size(649, 2)
        Me.tabi_2_my_line_1.TabIndex = 23
        '
        'tabi_2_text_profi
        '
        Me.tabi_2_text_profi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_2_text_profi.Location = New System.Drawing.Point(3, 169)
        Me.tabi_2_text_profi.Name = "tabi_2_text_profi"
        Me.tabi_2_text_profi.Size = New System.Drawing.Size(639, 102)
        Me.tabi_2_text_profi.TabIndex = 22
        Me.tabi_2_text_profi.Text = "Label1"
        '
        'tabi_2_k_profimode
        '
        Me.tabi_2_k_profimode.AutoSize = True
        Me.tabi_2_k_profimode.Location = New System.Drawing.Point(6, 134)
        Me.tabi_2_k_profimode.Name = "tabi_2_k_profimode"
        Me.tabi_2_k_profimode.Size = New System.Drawing.Size(403, 20)
        Me.tabi_2_k_profimode.TabIndex = 21
        Me.tabi_2_k_profimode.Text = "Soll das Programm im Profimodus ausgeführt werden ?"
        Me.tabi_2_k_profimode.UseVisualStyleBackColor = True
        '
        'tabi_3
        '
        Me.tabi_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabi_3.Controls.Add(Me.Label5)
        Me.tabi_3.Controls.Add(Me.Label4)
        Me.tabi_3.Controls.Add(Me.Label3)
        Me.tabi_3.Controls.Add(Me.Label6)
        Me.tabi_3.Controls.Add(Me.tabi_3_button_farbe)
        Me.tabi_3.Controls.Add(Me.tabi_3_rabatt_farbe)
        Me.tabi_3.Controls.Add(Me.tabi_3_my_line_1)
        Me.tabi_3.Controls.Add(Me.tabi_3_hinweis_1)
        Me.tabi_3.Controls.Add(Me.tabi_3_wert_rabatt_schacht)
        Me.tabi_3.Controls.Add(Me.tabi_3_text_rabatt_schacht)
        Me.tabi_3.Controls.Add(Me.tabi_3_wert_rabatt_wand)
        Me.tabi_3.Controls.Add(Me.tabi_3_text_rabatt_wand)
        Me.tabi_3.Controls.Add(Me.tabi_3_wert_rabatt_ew)
        Me.tabi_3.Controls.Add(Me.tabi_3_text_rabatt_ew)
        Me.tabi_3.Controls.Add(Me.Label2)
        Me.tabi_3.Controls.Add(Me.tabi_3_wert_rabatt_dw)
        Me.tabi_3.Controls.Add(Me.tabi_3_text_rabatt_dw)
        Me.tabi_3.Location = New System.Drawing.Point(4, 25)
        Me.tabi_3.Name = "tabi_3"
        Me.tabi_3.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_3.Size = New System.Drawing.Size(652, 516)
        Me.tabi_3.TabIndex = 2
        Me.tabi_3.Text = " Rabatte "
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(412, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 20)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "%"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(412, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 20)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(412, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 20)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "%"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(412, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 20)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "%"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabi_3_button_farbe
        '
        Me.tabi_3_button_farbe.Location = New System.Drawing.Point(18, 449)
        Me.tabi_3_button_farbe.Name = "tabi_3_button_farbe"
        Me.tabi_3_button_farbe.Size = New System.Drawing.Size(598, 27)
        Me.tabi_3_button_farbe.TabIndex = 23
        Me.tabi_3_button_farbe.Text = "Farbsystem für Buttons aktivieren"
        Me.tabi_3_button_farbe.UseVisualStyleBackColor = True
        Me.tabi_3_button_farbe.Visible = False
        '
        'tabi_3_rabatt_farbe
        '
        Me.tabi_3_rabatt_farbe.Location = New System.Drawing.Point(18, 416)
        Me.tabi_3_rabatt_farbe.Name = "tabi_3_rabatt_farbe"
        Me.tabi_3_rabatt_farbe.Size = New System.Drawing.Size(598, 27)
        Me.tabi_3_rabatt_farbe.TabIndex = 22
        Me.tabi_3_rabatt_farbe.Text = "Farbsystem für Rabatte aktivieren"
        Me.tabi_3_rabatt_farbe.UseVisualStyleBackColor = True
        '
        'tabi_3_my_line_1
        '
        Me.tabi_3_my_line_1.BackColor = System.Drawing.Color.Black
        Me.tabi_3_my_line_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_3_my_line_1.Location = New System.Drawing.Point(-4, 389)
        Me.tabi_3_my_line_1.Name = "tabi_3_my_line_1"
        Me.tabi_3_my_line_1.Size = New System.Drawing.Size(654, 2)
        Me.tabi_3_my_line_1.TabIndex = 21
        '
        'tabi_3_hinweis_1
        '
        Me.tabi_3_hinweis_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_3_hinweis_1.Location = New System.Drawing.Point(21, 253)
        Me.tabi_3_hinweis_1.Name = "tabi_3_hinweis_1"
        Me.tabi_3_hinweis_1.Size = New System.Drawing.Size(595, 118)
        Me.tabi_3_hinweis_1.TabIndex = 20
        Me.tabi_3_hinweis_1.Text = "hinweis1"
        '
        'tabi_3_wert_rabatt_schacht
        '
        Me.tabi_3_wert_rabatt_schacht.Location = New System.Drawing.Point(350, 185)
        Me.tabi_3_wert_rabatt_schacht.Name = "tabi_3_wert_rabatt_schacht"
        Me.tabi_3_wert_rabatt_schacht.Size = New System.Drawing.Size(56, 22)
        Me.tabi_3_wert_rabatt_schacht.TabIndex = 13
        Me.tabi_3_wert_rabatt_schacht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tabi_3_wert_rabatt_schacht.Visible = False
        '
        'tabi_3_text_rabatt_schacht
        '
        Me.tabi_3_text_rabatt_schacht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_3_text_rabatt_schacht.Location = New System.Drawing.Point(15, 185)
        Me.tabi_3_text_rabatt_schacht.Name = "tabi_3_text_rabatt_schacht"
        Me.tabi_3_text_rabatt_schacht.Size = New System.Drawing.Size(320, 20)
        Me.tabi_3_text_rabatt_schacht.TabIndex = 18
        Me.tabi_3_text_rabatt_schacht.Text = "Schacht : "
        Me.tabi_3_text_rabatt_schacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tabi_3_text_rabatt_schacht.Visible = False
        '
        'tabi_3_wert_rabatt_wand
        '
        Me.tabi_3_wert_rabatt_wand.Location = New System.Drawing.Point(350, 146)
        Me.tabi_3_wert_rabatt_wand.Name = "tabi_3_wert_rabatt_wand"
        Me.tabi_3_wert_rabatt_wand.Size = New System.Drawing.Size(56, 22)
        Me.tabi_3_wert_rabatt_wand.TabIndex = 12
        Me.tabi_3_wert_rabatt_wand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tabi_3_wert_rabatt_wand.Visible = False
        '
        'tabi_3_text_rabatt_wand
        '
        Me.tabi_3_text_rabatt_wand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_3_text_rabatt_wand.Location = New System.Drawing.Point(15, 146)
        Me.tabi_3_text_rabatt_wand.Name = "tabi_3_text_rabatt_wand"
        Me.tabi_3_text_rabatt_wand.Size = New System.Drawing.Size(320, 20)
        Me.tabi_3_text_rabatt_wand.TabIndex = 16
        Me.tabi_3_text_rabatt_wand.Text = "Wanddurchführung : "
        Me.tabi_3_text_rabatt_wand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tabi_3_text_rabatt_wand.Visible = False
        '
        'tabi_3_wert_rabatt_ew
        '
        Me.tabi_3_wert_rabatt_ew.Location = New System.Drawing.Point(350, 107)
        Me.tabi_3_wert_rabatt_ew.Name = "tabi_3_wert_rabatt_ew"
        Me.tabi_3_wert_rabatt_ew.Size = New System.Drawing.Size(56, 22)
        Me.tabi_3_wert_rabatt_ew.TabIndex = 11
        Me.tabi_3_wert_rabatt_ew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabi_3_text_rabatt_ew
        '
        Me.tabi_3_text_rabatt_ew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_3_text_rabatt_ew.Location = New System.Drawing.Point(15, 107)
        Me.tabi_3_text_rabatt_ew.Name = "tabi_3_text_rabatt_ew"
        Me.tabi_3_text_rabatt_ew.Size = New System.Drawing.Size(320, 20)
        Me.tabi_3_text_rabatt_ew.TabIndex = 14
        Me.tabi_3_text_rabatt_ew.Text = "Einwandig :"
        Me.tabi_3_text_rabatt_ew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(562, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Bitte geben Sie die maximalen Kundenrabatte zu den Systemen ein : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_3_wert_rabatt_dw
        '
        Me.tabi_3_wert_rabatt_dw.Location = New System.Drawing.Point(350, 61)
        Me.tabi_3_wert_rabatt_dw.Name = "tabi_3_wert_rabatt_dw"
        Me.tabi_3_wert_rabatt_dw.Size = New System.Drawing.Size(56, 22)
        Me.tabi_3_wert_rabatt_dw.TabIndex = 10
        Me.tabi_3_wert_rabatt_dw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabi_3_text_rabatt_dw
        '
        Me.tabi_3_text_rabatt_dw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_3_text_rabatt_dw.Location = New System.Drawing.Point(15, 61)
        Me.tabi_3_text_rabatt_dw.Name = "tabi_3_text_rabatt_dw"
        Me.tabi_3_text_rabatt_dw.Size = New System.Drawing.Size(320, 20)
        Me.tabi_3_text_rabatt_dw.TabIndex = 11
        Me.tabi_3_text_rabatt_dw.Text = "Doppelwandig :"
        Me.tabi_3_text_rabatt_dw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabi_4
        '
        Me.tabi_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabi_4.Controls.Add(Me.tabi_4_my_line_1)
        Me.tabi_4.Controls.Add(Me.tabi_4_p_2)
        Me.tabi_4.Controls.Add(Me.tabi_4_p_1)
        Me.tabi_4.Controls.Add(Me.tabi_4_text_ausweisen)
        Me.tabi_4.Controls.Add(Me.tabi_4_hinweis_1)
        Me.tabi_4.Controls.Add(Me.Tabi_4_k_montage_anbieten)
        Me.tabi_4.Location = New System.Drawing.Point(4, 25)
        Me.tabi_4.Name = "tabi_4"
        Me.tabi_4.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_4.Size = New System.Drawing.Size(652, 516)
        Me.tabi_4.TabIndex = 3
        Me.tabi_4.Text = "Montage"
        '
        'tabi_4_my_line_1
        '
        Me.tabi_4_my_line_1.BackColor = System.Drawing.Color.Black
        Me.tabi_4_my_line_1.Location = New System.Drawing.Point(1, 136)
        Me.tabi_4_my_line_1.Name = "tabi_4_my_line_1"
        Me.tabi_4_my_line_1.Size = New System.Drawing.Size(647, 2)
        Me.tabi_4_my_line_1.TabIndex = 22
        '
        'tabi_4_p_2
        '
        Me.tabi_4_p_2.AutoSize = True
        Me.tabi_4_p_2.Location = New System.Drawing.Point(17, 354)
        Me.tabi_4_p_2.Name = "tabi_4_p_2"
        Me.tabi_4_p_2.Size = New System.Drawing.Size(50, 20)
        Me.tabi_4_p_2.TabIndex = 21
        Me.tabi_4_p_2.TabStop = True
        Me.tabi_4_p_2.Text = "inkl"
        Me.tabi_4_p_2.UseVisualStyleBackColor = True
        '
        'tabi_4_p_1
        '
        Me.tabi_4_p_1.AutoSize = True
        Me.tabi_4_p_1.Location = New System.Drawing.Point(17, 249)
        Me.tabi_4_p_1.Name = "tabi_4_p_1"
        Me.tabi_4_p_1.Size = New System.Drawing.Size(75, 20)
        Me.tabi_4_p_1.TabIndex = 20
        Me.tabi_4_p_1.TabStop = True
        Me.tabi_4_p_1.Text = "einzeln"
        Me.tabi_4_p_1.UseVisualStyleBackColor = True
        '
        'tabi_4_text_ausweisen
        '
        Me.tabi_4_text_ausweisen.Location = New System.Drawing.Point(14, 203)
        Me.tabi_4_text_ausweisen.Name = "tabi_4_text_ausweisen"
        Me.tabi_4_text_ausweisen.Size = New System.Drawing.Size(576, 21)
        Me.tabi_4_text_ausweisen.TabIndex = 19
        Me.tabi_4_text_ausweisen.Text = "Wie sollen die Montagekosten im Kurzangebot ausgewiesen werden. ?"
        '
        'tabi_4_hinweis_1
        '
        Me.tabi_4_hinweis_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabi_4_hinweis_1.Location = New System.Drawing.Point(14, 61)
        Me.tabi_4_hinweis_1.Name = "tabi_4_hinweis_1"
        Me.tabi_4_hinweis_1.Size = New System.Drawing.Size(628, 85)
        Me.tabi_4_hinweis_1.TabIndex = 18
        Me.tabi_4_hinweis_1.Text = "hinweis1"
        '
        'Tabi_4_k_montage_anbieten
        '
        Me.Tabi_4_k_montage_anbieten.AutoSize = True
        Me.Tabi_4_k_montage_anbieten.Location = New System.Drawing.Point(17, 23)
        Me.Tabi_4_k_montage_anbieten.Name = "Tabi_4_k_montage_anbieten"
        Me.Tabi_4_k_montage_anbieten.Size = New System.Drawing.Size(415, 20)
        Me.Tabi_4_k_montage_anbieten.TabIndex = 0
        Me.Tabi_4_k_montage_anbieten.Text = "Soll eine Montage im Programm mit angeboten werden ?"
        Me.Tabi_4_k_montage_anbieten.UseVisualStyleBackColor = True
        '
        'tabi_5
        '
        Me.tabi_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_5.Controls.Add(Me.tabi_5_no_grafik)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_cm_4)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_cm_3)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_cm_2)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_cm_1)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_dateipfad)
        Me.tabi_5.Controls.Add(Me.tabi_5_grafik_laden)
        Me.tabi_5.Controls.Add(Me.tabi_5_bild_logo)
        Me.tabi_5.Controls.Add(Me.tabi_5_wert_logo_breit)
        Me.tabi_5.Controls.Add(Me.tabi_5_wert_logo_hoch)
        Me.tabi_5.Controls.Add(Me.tabi_5_wert_vonoben)
        Me.tabi_5.Controls.Add(Me.tabi_5_wert_vonlinks)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_logo_breit)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_logo_hoch)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_vonlinks)
        Me.tabi_5.Controls.Add(Me.tabi_5_text_vonoben)
        Me.tabi_5.Location = New System.Drawing.Point(4, 25)
        Me.tabi_5.Name = "tabi_5"
        Me.tabi_5.Padding = New System.Windows.Forms.Padding(3)
        Me.tabi_5.Size = New System.Drawing.Size(652, 516)
        Me.tabi_5.TabIndex = 4
        Me.tabi_5.Text = "Logo"
        '
        'tabi_5_no_grafik
        '
        Me.tabi_5_no_grafik.Location = New System.Drawing.Point(377, 179)
        Me.tabi_5_no_grafik.Name = "tabi_5_no_grafik"
        Me.tabi_5_no_grafik.Size = New System.Drawing.Size(212, 22)
        Me.tabi_5_no_grafik.TabIndex = 18
        Me.tabi_5_no_grafik.Text = "Keine Grafik drucken"
        Me.tabi_5_no_grafik.UseVisualStyleBackColor = True
        Me.tabi_5_no_grafik.Visible = False
        '
        'tabi_5_text_cm_4
        '
        Me.tabi_5_text_cm_4.Location = New System.Drawing.Point(293, 128)
        Me.tabi_5_text_cm_4.Name = "tabi_5_text_cm_4"
        Me.tabi_5_text_cm_4.Size = New System.Drawing.Size(35, 23)
        Me.tabi_5_text_cm_4.TabIndex = 14
        Me.tabi_5_text_cm_4.Text = "cm"
        Me.tabi_5_text_cm_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_5_text_cm_3
        '
        Me.tabi_5_text_cm_3.Location = New System.Drawing.Point(293, 93)
        Me.tabi_5_text_cm_3.Name = "tabi_5_text_cm_3"
        Me.tabi_5_text_cm_3.Size = New System.Drawing.Size(35, 23)
        Me.tabi_5_text_cm_3.TabIndex = 13
        Me.tabi_5_text_cm_3.Text = "cm"
        Me.tabi_5_text_cm_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_5_text_cm_2
        '
        Me.tabi_5_text_cm_2.Location = New System.Drawing.Point(293, 57)
        Me.tabi_5_text_cm_2.Name = "tabi_5_text_cm_2"
        Me.tabi_5_text_cm_2.Size = New System.Drawing.Size(35, 23)
        Me.tabi_5_text_cm_2.TabIndex = 12
        Me.tabi_5_text_cm_2.Text = "cm"
        Me.tabi_5_text_cm_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_5_text_cm_1
        '
        Me.tabi_5_text_cm_1.Location = New System.Drawing.Point(291, 22)
        Me.tabi_5_text_cm_1.Name = "tabi_5_text_cm_1"
        Me.tabi_5_text_cm_1.Size = New System.Drawing.Size(35, 23)
        Me.tabi_5_text_cm_1.TabIndex = 11
        Me.tabi_5_text_cm_1.Text = "cm"
        Me.tabi_5_text_cm_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_5_text_dateipfad
        '
        Me.tabi_5_text_dateipfad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabi_5_text_dateipfad.Location = New System.Drawing.Point(28, 207)
        Me.tabi_5_text_dateipfad.Name = "tabi_5_text_dateipfad"
        Me.tabi_5_text_dateipfad.Size = New System.Drawing.Size(561, 22)
        Me.tabi_5_text_dateipfad.TabIndex = 10
        '
        'tabi_5_grafik_laden
        '
        Me.tabi_5_grafik_laden.Location = New System.Drawing.Point(28, 179)
        Me.tabi_5_grafik_laden.Name = "tabi_5_grafik_laden"
        Me.tabi_5_grafik_laden.Size = New System.Drawing.Size(321, 22)
        Me.tabi_5_grafik_laden.TabIndex = 9
        Me.tabi_5_grafik_laden.Text = "Neue Grafik laden (nur JPG - Grafiken)"
        Me.tabi_5_grafik_laden.UseVisualStyleBackColor = True
        Me.tabi_5_grafik_laden.Visible = False
        '
        'tabi_5_bild_logo
        '
        Me.tabi_5_bild_logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabi_5_bild_logo.Image = Global.WindowsApplication1.My.Resources.Resources.sytavo_logo
        Me.tabi_5_bild_logo.Location = New System.Drawing.Point(147, 277)
        Me.tabi_5_bild_logo.Name = "tabi_5_bild_logo"
        Me.tabi_5_bild_logo.Size = New System.Drawing.Size(257, 79)
        Me.tabi_5_bild_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.tabi_5_bild_logo.TabIndex = 8
        Me.tabi_5_bild_logo.TabStop = False
        '
        'tabi_5_wert_logo_breit
        '
        Me.tabi_5_wert_logo_breit.Location = New System.Drawing.Point(203, 128)
        Me.tabi_5_wert_logo_breit.Name = "tabi_5_wert_logo_breit"
        Me.tabi_5_wert_logo_breit.Size = New System.Drawing.Size(82, 22)
        Me.tabi_5_wert_logo_breit.TabIndex = 17
        '
        'tabi_5_wert_logo_hoch
        '
        Me.tabi_5_wert_logo_hoch.Location = New System.Drawing.Point(203, 93)
        Me.tabi_5_wert_logo_hoch.Name = "tabi_5_wert_logo_hoch"
        Me.tabi_5_wert_logo_hoch.Size = New System.Drawing.Size(82, 22)
        Me.tabi_5_wert_logo_hoch.TabIndex = 16
        '
        'tabi_5_wert_vonoben
        '
        Me.tabi_5_wert_vonoben.Location = New System.Drawing.Point(203, 22)
        Me.tabi_5_wert_vonoben.Name = "tabi_5_wert_vonoben"
        Me.tabi_5_wert_vonoben.Size = New System.Drawing.Size(82, 22)
        Me.tabi_5_wert_vonoben.TabIndex = 14
        '
        'tabi_5_wert_vonlinks
        '
        Me.tabi_5_wert_vonlinks.Location = New System.Drawing.Point(203, 57)
        Me.tabi_5_wert_vonlinks.Name = "tabi_5_wert_vonlinks"
        Me.tabi_5_wert_vonlinks.Size = New System.Drawing.Size(82, 22)
        Me.tabi_5_wert_vonlinks.TabIndex = 15
        '
        'tabi_5_text_logo_breit
        '
        Me.tabi_5_text_logo_breit.Location = New System.Drawing.Point(25, 131)
        Me.tabi_5_text_logo_breit.Name = "tabi_5_text_logo_breit"
        Me.tabi_5_text_logo_breit.Size = New System.Drawing.Size(172, 23)
        Me.tabi_5_text_logo_breit.TabIndex = 3
        Me.tabi_5_text_logo_breit.Text = "Breite des Logos  : "
        Me.tabi_5_text_logo_breit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabi_5_text_logo_hoch
        '
        Me.tabi_5_text_logo_hoch.Location = New System.Drawing.Point(25, 96)
        Me.tabi_5_text_logo_hoch.Name = "tabi_5_text_logo_hoch"
        Me.tabi_5_text_logo_hoch.Size = New System.Drawing.Size(172, 23)
        Me.tabi_5_text_logo_hoch.TabIndex = 2
        Me.tabi_5_text_logo_hoch.Text = "Höhe des Logos : "
        Me.tabi_5_text_logo_hoch.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabi_5_text_vonlinks
        '
        Me.tabi_5_text_vonlinks.Location = New System.Drawing.Point(25, 60)
        Me.tabi_5_text_vonlinks.Name = "tabi_5_text_vonlinks"
        Me.tabi_5_text_vonlinks.Size = New System.Drawing.Size(172, 23)
        Me.tabi_5_text_vonlinks.TabIndex = 1
        Me.tabi_5_text_vonlinks.Text = "Position von links : "
        Me.tabi_5_text_vonlinks.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabi_5_text_vonoben
        '
        Me.tabi_5_text_vonoben.Location = New System.Drawing.Point(25, 25)
        Me.tabi_5_text_vonoben.Name = "tabi_5_text_vonoben"
        Me.tabi_5_text_vonoben.Size = New System.Drawing.Size(172, 23)
        Me.tabi_5_text_vonoben.TabIndex = 0
        Me.tabi_5_text_vonoben.Text = "Position von oben : "
        Me.tabi_5_text_vonoben.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'hp_gr_weg
        '
        Me.hp_gr_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_weg.Location = New System.Drawing.Point(230, 565)
        Me.hp_gr_weg.Name = "hp_gr_weg"
        Me.hp_gr_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_gr_weg.TabIndex = 67
        Me.hp_gr_weg.Text = "Abbrechen"
        Me.hp_gr_weg.UseVisualStyleBackColor = True
        '
        'hp_6_b_save
        '
        Me.hp_6_b_save.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_6_b_save.Location = New System.Drawing.Point(472, 565)
        Me.hp_6_b_save.Name = "hp_6_b_save"
        Me.hp_6_b_save.Size = New System.Drawing.Size(200, 34)
        Me.hp_6_b_save.TabIndex = 66
        Me.hp_6_b_save.Text = "Speichern"
        Me.hp_6_b_save.UseVisualStyleBackColor = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "JPG-Dateien|*.jpg"
        '
        'hp_grund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 606)
        Me.ControlBox = False
        Me.Controls.Add(Me.hp_gr_weg)
        Me.Controls.Add(Me.hp_6_b_save)
        Me.Controls.Add(Me.gr_tab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_grund"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fennevo - K.i.s.s.  -> Grundeinstellungen"
        Me.gr_tab.ResumeLayout(False)
        Me.tabi_1.ResumeLayout(False)
        Me.tabi_1.PerformLayout()
        Me.tabi_2.ResumeLayout(False)
        Me.tabi_2.PerformLayout()
        Me.tabi_3.ResumeLayout(False)
        Me.tabi_3.PerformLayout()
        Me.tabi_4.ResumeLayout(False)
        Me.tabi_4.PerformLayout()
        Me.tabi_5.ResumeLayout(False)
        Me.tabi_5.PerformLayout()
        CType(Me.tabi_5_bild_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gr_tab As System.Windows.Forms.TabControl
    Friend WithEvents tabi_1 As System.Windows.Forms.TabPage
    Friend WithEvents tabi_2 As System.Windows.Forms.TabPage
    Friend WithEvents hp_gr_weg As System.Windows.Forms.Button
    Friend WithEvents hp_6_b_save As System.Windows.Forms.Button
    Friend WithEvents tabi_3 As System.Windows.Forms.TabPage
    Friend WithEvents tabi_1_hinweis_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_1_absender_7 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender_6 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender_5 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender_4 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender_3 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender_2 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender_1 As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_absender As System.Windows.Forms.Label
    Friend WithEvents tabi_1_k_absender_mitdrucken As System.Windows.Forms.CheckBox
    Friend WithEvents tabi_1_text_gilt_bis As System.Windows.Forms.Label
    Friend WithEvents tabi_1_wert_gilt_bis As System.Windows.Forms.TextBox
    Friend WithEvents tabi_1_k_mini_Adresse_drucken As System.Windows.Forms.CheckBox
    Friend WithEvents tabi_1_hinweis_2 As System.Windows.Forms.Label
    Friend WithEvents tabi_1_text_miniadresse As System.Windows.Forms.Label
    Friend WithEvents tabi_1_wert_miniadresse As System.Windows.Forms.TextBox
    Friend WithEvents tabi_4 As System.Windows.Forms.TabPage
    Friend WithEvents Tabi_4_k_montage_anbieten As System.Windows.Forms.CheckBox
    Friend WithEvents tabi_4_hinweis_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_4_p_2 As System.Windows.Forms.RadioButton
    Friend WithEvents tabi_4_p_1 As System.Windows.Forms.RadioButton
    Friend WithEvents tabi_4_text_ausweisen As System.Windows.Forms.Label
    Friend WithEvents tabi_3_wert_rabatt_schacht As System.Windows.Forms.TextBox
    Friend WithEvents tabi_3_text_rabatt_schacht As System.Windows.Forms.Label
    Friend WithEvents tabi_3_wert_rabatt_wand As System.Windows.Forms.TextBox
    Friend WithEvents tabi_3_text_rabatt_wand As System.Windows.Forms.Label
    Friend WithEvents tabi_3_wert_rabatt_ew As System.Windows.Forms.TextBox
    Friend WithEvents tabi_3_text_rabatt_ew As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tabi_3_wert_rabatt_dw As System.Windows.Forms.TextBox
    Friend WithEvents tabi_3_text_rabatt_dw As System.Windows.Forms.Label
    Friend WithEvents tabi_3_hinweis_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_2_text_profi As System.Windows.Forms.Label
    Friend WithEvents tabi_2_k_profimode As System.Windows.Forms.CheckBox
    Friend WithEvents tabi_5 As System.Windows.Forms.TabPage
    Friend WithEvents tabi_5_grafik_laden As System.Windows.Forms.Button
    Friend WithEvents tabi_5_bild_logo As System.Windows.Forms.PictureBox
    Friend WithEvents tabi_5_wert_logo_breit As System.Windows.Forms.TextBox
    Friend WithEvents tabi_5_wert_logo_hoch As System.Windows.Forms.TextBox
    Friend WithEvents tabi_5_wert_vonoben As System.Windows.Forms.TextBox
    Friend WithEvents tabi_5_wert_vonlinks As System.Windows.Forms.TextBox
    Friend WithEvents tabi_5_text_logo_breit As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_logo_hoch As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_vonlinks As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_vonoben As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabi_5_text_dateipfad As System.Windows.Forms.TextBox
    Friend WithEvents tabi_4_my_line_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_1_my_line_2 As System.Windows.Forms.Label
    Friend WithEvents tabi_1_my_line_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_2_my_line_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_2_my_line_2 As System.Windows.Forms.Label
    Friend WithEvents tabi_2_wert_mwst As System.Windows.Forms.TextBox
    Friend WithEvents tabi_2_text_mwst As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_4 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_3 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_2 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_3_rabatt_farbe As System.Windows.Forms.CheckBox
    Friend WithEvents tabi_3_my_line_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_3_button_farbe As System.Windows.Forms.CheckBox
    Friend WithEvents tabi_5_no_grafik As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tabi_2_b_pfad As System.Windows.Forms.Button
    Friend WithEvents tabi_2_e_pfad As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
