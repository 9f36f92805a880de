''' <summary>
''' Settings dialog that loads values from grund.dat into five tab pages, lets the user edit them,
''' checks the logo fields, writes everything back and applies the chosen working mode to the hp
''' form. Load records the original bounds and font of each eligible control in a per-page array and
''' then sets form_geladen. Resize rescales every control from those records relative to a 690 x 630
''' base, so the type filter and enumeration order must match in both places. Save and close both
''' re-enable hp and hide this form instead of closing it.
''' </summary>
Public Class hp_grund
    Dim m_Con_pos_0(100) As ControlPositionType
    ''' <summary>
    ''' Layout records for tabi_1 to tabi_5. Each is indexed by a control's 1-based position in that
    ''' page's Controls collection. The bounds run 0 to 100, so slot 0 is never written by the loops
    ''' below.
    ''' </summary>
    Dim m_Con_pos_1(100) As ControlPositionType
    Dim m_Con_pos_2(100) As ControlPositionType
    Dim m_Con_pos_3(100) As ControlPositionType
    Dim m_Con_pos_4(100) As ControlPositionType
    Dim m_Con_pos_5(100) As ControlPositionType
    ''' <summary>
    ''' Set to "ja" only at the very end of Load. Resize checks it so the per-control rescaling
    ''' never runs against records that are still empty, for example during the size changes Load
    ''' itself makes.
    ''' </summary>
    Dim form_geladen As String
    ''' <summary>
    ''' Design-time snapshot of one control: position and size as Single, plus font size and bold
    ''' flag, so Resize can rebuild the font at a scaled size.
    ''' </summary>
    Private Structure ControlPositionType
        Dim m_Left As Single
        Dim m_Top As Single
        Dim m_Width As Single
        Dim m_Height As Single
        Dim m_Font_hoch As Single
        Dim m_font_fett As Boolean
    End Structure

    Private Sub hp_grund_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter acts like Tab: suppressing the key press keeps the Enter from reaching the focused
        ' control, and the sent Tab moves focus to the next control in tab order.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    ' Beginn mit dem Laden des Formulares
    Private Sub hp_grund_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' hinweistext 1
        Dim hinweis_text As String
        ' The help texts are set in code. The two Montage texts become the captions of the tabi_4
        ' options, and tabi_3_hinweis_1 warns that a 0 value disables that variant.
        hinweis_text = " Hinweis : Eine leere Zeile wird als Leerzeile mitgedruckt. "
        tabi_1_hinweis_1.Text = hinweis_text
        ' Hinweistext 2
        hinweis_text = "Hinweis : Dies ist ein freies Eingabefeld. Empfohlene Eingaben wären z.B. :  14 Tage, 2 Monate, 6 Wochen oder auch ein festes Datum "
        hinweis_text = hinweis_text & "welches jedoch NICHT vom Programm überwacht wird. Der Ausdruck erfolgt als kompletter Satz.  "
        tabi_1_hinweis_2.Text = hinweis_text
        ' Hinweistext Montage einzeln .. 
        hinweis_text = "Die Montagekosten werden einzeln ausgewiesen." & vbCr & vbCr
        hinweis_text = hinweis_text & "Beispiel : .. zum Komplettpreis von xx.xxx € zuzüglich Montagekosten in Höhe von xx.xxx €."
        tabi_4_p_1.Text = hinweis_text
        ' Hinweistext Montage im Gesamtpreis..   
        hinweis_text = "Die Montagekosten sind im Komplettpreis enthalten. " & vbCr & vbCr
        hinweis_text = hinweis_text & "Beispiel : .. zum Komplettpreis von xx.xxx,yy € inklusiv Montagekosten."
        tabi_4_p_2.Text = hinweis_text
        ' Hinweis Rabatt
        hinweis_text = "Bitte beachten Sie. :  " & vbCr
        hinweis_text = hinweis_text & "Ein Zuschlag-/ bzw. Rabattwert von 0 verhindert, das Sie diese Variante Ihren Kunden anbieten können "
        tabi_3_hinweis_1.Text = hinweis_text
        ' tabi_4 is taken off the tab strip. Its controls still exist, are still recorded and
        ' rescaled below, and their Montage choice is still read and saved.
        gr_tab.TabPages.Remove(tabi_4)
        tabi_5_text_dateipfad.BorderStyle = BorderStyle.None
        ' This is the base size that Resize divides by (Width / 690, Height / 630), so at this
        ' size every factor is exactly 1. These assignments raise Resize, but form_geladen is not
        ' yet "ja", so only the fixed buttons and the tab control are laid out.
        Me.Height = 630
        Me.Width = 690
        Dim control_existiert As Object
        Dim zaehler_i As Object
        ' The counter starts at 1 for each page and must follow exactly the same rules as the
        ' matching loop in Resize, or records are applied to the wrong controls.
        zaehler_i = 1
        For Each mein_control As Control In tabi_1.Controls
            control_existiert = False
            ' Only these types are recorded. Any other control type keeps its designer position
            ' and is not scaled.
            If TypeOf mein_control Is Button Then control_existiert = True
            If TypeOf mein_control Is Label Then control_existiert = True
            If TypeOf mein_control Is TextBox Then control_existiert = True
            If TypeOf mein_control Is CheckBox Then control_existiert = True
            If control_existiert = True Then
                m_Con_pos_1(zaehler_i).m_Top = mein_control.Top
                m_Con_pos_1(zaehler_i).m_Left = mein_control.Left
                m_Con_pos_1(zaehler_i).m_Height = mein_control.Height
                m_Con_pos_1(zaehler_i).m_Width = mein_control.Width
                m_Con_pos_1(zaehler_i).m_Font_hoch = mein_control.Font.Size
                m_Con_pos_1(zaehler_i).m_font_fett = mein_control.Font.Bold
            End If
            ' The counter advances for every control, recorded or not, so a record's index is the
            ' control's position in the Controls collection. For example, a panel at position 2
            ' leaves slot 2 empty, and the label after it uses slot 3.
            zaehler_i = zaehler_i + 1
        Next

        zaehler_i = 1
        For Each mein_control As Control In tabi_2.Controls
            control_existiert = False
            If TypeOf mein_control Is Button Then control_existiert = True
            If TypeOf mein_control Is Label Then control_existiert = True
            If TypeOf mein_control Is TextBox Then control_existiert = True
            If TypeOf mein_control Is CheckBox Then control_existiert = True
            If control_existiert = True Then
                m_Con_pos_2(zaehler_i).m_Top = mein_control.Top
                m_Con_pos_2(zaehler_i).m_Left = mein_control.Left
                m_Con_pos_2(zaehler_i).m_Height = mein_control.Height
                m_Con_pos_2(zaehler_i).m_Width = mein_control.Width
                m_Con_pos_2(zaehler_i).m_Font_hoch = mein_control.Font.Size
                m_Con_pos_2(zaehler_i).m_font_fett = mein_control.Font.Bold
            End If
            zaehler_i = zaehler_i + 1
        Next

        zaehler_i = 1
        ' Same snapshot for tabi_3, using m_Con_pos_3 and the same filter.
        For Each mein_control As Control In tabi_3.Controls
            control_existiert = False
            If TypeOf mein_control Is Button Then control_existiert = True
            If TypeOf mein_control Is Label Then control_existiert = True
            If TypeOf mein_control Is TextBox Then control_existiert = True
            If TypeOf mein_control Is CheckBox Then control_existiert = True
            If control_existiert = True Then
                m_Con_pos_3(zaehler_i).m_Top = mein_control.Top
                m_Con_pos_3(zaehler_i).m_Left = mein_control.Left
                m_Con_pos_3(zaehler_i).m_Height = mein_control.Height
                m_Con_pos_3(zaehler_i).m_Width = mein_control.Width
                m_Con_pos_3(zaehler_i).m_Font_hoch = mein_control.Font.Size
                m_Con_pos_3(zaehler_i).m_font_fett = mein_control.Font.Bold
            End If
            zaehler_i = zaehler_i + 1
        Next

        zaehler_i = 1
        ' tabi_4 is recorded even though it was removed from gr_tab above, because its controls
        ' are still reachable through the field.
        For Each mein_control As Control In tabi_4.Controls
            control_existiert = False
            If TypeOf mein_control Is Button Then control_existiert = True
            If TypeOf mein_control Is Label Then control_existiert = True
            If TypeOf mein_control Is TextBox Then control_existiert = True
            If TypeOf mein_control Is CheckBox Then control_existiert = True
            If control_existiert = True Then
                m_Con_pos_4(zaehler_i).m_Top = mein_control.Top
                m_Con_pos_4(zaehler_i).m_Left = mein_control.Left
                m_Con_pos_4(zaehler_i).m_Height = mein_control.Height
                m_Con_pos_4(zaehler_i).m_Width = mein_control.Width
                m_Con_pos_4(zaehler_i).m_Font_hoch = mein_control.Font.Size
                m_Con_pos_4(zaehler_i).m_font_fett = mein_control.Font.Bold
            End If
            zaehler_i = zaehler_i + 1
        Next

        zaehler_i = 1
        For Each mein_control As Control In tabi_5.Controls
            control_existiert = False
            If TypeOf mein_control Is Button Then control_existiert = True
            If TypeOf mein_control Is Label Then control_existiert = True
            If TypeOf mein_control Is TextBox Then control_existiert = True
            If TypeOf mein_control Is CheckBox Then control_existiert = True
            ' PictureBox is added only for tabi_5, so the logo preview scales with the form.
            ' Resize uses the same extra type for this page.
            If TypeOf mein_control Is PictureBox Then control_existiert = True
            If control_existiert = True Then
                m_Con_pos_5(zaehler_i).m_Top = mein_control.Top
                m_Con_pos_5(zaehler_i).m_Left = mein_control.Left
                m_Con_pos_5(zaehler_i).m_Height = mein_control.Height
                m_Con_pos_5(zaehler_i).m_Width = mein_control.Width
                m_Con_pos_5(zaehler_i).m_Font_hoch = mein_control.Font.Size
                m_Con_pos_5(zaehler_i).m_font_fett = mein_control.Font.Bold
            End If
            zaehler_i = zaehler_i + 1
        Next

        ' Set only after all five pages are recorded. From here on, Resize trusts the arrays.
        form_geladen = "ja"
    End Sub
    Private Sub hp_6_b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_6_b_save.Click
        ' werte prüfen ... 
        Dim pruefstring As String
        ' The logo fields are checked only when a logo path is set. With no path, any values are
        ' saved unchecked.
        If Len(tabi_5_text_dateipfad.Text) > 0 Then
            pruefstring = ""
            ' Val returns 0 for empty or non-numeric text, so "", "abc" and "0" all fail here. Val
            ' reads a period as the decimal separator, which is why the key handlers turn commas
            ' into periods.
            If Val(Trim(tabi_5_wert_logo_breit.Text)) = 0 Then
                pruefstring = "kein Eingabe der Breite des Logos"
            End If
            ' Each failing check overwrites pruefstring, so only the message of the last failing
            ' check is shown. For example, if both width and top are missing, the position message
            ' appears.
            If Val(Trim(tabi_5_wert_logo_hoch.Text)) = 0 Then
                pruefstring = "kein Eingabe der Höhe des Logos"
            End If
            If Val(Trim(tabi_5_wert_vonlinks.Text)) = 0 Then
                pruefstring = "kein Eingabe der Position des Logos"
            End If
            If Val(Trim(tabi_5_wert_vonoben.Text)) = 0 Then
                pruefstring = "kein Eingabe der Position des Logos"
            End If
            ' The position from the left plus the logo width must not exceed the paper width of
            ' 20.9 cm. Example: 4 + 17 = 21 is rejected, while 3 + 17 = 20 passes.
            If Val(Trim(tabi_5_wert_vonlinks.Text)) + Val(tabi_5_wert_logo_breit.Text) > 20.9 Then
                pruefstring = "Wert : (von links) + (Breite des Logos) ist grösser Papierbreite (20.9 cm)"
            End If
            ' Any failure shows the message and leaves before a single value is written, so
            ' grund.dat keeps its previous contents.
            If Len(pruefstring) > 0 Then
                pruefstring = pruefstring & vbCr & vbCr & "Daten wurden NICHT gespeichert"
                MsgBox(pruefstring, vbCritical, "Fehler bei den Angaben")
                Exit Sub
            End If
        End If
        ' The values go into grund.dat under section and key names that
        ' hp_grund_einstellungen_lesen reads back with the same strings.
        my_ini_schreiben("grund.dat", "Absender", "zeile_1", tabi_1_absender_1.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_2", tabi_1_absender_2.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_3", tabi_1_absender_3.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_4", tabi_1_absender_4.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_5", tabi_1_absender_5.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_6", tabi_1_absender_6.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_7", tabi_1_absender_7.Text)
        ' Checkboxes are stored as "JA"/"NEIN". The read side compares in upper case, so "ja" also
        ' counts as checked.
        If tabi_1_k_absender_mitdrucken.Checked = True Then
            my_ini_schreiben("grund.dat", "Absender", "drucken", "JA")
        Else
            my_ini_schreiben("grund.dat", "Absender", "drucken", "NEIN")
        End If
        If tabi_1_k_mini_Adresse_drucken.Checked = True Then
            my_ini_schreiben("grund.dat", "mini_absender", "drucken", "JA")
        Else
            my_ini_schreiben("grund.dat", "mini_absender", "drucken", "NEIN")
        End If
        my_ini_schreiben("grund.dat", "mini_absender", "text", tabi_1_wert_miniadresse.Text)
        ' Free text is stored unchanged. The hint above notes that the program does not check it.
        my_ini_schreiben("grund.dat", "Angebot", "Zeitraum", tabi_1_wert_gilt_bis.Text)
        my_ini_schreiben("grund.dat", "Optionen", "speicherpfad_talteria", tabi_2_e_pfad.Text)
        my_ini_schreiben("grund.dat", "Optionen", "Mwst", tabi_2_wert_mwst.Text)
        ' An empty Rabatt or Zuschlag field is replaced by 0 in the control itself before saving,
        ' so "0" is stored. Per the tabi_3 hint, a 0 value disables that variant.
        If Len(Trim(tabi_3_wert_rabatt.Text)) = 0 Then tabi_3_wert_rabatt.Text = 0
        If Len(Trim(tabi_3_wert_zuschlag.Text)) = 0 Then tabi_3_wert_zuschlag.Text = 0
        my_ini_schreiben("grund.dat", "rabatt", "Rabatt_luft", tabi_3_wert_rabatt.Text)
        my_ini_schreiben("grund.dat", "zuschlag", "zuschlag_luft", tabi_3_wert_zuschlag.Text)

        ' The key is written only when one of the two options is checked. If neither is checked,
        ' the previous stored value stays.
        If tabi_4_p_1.Checked = True Then
            my_ini_schreiben("grund.dat", "Montage", "ausweisen", "JA")
        End If
        If tabi_4_p_2.Checked = True Then
            my_ini_schreiben("grund.dat", "Montage", "ausweisen", "NEIN")
        End If
        my_ini_schreiben("grund.dat", "Logo", "Breite", tabi_5_wert_logo_breit.Text)
        my_ini_schreiben("grund.dat", "Logo", "Hohe", tabi_5_wert_logo_hoch.Text)
        my_ini_schreiben("grund.dat", "Logo", "von_links", tabi_5_wert_vonlinks.Text)
        my_ini_schreiben("grund.dat", "Logo", "von_oben", tabi_5_wert_vonoben.Text)
        my_ini_schreiben("grund.dat", "Logo", "Pfad", tabi_5_text_dateipfad.Text)
        ' Each of the three modes writes its name and sets visibility on the hp form. Only Basic
        ' makes column 2 of hp.gg read-only, and only Profi shows the extra buttons and the menu
        ' entry.
        If tabi_6_p_1.Checked = True Then
            my_ini_schreiben("grund.dat", "optionen_luft", "Modus", "Basic")
            '.. die im Profi - Modus aktivierten knöpfe ausblenden 
            hp.hp_b_alle_bauteile.Visible = False
            hp.gg.Columns(2).ReadOnly = True
            hp.hp_b_extra_teile.Visible = False
            hp.hp_menu_lv_erstellen.Visible = False
            ' prg_modus is not declared here. It is set in lower case, while grund.dat stores the
            ' capitalized name.
            prg_modus = "basic"
        End If
        If tabi_6_p_2.Checked = True Then
            my_ini_schreiben("grund.dat", "optionen_luft", "Modus", "Luxus")
            '.. die im Profi - Modus aktivierten knöpfe ausblenden 
            hp.hp_b_alle_bauteile.Visible = False
            hp.gg.Columns(2).ReadOnly = False
            prg_modus = "luxus"
            hp.hp_b_extra_teile.Visible = False
            hp.hp_menu_lv_erstellen.Visible = False
        End If
        If tabi_6_p_3.Checked = True Then
            my_ini_schreiben("grund.dat", "optionen_luft", "Modus", "Profi")
            prg_modus = "profi"
            '.. die im Profi - Modus aktivierten knöpfe aktivieren  
            hp.hp_b_alle_bauteile.Visible = True
            hp.gg.Columns(2).ReadOnly = False
            hp.hp_b_extra_teile.Visible = True
            hp.hp_menu_lv_erstellen.Visible = True
        End If
        ' Saving both re-enables hp and hides this dialog. The form object and its control values
        ' stay alive for the next time it is shown.
        hp.Enabled = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Fills every control from grund.dat. Values missing from the file come back as whatever
    ''' my_ini_lesen returns, and the fallbacks below handle the empty case.
    ''' </summary>
    Public Sub hp_grund_einstellungen_lesen()
        Dim mein_text As String
        Dim variable_string As String
        tabi_1_absender_1.Text = my_ini_lesen("grund.dat", "Absender", "zeile_1")
        tabi_1_absender_2.Text = my_ini_lesen("grund.dat", "Absender", "zeile_2")
        tabi_1_absender_3.Text = my_ini_lesen("grund.dat", "Absender", "zeile_3")
        tabi_1_absender_4.Text = my_ini_lesen("grund.dat", "Absender", "zeile_4")
        tabi_1_absender_5.Text = my_ini_lesen("grund.dat", "Absender", "zeile_5")
        tabi_1_absender_6.Text = my_ini_lesen("grund.dat", "Absender", "zeile_6")
        tabi_1_absender_7.Text = my_ini_lesen("grund.dat", "Absender", "zeile_7")
        ' Only "JA", in any case, checks the box. Empty or any other text unchecks it.
        mein_text = my_ini_lesen("grund.dat", "Absender", "drucken")
        If UCase(mein_text) = "JA" Then
            tabi_1_k_absender_mitdrucken.Checked = True
        Else
            tabi_1_k_absender_mitdrucken.Checked = False
        End If
        mein_text = my_ini_lesen("grund.dat", "mini_absender", "drucken")
        If UCase(mein_text) = "JA" Then
            tabi_1_k_mini_Adresse_drucken.Checked = True
        Else
            tabi_1_k_mini_Adresse_drucken.Checked = False
        End If
        tabi_1_wert_miniadresse.Text = my_ini_lesen("grund.dat", "mini_absender", "text")
        tabi_1_wert_gilt_bis.Text = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")
        mein_text = my_ini_lesen("grund.dat", "Optionen", "speicherpfad_talteria")
        ' Path.Combine with a single argument returns that argument, so an empty stored path falls
        ' back to the application's startup folder.
        If mein_text = "" Then mein_text = System.IO.Path.Combine(Application.StartupPath)
        tabi_2_e_pfad.Text = mein_text
        tabi_2_wert_mwst.Text = my_ini_lesen("grund.dat", "Optionen", "Mwst")
        tabi_3_wert_rabatt.Text = my_ini_lesen("grund.dat", "rabatt", "rabatt_luft")
        tabi_3_wert_zuschlag.Text = my_ini_lesen("grund.dat", "zuschlag", "zuschlag_luft")
        mein_text = my_ini_lesen("grund.dat", "Montage", "ausweisen")
        ' Only "NEIN" selects the "included in price" option. Empty or any other value selects the
        ' separate Montage listing.
        If UCase(mein_text) = "NEIN" Then
            tabi_4_p_1.Checked = False
            tabi_4_p_2.Checked = True
        Else
            tabi_4_p_1.Checked = True
            tabi_4_p_2.Checked = False
        End If
        tabi_5_wert_logo_breit.Text = my_ini_lesen("grund.dat", "Logo", "Breite")
        tabi_5_wert_logo_hoch.Text = my_ini_lesen("grund.dat", "Logo", "Hohe")
        tabi_5_wert_vonlinks.Text = my_ini_lesen("grund.dat", "Logo", "von_links")
        tabi_5_wert_vonoben.Text = my_ini_lesen("grund.dat", "Logo", "von_oben")
        ' The path text is shown even when the file no longer exists. In that case the preview
        ' keeps whatever image it already had.
        variable_string = my_ini_lesen("grund.dat", "Logo", "Pfad")
        tabi_5_text_dateipfad.Text = variable_string
        ' grafik laden oder nicht 
        If My.Computer.FileSystem.FileExists(variable_string) = True Then
            ' grafik laden
            Dim altes_logo As System.Drawing.Image = Me.tabi_5_bild_logo.Image
            ' The new bitmap is assigned before the old image is disposed, so the PictureBox never
            ' holds a disposed image.
            Me.tabi_5_bild_logo.Image = New Bitmap(variable_string)
            If altes_logo IsNot Nothing Then altes_logo.Dispose()
        End If
        ' Wie arbeitet das Programm. ? Lieber Basic .. oder Luxus / Komfort oder gar Profi- Modus.  
        tabi_6_p_1.Checked = False
        ' All three options are cleared first. A stored value other than Basic, Luxus, Profi or
        ' empty therefore leaves none of them checked.
        tabi_6_p_2.Checked = False
        tabi_6_p_3.Checked = False
        variable_string = my_ini_lesen("grund.dat", "optionen_luft", "Modus")
        ' An empty value, such as a fresh grund.dat, defaults to Basic.
        If variable_string = "Basic" Or variable_string = "" Then
            tabi_6_p_1.Checked = True
        End If
        If variable_string = "Luxus" Then
            tabi_6_p_2.Checked = True
        End If
        If variable_string = "Profi" Then
            tabi_6_p_3.Checked = True
        End If
    End Sub

    Private Sub hp_gr_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_gr_weg.Click
        ' Nothing is written to grund.dat. Because the form is only hidden, edited but unsaved
        ' values stay in the controls until they are read from the file again.
        hp.Enabled = True
        Me.Visible = False
    End Sub

    '.. im Programm eine Menüauswahl getroffen wurde .. 
    Private Sub hp_grund_MenuComplete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MenuComplete

    End Sub

    Private Sub hp_grund_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ReleaseCapture()
    End Sub

    ''' <summary>
    ''' Rescales the form to its current size. The fixed buttons and tab control use hard-coded base
    ''' coordinates, and the page controls use the records from Load.
    ''' </summary>
    Private Sub hp_grund_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' This keeps a minimum of 640 x 480. The smallest factors are therefore about 0.93
        ' horizontally and 0.76 vertically.
        If Me.Height < 480 Then Me.Height = 480
        If Me.Width < 640 Then Me.Width = 640
        Dim faktor_x As Object
        Dim faktor_y As Object
        Dim control_existiert As Object
        Dim zaehler_i As Object
        ' Factors relative to the 690 x 630 base set in Load. For example, a 1035 x 630 window
        ' gives faktor_x 1.5 and faktor_y 1.0.
        faktor_x = (Me.Width / 690)
        faktor_y = (Me.Height / 630)
        Dim m_font, font_default As Object
        Dim vfont As Font
        ' Fonts follow the smaller factor so text never grows faster than the tighter dimension.
        ' In the 1035 x 630 example, faktor_y 1.0 wins, so m_font is 11 and font_default is 1.
        If (faktor_x > faktor_y) Then
            m_font = (11 * faktor_y)
            font_default = faktor_y
        Else
            m_font = (11 * faktor_x)
            font_default = faktor_x
        End If
        ' Int truncates before subtracting 1. For example, 11 gives size 10. At the 640 x 480
        ' minimum, 11 x 0.762 = 8.38 truncates to 8, so the size is 7.
        vfont = New Font("Arial", (Int(m_font) - 1), FontStyle.Bold)
        ' The two buttons and the tab control are placed from base coordinates written here, not
        ' from records. Their base positions can only be changed in this method.
        hp_gr_weg.Top = 565 * faktor_y
        hp_gr_weg.Left = 230 * faktor_x
        hp_gr_weg.Height = 34 * faktor_y
        hp_gr_weg.Width = 200 * faktor_x
        hp_gr_weg.Font = vfont
        hp_6_b_save.Top = 565 * faktor_y
        hp_6_b_save.Left = 472 * faktor_x
        hp_6_b_save.Height = 34 * faktor_y
        hp_6_b_save.Width = 200 * faktor_x
        hp_6_b_save.Font = vfont
        gr_tab.Top = 14 * faktor_y
        gr_tab.Left = 10 * faktor_x
        gr_tab.Height = 525 * faktor_y
        gr_tab.Width = 660 * faktor_x
        gr_tab.Font = vfont
        ' wann immer das formular nicht geladen ist ... 
        If form_geladen = "ja" Then
            ' The counter must start and advance exactly as in Load, so each control finds its own
            ' record by its position in Controls.
            zaehler_i = 1
            For Each mein_control As Control In tabi_1.Controls
                control_existiert = False
                If TypeOf mein_control Is Button Then control_existiert = True
                If TypeOf mein_control Is Label Then control_existiert = True
                If TypeOf mein_control Is TextBox Then control_existiert = True
                If TypeOf mein_control Is CheckBox Then control_existiert = True
                If control_existiert = True Then
                    ' Positions scale from the stored base, not from the current value, so
                    ' repeated resizes do not accumulate rounding. For example, a base Left of 100
                    ' at faktor_x 1.5 gives 150 each time.
                    mein_control.Left = m_Con_pos_1(zaehler_i).m_Left * faktor_x
                    mein_control.Top = m_Con_pos_1(zaehler_i).m_Top * faktor_y
                    mein_control.Width = m_Con_pos_1(zaehler_i).m_Width * faktor_x
                    mein_control.Height = m_Con_pos_1(zaehler_i).m_Height * faktor_y
                    If m_Con_pos_1(zaehler_i).m_font_fett = True Then
                        ' The font is rebuilt in Arial at the recorded size times font_default,
                        ' keeping only the bold flag. A 9 pt label at font_default 0.76 becomes
                        ' about 6.8 pt, and any other original font family or style is replaced.
                        mein_control.Font = New Font("Arial", (m_Con_pos_1(zaehler_i).m_Font_hoch * font_default), FontStyle.Bold)
                    Else
                        mein_control.Font = New Font("Arial", (m_Con_pos_1(zaehler_i).m_Font_hoch * font_default), FontStyle.Regular)
                    End If
                End If
                zaehler_i = zaehler_i + 1
            Next

            zaehler_i = 1
            ' Same rescaling for tabi_2 with m_Con_pos_2.
            For Each mein_control As Control In tabi_2.Controls
                control_existiert = False
                If TypeOf mein_control Is Button Then control_existiert = True
                If TypeOf mein_control Is Label Then control_existiert = True
                If TypeOf mein_control Is TextBox Then control_existiert = True
                If TypeOf mein_control Is CheckBox Then control_existiert = True
                If control_existiert = True Then
                    mein_control.Left = m_Con_pos_2(zaehler_i).m_Left * faktor_x
                    mein_control.Top = m_Con_pos_2(zaehler_i).m_Top * faktor_y
                    mein_control.Width = m_Con_pos_2(zaehler_i).m_Width * faktor_x
                    mein_control.Height = m_Con_pos_2(zaehler_i).m_Height * faktor_y
                    If m_Con_pos_2(zaehler_i).m_font_fett = True Then
                        mein_control.Font = New Font("Arial", (m_Con_pos_2(zaehler_i).m_Font_hoch * font_default), FontStyle.Bold)
                    Else
                        mein_control.Font = New Font("Arial", (m_Con_pos_2(zaehler_i).m_Font_hoch * font_default), FontStyle.Regular)
                    End If
                End If
                zaehler_i = zaehler_i + 1
            Next

            zaehler_i = 1
            ' Same rescaling for tabi_3 with m_Con_pos_3.
            For Each mein_control As Control In tabi_3.Controls
                control_existiert = False
                If TypeOf mein_control Is Button Then control_existiert = True
                If TypeOf mein_control Is Label Then control_existiert = True
                If TypeOf mein_control Is TextBox Then control_existiert = True
                If TypeOf mein_control Is CheckBox Then control_existiert = True
                If control_existiert = True Then
                    mein_control.Left = m_Con_pos_3(zaehler_i).m_Left * faktor_x
                    mein_control.Top = m_Con_pos_3(zaehler_i).m_Top * faktor_y
                    mein_control.Width = m_Con_pos_3(zaehler_i).m_Width * faktor_x
                    mein_control.Height = m_Con_pos_3(zaehler_i).m_Height * faktor_y
                    If m_Con_pos_3(zaehler_i).m_font_fett = True Then
                        mein_control.Font = New Font("Arial", (m_Con_pos_3(zaehler_i).m_Font_hoch * font_default), FontStyle.Bold)
                    Else
                        mein_control.Font = New Font("Arial", (m_Con_pos_3(zaehler_i).m_Font_hoch * font_default), FontStyle.Regular)
                    End If
                End If
                zaehler_i = zaehler_i + 1
            Next

            zaehler_i = 1
            ' tabi_4 is rescaled even though it is not on the tab strip, so its controls fit if
            ' the page is shown again.
            For Each mein_control As Control In tabi_4.Controls
                control_existiert = False
                If TypeOf mein_control Is Button Then control_existiert = True
                If TypeOf mein_control Is Label Then control_existiert = True
                If TypeOf mein_control Is TextBox Then control_existiert = True
                If TypeOf mein_control Is CheckBox Then control_existiert = True
                If control_existiert = True Then
                    mein_control.Left = m_Con_pos_4(zaehler_i).m_Left * faktor_x
                    mein_control.Top = m_Con_pos_4(zaehler_i).m_Top * faktor_y
                    mein_control.Width = m_Con_pos_4(zaehler_i).m_Width * faktor_x
                    mein_control.Height = m_Con_pos_4(zaehler_i).m_Height * faktor_y
                    If m_Con_pos_4(zaehler_i).m_font_fett = True Then
                        mein_control.Font = New Font("Arial", (m_Con_pos_4(zaehler_i).m_Font_hoch * font_default), FontStyle.Bold)
                    Else
                        mein_control.Font = New Font("Arial", (m_Con_pos_4(zaehler_i).m_Font_hoch * font_default), FontStyle.Regular)
                    End If
                End If
                zaehler_i = zaehler_i + 1
            Next

            zaehler_i = 1
            For Each mein_control As Control In tabi_5.Controls
                control_existiert = False
                If TypeOf mein_control Is Button Then control_existiert = True
                If TypeOf mein_control Is Label Then control_existiert = True
                If TypeOf mein_control Is TextBox Then control_existiert = True
                If TypeOf mein_control Is CheckBox Then control_existiert = True
                ' PictureBox is included here, as in Load, so the tabi_5 indexes keep matching the
                ' records taken there.
                If TypeOf mein_control Is PictureBox Then control_existiert = True
                If control_existiert = True Then
                    mein_control.Left = m_Con_pos_5(zaehler_i).m_Left * faktor_x
                    mein_control.Top = m_Con_pos_5(zaehler_i).m_Top * faktor_y
                    mein_control.Width = m_Con_pos_5(zaehler_i).m_Width * faktor_x
                    mein_control.Height = m_Con_pos_5(zaehler_i).m_Height * faktor_y
                    If m_Con_pos_5(zaehler_i).m_font_fett = True Then
                        mein_control.Font = New Font("Arial", (m_Con_pos_5(zaehler_i).m_Font_hoch * font_default), FontStyle.Bold)
                    Else
                        mein_control.Font = New Font("Arial", (m_Con_pos_5(zaehler_i).m_Font_hoch * font_default), FontStyle.Regular)
                    End If
                End If
                zaehler_i = zaehler_i + 1
            Next
        Else
            ' Form ist ausgeblendet ..  oder noch gar nicht eingeblendet. .. 
        End If
    End Sub

    Private Sub tabi_5_grafik_laden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_grafik_laden.Click
        Dim Datei_komplett As String
        ' The dialog offers only JPG and GIF files. The chosen full path goes into the read-only
        ' path box and is saved with the other settings.
        OpenFileDialog.InitialDirectory = Application.LocalUserAppDataPath
        OpenFileDialog.Filter = "JPG-Dateien|*.jpg|GIF-Dateien|*.gif"
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Datei_komplett = OpenFileDialog.FileName
            ' The preview and path change only if the file exists. A cancelled dialog leaves both
            ' untouched.
            If My.Computer.FileSystem.FileExists(Datei_komplett) = True Then
                tabi_5_text_dateipfad.Text = Datei_komplett
                Dim altes_logo As System.Drawing.Image = tabi_5_bild_logo.Image
                ' The old image is disposed only after the new bitmap is in place, as in
                ' hp_grund_einstellungen_lesen.
                tabi_5_bild_logo.Image = New Bitmap(Datei_komplett)
                If altes_logo IsNot Nothing Then altes_logo.Dispose()
            End If
        End If
    End Sub

    Private Sub tabi_5_text_dateipfad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tabi_5_text_dateipfad.KeyDown
        ' Every key is swallowed, so the path box can change only through the file dialog or
        ' tabi_5_no_grafik.
        e.SuppressKeyPress = True
    End Sub

    Private Sub tabi_5_text_dateipfad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_text_dateipfad.KeyPress
        ' Clears the character as well, so nothing can be typed into the path box even if KeyDown
        ' did not suppress it.
        e.KeyChar = Nothing
    End Sub

    Private Sub tabi_5_text_dateipfad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabi_5_text_dateipfad.TextChanged

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mein_string As String
        Dim mein_Writer As System.IO.StreamWriter = System.IO.File.CreateText("c:\papa.txt")
        mein_Writer.WriteLine("' hauptform")
        For Each mein_control As Control In tabi_5.Controls
            mein_string = mein_control.Name & ".top = " & Str(mein_control.Top) & "* faktor_y"
            mein_Writer.WriteLine(mein_string)
            mein_string = mein_control.Name & ".left = " & Str(mein_control.Left) & "* faktor_x"
            mein_Writer.WriteLine(mein_string)
            mein_string = mein_control.Name & ".Height = " & Str(mein_control.Height) & "* faktor_y"
            mein_Writer.WriteLine(mein_string)
            mein_string = mein_control.Name & ".Width = " & Str(mein_control.Width) & "* faktor_x"
            mein_Writer.WriteLine(mein_string)
            mein_string = mein_control.Name & ".font = vfont"
            mein_Writer.WriteLine(mein_string)
            mein_Writer.WriteLine("")
        Next
        mein_Writer.Close()
    End Sub

    ''' <summary>
    ''' Filters typing into the MwSt field so it holds a number in Val format: digits and backspace
    ''' pass, and at most one decimal point is allowed.
    ''' </summary>
    Private Sub tabi_2_wert_mwst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_2_wert_mwst.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_2_wert_mwst.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            ' Digits and backspace (Chr(8)) fall through with no action and are inserted normally.
            Case "0" To "9", Chr(8)
            ' A comma is turned into a period so that Val reads the decimal. For example, typing
            ' 19,5 gives "19.5". A comma is dropped once the text already has a period.
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    ' The null character replaces the key, so the TextBox inserts nothing.
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            ' A second period is dropped. InStr returns a position above 0, which counts as True
            ' here.
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            ' Every other key, including letters and minus, is dropped, so negative values cannot
            ' be typed.
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_2_wert_mwst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_2_wert_mwst.TextChanged

    End Sub

    Private Sub tabi_3_wert_rabatt_dw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same numeric filter for the Rabatt field, so an empty field or plain digits reach the save
    ''' check that replaces empty with 0.
    ''' </summary>
    Private Sub tabi_3_wert_rabatt_ew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_3_wert_rabatt.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_3_wert_rabatt.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            Case "0" To "9", Chr(8)
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_3_wert_rabatt_ew_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_3_wert_rabatt.TextChanged

    End Sub

    ''' <summary>
    ''' Same numeric filter for the Zuschlag field.
    ''' </summary>
    Private Sub tabi_3_wert_rabatt_wand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_3_wert_zuschlag.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_3_wert_zuschlag.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            Case "0" To "9", Chr(8)
            ' As in the other fields, a comma becomes a period unless a period is already present.
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Chr(8)
                Exit Sub
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    ''' <summary>
    ''' Same numeric filter for the logo's distance from the top, which the save check requires to
    ''' be non-zero.
    ''' </summary>
    Private Sub tabi_5_wert_vonoben_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_vonoben.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_5_wert_vonoben.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            Case "0" To "9", Chr(8)
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_vonoben_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_vonoben.TextChanged

    End Sub

    ''' <summary>
    ''' Same filter for the distance from the left. Together with the logo width, this value must
    ''' stay within 20.9 when saved.
    ''' </summary>
    Private Sub tabi_5_wert_vonlinks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_vonlinks.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_5_wert_vonlinks.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            Case "0" To "9", Chr(8)
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_vonlinks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_vonlinks.TextChanged

    End Sub

    ''' <summary>
    ''' Same filter for the logo height, which must be non-zero when a logo path is set.
    ''' </summary>
    Private Sub tabi_5_wert_logo_hoch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_logo_hoch.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_5_wert_logo_hoch.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            Case "0" To "9", Chr(8)
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_logo_hoch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_logo_hoch.TextChanged

    End Sub

    ''' <summary>
    ''' Same filter for the logo width. The save check adds it to the left distance, so 3 + 17 = 20
    ''' passes while 4 + 17 = 21 is rejected.
    ''' </summary>
    Private Sub tabi_5_wert_logo_breit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_logo_breit.KeyPress
        Dim Test1 As String
        Dim test2 As Object
        Test1 = tabi_5_wert_logo_breit.Text
        test2 = Convert.ToString(e.KeyChar)
        Select Case test2
            Case "0" To "9", Chr(8)
            Case "," ' Komma
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(&H2E)
                End If
            Case "."
                If InStr(Test1, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_logo_breit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_logo_breit.TextChanged

    End Sub

    Private Sub tabi_5_no_grafik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_no_grafik.Click
        ' Only the path is cleared, and the preview image stays. With an empty path, save skips
        ' the logo checks and stores an empty Pfad, which FileExists later rejects, so no logo is
        ' loaded.
        tabi_5_text_dateipfad.Text = ""
    End Sub

    Private Sub tabi_2_b_pfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_2_b_pfad.Click
        ' The folder is picked only through this dialog, because tabi_2_e_pfad swallows typed
        ' characters.
        Dim dlg As New FolderBrowserDialog()
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim selectedPath As String = dlg.SelectedPath
            ' The stored path is meant to end in a backslash. For example, "C:\Daten" becomes
            ' "C:\Daten\", while a selection that already ends in one, such as a drive root, is
            ' kept unchanged.
            If my_Right(selectedPath, 1) = "\" Then
                tabi_2_e_pfad.Text = selectedPath
            Else
                tabi_2_e_pfad.Text = selectedPath & "\"
            End If
        End If
    End Sub

    Private Sub tabi_2_e_pfad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_2_e_pfad.KeyPress
        ' Replacing every typed character with Nothing keeps the folder path editable only through
        ' tabi_2_b_pfad.
        e.KeyChar = Nothing
    End Sub
End Class
