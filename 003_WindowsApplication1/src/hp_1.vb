' Serves as the start window. Load fills the shared abgasystem table, detects test mode, picks a
' reference size and records every control's bounds and font in m_Con_pos. Resize then scales each
' control from that record by the ratio of the current size to the reference size. The three
' buttons clear offer data through daten_killen, set the shared farbe_system colour, hide this
' form and show the next one, while form_bewegen tells the VisibleChanged handlers which form's
' state and bounds to copy. A menu entry reads a saved offer file key by key into shared variables
' and the fields of hp_5 and hp_6, then switches to hp_5. Option Compare Text makes every string
' comparison here case-insensitive, so checks such as bauart = "schacht" also match other
' capitalisations.
Option Compare Text
Public Class hp_1
    ''' <summary>
    ''' Holds one control's bounds and font as captured once in Load; Resize multiplies these stored
    ''' values instead of the current ones, so repeated resizes do not compound rounding.
    ''' </summary>
    Private Structure ControlPositionType
        Dim m_Left As Single
        Dim m_Top As Single
        Dim m_Width As Single
        Dim m_Height As Single
        Dim m_Font_hoch As Single
        Dim m_font_fett As Boolean
    End Structure
    ''' <summary>
    ''' Slot n holds the nth control of Me.Controls in enumeration order; slot 0 is never used, so
    ''' the 101 elements cover at most 100 top-level controls, and Resize relies on the same count
    ''' and order as at capture time.
    ''' </summary>
    Private m_Con_pos(100) As ControlPositionType
    ''' <summary>
    ''' Set to "ja" only at the end of Load, after m_Con_pos is filled; Resize scales controls only
    ''' once it holds that value, since an earlier Resize would find empty slots and shrink every
    ''' control to zero.
    ''' </summary>
    Dim form_geladen As String
    Dim form_laden As String

    Private Sub hp_1_go_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        form_laden = ""
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, so closing this window also ends every other open form
    ''' of the program.
    ''' </summary>
    Private Sub hp_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Fills entries 1 to 6 of the shared abgasystem array; system_du lists diameters as
    ''' three-digit groups separated by dots, uberdruck and v_leitung hold "j" or "n", and entries 2
    ''' and 3 share code "04" and the diameter list, differing only in uberdruck.
    ''' </summary>
    Private Sub abgassysteme_setzen()
        abgasystem(1).system_name = "MSD-basic-System (Unterdruck)"
        abgasystem(1).system_du = "130.150.180.200.250."
        abgasystem(1).uberdruck = "n"
        abgasystem(1).system_code = "03"
        abgasystem(1).system_art = "dw"
        abgasystem(1).v_leitung = "j"

        abgasystem(2).system_name = "MSD-comfort-System (Unterdruck)"
        abgasystem(2).system_code = "04"
        abgasystem(2).system_du = "080.100.115.130.150.160.180.200.225.250.300.350.400.450.500.600"
        abgasystem(2).uberdruck = "n"
        abgasystem(2).system_art = "dw"
        abgasystem(2).v_leitung = "j"

        abgasystem(3).system_name = "MSD-comfort-System (Überdruck)"
        abgasystem(3).system_code = "04"
        abgasystem(3).system_du = "080.100.115.130.150.160.180.200.225.250.300.350.400.450.500.600"
        abgasystem(3).uberdruck = "j"
        abgasystem(3).system_art = "dw"
        abgasystem(3).v_leitung = "j"

        abgasystem(4).system_name = "MSD-mineral-System"
        abgasystem(4).system_du = "120.140.160.180.200."
        abgasystem(4).system_code = "05"
        abgasystem(4).uberdruck = "n"
        abgasystem(4).system_art = "dw"
        abgasystem(4).v_leitung = "n"

        abgasystem(5).system_name = "MSE-np-System (Unterdruck)"
        abgasystem(5).system_du = "080.100.115.130.150.160.180.200.225.250."
        abgasystem(5).system_code = "01"
        abgasystem(5).uberdruck = "n"
        abgasystem(5).system_art = "ew"
        abgasystem(5).v_leitung = "j"

        abgasystem(6).system_name = "MSE-pr-System (Überdruck)"
        abgasystem(6).system_du = "080.100.115.130.150.160.180.200.225.250"
        abgasystem(6).system_code = "02"
        abgasystem(6).uberdruck = "j"
        abgasystem(6).system_art = "ew"
        abgasystem(6).v_leitung = "j"

    End Sub

    Private Sub hp_1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim akt_control As Control
        Dim index As Object
        Dim akt_dateiname As String

        ' Test mode is on exactly when the file pukpuk.test exists in the program's start folder;
        ' its content is never read.
        testmode = False
        akt_dateiname = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "pukpuk.test")

        If System.IO.File.Exists(akt_dateiname) Then
            testmode = True
        Else
            testmode = False
        End If

        Call abgassysteme_setzen()
        rabatt_anzeige = "aus"
        '----- setzen der Form

        Me.Top = 10
        Me.Left = 10
        ' The designer size is the default reference for Resize; the two branches below replace it
        ' for font heights 13 and 15.
        global_form_breit = Me.Width
        global_form_hoch = Me.Height


        Dim my_faktor As Object

        my_faktor = Me.FontHeight

        ' Only font heights 13 and 15 pick a fixed reference size. Any other value keeps the Width
        ' and Height read above and leaves global_faktor and gitter_faktor unchanged. The size for 13
        ' is the designed one (6x13), scaled as the form was before Load where its font is larger.
        If my_faktor = 13 Then
            ' With AutoScaleDimensions of 6 by 13 this gives exactly 948 by 720; with 7 by 15 it
            ' would give 1106 by about 830.8.
            global_form_breit = 948 * AutoScaleDimensions.Width / 6
            global_form_hoch = 720 * AutoScaleDimensions.Height / 13
            global_faktor = 1
            gitter_faktor = 1
        End If

        If my_faktor = 15 Then
            ' Uses fixed numbers rather than AutoScaleDimensions.
            global_form_breit = 1012
            global_form_hoch = 713
            global_faktor = 1.2
            gitter_faktor = 1.08
        End If

        Dim block_anzeige As Object
        ' block_anzeige is False at this point, so only the Else branch runs: the schacht picture
        ' and button are hidden and the other two pairs are moved.
        block_anzeige = False
        If block_anzeige = True Then
            hp_1_bild_dw.Left = 15
            hp_1_bild_ew.Left = 300
            hp_1_bild_schacht.Left = 620
            hp_1_b_dw.Left = 12
            hp_1_b_ew.Left = 311
            hp_1_b_schacht.Left = 635
        Else
            hp_1_bild_dw.Left = 100
            hp_1_bild_ew.Left = 500
            hp_1_bild_schacht.Visible = False

            ' Buttons are placed relative to their pictures: with the pictures at 100 and 500, the
            ' dw button lands at 97 and the ew button at 511.
            hp_1_b_dw.Left = hp_1_bild_dw.Left - 3
            hp_1_b_ew.Left = hp_1_bild_ew.Left + 11
            hp_1_b_schacht.Visible = False
        End If
        index = 1
        ' The record is taken after the positions above are set, so Resize scales from the
        ' rearranged layout; taking it earlier would put the buttons back at their designer
        ' positions on the first resize. Only Size and Bold are kept from each font.
        For Each akt_control In Me.Controls
            m_Con_pos(index).m_Top = akt_control.Top
            m_Con_pos(index).m_Left = akt_control.Left
            m_Con_pos(index).m_Height = akt_control.Height
            m_Con_pos(index).m_Width = akt_control.Width
            m_Con_pos(index).m_Font_hoch = akt_control.Font.Size
            m_Con_pos(index).m_font_fett = akt_control.Font.Bold
            index = index + 1
        Next akt_control

        Dim my_text As String
        ' Marks the record as complete so Resize starts scaling controls.
        form_geladen = "ja"
        my_text = "Sytavo Kalk. (Beta-Version)"
        Me.Text = my_text

        ' Reading these default form instances creates them if they do not exist yet; each gets
        ' the same title, with a suffix after an arrow for some.
        hp_2.Text = my_text
        hp_3_a.Text = my_text
        hp_3_b.Text = my_text
        hp_3_c.Text = my_text
        hp_4.Text = my_text
        hp_5.Text = my_text
        hp_6.Text = my_text

        hp_ew.Text = my_text
        hp_schacht.Text = my_text
        hp_grund.Text = my_text & " -> Grundeinstellungen"
        aufbau.Text = my_text & " -> Verteilung der Längenelemente"
        hp_kunden_db.Text = my_text & "-> Kundendatenbank"
        hp_kunden_suche.Text = my_text & "-> Suche eines Kunden"
        hp_erse.Text = my_text & "-> Auswahl der Übergänge"
        hp_druck.Text = my_text

    End Sub

    Private Sub hp_1_go_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim akt_control As Control
        Dim faktor_x, faktor_y As Object
        Dim faktor_fo As Object
        Dim faktor_gitter As Object
        Dim index As Object


        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Enforces a 640 by 480 minimum; changing Height or Width here raises Resize again, and
        ' that inner call scales the controls for the corrected size.
        If Me.Height < 480 Then
            Me.Height = 480
        End If
        If Me.Width < 640 Then
            Me.Width = 640
        End If

        ' Bestimmung der Umrechnungsfaktoren
        faktor_x = Me.Width / global_form_breit
        ' Each axis gets its own factor against the reference size from Load: a reference of 948
        ' by 720 and a window of 1422 by 720 give faktor_x 1.5 and faktor_y 1.
        faktor_y = Me.Height / global_form_hoch
        ' Fonts follow the smaller factor so text does not grow with a stretch on only one axis;
        ' in the example above faktor_gitter is 1.
        If faktor_x > faktor_y Then
            faktor_fo = 11 * faktor_y
            faktor_gitter = faktor_y
        Else
            faktor_fo = 11 * faktor_x
            faktor_gitter = faktor_x
        End If

        If form_geladen = "ja" Then
            index = 1
            ' Walks Me.Controls in the same order as Load and pairs each control with its slot by
            ' position; a control added or removed after Load would shift every later pairing.
            For Each akt_control In Me.Controls
                ' With faktor_x 1.5, a control stored at Left 100 and Width 80 moves to 150 and
                ' becomes 120 wide.
                akt_control.Left = m_Con_pos(index).m_Left * faktor_x
                akt_control.Top = m_Con_pos(index).m_Top * faktor_y
                akt_control.Width = m_Con_pos(index).m_Width * faktor_x
                akt_control.Height = m_Con_pos(index).m_Height * faktor_y
                ' Übrprüfung auf fett, oder Normal und Setzen der SChriftgröße
                If m_Con_pos(index).m_font_fett = True Then
                    ' Every font is rebuilt as Arial, keeping only the stored bold flag; Int cuts
                    ' the scaled size down, so 8.25 points become 8 at factor 1 and 5 at factor
                    ' 0.7.
                    akt_control.Font = New Font("Arial", Int(m_Con_pos(index).m_Font_hoch * faktor_gitter), FontStyle.Bold)
                Else
                    akt_control.Font = New Font("Arial", Int(m_Con_pos(index).m_Font_hoch * faktor_gitter), FontStyle.Regular)
                End If
                index = index + 1
            Next akt_control
        End If
        form_laden = "nein"
    End Sub


    Private Sub schacht_b_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_1_b_schacht.Click
        ' daten_killen empties bauart, so bauart is assigned only at the end of this handler;
        ' swapping the order would leave it empty.
        Call daten_killen()
        farbe_system = ColorTranslator.FromWin32(RGB(255, 92, 55))

        form_bewegen = "vor"
        ' Hides this form and shows hp_schacht; the colour set above is the same one the offer
        ' loader uses for bauart "schacht".
        Me.Visible = False
        hp_schacht.Visible = True
        bauart = "schacht"
    End Sub

    Private Sub ew_b_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_1_b_ew.Click
        ' Setting farbe_system before daten_killen makes no difference, because daten_killen does
        ' not touch it; form_anzeige_kill = "neu" is set only on this path.
        farbe_system = ColorTranslator.FromWin32(RGB(255, 229, 74))
        Call daten_killen()
        form_anzeige_kill = "neu"
        form_bewegen = "vor"
        Me.Visible = False
        hp_ew.Visible = True
        bauart = "einwandig"
    End Sub

    Private Sub dw_b_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_1_b_dw.Click
        ' Unlike the other two buttons, this one sets no bauart, so it stays empty after
        ' daten_killen; its colour equals the one the loader uses for normal, durch_dach and
        ' an_dach_vorbei.
        Call daten_killen()
        farbe_system = ColorTranslator.FromWin32(RGB(249, 179, 91))
        form_bewegen = "vor"
        Me.Visible = False
        hp_2.Visible = True
    End Sub

    ''' <summary>
    ''' Ends the process just like closing the window.
    ''' </summary>
    Private Sub hp_1_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_1_menu_ende.Click
        End
    End Sub

    ''' <summary>
    ''' This copies state and bounds from the form named by form_bewegen, so this window reappears
    ''' where the previous one was, and clears the discounts of hp_6. It also runs when this form is
    ''' hidden; "vor" matches no branch, so hiding leaves the bounds and the discounts as they are.
    ''' </summary>
    Private Sub hp_1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Since form_bewegen holds one value, at most one branch matches; changing Height and
        ' Width raises Resize, which rescales the controls to the copied size.
        If form_bewegen = "von_hp_2" Then
            Me.WindowState = hp_2.WindowState
            Me.Top = hp_2.Top
            Me.Left = hp_2.Left
            Me.Height = hp_2.Height
            Me.Width = hp_2.Width
        End If
        If form_bewegen = "von_schacht" Then

            Me.WindowState = hp_schacht.WindowState
            Me.Top = hp_schacht.Top
            Me.Left = hp_schacht.Left
            Me.Height = hp_schacht.Height
            Me.Width = hp_schacht.Width

        End If

        If form_bewegen = "von_ew" Then
            Me.WindowState = hp_ew.WindowState
            Me.Top = hp_ew.Top
            Me.Left = hp_ew.Left
            Me.Height = hp_ew.Height
            Me.Width = hp_ew.Width
        End If
        ' "start" takes the state and bounds of kiss_start.
        If form_bewegen = "start" Then
            Me.WindowState = kiss_start.WindowState
            Me.Top = kiss_start.Top
            Me.Left = kiss_start.Left
            Me.Height = kiss_start.Height
            Me.Width = kiss_start.Width
        End If

        If Me.Visible = False Then Exit Sub
        hp_6.hp_6_rabatt_dw.Text = ""
        hp_6.hp_6_rabatt_ew.Text = ""
        hp_6.hp_6_rabatt_schacht.Text = ""
        hp_6.hp_6_rabatt_wand.Text = ""

    End Sub


    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        Dim breite_faktor As Object
        Dim hoehe_faktor As Object
        ' hp_grund is hidden first because ShowDialog cannot open a form that is already visible
        ' as a modal dialog.
        hp_grund.Visible = False
        ' Sizes the dialog against a 940 by 720 base: a 1410 by 1080 window gives factors of 1.5
        ' and a 1035 by 945 dialog.
        breite_faktor = Me.Width / 940
        hoehe_faktor = Me.Height / 720

        ' Settings are read into the dialog before it is sized and shown.
        Call hp_grund.hp_grund_einstellungen_lesen()
        hp_grund.Width = 690 * breite_faktor
        hp_grund.Height = 630 * hoehe_faktor
        ' Centres the dialog over this window; ShowDialog then blocks until it closes.
        hp_grund.Top = Me.Top + (Me.Height / 2 - hp_grund.Height / 2)
        hp_grund.Left = Me.Left + Me.Width / 2 - hp_grund.Width / 2
        hp_grund.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Handles the ew button's VisibleChanged, not the form's: "von_dw" takes state and bounds from
    ''' hp_2, and "von_ew" repeats the copy the form handler also does.
    ''' </summary>
    Private Sub ew_b_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_1_b_ew.VisibleChanged
        If form_bewegen = "von_dw" Then
            Me.WindowState = hp_2.WindowState
            Me.Top = hp_2.Top
            Me.Left = hp_2.Left
            Me.Height = hp_2.Height
            Me.Width = hp_2.Width
        End If
        If form_bewegen = "von_ew" Then
            Me.WindowState = hp_ew.WindowState
            Me.Top = hp_ew.Top
            Me.Left = hp_ew.Left
            Me.Height = hp_ew.Height
            Me.Width = hp_ew.Width
        End If
    End Sub


    Private Sub menu_Kundendatenbank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_Kundendatenbank.Click
        Dim breite_faktor As Object
        Dim hoehe_faktor As Object


        ' Uses the same 940 by 720 base as the settings dialog with a 630 by 560 design size, so a
        ' 940 by 720 window yields exactly 630 by 560.
        breite_faktor = Me.Width / 940
        hoehe_faktor = Me.Height / 720
        hp_kunden_db.Width = 630 * breite_faktor
        hp_kunden_db.Height = 560 * hoehe_faktor
        hp_kunden_db.Top = Me.Top + (Me.Height / 2 - hp_kunden_db.Height / 2)
        hp_kunden_db.Left = Me.Left + Me.Width / 2 - hp_kunden_db.Width / 2
        ' Set before ShowDialog, so it is in place for the whole time the dialog runs.
        datenbank_aufruf = "startform"
        hp_kunden_db.ShowDialog()

    End Sub

    Sub neues_angebot()
        ' Empties the customer fields on hp_6; discounts and the montage value are cleared by
        ' daten_killen below.
        hp_6.hp_6_wert_baui.Text = ""
        hp_6.hp_6_wert_name1.Text = ""
        hp_6.hp_6_wert_name2.Text = ""
        hp_6.hp_6_wert_strasse.Text = ""
        hp_6.hp_6_wert_plz.Text = ""
        hp_6.hp_6_wert_ort.Text = ""
        hp_6.hp_6_wert_tele.Text = ""
        hp_6.hp_6_wert_fax.Text = ""
        hp_6.hp_6_wert_handy.Text = ""
        hp_6.hp_6_wert_mail.Text = ""

        Dim i As Integer
        Call daten_killen()

        ' This loop must run before anz_v_teile is set to 0, since it uses the old count to zero
        ' the quantities; with a count of 0 it does not run.
        For i = 1 To anz_v_teile
            v_teile(i).anzahl = 0
        Next i

        ' Puts the tab and both lists on hp_5 back to their first entry.
        hp_5.hp_5_Tab.SelectedIndex = 0
        hp_5.hp_5_l_system.SelectedIndex = 0
        hp_5.hp_5_l_du.SelectedIndex = 0
        anz_v_teile = 0
        ' Showing this form raises VisibleChanged, which copies bounds according to the current
        ' form_bewegen and clears the discounts on hp_6 again.
        Me.Visible = True
    End Sub

    Private Sub uberKissToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uberKissToolStripMenuItem.Click
        Dim akt_dateiname As String
        Dim fileinf As System.IO.FileInfo
        Dim my_mess As String


        ' Builds a message with the last write times of the program file and the price database,
        ' both in the start folder, separated by Chr(13).
        akt_dateiname = System.Windows.Forms.Application.StartupPath & "\rennelia-kiss-2010.exe"
        fileinf = New System.IO.FileInfo(akt_dateiname)
        my_mess = "Datum der Programm-Datei :" & fileinf.LastWriteTime & Chr(13)
        akt_dateiname = System.Windows.Forms.Application.StartupPath & "\preise_rennelia_kiss.mdb"
        fileinf = New System.IO.FileInfo(akt_dateiname)
        my_mess = my_mess & "Datum der Datenbank-Datei :" & fileinf.LastWriteTime & Chr(13)
        ' In test mode the path of grund.dat is added as well.
        If testmode = True Then
            akt_dateiname = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "grund.dat")
            my_mess = my_mess & "Pfad der Steuerung : " & akt_dateiname

        End If

        MsgBox(my_mess, MsgBoxStyle.Exclamation, "Information")
    End Sub

    Sub daten_killen()
        ' Callers that need a bauart assign it after this call, because it is cleared here;
        ' farbe_system is left unchanged.
        rabatt_anzeige = ""
        bauart = ""
        hp_6.hp_6_rabatt_dw.Text = ""
        hp_6.hp_6_rabatt_ew.Text = ""
        hp_6.hp_6_rabatt_wand.Text = ""
        hp_6.hp_6_rabatt_schacht.Text = ""
        hp_6.hp_6_wert_montage.Text = ""

    End Sub

    Private Sub AngebotLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngebotLadenToolStripMenuItem.Click
        Dim dateiname As String
        Dim mydatei As OpenFileDialog = New OpenFileDialog
        mydatei.Filter = "Angebotsdateien(*.ang)|*.ang"
        mydatei.FilterIndex = 2
        Dim mein_startverz As String
        Dim i As Integer
        Dim index As String
        Dim j As Integer
        ' The start folder comes from key speicherpfad_kiss in section Optionen of grund.dat; an
        ' empty result falls back to the program's start folder.
        mein_startverz = my_ini_lesen("grund.dat", "Optionen", "speicherpfad_kiss")
        If mein_startverz = "" Then
            mein_startverz = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath)
        End If
        mydatei.InitialDirectory = mein_startverz
        ' Cancelling changes nothing; on OK the chosen file is read section by section through
        ' my_ini_lesen.
        If mydatei.ShowDialog = Windows.Forms.DialogResult.OK Then
            dateiname = mydatei.FileName
            hp_6.hp_6_wert_baui.Text = my_ini_lesen(dateiname, "Kundendaten", "Bauvorhaben")
            hp_6.hp_6_wert_name1.Text = my_ini_lesen(dateiname, "Kundendaten", "name_1")
            hp_6.hp_6_wert_name2.Text = my_ini_lesen(dateiname, "Kundendaten", "name_2")
            hp_6.hp_6_wert_strasse.Text = my_ini_lesen(dateiname, "Kundendaten", "Strasse")
            hp_6.hp_6_wert_plz.Text = my_ini_lesen(dateiname, "Kundendaten", "plz")
            hp_6.hp_6_wert_ort.Text = my_ini_lesen(dateiname, "Kundendaten", "ort")
            hp_6.hp_6_wert_handy.Text = my_ini_lesen(dateiname, "Kundendaten", "handy")
            hp_6.hp_6_wert_tele.Text = my_ini_lesen(dateiname, "Kundendaten", "telefon")
            hp_6.hp_6_wert_fax.Text = my_ini_lesen(dateiname, "Kundendaten", "fax")
            hp_6.hp_6_wert_mail.Text = my_ini_lesen(dateiname, "Kundendaten", "Email")

            hp_6.hp_6_e_anmerkungen_1.Text = my_ini_lesen(dateiname, "Anmerkungen", "zeile_1")
            hp_6.hp_6_e_anmerkungen_2.Text = my_ini_lesen(dateiname, "Anmerkungen", "zeile_2")
            hp_6.hp_6_rabatt_dw.Text = my_ini_lesen(dateiname, "Rabatte", "dw")
            hp_6.hp_6_rabatt_ew.Text = my_ini_lesen(dateiname, "Rabatte", "ew")
            hp_6.hp_6_rabatt_wand.Text = my_ini_lesen(dateiname, "Rabatte", "wand")
            hp_6.hp_6_rabatt_schacht.Text = my_ini_lesen(dateiname, "Rabatte", "schacht")
            bauart = my_ini_lesen(dateiname, "Angebotsdaten", "Bauart")
            ' Each known bauart sets the same colour its button does; normal, durch_dach and
            ' an_dach_vorbei share the dw colour, and any other value leaves farbe_system as it
            ' was.
            If bauart = "einwandig" Then
                farbe_system = ColorTranslator.FromWin32(RGB(255, 229, 74))
            End If
            If bauart = "schacht" Then
                farbe_system = ColorTranslator.FromWin32(RGB(255, 92, 55))
            End If
            If bauart = "normal" Then
                farbe_system = ColorTranslator.FromWin32(RGB(249, 179, 91))
            End If
            If bauart = "durch_dach" Then
                farbe_system = ColorTranslator.FromWin32(RGB(249, 179, 91))
            End If
            If bauart = "an_dach_vorbei" Then
                farbe_system = ColorTranslator.FromWin32(RGB(249, 179, 91))
            End If
            ' akt_system is read again below from key Akt_sys, so that value is the one that
            ' remains.
            akt_system = my_ini_lesen(dateiname, "Angebotsdaten", "akt_system")
            ' Val turns the trimmed text into a number: "04" gives 4, and empty or non-numeric
            ' text gives 0.
            akt_system_code = Val(Trim(my_ini_lesen(dateiname, "Angebotsdaten", "akt_system_code")))
            bodenmontage = my_ini_lesen(dateiname, "Angebotsdaten", "Bodenmontage")
            ' These counts bound the two loops below; with 0 a loop does not run.
            anz_teile = my_ini_lesen(dateiname, "Angebotsdaten", "Anzahl_teile")
            anz_v_teile = my_ini_lesen(dateiname, "Angebotsdaten", "Anzahl_v_teile")
            akt_durchmesser = my_ini_lesen(dateiname, "Angebotsdaten", "Akt_du")
            akt_system = my_ini_lesen(dateiname, "Angebotsdaten", "Akt_sys")
            akt_hoch = my_ini_lesen(dateiname, "Angebotsdaten", "Akt_hoch")
            rabatt_anzeige = my_ini_lesen(dateiname, "Angebotsdaten", "rabatt_anz")
            hp_5.hp_5_oben_1.Text = my_ini_lesen(dateiname, "Angebotsdaten", "text_oben_1")

            For i = 1 To anz_teile
                ' Str puts a leading space before positive numbers, which Trim removes: i = 3
                ' gives "Teil_3".
                index = "Teil_" & Trim(Str(i))
                teile(i).anzahl = my_ini_lesen(dateiname, index, "Anzahl")
                teile(i).artikel_nr = my_ini_lesen(dateiname, index, "Art_nr")
                teile(i).bezeichung_1 = my_ini_lesen(dateiname, index, "Bezeichnung_1")
                teile(i).bezeichung_2 = my_ini_lesen(dateiname, index, "Bezeichnung_2")
                teile(i).bezeichung_3 = my_ini_lesen(dateiname, index, "Bezeichnung_3")
                ' The combined label is built rather than read; Trim drops the space when a part
                ' is empty, so "A" and "" give "A".
                teile(i).bezeichung = Trim(teile(i).bezeichung_1 + " " + teile(i).bezeichung_2)
                teile(i).e_preis = my_ini_lesen(dateiname, index, "e_preis")
                teile(i).g_preis = my_ini_lesen(dateiname, index, "g_preis")
                teile(i).gewicht = my_ini_lesen(dateiname, index, "gewicht")
                teile(i).hoch = my_ini_lesen(dateiname, index, "hoch")
                teile(i).hoch_system = my_ini_lesen(dateiname, index, "hoch_system")
                teile(i).my_code = my_ini_lesen(dateiname, index, "my_code")
                teile(i).sort_nr = my_ini_lesen(dateiname, index, "sort_nr")
                teile(i).system = my_ini_lesen(dateiname, index, "system")
                teile(i).dichtring = my_ini_lesen(dateiname, index, "Dichtring")
                teile(i).klemmband = my_ini_lesen(dateiname, index, "Klemmband")
                teile(i).rabatt_code = my_ini_lesen(dateiname, index, "rabatt_code")
                teile(i).bild = my_ini_lesen(dateiname, index, "Bild")
            Next i

            For j = 1 To anz_v_teile
                ' Parts of the second list live in sections Teil_v_1, Teil_v_2 and so on, with
                ' fewer keys than those above.
                index = "Teil_v_" & Trim(Str(j))
                v_teile(j).anzahl = my_ini_lesen(dateiname, index, "Anzahl")
                v_teile(j).artikel_nr = my_ini_lesen(dateiname, index, "Art_nr")
                v_teile(j).bezeichung_1 = my_ini_lesen(dateiname, index, "Bezeichnung_1")
                v_teile(j).bezeichung_2 = my_ini_lesen(dateiname, index, "Bezeichnung_2")
                v_teile(j).bezeichung_3 = my_ini_lesen(dateiname, index, "Bezeichnung_3")
                v_teile(j).bezeichung = Trim(v_teile(j).bezeichung_1 + " " + v_teile(j).bezeichung_2)
                v_teile(j).e_preis = my_ini_lesen(dateiname, index, "e_preis")
                v_teile(j).g_preis = my_ini_lesen(dateiname, index, "g_preis")
                v_teile(j).klemmband = my_ini_lesen(dateiname, index, "klemmband")
                v_teile(j).dichtring = my_ini_lesen(dateiname, index, "dichtring")
                v_teile(j).my_code = my_ini_lesen(dateiname, index, "my_code")
                v_teile(j).sort_nr = my_ini_lesen(dateiname, index, "sort_nr")
                v_teile(j).system = my_ini_lesen(dateiname, index, "system")
            Next j
            hp_5.hp_5_b_auswahl.Text = "Alle Bauteile"
            ' in_gitter is called only after both loops, once every part and count from the file
            ' is in place.
            Call hp_5.in_gitter("neu")
            ' "daten_geladen" matches no branch in this form's VisibleChanged, so hiding it leaves
            ' its bounds untouched.
            form_bewegen = "daten_geladen"

            Me.Visible = False
            hp_5.Visible = True
            daten_geladen = "geladen"
        End If

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub hp_1_oben_a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_1_oben_a.Click

    End Sub

    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click

    End Sub
End Class
