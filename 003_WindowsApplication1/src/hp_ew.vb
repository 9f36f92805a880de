' Collects two dimension inputs (hp_ew_wert_mass_a and hp_ew_wert_mass_b), a total height in
' metres, a diameter and a system, then builds a parts list in the shared teile array from the
' preise table and hands it on to hp_5. Load records every control's design geometry in m_Con_pos,
' and Resize rescales from that record once form_geladen is "ja". Text changes on the dimension
' fields run schacht_testen, which rebuilds the diameter list and, together with the height
' handler, gates the calculate button through schacht_zu_klein. The calculate handler validates,
' queries, sets quantities by my_code and shows hp_erse, then switches to hp_5. Forms exchange
' position and visibility through the shared form_bewegen and form_anzeige_kill strings.
Option Compare Text

Imports System.Data.OleDb

Public Class hp_ew
    ''' <summary>
    ''' Slot i holds the control at 1-based position i in Me.Controls. Slot 0 is never written, so
    ''' the form can have at most 100 top-level controls. Load and Resize must walk Me.Controls in
    ''' the same order for the slots to line up.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType
    ''' <summary>
    ''' Stays empty until Load has filled m_Con_pos. Resize can fire during form initialisation,
    ''' before any positions have been recorded, and checks this flag to skip scaling until then.
    ''' </summary>
    Dim form_geladen As String
    ''' <summary>
    ''' Written by schacht_testen and read by the height TextChanged handler. Editing either the
    ''' dimensions or the height then produces the same enable state for the calculate button.
    ''' </summary>
    Dim schacht_zu_klein As Boolean
    ''' <summary>
    ''' The database file is resolved against the executable's folder, not the current working
    ''' directory.
    ''' </summary>
    Dim dbpath As String = System.IO.Path.Combine(Application.StartupPath, "preise_rennelia_kiss.mdb")
    ''' <summary>
    ''' One connection per form instance. It is opened and closed only around the query in the
    ''' calculate handler.
    ''' </summary>
    Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER ; Data Source=" & dbpath & ";")
    ''' <summary>
    ''' Snapshot of one control's design-time bounds, font size and bold flag, used as the fixed
    ''' base for every rescale.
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
    ''' Runs on every activation. Button styling is reapplied each time, but the system lists are
    ''' rebuilt only when another form has set form_anzeige_kill to "neu".
    ''' </summary>
    Private Sub hp_ew_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim f_art As String
        Dim hc As Object
        Dim i As Integer

        ' UCase makes the ini value case-insensitive, so "ja", "Ja" and "JA" all select flat
        ' buttons in farbe_system.
        f_art = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        ' hc is declared As Object, so FlatStyle and FlatAppearance are resolved late-bound. Only
        ' top-level controls are visited; buttons inside containers keep their style.
        For Each hc In Me.Controls
            If TypeOf hc Is Button Then
                If UCase(f_art) = "JA" Then
                    hc.FlatStyle = FlatStyle.Flat
                    hc.FlatAppearance.BorderColor = farbe_system
                    hc.FlatAppearance.BorderSize = 3
                    hc.FlatAppearance.CheckedBackColor = farbe_system
                    hc.FlatAppearance.MouseDownBackColor = farbe_system
                    hc.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    hc.FlatStyle = FlatStyle.Standard
                End If

            End If
        Next
        If form_anzeige_kill = "neu" Then
            hp_ew_l_system.Items.Clear()
            ' The dashed placeholder sits at index 0, so SelectedIndex 0 means no system chosen.
            ' The calculate handler rejects that index.
            hp_ew_l_system.Items.Add("---------------")
            ' Only slots 1 to 10 of abgasystem are scanned, and only entries whose system_art is
            ' "ew" are offered here.
            For i = 1 To 10
                If abgasystem(i).system_art = "ew" Then
                    hp_ew_l_system.Items.Add(abgasystem(i).system_name)
                End If
            Next
            hp_ew_l_system.SelectedIndex = 0

            ' hp_5's list is filled in the fixed slot order 5, 6, 1, 2, 3, 4 with no system_art
            ' filter, so its indices differ from this form's list.
            hp_5.hp_5_l_system.Items.Clear()
            hp_5.hp_5_l_system.Items.Add("---------------")

            hp_5.hp_5_l_system.Items.Add(abgasystem(5).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(6).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(1).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(2).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(3).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(4).system_name)

            hp_5.hp_5_l_system.SelectedIndex = 0

        End If

        ' Clearing the flag means later activations, for example returning from a dialog, keep the
        ' user's current selections.
        form_anzeige_kill = ""

    End Sub

    ''' <summary>
    ''' End terminates the whole application, not just this form.
    ''' </summary>
    Private Sub hp_ew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so Enter moves focus to the next control
    ''' instead of reaching the focused control.
    ''' </summary>
    Private Sub hp_ew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            System.Windows.Forms.SendKeys.Send(vbTab)
        End If
    End Sub

    Private Sub hp_ew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' RGB yields a Win32 colour integer, which FromWin32 converts into a Color.
        hp_ew_oben.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(255, 229, 74))
        Dim ctl As Control
        Dim i As Object
        Dim is_ok As Object

        ' i advances for every control, including skipped types. If the third control is a Panel,
        ' slot 3 stays empty and the fourth control still lands in slot 4, matching the numbering
        ' Resize uses.
        i = 1
        For Each ctl In Me.Controls
            is_ok = False
            If TypeOf (ctl) Is Button Then is_ok = True
            If TypeOf (ctl) Is Label Then is_ok = True
            If TypeOf (ctl) Is TextBox Then is_ok = True
            If TypeOf (ctl) Is CheckBox Then is_ok = True
            If TypeOf (ctl) Is PictureBox Then is_ok = True
            If TypeOf (ctl) Is ComboBox Then is_ok = True
            If is_ok = True Then
                m_Con_pos(i).m_Top = ctl.Top
                m_Con_pos(i).m_Left = ctl.Left
                m_Con_pos(i).m_Height = ctl.Height
                m_Con_pos(i).m_Width = ctl.Width
                m_Con_pos(i).m_Font_hoch = ctl.Font.Size
                m_Con_pos(i).m_font_fett = ctl.Font.Bold
            End If
            i = i + 1
        Next

        ' From here on, Resize may rescale, because every slot it reads has been filled.
        form_geladen = "ja"

        ' Each SelectedIndex assignment here can raise the list's SelectedIndexChanged handler.
        ' For hp_ew_l_system, that handler resets the erse flags and the T-piece list.
        hp_ew_l_2_reinigung.SelectedIndex = 0

        hp_ew_l_2_tstuck.SelectedIndex = 0

        hp_ew_l_system.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Scales against global_form_breit and global_form_hoch, the reference size the stored
    ''' positions belong to.
    ''' </summary>
    Private Sub hp_ew_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim faktor_x As Object
        Dim faktor_y As Object
        Dim ctl As Control
        Dim i As Object
        Dim is_ok As Object

        Dim new_width As Object
        Dim new_hoch As Object

        ' Minimized windows report a tiny size. Clamping it would change the restored size, and
        ' scaling to it would shrink every control.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Enforces a 640 x 480 minimum. Changing Height or Width here raises Resize again, and
        ' that nested call scales to the clamped size.
        If Me.Height < 480 Then Me.Height = 480
        If Me.Width < 640 Then Me.Width = 640

        ' Example: with a reference width of 800 and a current width of 1200, faktor_x is 1.5, and
        ' every stored Left and Width is multiplied by 1.5.
        faktor_x = Me.Width / global_form_breit
        faktor_y = Me.Height / global_form_hoch

        ' Fonts follow the smaller of the two factors so text fits in both directions. With
        ' faktor_x 1.5 and faktor_y 1.2, a 10 pt font becomes 12 pt.
        If faktor_x > faktor_y Then
            new_width = 11 * faktor_y
            new_hoch = faktor_y
        Else
            new_width = 11 * faktor_x
            new_hoch = faktor_x
        End If



        ' Bounds are always recomputed from the stored originals, never from current values, so
        ' repeated resizes do not accumulate rounding drift.
        If form_geladen = "ja" Then
            i = 1
            For Each ctl In Me.Controls
                is_ok = False
                If TypeOf (ctl) Is Button Then is_ok = True
                If TypeOf (ctl) Is Label Then is_ok = True
                If TypeOf (ctl) Is TextBox Then is_ok = True
                If TypeOf (ctl) Is CheckBox Then is_ok = True
                If TypeOf (ctl) Is PictureBox Then is_ok = True
                If TypeOf (ctl) Is ComboBox Then is_ok = True
                If is_ok = True Then
                    ' The products are Single or Object values converted to Integer on assignment,
                    ' so coordinates are rounded to whole pixels.
                    ctl.Left = m_Con_pos(i).m_Left * faktor_x
                    ctl.Top = m_Con_pos(i).m_Top * faktor_y
                    ctl.Width = m_Con_pos(i).m_Width * faktor_x
                    ctl.Height = m_Con_pos(i).m_Height * faktor_y
                    If m_Con_pos(i).m_font_fett = True Then
                        ' Every scaled control gets a new Arial font whatever its design font was;
                        ' only the bold flag is carried over.
                        ctl.Font = New Font("Arial", m_Con_pos(i).m_Font_hoch * new_hoch, FontStyle.Bold)
                    Else
                        ctl.Font = New Font("Arial", m_Con_pos(i).m_Font_hoch * new_hoch, FontStyle.Regular)
                    End If
                End If
                i = i + 1
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fires on both show and hide. It copies window state and bounds from hp_1 or hp_5 so the
    ''' swapped-in form appears where the previous one was. Any other form_bewegen value leaves the
    ''' geometry alone.
    ''' </summary>
    Private Sub hp_ew_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' test_button is shown only while the shared testmode flag is True.
        If testmode = True Then
            test_button.Visible = True
        Else
            test_button.Visible = False
        End If

        If form_bewegen = "vor" Then
            ' WindowState is copied before the bounds, so a maximised source makes this form
            ' maximised too.
            Me.WindowState = hp_1.WindowState
            Me.Top = hp_1.Top
            Me.Left = hp_1.Left
            Me.Height = hp_1.Height
            Me.Width = hp_1.Width
        End If

        If form_bewegen = "einwandig" Then
            Me.WindowState = hp_5.WindowState
            Me.Top = hp_5.Top
            Me.Left = hp_5.Left
            Me.Height = hp_5.Height
            Me.Width = hp_5.Width
        End If

    End Sub
 
    ''' <summary>
    ''' Derives the usable inner size from the two dimension fields and rebuilds the diameter list
    ''' to match. Example: 150 and 120 become 140 and 110; the smaller value, 110, passes the 90
    ''' check and offers 80 mm and 100 mm.
    ''' </summary>
    Sub schacht_testen()
        Dim schacht_1 As Object
        Dim schacht_2 As Object
        Dim schacht_x As Object

        schacht_1 = Val(Trim(hp_ew_wert_mass_a.Text))
        schacht_2 = Val(Trim(hp_ew_wert_mass_b.Text))
        ' Val returns 0 for empty or non-numeric text. The method then disables the diameter list
        ' and returns before touching schacht_zu_klein or the calculate button.
        If schacht_1 = 0 Or schacht_2 = 0 Then
            hp_ew_l_du.Enabled = False
            Exit Sub
        End If

        ' Ten is taken off each dimension before the smaller one is chosen.
        schacht_1 = schacht_1 - 10
        schacht_2 = schacht_2 - 10

        If schacht_1 < schacht_2 Then
            schacht_x = schacht_1
        Else
            schacht_x = schacht_2
        End If

        ' Example: a value of 95 leaves 85, which is below 90, so the message is shown and
        ' calculation is blocked whatever the height field holds.
        If schacht_x < 90 Then
            hp_ew_text_schacht_ok.Text = "Schachtmaß zu klein " & vbCr & "(mind. 90 mm). "
            hp_ew_text_schacht_ok.Visible = True
            hp_ew_b_rechnen.Enabled = False
            schacht_zu_klein = True
        Else
            hp_ew_text_schacht_ok.Visible = False
            schacht_zu_klein = False
            ' Even when the size is adequate, the button also needs a positive height, the same
            ' rule the height TextChanged handler applies.
            hp_ew_b_rechnen.Enabled = Val(Trim(hp_ew_wert_gesamthoch.Text)) > 0
        End If

        ' The list is rebuilt from scratch on each change. Resetting to index 0 at the end also
        ' fires the diameter handler, which clears the erse choices.
        hp_ew_l_du.Items.Clear()
        hp_ew_l_du.Items.Add("-------------")
        ' 80 mm is added whenever the reduced size is not negative, including values between 0 and
        ' 89. Below zero, only the placeholder remains and the list's enabled state is left as it
        ' was.
        If schacht_x >= 0 Then
            hp_ew_l_du.Items.Add("80 mm")
            hp_ew_l_du.Enabled = True
        End If

        ' Each larger diameter appears once the smaller reduced side reaches that nominal size. A
        ' value of 160 offers every entry up to 160 mm.
        If schacht_x >= 100 Then
            hp_ew_l_du.Items.Add("100 mm")
        End If

        If schacht_x >= 115 Then
            hp_ew_l_du.Items.Add("115 mm")
        End If

        If schacht_x >= 130 Then
            hp_ew_l_du.Items.Add("130 mm")
        End If

        If schacht_x >= 150 Then
            hp_ew_l_du.Items.Add("150 mm")
        End If

        If schacht_x >= 160 Then
            hp_ew_l_du.Items.Add("160 mm")
        End If

        If schacht_x >= 180 Then
            hp_ew_l_du.Items.Add("180 mm")
        End If


        If schacht_x >= 200 Then
            hp_ew_l_du.Items.Add("200 mm")
        End If

        If schacht_x >= 225 Then
            hp_ew_l_du.Items.Add("225 mm")
        End If

        If schacht_x >= 250 Then
            hp_ew_l_du.Items.Add("250 mm")
        End If


        hp_ew_l_du.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Signals "von_ew" through form_bewegen and returns to hp_1.
    ''' </summary>
    Private Sub hp_4_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ew_b_weg.Click
        form_bewegen = "von_ew"
        Me.Visible = False
        hp_1.Visible = True
    End Sub

    ''' <summary>
    ''' Validates the inputs, fills teile from the database, sets quantities by my_code, lets
    ''' hp_erse adjust the choice, then opens hp_5. Any failed check exits before the shared teile
    ''' array is touched.
    ''' </summary>
    Private Sub hp_4_b_rechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ew_b_rechnen.Click

        Dim da_sql As OleDbCommand
        Dim da_dataadapter As OleDbDataAdapter
        Dim da_dataset As System.Data.DataSet
        Dim da_datatable As System.Data.DataTable

        Dim dumm As String
        Dim test_text As Object

        Dim suchtext As String
        Dim rohr_auswahl As String

        Dim schacht_tiefe As Object
        Dim gesamthoch As Object
        Dim klemm_hoch As Object
        Dim knie_hoch As Object
        Dim t_hoch As Object
        Dim revision_hoch As Object
        Dim schueppe_hoch As Object

        Dim ein_stuetzen As Object

        Dim gesamt_teile As Object
        Dim zpos As Object

        Dim rest_dummy As Object
        Dim rohr_dummy As Object
        Dim text_dummy As String

        Dim akt_system_nr As Object
        Dim tstueck_anzahl As Object
        Dim f_breit_wert As Object
        Dim f_hoch_wert As Object

        Dim fehler_txt As String = "Berechnnung kann nicht durchgeführt werden." & Chr(13)
        Dim mail_text_1 As String = "Bitte wenden Sie sich an Ihren Außendienstmitarbeiter. "
        Dim meldung_txt As Object
        Dim meld_typ As String
        Dim error_total As Object
        Dim error_500 As Object
        Dim error_hinweis As Object

        meldung_txt = ""
        ' The field holds metres and the product is in millimetres. The KeyPress filter turns a
        ' comma into a dot, so "2,5" reaches Val as "2.5" and gives 2500.
        gesamthoch = Val(Trim(hp_ew_wert_gesamthoch.Text)) * 1000

        'Vollständigkeit prüfen und Eingabefelder überprüfen
        If gesamthoch <= 1999 Then
            meldung_txt = "Die Gesamthöhe ist kleiner  2 m. " & vbCr & vbCr & fehler_txt & vbCr
            error_total = True
        End If

        ' Accepted heights run from 2000 to 25000 mm. The two range checks cannot both be true, so
        ' only one message is shown.
        If gesamthoch > 25000 Then
            meldung_txt = "Dei maximale Höhe der Anlage beträgt 25 Meter. " & vbCr & vbCr & fehler_txt & vbCr
            error_total = True
        End If

        ' error_total starts as Nothing, and Nothing compares unequal to True, so only an explicit
        ' True stops here.
        If error_total = True Then
            ' Style 0 + 16 is an OK button with the critical icon.
            MsgBox(meldung_txt, 0 + 16, "Fehlerhafte Eingaben")
            Exit Sub
        End If


        ' Clears slots 1 to 100 of the shared teile array. rabatt_code, dichtring and klemmband
        ' are not reset here; they are overwritten for each slot the query fills.
        For i As Integer = 1 To 100
            teile(i).anzahl = 0
            teile(i).artikel_nr = ""
            teile(i).bezeichung = ""
            teile(i).bezeichung_1 = ""
            teile(i).bezeichung_2 = ""
            teile(i).bezeichung_3 = ""
            teile(i).bezeichung_4 = ""
            teile(i).bezeichung_5 = ""
            teile(i).e_preis = 0
            teile(i).g_preis = 0
            teile(i).my_code = ""
            teile(i).sort_nr = 0
            teile(i).bild = ""
            teile(i).hoch = 0
        Next

        ' Fixed section heights in millimetres. knie_hoch and t_hoch equal the heights later given
        ' to l-100 and l-50, so the length arithmetic matches those parts.
        klemm_hoch = 600
        revision_hoch = 300
        schueppe_hoch = 300

        schacht_tiefe = 200

        knie_hoch = 940
        t_hoch = 440
        rest_dummy = 190

        ' Takes the numeric part of the diameter text, for example "80" from "80 mm".
        rohr_auswahl = Trim(my_Left(hp_ew_l_du.Text, 3))
        akt_durchmesser = hp_ew_l_du.Text
        akt_system_du = hp_ew_l_du.Text


        ' Finds the abgasystem slot whose name matches the selection. With the placeholder
        ' selected nothing matches, but the index-0 check below exits before the slot is used for
        ' the query.
        For i As Integer = 1 To 10
            If abgasystem(i).system_name = hp_ew_l_system.Text Then akt_system_nr = i
        Next
        akt_system_code = akt_system_nr
        akt_system_z2 = "im Durchmesser " & akt_durchmesser

        error_500 = False

        fehler_txt = "Berechnnung kann nicht durchgeführt werden." & Chr(13)
        mail_text_1 = "Bitte wenden Sie sich an Ihren Außendienstmitarbeiter. "
        meldung_txt = ""
        error_500 = False
        error_hinweis = False

        ' When both lists are on their placeholder, the system message overwrites the diameter
        ' message and only that one is shown.
        If hp_ew_l_du.SelectedIndex = 0 Then
            meldung_txt = "Bitte wählen Sie Durchmesser des Abgasrohr aus." & vbCr & fehler_txt
            error_total = True
        End If

        If hp_ew_l_system.SelectedIndex = 0 Then
            meldung_txt = "Bitte wählen Sie das Abgassystem aus." & vbCr & fehler_txt
            error_total = True
        End If

        ' Heights from 2000 up to 3999 mm give only a warning; calculation continues after the
        ' message.
        If gesamthoch < 4000 And Not error_total = True Then
            meldung_txt = "Gesamthöhe ab Eintritt Schornstein ist kleiner 4 Meter" & vbCr & vbCr
            meldung_txt = meldung_txt + "Zum Betrieb der Anlage ist ein rechnerischer Nachweis zu erbringen !" + Chr(13)
            meldung_txt = meldung_txt + meld_typ
            error_500 = True
        End If

        If error_total = True Then
            MsgBox(meldung_txt, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")
            Exit Sub
        End If

        If error_500 = True Then
            MsgBox(meldung_txt, MsgBoxStyle.Exclamation, "Hinweis")
        End If

        ' Pads the diameter to three digits to match the du column: "80 mm" gives "080", and "100
        ' mm" gives "100".
        dumm = my_Right("00" & Trim(my_Left(hp_ew_l_du.Text, 3)), 3)

        ' OLE DB binds ? placeholders by position, not by name, so the two AddWithValue calls must
        ' stay in this order.
        suchtext = "SELECT * FROM preise where du = ? and systemcode = ?"
        ' The system's uberdruck flag decides whether rows flagged for overpressure or for
        ' underpressure are selected.
        If abgasystem(akt_system_nr).uberdruck = "j" Then
            suchtext = suchtext & " and uberdruck = 'j' "
        Else
            suchtext = suchtext & " and unterdruck = 'j' "
        End If

        suchtext = suchtext & " and schornstein = 'j'"

        ' Sorting by sort_nr fixes the order of the teile slots and therefore the order of the
        ' parts list.
        suchtext = suchtext & " order by sort_nr"
        da_sql = New OleDbCommand(suchtext, conn)
        da_sql.Parameters.AddWithValue("@du", dumm & "")
        da_sql.Parameters.AddWithValue("@systemcode", abgasystem(akt_system_nr).system_code & "")
        da_dataadapter = New OleDbDataAdapter(da_sql)
        da_dataset = New DataSet
        conn.Open()
        da_dataset.Clear()
        da_dataadapter.Fill(da_dataset, "preise")
        ' The table was filled as "preise". The lookup for "Preise" still finds it because
        ' DataTableCollection matches names case-insensitively when only one table matches.
        da_datatable = da_dataset.Tables("Preise")
        For Each da_datarow As DataRow In da_datatable.Rows

            ' Rows with a null, zero or negative price are skipped and never occupy a teile slot,
            ' so slot numbers count only priced rows.
            If DBNull.Value.Equals(da_datarow("preis")) Then
                test_text = 0
            Else
                test_text = da_datarow("preis")
            End If

            If test_text > 0 Then
                ' gesamt_teile starts as Nothing, so the first addition yields 1 and slots are
                ' filled from 1 upward.
                gesamt_teile = gesamt_teile + 1
                zpos = da_datarow("id")
                If DBNull.Value.Equals(da_datarow("Artikel_Nr")) Then
                    teile(gesamt_teile).artikel_nr = ""
                Else
                    teile(gesamt_teile).artikel_nr = Trim(da_datarow("Artikel_Nr"))
                End If
                ' Article numbers are stored upper-case, while my_code below is stored lower-case.
                ' Every later my_code comparison therefore uses lower-case literals.
                teile(gesamt_teile).artikel_nr = UCase(teile(gesamt_teile).artikel_nr)

                If DBNull.Value.Equals(da_datarow("bezeichnung_1")) Then
                    teile(gesamt_teile).bezeichung_1 = ""
                Else
                    teile(gesamt_teile).bezeichung_1 = Trim(da_datarow("bezeichnung_1"))
                End If

                If DBNull.Value.Equals(da_datarow("bezeichnung_2")) Then
                    teile(gesamt_teile).bezeichung_2 = ""
                Else
                    teile(gesamt_teile).bezeichung_2 = Trim(da_datarow("bezeichnung_2"))
                End If

                If DBNull.Value.Equals(da_datarow("bezeichnung_3")) Then
                    teile(gesamt_teile).bezeichung_3 = ""
                Else
                    teile(gesamt_teile).bezeichung_3 = Trim(da_datarow("bezeichnung_3"))
                End If

                ' Only the first two descriptions are trimmed together. The others, including the
                ' cleared bezeichung_4 and bezeichung_5, are joined with single spaces and leave
                ' trailing blanks.
                teile(gesamt_teile).bezeichung = Trim(teile(gesamt_teile).bezeichung_1 & " " & teile(gesamt_teile).bezeichung_2) & " " & teile(gesamt_teile).bezeichung_3 & " " & teile(gesamt_teile).bezeichung_4 & " " & teile(gesamt_teile).bezeichung_5

                teile(gesamt_teile).e_preis = test_text

                If DBNull.Value.Equals(da_datarow("my_code")) Then
                    teile(gesamt_teile).my_code = ""
                Else
                    teile(gesamt_teile).my_code = LCase(Trim(da_datarow("my_code")))
                End If

                If DBNull.Value.Equals(da_datarow("rabatt_code")) Then
                    teile(gesamt_teile).rabatt_code = ""
                Else
                    teile(gesamt_teile).rabatt_code = Trim(da_datarow("rabatt_code"))
                End If

                If DBNull.Value.Equals(da_datarow("Dichtung")) Then
                    teile(gesamt_teile).dichtring = ""
                Else
                    teile(gesamt_teile).dichtring = Trim(da_datarow("Dichtung"))
                End If
                If DBNull.Value.Equals(da_datarow("Klemmband")) Then
                    teile(gesamt_teile).klemmband = ""
                Else
                    teile(gesamt_teile).klemmband = Trim(da_datarow("Klemmband"))
                End If
                If DBNull.Value.Equals(da_datarow("Bild")) Then
                    teile(gesamt_teile).bild = ""
                Else
                    teile(gesamt_teile).bild = Trim(da_datarow("Bild"))
                End If

            End If

        Next
        conn.Close()
        ' anz_teile publishes the count of filled slots; every later loop runs from 1 to
        ' anz_teile.
        anz_teile = gesamt_teile

        '###########################################################
        '########################  Schacht Dreher  #################
        '#################  wird über my_code behoben
        '###########################################################
        ' Schornstein Schacht ka suchen und auf 80mm ändern
        rest_dummy = 0
        ' Sets the height each part contributes to the stack. "ma" counts as a part but adds no
        ' length, and rows with any other code keep height 0.
        For gesamt_teile = 1 To anz_teile
            If teile(gesamt_teile).my_code = "ka" Then teile(gesamt_teile).hoch = 80
            If teile(gesamt_teile).my_code = "ma" Then teile(gesamt_teile).hoch = 0
            If teile(gesamt_teile).my_code = "re" Then teile(gesamt_teile).hoch = 325
            'knie ist schon 80mm daher rechnung 1020-80 =940
            If teile(gesamt_teile).my_code = "l-100" Then teile(gesamt_teile).hoch = 940
            If teile(gesamt_teile).my_code = "l-50" Then teile(gesamt_teile).hoch = 440
            If teile(gesamt_teile).my_code = "l-25" Then teile(gesamt_teile).hoch = 190
            If teile(gesamt_teile).my_code = "ls-100" Then teile(gesamt_teile).hoch = 940
        Next

        ' These parts are needed once in every configuration.
        For gesamt_teile = 1 To anz_teile
            If teile(gesamt_teile).my_code = "ka" Then teile(gesamt_teile).anzahl = 1
            If teile(gesamt_teile).my_code = "ma" Then teile(gesamt_teile).anzahl = 1
            If teile(gesamt_teile).my_code = "re" Then teile(gesamt_teile).anzahl = 1
            If teile(gesamt_teile).my_code = "rt" Then teile(gesamt_teile).anzahl = 1
            If teile(gesamt_teile).my_code = "ls-100" Then teile(gesamt_teile).anzahl = 1
        Next

        '################## t stück only Unterdruck - System
        If hp_ew_l_system.SelectedIndex = 1 Then
            If hp_ew_l_2_tstuck.SelectedIndex = 1 Then
                tstueck_anzahl = 2
            Else
                tstueck_anzahl = 1
            End If
            For gesamt_teile = 1 To anz_teile
                If teile(gesamt_teile).my_code = "t-90" Then teile(gesamt_teile).anzahl = teile(gesamt_teile).anzahl + tstueck_anzahl
            Next
            For gesamt_teile = 1 To anz_teile
                If teile(gesamt_teile).my_code = "wf" Then teile(gesamt_teile).anzahl = teile(gesamt_teile).anzahl + tstueck_anzahl
            Next

        End If

        ' Index 2 sets b-87-t and wf to exactly one, replacing any earlier count rather than
        ' adding to it.
        If hp_ew_l_system.SelectedIndex = 2 Then
            For gesamt_teile = 1 To anz_teile
                If teile(gesamt_teile).my_code = "b-87-t" Then teile(gesamt_teile).anzahl = 1
            Next
            For gesamt_teile = 1 To anz_teile
                If teile(gesamt_teile).my_code = "wf" Then teile(gesamt_teile).anzahl = 1
            Next
        End If

        ' ######################## Reinigung
        If hp_ew_l_2_reinigung.SelectedIndex = 1 Then
            For gesamt_teile = 1 To anz_teile
                If teile(gesamt_teile).my_code = "re" Then teile(gesamt_teile).anzahl = teile(gesamt_teile).anzahl + 1
            Next
            For gesamt_teile = 1 To anz_teile
                If teile(gesamt_teile).my_code = "rt" Then teile(gesamt_teile).anzahl = teile(gesamt_teile).anzahl + 1
            Next
        End If

        ' Sums quantity times height over all counted parts. With ka (80), re (325) and ls-100
        ' (940) present once each, the total is 1345 mm; with the extra cleaning piece it is 1670
        ' mm.
        rohr_dummy = 0 ' Gesamte Rohr Länge
        For gesamt_teile = 1 To anz_teile
            If teile(gesamt_teile).anzahl > 0 Then
                rohr_dummy = rohr_dummy + (teile(gesamt_teile).anzahl * teile(gesamt_teile).hoch)
                text_dummy = teile(gesamt_teile).bezeichung & " - " & Str(teile(gesamt_teile).hoch)
            End If
        Next

        ' Fills the remaining height with full 940 mm sections. For 10000 mm and 1345 mm of fixed
        ' parts, 8655 / 940 gives 9 sections and leaves 195 mm.
        schacht_tiefe = Int((gesamthoch - rohr_dummy) / knie_hoch)
        rest_dummy = gesamthoch - rohr_dummy - (knie_hoch * schacht_tiefe)

        ' A remainder of 1 to 440 mm is covered by one l-50 piece. A remainder of exactly 0 needs
        ' nothing.
        If rest_dummy > 0 And rest_dummy <= t_hoch Then
            ein_stuetzen = 1
        Else
            ein_stuetzen = 0
        End If
 
        ' A remainder above 440 mm is rounded up with one more full section instead of a short
        ' piece. For example, 500 mm left gives one extra l-100 and no l-50.
        If rest_dummy > t_hoch Then
            schacht_tiefe = schacht_tiefe + 1
        End If


        ' The computed section count is added to every "l-100" row, on top of any count it already
        ' had.
        For gesamt_teile = 1 To anz_teile
            If teile(gesamt_teile).my_code = "l-100" Then
                teile(gesamt_teile).anzahl = teile(gesamt_teile).anzahl + schacht_tiefe
                rest_dummy = rest_dummy - (rohr_dummy * knie_hoch)
            End If
        Next
        For gesamt_teile = 1 To anz_teile
            If teile(gesamt_teile).my_code = "l-50" Then teile(gesamt_teile).anzahl = teile(gesamt_teile).anzahl + ein_stuetzen
        Next

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'delta temp +++++++++++
        For gesamt_teile = 1 To anz_teile
            ' The dh count is my_aufrunden(gesamthoch / 3000) minus one. Heights below 3000 mm,
            ' that is 2000 to 2999 after validation, get none.
            If teile(gesamt_teile).my_code = "dh" Then
                If gesamthoch < 3000 Then
                    teile(gesamt_teile).anzahl = 0
                Else
                    teile(gesamt_teile).anzahl = my_aufrunden((gesamthoch / 3000)) - 1
                End If


            End If
        Next

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'ansicht +++++++++++
        erse.control = "ew"

        erse.schornstein_du = dumm

        ' The dialog size is scaled against a 940 x 720 reference. At a width of 1880, hp_erse
        ' gets 675 x 2 = 1350.
        f_breit_wert = Me.Width / 940
        f_hoch_wert = Me.Height / 720
        hp_erse.Width = 675 * f_breit_wert
        hp_erse.Height = 425 * f_hoch_wert
        ' ShowDialog blocks until hp_erse closes, so erse.control is read only after the user has
        ' finished there.
        hp_erse.ShowDialog()

        If erse.control = "weg" Then Exit Sub

        hp_5.hp_5_oben_1.Text = hp_ew_oben.Text
        hp_5.hp_5_oben_1.BackColor = hp_ew_oben.BackColor
        ' The header wording follows the same index convention as the T-piece step: index 1 is
        ' treated as the underpressure system and any other index as overpressure.
        If hp_ew_l_system.SelectedIndex = 1 Then
            hp_5.hp_5_oben_2.Text = "als Unterdruck-System im Durchmesser " & hp_ew_l_du.Text
        Else
            hp_5.hp_5_oben_2.Text = "als Überdruck-System im Durchmesser " & hp_ew_l_du.Text
        End If

        hp_5.hp_5_oben_2.BackColor = hp_ew_oben.BackColor
        hp_5.hp_5_b_auswahl.Text = "Alle Bauteile"
        ' Hides this form before showing hp_5. hp_5 then fills its grid via in_gitter("neu") from
        ' the teile and anz_teile values set above.
        form_bewegen = "vor_ew"
        Me.Visible = False
        hp_5.Visible = True
        hp_5.in_gitter("neu")

    End Sub

    ''' <summary>
    ''' Opens hp_grund centred over this form and scaled against the 940 x 720 reference. ShowDialog
    ''' cannot be called on a form that is already visible, which is why Visible is cleared first.
    ''' </summary>
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        Dim faktor_x As Object
        Dim faktor_y As Object

        hp_grund.Visible = False
 
        faktor_x = Me.Width / 940
        faktor_y = Me.Height / 720
        ' Settings are loaded into hp_grund before it is sized and shown.
        hp_grund.hp_grund_einstellungen_lesen()

        hp_grund.Width = 690 * faktor_x
        hp_grund.Height = 630 * faktor_y
        hp_grund.Top = Me.Top + ((Me.Height / 2) - (hp_grund.Height / 2))
        hp_grund.Left = Me.Left + Me.Width / 2 - hp_grund.Width / 2

        hp_grund.ShowDialog()

    End Sub

 

    ''' <summary>
    ''' Ends the whole application, just like closing the form.
    ''' </summary>
    Private Sub hp_menu_ende_Click(ByVal sender As Object, ByVal e As EventArgs) Handles hp_menu_ende.Click
        End
    End Sub

    ''' <summary>
    ''' Writes each top-level control's current bounds to a text file, as lines multiplied by
    ''' faktor_x or faktor_y, with a font line and a blank line after each control.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim my_writefile As System.IO.StreamWriter
        Dim ctl As Control
        Dim t_aus As String

        my_writefile = System.IO.File.CreateText("c:\papa.txt")
        my_writefile.WriteLine("' hauptform")
        For Each ctl In Me.Controls
            t_aus = ctl.Name & ".top = " & Str(ctl.Top) & "* faktor_y"
            my_writefile.WriteLine(t_aus)

            t_aus = ctl.Name & ".left = " & Str(ctl.Left) & "* faktor_x"
            my_writefile.WriteLine(t_aus)

            t_aus = ctl.Name & ".Height = " & Str(ctl.Height) & "* faktor_y"
            my_writefile.WriteLine(t_aus)

            t_aus = ctl.Name & ".Width = " & Str(ctl.Width) & "* faktor_x"
            my_writefile.WriteLine(t_aus)

            t_aus = ctl.Name & ".font = vfont"
            my_writefile.WriteLine(t_aus)
            my_writefile.WriteLine("")
        Next

        my_writefile.Close()
    End Sub

    Private Sub hp_ew_wert_mass_a_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_ew_wert_mass_a.Enter
    End Sub

    ''' <summary>
    ''' Allows only digits, backspace and one decimal point. A comma is turned into a dot unless a
    ''' dot is already present; any other key is replaced with character 0 to drop it.
    ''' </summary>
    Private Sub hp_ew_wert_mass_a_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_ew_wert_mass_a.KeyPress

        Dim strNewValue As String
        Dim i As Object

        strNewValue = hp_ew_wert_mass_a.Text
        i = Convert.ToString(e.KeyChar)

        ' Control characters such as Ctrl+C also fall into Case Else and are dropped. Pasted text
        ' bypasses KeyPress entirely, which is why schacht_testen reads the field through Val.
        Select Case i
            Case "0" To "9", vbBack
            Case "," '*** Dieses Zeichen je nach System anpassen ***'
                ' InStr returns the match position, and any non-zero position counts as True,
                ' which blocks a second separator.
                If InStr(strNewValue, ".", CompareMethod.Text) Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(".") '*** Dieses Zeichen je nach System anpassen ***'
                End If
            Case "."
                If InStr(strNewValue, ".", CompareMethod.Text) Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub hp_ew_wert_mass_a_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_ew_wert_mass_a.LostFocus
    End Sub

    ''' <summary>
    ''' Same single-decimal filter as the other dimension field.
    ''' </summary>
    Private Sub hp_ew_wert_mass_b_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_ew_wert_mass_b.KeyPress

        Dim strNewValue As String
        Dim i As Object

        strNewValue = hp_ew_wert_mass_b.Text
        i = Convert.ToString(e.KeyChar)

        Select Case i
            Case "0" To "9", vbBack
            Case "," '*** Dieses Zeichen je nach System anpassen ***'
                If InStr(strNewValue, ".", CompareMethod.Text) Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(".") '*** Dieses Zeichen je nach System anpassen ***'
                End If
            Case "."
                If InStr(strNewValue, ".", CompareMethod.Text) Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select
    End Sub

    Private Sub hp_ew_wert_mass_b_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_ew_wert_mass_b.LostFocus
    End Sub

    ''' <summary>
    ''' A new diameter invalidates earlier hp_erse choices, so every erse selection flag returns to
    ''' "no" with empty text.
    ''' </summary>
    Private Sub hp_ew_l_du_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ew_l_du.SelectedIndexChanged

        erse.stutzen = "no"
        erse.stutzen_text = ""
        erse.wahl = "no"
        erse.wahl_text = ""
        erse.wand_500 = "no"
        erse.ew_dw = "no"

    End Sub

    ''' <summary>
    ''' Both dimension fields call schacht_testen on every text change, so the diameter list always
    ''' reflects the current pair.
    ''' </summary>
    Private Sub hp_ew_wert_mass_a_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_ew_wert_mass_a.TextChanged
        schacht_testen()
    End Sub

    ''' <summary>
    ''' Same filter as the dimension fields; the single dot lets the height be entered as fractional
    ''' metres.
    ''' </summary>
    Private Sub hp_ew_wert_gesamthoch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_ew_wert_gesamthoch.KeyPress
        Dim strNewValue As String
        Dim i As Object

        strNewValue = hp_ew_wert_gesamthoch.Text
        i = Convert.ToString(e.KeyChar)

        Select Case i
            Case "0" To "9", vbBack
            Case "," '*** Dieses Zeichen je nach System anpassen ***'
                If InStr(strNewValue, ".", CompareMethod.Text) Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(".") '*** Dieses Zeichen je nach System anpassen ***'
                End If
            Case "."
                If InStr(strNewValue, ".", CompareMethod.Text) Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select

    End Sub

    ''' <summary>
    ''' The height and the shaft check decide here. Any positive value enables the calculate
    ''' button unless the shaft is too small.
    ''' </summary>
    Private Sub hp_ew_wert_gesamthoch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_ew_wert_gesamthoch.TextChanged
        ' Val of an empty field is 0, so clearing the height disables the button.
        If Val(Trim(hp_ew_wert_gesamthoch.Text)) > 0 And Not schacht_zu_klein Then
            hp_ew_b_rechnen.Enabled = True
        Else
            hp_ew_b_rechnen.Enabled = False
        End If
    End Sub

    Private Sub hp_ew_wert_mass_b_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_ew_wert_mass_b.TextChanged
        schacht_testen()
    End Sub

    ''' <summary>
    ''' Fills sample inputs for testing. The two text assignments run schacht_testen: 150 leaves
    ''' 140, so the list offers 80 to 130 mm and index 1 selects 80 mm. A height of "10" means 10 m.
    ''' </summary>
    Private Sub test_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles test_button.Click
        hp_ew_wert_mass_a.Text = "150"
        hp_ew_wert_mass_b.Text = "150"
        hp_ew_wert_gesamthoch.Text = "10"
        hp_ew_l_du.SelectedIndex = 1
        hp_ew_l_system.SelectedIndex = 1

        ' Also fills the sample customer fields on hp_6.
        hp_6.hp_6_wert_name1.Text = "kunde_1"
        hp_6.hp_6_wert_name2.Text = "kunde_2"
        hp_6.hp_6_wert_plz.Text = "99999"
        hp_6.hp_6_wert_ort.Text = "orti"
        hp_6.hp_6_wert_strasse.Text = "streeti"
        hp_6.hp_6_wert_baui.Text = "baui"

    End Sub

    ''' <summary>
    ''' Re-runs schacht_testen so the diameter list and button state are recomputed.
    ''' </summary>
    Private Sub hp_ew_l_iso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        schacht_testen()

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then hides this form and lets hp_1 start a new quote.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click

        Dim dummm As String
        Dim antwort As Object


        dummm = "Damit verlieren Sie alle eingebenen Daten" & vbCr & vbCr & "Sind sie Sicher ?"
        antwort = MsgBox(dummm, vbYesNo, "Frage")
        If antwort = vbYes Then
            Me.Visible = False
            hp_1.neues_angebot()

        End If
    End Sub

    Private Sub hp_ew_k_re_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' For the matching system, the T-piece choice is hidden when uberdruck is "j" and shown
    ''' otherwise, and it is reset to index 0 either way. The erse flags are reset just as on a
    ''' diameter change.
    ''' </summary>
    Private Sub hp_ew_l_system_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ew_l_system.SelectedIndexChanged

        Dim i As Integer

        For i = 1 To 10
            If abgasystem(i).system_name = hp_ew_l_system.Text Then
                If abgasystem(i).uberdruck = "j" Then
                    hp_ew_l_2_tstuck.Visible = False
                    hp_ew_text_2_tstuck.Visible = False
                    hp_ew_l_2_tstuck.SelectedIndex = 0
                Else
                    hp_ew_l_2_tstuck.Visible = True
                    hp_ew_text_2_tstuck.Visible = True
                    hp_ew_l_2_tstuck.SelectedIndex = 0

                End If

            End If
        Next

        erse.stutzen = "no"
        erse.stutzen_text = ""
        erse.wahl = "no"
        erse.wahl_text = ""
        erse.wand_500 = "no"
        erse.ew_dw = "no"
    End Sub

End Class
