' Settings form that loads and saves sender lines, a small sender line, an offer period text and
' logo placement values through my_ini_lesen and my_ini_schreiben under "grund.dat". On Load it
' records each child control's design geometry and font for three tab pages. Resize scales those
' recorded values by the ratio of the current size to 690 x 630, but only after Load has set
' form_geladen. Numeric fields filter keystrokes so that Val can parse them later. Save checks the
' logo values first and hides the form only when no check fails.
Namespace hp
Public Class hp_grund

    ''' <summary>
    ''' One snapshot of a control's bounds, font size and bold flag, as read in Load; Resize
    ''' multiplies these by the scale factors.
    ''' </summary>
    Private Structure ControlPositionType ' Dimmt Structur
        Public m_Left As Single
        Public m_Top As Single
        Public m_Width As Single
        Public m_Height As Single
        Public m_Font_hoch As Single
        Public m_font_fett As Boolean
    End Structure

    ''' <summary>
    ''' Each array has slots 0 to 100, and filling starts at index 1, so a tab page can record at
    ''' most 100 controls; a 101st would index past the end.
    ''' </summary>
    Private m_Con_pos_0(100) As ControlPositionType
    Private m_Con_pos_1(100) As ControlPositionType
    Private m_Con_pos_2(100) As ControlPositionType
    Private m_Con_pos_3(100) As ControlPositionType
    Private m_Con_pos_4(100) As ControlPositionType
    Private m_Con_pos_5(100) As ControlPositionType

    ''' <summary>
    ''' Set to "ja" as the last step of Load; until then Resize skips the per-control layout because
    ''' the snapshot arrays are still empty.
    ''' </summary>
    Private form_geladen As String

    ''' <summary>
    ''' Turns Enter into a Tab keystroke so Enter moves focus to the next field; SuppressKeyPress
    ''' keeps the Enter from also reaching the focused control.
    ''' </summary>
    Private Sub hp_grund_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    ''' <summary>
    ''' Fills the hint labels, fixes the starting size and records every control's layout on three
    ''' tab pages for later scaling by Resize.
    ''' </summary>
    Private Sub hp_grund_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim txt As String
        Dim temp_var1
        Dim Cont_loop As Control

        txt = " Hinweis : Eine leere Zeile wird als Leerzeile mitgedruckt. "
        Me.tabi_1_hinweis_1.Text = txt
        txt = "Hinweis : Dies ist ein freies Eingabefeld. Empfohlene Eingaben wären z.B. :  14 Tage, 2 Monate, 6 Wochen oder auch ein festes Datum "
        txt = txt & "welches jedoch NICHT vom Programm überwacht wird. Der Ausdruck erfolgt als kompletter Satz.  "
        Me.tabi_1_hinweis_2.Text = txt

        ' The page leaves the tab strip, but its Controls collection stays intact, so it is still
        ' captured below and scaled in Resize.
        Me.gr_tab.TabPages.Remove(SurchargeTab)
        Me.tabi_5_text_dateipfad.BorderStyle = BorderStyle.None

        ' These match the 690 and 630 divisors in Resize, so the factors are 1 here. Setting the
        ' size raises Resize before form_geladen is set, so only the buttons and tab control move,
        ' and the tab children are captured at their design values.
        Me.Height = 630
        Me.Width = 690

        ' Das läuft für tab_1
        temp_var1 = 1
        ' Enumeration order gives the index; Resize walks the same collection in the same order
        ' with a counter that also starts at 1, which is what pairs each control with its own
        ' record.
        For Each Cont_loop In GeneralTab.Controls
            m_Con_pos_1(temp_var1).m_Top = Cont_loop.Top
            m_Con_pos_1(temp_var1).m_Left = Cont_loop.Left
            m_Con_pos_1(temp_var1).m_Height = Cont_loop.Height
            m_Con_pos_1(temp_var1).m_Width = Cont_loop.Width
            m_Con_pos_1(temp_var1).m_Font_hoch = Cont_loop.Font.Size
            m_Con_pos_1(temp_var1).m_font_fett = Cont_loop.Font.Bold
            temp_var1 += 1
        Next

        ' Das läuft für tab_2
        temp_var1 = 1
        For Each Cont_loop In SurchargeTab.Controls
            m_Con_pos_2(temp_var1).m_Top = Cont_loop.Top
            m_Con_pos_2(temp_var1).m_Left = Cont_loop.Left
            m_Con_pos_2(temp_var1).m_Height = Cont_loop.Height
            m_Con_pos_2(temp_var1).m_Width = Cont_loop.Width
            m_Con_pos_2(temp_var1).m_Font_hoch = Cont_loop.Font.Size
            m_Con_pos_2(temp_var1).m_font_fett = Cont_loop.Font.Bold
            temp_var1 += 1
        Next

        ' Das läuft für tab_5
        temp_var1 = 1
        For Each Cont_loop In LogoTab.Controls
            m_Con_pos_5(temp_var1).m_Top = Cont_loop.Top
            m_Con_pos_5(temp_var1).m_Left = Cont_loop.Left
            m_Con_pos_5(temp_var1).m_Height = Cont_loop.Height
            m_Con_pos_5(temp_var1).m_Width = Cont_loop.Width
            m_Con_pos_5(temp_var1).m_Font_hoch = Cont_loop.Font.Size
            m_Con_pos_5(temp_var1).m_font_fett = Cont_loop.Font.Bold
            temp_var1 += 1
        Next

        ' Set only after all three snapshots exist, so any later Resize can scale from them.
        form_geladen = "ja"
    End Sub

    ''' <summary>
    ''' Validates the logo fields when a logo path is set, then writes all fields to grund.dat and
    ''' hides the form.
    ''' </summary>
    Private Sub hp_6_b_save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles hp_6_b_save.Click
        Dim fehler_string As String

        ' With an empty path none of the logo checks run, so the logo values are saved as typed,
        ' even if empty.
        If Len(tabi_5_text_dateipfad.Text) > 0 Then
            fehler_string = ""
            ' Val returns 0 for empty or non-numeric text. Each failing check overwrites
            ' fehler_string, so only the last failure is reported: if both width and height are
            ' empty, the height message is shown.
            If Val(Trim(tabi_5_wert_logo_breit.Text)) = 0 Then
                fehler_string = "kein Eingabe der Breite des Logos"
            End If

            If Val(Trim(tabi_5_wert_logo_hoch.Text)) = 0 Then
                fehler_string = "kein Eingabe der Höhe des Logos"
            End If

            If Val(Trim(tabi_5_wert_vonlinks.Text)) = 0 Then
                fehler_string = "kein Eingabe der Position des Logos"
            End If

            If Val(Trim(tabi_5_wert_vonoben.Text)) = 0 Then
                fehler_string = "kein Eingabe der Position des Logos"
            End If

            ' The limit is the paper width of 20.9 cm that the message names. Example: von links 3
            ' plus Breite 18 gives 21 and is rejected, while 3 plus 17 gives 20 and is accepted.
            If (Val(Trim(tabi_5_wert_vonlinks.Text)) + Val(tabi_5_wert_logo_breit.Text)) > 20.9 Then
                fehler_string = "Wert : (von links) + (Breite des Logos) ist grösser Papierbreite (20.9 cm)"
            End If

            ' On any failure nothing is written and the form stays open for correction.
            If Len(fehler_string) > 0 Then
                fehler_string = fehler_string & vbCr & vbCr & _
                                "Daten wurden NICHT gespeichert"
                MsgBox(fehler_string, MsgBoxStyle.Critical, "Fehler bei den Angaben")
                Exit Sub
            End If
        End If

        ' Each value is stored under a section and key in grund.dat; hp_grund_einstellungen_lesen
        ' reads the same section and key names back.
        my_ini_schreiben("grund.dat", "Absender", "zeile_1", Me.tabi_1_absender_1.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_2", Me.tabi_1_absender_2.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_3", Me.tabi_1_absender_3.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_4", Me.tabi_1_absender_4.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_5", Me.tabi_1_absender_5.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_6", Me.tabi_1_absender_6.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_7", Me.tabi_1_absender_7.Text)
        ' Checkboxes are stored as the text JA or NEIN; the reader compares with UCase, so any
        ' casing of JA counts as checked.
        If Me.tabi_1_k_absender_mitdrucken.Checked Then
            my_ini_schreiben("grund.dat", "Absender", "drucken", "JA")
        Else
            my_ini_schreiben("grund.dat", "Absender", "drucken", "NEIN")
        End If

        If Me.tabi_1_k_mini_Adresse_drucken.Checked Then
            my_ini_schreiben("grund.dat", "mini_absender", "drucken", "JA")
        Else
            my_ini_schreiben("grund.dat", "mini_absender", "drucken", "NEIN")
        End If

        my_ini_schreiben("grund.dat", "mini_absender", "text", Me.tabi_1_wert_miniadresse.Text)
        my_ini_schreiben("grund.dat", "Angebot", "Zeitraum", Me.tabi_1_wert_gilt_bis.Text)

        my_ini_schreiben("grund.dat", "Logo", "Breite", Me.tabi_5_wert_logo_breit.Text)
        my_ini_schreiben("grund.dat", "Logo", "Hohe", Me.tabi_5_wert_logo_hoch.Text)
        my_ini_schreiben("grund.dat", "Logo", "von_links", Me.tabi_5_wert_vonlinks.Text)
        my_ini_schreiben("grund.dat", "Logo", "von_oben", Me.tabi_5_wert_vonoben.Text)
        my_ini_schreiben("grund.dat", "Logo", "Pfad", Me.tabi_5_text_dateipfad.Text)

        ' The form is hidden, not closed, so this instance and its control values persist for the
        ' next display.
        MainForm.Enabled = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Public loader that copies every stored value from grund.dat into the controls; it also fills
    ''' the Mwst field from the Optionen section and shows the logo image when its file exists.
    ''' </summary>
    Public Sub hp_grund_einstellungen_lesen()
        Me.tabi_1_absender_1.Text = my_ini_lesen("grund.dat", "Absender", "zeile_1")
        Me.tabi_1_absender_2.Text = my_ini_lesen("grund.dat", "Absender", "zeile_2")
        Me.tabi_1_absender_3.Text = my_ini_lesen("grund.dat", "Absender", "zeile_3")
        Me.tabi_1_absender_4.Text = my_ini_lesen("grund.dat", "Absender", "zeile_4")
        Me.tabi_1_absender_5.Text = my_ini_lesen("grund.dat", "Absender", "zeile_5")
        Me.tabi_1_absender_6.Text = my_ini_lesen("grund.dat", "Absender", "zeile_6")
        Me.tabi_1_absender_7.Text = my_ini_lesen("grund.dat", "Absender", "zeile_7")
        Dim temp_wert As String
        temp_wert = my_ini_lesen("grund.dat", "Absender", "drucken")
        ' Any value other than JA, including an empty one, leaves the box unchecked.
        If UCase(temp_wert) = "JA" Then
            Me.tabi_1_k_absender_mitdrucken.Checked = True
        Else
            Me.tabi_1_k_absender_mitdrucken.Checked = False
        End If

        temp_wert = my_ini_lesen("grund.dat", "mini_absender", "drucken")
        If UCase(temp_wert) = "JA" Then
            Me.tabi_1_k_mini_Adresse_drucken.Checked = True
        Else
            Me.tabi_1_k_mini_Adresse_drucken.Checked = False
        End If

        Me.tabi_1_wert_miniadresse.Text = my_ini_lesen("grund.dat", "mini_absender", "text")
        Me.tabi_1_wert_gilt_bis.Text = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")

        Me.tabi_2_wert_mwst.Text = my_ini_lesen("grund.dat", "Optionen", "Mwst")

        Me.tabi_5_wert_logo_breit.Text = my_ini_lesen("grund.dat", "Logo", "Breite")
        Me.tabi_5_wert_logo_hoch.Text = my_ini_lesen("grund.dat", "Logo", "Hohe")
        Me.tabi_5_wert_vonlinks.Text = my_ini_lesen("grund.dat", "Logo", "von_links")
        Me.tabi_5_wert_vonoben.Text = my_ini_lesen("grund.dat", "Logo", "von_oben")
        Dim temp_logo As String
        temp_logo = my_ini_lesen("grund.dat", "Logo", "Pfad")
        Me.tabi_5_text_dateipfad.Text = temp_logo
        ' When the stored path has no file, the path is still shown, and the picture box keeps
        ' whatever image it already held.
        If My.Computer.FileSystem.FileExists(temp_logo) Then
            Me.tabi_5_bild_logo.Image = New System.Drawing.Bitmap(temp_logo)
        End If
    End Sub

    ''' <summary>
    ''' Hides without saving. The edited values stay in the controls and appear at the next display,
    ''' unless hp_grund_einstellungen_lesen is called again first.
    ''' </summary>
    Private Sub hp_gr_weg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        MainForm.Enabled = True
        Me.Visible = False
    End Sub

    Private Sub hp_grund_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        ReleaseCapture()
    End Sub

    ''' <summary>
    ''' Scales the buttons, the tab control and every recorded child control in proportion to the
    ''' current form size against the 690 x 630 reference.
    ''' </summary>
    Private Sub hp_grund_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Dim Cont_loop As Control
        Dim temp_var1
        Dim temp_Var2
        Dim temp_zaehler
        Dim temp_font As System.Drawing.Font

        ' A minimized window is neither held at its minimum size nor laid out.
        If WindowState = FormWindowState.Minimized Then Exit Sub

        ' Begrenzung nach unten
        If Me.Height < 480 Then
            ' Enforces a minimum of 640 x 480. Assigning the size here raises Resize again, and
            ' that second pass runs the layout at the clamped size.
            Me.Height = 480
        End If

        If Me.Width < 640 Then
            Me.Width = 640
        End If
        Dim wert_breite As Double
        Dim wert_hoehe As Double
        ' Höhe und breite getrennt anpassen ???
        wert_breite = Me.Width / 690
        wert_hoehe = Me.Height / 630
        ' nur ein wert welcher wert ist kleiner ??????
        If wert_breite > wert_hoehe Then
            ' Fonts scale by the smaller factor, so text never grows faster than the tighter
            ' dimension. In the 1380 x 630 example the factor is 1 and temp_Var2 is 11.
            temp_Var2 = 11 * wert_hoehe ' Schrift
            temp_var1 = wert_hoehe
        Else
            temp_Var2 = 11 * wert_breite
            temp_var1 = wert_breite
        End If
        ' Int truncates before subtracting 1. The 11 from the example gives a 10 pt font. At the
        ' minimum 640 x 480 the factor is 480/630 ≈ 0.762, which gives 8.38, then 8, then 7 pt.
        temp_font = New System.Drawing.Font("Arial", Int(temp_Var2) - 1, FontStyle.Bold)

        ' Anpassung der Buttens
        Me.CancelButton.Top = 565 * wert_hoehe
        Me.CancelButton.Left = 230 * wert_breite
        Me.CancelButton.Height = 34 * wert_hoehe
        Me.CancelButton.Width = 200 * wert_breite
        Me.CancelButton.Font = temp_font

        Me.hp_6_b_save.Top = 565 * wert_hoehe
        Me.hp_6_b_save.Left = 472 * wert_breite
        Me.hp_6_b_save.Height = 34 * wert_hoehe
        Me.hp_6_b_save.Width = 200 * wert_breite
        Me.hp_6_b_save.Font = temp_font

        Me.gr_tab.Top = 14 * wert_hoehe
        Me.gr_tab.Left = 10 * wert_breite
        Me.gr_tab.Height = 525 * wert_hoehe
        Me.gr_tab.Width = 660 * wert_breite
        Me.gr_tab.Font = temp_font

        ' Bleibt hier
        Dim wert As Boolean
        ' Before Load has filled the arrays, the tab children would be scaled from zero values, so
        ' this block waits for the flag.
        If form_geladen = "ja" Then
            ' tab 1
            temp_zaehler = 1
            ' temp_zaehler advances for every control, including ones whose type is skipped, so it
            ' stays aligned with the index Load used.
            For Each Cont_loop In Me.GeneralTab.Controls
                wert = False
                If TypeOf (Cont_loop) Is Button Then wert = True
                If TypeOf (Cont_loop) Is Label Then wert = True
                If TypeOf (Cont_loop) Is TextBox Then wert = True
                If TypeOf (Cont_loop) Is CheckBox Then wert = True
                If wert = True Then
                    ' Positions come from the stored design values, not the current ones. For
                    ' example, a recorded Left of 100 at wert_breite 1.5 becomes 150.
                    Cont_loop.Left = Me.m_Con_pos_1(temp_zaehler).m_Left * wert_breite
                    Cont_loop.Top = Me.m_Con_pos_1(temp_zaehler).m_Top * wert_hoehe
                    Cont_loop.Width = Me.m_Con_pos_1(temp_zaehler).m_Width * wert_breite
                    Cont_loop.Height = Me.m_Con_pos_1(temp_zaehler).m_Height * wert_hoehe
                    If m_Con_pos_1(temp_zaehler).m_font_fett = True Then
                        ' The font family is always replaced with Arial; only the recorded size,
                        ' times the smaller factor, and the bold flag carry over.
                        Cont_loop.Font = New System.Drawing.Font("Arial", m_Con_pos_1(temp_zaehler).m_Font_hoch * temp_var1, FontStyle.Bold)
                    Else
                        Cont_loop.Font = New System.Drawing.Font("Arial", m_Con_pos_1(temp_zaehler).m_Font_hoch * temp_var1, FontStyle.Regular)
                    End If
                End If
                temp_zaehler += 1
            Next

            ' tab 2
            temp_zaehler = 1
            For Each Cont_loop In Me.SurchargeTab.Controls
                wert = False
                If TypeOf (Cont_loop) Is Button Then wert = True
                If TypeOf (Cont_loop) Is Label Then wert = True
                If TypeOf (Cont_loop) Is TextBox Then wert = True
                If TypeOf (Cont_loop) Is CheckBox Then wert = True
                If wert = True Then
                    Cont_loop.Left = Me.m_Con_pos_2(temp_zaehler).m_Left * wert_breite
                    Cont_loop.Top = Me.m_Con_pos_2(temp_zaehler).m_Top * wert_hoehe
                    Cont_loop.Width = Me.m_Con_pos_2(temp_zaehler).m_Width * wert_breite
                    Cont_loop.Height = Me.m_Con_pos_2(temp_zaehler).m_Height * wert_hoehe
                    If m_Con_pos_2(temp_zaehler).m_font_fett = True Then
                        Cont_loop.Font = New System.Drawing.Font("Arial", m_Con_pos_2(temp_zaehler).m_Font_hoch * temp_var1, FontStyle.Bold)
                    Else
                        Cont_loop.Font = New System.Drawing.Font("Arial", m_Con_pos_2(temp_zaehler).m_Font_hoch * temp_var1, FontStyle.Regular)
                    End If
                End If
                temp_zaehler += 1
            Next

            ' tab 5
            temp_zaehler = 1
            For Each Cont_loop In Me.LogoTab.Controls
                wert = False
                If TypeOf (Cont_loop) Is Button Then wert = True
                If TypeOf (Cont_loop) Is Label Then wert = True
                If TypeOf (Cont_loop) Is TextBox Then wert = True
                If TypeOf (Cont_loop) Is CheckBox Then wert = True
                ' The logo page also scales its picture box; the other pages leave picture boxes
                ' unscaled.
                If TypeOf (Cont_loop) Is PictureBox Then wert = True ' Sonderfall PictureBox
                If wert = True Then
                    Cont_loop.Left = Me.m_Con_pos_5(temp_zaehler).m_Left * wert_breite
                    Cont_loop.Top = Me.m_Con_pos_5(temp_zaehler).m_Top * wert_hoehe
                    Cont_loop.Width = Me.m_Con_pos_5(temp_zaehler).m_Width * wert_breite
                    Cont_loop.Height = Me.m_Con_pos_5(temp_zaehler).m_Height * wert_hoehe
                    If m_Con_pos_5(temp_zaehler).m_font_fett = True Then
                        Cont_loop.Font = New System.Drawing.Font("Arial", m_Con_pos_5(temp_zaehler).m_Font_hoch * temp_var1, FontStyle.Bold)
                    Else
                        Cont_loop.Font = New System.Drawing.Font("Arial", m_Con_pos_5(temp_zaehler).m_Font_hoch * temp_var1, FontStyle.Regular)
                    End If
                End If
                temp_zaehler += 1
            Next
        End If
    End Sub

    Private Sub tabi_5_grafik_laden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_grafik_laden.Click
        Dim bild_richtig As String

        ' The start folder and the JPG or GIF filter are set again before each opening of the
        ' dialog.
        Me.OpenFileDialog.InitialDirectory = Application.LocalUserAppDataPath
        Me.OpenFileDialog.Filter = "JPG-Dateien|*.jpg|GIF-Dateien|*.gif"
        ' Dialog öffnen und prüfen ob "Ok" gedrückt wurde
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            bild_richtig = OpenFileDialog.FileName

            If My.Computer.FileSystem.FileExists(bild_richtig) Then
                Me.tabi_5_text_dateipfad.Text = bild_richtig
                Dim alt_bild As System.Drawing.Image = Me.tabi_5_bild_logo.Image
                ' The file's bitmap is copied and then disposed by Using, so the picture box holds
                ' an in-memory copy rather than the bitmap opened from the file.
                Using temp_bild As New System.Drawing.Bitmap(bild_richtig)
                    Me.tabi_5_bild_logo.Image = New System.Drawing.Bitmap(temp_bild)
                End Using
                ' The previous image is disposed only after the picture box points at the new one,
                ' so the box never shows a disposed image.
                If alt_bild IsNot Nothing Then alt_bild.Dispose()
            End If
        End If
    End Sub

    Private Sub tabi_5_text_dateipfad_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles tabi_5_text_dateipfad.KeyDown
        ' Blocks all keys in the path box, so its text changes only through the file dialog or the
        ' clear button.
        e.SuppressKeyPress = True
    End Sub

    Private Sub tabi_5_text_dateipfad_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_5_text_dateipfad.KeyPress
        ' Also swallows the character event, so no typed character reaches the box.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub tabi_5_text_dateipfad_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_text_dateipfad.TextChanged
    End Sub

    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As EventArgs)
        Dim Cont_loop As Control
        Dim writer As System.IO.StreamWriter
        Dim out_Zeile As String
        ' Create or open a file for writing.
        writer = System.IO.File.CreateText("c:\papa.txt")
        writer.WriteLine("' hauptform")

        For Each Cont_loop In Me.LogoTab.Controls
            out_Zeile = Cont_loop.Name & ".top = " & Str(Cont_loop.Top) & "* faktor_y"
            writer.WriteLine(out_Zeile)
            out_Zeile = Cont_loop.Name & ".left = " & Str(Cont_loop.Left) & "* faktor_x"
            writer.WriteLine(out_Zeile)
            out_Zeile = Cont_loop.Name & ".Height = " & Str(Cont_loop.Height) & "* faktor_y"
            writer.WriteLine(out_Zeile)
            out_Zeile = Cont_loop.Name & ".Width = " & Str(Cont_loop.Width) & "* faktor_x"
            writer.WriteLine(out_Zeile)
            out_Zeile = Cont_loop.Name & ".font = vfont"
            writer.WriteLine(out_Zeile)
            writer.WriteLine("")
        Next
        ' Close `TextWriter` and underlying file stream.
        writer.Close()
    End Sub

    ''' <summary>
    ''' Lets through digits, backspace and at most one decimal point. A comma becomes '.', because
    ''' Val only reads '.' as the decimal separator. Typing ',' after "12" gives "12.", while a ','
    ''' or '.' after "12.5" is dropped.
    ''' </summary>
    Private Sub tabi_2_wert_mwst_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_2_wert_mwst.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_2_wert_mwst.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                ' InStr returns the 1-based position of the match, and any nonzero result counts
                ' as True.
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    ' Character 46 is '.', so the comma reaches the box as a point.
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_2_wert_mwst_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_2_wert_mwst.TextChanged
    End Sub

    Private Sub tabi_3_wert_rabatt_schacht_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Same keystroke filter as tabi_2_wert_mwst_KeyPress. It keeps this value parseable by Val for
    ''' the logo checks in hp_6_b_save_Click.
    ''' </summary>
    Private Sub tabi_5_wert_vonoben_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_5_wert_vonoben.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_5_wert_vonoben.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_vonoben_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_wert_vonoben.TextChanged
    End Sub

    ''' <summary>
    ''' Same keystroke filter. This value is added to the logo width in the 20.9 limit check, so a
    ''' comma typed here is stored as a point that Val can read.
    ''' </summary>
    Private Sub tabi_5_wert_vonlinks_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_5_wert_vonlinks.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_5_wert_vonlinks.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_vonlinks_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_wert_vonlinks.TextChanged
    End Sub

    ''' <summary>
    ''' Same keystroke filter; a zero or empty result fails the height check on save when a logo
    ''' path is set.
    ''' </summary>
    Private Sub tabi_5_wert_logo_hoch_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_5_wert_logo_hoch.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_5_wert_logo_hoch.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_logo_hoch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_wert_logo_hoch.TextChanged
    End Sub

    ''' <summary>
    ''' Same keystroke filter; this width is the second term of the paper width check.
    ''' </summary>
    Private Sub tabi_5_wert_logo_breit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_5_wert_logo_breit.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_5_wert_logo_breit.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub tabi_5_wert_logo_breit_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_wert_logo_breit.TextChanged
    End Sub

    ''' <summary>
    ''' Clears only the path, which also turns off the logo checks on save; the picture box keeps
    ''' its current image.
    ''' </summary>
    Private Sub tabi_5_no_grafik_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_5_no_grafik.Click
        Me.tabi_5_text_dateipfad.Text = ""
    End Sub

    ''' <summary>
    ''' Same keystroke filter as the other numeric fields: digits, backspace and one decimal point,
    ''' with a comma turned into '.'.
    ''' </summary>
    Private Sub tabi_3_wert_zuschlag_ew_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_3_wert_zuschlag_ew.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_3_wert_zuschlag_ew.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    ''' <summary>
    ''' Same keystroke filter, applied to this surcharge field.
    ''' </summary>
    Private Sub tabi_3_wert_zuschlag_dw_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tabi_3_wert_zuschlag_dw.KeyPress
        Dim aktuell_string As String
        Dim letzter_key As Object

        aktuell_string = Me.tabi_3_wert_zuschlag_dw.Text
        letzter_key = Convert.ToString(e.KeyChar)
        Select Case letzter_key
            Case "0" To "9", vbBack
            Case ","
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(aktuell_string, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub
End Class
End Namespace
