Namespace hp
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
        Me.GeneralTab = New System.Windows.Forms.TabPage()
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
        Me.SurchargeTab = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabi_3_wert_zuschlag_dw = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tabi_3_wert_zuschlag_ew = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabi_2_wert_mwst = New System.Windows.Forms.TextBox()
        Me.tabi_2_text_mwst = New System.Windows.Forms.Label()
        Me.LogoTab = New System.Windows.Forms.TabPage()
        Me.tabi_5_no_grafik = New System.Windows.Forms.Button()
        Me.tabi_5_text_cm_4 = New System.Windows.Forms.Label()
        Me.tabi_5_text_cm_3 = New System.Windows.Forms.Label()
        Me.tabi_5_text_cm_2 = New System.Windows.Forms.Label()
        Me.tabi_5_text_cm_1 = New System.Windows.Forms.Label()
        Me.tabi_5_text_dateipfad = New System.Windows.Forms.TextBox()
        Me.tabi_5_grafik_laden = New System.Windows.Forms.Button()
        Me.tabi_5_wert_logo_breit = New System.Windows.Forms.TextBox()
        Me.tabi_5_wert_logo_hoch = New System.Windows.Forms.TextBox()
        Me.tabi_5_wert_vonoben = New System.Windows.Forms.TextBox()
        Me.tabi_5_wert_vonlinks = New System.Windows.Forms.TextBox()
        Me.tabi_5_text_logo_breit = New System.Windows.Forms.Label()
        Me.tabi_5_text_logo_hoch = New System.Windows.Forms.Label()
        Me.tabi_5_text_vonlinks = New System.Windows.Forms.Label()
        Me.tabi_5_text_vonoben = New System.Windows.Forms.Label()
        Me.tabi_5_bild_logo = New System.Windows.Forms.PictureBox()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.hp_6_b_save = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.gr_tab.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.SurchargeTab.SuspendLayout()
        Me.LogoTab.SuspendLayout()
        CType(Me.tabi_5_bild_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gr_tab
        '
        Me.gr_tab.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gr_tab.Controls.Add(Me.GeneralTab)
        Me.gr_tab.Controls.Add(Me.SurchargeTab)
        Me.gr_tab.Controls.Add(Me.LogoTab)
        Me.gr_tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr_tab.Location = New System.Drawing.Point(10, 14)
        Me.gr_tab.Name = "gr_tab"
        Me.gr_tab.SelectedIndex = 0
        Me.gr_tab.Size = New System.Drawing.Size(660, 545)
        Me.gr_tab.TabIndex = 0
        '
        'GeneralTab
        '
        Me.GeneralTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GeneralTab.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GeneralTab.Controls.Add(Me.tabi_1_my_line_2)
        Me.GeneralTab.Controls.Add(Me.tabi_1_my_line_1)
        Me.GeneralTab.Controls.Add(Me.tabi_1_text_gilt_bis)
        Me.GeneralTab.Controls.Add(Me.tabi_1_wert_gilt_bis)
        Me.GeneralTab.Controls.Add(Me.tabi_1_k_mini_Adresse_drucken)
        Me.GeneralTab.Controls.Add(Me.tabi_1_hinweis_2)
        Me.GeneralTab.Controls.Add(Me.tabi_1_text_miniadresse)
        Me.GeneralTab.Controls.Add(Me.tabi_1_wert_miniadresse)
        Me.GeneralTab.Controls.Add(Me.tabi_1_k_absender_mitdrucken)
        Me.GeneralTab.Controls.Add(Me.tabi_1_hinweis_1)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_7)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_6)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_5)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_4)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_3)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_2)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender_1)
        Me.GeneralTab.Controls.Add(Me.tabi_1_absender)
        Me.GeneralTab.Location = New System.Drawing.Point(4, 25)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GeneralTab.Size = New System.Drawing.Size(652, 516)
        Me.GeneralTab.TabIndex = 0
        Me.GeneralTab.Text = " Ausdruck  "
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
        'SurchargeTab
        '
        Me.SurchargeTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SurchargeTab.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SurchargeTab.Controls.Add(Me.Label6)
        Me.SurchargeTab.Controls.Add(Me.tabi_3_wert_zuschlag_dw)
        Me.SurchargeTab.Controls.Add(Me.Label7)
        Me.SurchargeTab.Controls.Add(Me.Label5)
        Me.SurchargeTab.Controls.Add(Me.tabi_3_wert_zuschlag_ew)
        Me.SurchargeTab.Controls.Add(Me.Label4)
        Me.SurchargeTab.Controls.Add(Me.Label1)
        Me.SurchargeTab.Controls.Add(Me.tabi_2_wert_mwst)
        Me.SurchargeTab.Controls.Add(Me.tabi_2_text_mwst)
        Me.SurchargeTab.Location = New System.Drawing.Point(4, 25)
        Me.SurchargeTab.Name = "SurchargeTab"
        Me.SurchargeTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SurchargeTab.Size = New System.Drawing.Size(652, 516)
        Me.SurchargeTab.TabIndex = 1
        Me.SurchargeTab.Text = "Zuschläge"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(605, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 21)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "% "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_3_wert_zuschlag_dw
        '
        Me.tabi_3_wert_zuschlag_dw.Location = New System.Drawing.Point(541, 126)
        Me.tabi_3_wert_zuschlag_dw.Name = "tabi_3_wert_zuschlag_dw"
        Me.tabi_3_wert_zuschlag_dw.Size = New System.Drawing.Size(58, 22)
        Me.tabi_3_wert_zuschlag_dw.TabIndex = 32
        Me.tabi_3_wert_zuschlag_dw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(529, 21)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Preiszuschlag für das System DW - FU bei Auswahl des Werkstoff 1.4539  :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(605, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 21)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "% "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_3_wert_zuschlag_ew
        '
        Me.tabi_3_wert_zuschlag_ew.Location = New System.Drawing.Point(541, 90)
        Me.tabi_3_wert_zuschlag_ew.Name = "tabi_3_wert_zuschlag_ew"
        Me.tabi_3_wert_zuschlag_ew.Size = New System.Drawing.Size(58, 22)
        Me.tabi_3_wert_zuschlag_ew.TabIndex = 29
        Me.tabi_3_wert_zuschlag_ew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(527, 21)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Preiszuschlag für das System EW - FU bei Auswahl des Werkstoff 1.4539  :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(589, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 21)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "% "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabi_2_wert_mwst
        '
        Me.tabi_2_wert_mwst.Location = New System.Drawing.Point(525, 23)
        Me.tabi_2_wert_mwst.Name = "tabi_2_wert_mwst"
        Me.tabi_2_wert_mwst.Size = New System.Drawing.Size(58, 22)
        Me.tabi_2_wert_mwst.TabIndex = 26
        Me.tabi_2_wert_mwst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabi_2_text_mwst
        '
        Me.tabi_2_text_mwst.Location = New System.Drawing.Point(1, 24)
        Me.tabi_2_text_mwst.Name = "tabi_2_text_mwst"
        Me.tabi_2_text_mwst.Size = New System.Drawing.Size(518, 21)
        Me.tabi_2_text_mwst.TabIndex = 25
        Me.tabi_2_text_mwst.Text = "Bitte geben Sie den in Ihrem Land gültigen Mehrwertsteuersatz ein : "
        Me.tabi_2_text_mwst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogoTab
        '
        Me.LogoTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LogoTab.Controls.Add(Me.tabi_5_no_grafik)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_cm_4)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_cm_3)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_cm_2)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_cm_1)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_dateipfad)
        Me.LogoTab.Controls.Add(Me.tabi_5_grafik_laden)
        Me.LogoTab.Controls.Add(Me.tabi_5_wert_logo_breit)
        Me.LogoTab.Controls.Add(Me.tabi_5_wert_logo_hoch)
        Me.LogoTab.Controls.Add(Me.tabi_5_wert_vonoben)
        Me.LogoTab.Controls.Add(Me.tabi_5_wert_vonlinks)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_logo_breit)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_logo_hoch)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_vonlinks)
        Me.LogoTab.Controls.Add(Me.tabi_5_text_vonoben)
        Me.LogoTab.Controls.Add(Me.tabi_5_bild_logo)
        Me.LogoTab.Location = New System.Drawing.Point(4, 25)
        Me.LogoTab.Name = "LogoTab"
        Me.LogoTab.Padding = New System.Windows.Forms.Padding(3)
        Me.LogoTab.Size = New System.Drawing.Size(652, 516)
        Me.LogoTab.TabIndex = 4
        Me.LogoTab.Text = "Logo"
        '
        'tabi_5_no_grafik
        '
        Me.tabi_5_no_grafik.Location = New System.Drawing.Point(377, 179)
        Me.tabi_5_no_grafik.Name = "tabi_5_no_grafik"
        Me.tabi_5_no_grafik.Size = New System.Drawing.Size(212, 22)
        Me.tabi_5_no_grafik.TabIndex = 18
        Me.tabi_5_no_grafik.Text = "Keine Grafik drucken"
        Me.tabi_5_no_grafik.UseVisualStyleBackColor = True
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
        'tabi_5_bild_logo
        '
        Me.tabi_5_bild_logo.Location = New System.Drawing.Point(169, 277)
        Me.tabi_5_bild_logo.Name = "tabi_5_bild_logo"
        Me.tabi_5_bild_logo.Size = New System.Drawing.Size(270, 166)
        Me.tabi_5_bild_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.tabi_5_bild_logo.TabIndex = 8
        Me.tabi_5_bild_logo.TabStop = False
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(230, 565)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(200, 34)
        Me.CancelButton.TabIndex = 67
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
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
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 606)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.hp_6_b_save)
        Me.Controls.Add(Me.gr_tab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_grund"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sytavo  -> Grundeinstellungen"
        Me.gr_tab.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        Me.SurchargeTab.ResumeLayout(False)
        Me.SurchargeTab.PerformLayout()
        Me.LogoTab.ResumeLayout(False)
        Me.LogoTab.PerformLayout()
        CType(Me.tabi_5_bild_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gr_tab As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents SurchargeTab As System.Windows.Forms.TabPage
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents hp_6_b_save As System.Windows.Forms.Button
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
    Friend WithEvents LogoTab As System.Windows.Forms.TabPage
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
    Friend WithEvents tabi_1_my_line_2 As System.Windows.Forms.Label
    Friend WithEvents tabi_1_my_line_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_2_wert_mwst As System.Windows.Forms.TextBox
    Friend WithEvents tabi_2_text_mwst As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_4 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_3 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_2 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_text_cm_1 As System.Windows.Forms.Label
    Friend WithEvents tabi_5_no_grafik As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tabi_3_wert_zuschlag_dw As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tabi_3_wert_zuschlag_ew As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
