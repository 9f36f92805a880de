' Collects the measurements and choices for a double-walled outside chimney and turns them into a
' priced parts list. The calculation button validates the inputs, loads the matching priced parts
' from an Access database over OleDb, and counts quantities into the shared teile list and the
' b_teile table. It then runs the hp_erse dialog and hands over to hp_5. Much of the state is
' global and shared with the other forms: form_anzeige_kill decides whether Activated clears the
' inputs, form_bewegen tells each form where the user came from, and bauart and bodenmontage
' select the construction. Load must record the control geometry before Resize can scale it, and
' picking a system fills the diameter list. Option Compare Text makes every string comparison with
' = or Select Case case-insensitive.
Option Compare Text

''' <summary>
''' Some state lives here (the saved layout and the database connection); the rest is in globals
''' such as teile, b_teile, erse, abgasystem, bauart and bodenmontage.
''' </summary>
Public Class hp_4
    ''' <summary>
    ''' Geometry saved at load time, indexed by each control's position in Controls starting at 1.
    ''' Slot 0 is never written, so the 101-slot array covers up to 100 controls.
    ''' </summary>
    Private m_Con_pos(100) As ControlPositionType
    ' Store the arrays of control positions.
    Private Structure ControlPositionType
        Public m_Left As Single
        Public m_Top As Single
        Public m_Width As Single
        Public m_Height As Single
        Public m_Font_hoch As Single
        Public m_font_fett As Boolean
    End Structure
    'anzupassende variablen
    Dim form_geladen As String
    'datenbank-stuff
    Dim dbpath As String = System.IO.Path.Combine(Application.StartupPath, "preise_rennelia_kiss.mdb")
    ''' <summary>
    ''' One connection serves both queries of the calculation, which open and close it around each
    ''' fill.
    ''' </summary>
    Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Jet OLEDB:Database Password=DB_PASSWORD ; Data Source=" & dbpath & ";")

    ''' <summary>
    ''' Runs each time the form gains focus. The button style is re-read from grund.dat on every
    ''' run. The input reset happens only when another form has set form_anzeige_kill to "neu";
    ''' clearing the flag right away keeps later activations from wiping the user's entries.
    ''' </summary>
    Private Sub hp_4_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'button flach-modus?
        Dim buttonfarbe_her As String
        buttonfarbe_her = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        Dim Feld As Object
        For Each Feld In Controls
            If TypeOf (Feld) Is Button Then
                ' A buttonfarbe value of JA, in any case, gives flat buttons whose border and
                ' hover colours all use farbe_system. Any other value restores the standard look.
                ' Feld is an Object, so these properties are bound at run time.
                If UCase(buttonfarbe_her) = "JA" Then
                    Feld.FlatStyle = FlatStyle.Flat
                    Feld.FlatAppearance.BorderColor = farbe_system
                    Feld.FlatAppearance.BorderSize = 3
                    Feld.FlatAppearance.CheckedBackColor = farbe_system
                    Feld.FlatAppearance.MouseDownBackColor = farbe_system
                    Feld.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    Feld.FlatStyle = FlatStyle.Standard
                End If
            End If
        Next

        ' Fresh start: every combo goes back to its placeholder entry and the height fields are
        ' cleared. The descriptions and pictures on hp_5 are also cleared, so results of the
        ' previous calculation do not show.
        If form_anzeige_kill = "neu" Then
            'combos auffrischen
            hp_4_l_wandabstand.SelectedIndex = 0

            hp_4_l_dach.SelectedIndex = 0
            hp_4_l_system.SelectedIndex = 0
            hp_4_l_re.SelectedIndex = 0
            hp_4_l_system.SelectedIndex = 0
            hp_4_l_du.SelectedIndex = 0
            hp_4_l_versatz.SelectedIndex = 0

            hp_4_wert_boden.Text = ""
            hp_4_wert_h1.Text = ""
            hp_4_wert_h2.Text = ""
            hp_5.hp_5_a_beschreibung_vv.Text = ""
            hp_5.hp_5_a_beschreibung_s.Text = ""
            hp_5.bildbox.Visible = False
            hp_5.bildbox_vv.Visible = False

            ' The bracing choice from an earlier run is dropped; the calculation adds an abspann
            ' part only for a value above 0.
            abspannung = 0

            form_anzeige_kill = ""

            ' This list is rebuilt from abgasystem entries 1 to 10, keeping only dw systems. The
            ' hp_5 list instead gets a fixed order behind a separator: systems 5, 6, 1, 2, 3, 4.
            hp_4_l_system.Items.Clear()
            Dim index As Integer
            hp_5.hp_5_l_system.Items.Clear()
            hp_5.hp_5_l_system.Items.Add("---------------")
            hp_5.hp_5_l_system.Items.Add(abgasystem(5).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(6).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(1).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(2).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(3).system_name)
            hp_5.hp_5_l_system.Items.Add(abgasystem(4).system_name)

            ' The erse choices are cleared so hp_erse starts without selections from the last
            ' offer.
            erse.wand_500 = "no"
            erse.ew_dw = "no"
            erse.wahl = "no"
            erse.stutzen = "no"

            ' Both branches fill the system list the same way. They differ only in showing or
            ' hiding the floor height input B.
            If bodenmontage = "ja" Then
                hp_4_text_boden.Visible = True
                hp_4_einheit_boden.Visible = True
                hp_4_wert_boden.Visible = True
                hp_4_l_system.Items.Add("---------------")

                For index = 1 To 10
                    If abgasystem(index).system_art = "dw" Then
                        If bauart = "an_dach_vorbei" Then
                            ' For the offset construction, system 4 is left out of the list.
                            If index <> 4 Then
                                hp_4_l_system.Items.Add(abgasystem(index).system_name)
                            End If
                        Else
                            hp_4_l_system.Items.Add(abgasystem(index).system_name)
                        End If
                    End If
                Next
            Else
                hp_4_text_boden.Visible = False
                hp_4_einheit_boden.Visible = False
                hp_4_wert_boden.Visible = False
                hp_4_l_system.Items.Add("---------------")
                For index = 1 To 10
                    If abgasystem(index).system_art = "dw" Then
                        If bauart = "an_dach_vorbei" Then
                            If index <> 4 Then
                                hp_4_l_system.Items.Add(abgasystem(index).system_name)
                            End If
                        Else
                            hp_4_l_system.Items.Add(abgasystem(index).system_name)
                        End If
                    End If
                Next
            End If
            ' Selecting the separator fires hp_4_l_system_SelectedIndexChanged, which rebuilds the
            ' diameter list with only its placeholder.
            hp_4_l_system.SelectedIndex = 0
            hp_4_l_du.SelectedIndex = 0
        End If


        ' All six construction pictures and the roof and overhang inputs are hidden first. Then
        ' the ones matching bauart and bodenmontage are shown; a bauart other than the three
        ' handled here leaves them all hidden and the heading unchanged.
        hp_4_bild_normal_wand.Visible = False
        hp_4_bild_normal_boden.Visible = False
        hp_4_bild_dach_wand.Visible = False
        hp_4_bild_dach_boden.Visible = False
        hp_4_bild_versatz_wand.Visible = False
        hp_4_bild_versatz_boden.Visible = False
        hp_4_text_dach.Visible = False
        hp_4_l_dach.Visible = False
        hp_4_text_versatz.Visible = False
        hp_4_l_versatz.Visible = False

        If bauart = "normal" Then
            hp_4_1_a.Text = "Doppelwandiger Außenschornstein ohne Dachdurchführung"
            If bodenmontage = "nein" Then
                hp_4_bild_normal_wand.Visible = True
            Else
                hp_4_bild_normal_boden.Visible = True
                hp_4_1_a.Text = hp_4_1_a.Text & " (Bodenmontage)"
            End If
        End If

        If bauart = "durch_dach" Then
            hp_4_1_a.Text = "Doppelwandiger Außenschornstein mit Dachdurchführung"
            If bodenmontage = "nein" Then
                hp_4_bild_dach_wand.Visible = True
            Else
                hp_4_bild_dach_boden.Visible = True
                hp_4_1_a.Text = hp_4_1_a.Text & " (Bodenmontage)"
            End If
            ' The roof type combo appears only for the through-roof build, and the calculation
            ' requires a selection only while it is visible.
            hp_4_text_dach.Visible = True
            hp_4_l_dach.Visible = True

        End If

        If bauart = "an_dach_vorbei" Then
            hp_4_1_a.Text = "Doppelwandiger Außenschornstein mit Versatz"
            If bodenmontage = "nein" Then
                hp_4_bild_versatz_wand.Visible = True
            Else
                hp_4_bild_versatz_boden.Visible = True
                hp_4_1_a.Text = hp_4_1_a.Text & " (Bodenmontage)"
            End If
            ' The overhang combo appears only for the offset build. Its selection picks the offset
            ' length and the extra parts.
            hp_4_text_versatz.Visible = True
            hp_4_l_versatz.Visible = True

        End If
    End Sub

    Private Sub hp_4_BackgroundImageLayoutChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackgroundImageLayoutChanged

    End Sub

    Private Sub hp_4_CausesValidationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CausesValidationChanged

    End Sub

    Private Sub hp_4_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
    End Sub

    ''' <summary>
    ''' End stops the whole application, so closing this window quits the program.
    ''' </summary>
    Private Sub hp_4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, which moves focus to the next control.
    ''' </summary>
    Private Sub hp_4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    ''' <summary>
    ''' Resets the combos, writes the input labels, and stacks all six construction pictures in one
    ''' frame, since only one shows at a time. The roof and overhang inputs share one spot in the
    ''' same way. Last, it records the geometry that Resize scales from.
    ''' </summary>
    Private Sub hp_4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'anschlagen combos
        'form parameter

        hp_4_l_dach.SelectedIndex = 0
        hp_4_l_system.SelectedIndex = 0
        hp_4_l_re.SelectedIndex = 0
        hp_4_l_du.SelectedIndex = 0
        hp_4_l_system.SelectedIndex = 0
        hp_4_l_versatz.SelectedIndex = 0
        hp_4_l_haus.SelectedIndex = 0

        '---mit text alle teile der Seite verändern-----------------
        hp_4_text_boden.Text = "Höhe vom Boden bis zum Eintritt Schornstein : " & vbCr & " ( Maß B ) in Metern    "
        ' vbCr splits each label into a question line and a unit line.
        hp_4_text_h1.Text = "wirksame Höhe des Schornsteins : " & vbCr & " ( Maß H1 ) in Metern    "
        hp_4_text_h2.Text = "Höhe ab letzter Halterung : " & vbCr & " ( Maß H2 ) in Metern    "
        hp_4_text_wandabstand.Text = "Wandabstand (lichte Weite) der Anlage : " & vbCr & " ( Maß A ) in Millimeter    "
        hp_4_text_versatz.Text = "Länge des Dachüberstand (inkl. Dachrinne) : " & vbCr & " (Maß D ) in Millimeter    "


        ' All six pictures share one 300 x 422 frame at Left 12, Top 70.
        hp_4_bild_normal_wand.Top = 70
        hp_4_bild_normal_wand.Left = 12
        hp_4_bild_normal_wand.Width = 300
        hp_4_bild_normal_wand.Height = 422
        hp_4_bild_normal_boden.Top = 70
        hp_4_bild_normal_boden.Left = 12
        hp_4_bild_normal_boden.Width = 300
        hp_4_bild_normal_boden.Height = 422
        hp_4_bild_dach_wand.Top = 70
        hp_4_bild_dach_wand.Left = 12
        hp_4_bild_dach_wand.Width = 300
        hp_4_bild_dach_wand.Height = 422
        hp_4_bild_dach_boden.Top = 70
        hp_4_bild_dach_boden.Left = 12
        hp_4_bild_dach_boden.Width = 300
        hp_4_bild_dach_boden.Height = 422
        hp_4_bild_versatz_wand.Top = 70
        hp_4_bild_versatz_wand.Left = 12
        hp_4_bild_versatz_wand.Width = 300
        hp_4_bild_versatz_wand.Height = 422
        hp_4_bild_versatz_boden.Top = 70
        hp_4_bild_versatz_boden.Left = 12
        hp_4_bild_versatz_boden.Width = 300
        hp_4_bild_versatz_boden.Height = 422

        ' The overhang and roof inputs share a position; Activated shows at most one of the two
        ' pairs.
        hp_4_text_versatz.Top = 301
        hp_4_text_versatz.Left = 339
        hp_4_text_versatz.Width = 311
        hp_4_text_versatz.Height = 47
        hp_4_l_versatz.Top = 311
        hp_4_l_versatz.Left = 669
        hp_4_l_versatz.Width = 162
        hp_4_l_versatz.Height = 24

        hp_4_text_dach.Top = 301
        hp_4_text_dach.Left = 339
        hp_4_text_dach.Width = 311
        hp_4_text_dach.Height = 47
        hp_4_l_dach.Top = 311
        hp_4_l_dach.Left = 669
        hp_4_l_dach.Width = 162
        hp_4_l_dach.Height = 24

        '----------------------------------

        'Sichern Größe und Lage der Controls

        ' Store the control positions.

        Dim ctrl As Control
        ' i counts every control, stored kind or not, so it lines up with the counter in Resize as
        ' long as the Controls order stays the same. Slots of other control kinds stay zero.
        Dim i = 1
        Dim ist_control = False
        For Each ctrl In Controls
            ist_control = False
            If TypeOf (ctrl) Is Button Then ist_control = True
            If TypeOf (ctrl) Is Label Then ist_control = True
            If TypeOf (ctrl) Is TextBox Then ist_control = True
            If TypeOf (ctrl) Is CheckBox Then ist_control = True
            If TypeOf (ctrl) Is PictureBox Then ist_control = True
            If TypeOf (ctrl) Is ComboBox Then ist_control = True

            ' Only buttons, labels, text boxes, check boxes, picture boxes and combo boxes are
            ' saved and later scaled.
            If ist_control = True Then
                m_Con_pos(i).m_Top = ctrl.Top
                m_Con_pos(i).m_Left = ctrl.Left
                m_Con_pos(i).m_Height = ctrl.Height
                m_Con_pos(i).m_Width = ctrl.Width
                m_Con_pos(i).m_Font_hoch = ctrl.Font.Size
                m_Con_pos(i).m_font_fett = ctrl.Font.Bold
            End If
            i = i + 1
        Next ctrl
        ' Indicate the form has been loaded. 
        form_geladen = "ja"

    End Sub

    ''' <summary>
    ''' Scales every saved control to the current form size, keeping the form at 640 x 480 or
    ''' larger.
    ''' </summary>
    Private Sub hp_4_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Setting Height or Width here raises Resize again, and that second pass gets past these
        ' checks.
        If Me.Height < 480 Then Me.Height = 480
        If Me.Width < 640 Then Me.Width = 640

        ' Arrange the controls.
        Dim ratio_wide As Object
        Dim ratio_high As Object
        Dim ratio_font As Object
        Dim ratio_klein As Object
        ' The scale factors are relative to the reference size held in global_form_breit and
        ' global_form_hoch, against which the saved bounds are scaled.
        ratio_wide = Me.Width / global_form_breit
        ratio_high = Me.Height / global_form_hoch

        ' Fonts follow the smaller factor so text fits both ways. Example: factors of 2.0 wide and
        ' 1.5 high give ratio_klein 1.5, so a saved 9 pt font becomes Int(13.5) = 13 pt.
        If ratio_wide > ratio_high Then
            ratio_font = 11 * ratio_high
            ratio_klein = ratio_high
        Else
            ratio_font = 11 * ratio_wide
            ratio_klein = ratio_wide
        End If

        ' Position the controls.
        Dim ctrl As Control
        Dim i
        Dim x As Object
        If form_geladen = "ja" Then
            ' Position the controls.
            i = 1
            For Each ctrl In Controls
                x = False
                If TypeOf (ctrl) Is Button Then x = True
                If TypeOf (ctrl) Is Label Then x = True
                If TypeOf (ctrl) Is TextBox Then x = True
                If TypeOf (ctrl) Is CheckBox Then x = True
                If TypeOf (ctrl) Is PictureBox Then x = True
                If TypeOf (ctrl) Is ComboBox Then x = True
                If x = True Then
                    ' Each axis scales on its own, so controls keep their relative place but
                    ' stretch with the form's aspect ratio. Example: a saved Left of 100 at factor
                    ' 2.0 becomes 200.
                    ctrl.Left = m_Con_pos(i).m_Left * ratio_wide
                    ctrl.Top = m_Con_pos(i).m_Top * ratio_high
                    ctrl.Width = m_Con_pos(i).m_Width * ratio_wide
                    ctrl.Height = m_Con_pos(i).m_Height * ratio_high
                    If m_Con_pos(i).m_font_fett = True Then
                        ' Fonts are rebuilt as Arial whatever the design-time family; only size
                        ' and boldness carry over. Int drops the fraction of the scaled size.
                        ctrl.Font = New System.Drawing.Font("Arial", Int(m_Con_pos(i).m_Font_hoch * ratio_klein), System.Drawing.FontStyle.Bold)
                    Else
                        ctrl.Font = New System.Drawing.Font("Arial", Int(m_Con_pos(i).m_Font_hoch * ratio_klein), System.Drawing.FontStyle.Regular)

                    End If
                End If
                i = i + 1

            Next ctrl
        End If
    End Sub
    ''' <summary>
    ''' Goes back to hp_2. Setting form_anzeige_kill to "neu" makes the next Activated of this form
    ''' clear all inputs.
    ''' </summary>
    Private Sub hp_4_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_b_weg.Click
        form_bewegen = "zurück_4"
        Me.Visible = False
        hp_2.Visible = True
        form_anzeige_kill = "neu"

    End Sub

    ''' <summary>
    ''' Main calculation: validate the inputs, load the priced parts, count the quantities, ask
    ''' hp_erse for extras, then switch to hp_5. Quantities build up in teile over successive
    ''' passes. Block order matters for the running heights h_h1 and h_teile_i, which later blocks
    ''' shorten.
    ''' </summary>
    Private Sub hp_4_b_rechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_b_rechnen.Click
        Dim icode_system_du As Object = 0
        ' Marks that a calculation ran, so returning here from hp_5 does not trigger the reset in
        ' Activated.
        form_anzeige_kill = "rechnen"
        Dim h, i As String
        Dim form_system As String
        Dim bauart_wand As String 'bauart
        Dim h_oeff_konso, abstand_dach, abstand_wand As Object
        '---alle teile am anfang löschen-------------------------------------------

        Dim index As Integer
        ' All 100 part slots and the 5 x 3 b_teile table are cleared, so nothing from the previous
        ' calculation survives when fewer parts are loaded.
        For index = 1 To 100
            teile(index).anzahl = 0 'alle anzahlen auf 0
            teile(index).artikel_nr = ""
            teile(index).bezeichung = ""
            teile(index).bezeichung_1 = ""
            teile(index).bezeichung_2 = ""
            teile(index).bezeichung_3 = ""
            teile(index).bezeichung_4 = ""
            teile(index).bezeichung_5 = ""
            teile(index).e_preis = 0
            teile(index).g_preis = 0
            teile(index).my_code = ""
            teile(index).sort_nr = 0
            teile(index).rabatt_code = ""
            teile(index).bild = ""
        Next

        Dim index_1 As Integer
        For index = 1 To 5
            For index_1 = 1 To 3
                b_teile(index, index_1) = 0
            Next
        Next

        '------------------------------------------------------------------------------------------------

        '       Durchmesser trimmen
        h = hp_4_l_du.Text
        ' h keeps the first three characters, trimmed; "150 mm" gives "150". It becomes the du
        ' query parameter and picks the du_ column of the offset table.
        akt_durchmesser = h
        h = Trim(my_Left(h, 3))
        akt_system_du = hp_4_l_du.Text


        ' Finds the system by its list text. If several entries share a name the last one wins;
        ' with no match icode_system_du stays 0.
        For index = 1 To 10
            If hp_4_l_system.Text = abgasystem(index).system_name Then
                icode_system_du = index
            End If
        Next
        akt_system_code = icode_system_du

        hp_4_l_haus.SelectedIndex = 1  'massiv

        ' System 1 uses an 80 mm bracket height and 370 mm roof and wall distances; every other
        ' system uses 200 and 500. These values feed the part heights and all the length sums
        ' below.
        If icode_system_du = 1 Then
            form_system = "dw"
            bauart_wand = "dw"
            h_oeff_konso = 80
            abstand_dach = 370
            abstand_wand = 370
        Else
            form_system = "dw"
            bauart_wand = "dw-al"
            h_oeff_konso = 200
            abstand_dach = 500
            abstand_wand = 500
            akt_system_z1 = "Doppelwandige druckdichte Abgasanlage System DW-AL"
            akt_system_z2 = akt_durchmesser
        End If

        '       Längen

        Dim l_100, l_50, l_25, laenge_obb As Object

        ' Working lengths in mm for the pipe pieces l-100, l-50 and l-25, used when stacking
        ' heights.
        l_100 = 940
        l_50 = 440
        l_25 = 190

        laenge_obb = (abstand_wand / 2) + h_oeff_konso

        Dim h_h1, h_h2 As Object

        ' Heights in mm: h_h2 is the part above the last bracket and h_h1 the rest of the
        ' effective height. Example: H1 9.10 and H2 2.50 give h_h2 = 2500 and h_h1 = 6600. Val
        ' reads the dot that the KeyPress filters put in place of a comma.
        h_h2 = Val(hp_4_wert_h2.Text) * 1000
        h_h1 = (Val(hp_4_wert_h1.Text) * 1000 - h_h2)

        Dim h_erse, h_teile_i, einsparung As Object
        Dim pruf_boden, draufstellen As Object
        Dim ic_ende_angl As Object

        Dim h_ges As Object

        einsparung = 0
        h_ges = (Val(hp_4_wert_h1.Text) * 1000)

        Dim error_eintrag, error_eintrag_h As Object
        Dim error_eintrag_neu, error_eintrag_hinweis As String
        Dim error_eintrag_text As Object
        ' Each failing check below overwrites error_eintrag_text, so only the message of the last
        ' failing check in this order is shown. error_eintrag only records that some check failed.
        error_eintrag = False
        error_eintrag_h = False
        error_eintrag_neu = "Berechnung kann nicht durchgeführt werden." & Chr(13)
        error_eintrag_hinweis = "Bitte wenden Sie sich an Ihren Außendienstmitarbeiter. "
        error_eintrag_text = ""

        If bodenmontage = "ja" Then
            ' B in mm. The 3 m upper limit is checked here; the lower limit comes after the other
            ' checks.
            ic_ende_angl = Val(hp_4_wert_boden.Text) * 1000
            If ic_ende_angl > 3000 Then
                error_eintrag_text = "Achtung !! " & Chr(13) & _
                "Die Höhe vom Boden zum Eintritt Schronstein sollte 3 Meter nicht überschreiten !" & Chr(13) & Chr(13) & _
                error_eintrag_neu & Chr(13) & error_eintrag_hinweis
                error_eintrag = True
            End If
        End If

        Dim versatz_wahl As String

        ' Each overhang choice maps to a key in the versatz table. Index 0 leaves versatz_wahl
        ' empty, and the visibility check further down reports that case for the offset build.
        If hp_4_l_versatz.SelectedIndex = 1 Then versatz_wahl = "versatz-200"
        If hp_4_l_versatz.SelectedIndex = 2 Then versatz_wahl = "versatz-320"
        If hp_4_l_versatz.SelectedIndex = 3 Then versatz_wahl = "versatz-400"
        If hp_4_l_versatz.SelectedIndex = 4 Then versatz_wahl = "versatz-500"

        If Val(hp_4_wert_h1.Text) > 15 Then
            error_eintrag_text = "Achtung !! " & Chr(13) & _
            "Die wirksame Höhe sollte 15 Meter nicht überschreiten !" & Chr(13) & Chr(13) & _
            error_eintrag_neu & Chr(13) & error_eintrag_hinweis
            error_eintrag = True
        End If

        If hp_4_l_haus.SelectedIndex = 0 Then
            error_eintrag_text = "Bitte wählen Sie die Bauart des Hauses aus." & Chr(13) & _
            error_eintrag_neu
            error_eintrag = True
        End If

        If hp_4_l_du.SelectedIndex = 0 Then
            error_eintrag_text = "Bitte wählen Sie den Durchmesser des Rauchrohr aus." & Chr(13) & _
            error_eintrag_neu
            error_eintrag = True
        End If


        If hp_4_l_system.SelectedIndex = 0 Then
            error_eintrag_text = "Bitte wählen Sie den System aus." & Chr(13) & _
            error_eintrag_neu
            error_eintrag = True
        End If

        If hp_4_l_wandabstand.SelectedIndex = 0 Then
            error_eintrag_text = "Bitte wählen Sie den Wandabstand aus." & Chr(13) & _
            error_eintrag_neu
            error_eintrag = True
        End If

        'Prüfe: höhe über 3 m

        If Val(hp_4_wert_h2.Text) > 3 Then
            error_eintrag_text = "Höhe beträgt ab letzter Halterung beträgt über 3 Meter" & Chr(13)
            error_eintrag_text = error_eintrag_text + "Berechnnung kann nicht durchgeführt werden." + Chr(13)
            error_eintrag_text = error_eintrag_text + "Bitte wenden Sie sich an Ihren Außendienstmitarbeiter. " + Chr(13)
            error_eintrag_text = error_eintrag_text + "Ihre Eingabe wird gelöscht"

            hp_4_wert_h2.Text = ""
            MsgBox(error_eintrag_text, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End If

        If bodenmontage = "ja" Then

            ' Minimum B is half the wall distance plus the roof distance plus 60 mm. System 1
            ' gives 185 + 370 + 60 = 615 mm; the other systems give 250 + 500 + 60 = 810 mm.
            pruf_boden = (abstand_wand / 2) + abstand_dach + 60

            'prüfe ob boden unter oberstem Maß Konsole

            If ic_ende_angl < pruf_boden Then
                error_eintrag_text = "Höhe Boden bis Eintritt Schornstein ist kleiner " & Str(pruf_boden) & " Millimeter" & _
                Chr(13) & Chr(13) & _
                error_eintrag_neu & Chr(13) & error_eintrag_hinweis
                error_eintrag = True
            End If
        End If

        ' The roof and overhang selections are required only while their combos are visible, which
        ' Activated arranges for the through-roof and offset builds.
        If hp_4_l_dach.Visible = True And hp_4_l_dach.SelectedIndex = 0 Then
            error_eintrag_text = "Bitte geben Sie die Bauart des Daches an." & Chr(13) & Chr(13) & error_eintrag_neu
            error_eintrag = True
        End If

        If hp_4_l_versatz.Visible = True And hp_4_l_versatz.SelectedIndex = 0 Then
            error_eintrag_text = "Bitte geben Sie Breite des Dachüberstand an." & Chr(13) & Chr(13) & error_eintrag_neu
            error_eintrag = True
        End If

        ' Any collected error shows one critical message and ends the calculation with the inputs
        ' kept.
        If error_eintrag = True Then
            MsgBox(error_eintrag_text, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")
            Exit Sub
        End If


        If error_eintrag_h = True Then
            MsgBox(error_eintrag_text, MsgBoxStyle.Exclamation, "Hinweis")

        End If

        '------------------------------------------------------------------------------------------------

        Dim sql_string As String
        Dim Sql_command As System.Data.OleDb.OleDbCommand
        Dim Sql_adapter As System.Data.OleDb.OleDbDataAdapter
        Dim sql_ds As System.Data.DataSet
        Dim sql_datatable As System.Data.DataTable
        Dim sql_datarow As System.Data.DataRow
        Dim versatz_command As System.Data.OleDb.OleDbCommand
        Dim versatz_adapter As System.Data.OleDb.OleDbDataAdapter
        Dim versatz_ds As System.Data.DataSet
        Dim versatz_datatable As System.Data.DataTable
        Dim versatz_datarow As System.Data.DataRow
        Dim versatz_zeile As String
        Dim versatz_laenge As Object
        Dim id As Object
        Dim preis As Double
        Dim a13 As Object
        Dim find4 As String

        'Teile aus der Datenbank einlesen
        sql_string = "SELECT * FROM preise where du = ? and systemcode = ?"
        If abgasystem(icode_system_du).uberdruck = "j" Then
            sql_string = sql_string & " and uberdruck = 'j' "
        Else
            sql_string = sql_string & " and unterdruck = 'j' "
        End If
        sql_string = sql_string & " and schornstein = 'j'"
        sql_string = sql_string & " order by sort_nr"
        ' OleDb binds the ? placeholders by position, not by the @ names, so du has to be added
        ' before systemcode.
        Sql_command = New System.Data.OleDb.OleDbCommand(sql_string, conn)
        Sql_command.Parameters.AddWithValue("@du", h)
        Sql_command.Parameters.AddWithValue("@systemcode", abgasystem(icode_system_du).system_code)
        Sql_adapter = New System.Data.OleDb.OleDbDataAdapter(Sql_command)
        sql_ds = New System.Data.DataSet
        ' The connection stays open for the Fill and the row loop and is closed right after.
        conn.Open()

        sql_ds.Clear()
        Sql_adapter.Fill(sql_ds, "preise")
        ' The table is filled as preise but read as Preise. The DataSet still finds it, because
        ' its lookup falls back to a case-insensitive name match.
        sql_datatable = sql_ds.Tables("Preise")
        For Each sql_datarow In sql_datatable.Rows

            ' Rows with no price or a price of 0 are skipped, so only priced parts get a teile
            ' slot. a13 starts as Nothing, which counts as 0, so the first kept row goes to slot
            ' 1.
            If DBNull.Value.Equals(sql_datarow.Item("preis")) Then
                preis = 0
            Else
                preis = sql_datarow.Item("preis")
            End If
            If (preis > 0) Then

                a13 = a13 + 1
                id = sql_datarow.Item("id")

                If DBNull.Value.Equals(sql_datarow.Item("Artikel_Nr")) Then
                    teile(a13).artikel_nr = ""
                Else : teile(a13).artikel_nr = Trim(sql_datarow.Item("Artikel_Nr"))
                End If
                ' Article numbers are stored trimmed and upper-case, and codes trimmed and
                ' lower-case. The code is the key that every quantity rule below matches on.
                teile(a13).artikel_nr = UCase(teile(a13).artikel_nr)

                If DBNull.Value.Equals(sql_datarow.Item("bezeichnung_1")) Then
                    teile(a13).bezeichung_1 = ""
                Else : teile(a13).bezeichung_1 = Trim(sql_datarow.Item("bezeichnung_1"))
                End If

                If DBNull.Value.Equals(sql_datarow.Item("bezeichnung_2")) Then
                    teile(a13).bezeichung_2 = ""
                Else : teile(a13).bezeichung_2 = Trim(sql_datarow.Item("bezeichnung_2"))
                End If

                If DBNull.Value.Equals(sql_datarow.Item("bezeichnung_3")) Then
                    teile(a13).bezeichung_3 = ""
                Else : teile(a13).bezeichung_3 = Trim(sql_datarow.Item("bezeichnung_3"))
                End If
                ' The full description joins parts 1 to 3. Parts 4 and 5 were cleared above, so
                ' they add only trailing spaces.
                teile(a13).bezeichung = Trim(teile(a13).bezeichung_1 & " " & teile(a13).bezeichung_2) & " " & teile(a13).bezeichung_3 & " " & teile(a13).bezeichung_4 & " " & teile(a13).bezeichung_5

                teile(a13).e_preis = preis
                If DBNull.Value.Equals(sql_datarow.Item("my_code")) Then
                    teile(a13).my_code = ""
                Else : teile(a13).my_code = LCase(Trim(sql_datarow.Item("my_code")))
                End If

                If DBNull.Value.Equals(sql_datarow.Item("rabatt_code")) Then
                    teile(a13).rabatt_code = ""
                Else : teile(a13).rabatt_code = Trim(sql_datarow.Item("rabatt_code"))
                End If

                If DBNull.Value.Equals(sql_datarow.Item("Dichtung")) Then
                    teile(a13).dichtring = ""
                Else : teile(a13).dichtring = Trim(sql_datarow.Item("Dichtung"))
                End If

                If DBNull.Value.Equals(sql_datarow.Item("Klemmband")) Then
                    teile(a13).klemmband = ""
                Else : teile(a13).klemmband = Trim(sql_datarow.Item("Klemmband"))
                End If

                If DBNull.Value.Equals(sql_datarow.Item("Bild")) Then
                    teile(a13).bild = ""
                Else : teile(a13).bild = Trim(sql_datarow.Item("Bild"))
                End If

            End If
        Next

        conn.Close()
        ' anz_teile is the number of loaded parts, and every later loop runs from 1 to anz_teile.
        anz_teile = a13

        ' Gives each stacking part its height in mm: pipes get their l_ length, re the roof
        ' distance, t-90 the wall distance, ma the bracket height and bogen-fuss a fixed 250.
        For a13 = 1 To anz_teile

            If teile(a13).my_code = "l-100" Then
                teile(a13).hoch = l_100
            End If
            If teile(a13).my_code = "l-50" Then
                teile(a13).hoch = l_50
            End If
            If teile(a13).my_code = "l-25" Then
                teile(a13).hoch = l_25
            End If
            If teile(a13).my_code = "re" Then
                teile(a13).hoch = abstand_dach
            End If
            If teile(a13).my_code = "t-90" Then
                teile(a13).hoch = abstand_wand
            End If
            If teile(a13).my_code = "ma" Then
                teile(a13).hoch = h_oeff_konso
            End If
            If teile(a13).my_code = "bogen-fuss" Then
                teile(a13).hoch = 250
            End If
        Next

        'Versatzlänge aus der Datenbank
        If bauart = "an_dach_vorbei" Then
            ' Offset build only. Reads the offset length for the chosen overhang from the row of
            ' this system type, using the du_ column for diameter 130, 150, 180 or 200. A NULL
            ' cell gives 0, and any other diameter or no matching row leaves versatz_laenge unset,
            ' which counts as 0 in the sum below.
            sql_string = "SELECT * FROM versatz where "
            sql_string = sql_string & " System = ?"
            versatz_command = New System.Data.OleDb.OleDbCommand(sql_string, conn)
            versatz_command.Parameters.AddWithValue("@System", form_system)
            versatz_adapter = New System.Data.OleDb.OleDbDataAdapter(versatz_command)
            versatz_ds = New System.Data.DataSet
            conn.Open()
            versatz_ds.Clear()
            versatz_adapter.Fill(versatz_ds, "versatz")
            versatz_datatable = versatz_ds.Tables("versatz")
            For Each versatz_datarow In versatz_datatable.Rows
                If DBNull.Value.Equals(versatz_datarow.Item("versatz")) Then
                    versatz_zeile = ""
                Else
                    versatz_zeile = Trim(versatz_datarow.Item("versatz"))
                End If
                If versatz_zeile = versatz_wahl Then
                    id = sql_datarow.Item("id")
                    If h = "130" Then
                        If DBNull.Value.Equals(versatz_datarow.Item("du_130")) Then
                            versatz_laenge = 0
                        Else
                            versatz_laenge = versatz_datarow.Item("du_130")
                        End If
                    End If
                    If h = "150" Then
                        If DBNull.Value.Equals(versatz_datarow.Item("du_150")) Then
                            versatz_laenge = 0
                        Else
                            versatz_laenge = versatz_datarow.Item("du_150")
                        End If
                    End If
                    If h = "180" Then
                        If DBNull.Value.Equals(versatz_datarow.Item("du_180")) Then
                            versatz_laenge = 0
                        Else
                            versatz_laenge = versatz_datarow.Item("du_180")
                        End If
                    End If
                    If h = "200" Then
                        If DBNull.Value.Equals(versatz_datarow.Item("du_200")) Then
                            versatz_laenge = 0
                        Else
                            versatz_laenge = versatz_datarow.Item("du_200")
                        End If
                    End If
                End If
            Next
        End If
        ' Closing an OleDbConnection that is already closed does nothing, so this line runs for
        ' every build.
        conn.Close()

        'Wandabstand
        Dim wand_nr, wand_mass, konsole_nr As String
        ' The wall distance choice sets the wall bracket code wand-N and the console code
        ' konsole-N. Index 0 never gets here, because the checks above reject it.
        If hp_4_l_wandabstand.SelectedIndex = 1 Then
            wand_nr = "1"
            wand_mass = "250"
            konsole_nr = "1"
        End If
        If hp_4_l_wandabstand.SelectedIndex = 2 Then
            wand_nr = "2"
            wand_mass = "500"
            konsole_nr = "2"
        End If
        If hp_4_l_wandabstand.SelectedIndex = 3 Then
            wand_nr = "3"
            wand_mass = "750"
            konsole_nr = "750"
        End If

        ' Every build gets one re, one rt and one ma. These counts are set with =; later blocks
        ' add with +.
        For a13 = 1 To anz_teile
            If teile(a13).my_code = "re" Then
                teile(a13).anzahl = 1
            End If
            If teile(a13).my_code = "rt" Then
                teile(a13).anzahl = 1
            End If
            If teile(a13).my_code = "ma" Then
                teile(a13).anzahl = 1
            End If
        Next

        ' A floor mount stands on a tonne with two wall brackets; a wall mount hangs on one
        ' console with two wall brackets.
        If bodenmontage = "ja" Then
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "tonne" Then
                    teile(a13).anzahl = 1
                End If
                If teile(a13).my_code = "wand-" & wand_nr Then
                    teile(a13).anzahl = 2
                End If
            Next
        Else
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "konsole-" & konsole_nr Then
                    teile(a13).anzahl = 1
                End If
                If teile(a13).my_code = "wand-" & wand_nr Then
                    teile(a13).anzahl = 2
                End If
            Next
        End If

        'offene oder geschlossene Platten einbauen
        If abgasystem(icode_system_du).uberdruck = "n" Then
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "t-90" Then
                    teile(a13).anzahl = 1
                End If
                If bodenmontage = "nein" AndAlso teile(a13).my_code = "platte-zu" Then
                    teile(a13).anzahl = 1
                End If
            Next
        ElseIf bodenmontage = "nein" Then
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "platte-offen" Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                End If
                If teile(a13).my_code = "b-87" Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                End If
            Next
        Else
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "bogen-fuss" Then
                    teile(a13).anzahl = 1
                End If
            Next
        End If

        'Dachdurchführung
        If bauart = "durch_dach" Then
            ' Roof index 1 to 5 selects dach-0, -5, -16, -26 or -36. Indices 4 and 5 take blende-2
            ' and the others blende-1. Every row carrying the matched code gets the increment.
            If hp_4_l_dach.SelectedIndex = 1 Then find4 = "dach-0"
            If hp_4_l_dach.SelectedIndex = 2 Then find4 = "dach-5"
            If hp_4_l_dach.SelectedIndex = 3 Then find4 = "dach-16"
            If hp_4_l_dach.SelectedIndex = 4 Then find4 = "dach-26"
            If hp_4_l_dach.SelectedIndex = 5 Then find4 = "dach-36"
            For a13 = 1 To anz_teile
                If teile(a13).my_code = find4 Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                End If
            Next
            If hp_4_l_dach.SelectedIndex = 4 Or hp_4_l_dach.SelectedIndex = 5 Then
                find4 = "blende-2"
            Else
                find4 = "blende-1"
            End If
            For a13 = 1 To anz_teile
                If teile(a13).my_code = find4 Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                End If
            Next
        End If

        '2. Reinigung
        If hp_4_l_re.SelectedIndex = 1 Then
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "re" Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                    h_h1 = h_h1 - teile(a13).hoch
                End If
            Next
        End If

        'Versatz
        If bauart = "an_dach_vorbei" Then
            ' Offset build: two b-30 bends and an open plate, plus pipes and a console for each
            ' overhang option. b_teile row 3 marks which pipe lengths the offset uses: column 1
            ' for l-100, 2 for l-50, 3 for l-25.
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "b-30" Then
                    teile(a13).anzahl = teile(a13).anzahl + 2
                End If
                If teile(a13).my_code = "platte-offen" Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                End If
            Next
            If hp_4_l_versatz.SelectedIndex = 1 Then
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-25" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                    If teile(a13).my_code = "konsole-500" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                Next
                b_teile(3, 3) = 1
            End If
            If hp_4_l_versatz.SelectedIndex = 2 Then
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-50" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                    If teile(a13).my_code = "konsole-750" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                Next
                b_teile(3, 2) = 1
            End If
            If hp_4_l_versatz.SelectedIndex = 3 Then
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-25" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                    If teile(a13).my_code = "l-50" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                    If teile(a13).my_code = "konsole-750" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                Next
                b_teile(3, 2) = 1
                b_teile(3, 3) = 1
            End If
            If hp_4_l_versatz.SelectedIndex = 4 Then
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-100" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                    If teile(a13).my_code = "konsole-750" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                    End If
                Next
                b_teile(3, 1) = 1
            End If
        End If

        'Längen berechnen

        If bauart = "an_dach_vorbei" Then
            ' Height to fill with straight pipe. The offset build counts only h_h1 minus half the
            ' wall distance and the offset length; the part above the offset follows later.
            ' Otherwise the full H1 minus half the wall distance and the bracket height is used.
            ' Example for system 1, normal build, H1 9.10 and H2 2.50: 6600 + 2500 − 185 − 80 =
            ' 8835 mm.
            h_teile_i = h_h1 - (abstand_wand / 2) - versatz_laenge
        Else
            h_teile_i = h_h1 + h_h2 - (abstand_wand / 2) - h_oeff_konso
        End If

        ' Whole l-100 pieces: Int(8835 / 940) = 9, leaving 8835 − 8460 = 375 mm.
        draufstellen = Int(h_teile_i / l_100)

        For a13 = 1 To anz_teile
            If teile(a13).my_code = "l-100" Then
                teile(a13).anzahl = teile(a13).anzahl + draufstellen
                b_teile(2, 1) = draufstellen
                h_teile_i = h_teile_i - (draufstellen * l_100)
            End If
        Next


        'Kürzen

        If h_teile_i > 0 Then

            If h_teile_i < l_50 Then
                'anzahl 5-er
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-50" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                        b_teile(2, 2) = 1
                    End If
                Next
            Else
                'für den Fall, dass kein 5-er benötigt und 100-er am Ende dann kürzen
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-100" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                        b_teile(2, 1) = b_teile(2, 1) + 1
                    End If
                Next
            End If

        End If

        'wandbau
        For a13 = 1 To anz_teile
            ' For h_h1 above 4000 mm, extra wall brackets are added: the result of my_aufrunden
            ' for the excess divided by 4000. For example, h_h1 6600 passes 0.65 to it.
            If teile(a13).my_code = "wand-" & wand_nr Then
                If h_h1 > 4000 Then
                    teile(a13).anzahl = teile(a13).anzahl + my_aufrunden((h_h1 - 4000) / 4000)
                End If
            End If
        Next

        ' Offset build: the section above the offset is filled from h_h2 minus the bracket height,
        ' using the same whole-pipe and leftover rule, and is recorded in b_teile row 4.
        If bauart = "an_dach_vorbei" Then
            h_teile_i = h_h2 - h_oeff_konso
            draufstellen = Int(h_teile_i / l_100)
            For a13 = 1 To anz_teile
                If teile(a13).my_code = "l-100" Then
                    teile(a13).anzahl = teile(a13).anzahl + draufstellen
                    h_teile_i = h_teile_i - (draufstellen * l_100)
                    b_teile(4, 1) = draufstellen
                End If
            Next
            If h_teile_i > 0 And h_teile_i < l_50 Then
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-50" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                        b_teile(4, 2) = 1
                    End If
                Next
            ElseIf h_teile_i > 0 Then
                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "l-100" Then
                        teile(a13).anzahl = teile(a13).anzahl + 1
                        b_teile(4, 1) = b_teile(4, 1) + 1
                    End If
                Next
            End If
        End If


        ' Floor mount: the pipe between the floor and the chimney inlet. The minimum-B check keeps
        ' h_teile_i at 0 or above, and at exactly the minimum this block is skipped.
        If bodenmontage = "ja" Then

            ' Example for system 1 with B 1.50: 1500 − 185 − 370 − 60 = 885 mm. That gives no
            ' whole l-100; 885 > 440 adds one l-50 and leaves 445 mm, which becomes the tonne
            ' height, and b_teile(5,1) stores 445 + 60 = 505.
            h_teile_i = ic_ende_angl - (abstand_wand / 2) - abstand_dach - 60

            h_erse = ic_ende_angl - (abstand_wand / 2) - abstand_dach

            If h_teile_i > 0 Then

                'ganze 100er

                draufstellen = Int(h_teile_i / l_100)

                If draufstellen > 0 Then
                    For a13 = 1 To anz_teile

                        If teile(a13).my_code = "l-100" Then
                            teile(a13).anzahl = teile(a13).anzahl + draufstellen
                            h_teile_i = h_teile_i - (draufstellen * l_100)
                            b_teile(1, 1) = draufstellen
                        End If

                    Next

                End If

                'Rest jetzt 5 lang
                If h_teile_i > l_50 Then
                    ' Unlike the main stack, the l-50 here is taken only when the rest is strictly
                    ' above 440 mm, and it is subtracted. Whatever remains becomes the tonne
                    ' height.
                    For a13 = 1 To anz_teile
                        If teile(a13).my_code = "l-50" Then
                            teile(a13).anzahl = teile(a13).anzahl + 1
                            h_teile_i = h_teile_i - l_50
                            b_teile(1, 2) = 1
                        End If
                    Next
                End If

                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "tonne" Then
                        teile(a13).hoch = h_teile_i
                        b_teile(5, 1) = h_teile_i + 60

                    End If
                Next

                For a13 = 1 To anz_teile
                    If teile(a13).my_code = "wand-" & wand_nr Then
                        ' For B above 4000 mm more wall brackets are added, and for house types 2
                        ' and 3 twice that many hülse parts.
                        If ic_ende_angl > 4000 Then
                            teile(a13).anzahl = teile(a13).anzahl + my_aufrunden((h_h1 - 4000) / 4000)
                            If hp_4_l_haus.SelectedIndex = 2 Or hp_4_l_haus.SelectedIndex = 3 Then
                                For a13_1 As Integer = 1 To anz_teile
                                    If teile(a13_1).my_code = "hülse" Then
                                        teile(a13_1).anzahl = teile(a13_1).anzahl + (my_aufrunden((h_h1 - 4000) / 4000) * 2)
                                    End If
                                Next
                            End If

                        End If
                    End If
                Next

            End If

        End If

        ' From 3 m above the roof (H2) a bracing is needed; the user chooses it in hp_abspann.
        ' abspannung is reset to 0 on a fresh start. Only a value above 0 adds a matching
        ' abspann-N part.
        If Val(hp_4_wert_h2.Text) >= 3 Then hp_abspann.ShowDialog()
        ' Values above 3 m already left the method, so the dialog opens only for an H2 of exactly
        ' 3. Str puts a leading space before a positive number, which is why the code built here
        ' is trimmed.
        If abspannung > 0 Then
            find4 = "abspann-" & Trim(Str(abspannung))
            For a13 = 1 To anz_teile
                If teile(a13).my_code = find4 Then
                    teile(a13).anzahl = teile(a13).anzahl + 1
                End If
            Next
        End If

        ''' Distanzhülsen raus

        Dim form_hse As String
        ' When distanzhulsen is NEIN in any case, all spacer sleeves come off the list, overriding
        ' the count from the floor-mount block.
        form_hse = my_ini_lesen("grund.dat", "Optionen", "distanzhulsen")

        If UCase(form_hse) = "NEIN" Then
            For index = 1 To anz_teile
                If teile(index).my_code = "hülse" Then
                    teile(index).anzahl = 0
                End If
            Next
        End If

        '-----------------------------------------------------------------------------------------------------
        Dim form_ver As Object
        Dim form_hoe As Object
        ' hp_erse is sized by this form's size relative to 940 x 720. For example, a 1880 x 1440
        ' form gives a 1350 x 850 dialog.
        form_ver = (Me.Width / 940)
        form_hoe = (Me.Height / 720)
        ' erse.control is set to dw before the dialog. If it comes back as weg, the calculation
        ' stops here: teile stays filled but hp_5 is not shown.
        erse.control = "dw"
        erse.schornstein_du = h
        hp_erse.Width = 675 * form_ver
        hp_erse.Height = 425 * form_hoe
        hp_erse.ShowDialog()
        If erse.control = "weg" Then
            Exit Sub
        End If

        '###########################################################################################################################################

        'setzen der objekte für die nächste Form

        '###########################################################################################################################################

        hp_5.hp_5_oben_1.Text = hp_4_1_a.Text


        ' hp_5 takes its heading text and colour from this form.
        i = hp_4_1_a.Text
        hp_5.hp_5_oben_1.BackColor = hp_4_1_a.BackColor

        ' The second heading line names the pressure mode and repeats the diameter text from the
        ' combo.
        If abgasystem(icode_system_du).uberdruck = "j" Then
            hp_5.hp_5_oben_2.Text = "als Überdrucksystem im Durchmesser " & hp_4_l_du.Text
        Else
            hp_5.hp_5_oben_2.Text = "als Unterdrucksystem im Durchmesser " & hp_4_l_du.Text
        End If

        hp_5.hp_5_oben_2.BackColor = hp_4_1_a.BackColor
        hp_5.hp_5_b_auswahl.Text = "Alle Bauteile"


        ' form_bewegen = von_dw tells hp_5 where it was opened from. klemmband_rechnen is called
        ' on the finished part list, then in_gitter("neu") with hp_5 already visible.
        form_bewegen = "von_dw"
        Me.Visible = False

        hp_5.Visible = True

        hp_5.klemmband_rechnen()
        hp_5.in_gitter("neu")

        '####################################################################################
    End Sub

    ''' <summary>
    ''' Fires on both show and hide. The test button shows only in test mode. The window state,
    ''' position and size are copied from the form named by form_bewegen so the switch happens in
    ''' place, and the button style is applied again.
    ''' </summary>
    Private Sub hp_4_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged


        If testmode = True Then
            hp_4_test.Visible = True
        Else
            hp_4_test.Visible = False
        End If


        If form_bewegen = "vor_a" Then
            Me.WindowState = hp_3_a.WindowState()
            Me.Top = hp_3_a.Top
            Me.Left = hp_3_a.Left
            Me.Height = hp_3_a.Height
            Me.Width = hp_3_a.Width
        End If

        If form_bewegen = "vor_b" Then
            Me.WindowState = hp_3_b.WindowState()
            Me.Top = hp_3_b.Top
            Me.Left = hp_3_b.Left
            Me.Height = hp_3_b.Height
            Me.Width = hp_3_b.Width
        End If

        If form_bewegen = "vor_c" Then
            Me.WindowState = hp_3_c.WindowState()
            Me.Top = hp_3_c.Top
            Me.Left = hp_3_c.Left
            Me.Height = hp_3_c.Height
            Me.Width = hp_3_c.Width
        End If

        If form_bewegen = "von_5" Then
            Me.WindowState = hp_5.WindowState()
            Me.Top = hp_5.Top
            Me.Left = hp_5.Left
            Me.Height = hp_5.Height
            Me.Width = hp_5.Width
        End If

        'button flach-modus?
        Dim buttonfarbe_her As String
        buttonfarbe_her = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        Dim Feld As Object
        For Each Feld In Controls
            If TypeOf (Feld) Is Button Then
                If UCase(buttonfarbe_her) = "JA" Then
                    Feld.FlatStyle = FlatStyle.Flat
                    Feld.FlatAppearance.BorderColor = farbe_system
                    Feld.FlatAppearance.BorderSize = 3
                    Feld.FlatAppearance.CheckedBackColor = farbe_system
                    Feld.FlatAppearance.MouseDownBackColor = farbe_system
                    Feld.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    Feld.FlatStyle = FlatStyle.Standard
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills sample heights, selections and hp_6 address fields. The system is selected before the
    ''' diameter because choosing a system rebuilds hp_4_l_du and resets it to the placeholder.
    ''' </summary>
    Private Sub hp_4_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_test.Click
        hp_4_wert_h1.Text = "9.10"
        hp_4_wert_h2.Text = "2.50"
        hp_4_wert_boden.Text = "1.50"

        hp_4_l_dach.SelectedIndex = 1
        hp_4_l_wandabstand.SelectedIndex = 1
        hp_4_l_system.SelectedIndex = 1
        hp_4_l_du.SelectedIndex = 1
        hp_4_l_haus.SelectedIndex = 2

        hp_6.hp_6_wert_baui.Text = "baui"
        hp_6.hp_6_wert_name1.Text = "name 1"
        hp_6.hp_6_wert_name2.Text = "name 2"
        hp_6.hp_6_wert_strasse.Text = "Musterstr. 1"
        hp_6.hp_6_wert_plz.Text = "12345"
        hp_6.hp_6_wert_ort.Text = "Musterstadt"

    End Sub

    ''' <summary>
    ''' The settings dialog is sized relative to 940 x 720 and centred over this form. Example: a
    ''' 1880 x 1440 form at 0,0 gives a 1380 x 1260 dialog at Top 90, Left 250.
    ''' </summary>
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click

        Dim hoehe, breite As Object
        hp_grund.Visible = False
        breite = Me.Width / 940
        hoehe = Me.Height / 720
        ' hp_grund_einstellungen_lesen is called before the dialog is shown.
        hp_grund.hp_grund_einstellungen_lesen()
        hp_grund.Width = 690 * breite
        hp_grund.Height = 630 * hoehe
        hp_grund.Top = CInt(Me.Top + ((Me.Height / 2) - (hp_grund.Height / 2)))
        hp_grund.Left = CInt(Me.Left + (Me.Width / 2) - (hp_grund.Width / 2))
        hp_grund.ShowDialog()
    End Sub

    ''' <summary>
    ''' End quits the whole application.
    ''' </summary>
    Private Sub hp_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_ende.Click
        End
    End Sub

    ''' <summary>
    ''' Lets through digits and Backspace. A comma becomes a dot, and a comma or dot is dropped when
    ''' the text already has a dot, so the field keeps at most one decimal point for Val to read.
    ''' Setting KeyChar to Chr(0) cancels the key.
    ''' </summary>
    Private Sub hp_4_wert_boden_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_4_wert_boden.KeyPress
        Dim s As Object
        Dim p As String
        p = hp_4_wert_boden.Text
        s = Convert.ToString(e.KeyChar)

        Select Case s
            Case "0" To "9", Chr(Keys.Back)
            Case ","
                If InStr(p, ".", vbTextCompare) <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(p, ".", vbTextCompare) <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)

        End Select

    End Sub

    Private Sub hp_4_wert_boden_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_wert_boden.TextChanged

    End Sub

    ''' <summary>
    ''' Same filter as for the B field: digits, Backspace and one decimal point, with a comma turned
    ''' into a dot.
    ''' </summary>
    Private Sub hp_4_wert_h1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_4_wert_h1.KeyPress
        Dim s As Object
        Dim p As String
        p = hp_4_wert_h1.Text
        s = Convert.ToString(e.KeyChar)

        Select Case s
            Case "0" To "9", Chr(Keys.Back)
            Case ","
                If InStr(p, ".", vbTextCompare) <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(p, ".", vbTextCompare) <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Chr(Keys.Back)
            Case Else
                e.KeyChar = Convert.ToChar(0)

        End Select

    End Sub

    ''' <summary>
    ''' Same filter for H2, whose value decides the 3 m limit and the bracing dialog.
    ''' </summary>
    Private Sub hp_4_wert_h2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_4_wert_h2.KeyPress
        Dim s As Object
        Dim p As String

        p = hp_4_wert_h2.Text
        s = Convert.ToString(e.KeyChar)

        Select Case s
            Case "0" To "9", Chr(Keys.Back)
            Case ","
                If InStr(p, ".", vbTextCompare) <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(p, ".", vbTextCompare) <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Chr(Keys.Back)
            Case Else
                e.KeyChar = Convert.ToChar(0)

        End Select
    End Sub

    Private Sub hp_4_wert_h2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_wert_h2.TextChanged

    End Sub

    ''' <summary>
    ''' Only digits and Backspace pass; no decimal point is accepted.
    ''' </summary>
    Private Sub hp_4_wert_wandabstand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim s As Object
        Dim p As String
        p = hp_4_text_wandabstand.Text
        s = Convert.ToString(e.KeyChar)

        Select Case s
            Case "0" To "9", Chr(Keys.Back)

            Case Else
                e.KeyChar = Convert.ToChar(0)

        End Select
    End Sub

    Private Sub hp_4_wert_wandabstand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub hp_4_wert_wanddicke_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Asks for confirmation before the entered data is lost. On Yes, this form hides and
    ''' hp_1.neues_angebot takes over.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim my_mbox As String
        Dim bs As Object
        my_mbox = "Damit verlieren Sie alle eingebenen Daten" & vbCr & vbCr & "Sind sie Sicher ?"
        bs = MsgBox(my_mbox, MsgBoxStyle.YesNo, "Frage")
        If bs = MsgBoxResult.Yes Then
            Me.Visible = False
            hp_1.neues_angebot()
        End If
    End Sub

    Private Sub hp_4_wert_h1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_wert_h1.TextChanged

    End Sub
    Private Sub hp_4_bild_versatz_boden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_bild_versatz_boden.Click

    End Sub

    ''' <summary>
    ''' Fills the diameter list from the chosen system's system_du string, reading 3 characters
    ''' every 4. Example: an 11-character string runs index_du from 0 to 2.75, that is 0, 1, 2,
    ''' reading positions 1, 5 and 9. Empty slices are skipped.
    ''' </summary>
    Private Sub hp_4_l_system_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_l_system.SelectedIndexChanged
        Dim esysteme, alledu As String
        Dim du As String
        Dim anz As Object
        esysteme = hp_4_l_system.Text

        Dim index As Integer
        Dim index_du As Double

        For index = 1 To 10
            If abgasystem(index).system_name = esysteme Then
                alledu = abgasystem(index).system_du
            End If
        Next
        hp_4_l_du.Items.Clear()
        hp_4_l_du.Items.Add("--------")
        For index_du = 0 To Len(alledu) / 4
            anz = index_du * 4 + 1
            du = Mid(alledu, anz, 3)
            If Len(du) > 0 Then
                du = du & " mm"
                hp_4_l_du.Items.Add(du)
            End If
        Next

        ' Setting the placeholder also fires hp_4_l_du_SelectedIndexChanged.
        hp_4_l_du.SelectedIndex = 0


        ' Changing the system discards the extras chosen in hp_erse. control = weg and the cleared
        ' choices make the dialog start over.
        erse.control = "weg"
        erse.stutzen = "no"
        erse.stutzen_text = ""
        erse.wahl = "no"
        erse.wahl_text = ""
        erse.wand_500 = "no"
        erse.ew_dw = "no"

    End Sub

    ''' <summary>
    ''' Changing the diameter resets the hp_erse choices the same way as changing the system.
    ''' </summary>
    Private Sub hp_4_l_du_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_l_du.SelectedIndexChanged
        erse.control = "weg"
        erse.stutzen = "no"
        erse.stutzen_text = ""
        erse.wahl = "no"

        erse.wahl_text = ""
        erse.wand_500 = "no"
        erse.ew_dw = "no"
    End Sub

    Private Sub hp_4_bild_normal_wand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_4_bild_normal_wand.Click

    End Sub
End Class
